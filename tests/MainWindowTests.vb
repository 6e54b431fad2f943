''' <summary>
''' Tests the main window alone: the drive and type lists at start, browsing with the type filter,
''' Back and Home, the image details, stepping, zoom, select-all and the hidden-file label. Each
''' test starts from a fresh Form1, because clearing My.Forms.Form1 makes the next access build a
''' new one whose Load runs again.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Sub StartListsDrivesAndTypes()
        My.Forms.Form1 = Nothing
        My.Forms.Form1.Show()
        ' There is one drive entry per DriveInfo drive, in the same order.
        Assert.Equal(IO.DriveInfo.GetDrives().Select(Function(d) d.Name), My.Forms.Form1.DriversList.Items.Cast(Of String)())
        Assert.Equal({"ALL", "JPG", "JPEG", "PNG", "GIF", "TIFF", "BMP"}, My.Forms.Form1.FileTypeList.Items.Cast(Of String)())
        Assert.Equal("ALL", My.Forms.Form1.FileTypeList.Text)
    End Sub

    <Fact>
    Sub BrowseFolderTypesBackAndHome()
        Dim folder = MakePics()
        Dim main = OpenMain(folder)
        ' The lists are sorted here because the listing order is not what is being tested.
        Assert.Equal({"a.jpg", "b.jpg", "c.png"}, main.FileList.Items.Cast(Of String)().OrderBy(Function(n) n))
        Assert.Equal({"a.jpg", "b.jpg", "c.png"}, main.FileList2.Items.Cast(Of String)().OrderBy(Function(n) n))
        Assert.Equal({"sub"}, main.FolderList.Items.Cast(Of String)())
        ' The status count equals the number of files listed.
        Assert.Equal("3", main.ToolStripStatusLabel2.Text)
        ' Index 3 is "PNG" in the type list checked at start, so only c.png remains.
        main.FileTypeList.SelectedIndex = 3
        Assert.Equal({"c.png"}, main.FileList.Items.Cast(Of String)())
        Assert.Equal("1", main.ToolStripStatusLabel2.Text)
        main.btnBack.PerformClick()
        ' Back moves to the parent folder and lists its subfolders, including the one just left.
        Assert.Equal(Path.GetFullPath(Path.GetDirectoryName(folder)), Path.GetFullPath(main.txtTarget.Text))
        Assert.Contains(Path.GetFileName(folder), main.FolderList.Items.Cast(Of String)())
        main.btnHome.PerformClick()
        ' Home gives back the exact root string that Walk selected in DriversList.
        Assert.Equal(Path.GetPathRoot(folder), main.txtTarget.Text)
    End Sub

    <Fact>
    Sub ViewStepAndZoom()
        Dim main = OpenMain(MakePics())
        main.FileList.SelectedIndex = 0
        ' MakePics draws 200 by 100 bitmaps, so the labels show those numbers.
        Assert.Equal("Широчина: 200 @ Височина: 100", main.lblDimenssion.Text)
        Assert.StartsWith("Вертикална резолюция: ", main.lblDpiW.Text)
        Assert.StartsWith("Хоризонтална резолюция: ", main.lblDpiH.Text)
        Assert.EndsWith(" KB", main.lblSize.Text)
        Assert.Equal(New Size(200, 100), main.PictureBox1.Image.Size)
        ' Forward starts before the first image, and back steps from where forward stopped.
        main.btnNext.PerformClick()
        main.btnNext.PerformClick()
        main.btnNext.PerformClick()
        ' Next shows items 0, 1 and 2 in turn, and Prev then shows item 1.
        Assert.EndsWith(main.FileList.Items(2).ToString(), main.lblFile.Text)
        main.btnPrev.PerformClick()
        Assert.EndsWith(main.FileList.Items(1).ToString(), main.lblFile.Text)
        ' A file that may only be read, here held open for reading by another viewer, still shows.
        Using other As New FileStream(Path.Combine(main.txtTarget.Text, main.FileList.Items(0).ToString()), FileMode.Open, FileAccess.Read, FileShare.Read)
            main.FileList.SelectedIndex = 0
        End Using
        Assert.EndsWith(main.FileList.Items(0).ToString(), main.lblFile.Text)
        Assert.Equal(New Size(200, 100), main.PictureBox1.Image.Size)
        ' The box keeps its 420 by 385 size whatever the image size, until the zoom changes it.
        Assert.Equal(New Size(420, 385), main.PictureBox1.Size)
        ' Setting Value does not raise Scroll, so Fire calls OnScroll to run TrackBar1_Scroll.
        main.TrackBar1.Value = 600
        Fire(main.TrackBar1, "OnScroll")
        Assert.Equal(New Size(600, 600), main.PictureBox1.Size)
    End Sub

    <Fact>
    Sub SelectAllChecksEveryFile()
        Dim main = OpenMain(MakePics())
        ' Checking the box raises CheckedChanged, which ticks each of the three files.
        main.CheckBox1.Checked = True
        Assert.Equal(3, main.FileList2.CheckedItems.Count)
        main.CheckBox1.Checked = False
        Assert.Equal(0, main.FileList2.CheckedItems.Count)
    End Sub

    ' Mono reports Hidden only for names that begin with ".", so the label is checked against the file's own state.
    <Fact>
    Sub HideAndShowShowTheFileState()
        Dim folder = MakePics()
        ' The leading "." makes Mono report the file as hidden.
        File.Move(Path.Combine(folder, "b.jpg"), Path.Combine(folder, ".b.jpg"))
        Dim main = OpenMain(folder)
        ' Index 1 is "JPG", which lists a.jpg and .b.jpg.
        main.FileTypeList.SelectedIndex = 1
        main.FileList.SelectedItem = ".b.jpg"
        Assert.True(main.lblImageIsHidden.Visible)
        ' The label is reset so that only the OpenImage run by the Hide click can make it visible
        ' again.
        main.lblImageIsHidden.Visible = False
        main.btnHideFile.PerformClick()
        Assert.True(main.lblImageIsHidden.Visible)
        main.FileList.SelectedItem = "a.jpg"
        ' It is set the other way so that the Show click must be what hides it.
        main.lblImageIsHidden.Visible = True
        main.btnShowFile.PerformClick()
        Assert.False(main.lblImageIsHidden.Visible)
    End Sub

End Class
