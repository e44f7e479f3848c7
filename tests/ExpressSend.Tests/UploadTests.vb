Imports ExpressSend

''' <summary>
''' Sending images: sign-in, the gallery tree, the file list and the upload, against the stand-in.
''' </summary>
Public Class UploadTests
    Public Sub New()
        StandIn.Folder()
    End Sub

    ''' <summary>
    ''' Answers the login dialog with the given passwords, one a showing.
    ''' </summary>
    Private Shared Function SignIn(ByVal frm As Push_frm, ByVal ParamArray passwords() As String) As Boolean
        ' This counts the times the login dialog has shown and picks the password for each
        ' showing; the fail panel must be hidden on the first showing and visible after.
        Dim shown As Integer = 0
        Using dialogs As Dialogs = New Dialogs(Sub(open)
                                                   Dim form As login = DirectCast(open, login)
                                                   Assert.Equal(shown > 0, form.fail_panel.Visible)
                                                   form.txt_username.Text = StandIn.User
                                                   form.txt_password.Text = passwords(shown)
                                                   shown += 1
                                                   form.DialogResult = DialogResult.OK
                                               End Sub)
            ' Empty credentials are passed, so the result rests on the dialog answers.
            Return frm.LogUserIn(String.Empty, String.Empty)
        End Using
    End Function

    <Fact>
    Public Sub SignInKeepsTheTokenForLaterCalls()
        Dim frm As Push_frm = New Push_frm
        Assert.True(frm.Login(StandIn.User, StandIn.Password))

        Dim client As ZenMe.ZenClass = Field(frm, "_client")
        Assert.NotEmpty(client.Token)
        Assert.Equal("Jane Lens", client.LoadPrivateProfile().DisplayName)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        Dim frm As Push_frm = New Push_frm
        Assert.False(frm.Login(StandIn.User, "wrong"))
        ' After a refused sign-in the client is expected to hold no token.
        Assert.Empty(CType(Field(frm, "_client"), ZenMe.ZenClass).Token)
    End Sub

    <Fact>
    Public Sub LoginAsksAgainAfterAFailureAndSavesTheGoodSignIn()
        Global.ExpressSend.My.MySettings.Default.username = String.Empty
        ' The stored user name is emptied first, so the later check shows the good sign-in was
        ' saved by this run.
        Global.ExpressSend.My.MySettings.Default.Save()

        Assert.True(SignIn(New Push_frm, "wrong", StandIn.Password))

        Global.ExpressSend.My.MySettings.Default.Reload()
        Assert.Equal(StandIn.User, Global.ExpressSend.My.MySettings.Default.username)
        Assert.Equal(StandIn.Password, Global.ExpressSend.My.MySettings.Default.password)
    End Sub

    <Fact>
    Public Sub GalleryTreeFollowsTheAccountsHierarchy()
        Dim frm As Push_frm = New Push_frm
        Assert.True(SignIn(frm, StandIn.Password))
        frm.LoadGallerySelect()

        Dim galSelect As GallerySelect = Field(frm, "_galSelect")
        Dim root As TreeNode = Assert.Single(galSelect.myGalleries.Nodes.Cast(Of TreeNode)())
        Assert.Equal("Jane Lens", root.Text)
        Assert.Equal(New String() {"Weddings", "Landscapes", "Best Of"}, root.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
        ' A node's image index is expected to equal its NodeType: group, gallery, collection.
        Assert.Equal(New Integer() {Push_frm.NodeType.Group, Push_frm.NodeType.Gallery, Push_frm.NodeType.Collection}, root.Nodes.Cast(Of TreeNode)().Select(Function(n) n.ImageIndex))
        Assert.Equal("Smith Wedding", root.Nodes(0).Nodes(0).Text)
        Assert.IsType(Of ZenApiv1.PhotoSet)(root.Nodes(0).Nodes(0).Tag)

        ' The pick is read after the dialog has closed, as Push_frm_Load does.
        Using dialogs As Dialogs = New Dialogs(Sub(open)
                                                   ' Setting DialogResult closes the modal dialog with
                                                   ' OK after Landscapes is picked.
                                                   galSelect.myGalleries.SelectedNode = root.Nodes(1)
                                                   open.DialogResult = DialogResult.OK
                                               End Sub)
            Assert.Equal(DialogResult.OK, galSelect.ShowDialog())
        End Using
        Assert.Equal("Landscapes", galSelect.myGalleries.SelectedNode.Text)
        ' The node's Tag holds the PhotoSet, whose Id 120 is the gallery the upload tests send to.
        Assert.Equal(120, DirectCast(galSelect.myGalleries.SelectedNode.Tag, ZenApiv1.PhotoSet).Id)
    End Sub

    <Fact>
    Public Sub FileListHoldsEverySupportedImageOfFilesAndFolders()
        ' Expected: the .txt file is skipped, whether found in the folder or passed directly, and
        ' the image in the subfolder is included.
        Dim dir As String = Pictures("a.jpg=10", "B.PNG=20", "notes.txt=5", "sub/c.gif=30")
        Dim lone As String = Path.Combine(Pictures("d.tif=40"), "d.tif")

        Dim functions As functionHold = New functionHold
        Dim data As DataSet = functions.BuildFileData(New String() {dir, lone, Path.Combine(dir, "notes.txt")})
        Dim list As ListView = New ListView
        functions.makeList(list, data, 4)

        Dim rows = data.Tables(0).Rows.Cast(Of DataRow)()
        Assert.Equal(New String() {"a.jpg", "B.PNG", "c.gif", "d.tif"}, rows.Select(Function(r) CStr(r("File"))).OrderBy(Function(n) n.ToLower()))
        ' The images total 10 + 20 + 30 + 40 = 100 bytes; the 5-byte notes.txt is not counted.
        Assert.Equal(100L, functions.totalFilesize)
        Assert.All(rows, Sub(r) Assert.Equal(String.Empty, r("ErrorMsg")))
        ' A file passed on its own ends last, with its full path as Description.
        Assert.Equal(lone, rows.Last()("Description"))
        Assert.Equal(lone, list.Items(3).Tag)
        Assert.Equal("d.tif", list.Items(3).SubItems(2).Text)
        Assert.Equal(4, list.Items(3).ImageIndex)
    End Sub

    <Fact>
    Public Sub UploadStoresTheImageInTheGalleryAndCountsItsBytes()
        Dim file As String = Path.Combine(Pictures("up.jpg=2500"), "up.jpg")
        ' The byte pattern replaces the zero fill, so the byte comparison below catches content
        ' that is misplaced or cut short.
        IO.File.WriteAllBytes(file, Enumerable.Range(0, 2500).Select(Function(i) CByte(i Mod 251)).ToArray())
        Dim frm As Push_frm = ReadyToSend(120, file)
        Dim client As ZenMe.ZenClass = Field(frm, "_client")
        Dim before As Long = client.LoadPrivateProfile().PhotoBytes

        Assert.Equal("done", frm.TUpload_New(New FileInfo(file)))

        Assert.Equal("Uploading (100%)", frm.theFileViewer.Items(0).SubItems(1).Text)
        Dim stored As String = Assert.Single(Directory.GetFiles(Path.Combine(StandIn.Folder(), "photos", "120"), "*-up.jpg"))
        Assert.Equal(IO.File.ReadAllBytes(file), IO.File.ReadAllBytes(stored))
        Assert.Equal(before + 2500, client.LoadPrivateProfile().PhotoBytes)
    End Sub

    <Fact>
    Public Sub UploadIntoACollectionReturnsTheErrorForTheLog()
        Dim file As String = Path.Combine(Pictures("no.png=100"), "no.png")
        Dim result As String = ReadyToSend(130, file).TUpload_New(New FileInfo(file))

        ' The result is expected to be the message and its detail joined by "#-#-#", exactly two
        ' parts.
        Dim parts() As String = Split(result, "#-#-#")
        Assert.Equal(2, parts.Length)
        Assert.StartsWith("An error occurred while trying to upload your image", parts(0))
        Assert.Contains("400", parts(1))
    End Sub
End Class
