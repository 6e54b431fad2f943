''' <summary>
''' Tests the watermark dialog: the preview on the shown picture, cancelling, saving over the file
''' and saving under a new name. Marked looks for reddish pixels near where the dialog first places
''' the mark, and Load reads each file through a memory stream so that the image holds no handle on
''' it.
''' </summary>
Public Class WaterMarkTests

    ' True when the image has a red pixel of the mark in the box at (10, 10), where the dialog puts it first.
    Private Function Marked(image As Image) As Boolean
        ' GetPixel needs a Bitmap, so the image is copied into one.
        Dim bmp As New Bitmap(image)
        For x = 10 To 100
            For y = 10 To 60
                Dim c = bmp.GetPixel(x, y)
                ' The bar is red above 150 with green and blue under 100; the white background
                ' (255, 255, 255) never passes it.
                If c.R > 150 AndAlso c.G < 100 AndAlso c.B < 100 Then Return True
            Next
        Next
        Return False
    End Function

    Private Function Load(file As String) As Image
        Return Image.FromStream(New MemoryStream(IO.File.ReadAllBytes(file)))
    End Function

    <Fact>
    Sub PreviewThenCancelLeavesTheFile()
        Dim folder = MakePics()
        Dim file = Path.Combine(folder, "a.jpg")
        Dim before = IO.File.ReadAllBytes(file)
        Dim main = OpenMain(folder)
        main.FileList.SelectedItem = "a.jpg"
        Dim previewed, cancelled As Boolean
        Later(Sub()
                  ' Typing the text alone draws the preview on the main window's picture, before
                  ' any button is pressed.
                  My.Forms.FormWaterMark.TextBox1.Text = "XX"
                  previewed = Marked(main.PictureBox1.Image)
                  ' Button2 cancels, and the picture must lose the mark again.
                  My.Forms.FormWaterMark.Button2.PerformClick()
                  cancelled = Not Marked(main.PictureBox1.Image)
              End Sub)
        main.btnWaterMark.PerformClick()
        Assert.True(previewed)
        Assert.True(cancelled)
        ' A preview followed by a cancel must leave the file's bytes exactly as they were.
        Assert.Equal(before, IO.File.ReadAllBytes(file))
    End Sub

    <Fact>
    Sub SavesOverTheFileOrAsANewOne()
        Dim folder = MakePics()
        Dim main = OpenMain(folder)
        main.FileList.SelectedItem = "a.jpg"
        Later(Sub()
                  My.Forms.FormWaterMark.TextBox1.Text = "XX"
                  ' With the default choice, Button1 saves the marked image over a.jpg.
                  My.Forms.FormWaterMark.Button1.PerformClick()
                  My.Forms.FormWaterMark.Close()
              End Sub)
        main.btnWaterMark.PerformClick()
        Assert.True(Marked(Load(Path.Combine(folder, "a.jpg"))))

        main.FileList.SelectedItem = "b.jpg"
        Dim existing As Boolean
        Later(Sub()
                  My.Forms.FormWaterMark.TextBox1.Text = "XX"
                  ' RadioButton2 saves under the name in txtNameImg; "a" clashes with a.jpg and
                  ' shows lblExistingImage instead of saving.
                  My.Forms.FormWaterMark.RadioButton2.Checked = True
                  My.Forms.FormWaterMark.txtNameImg.Text = "a"
                  My.Forms.FormWaterMark.Button1.PerformClick()
                  existing = My.Forms.FormWaterMark.lblExistingImage.Visible
                  My.Forms.FormWaterMark.txtNameImg.Text = "marked"
                  ' A successful save opens a message box, so the step that answers it is queued
                  ' first.
                  Later(Sub() Answer())
                  My.Forms.FormWaterMark.Button1.PerformClick()
              End Sub)
        main.btnWaterMark.PerformClick()
        Assert.True(existing)
        Assert.True(Marked(Load(Path.Combine(folder, "marked.jpg"))))
        ' Saving under a new name must leave b.jpg unmarked.
        Assert.False(Marked(Load(Path.Combine(folder, "b.jpg"))))
    End Sub

End Class
