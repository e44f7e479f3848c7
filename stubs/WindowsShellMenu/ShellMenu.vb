' STAND-IN: a small replacement for the third-party WindowsShellMenu component, which NuGet does
' not serve. It has only the members ExpressSend calls. The file manager's registration of menu
' items is stood in for by a per-user text file named from ApplicationName, one line an item:
' the caption, a tab, and the full command line. There is no licence logic here.

Namespace WindowsShellMenu

    Public Class ShellMenu
        Public Shared Property LicenseOwner As String
        Public Shared Property LicenseKey As String
        Public Shared Property ApplicationName As String

        ''' <summary>
        ''' The items registered for ApplicationName, as the registration file holds them now.
        ''' </summary>
        Public Shared ReadOnly Property AllMenuItems As ShellMenuItems
            Get
                Return New ShellMenuItems(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), ApplicationName & ".shellmenu"))
            End Get
        End Property

        ''' <summary>
        ''' This program's own command line.
        ''' </summary>
        Public Shared ReadOnly Property StartupCommand As ShellMenuStartupCommand
            Get
                Return New ShellMenuStartupCommand(Environment.GetCommandLineArgs())
            End Get
        End Property
    End Class

    Public Class ShellMenuItems
        Private ReadOnly _file As String
        Private ReadOnly _lines As List(Of String) = New List(Of String)

        Friend Sub New(ByVal file As String)
            _file = file
            If System.IO.File.Exists(file) Then
                _lines.AddRange(System.IO.File.ReadAllLines(file))
            End If
        End Sub

        Public Sub Clear()
            _lines.Clear()
        End Sub

        Public Sub Add(ByVal caption As String, ByVal command As String)
            _lines.Add(caption & vbTab & command)
        End Sub

        Public Sub SaveChanges()
            Directory.CreateDirectory(Path.GetDirectoryName(_file))
            System.IO.File.WriteAllLines(_file, _lines)
        End Sub
    End Class

    Public Class ShellMenuItemCommand
        ''' <summary>
        ''' The command that runs this program's executable with the argument; the file manager puts
        ''' the picked files and folders after it. Under Mono the runtime comes first.
        ''' </summary>
        Public Shared Function ToRunThisProgram(ByVal argument As String) As String
            Dim command As String = """" & Path.GetFullPath(Environment.GetCommandLineArgs()(0)) & """ " & argument
            If Type.GetType("Mono.Runtime") IsNot Nothing Then
                command = "mono " & command
            End If
            Return command
        End Function
    End Class

    Public Class ShellMenuStartupCommand
        Private ReadOnly _args As String()

        Friend Sub New(ByVal args As String())
            _args = args
        End Sub

        Public Function IsIncludingArgument(ByVal argument As String) As Boolean
            Return Array.IndexOf(_args, argument, 1) > 0
        End Function

        ''' <summary>
        ''' The words after the program and the menu item's own argument: the picked paths, in order.
        ''' </summary>
        Public ReadOnly Property FilesDirectoriesDrivesAddresses As String()
            Get
                Dim paths As List(Of String) = New List(Of String)
                For i As Integer = 2 To _args.Length - 1
                    paths.Add(_args(i))
                Next
                Return paths.ToArray()
            End Get
        End Property
    End Class
End Namespace
