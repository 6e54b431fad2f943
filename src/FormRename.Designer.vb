<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRename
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
        Me.txtSetNewName = New System.Windows.Forms.TextBox()
        Me.lblExistingFile = New System.Windows.Forms.Label()
        Me.btnRenameFile = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Ново име (без разширение):"
        '
        'txtSetNewName
        '
        Me.txtSetNewName.Location = New System.Drawing.Point(12, 30)
        Me.txtSetNewName.MaxLength = 200
        Me.txtSetNewName.Name = "txtSetNewName"
        Me.txtSetNewName.Size = New System.Drawing.Size(290, 20)
        '
        'lblExistingFile
        '
        Me.lblExistingFile.AutoSize = True
        Me.lblExistingFile.ForeColor = System.Drawing.Color.Red
        Me.lblExistingFile.Location = New System.Drawing.Point(9, 56)
        Me.lblExistingFile.Name = "lblExistingFile"
        Me.lblExistingFile.Text = "Има файл с това име! Задайте друго име."
        Me.lblExistingFile.Visible = False
        '
        'btnRenameFile
        '
        Me.btnRenameFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenameFile.Location = New System.Drawing.Point(12, 76)
        Me.btnRenameFile.Name = "btnRenameFile"
        Me.btnRenameFile.Size = New System.Drawing.Size(290, 35)
        Me.btnRenameFile.Text = "Преименувай"
        '
        'FormRename
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(314, 122)
        Me.Controls.Add(Me.btnRenameFile)
        Me.Controls.Add(Me.lblExistingFile)
        Me.Controls.Add(Me.txtSetNewName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRename"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Преименуване ..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSetNewName As System.Windows.Forms.TextBox
    Friend WithEvents lblExistingFile As System.Windows.Forms.Label
    Friend WithEvents btnRenameFile As System.Windows.Forms.Button
End Class
