<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.DriversList = New System.Windows.Forms.ComboBox()
        Me.FileTypeList = New System.Windows.Forms.ComboBox()
        Me.txtTarget = New System.Windows.Forms.TextBox()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnHome = New System.Windows.Forms.Button()
        Me.FolderList = New System.Windows.Forms.ListBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.FileList = New System.Windows.Forms.ListBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.FileList2 = New System.Windows.Forms.CheckedListBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.lblFile = New System.Windows.Forms.Label()
        Me.lblDimenssion = New System.Windows.Forms.Label()
        Me.lblDpiW = New System.Windows.Forms.Label()
        Me.lblDpiH = New System.Windows.Forms.Label()
        Me.lblSize = New System.Windows.Forms.Label()
        Me.lblImageIsHidden = New System.Windows.Forms.Label()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.btnRename = New System.Windows.Forms.Button()
        Me.btnMultipleRename = New System.Windows.Forms.Button()
        Me.btnWaterMark = New System.Windows.Forms.Button()
        Me.btnHideFile = New System.Windows.Forms.Button()
        Me.btnShowFile = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DriversList
        '
        Me.DriversList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DriversList.Location = New System.Drawing.Point(12, 12)
        Me.DriversList.Name = "DriversList"
        Me.DriversList.Size = New System.Drawing.Size(120, 21)
        '
        'FileTypeList
        '
        Me.FileTypeList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FileTypeList.Items.AddRange(New Object() {"ALL", "JPG", "JPEG", "PNG", "GIF", "TIFF", "BMP"})
        Me.FileTypeList.Location = New System.Drawing.Point(142, 12)
        Me.FileTypeList.Name = "FileTypeList"
        Me.FileTypeList.Size = New System.Drawing.Size(130, 21)
        '
        'txtTarget
        '
        Me.txtTarget.Location = New System.Drawing.Point(12, 40)
        Me.txtTarget.Name = "txtTarget"
        Me.txtTarget.ReadOnly = True
        Me.txtTarget.Size = New System.Drawing.Size(260, 20)
        '
        'btnBack
        '
        Me.btnBack.Location = New System.Drawing.Point(12, 66)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(125, 23)
        Me.btnBack.Text = "Назад"
        '
        'btnHome
        '
        Me.btnHome.Location = New System.Drawing.Point(147, 66)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(125, 23)
        Me.btnHome.Text = "Начало"
        '
        'FolderList
        '
        Me.FolderList.Location = New System.Drawing.Point(12, 95)
        Me.FolderList.Name = "FolderList"
        Me.FolderList.Size = New System.Drawing.Size(260, 160)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 265)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(260, 250)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.FileList)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "ИЗОБРАЖЕНИЯ"
        '
        'FileList
        '
        Me.FileList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileList.Name = "FileList"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.FileList2)
        Me.TabPage2.Controls.Add(Me.CheckBox1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "ИЗБОР ЗА КОПИРАНЕ/ПРЕИМЕНУВАНЕ"
        '
        'FileList2
        '
        Me.FileList2.CheckOnClick = True
        Me.FileList2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileList2.Name = "FileList2"
        '
        'CheckBox1
        '
        Me.CheckBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "Избери всички"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(282, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(440, 450)
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(420, 385)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'btnPrev
        '
        Me.btnPrev.Location = New System.Drawing.Point(282, 470)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(60, 45)
        Me.btnPrev.Text = "<<"
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(348, 470)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(308, 45)
        Me.TrackBar1.TickFrequency = 42
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(662, 470)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(60, 45)
        Me.btnNext.Text = ">>"
        '
        'lblFile
        '
        Me.lblFile.Location = New System.Drawing.Point(732, 12)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(220, 52)
        '
        'lblDimenssion
        '
        Me.lblDimenssion.AutoSize = True
        Me.lblDimenssion.Location = New System.Drawing.Point(732, 70)
        Me.lblDimenssion.Name = "lblDimenssion"
        '
        'lblDpiW
        '
        Me.lblDpiW.AutoSize = True
        Me.lblDpiW.Location = New System.Drawing.Point(732, 92)
        Me.lblDpiW.Name = "lblDpiW"
        '
        'lblDpiH
        '
        Me.lblDpiH.AutoSize = True
        Me.lblDpiH.Location = New System.Drawing.Point(732, 114)
        Me.lblDpiH.Name = "lblDpiH"
        '
        'lblSize
        '
        Me.lblSize.AutoSize = True
        Me.lblSize.Location = New System.Drawing.Point(732, 136)
        Me.lblSize.Name = "lblSize"
        '
        'lblImageIsHidden
        '
        Me.lblImageIsHidden.AutoSize = True
        Me.lblImageIsHidden.ForeColor = System.Drawing.Color.Red
        Me.lblImageIsHidden.Location = New System.Drawing.Point(732, 158)
        Me.lblImageIsHidden.Name = "lblImageIsHidden"
        Me.lblImageIsHidden.Text = "Файлът е скрит!"
        Me.lblImageIsHidden.Visible = False
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(732, 190)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(220, 30)
        Me.btnCopy.Text = "Копирай избраните"
        '
        'btnRename
        '
        Me.btnRename.Location = New System.Drawing.Point(732, 226)
        Me.btnRename.Name = "btnRename"
        Me.btnRename.Size = New System.Drawing.Size(220, 30)
        Me.btnRename.Text = "Преименувай"
        '
        'btnMultipleRename
        '
        Me.btnMultipleRename.Location = New System.Drawing.Point(732, 262)
        Me.btnMultipleRename.Name = "btnMultipleRename"
        Me.btnMultipleRename.Size = New System.Drawing.Size(220, 30)
        Me.btnMultipleRename.Text = "Групово преименуване"
        '
        'btnWaterMark
        '
        Me.btnWaterMark.Location = New System.Drawing.Point(732, 298)
        Me.btnWaterMark.Name = "btnWaterMark"
        Me.btnWaterMark.Size = New System.Drawing.Size(220, 30)
        Me.btnWaterMark.Text = "Воден знак"
        '
        'btnHideFile
        '
        Me.btnHideFile.Location = New System.Drawing.Point(732, 334)
        Me.btnHideFile.Name = "btnHideFile"
        Me.btnHideFile.Size = New System.Drawing.Size(220, 30)
        Me.btnHideFile.Text = "Скрий файла"
        '
        'btnShowFile
        '
        Me.btnShowFile.Location = New System.Drawing.Point(732, 370)
        Me.btnShowFile.Name = "btnShowFile"
        Me.btnShowFile.Size = New System.Drawing.Size(220, 30)
        Me.btnShowFile.Text = "Покажи файла"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = "Брой файлове:"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Text = "0"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 545)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnShowFile)
        Me.Controls.Add(Me.btnHideFile)
        Me.Controls.Add(Me.btnWaterMark)
        Me.Controls.Add(Me.btnMultipleRename)
        Me.Controls.Add(Me.btnRename)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.lblImageIsHidden)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.lblDpiH)
        Me.Controls.Add(Me.lblDpiW)
        Me.Controls.Add(Me.lblDimenssion)
        Me.Controls.Add(Me.lblFile)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.btnPrev)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.FolderList)
        Me.Controls.Add(Me.btnHome)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.txtTarget)
        Me.Controls.Add(Me.FileTypeList)
        Me.Controls.Add(Me.DriversList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PicsCopyManager"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DriversList As System.Windows.Forms.ComboBox
    Friend WithEvents FileTypeList As System.Windows.Forms.ComboBox
    Friend WithEvents txtTarget As System.Windows.Forms.TextBox
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnHome As System.Windows.Forms.Button
    Friend WithEvents FolderList As System.Windows.Forms.ListBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents FileList As System.Windows.Forms.ListBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents FileList2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents lblDimenssion As System.Windows.Forms.Label
    Friend WithEvents lblDpiW As System.Windows.Forms.Label
    Friend WithEvents lblDpiH As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents lblImageIsHidden As System.Windows.Forms.Label
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnRename As System.Windows.Forms.Button
    Friend WithEvents btnMultipleRename As System.Windows.Forms.Button
    Friend WithEvents btnWaterMark As System.Windows.Forms.Button
    Friend WithEvents btnHideFile As System.Windows.Forms.Button
    Friend WithEvents btnShowFile As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
End Class
