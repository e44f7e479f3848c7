' Drives a command-line image upload. The load handler reads the command line and either adds or
' removes a shell context-menu entry, or, when started from that entry, builds a table of the
' chosen image files, logs the user in, checks the storage quota and asks for a target gallery.
' The gallery tree is built recursively from the account's group hierarchy, and the picked photo
' set supplies the upload URL. A background thread then posts each file in turn, passing every
' list, progress-bar and tray-balloon update back to the UI thread through Invoke. Failures are
' kept in the file table and shown in the error report once the run ends.
Imports System.Threading
Imports System.IO
Imports System.Web
Imports System.Net
Imports WindowsShellMenu

Public Class Push_frm
    ''' <summary>
    ''' Runs UploadProcedure. It is started at the end of the load handler and aborted by the cancel
    ''' button.
    ''' </summary>
    Private _uploadThread As Thread = Nothing
    Public varFiles As String = String.Empty
    Public SelectGallery As String = String.Empty
    Public _token As String = String.Empty
    Private _ApiClient As ZenApiv1.ZfApi = New ZenApiv1.ZfApi
    Private _authority As String = String.Empty
    ''' <summary>
    ''' Service client shared by login, profile and tree loading, photo-set loading, and the
    ''' authority and token used for each upload request.
    ''' </summary>
    Private _client As ZenMe.ZenClass = New ZenMe.ZenClass
    ''' <summary>
    ''' Set by LoadPickedGallery. BuildURL reads its UploadUrl, so it must be loaded before the
    ''' upload thread starts.
    ''' </summary>
    Private _gallery As ZenApiv1.PhotoSet

    ''' <summary>
    ''' Per-file counters read by onProgress. TUpload_New resets _totalChunks, _mfileInfo and
    ''' _startTime for every file.
    ''' </summary>
    Private _totalChunks As Integer = 0
    Private _chunkNumber As Integer = 0
    Private _mfileInfo As FileInfo
    Private _startTime As DateTime

    ''' <summary>
    ''' Gallery picker dialog. LoadGallerySelect fills its tree before ShowDialog is called.
    ''' </summary>
    Private _galSelect As GallerySelect = New GallerySelect()
    Private theFiles() As String
    Private requestStream As Stream
    Private username As String = String.Empty
    Private password As String = String.Empty
    Private selectedGallery As String = String.Empty
    ''' <summary>
    ''' Set by UploadProcedure when any file fails. It decides whether the log button appears and
    ''' whether the auto-close runs.
    ''' </summary>
    Private failedRequest As Boolean = False
    ''' <summary>
    ''' Table 0 holds one row per file. Its Description column is the full path, and ErrorMsg and
    ''' ErrorAdv receive the two halves of a failure message.
    ''' </summary>
    Private FileData As DataSet = New DataSet
    Public writeString As String = String.Empty
    ''' <summary>
    ''' Row count, read by SetProgressBar on the UI thread.
    ''' </summary>
    Public ProgressMax As Integer = 0
    Private IconType As Boolean = False

    ''' <summary>
    ''' These delegates let Setstatus and displayDone call themselves again on the UI thread with
    ''' the same arguments.
    ''' </summary>
    Public Delegate Sub SetListViewCall(ByVal listTag As String, ByVal status As String, ByVal imgKey As Integer, ByVal list As ListView)
    Public Delegate Sub setDisplayDone(ByVal txt As String)


    Private Sub Push_frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        WindowsShellMenu.ShellMenu.LicenseOwner = "ZalvaDex"
        WindowsShellMenu.ShellMenu.LicenseKey = "SHELLMENU_LICENSE_KEY"
        WindowsShellMenu.ShellMenu.ApplicationName = "Express Send"

        ' Command() holds only the arguments after the program name, so a start without arguments
        ' ends the process at once.
        If Command() = String.Empty Then
            End
        Else
            ' Only the first comma-separated element is checked as a switch. For example,
            ' "/install" gives cmdLine(0) = "/install".
            Dim cmdLine() As String = Command().Split(",")

            ' LCase makes the switches case-insensitive. Any other first argument falls through to
            ' the context-menu check below.
            Select Case LCase(cmdLine(0))
                Case "/logout"
                    Dim logout As ClearSettings = New ClearSettings
                    logout.Show()
                    Me.Close()
                    Exit Sub
                Case "/install"
                    AddShortCuts()
                    End
                Case "/uninstall"
                    RemoveShortCuts()
                    End
            End Select

            ' The "cnmd1" argument is the one the entry from AddShortCuts passes. Any other start
            ' shows the no-images message and ends.
            If WindowsShellMenu.ShellMenu.StartupCommand.IsIncludingArgument("cnmd1") Then

                username = My.Settings.username
                password = My.Settings.password

                Dim functions As functionHold = New functionHold
                ' Builds the file table from the files, folders and drives the shell passed in.
                FileData = functions.BuildFileData(WindowsShellMenu.ShellMenu.StartupCommand.FilesDirectoriesDrivesAddresses)

                If FileData.Tables(0).Rows.Count > 0 Then
                    functions.makeList(theFileViewer, FileData, 4)

                    _authority = New Uri(_client.Url).GetLeftPart(UriPartial.Authority)

                    ' Saved credentials are tried first, then up to four prompts. False means
                    ' every attempt failed.
                    Dim _Logged As Boolean = LogUserIn(username, password)

                    If _Logged = False Then
                        MessageBox.Show("You have not gotten your username or password right after 4 tries, the application is exiting.  Please retry this action later.", "Login Failure", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End
                    End If

                    Dim profile As ZenApiv1.User = _client.LoadPrivateProfile()

                    ' Replaces the typed name with the account's login name, which
                    ' LoadGallerySelect passes to LoadGroupHierarchy.
                    username = profile.LoginName

                    ' Comparing a number with Nothing compares it with 0, so an account that
                    ' reports a zero quota skips the size check.
                    If profile.StorageQuota <> Nothing Then
                        ' Free space is the quota minus used bytes minus 2. A quota of 1,000,000
                        ' with 400,000 used gives 599,998, and selected files totalling 599,998
                        ' bytes or more stop the run because the test is <=.
                        Dim quota As Long = profile.StorageQuota - profile.PhotoBytes - 2

                        If quota <= functions.totalFilesize Then
                            MessageBox.Show("Slight Problem.  Your selected files exceeds the amount of storage available for your account type at Zenfolio.com.  Click ""OK"" and select fewer files to continue.", "Files Too Large", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End
                        End If
                    End If

                    ' The tree must be filled before the dialog opens, since the dialog only
                    ' offers those nodes.
                    LoadGallerySelect()

                    ' A cancelled pick gets one more chance. A second cancel, or answering No,
                    ' ends the process.
                    If _galSelect.ShowDialog() = DialogResult.OK Then
                        LoadPickedGallery()
                    Else
                        If MessageBox.Show("You must select a gallery to continue, would you like to select a gallery now?", "Gallery", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                            If _galSelect.ShowDialog() = DialogResult.OK Then
                                LoadPickedGallery()
                            Else
                                End
                            End If
                        Else
                            End
                        End If

                    End If

                    ' LoadPickedGallery has already succeeded here, so the selected node is a
                    ' photo set.
                    selectedGallery = _galSelect.myGalleries.SelectedNode.Text
                    gal_LBL.Text = selectedGallery

                    ' Uploading off the UI thread keeps the form responsive. The thread touches
                    ' controls only through Invoke.
                    _uploadThread = New Thread(AddressOf UploadProcedure)
                    _uploadThread.Start()
                Else
                    MessageBox.Show("Your selection generated no images to upload, please try again with a different folder or file.  To see what types of files you can upload goto:" & vbNewLine & "http://express.dordabex.com/help/filetypes", "No Supported Images Found", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End
                End If
            Else
                MessageBox.Show("Your selection generated no images to upload, please try again with a different folder or file.  To see what types of files you can upload goto:" & vbNewLine & "http://express.dordabex.com/help/filetypes", "No Supported Images Found", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End
            End If
        End If

    End Sub

#Region "Login Functions"

    ''' <summary>
    ''' The silent attempt is gated on the username field, which the load handler sets to the same
    ''' saved value it passes as user. The loop runs four passes, with count going 3, 2, 1, 0. A
    ''' pass that finds a successful login copies the credentials and stops. Otherwise it shows the
    ''' same login form again, and cancelling that form ends the process. With correct saved
    ''' credentials, the first pass exits without any dialog.
    ''' </summary>
    Public Function LogUserIn(ByVal user, ByVal pass) As Boolean
        Dim _logged As Boolean = False
        If Len(username) > 0 Then
            _logged = Login(user, pass)
        End If

        Dim loginForm As login = New login
        Dim count

        For count = 3 To 0 Step -1
            If _logged = True Then
                username = user
                password = pass
                Exit For
            Else
                If loginForm.ShowDialog() = DialogResult.OK Then
                    user = loginForm.txt_username.Text
                    pass = loginForm.txt_password.Text
                    _logged = Login(user, pass)
                Else
                    End
                End If
            End If

            If _logged = False Then
                ' The reused form shows its failure panel and opens with an empty password on the
                ' next pass.
                loginForm.fail_panel.Visible = True
                loginForm.txt_password.Text = String.Empty
            End If
        Next
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here once
        ' all passes are done.
        loginForm.Dispose()

        ' Saved at once, as in ClearSettings: End skips save-on-exit.
        If _logged = True Then
            My.Settings.username = user
            My.Settings.password = pass
            My.Settings.Save()
        End If

        Return _logged
    End Function

    Public Function Login(ByVal username As String, ByVal password As String) As Boolean
        Return _client.Login(username, password)
    End Function

#End Region

#Region "Generate Gallery Tree"

    ''' <summary>
    ''' Builds the whole tree from the root group. The root node's title and icon from
    ''' CreateGroupNode are then replaced by the profile's display name and the Root image.
    ''' </summary>
    Public Sub LoadGallerySelect()
        Try
            Dim profile As ZenApiv1.User = _client.LoadPrivateProfile()
            Dim _rootGroup As ZenApiv1.Group = _client.LoadGroupHierarchy(username)
            Dim _rootNode As TreeNode = CreateGroupNode(_rootGroup)

            _rootNode.ImageIndex = NodeType.Root
            _rootNode.SelectedImageIndex = _rootNode.ImageIndex
            _rootNode.Text = profile.DisplayName
            _rootNode.Expand()
            _galSelect.myGalleries.Nodes.Add(_rootNode)
        Catch ex As Exception
            ' Without the tree there is no gallery to pick, so the process ends.
            MsgBox(ex.Message)
            End
        End Try
    End Sub

    ''' <summary>
    ''' Loads the photo set picked in the gallery dialog. Tag holds the element CreateGroupNode
    ''' stored; a group node, or none, makes the cast throw, and the Catch shows a message and ends
    ''' the process.
    ''' </summary>
    Private Sub LoadPickedGallery()
        Try
            Dim pickedSet As ZenApiv1.PhotoSet = DirectCast(_galSelect.myGalleries.SelectedNode.Tag, ZenApiv1.PhotoSet)
            ' The full photo set is reloaded by Id. This loaded object, not the one stored in the
            ' tree, is what BuildURL reads.
            _gallery = _client.LoadPhotoSet(pickedSet.Id)
        Catch ex As Exception
            MessageBox.Show("You must select a gallery to upload to.", "Select a Gallery", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End
        End Try
    End Sub

    ''' <summary>
    ''' These values serve directly as ImageIndex values in the gallery tree.
    ''' </summary>
    Enum NodeType As Integer
        Root = 0
        Group = 1
        Gallery = 2
        Collection = 3
        Photo = 4
    End Enum

    ''' <summary>
    ''' Builds nodes depth-first and stores each element in its node's Tag, so a selection maps back
    ''' to its element. A group recurses into its Elements, and a group whose Elements is Nothing
    ''' stays a leaf. Any other element is treated as a photo set: the Gallery type gets the Gallery
    ''' image, and every other type gets Collection.
    ''' </summary>
    Private Function CreateGroupNode(ByVal element As ZenApiv1.GroupElement) As TreeNode
        Dim rNode As New TreeNode(element.Title)
        rNode.Tag = element

        If TypeOf element Is ZenApiv1.Group Then
            Dim group As ZenApiv1.Group = _
                TryCast(element, ZenApiv1.Group)
            rNode.ImageIndex = NodeType.Group

            If group.Elements IsNot Nothing Then
                For Each groupElement As ZenApiv1.GroupElement In group.Elements
                    rNode.Nodes.Add(CreateGroupNode(groupElement))
                Next
            End If
        Else
            Dim photoSet As ZenApiv1.PhotoSet = _
                TryCast(element, ZenApiv1.PhotoSet)
            If photoSet.Type = ZenApiv1.PhotoSetType.Gallery Then
                rNode.ImageIndex = NodeType.Gallery
            Else
                rNode.ImageIndex = NodeType.Collection
            End If
        End If

        ' The selected image matches the normal one, so a node's icon does not change when it is
        ' clicked.
        rNode.SelectedImageIndex = rNode.ImageIndex
        Return rNode
    End Function

#End Region

#Region "File Uploads"

    ''' <summary>
    ''' Runs on the upload thread and sends files one at a time in table row order. TUpload_New
    ''' returns "done" or a message in the form "text#-#-#details". The progress bar steps once per
    ''' file, whether that file succeeded or failed.
    ''' </summary>
    Public Sub UploadProcedure()
        Dim _row As DataRow
        Dim _iconInt As Integer = 0

        ProgressMax = FileData.Tables(0).Rows.Count
        ' Invoke blocks until the UI thread has set the bar's range to the row count.
        Me.Invoke(New MethodInvoker(AddressOf SetProgressBar))

        For Each _row In FileData.Tables(0).Rows

            ' Setstatus looks up the list item whose Tag equals this full path.
            Dim presentFile As FileInfo = New FileInfo(_row("Description"))

            Setstatus(presentFile.FullName, "Uploading...", 3, theFileViewer)

            Dim uploadPhoto = TUpload_New(presentFile)

            If uploadPhoto <> "done" Then

                ' For example, "Cannot open#-#-#trace" gives ErrorMsg "Cannot open" and ErrorAdv
                ' "trace".
                Dim Errs() As String = Split(uploadPhoto, "#-#-#")

                _row("ErrorMsg") = Errs(0)
                _row("ErrorAdv") = Errs(1)

                Setstatus(presentFile.FullName, "Failed!", 1, theFileViewer)
                failedRequest = True
            Else
                Setstatus(presentFile.FullName, "Complete", 0, theFileViewer)
                displayDone(presentFile.Name)
            End If

            Me.Invoke(New MethodInvoker(AddressOf stepProg))
        Next

        ' Runs after every row has been tried.
        Me.Invoke(New MethodInvoker(AddressOf OnComplete))

        ' The process ends only if auto-close is checked and no file failed, so failures stay on
        ' screen for the log.
        If chk_close.Checked And failedRequest = False Then
            End
        End If
    End Sub

    ''' <summary>
    ''' Balloons appear only while the tray icon is visible, which is when the form is minimized.
    ''' The "Completed" text from OnComplete also swaps the tray icon.
    ''' </summary>
    Public Sub displayDone(ByVal txt As String)
        If Me.InvokeRequired Then
            Dim d As New setDisplayDone(AddressOf displayDone)
            Me.Invoke(d, New Object() {txt})
        Else
            If myIcon.Visible = True Then
                myIcon.BalloonTipText = "Completed Uploading"
                myIcon.BalloonTipText = txt
                myIcon.ShowBalloonTip(1000)
                If txt = "Completed" Then
                    myIcon.Icon = My.Resources.apply
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Searches the list for the item whose Tag equals listTag, then sets its second column and its
    ''' image. If no item matches, ListIndex stays 0 and the first row is updated.
    ''' </summary>
    Public Sub Setstatus(ByVal listTag As String, ByVal status As String, ByVal imgKey As Integer, ByVal list As ListView)
        If Me.InvokeRequired Then
            Dim d As New SetListViewCall(AddressOf Setstatus)
            Me.Invoke(d, New Object() {listTag, status, imgKey, list})
        Else
            Dim ListIndex = 0
            For Each lvLine As ListViewItem In list.Items
                If lvLine.Tag = listTag Then
                    ListIndex = lvLine.Index
                    Exit For
                End If
            Next
            list.Items.Item(ListIndex).subitems(1).text = status
            list.Items.Item(ListIndex).ImageIndex = imgKey
        End If
    End Sub

    ''' <summary>
    ''' Step 1 means each PerformStep in stepProg advances the bar by one file.
    ''' </summary>
    Public Sub SetProgressBar()
        overallProg.Minimum = 0
        overallProg.Maximum = ProgressMax
        overallProg.Step = 1
    End Sub

    Public Sub stepProg()
        overallProg.PerformStep()
    End Sub

    ''' <summary>
    ''' Sends one file as a raw POST body and returns "done" or an error string split by "#-#-#".
    ''' The request goes to the gallery's upload URL with the session token and a MIME type from the
    ''' extension. The file is copied in 1000-byte chunks while the per-file bar advances, and then
    ''' the response is read.
    ''' </summary>
    Public Function TUpload_New(ByVal _fileInfo As FileInfo)
        Dim request As HttpWebRequest
        Dim byteBuffer As Byte()
        Dim bytesRead As Integer
        Dim buffer As Byte()
        Dim ResponseCode As String

        Try

            'create request
            Try
                _startTime = DateTime.Now
                ' Shared with the lambdas run through Invoke below and with onProgress.
                _mfileInfo = _fileInfo
                'expand to fix file size bug
                _totalChunks = _mfileInfo.Length / 1024

                request = DirectCast(WebRequest.Create(BuildURL(_mfileInfo)), HttpWebRequest)

                request.Method = "POST"
                ' The body is sent as it is written rather than held in memory. This requires
                ' ContentLength to be set before GetRequestStream is called.
                request.AllowWriteStreamBuffering = False
                request.Headers.Add("X-Zenfolio-Token", _client.Token)
                request.ContentType = MimeType(_fileInfo)
                request.UserAgent = "Express Send :: DordaBex Software"
                ' No timeout, so a large upload is not cut off by the 100-second default.
                request.Timeout = Timeout.Infinite

            Catch ex As Exception
                Return "An error occurred while trying to create the image upload request.  This may be due to an issue with your installation of the dotNet Framework.  For more information related to this specific error you may visit: " & vbNewLine & "http://express.dordabex.com/help/101#-#-#" & ex.StackTrace.ToString & vbNewLine & vbNewLine & ex.Message.ToString
            End Try

            'open file
            Dim fStream
            Try
                fStream = New FileStream(_mfileInfo.FullName, FileMode.Open)
            Catch ex As Exception
                Return "An error occurred while trying to open the image file.  This may be due to an issue with the file being moved or deleted before this operation completed.  For more information to this specific error you may visit: " & vbNewLine & "http://express.dordabex.com/help/102#-#-#" & ex.StackTrace.ToString & vbNewLine & vbNewLine & ex.Message.ToString
            End Try

            ' Only this buffer's Length is used, to set ContentLength, which must equal the number
            ' of bytes written.
            buffer = New Byte(fStream.Length - 1) {}


            'write data
            request.ContentLength = buffer.Length
            Try
                ' If the stream cannot be opened, the file is closed and the exception goes to the
                ' outer Catch, which returns the general upload error.
                requestStream = request.GetRequestStream()
            Catch ex As Exception
                fStream.Close()
                Throw
            End Try
            requestStream.WriteTimeout = Timeout.Infinite

            ' Each Read fills up to the whole 1000-byte buffer. For 2,500 bytes the reads return
            ' 1000, 1000, 500, then 0; the last pass writes nothing and ends the loop.
            byteBuffer = New Byte(999) {}

            Try
                ' The file's progress bar is set on the UI thread, like the list and the overall
                ' bar: Mono's controls break when painted from two threads.
                Me.Invoke(New MethodInvoker(Sub()
                ' A file longer than Integer.MaxValue bytes makes CInt throw, which the Catch
                ' below reports.
                myProgress.Maximum = CInt(_mfileInfo.Length)
                'retarded?  Yes it is, but it workz
                myProgress.Value = 0
                                            End Sub))

                Do
                    bytesRead = fStream.Read(byteBuffer, 0, byteBuffer.Length)
                    requestStream.Write(byteBuffer, 0, bytesRead)
                    Me.Invoke(New MethodInvoker(Sub()
                    ' Keeps Value within Maximum. For example, Value 1000 of 3000 gives 33.33,
                    ' stored as 33 in the Integer.
                    If myProgress.Value + bytesRead <= myProgress.Maximum Then

                        myProgress.Value += bytesRead

                        Dim progress As Integer = (myProgress.Value / myProgress.Maximum) * 100

                        Setstatus(_mfileInfo.FullName, "Uploading (" & progress & "%)", 3, theFileViewer)
                    Else
                        myProgress.Value = myProgress.Maximum
                        Setstatus(_mfileInfo.FullName, "Uploading (100%)", 3, theFileViewer)
                    End If
                                                End Sub))

                    Application.DoEvents()
                Loop While bytesRead <> 0

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Return "An error occurred while trying to upload your image to Zenfolio.  For more information to this specific error you may visit: " & vbNewLine & "http://express.dordabex.com/help/107#-#-#" & ex.StackTrace.ToString & vbNewLine & vbNewLine & ex.Message.ToString
            Finally
                ' Runs on every path, including the Return in the Catch, so both streams are
                ' always closed.
                fStream.close()
                requestStream.Close()
            End Try

            ' GetResponse raises a WebException for an error status, which the outer Catch turns
            ' into the upload error string.
            Dim responseRes As WebResponse = request.GetResponse()
            Dim responseStream As TextReader = New StreamReader(responseRes.GetResponseStream())
            ResponseCode = responseStream.ReadToEnd()
            responseRes.Close()

        Catch ex As Exception
            Return "An error occurred while trying to upload your image to Zenfolio.  For more information to this specific error you may visit: " & vbNewLine & "http://express.dordabex.com/help/107#-#-#" & ex.StackTrace.ToString & vbNewLine & vbNewLine & ex.Message.ToString
        End Try

        Return "done"
    End Function


#End Region

    ''' <summary>
    ''' After this, the cancel button is captioned "Close" and its next click ends the process. The
    ''' log button shows only when a file failed.
    ''' </summary>
    Public Sub OnComplete()
        btn_cancel.Text = "Close"
        displayDone("Completed")
        If failedRequest = True Then
            ViewLog.Visible = True
            ViewLog.Enabled = True
        Else
            ViewLog.Visible = False
        End If
    End Sub

    Public Function BuildURL(ByVal fileInfo As FileInfo)
        Return String.Format("{0}{1}?filename={2}", _client.Authority, _gallery.UploadUrl, HttpUtility.UrlEncode(fileInfo.Name))
    End Function

    ''' <summary>
    ''' The percentage is the chunk count over _totalChunks. For example, chunk 5 of 20 gives 25,
    ''' which is written to the per-file bar.
    ''' </summary>
    Public Sub onProgress()
        _chunkNumber += 1

        Dim percentDone As Integer = _chunkNumber * 100 / _totalChunks
        Dim status As String = String.Format("{0}% of {1} Completed", percentDone, _mfileInfo.Name)

        Dim dt As TimeSpan = DateTime.Now - _startTime
        Dim bytesPerSecond As Double = (_chunkNumber * 1000000L) / (dt.TotalMilliseconds)

        Dim unit As String = "B"
        If bytesPerSecond > 1000 Then
            bytesPerSecond /= 1000
            unit = "KB"
        End If
        If bytesPerSecond > 1000 Then
            bytesPerSecond /= 1000
            unit = "MB"
        End If

        myProgress.Value = percentDone
    End Sub

    ''' <summary>
    ''' Walks subfolders recursively and appends each matching path followed by a comma. For
    ''' example, a.jpg and b.png give "C:\x\a.jpg,C:\x\b.png,".
    ''' </summary>
    Public Sub loopDir(ByVal dir As String)
        Dim di As New DirectoryInfo(dir)
        For Each fi As System.IO.FileSystemInfo In di.GetFileSystemInfos
            If (fi.Attributes And FileAttributes.Directory) = FileAttributes.Directory Then
                loopDir(fi.FullName)
            Else
                If CheckExt(fi.Extension) = True Then
                    varFiles &= fi.FullName & ","
                End If
            End If
        Next

    End Sub

#Region "Resize"

    Private Sub ViewLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewLog.Click
        Dim logData As ErrorReport = New ErrorReport
        ' Passes the same DataSet, whose rows carry ErrorMsg and ErrorAdv for the failed files.
        logData.FileData = Me.FileData
        logData.Show()
    End Sub

    ''' <summary>
    ''' Minimizing hides the form to the tray, which is the only state in which displayDone shows
    ''' balloons.
    ''' </summary>
    Private Sub min_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Hide()
            myIcon.Visible = True
        End If
    End Sub

    Private Sub myIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles myIcon.MouseDoubleClick
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        myIcon.Visible = False
    End Sub

#End Region

    ''' <summary>
    ''' Acts on its caption. "Close" ends the process. Otherwise it aborts the upload thread,
    ''' possibly partway through a file, and shows the log if any earlier file failed.
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        If btn_cancel.Text = "Close" Then
            End
        Else
            _uploadThread.Abort()
            btn_cancel.Text = "Close"
            If failedRequest = True Then
                ViewLog.Visible = True
                ViewLog.Enabled = True
            Else
                ViewLog.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Covers the same extensions as CheckExt, compared in lower case. Any other extension shows an
    ''' error and returns Nothing.
    ''' </summary>
    Public Function MimeType(ByVal fi As FileInfo) As String
        Select Case (fi.Extension.ToLower())
            Case ".jpg", ".jpeg", ".jpe", ".jfif", ".jfi", ".jif"
                Return "image/jpeg"
            Case ".tiff", ".tif"
                Return "image/tiff"
            Case ".png"
                Return "image/png"
            Case ".gif"
                Return "image/gif"
            Case Else
                MessageBox.Show("Unsupported file type", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Filter used by loopDir, with the leading dot included and case ignored. ".JPG" gives True,
    ''' and an empty extension gives False.
    ''' </summary>
    Public Function CheckExt(ByVal fileExt As String) As Boolean
        Select Case LCase(fileExt)
            Case ".jpg", ".jpeg", ".jpe", ".jfif", ".jfi", ".jif"
                Return True
            Case ".tiff", ".tif"
                Return True
            Case ".png"
                Return True
            Case ".gif"
                Return True
            Case Else
                Return False
        End Select
    End Function

    Public Sub AddShortCuts()
        Dim AllMenus As ShellMenuItems = ShellMenu.AllMenuItems
        ' Clears every existing entry first, so only the single entry below remains.
        AllMenus.Clear()
        ' The entry starts this program with "cnmd1", the argument the load handler checks for.
        AllMenus.Add("Send To Zenfolio", ShellMenuItemCommand.ToRunThisProgram("cnmd1"))
        AllMenus.SaveChanges()
    End Sub

    Public Sub RemoveShortCuts()
        Dim AllMenus As ShellMenuItems = ShellMenu.AllMenuItems
        ' Removes every entry and saves, with nothing added back.
        AllMenus.Clear()
        AllMenus.SaveChanges()
    End Sub

End Class
