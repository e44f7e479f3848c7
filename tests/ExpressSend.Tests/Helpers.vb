Imports System.Reflection
Imports ExpressSend

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The photo-service stand-in, started once for the test run at the address of the program's
''' settings, on a fresh copy of its data in a folder of its own.
''' </summary>
Public Module StandIn
    Public Const User As String = "photographer"
    Public Const Password As String = "lightbox"
    Private _folder As String

    Public Function Folder() As String
        If _folder Is Nothing Then
            Dim dir As String = Path.Combine(Path.GetTempPath(), "express-send-" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(dir)
            Dim data As String = Path.Combine(dir, "photoservice.xml")
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "photoservice.xml"), data)
            Dim api As Uri = New Uri(Global.ExpressSend.My.MySettings.Default.ZenFolioSend_ZenApiv1_ZfApi)
            Call New PhotoService.Server(api.GetLeftPart(UriPartial.Authority) & "/", data).Start()
            _folder = dir
        End If
        Return _folder
    End Function

    ''' <summary>
    ''' A signed-in form set on a photo set, its file data and list built from the given file or
    ''' folder, as Push_frm_Load leaves it.
    ''' </summary>
    Public Function ReadyToSend(ByVal setId As Integer, ByVal file As String) As Push_frm
        Dim frm As Push_frm = New Push_frm
        Dim handle As IntPtr = frm.Handle
        Assert.True(frm.Login(User, Password))
        SetField(frm, "_gallery", CType(Field(frm, "_client"), ZenMe.ZenClass).LoadPhotoSet(setId))
        Dim functions As functionHold = New functionHold
        SetField(frm, "FileData", functions.BuildFileData(New String() {file}))
        functions.makeList(frm.theFileViewer, Field(frm, "FileData"), 4)
        Return frm
    End Function

    ''' <summary>
    ''' A folder of new files, each of the given size; a name with "/" lies in a subfolder.
    ''' </summary>
    Public Function Pictures(ByVal ParamArray files() As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "pictures-" & Guid.NewGuid().ToString("N"))
        For Each entry As String In files
            Dim parts() As String = entry.Split("="c)
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(dir, parts(0))))
            File.WriteAllBytes(Path.Combine(dir, parts(0)), New Byte(CInt(parts(1)) - 1) {})
        Next
        Return dir
    End Function

    Public Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    Public Sub SetField(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(target, value)
    End Sub
End Module

''' <summary>
''' Answers the modal windows a call opens on this thread, as a person would: message boxes are
''' read into Messages and closed, any other dialog is handed to the answer.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As List(Of String) = New List(Of String)
    Private ReadOnly _timer As Timer = New Timer With {.Interval = 200}

    Public Sub New(Optional ByVal answer As Action(Of Form) = Nothing)
        AddHandler _timer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                        If open.GetType().Name = "MessageBoxForm" Then
                                            Messages.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)))
                                            open.Close()
                                        ElseIf open.Modal AndAlso answer IsNot Nothing Then
                                            answer(open)
                                        End If
                                    Next
                                End Sub
        _timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class
