''' <summary>
''' Group-rename dialog: loading picks default separator and position choices, and the button runs
''' MultipleRename on the ticked files.
''' </summary>
Public Class FormMultipleR

    Private Sub FormMultipleR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Separator 1 with position 0 gives names such as Trip-1.jpg.
        comboSeprationI.SelectedIndex = 1
        comboPositionI.SelectedIndex = 0
    End Sub

    Private Sub btnRenameMultiple_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenameMultiple.Click
        MultipleRename()
    End Sub

End Class
