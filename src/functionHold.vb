Imports System.IO

''' <summary>
''' Turns the files and folders the menu item was given into the upload list. Folders are walked
''' by Push_frm.loopDir and files checked by Push_frm.CheckExt, so both keep one rule.
''' </summary>
Public Class functionHold
    ''' <summary>
    ''' Bytes of every file BuildFileData found; Push_frm compares it with the account's free space.
    ''' </summary>
    Public totalFilesize As Long = 0

    ''' <summary>
    ''' Tables(0) gets one row per supported image, with the columns ErrorReport reads.
    ''' </summary>
    Public Function BuildFileData(ByVal paths As String()) As DataSet
        Dim data As DataSet = New DataSet
        Dim table As DataTable = data.Tables.Add("Files")
        For Each column As String In New String() {"ErrorMsg", "ErrorAdv", "File", "Description", "Type", "FileSize", "FileType", "Status"}
            table.Columns.Add(column)
        Next

        Push_frm.varFiles = String.Empty
        For Each item As String In paths
            If Directory.Exists(item) Then
                Push_frm.loopDir(item)
            ElseIf File.Exists(item) AndAlso Push_frm.CheckExt(Path.GetExtension(item)) Then
                Push_frm.varFiles &= item & ","
            End If
        Next

        For Each found As String In Split(Push_frm.varFiles, ",")
            If found <> String.Empty Then
                Dim fi As FileInfo = New FileInfo(found)
                table.Rows.Add(String.Empty, String.Empty, fi.Name, fi.FullName, "Image", fi.Length, Push_frm.MimeType(fi), "Waiting")
                totalFilesize += fi.Length
            End If
        Next

        Return data
    End Function

    ''' <summary>
    ''' One row of the list a file: Tag is the full path Setstatus looks for, then status and name.
    ''' </summary>
    Public Sub makeList(ByVal list As ListView, ByVal data As DataSet, ByVal imageIndex As Integer)
        For Each row As DataRow In data.Tables(0).Rows
            Dim item As ListViewItem = New ListViewItem(String.Empty, imageIndex)
            item.Tag = row("Description")
            item.SubItems.Add(row("Status"))
            item.SubItems.Add(row("File"))
            list.Items.Add(item)
        Next
    End Sub
End Class
