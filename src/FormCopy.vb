''' <summary>
''' Copy-destination dialog: a second drive and folder browser with its own root DrivePachHDD2 and
''' current folder targetfNew, kept apart from the main window's targetf. Choosing a drive or
''' double-clicking a folder updates targetfNew and reloads the listing, Back and Home move within
''' it, and MakeFolder creates a folder there. The copy button hands off to GetSelectedImg, which
''' copies the ticked files and closes the form; copying twice into one folder gives the second
''' copies a "CopyOf(1)" prefix.
''' </summary>
Public Class FormCopy

    ' GetSelectedImg closes the form with these controls disabled, so each opening enables them again.
    Private Sub FormCopy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetDrivers2()
        btnCopy.Enabled = True
        FolderList2.Enabled = True
        DriversList2.Enabled = True
        btnHome2.Enabled = True
        txtFolderName.Enabled = True
        btnNewFolder.Enabled = True
        ' MakeFolder shows this label when the name already exists, so each opening hides it
        ' again.
        lblExistingFolder.Visible = False
    End Sub

    ' избор на устройство
    Private Sub DriversList2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DriversList2.SelectedIndexChanged
        ' As in the main window, the drive text is both the root and the current folder.
        DrivePachHDD2 = DriversList2.Text
        targetfNew = DrivePachHDD2
        LoadFilesList2()
    End Sub

    ' влизане в папка
    Private Sub FolderList2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolderList2.DoubleClick
        ' The same root rule applies: "D:\" + "out" gives "D:\out", while "D:\out" + "x" gives
        ' "D:\out\x".
        If targetfNew <> DrivePachHDD2 Then targetfNew = targetfNew & "\" & FolderList2.Text Else targetfNew = targetfNew & FolderList2.Text
        LoadFilesList2()
    End Sub

    Private Sub btnBack2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack2.Click
        NavigationBack2()
    End Sub

    Private Sub btnHome2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome2.Click
        ' Unlike a drive change, Home sets txtTarget2 here and refills only the folder list
        ' through GetFolders2.
        targetfNew = DrivePachHDD2
        txtTarget2.Text = targetfNew
        GetFolders2()
    End Sub

    Private Sub btnNewFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewFolder.Click
        ' The new folder takes its name from txtFolderName and is made in targetfNew; the dialog
        ' then enters it.
        MakeFolder()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        GetSelectedImg()
    End Sub

End Class
