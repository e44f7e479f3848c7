''' <summary>
''' The splash screen My.MyApplication shows while Push_frm loads.
''' </summary>
Public Class startScreen

End Class
