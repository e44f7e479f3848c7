''' <summary>
''' Push_frm fills myGalleries with the account's tree and reads back its SelectedNode.
''' </summary>
Public Class GallerySelect

End Class
