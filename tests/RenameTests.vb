''' <summary>
''' Tests single and group renaming through FormRename and FormMultipleR, checking the files on disk
''' and the refreshed main-window list. Each dialog step is queued with Later before the click that
''' opens the modal dialog. Group renames run three times on the same files, so the later runs meet
''' the names the earlier ones made.
''' </summary>
Public Class RenameTests

    <Fact>
    Sub RenamesTheOpenImageAndKeepsAnExistingName()
        Dim folder = MakePics()
        Dim main = OpenMain(folder)
        ' The rename applies to the image selected in FileList, and the extension is kept: "trip"
        ' gives trip.jpg.
        main.FileList.SelectedItem = "a.jpg"
        Later(Sub()
                  My.Forms.FormRename.txtSetNewName.Text = "trip"
                  My.Forms.FormRename.btnRenameFile.PerformClick()
              End Sub)
        main.btnRename.PerformClick()
        Assert.Equal({"b.jpg", "c.png", "trip.jpg"}, Names(folder))
        Assert.Contains("trip.jpg", main.FileList.Items.Cast(Of String)())
        main.FileList.SelectedItem = "b.jpg"
        Dim shown As Boolean
        Later(Sub()
                  ' The second opening changes no field; the warning must go from hidden at open
                  ' to shown after the click, with no file changed.
                  Dim hiddenAtOpen = Not My.Forms.FormRename.lblExistingFile.Visible
                  My.Forms.FormRename.btnRenameFile.PerformClick()
                  shown = hiddenAtOpen And My.Forms.FormRename.lblExistingFile.Visible
                  My.Forms.FormRename.Close()
              End Sub)
        main.btnRename.PerformClick()
        Assert.True(shown)
        Assert.Equal({"b.jpg", "c.png", "trip.jpg"}, Names(folder))
    End Sub

    ' Checks every file, then renames them in FormMultipleR with the number after (0) or before (1) the name.
    Private Sub GroupRename(main As Form1, position As Integer, Optional separator As Integer = 1)
        ' Every file is ticked because a group rename needs at least two.
        For i = 0 To main.FileList2.Items.Count - 1
            main.FileList2.SetItemChecked(i, True)
        Next
        Later(Sub()
                  My.Forms.FormMultipleR.txtMainName.Text = "Trip"
                  My.Forms.FormMultipleR.comboSeprationI.SelectedIndex = separator
                  My.Forms.FormMultipleR.comboPositionI.SelectedIndex = position
                  ' Numbering starts at 1, so three files get 1, 2 and 3.
                  My.Forms.FormMultipleR.txtIndexStartAt.Value = 1
                  My.Forms.FormMultipleR.btnRenameMultiple.PerformClick()
              End Sub)
        main.btnMultipleRename.PerformClick()
    End Sub

    <Fact>
    Sub GroupRenamesWithTheNumberAfterOrBeforeAndClashes()
        Dim folder = MakePics()
        Dim main = OpenMain(folder)
        GroupRename(main, 0)
        ' Position 0 with separator 1 puts the number after the name, and each file keeps its own
        ' extension.
        Assert.Equal({"Trip-1.jpg", "Trip-2.jpg", "Trip-3.png"}, Names(folder))
        Assert.Equal(Names(folder), main.FileList.Items.Cast(Of String)().OrderBy(Function(n) n))
        GroupRename(main, 1)
        Assert.Equal({"1-Trip.jpg", "2-Trip.jpg", "3-Trip.png"}, Names(folder))
        ' The .png is listed last, so it takes 3 again and finds its own name taken.
        GroupRename(main, 1)
        ' A name that is taken gets the prefix "NewRenamed(1)", and no file is lost.
        Assert.Contains("NewRenamed(1)3-Trip.png", Names(folder))
        Assert.Equal(3, Names(folder).Length)
        ' The separators give names that Windows allows.
        GroupRename(main, 0, 8)
        Assert.All(Names(folder), Sub(n) Assert.Equal(-1, n.IndexOfAny("""*/:<>?\|".ToCharArray())))
    End Sub

    <Fact>
    Sub GroupRenameWarnsBelowTwoAndAsksWhenAllAreSelected()
        Dim folder = MakePics()
        Dim main = OpenMain(folder)
        main.FileList2.SetItemChecked(0, True)
        ' With only one file ticked, the warning appears and FormMultipleR stays closed.
        Dim open = FormsOpenedBy(main.btnMultipleRename)
        Assert.Contains("MessageBoxForm", open)
        Assert.DoesNotContain("FormMultipleR", open)
        main.CheckBox1.Checked = True
        Dim asked As Form = Nothing
        ' With every file ticked, the question is answered No, and no file may change.
        Later(Sub() asked = Answer(DialogResult.No))
        main.btnMultipleRename.PerformClick()
        Assert.NotNull(asked)
        Assert.Equal({"a.jpg", "b.jpg", "c.png"}, Names(folder))
    End Sub

End Class
