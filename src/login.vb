''' <summary>
''' Asks for the Zenfolio name and password; OK and Cancel close it with their DialogResult, and
''' Push_frm.LogUserIn shows fail_panel after a failed try.
''' </summary>
Public Class login

End Class
