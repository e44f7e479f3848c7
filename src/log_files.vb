Imports System.Xml

''' <summary>
''' Keeps the error log of an upload run as an XML file beside the program.
''' </summary>
Public Class log_files

    ''' <summary>
    ''' Adds one Entry to the file makeLog_Click names: Log_ and the current time, with "/" as "-",
    ''' ":" removed and " " as "_".
    ''' </summary>
    Public Sub CreateNewLogEntry(ByVal type As String, ByVal description As String, ByVal file As String, ByVal fileSize As String, ByVal fileType As String, ByVal status As String, ByVal errorMsg As String, ByVal errorAdv As String)
        Dim logPath As String = Application.StartupPath & "\Log_" & Replace(Replace(Replace(System.DateTime.Now.ToString, "/", "-"), ":", ""), " ", "_") & ".xml"
        Dim doc As XmlDocument = New XmlDocument

        If IO.File.Exists(logPath) Then
            doc.Load(logPath)
        Else
            doc.AppendChild(doc.CreateElement("Log"))
        End If

        Dim entry As XmlElement = doc.CreateElement("Entry")
        Dim names() As String = {"Type", "Description", "File", "FileSize", "FileType", "Status", "ErrorMsg", "ErrorAdv"}
        Dim values() As String = {type, description, file, fileSize, fileType, status, errorMsg, errorAdv}
        For i As Integer = 0 To names.Length - 1
            entry.AppendChild(doc.CreateElement(names(i))).InnerText = values(i)
        Next
        doc.DocumentElement.AppendChild(entry)
        doc.Save(logPath)
    End Sub
End Class
