''' <summary>
''' Push_frm fills myGalleries with the account's tree and reads back its SelectedNode once the
''' dialog has closed.
''' </summary>
Public Class GallerySelect
    Private chosen As TreeNode

    Private Sub myGalleries_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles myGalleries.AfterSelect
        chosen = e.Node
    End Sub

    ''' <summary>
    ''' Mono destroys the handles of a dialog that has closed, and the tree loses its selection with
    ''' its handle; it is put back for the caller.
    ''' </summary>
    Public Shadows Function ShowDialog() As DialogResult
        Dim result As DialogResult = MyBase.ShowDialog()
        myGalleries.SelectedNode = chosen
        Return result
    End Function
End Class
