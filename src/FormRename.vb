''' <summary>
''' Single-file rename dialog: each opening hides the existing-name warning, and the button runs
''' RenameFile.
''' </summary>
Public Class FormRename

    Private Sub FormRename_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblExistingFile.Visible = False
    End Sub

    Private Sub btnRenameFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenameFile.Click
        RenameFile()
    End Sub

End Class
