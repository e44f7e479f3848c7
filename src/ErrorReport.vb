''' <summary>
''' Shows a form that lists failed entries from a DataSet supplied by the caller and lets the user
''' view, send or save an error report built from them. The caller must assign FileData before the
''' form loads, because the Load handler reads its first table to fill ListView1. CreateErrorReport
''' joins each row that has a non-empty ErrorMsg with the typed email and machine details into one
''' text block. The view link shows that text, SendErr converts its newlines to &lt;br&gt; and
''' passes it to mySer.ErrorCatcher, and makeLog writes every row through log_files, including rows
''' without an error message.
''' </summary>
Public Class ErrorReport
    Public errortext As String = String.Empty
    Public error_msg As String = String.Empty
    Public errorTrace As String = String.Empty
    Public errorFrm As String = String.Empty

    ''' <summary>
    ''' Filled by getVersion; it stays Nothing until getVersion has run at least once.
    ''' </summary>
    Private osInfo As OperatingSystem
    Private mySer As New vip_service.mainService

    ''' <summary>
    ''' The first table must have the columns ErrorMsg, ErrorAdv, File, Description, Type, FileSize,
    ''' FileType and Status, because the handlers below read them by name.
    ''' </summary>
    Public FileData As DataSet

    Private Sub showReportText_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles showReportText.LinkClicked
        ' The report is rebuilt on each click, so any email typed since the last click is
        ' included.
        Dim myErr As New errorContains

        myErr.myError.Text = CreateErrorReport()
        myErr.Show()

    End Sub

    ''' <summary>
    ''' Declared without a return type, so it returns Object, but the value is always the built
    ''' String.
    ''' </summary>
    Public Function CreateErrorReport()
        Dim errorText As String = "Error Report From Express Send For Zenfolio" & vbNewLine & vbNewLine

        ' The email is optional; when the box is empty, a hint line is written in its place.
        If Len(emailBox.Text) > 0 Then
            errorText &= "Email: " & emailBox.Text & vbNewLine & vbNewLine
        Else
            errorText &= "Email: Including this will allow support to reply to this error and help fix this error" & vbNewLine & vbNewLine
        End If

        Dim p As DataRow
        If FileData.Tables(0).Rows.Count > 0 Then
            For Each p In FileData.Tables(0).Rows
                ' Rows with an empty ErrorMsg are left out of the report, the same filter the Load
                ' handler uses for the list.
                If p.Item("ErrorMsg") <> String.Empty Then
                    errorText &= "Error Message Text###############################" & vbNewLine & vbNewLine
                    errorText &= p.Item("ErrorMsg") & vbNewLine & vbNewLine

                    errorText &= "Application Error Text###########################" & vbNewLine & vbNewLine
                    errorText &= p.Item("ErrorAdv") & vbNewLine & vbNewLine

                    errorText &= "Additional Information###########################" & vbNewLine & vbNewLine
                    errorText &= "Error Occurred: " & p.Item("File") & vbNewLine & vbNewLine

                End If
            Next
        End If

        errorText &= "Computer Information###########################" & vbNewLine

        errorText &= "dotNet Framework: " & Environment.Version.ToString & vbNewLine

        ' getVersion must run before the next two lines, because it is what assigns osInfo; moving
        ' those lines above this one would dereference Nothing.
        errorText &= "Windows Version: " & getVersion() & vbNewLine
        errorText &= "Windows Version #: " & osInfo.Version.ToString & vbNewLine
        errorText &= "Service Pack: " & osInfo.ServicePack.ToString & vbNewLine

        errorText &= "Date: " & System.DateTime.Now & vbNewLine & vbNewLine

        errorText &= "End Error Report#################################"

        Return errorText
    End Function

    Public Function getVersion() As String
        osInfo = Environment.OSVersion
        Dim os As String

        ' Win9x-family systems are told apart by minor version (0, 10 or 90), and NT-family
        ' systems by major version, with the minor version splitting major 5 into 2000, XP and
        ' Server 2003.
        Select Case osInfo.Platform

            Case PlatformID.Win32Windows

                Select Case osInfo.Version.Minor

                    Case 0
                        os = "Windows 95"
                        Exit Select
                    Case 10

                        If osInfo.Version.Revision.ToString.Equals("2222A") Then
                            os = "Windows 98 Second Edition"
                        Else
                            os = "Windows 98"
                        End If
                        Exit Select
                    Case 90
                        os = "Windows Me"
                        Exit Select
                End Select
                Exit Select

            Case PlatformID.Win32NT
                Select Case osInfo.Version.Major

                    Case 3
                        os = "Windows NT 3.51"
                        Exit Select
                    Case 4
                        os = "Windows NT 4.0"
                        Exit Select
                    Case 5

                        Select Case osInfo.Version.Minor
                            Case 0
                                os = "Windows 2000"
                                Exit Select
                            Case 1
                                os = "Windows XP"
                                Exit Select
                            Case 2
                                os = "Windows Server 2003"
                                Exit Select

                        End Select
                        Exit Select
                    ' Major 6 is reported as one label, without checking the minor version.
                    Case 6
                        os = "Windows Vista / Server 2008"
                        Exit Select
                    Case Else
                        os = "Failed"
                        Exit Select
                End Select

                Exit Select
        End Select
        Return os
    End Function

    Private Sub ErrorReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim p As DataRow
        If FileData.Tables(0).Rows.Count > 0 Then
            For Each p In FileData.Tables(0).Rows
                If p.Item("ErrorMsg") <> String.Empty Then

                    'Adds The Error Text To The List.

                    Dim listItem As New ListViewItem
                    listItem.Text = p.Item("File")
                    ' Newlines are replaced with spaces so that a multi-line message fits in one
                    ' list row; the full Description is kept in Tag.
                    listItem.SubItems.Add(Replace(p.Item("ErrorMsg"), vbNewLine, " "))
                    listItem.Tag = p.Item("Description")

                    ListView1.Items.Add(listItem)
                End If
            Next

        End If
    End Sub

    Private Sub SendErr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendErr.Click
        ' The report is sent with <br> in place of each newline, so the receiving service gets
        ' HTML-style line breaks.
        mySer.ErrorCatcher(Replace(CreateErrorReport(), vbNewLine, "<br>"))

        MessageBox.Show("Error Sent... Thank you for your help", "Thank You", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()

    End Sub

    Private Sub noSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noSend.Click
        Close()
    End Sub

    Private Sub makeLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles makeLog.Click
        Dim myLog As New log_files

        Dim p As DataRow
        If FileData.Tables(0).Rows.Count > 0 Then
            For Each p In FileData.Tables(0).Rows
                ' Unlike the report and the list, this loop logs every row, whether or not it has
                ' an error message.
                myLog.CreateNewLogEntry(p.Item("Type"), p.Item("Description"), p.Item("File"), p.Item("FileSize"), p.Item("FileType"), p.Item("Status"), p.Item("ErrorMsg"), p.Item("ErrorAdv"))
            Next
        End If

        ' The file name shown is built here from the current time: slashes become dashes, colons
        ' are removed and spaces become underscores. It is computed separately from the log_files
        ' calls above, so it matches the saved file only if log_files names the file the same way
        ' at about the same moment.
        MsgBox("Log File Saved Successfully. " & vbNewLine & "Saved to: " & Application.StartupPath & "\Log_" & Replace(Replace(Replace(System.DateTime.Now.ToString, "/", "-"), ":", ""), " ", "_") & ".xml")

    End Sub
End Class
