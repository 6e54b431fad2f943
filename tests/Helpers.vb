<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the program's forms as a user would: the main window is My.Forms' Form1, as the start makes it.
Friend Module Helpers

    ' A new folder under the temp folder with a.jpg, b.jpg, c.png and a subfolder "sub".
    Function MakePics() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "pcm" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(Path.Combine(folder, "sub"))
        For Each name In {"a.jpg", "b.jpg", "c.png"}
            Using bmp As New Bitmap(200, 100)
                Graphics.FromImage(bmp).Clear(Color.White)
                bmp.Save(Path.Combine(folder, name), If(name.EndsWith(".png"), Imaging.ImageFormat.Png, Imaging.ImageFormat.Jpeg))
            End Using
        Next
        Return folder
    End Function

    ' Shows a fresh main window and enters the folder from the drive root, one double-click a level.
    Function OpenMain(folder As String) As Form1
        My.Forms.Form1 = Nothing
        Dim main As Form1 = My.Forms.Form1
        main.Show()
        Walk(main.DriversList, main.FolderList, folder)
        Return main
    End Function

    Sub Walk(drives As ComboBox, folders As ListBox, folder As String)
        drives.SelectedIndex = -1
        drives.SelectedItem = Path.GetPathRoot(folder)
        For Each part In folder.Substring(Path.GetPathRoot(folder).Length).Split({Path.DirectorySeparatorChar}, StringSplitOptions.RemoveEmptyEntries)
            folders.SelectedItem = part
            Fire(folders, "OnDoubleClick")
        Next
    End Sub

    ' Raises an event that only the mouse or keyboard raises, such as DoubleClick or Scroll.
    Sub Fire(control As Control, method As String)
        control.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {GetType(EventArgs)}, Nothing).Invoke(control, {EventArgs.Empty})
    End Sub

    ' Runs the step once, from the message loop of whatever dialog is open by then.
    Sub Later(stepToRun As Action)
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   stepToRun()
                               End Sub
        timer.Start()
    End Sub

    ' The message box open now, answered; Nothing when none is open.
    Function Answer(Optional result As DialogResult = DialogResult.OK) As Form
        For Each open As Form In Application.OpenForms
            If open.GetType().Name = "MessageBoxForm" Then
                open.DialogResult = result
                Return open
            End If
        Next
        Return Nothing
    End Function

    ' The type names of the forms open while the button's click runs; the message box among them is answered.
    Function FormsOpenedBy(button As Button) As String()
        Dim open As String() = Nothing
        Later(Sub()
                  open = Application.OpenForms.Cast(Of Form)().Select(Function(f) f.GetType().Name).ToArray()
                  Answer()
              End Sub)
        button.PerformClick()
        Return open
    End Function

    Function Names(folder As String) As String()
        Return Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n).ToArray()
    End Function

End Module
