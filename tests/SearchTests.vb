Imports System.Net

''' <summary>
''' Each search runs off the window's thread and reports through a bb_messagebox or a message box;
''' the tests catch that box with an Answer made before the click, record which threads set
''' scanning_status, and use OpenQueries to count query sockets still open.
''' </summary>
Public Class SearchTests

    <Fact>
    Public Sub DetailedSearchFindsTheOnlyServerWithThirtyPlayersAndAnOpenSpot()
        Dim browser As Form1 = NewBrowser()
        ' Added before the click, so every status change of the search is recorded.
        Dim setters As List(Of Integer) = StatusSetters(browser)
        Dim found As New Answer(Of bb_messagebox)(DialogResult.Cancel)

        Click(browser, "detailed_search_start")

        Assert.Contains("Server: Golf Mashtuur Large", found.Wait())
        ' Stop on the result box ends the search in the worker that showed it.
        WaitFor(Function() CBool(GetField(browser, "stop_selected")), 5)
        ' The test thread is the window's thread, so every recorded change must have come from it.
        OnlyTheWindowsThread(setters)

        ' Likes Only finds it too once its map is liked.
        Click(browser, "mc_l")
        Ctl(Of ComboBox)(browser, "qf_maps").Text = "Likes Only"
        ' A new Answer is needed because the first watcher has returned, and the shared answered
        ' list keeps the old box from matching again.
        found = New Answer(Of bb_messagebox)(DialogResult.Cancel)
        Click(browser, "detailed_search_start")
        Assert.Contains("Server: Golf Mashtuur Large", found.Wait())
    End Sub

    <Fact>
    Public Sub PlayerSearchShowsAServerThatAnswersAfterASmallerScan()
        Dim browser As Form1 = NewBrowser()
        Scan(browser, "scan_busy")
        Dim setters As List(Of Integer) = StatusSetters(browser)
        Dim open As Integer = -1
        ' fill runs while the result box is still open, so open counts the sockets left at that
        ' moment.
        Dim found As New Answer(Of bb_messagebox)(DialogResult.Cancel, Sub(box) open = OpenQueries())

        CallMethod(browser, "player_search_start_Click", browser, EventArgs.Empty)

        Dim shown As String = found.Wait()
        Assert.Contains(StubNames(Function(server) True), Function(name) shown.Contains("Server: " & name))
        ' By the time the result shows, every server has answered and its query is closed.
        Assert.Equal(0, open)
        OnlyTheWindowsThread(setters)
    End Sub

    <Fact>
    Public Sub QuicklaunchFindsTheServerWithTheNameAndExactFreeSpots()
        NewBrowser()
        Dim quick As New Quicklaunch
        quick.Show()
        Dim setters As List(Of Integer) = StatusSetters(quick)
        ' Bravo, Delta and Golf have an "a" too, but not 4 free spots.
        Ctl(Of TextBox)(quick, "ql_server").Text = "a"
        Ctl(Of NumericUpDown)(quick, "ql_freespots").Value = 4
        Ctl(Of TextBox)(quick, "ql_map").Text = "Dalian"
        Ctl(Of TextBox)(quick, "ql_ping").Text = "1000"
        Dim address As String = Nothing
        ' Read while the box is open, the entry at array_of_servers_count is the matched address,
        ' here Alpha's query address.
        Dim found As New Answer(Of bb_messagebox)(DialogResult.Cancel, Sub(box) address = quick.array_of_servers(quick.array_of_servers_count))

        Click(quick, "ql_launch")

        ' Go waits for the scan to end.
        Assert.False(Ctl(Of Button)(quick, "ql_launch").Enabled)
        found.Wait()
        Assert.Equal("127.0.0.1:29901", address)
        ' QScanner ends once the box is closed, after which the status reads Idle and Go is
        ' enabled again.
        WaitFor(Function() Not quick.QScanner.IsAlive)
        Assert.Equal("Idle", Ctl(Of Label)(quick, "scanning_status").Text)
        Assert.True(Ctl(Of Button)(quick, "ql_launch").Enabled)
        OnlyTheWindowsThread(setters)
        Assert.Equal(0, OpenQueries())

        ' Closing Quicklaunch through this picture hides it and leaves a Form1 visible, although
        ' NewBrowser hid each browser it made.
        Click(quick, "PictureBox1")
        Assert.False(quick.Visible)
        Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(form) TypeOf form Is Form1 AndAlso form.Visible)
    End Sub

    <Fact>
    Public Sub QuicklaunchWithNoMatchSaysSo()
        NewBrowser()
        Dim quick As New Quicklaunch
        quick.Show()
        ' Alpha has 4 free spots, but is on Dalian Plant and answers in under a second.
        For Each server_map_ping As String() In {New String() {"Echo", "", ""}, New String() {"a", "Karkand", ""}, New String() {"a", "", "0"}}
            Ctl(Of TextBox)(quick, "ql_server").Text = server_map_ping(0)
            Ctl(Of NumericUpDown)(quick, "ql_freespots").Value = If(server_map_ping(0) = "a", 4, 1)
            Ctl(Of TextBox)(quick, "ql_map").Text = server_map_ping(1)
            Ctl(Of TextBox)(quick, "ql_ping").Text = server_map_ping(2)
            Dim message As New Answer(Of Form)(DialogResult.OK)

            Click(quick, "ql_launch")

            Assert.Contains("No Servers Found", message.Wait())
            WaitFor(Function() Ctl(Of Button)(quick, "ql_launch").Enabled)
        Next
    End Sub

    <Fact>
    Public Sub QuicklaunchWithTheListServerDownSaysSo()
        NewBrowser()
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        ' Nothing listens on the new proxy's port, so fetching the server list fails.
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", FreePort())
        Try
            Dim quick As New Quicklaunch
            quick.Show()
            Dim message As New Answer(Of Form)(DialogResult.OK)

            Click(quick, "ql_launch")

            Assert.Contains("Unable To Retrieve Server List", message.Wait())
            WaitFor(Function() Ctl(Of Button)(quick, "ql_launch").Enabled)
            Assert.Equal("Idle", Ctl(Of Label)(quick, "scanning_status").Text)
        Finally
            WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub

    <Fact>
    Public Sub QuicklaunchStopEndsTheScan()
        NewBrowser()
        ' Servers that don't answer hold the scan for its timeout each.
        Dim silent As List(Of Integer) = Enumerable.Range(0, Servers.Count).Where(Function(i) Servers(i).Value("numplayers") <> "0").ToList()
        silent.ForEach(Sub(i) GameServers(i).Stop())
        Try
            Dim quick As New Quicklaunch
            quick.Show()
            Ctl(Of TextBox)(quick, "ql_server").Text = "Zulu"
            Click(quick, "ql_launch")

            Click(quick, "ql_stop")

            ' A scan run to its end would wait in its "No Servers Found" message.
            WaitFor(Function() quick.QScanner IsNot Nothing AndAlso Not quick.QScanner.IsAlive, 5)
            ' stop_selected is False again once the scan thread has ended.
            Assert.False(quick.stop_selected)
            Assert.Equal("Idle", Ctl(Of Label)(quick, "scanning_status").Text)
        Finally
            silent.ForEach(Sub(i) GameServers(i) = New GameServer(Servers(i)))
        End Try
    End Sub

End Class
