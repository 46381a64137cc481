''' <summary>
''' Shows the text stored in CommitPath.output and, when OK is clicked, closes and removes the
''' correctMS log and batch files from the CommitPath.currentpath folder.
''' </summary>
Public Class OutputMessages

    Private Sub OutputMessages_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RichTextBox1.BackColor = Color.White
        RichTextBox1.Text = CommitPath.output
    End Sub
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Me.Close()
        ' Each file is checked first so that a missing one is skipped instead of making DeleteFile
        ' throw.
        If My.Computer.FileSystem.FileExists(CommitPath.currentpath + "\correctMS.log") Then
            My.Computer.FileSystem.DeleteFile(CommitPath.currentpath + "\correctMS.log")
        End If
        If My.Computer.FileSystem.FileExists(CommitPath.currentpath + "\correctMS.bat") Then
            My.Computer.FileSystem.DeleteFile(CommitPath.currentpath + "\correctMS.bat")
        End If
    End Sub
End Class
