<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMultipleR
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMainName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.comboSeprationI = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.comboPositionI = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtIndexStartAt = New System.Windows.Forms.NumericUpDown()
        Me.btnRenameMultiple = New System.Windows.Forms.Button()
        CType(Me.txtIndexStartAt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Основно име:"
        '
        'txtMainName
        '
        Me.txtMainName.Location = New System.Drawing.Point(140, 12)
        Me.txtMainName.MaxLength = 200
        Me.txtMainName.Name = "txtMainName"
        Me.txtMainName.Size = New System.Drawing.Size(162, 20)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Разделител:"
        '
        'comboSeprationI
        '
        Me.comboSeprationI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboSeprationI.Items.AddRange(New Object() {"(без)", "-", "--", "+", "++", "=", "_", "%", "!", "@", "~", "$"})
        Me.comboSeprationI.Location = New System.Drawing.Point(140, 39)
        Me.comboSeprationI.Name = "comboSeprationI"
        Me.comboSeprationI.Size = New System.Drawing.Size(162, 21)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Позиция на номера:"
        '
        'comboPositionI
        '
        Me.comboPositionI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboPositionI.Items.AddRange(New Object() {"Номер след името", "Номер преди името"})
        Me.comboPositionI.Location = New System.Drawing.Point(140, 66)
        Me.comboPositionI.Name = "comboPositionI"
        Me.comboPositionI.Size = New System.Drawing.Size(162, 21)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Начален номер:"
        '
        'txtIndexStartAt
        '
        Me.txtIndexStartAt.Location = New System.Drawing.Point(140, 93)
        Me.txtIndexStartAt.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.txtIndexStartAt.Name = "txtIndexStartAt"
        Me.txtIndexStartAt.Size = New System.Drawing.Size(162, 20)
        Me.txtIndexStartAt.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnRenameMultiple
        '
        Me.btnRenameMultiple.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenameMultiple.Location = New System.Drawing.Point(12, 122)
        Me.btnRenameMultiple.Name = "btnRenameMultiple"
        Me.btnRenameMultiple.Size = New System.Drawing.Size(290, 35)
        Me.btnRenameMultiple.Text = "Преименувай избраните"
        '
        'FormMultipleR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(314, 168)
        Me.Controls.Add(Me.btnRenameMultiple)
        Me.Controls.Add(Me.txtIndexStartAt)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.comboPositionI)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.comboSeprationI)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtMainName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormMultipleR"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Групово преименуване ..."
        CType(Me.txtIndexStartAt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMainName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents comboSeprationI As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents comboPositionI As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtIndexStartAt As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnRenameMultiple As System.Windows.Forms.Button
End Class
