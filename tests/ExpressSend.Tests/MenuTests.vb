Imports ExpressSend
Imports WindowsShellMenu

''' <summary>
''' The menu item's jobs: /install, /uninstall and /logout.
''' </summary>
Public Class MenuTests
    Public Sub New()
        ' xUnit runs this for every fact, so the stub's registration file always has this
        ' test-only name.
        ShellMenu.ApplicationName = "Express Send Tests"
    End Sub

    Private Function Registered() As String()
        Dim file As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), ShellMenu.ApplicationName & ".shellmenu")
        ' This is the same file the stub writes, one line per item: caption, tab, command; with no
        ' file the list is empty.
        Return If(IO.File.Exists(file), IO.File.ReadAllLines(file), New String() {})
    End Function

    <Fact>
    Public Sub InstallRegistersOneItemThatLaunchesWithCnmd1()
        Dim frm As Push_frm = New Push_frm
        frm.AddShortCuts()
        ' A second install must replace the item, not add one, which Assert.Single checks.
        frm.AddShortCuts()

        Dim item As String = Assert.Single(Registered())
        Assert.StartsWith("Send To Zenfolio" & vbTab, item)
        ' The command ends with the argument the menu item passes to the program.
        Assert.EndsWith(" cnmd1", item)
    End Sub

    <Fact>
    Public Sub UninstallLeavesNoItem()
        Dim frm As Push_frm = New Push_frm
        frm.AddShortCuts()
        frm.RemoveShortCuts()

        Assert.Empty(Registered())
    End Sub

    <Fact>
    Public Sub LogoutClearsAndSavesTheSignIn()
        Global.ExpressSend.My.MySettings.Default.username = StandIn.User
        Global.ExpressSend.My.MySettings.Default.password = StandIn.Password
        ' The sign-in is saved first so there is stored data for the logout to clear.
        Global.ExpressSend.My.MySettings.Default.Save()

        Using logout As ClearSettings = New ClearSettings
            logout.Show()
            Assert.Equal("Logged out!", logout.Label1.Text)
            Assert.True(logout.Button1.Visible)
        End Using

        ' Reload rereads the stored settings, so the checks prove the logout saved the empty
        ' values and did not only change them in memory.
        Global.ExpressSend.My.MySettings.Default.Reload()
        Assert.Equal(String.Empty, Global.ExpressSend.My.MySettings.Default.username)
        Assert.Equal(String.Empty, Global.ExpressSend.My.MySettings.Default.password)
    End Sub
End Class
