''' <summary>
''' A form whose one button closes only this form and leaves the application running.
''' </summary>
Public Class errorContains

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
