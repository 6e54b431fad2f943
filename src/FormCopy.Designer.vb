<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCopy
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
        Me.DriversList2 = New System.Windows.Forms.ComboBox()
        Me.btnBack2 = New System.Windows.Forms.Button()
        Me.btnHome2 = New System.Windows.Forms.Button()
        Me.txtTarget2 = New System.Windows.Forms.TextBox()
        Me.FolderList2 = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFolderName = New System.Windows.Forms.TextBox()
        Me.btnNewFolder = New System.Windows.Forms.Button()
        Me.lblExistingFolder = New System.Windows.Forms.Label()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'DriversList2
        '
        Me.DriversList2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DriversList2.Location = New System.Drawing.Point(12, 12)
        Me.DriversList2.Name = "DriversList2"
        Me.DriversList2.Size = New System.Drawing.Size(120, 21)
        '
        'btnBack2
        '
        Me.btnBack2.Location = New System.Drawing.Point(142, 11)
        Me.btnBack2.Name = "btnBack2"
        Me.btnBack2.Size = New System.Drawing.Size(75, 23)
        Me.btnBack2.Text = "Назад"
        '
        'btnHome2
        '
        Me.btnHome2.Location = New System.Drawing.Point(227, 11)
        Me.btnHome2.Name = "btnHome2"
        Me.btnHome2.Size = New System.Drawing.Size(75, 23)
        Me.btnHome2.Text = "Начало"
        '
        'txtTarget2
        '
        Me.txtTarget2.Location = New System.Drawing.Point(12, 40)
        Me.txtTarget2.Name = "txtTarget2"
        Me.txtTarget2.ReadOnly = True
        Me.txtTarget2.Size = New System.Drawing.Size(290, 20)
        '
        'FolderList2
        '
        Me.FolderList2.Location = New System.Drawing.Point(12, 66)
        Me.FolderList2.Name = "FolderList2"
        Me.FolderList2.Size = New System.Drawing.Size(290, 200)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 272)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Нова папка:"
        '
        'txtFolderName
        '
        Me.txtFolderName.Location = New System.Drawing.Point(12, 290)
        Me.txtFolderName.Name = "txtFolderName"
        Me.txtFolderName.Size = New System.Drawing.Size(180, 20)
        '
        'btnNewFolder
        '
        Me.btnNewFolder.Location = New System.Drawing.Point(202, 288)
        Me.btnNewFolder.Name = "btnNewFolder"
        Me.btnNewFolder.Size = New System.Drawing.Size(100, 23)
        Me.btnNewFolder.Text = "Създай папка"
        '
        'lblExistingFolder
        '
        Me.lblExistingFolder.AutoSize = True
        Me.lblExistingFolder.ForeColor = System.Drawing.Color.Red
        Me.lblExistingFolder.Location = New System.Drawing.Point(9, 316)
        Me.lblExistingFolder.Name = "lblExistingFolder"
        Me.lblExistingFolder.Text = "Има папка с това име! Задайте друго име."
        Me.lblExistingFolder.Visible = False
        '
        'btnCopy
        '
        Me.btnCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopy.Location = New System.Drawing.Point(12, 336)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(290, 40)
        Me.btnCopy.Text = "КОПИРАЙ"
        '
        'FormCopy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(314, 388)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.lblExistingFolder)
        Me.Controls.Add(Me.btnNewFolder)
        Me.Controls.Add(Me.txtFolderName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.FolderList2)
        Me.Controls.Add(Me.txtTarget2)
        Me.Controls.Add(Me.btnHome2)
        Me.Controls.Add(Me.btnBack2)
        Me.Controls.Add(Me.DriversList2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCopy"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Копиране в папка ..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DriversList2 As System.Windows.Forms.ComboBox
    Friend WithEvents btnBack2 As System.Windows.Forms.Button
    Friend WithEvents btnHome2 As System.Windows.Forms.Button
    Friend WithEvents txtTarget2 As System.Windows.Forms.TextBox
    Friend WithEvents FolderList2 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFolderName As System.Windows.Forms.TextBox
    Friend WithEvents btnNewFolder As System.Windows.Forms.Button
    Friend WithEvents lblExistingFolder As System.Windows.Forms.Label
    Friend WithEvents btnCopy As System.Windows.Forms.Button
End Class
