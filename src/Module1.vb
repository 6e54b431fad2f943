Imports System.IO


Module Module1
    Public CountFiles As String = 0
    Public CountSpecificFiles As String = 0
    Public previous As Double = 0
    Public forward As Double = 0
    Public DrivePachHDD, DrivePachHDD2 As String
    Public targetf, targetfBef, targetImage, targetfNew As String 'targetImage-full path for the image opening, targetf-path for the actual folder and targetfBef-path of folder before
    Public ImageTypes, ZoomValue As String
    Public PicBoxLocY, PicBoxLocX As String
    Public ImageHeight, ImageWidth As String 'Height and Width of the opening image
    Public ImageDpi, ImageDpi2 As String
    Public SizeFileFull As String
    Public Path1 As String
    Public targetToCopy As String
    Public targetFromCopy As String
    Public targetSelect As String
    Public CountImage As Double
    Public Selected As Boolean
    Public WaterColor As Brush
    Public WaterSize As Integer
    Public WaterPosition1, WaterPosition2 As Integer
    Public SaveBitmap As Image
    Public LoadPic As Image

    Function GetDrivers() As Integer 'System drives detection
        Form1.DriversList.Items.Clear()
        Dim Driver As IO.DriveInfo
        ' Lists every drive DriveInfo reports, including ones that may not be ready.
        For Each Driver In IO.DriveInfo.GetDrives() ' Getting drivers
            Form1.DriversList.Items.Add(Driver.Name) 'Adding drivers
        Next
    End Function
    Function GetDrivers2() As Integer 'System drives detection for FORMCOPY
        FormCopy.DriversList2.Items.Clear()
        Dim Driver As IO.DriveInfo
        For Each Driver In IO.DriveInfo.GetDrives() ' Getting drivers
            FormCopy.DriversList2.Items.Add(Driver.Name) 'Adding drivers
        Next
    End Function
    Function GetFolders() As Integer 'Listing folders on folderlist
        If Form1.DriversList.Text <> "" Then 'Checking for driver selection
            On Error Resume Next
            Form1.FolderList.Items.Clear()
            ' DrivePachHDD must hold the selected drive before this runs.
            Dim subdir As New IO.DirectoryInfo(DrivePachHDD) 'loading the diretory names
            Dim dirs() As IO.DirectoryInfo = subdir.GetDirectories
            Dim dir2 As IO.DirectoryInfo
            For Each dir2 In dirs 'show all our directories
                Form1.FolderList.Items.Add(dir2.Name)
            Next
        End If
    End Function
    Function GetFolders2() As Integer 'Listing folders on folderlist2
        If FormCopy.DriversList2.Text <> "" Then 'Checking for driver selection
            On Error Resume Next
            FormCopy.FolderList2.Items.Clear()
            Dim subdir As New IO.DirectoryInfo(DrivePachHDD2) 'loading the diretory names
            Dim dirs() As IO.DirectoryInfo = subdir.GetDirectories
            Dim dir2 As IO.DirectoryInfo
            For Each dir2 In dirs 'show all our directories
                FormCopy.FolderList2.Items.Add(dir2.Name)
            Next
        End If
    End Function
    Function SetImageType() As Integer 'Filtering extentions
        Select Case Form1.FileTypeList.SelectedIndex 'selecting extentions
            Case Is = 0 'for ALL
                ' Each pass sets one pattern and lists its files, so "ALL" covers six extensions,
                ' one after another.
                For a = 0 To 5 'setting the Image type
                    If a = 0 Then ImageTypes = "*.jpg" : RefreshNavigation()
                    If a = 1 Then ImageTypes = "*.jpeg" : RefreshNavigation()
                    If a = 2 Then ImageTypes = "*.png" : RefreshNavigation()
                    If a = 3 Then ImageTypes = "*.gif" : RefreshNavigation()
                    If a = 4 Then ImageTypes = "*.tif" : RefreshNavigation()
                    If a = 5 Then ImageTypes = "*.bmp" : RefreshNavigation()
                Next
            Case Is = 1 'for JPG
                ImageTypes = "*.jpg" : RefreshNavigation()
            Case Is = 2 'for JPEG
                ImageTypes = "*.jpeg" : RefreshNavigation()
            Case Is = 3 'for PNG
                ImageTypes = "*.png" : RefreshNavigation()
            Case Is = 4 'for GIF
                ImageTypes = "*.gif" : RefreshNavigation()
            Case Is = 5 'for TIFF
                ImageTypes = "*.tif" : RefreshNavigation()
            Case Is = 6 'for BMP
                ImageTypes = "*.bmp" : RefreshNavigation()
            ' Any other index leaves ImageTypes and the file lists unchanged.
            Case Else
        End Select
    End Function
    Function LoadFilesList() As Integer 'Loading the files on filelist1
        On Error Resume Next
        ' Files are listed for the current filter before the folder list is refreshed.
        SetImageType() 'Loading image types
            If System.IO.Directory.Exists(targetf) Then 'checking for existing directory
                Form1.FolderList.Items.Clear() 'clearing the list directories
                Dim subdir As New IO.DirectoryInfo(targetf) 'loading the diretory names
                Dim dirs() As IO.DirectoryInfo = subdir.GetDirectories
                Dim dir2 As IO.DirectoryInfo
                For Each dir2 In dirs 'showing directories
                    Form1.FolderList.Items.Add(dir2.Name) 'show all our directories
                Next
                Form1.txtTarget.Text = targetf 'Setting default path to textbox
        End If
    End Function
    Function LoadFilesList2() As Integer 'Loading the files on filelist2
        ' A path that does not exist leaves the lists and text box unchanged.
        If System.IO.Directory.Exists(targetfNew) Then ''checking for existing directory
            FormCopy.FolderList2.Items.Clear() ''clearing the list directories
            Dim subdir As New IO.DirectoryInfo(targetfNew) 'loading the diretory names
            Dim dirs() As IO.DirectoryInfo = subdir.GetDirectories
            Dim dir2 As IO.DirectoryInfo
            For Each dir2 In dirs 'showing directories
                FormCopy.FolderList2.Items.Add(dir2.Name) 'show all our directories
            Next
            FormCopy.txtTarget2.Text = targetfNew 'Setting default path to textbox
        End If

    End Function
    Function OpenImage() As Integer 'Opening the image
        On Error Resume Next
        ' Drive names from DriveInfo already end with "\", so no separator is added when the
        ' folder is the drive root.
        If targetf <> DrivePachHDD Then targetImage = targetf & "\" & Form1.FileList.Text Else targetImage = targetf & Form1.FileList.Text 'Making a diferent path of folders with drives
        LoadPic = Nothing
        ' The box goes back to 420 x 385 before each image so a previous zoom does not carry over.
        Form1.PictureBox1.Width = 420 'Resets picturebox
        Form1.PictureBox1.Height = 385
        If targetf = "" Then
            Form1.PictureBox1.Image = Nothing 'Clearing the picturebox
        Else
            If System.IO.File.Exists(targetImage) Then  'checking for existing file
                Dim img As Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(targetImage))) 'Opens the image in the picbox; it reads its stream as long as it lives, so it gets a copy in memory
                If Form1.PictureBox1.Image IsNot Nothing Then Form1.PictureBox1.Image.Dispose() 'Frees the image shown before
                Form1.PictureBox1.Image = img
                Dim Attr As System.IO.FileAttributes
                Attr = (System.IO.File.GetAttributes(targetImage))
                ' The label reflects only the Hidden flag of the file just opened.
                If (Attr And System.IO.FileAttributes.Hidden) = System.IO.FileAttributes.Hidden Then Form1.lblImageIsHidden.Visible = True Else Form1.lblImageIsHidden.Visible = False
                ImageHeight = img.Size.Height 'Setting height to Label
                ImageWidth = img.Size.Width 'Setting width to Label
                ImageDpi = img.VerticalResolution
                ImageDpi2 = img.HorizontalResolution
                ' The zoom range runs from the reset width to double it, 420 to 840.
                Form1.TrackBar1.Minimum = Form1.PictureBox1.Width
                Form1.TrackBar1.Maximum = Form1.PictureBox1.Width * 2
                SetInfo() 'Setting info of the image
            Else
            End If
        End If
    End Function
    Function NavigationBack() As Integer
        On Error Resume Next
        ' Strips the last folder level. "C:\Pics\2020" becomes "C:\Pics", and "C:\Pics" becomes
        ' "C:".
        If targetf & "\" <> DrivePachHDD Then 'Navigation back
            targetf = targetf.Substring(0, targetf.LastIndexOf("\"))
        End If
        ' "C:" plus "\" equals the drive path "C:\", so the result is put back to the drive root
        ' with its trailing separator.
        If targetf & "\" = DrivePachHDD Then targetf = DrivePachHDD 'Exeption of the drive path
        Form1.txtTarget.Text = targetf 'Set the parametars of the texboxes
        Form1.FileList.Items.Clear()
        Form1.FileList2.Items.Clear()
        LoadFilesList()
    End Function
    Function NavigationBack2() As Integer 'Navigating back for the second Picbox
        On Error Resume Next
        If targetfNew & "\" <> DrivePachHDD2 Then 'Navigation back
            targetfNew = targetfNew.Substring(0, targetfNew.LastIndexOf("\"))
        End If
        If targetfNew & "\" = DrivePachHDD2 Then targetfNew = DrivePachHDD2 'Exeption of the drive path
        FormCopy.txtTarget2.Text = targetfNew 'Set the parameters of the textboxes
        LoadFilesList2()
    End Function
    Function RefreshNavigation() As Integer 'Changing the loading of the files
        '0=ALL 1=JPG 2=JPEG 3=PNG 4=GIF 5=TIFF 6=BMP
        On Error Resume Next
        ' With "ALL" selected the lists are not cleared here, so the six passes from SetImageType
        ' add up into one list. Callers must clear FileList and FileList2 first or entries repeat.
        If Form1.FileTypeList.SelectedIndex <> 0 Then 'Cleaing the lists
            Form1.FileList.Items.Clear()
            Form1.FileList2.Items.Clear()
        End If
        Dim di As New IO.DirectoryInfo(targetf)
        Dim aryFi As IO.FileInfo() = di.GetFiles(ImageTypes)
        Dim fi As IO.FileInfo
        For Each fi In aryFi 'Listing the files
            Form1.FileList.Items.Add(fi.Name) 'Add the file list
            Form1.FileList2.Items.Add(fi.Name) 'Add the file list2
        Next
        ' forward starts at -1 so the first forward step selects index 0. previous starts at the
        ' count, so with 5 files the first back step selects index 4.
        forward = -1
        previous = Form1.FileList.Items.Count
        CountFiles = Form1.FileList.Items.Count
        Form1.ToolStripStatusLabel2.Text = CountFiles
    End Function
    Function PicZoom() As Integer 'Zooming image in the PictureBox
        ' Width and height both take ZoomValue, so the zoomed box is always square.
        Form1.PictureBox1.Width = ZoomValue
        Form1.PictureBox1.Height = ZoomValue
    End Function
    Function SetInfo() As Integer 'Setting All labels for the Image
        Form1.lblFile.Text = targetImage
        Form1.lblDimenssion.Text = "Широчина: " & ImageWidth & " @ Височина: " & ImageHeight
        Form1.lblDpiW.Text = "Вертикална резолюция: " & ImageDpi
        Form1.lblDpiH.Text = "Хоризонтална резолюция: " & ImageDpi2
        Dim FileInf As System.IO.FileInfo
        Dim sizeInt64 As Long
        If Not targetf = DrivePachHDD Then Path1 = targetf & "\" & Form1.FileList.Text Else Path1 = targetf & Form1.FileList.Text
        If (File.Exists(Path1)) Then
            FileInf = New System.IO.FileInfo(Path1)
            sizeInt64 = FileInf.Length
            SizeFileFull = sizeInt64.ToString
            ' 1048576 bytes is 1 MB and 1073741824 is 1 GB. 2621440 bytes shows as "2.50 MB".
            If SizeFileFull < 1048576 Then
                ' SizeFileFull is overwritten with the KB value here, so the later checks compare
                ' that smaller number. 500000 bytes becomes 488.28 and skips the MB and GB
                ' branches.
                SizeFileFull = SizeFileFull / 1024
                SizeFileFull = FormatNumber(SizeFileFull, 2)
                Form1.lblSize.Text = SizeFileFull & " " & "KB"
            End If
            If SizeFileFull >= 1048576 And SizeFileFull <= 1073741823 Then
                SizeFileFull = SizeFileFull / 1048576
                SizeFileFull = FormatNumber(SizeFileFull, 2)
                Form1.lblSize.Text = SizeFileFull & " " & "MB"
            End If
            If SizeFileFull > 1073741824 Then
                SizeFileFull = SizeFileFull / 1073741824
                SizeFileFull = FormatNumber(SizeFileFull, 2)
                Form1.lblSize.Text = SizeFileFull & " " & "GB"
            End If
        End If
    End Function
    Function BrowsePicsPrev() As Integer 'Move to previous image
        ' Stops at index 0. Each step sets the other counter too, so both go on from the image shown.
        If previous <> 0 Then
            previous -= 1
            forward = previous
            Form1.FileList.SelectedIndex = previous
            OpenImage()
        End If
    End Function
    Function BrowsePicsForw() As Integer 'Move to next image
        ' Stops at the last index.
        If forward >= Form1.FileList.Items.Count - 1 Then
        Else
            forward += 1
            previous = forward
            Form1.FileList.SelectedIndex = forward
            OpenImage()
        End If
    End Function
    Function GetSelectedImg() As Integer 'Copying the images
        CountImage = 0
        targetSelect = ""
        targetSelect = targetfNew
        ' Without a target folder nothing is copied and only the error message shows.
        If targetfNew <> "" Then 'Cheking for targetfolder selection
            ' The target-folder controls stay disabled until the copy form closes at the end.
            FormCopy.btnCopy.Enabled = False 'Disabling some usefull buttons ;)
            FormCopy.FolderList2.Enabled = False
            FormCopy.DriversList2.Enabled = False
            FormCopy.btnHome2.Enabled = False
            FormCopy.txtFolderName.Enabled = False
            FormCopy.btnNewFolder.Enabled = False
            For CountItems As Integer = 0 To Form1.FileList2.Items.Count - 1 'loop for checked files antity
                If Form1.FileList2.GetItemChecked(CountItems) = True Then 'Checking for checked file
                    targetFromCopy = targetf & "\" & Form1.FileList2.Items.Item(CountItems) 'Copy file to...
                    Dim fi As String = Path.GetFileName(targetFromCopy)
                    targetToCopy = targetSelect & "\" & fi
                    If Not System.IO.File.Exists(targetToCopy) Then
                        System.IO.File.Copy(targetFromCopy, targetToCopy) 'copying image if not exists
                        CountImage += 1 'Counter for copied images
                    Else 'file name exeption and naming ,copy (Number)
                        Dim a As Integer = 0
                        ' Decrementing b each pass holds it at 1, so the loop never runs out at
                        ' 10; it ends only through Exit For, once a free name is found. a counts
                        ' 1, 2, 3…, so "a.jpg" becomes "CopyOf(1)a.jpg", then "CopyOf(2)a.jpg" if
                        ' that exists too.
                        For b = 1 To 10
                            b -= 1
                            a += 1
                            If Not System.IO.File.Exists(targetSelect & "\" & "CopyOf(" & a & ")" & fi) Then
                                targetToCopy = targetSelect & "\" & "CopyOf(" & a & ")" & fi
                                System.IO.File.Copy(targetFromCopy, targetToCopy)
                                Exit For
                            End If
                        Next
                        ' Counted after the name loop, so a copy under a new name adds one like a
                        ' plain copy.
                        CountImage += 1 'Counter for copied images
                    End If
                End If
            Next
            ' No message appears when nothing was copied.
            If CountImage > 0 Then MsgBox(CountImage & " " & "файла са копирани в папка: " & targetfNew & vbCrLf, MsgBoxStyle.Information, "PicsCopyManager") 'Message for copied images
            FormCopy.Close() 'Close the copy form
        Else
            MsgBox("Няма избрано устройство или папка!", MsgBoxStyle.Critical, "PicsCopyManager")
        End If
    End Function
    Function CheckForSelect() As Integer 'Check and sent for selecting
        Selected = False
        For a = 0 To Form1.FileList2.Items.Count - 1 'checks for selected files
            On Error Resume Next
            If Form1.FileList2.GetItemChecked(a) = True Then
                Selected = True
                If Selected = True Then Exit For
            End If
        Next
        If Selected = True Then FormCopy.ShowDialog() Else MsgBox("Няма избрани файлове!" & vbCrLf & "За избор  - етикет 'ИЗБОР ЗА КОПИРАНЕ/ПРЕИМЕНУВАНЕ'.", MsgBoxStyle.Exclamation, "PicsCopyManager")
    End Function
    Function CheckForSelect2() As Integer 'Check and sent for group renaming
        ' Counting stops at 2 because only "at least two checked" matters.
        Dim CountCheck As Double = 0
        For a = 0 To Form1.FileList2.Items.Count - 1 'checks for selected files for multiple rename
            On Error Resume Next
            If Form1.FileList2.GetItemChecked(a) = True Then
                CountCheck += 1
                ' The early exit means CountCheck never goes above 2.
                If CountCheck = 2 Then Exit For
            End If
        Next
        If CountCheck >= 2 Then 'if 2 or more files selected
            If Form1.CheckBox1.Checked = True Then
                Select Case MsgBox("Избрани са всички файлове! " & vbCrLf & "Да се преименуват ли всички ?", MsgBoxStyle.YesNo, "PicsCopyManager")
                    Case MsgBoxResult.Yes
                        FormMultipleR.ShowDialog()
                    Case MsgBoxResult.No
                End Select
            Else
                FormMultipleR.ShowDialog() 'open the form with selected files
            End If
        Else
            MsgBox("Няма избрани файлове или не са избрани минимум 2 файла за групово преименуване !!" & vbCrLf & "За избор  - етикет 'ИЗБОР ЗА КОПИРАНЕ/ПРЕИМЕНУВАНЕ'.", MsgBoxStyle.Exclamation, "PicsCopyManager")
        End If
    End Function
    Function MakeFolder() As Integer 'Create folder
        On Error Resume Next
        If targetfNew <> "" Then
            If My.Computer.FileSystem.DirectoryExists(targetfNew & "\" & FormCopy.txtFolderName.Text) Then
                ' An existing folder is left as is, and the target does not change.
                FormCopy.lblExistingFolder.Visible = True
            Else
                ' After the folder is made, the target moves into it and its subfolders are
                ' listed.
                MkDir(targetfNew & "\" & FormCopy.txtFolderName.Text)
                If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical, "PicsCopyManager") : Exit Function 'The folder was not made, so the target stays
                targetfNew = targetfNew & "\" & FormCopy.txtFolderName.Text
                LoadFilesList2()
                FormCopy.lblExistingFolder.Visible = False
            End If
        End If
    End Function
    Function RenameFile() As Integer 'Rename single file
        Dim FFromRename As String = targetf & "\" & Form1.FileList.Text 'From file name
        Dim exten As String = Path.GetExtension(FFromRename) 'get file extention
        ' The original extension is kept. Only the base name comes from the text box.
        Dim TToRename As String = FormRename.txtSetNewName.Text & exten 'To file name
        If System.IO.File.Exists(FFromRename) Then
            If Not System.IO.File.Exists(targetf & "\" & TToRename) Then 'Checks for existing file
                My.Computer.FileSystem.RenameFile(FFromRename, TToRename)
                Form1.FileList.Items.Clear()
                Form1.FileList2.Items.Clear()
                SetImageType()
                FormRename.Close()
            Else
                FormRename.lblExistingFile.Visible = True
            End If
        End If
    End Function
    Function MultipleRename() As Integer 'Rename Multiple files
        On Error Resume Next
        Dim separator As String
        ' Any other index leaves separator Nothing, which joins as an empty string.
        Select Case FormMultipleR.comboSeprationI.SelectedIndex
            Case 0
                separator = ""
            Case 1
                separator = "-"
            Case 2
                separator = "--"
            Case 3
                separator = "+"
            Case 4
                separator = "++"
            Case 5
                separator = "="
            Case 6
                separator = "_"
            Case 7
                separator = "%"
            Case 8
                separator = "!"
            Case 9
                separator = "@"
            Case 10
                separator = "~"
            Case 11
                separator = "$"
        End Select
        Dim exten As String
        Dim MToRename As String
        ' Starts one below the chosen start so the first checked file gets the start value.
        Dim curentNameNum As Double = FormMultipleR.txtIndexStartAt.Value - 1
        For CountItems As Integer = 0 To Form1.FileList2.Items.Count - 1
            If Form1.FileList2.GetItemChecked(CountItems) = True Then
                curentNameNum += 1
                Dim MFromRename As String = targetf & "\" & Form1.FileList2.Items.Item(CountItems)
                exten = Path.GetExtension(MFromRename)
                ' Index 0 puts the number after the name and index 1 puts it before. Name "Trip",
                ' separator "-" and start 1 give "Trip-1.jpg" or "1-Trip.jpg".
                If FormMultipleR.comboPositionI.SelectedIndex = 0 Then
                    MToRename = FormMultipleR.txtMainName.Text & separator & curentNameNum & exten
                End If
                If FormMultipleR.comboPositionI.SelectedIndex = 1 Then
                    MToRename = curentNameNum & separator & FormMultipleR.txtMainName.Text & exten
                End If
                If System.IO.File.Exists(MFromRename) Then 'checks for existing file
                    ' RenameFile takes only the new file name, so the existence check builds the
                    ' full path in the same folder.
                    If Not System.IO.File.Exists(targetf & "\" & MToRename) Then 'Change name
                        My.Computer.FileSystem.RenameFile(MFromRename, MToRename)
                    Else
                        Dim b As Integer = 0
                        ' d is held at 1 the same way, so the loop ends only when a free name is
                        ' found. For example "Trip-1.jpg" becomes "NewRenamed(1)Trip-1.jpg", then
                        ' "NewRenamed(2)Trip-1.jpg".
                        For d = 1 To 10 'exeption with naming
                            d -= 1
                            b += 1
                            If Not System.IO.File.Exists(targetf & "\" & "NewRenamed" & "(" & b & ")" & MToRename) Then
                                My.Computer.FileSystem.RenameFile(MFromRename, "NewRenamed" & "(" & b & ")" & MToRename)
                                Exit For 'exits if rename is successful
                            End If
                        Next
                    End If
                End If
            End If
        Next
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical, "PicsCopyManager") 'A file that could not be renamed
        Form1.FileList.Items.Clear()
        Form1.FileList2.Items.Clear()
        SetImageType()
        FormMultipleR.Close()
    End Function
    Function ImageSave() As Integer 'Saving image
        If targetImage <> "" Then
            ' This writes over the open file with whatever the picture box holds, including a
            ' watermark.
            If File.Exists(targetImage) Then Form1.PictureBox1.Image.Save(Path.GetFullPath(targetImage))
        End If
    End Function
    Function ImageSaveAs() As Integer 'Saving image as
        Dim Exten As String = Path.GetExtension(targetImage)
        Dim SaveFolder As String = targetf
        ' A drive root such as "C:\" gets no extra separator, while other folders do.
        If SaveFolder <> DrivePachHDD Then SaveFolder = SaveFolder & "\" 'Drive paths already end with a separator
        If targetImage <> "" Then
            ' The new file keeps the extension of the open image and is saved next to it.
            If Not System.IO.File.Exists(SaveFolder & FormWaterMark.txtNameImg.Text & Exten) Then 'checks for existing file
                Form1.PictureBox1.Image.Save(Path.GetFullPath(SaveFolder & FormWaterMark.txtNameImg.Text & Exten)) 'Save image if not exists
                MsgBox("Новото изображение е записано в: " & targetf, MsgBoxStyle.Information, "PicsCopyManager")
                FormWaterMark.Close()
            Else
                ' An existing name is not overwritten. Only the warning label shows.
                FormWaterMark.lblExistingImage.Visible = True 'message for existing file
            End If
        End If
    End Function
    Function HideImgFile() As Integer 'Hiding the file
        If targetImage <> "" Then
            Dim f1 As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(targetImage)
            f1.Attributes = f1.Attributes Or System.IO.FileAttributes.Hidden
        End If
    End Function
    Function ShowImgFile() As Integer 'Showing the file
        If targetImage <> "" Then
            Dim Attributes As System.IO.FileAttributes
            ' Only Hidden is cleared. Flags such as ReadOnly stay.
            Attributes = System.IO.File.GetAttributes(targetImage) And Not System.IO.FileAttributes.Hidden
            System.IO.File.SetAttributes(targetImage, Attributes)
        End If
    End Function
    Function WaterMark() As Integer
        On Error Resume Next
        ' Any index outside 0 to 5 keeps the previous colour.
        Select Case FormWaterMark.ComboBox2.SelectedIndex
            Case 0
                WaterColor = Brushes.Black
            Case 1
                WaterColor = Brushes.White
            Case 2
                WaterColor = Brushes.Red
            Case 3
                WaterColor = Brushes.Green
            Case 4
                WaterColor = Brushes.Blue
            Case 5
                WaterColor = Brushes.Yellow
        End Select
        WaterPosition1 = FormWaterMark.Pos1.Value
        WaterPosition2 = FormWaterMark.Pos2.Value
        WaterSize = FormWaterMark.ComboBox1.Text
        ' The image is reset to LoadPic first, so the text is drawn on that image and not on top
        ' of an earlier watermark.
        If Form1.PictureBox1.Image IsNot LoadPic Then Form1.PictureBox1.Image.Dispose() 'Frees the earlier watermark drawing
        Form1.PictureBox1.Image = LoadPic
        PutInPic()

    End Function
    Function PutInPic() As Integer
        On Error Resume Next
        Dim WaterGraphics As System.Drawing.Graphics
        ' Graphics.FromImage fails on indexed pixel formats. Drawing on a new Bitmap copy avoids
        ' that and leaves the source image untouched.
        Dim WaterImage As New Bitmap(Form1.PictureBox1.Image)
        WaterGraphics = System.Drawing.Graphics.FromImage(WaterImage)
        ' WaterSize is the Arial size in points. The two positions give the top-left corner of the
        ' text in image pixels.
        Dim WaterFont As New System.Drawing.Font("Arial", WaterSize, FontStyle.Regular)
        WaterGraphics.DrawString(FormWaterMark.TextBox1.Text, WaterFont, WaterColor, WaterPosition1, WaterPosition2)
        WaterFont.Dispose()
        WaterGraphics.Dispose()
        Form1.PictureBox1.Image = WaterImage
    End Function
End Module
