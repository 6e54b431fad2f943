''' <summary>
''' Main image-browsing window, in which each handler either updates the shared path state or
''' forwards the action to a module routine that fills the lists, shows the picture or opens a
''' dialog. The drive root DrivePachHDD and the current folder targetf are module-level fields that
''' are set by drive selection, folder double-clicks and Home. After any path or filter change,
''' FileList and FileList2 are emptied before the routine that refills them runs. The copy, rename
''' and watermark buttons open the modal dialogs, the first two only after a check on what is ticked
''' in FileList2.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Drives are listed first; setting the type index then raises
        ' FileTypeList_SelectedIndexChanged, which clears both file lists and calls SetImageType
        ' with "ALL", the first entry.
        GetDrivers()
        FileTypeList.SelectedIndex = 0
    End Sub

    ' избор на устройство
    Private Sub DriversList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DriversList.SelectedIndexChanged
        ' The drive text becomes both the root and the current folder, so Home and the root test
        ' in FolderList_DoubleClick compare against this same string.
        DrivePachHDD = DriversList.Text
        targetf = DrivePachHDD
        GetFolders()
    End Sub

    ' влизане в папка
    Private Sub FolderList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolderList.DoubleClick
        ' A drive root such as "C:\" already ends in a separator, so at the root the name is
        ' appended directly ("C:\" + "pics" gives "C:\pics"); deeper down, a "\" is inserted
        ' ("C:\pics" + "sub" gives "C:\pics\sub").
        If targetf <> DrivePachHDD Then targetf = targetf & "\" & FolderList.Text Else targetf = targetf & FolderList.Text
        FileList.Items.Clear()
        FileList2.Items.Clear()
        LoadFilesList()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        NavigationBack()
    End Sub

    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        ' Home jumps back to the root chosen in DriversList, not to any parent folder.
        targetf = DrivePachHDD
        FileList.Items.Clear()
        FileList2.Items.Clear()
        LoadFilesList()
    End Sub

    Private Sub FileTypeList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileTypeList.SelectedIndexChanged
        ' Changing the filter empties both lists before SetImageType refills them; choosing PNG in
        ' a folder with a.jpg, b.jpg and c.png leaves c.png and a count of 1.
        FileList.Items.Clear()
        FileList2.Items.Clear()
        SetImageType()
    End Sub

    Private Sub FileList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileList.SelectedIndexChanged
        ' Each selection change reads the chosen file again, filling the picture and the size,
        ' resolution and file-size labels.
        OpenImage()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        BrowsePicsPrev()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        BrowsePicsForw()
    End Sub

    ' увеличение на изображението
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' ZoomValue must be set before PicZoom runs; a value of 600 gives a 600 by 600 picture
        ' box.
        ZoomValue = TrackBar1.Value
        PicZoom()
    End Sub

    ' избор на всички файлове
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Each item takes the checkbox state, so unchecking clears every tick; with an empty list,
        ' 0 To -1 runs no pass.
        For a = 0 To FileList2.Items.Count - 1
            FileList2.SetItemChecked(a, CheckBox1.Checked)
        Next
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' With nothing ticked in FileList2, a message box appears and FormCopy does not open.
        CheckForSelect()
    End Sub

    Private Sub btnRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRename.Click
        FormRename.ShowDialog()
    End Sub

    Private Sub btnMultipleRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMultipleRename.Click
        ' Fewer than two ticked files give a warning instead of the dialog; with every file
        ' ticked, a question is asked first.
        CheckForSelect2()
    End Sub

    Private Sub btnWaterMark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWaterMark.Click
        ' The shown image is handed over in LoadPic before the modal dialog opens, and the preview
        ' is drawn on PictureBox1 while the dialog is up.
        LoadPic = PictureBox1.Image
        FormWaterMark.ShowDialog()
    End Sub

    ' OpenImage reads the file again, so lblImageIsHidden shows its state.
    Private Sub btnHideFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHideFile.Click
        HideImgFile()
        OpenImage()
    End Sub

    Private Sub btnShowFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowFile.Click
        ShowImgFile()
        OpenImage()
    End Sub

End Class
