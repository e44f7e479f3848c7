''' <summary>
''' Erases the stored login as the form loads and saves that, then shows a button that ends the
''' whole application.
''' </summary>
Public Class ClearSettings

    Private Sub ClearSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Application.DoEvents()
        My.Settings.password = String.Empty
        My.Settings.username = String.Empty
        ' Without Save, the blanked values would not outlast this run.
        My.Settings.Save()
        Label1.Text = "Logged out!"
        Button1.Visible = True
        ProgressBar1.Visible = False

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        End
    End Sub
End Class
