''' <summary>
''' Shows a fixed wait message in its label when the form loads.
''' </summary>
Public Class PleaseWait

    Private Sub PleaseWait_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Wait.Text = "Please Wait While Proceeding...."
    End Sub
End Class
