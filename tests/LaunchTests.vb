Imports Microsoft.Win32

Public Class LaunchTests
    ' Written as launch_game spells it: Mono caches a key by its path as written, so within one
    ' process only the same spelling reads back what is set here.
    Private Const GameKey As String = "SOFTWARE\\Electronic Arts\\EA Games\\Battlefield 2"

    ''' <summary>Installs the bf2.exe stand-in in a folder of its own and returns its log.</summary>
    Private Function InstallGame() As String
        ' A new folder per call keeps each test's log apart, and InstallDir is overwritten each
        ' time, so the launch finds whichever test installed last.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "bf2-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        File.Copy(Path.Combine(Here, "bf2.exe"), Path.Combine(dir, "bf2.exe"))
        Registry.CurrentUser.CreateSubKey(GameKey).SetValue("InstallDir", dir)
        Return Path.Combine(dir, "bf2.log")
    End Function

    ''' <summary>
    ''' Polls through WaitFor for up to its default 20 seconds, so a launch that never starts the
    ''' game fails here with a TimeoutException.
    ''' </summary>
    Private Function Launched(ByVal log As String) As String
        ' The game may have made the log and not yet written its line.
        WaitFor(Function() File.Exists(log) AndAlso File.ReadAllText(log).Trim() <> "")
        Return File.ReadAllText(log).Trim()
    End Function

    <Fact>
    Public Sub LaunchJoinsTheSelectedServerWithTheCustomParameters()
        Dim log As String = InstallGame()
        Dim browser As Form1 = NewBrowser()
        ' The expected line below shows this text appended after the port.
        Ctl(Of TextBox)(browser, "custom_launch_paramaters").Text = "+playerName Tester"
        Scan(browser, "Scan")
        SelectOnly(browser, "Alpha Dalian Ranked")

        Click(browser, "Launch")

        ' Alpha's game port is 16567; with no password entered, the line still carries a bare
        ' +password.
        Assert.Equal("+menu 1 +fullscreen 1 +joinServer 127.0.0.1 +password +port 16567 +playerName Tester", Launched(log))
    End Sub

    <Fact>
    Public Sub LaunchFromTheMenuAsksForThePasswordOfALockedServer()
        Dim log As String = InstallGame()
        Dim browser As Form1 = NewBrowser()
        Scan(browser, "Scan")
        SelectOnly(browser, "Delta Wetlands Locked")
        ' The watcher starts before the click so it is already polling when the popup opens; fill
        ' types the password on the popup's thread before OK closes it.
        Dim password As New Answer(Of password_popup)(DialogResult.OK, Sub(dialog) Ctl(Of TextBox)(dialog, "password_entered").Text = "secret")

        Click(browser, "MenuItem3")

        password.Wait()
        ' Delta answers on 16570, and the typed password follows +password.
        Assert.Contains("+joinServer 127.0.0.1 +password secret +port 16570", Launched(log))
    End Sub

    <Fact>
    Public Sub LaunchWithNoRowTwoRowsOrNoGameSaysSo()
        Dim browser As Form1 = NewBrowser()
        Assert.Contains("No Servers Selected", InfoboxAfter(browser, "Launch"))

        Scan(browser, "Scan")
        SelectOnly(browser, "Alpha Dalian Ranked", "Echo Kubra Nine")
        Assert.Contains("Multiple Servers Selected", InfoboxAfter(browser, "Launch"))

        ' Passing False means no exception if the key is already gone; the next InstallGame
        ' creates it again.
        Registry.CurrentUser.DeleteSubKeyTree(GameKey, False)
        SelectOnly(browser, "Alpha Dalian Ranked")
        Assert.Contains("Battlefield 2 Not Found", InfoboxAfter(browser, "Launch"))
    End Sub

    <Fact>
    Public Sub GetInLineStopsAtOnceOnNineOfThirtyTwo()
        Dim browser As Form1 = NewBrowser()
        Scan(browser, "Scan")
        SelectOnly(browser, "Echo Kubra Nine")
        ' Answer(Of Form) matches only a message box, not the program's own dialogs.
        Dim message As New Answer(Of Form)(DialogResult.OK)

        Click(browser, "MenuItem2")

        ' Echo has 23 of its 32 slots free, so the launch happens without waiting for a slot.
        Assert.Contains("Launching 127.0.0.1:16571", message.Wait())
        WaitFor(Function() Not CType(GetField(browser, "BusyRedial"), Threading.Thread).IsAlive)
        Assert.True(Row(browser, "Echo Kubra Nine").Selected)
        Assert.True(Ctl(Of Button)(browser, "Launch").Enabled)
    End Sub

    <Fact>
    Public Sub GetInLineWaitsOnAFullServerUntilStop()
        Dim browser As Form1 = NewBrowser()
        Scan(browser, "Scan")
        SelectOnly(browser, "Bravo Karkand Full")
        Click(browser, "busy_redial")
        ' Pause keeps pumping the window's messages for 2.5 s while the redial thread runs against
        ' the full server.
        Pause(2500)
        Assert.True(CType(GetField(browser, "BusyRedial"), Threading.Thread).IsAlive)
        ' The last worker of each round restores the buttons for the moment before the pause takes Stop back.
        WaitFor(Function() Ctl(Of Button)(browser, "stop_button").Enabled, 1)

        Click(browser, "stop_button")

        WaitFor(Function() Not CType(GetField(browser, "BusyRedial"), Threading.Thread).IsAlive, 5)
        Assert.True(Ctl(Of Button)(browser, "Launch").Enabled)
        Assert.False(Ctl(Of Button)(browser, "stop_button").Enabled)
        ' Stopping leaves the selection on that one row.
        Assert.Equal({"Bravo Karkand Full"}, Rows(browser).Where(Function(item) item.Selected).Select(Function(item) item.SubItems(14).Text).ToArray())
    End Sub

    <Fact>
    Public Sub GetInLineWithNoRowSaysSo()
        Dim browser As Form1 = NewBrowser()
        ' No scan has run yet, so the list has no rows.
        Assert.Contains("No Servers Selected", InfoboxAfter(browser, "busy_redial"))
    End Sub

End Class
