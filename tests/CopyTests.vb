''' <summary>
''' Tests the copy workflow through the forms: files ticked in the main window, the target chosen in
''' FormCopy, then the message, file names, clash handling and folder creation that result. The
''' dialogs are modal, so each test queues its dialog steps with Later before the click that opens a
''' dialog, and the steps run from that dialog's message loop.
''' </summary>
Public Class CopyTests

    ' Chooses the target folder in FormCopy as a user would, then copies and closes the count message.
    Private Function CopyChecked(target As String) As String
        Dim shown As String = Nothing
        Later(Sub()
                  Walk(My.Forms.FormCopy.DriversList2, My.Forms.FormCopy.FolderList2, target)
                  ' Queued before the copy so that it fires while the copy's message box is open;
                  ' it reads the box caption and answers OK, which closes it.
                  Later(Sub() shown = Answer().Text)
                  My.Forms.FormCopy.btnCopy.PerformClick()
              End Sub)
        ' PerformClick returns only once FormCopy has closed, so shown is already set when the
        ' function returns.
        My.Forms.Form1.btnCopy.PerformClick()
        Return shown
    End Function

    <Fact>
    Sub CopiesCheckedImagesTwiceWithCopyOfNames()
        Dim folder = MakePics()
        Dim target = Path.Combine(folder, "sub")
        Dim main = OpenMain(folder)
        main.FileList2.SetItemChecked(main.FileList2.Items.IndexOf("a.jpg"), True)
        main.FileList2.SetItemChecked(main.FileList2.Items.IndexOf("b.jpg"), True)
        ' The message box after a copy carries the caption "PicsCopyManager".
        Assert.Equal("PicsCopyManager", CopyChecked(target))
        Assert.Equal({"a.jpg", "b.jpg"}, Names(target))
        Assert.Equal("PicsCopyManager", CopyChecked(target))
        ' Copying the same files again keeps the first copies and prefixes the new ones with
        ' "CopyOf(1)".
        Assert.Equal({"a.jpg", "b.jpg", "CopyOf(1)a.jpg", "CopyOf(1)b.jpg"}, Names(target))
        Assert.False(My.Forms.FormCopy.Visible)
    End Sub

    <Fact>
    Sub NothingCheckedWarnsAndOpensNoDialog()
        Dim main = OpenMain(MakePics())
        ' Only one file is needed to pass the check, so here nothing is ticked and the warning
        ' replaces the dialog.
        Dim open = FormsOpenedBy(main.btnCopy)
        Assert.Contains("MessageBoxForm", open)
        Assert.DoesNotContain("FormCopy", open)
    End Sub

    <Fact>
    Sub MakeFolderEntersItAndAnExistingNameShowsTheLabel()
        Dim folder = MakePics()
        Dim main = OpenMain(folder)
        main.FileList2.SetItemChecked(0, True)
        Dim copy = My.Forms.FormCopy
        Dim entered As String = Nothing
        Dim seen As Boolean
        Later(Sub()
                  Walk(copy.DriversList2, copy.FolderList2, folder)
                  copy.txtFolderName.Text = "new"
                  copy.btnNewFolder.PerformClick()
                  ' After MakeFolder, txtTarget2 holds the new folder's path, which shows that the
                  ' dialog entered it.
                  entered = copy.txtTarget2.Text
                  copy.btnBack2.PerformClick()
                  ' Back returns to the parent, so making "new" a second time meets an existing
                  ' name.
                  copy.btnNewFolder.PerformClick()
                  seen = copy.lblExistingFolder.Visible
                  copy.Close()
              End Sub)
        main.btnCopy.PerformClick()
        Assert.True(Directory.Exists(Path.Combine(folder, "new")))
        ' Both sides go through GetFullPath so that only the folder is compared, not how the path
        ' is spelled.
        Assert.Equal(Path.GetFullPath(Path.Combine(folder, "new")), Path.GetFullPath(entered))
        Assert.True(seen)
    End Sub

End Class
