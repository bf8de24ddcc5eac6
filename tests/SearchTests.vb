Public Class SearchTests

    <Fact>
    Public Sub DetailedSearchFindsTheOnlyServerWithThirtyPlayersAndAnOpenSpot()
        Dim browser As Form1 = NewBrowser()
        Dim found As New Answer(Of bb_messagebox)(DialogResult.Cancel)

        Click(browser, "detailed_search_start")

        Assert.Contains("Server: Golf Mashtuur Large", found.Wait())
        ' Stop on the result box ends the search in the worker that showed it.
        WaitFor(Function() CBool(GetField(browser, "stop_selected")), 5)
    End Sub

    <Fact>
    Public Sub PlayerSearchShowsAServerThatAnswersAfterASmallerScan()
        Dim browser As Form1 = NewBrowser()
        Scan(browser, "scan_busy")
        Dim found As New Answer(Of bb_messagebox)(DialogResult.Cancel)

        CallMethod(browser, "player_search_start_Click", browser, EventArgs.Empty)

        Dim shown As String = found.Wait()
        Assert.Contains(StubNames(Function(server) True), Function(name) shown.Contains("Server: " & name))
    End Sub

    <Fact>
    Public Sub QuicklaunchFindsTheServerWithTheNameAndExactFreeSpots()
        NewBrowser()
        Dim quick As New Quicklaunch
        quick.Show()
        ' Bravo, Delta and Golf have an "a" too, but not 4 free spots.
        Ctl(Of TextBox)(quick, "ql_server").Text = "a"
        Ctl(Of NumericUpDown)(quick, "ql_freespots").Value = 4
        Dim address As String = Nothing
        Dim found As New Answer(Of bb_messagebox)(DialogResult.Cancel, Sub(box) address = quick.array_of_servers(quick.array_of_servers_count))

        Click(quick, "ql_launch")

        found.Wait()
        Assert.Equal("127.0.0.1:29901", address)
        WaitFor(Function() Not quick.QScanner.IsAlive)
        Assert.Equal("Idle", Ctl(Of Label)(quick, "scanning_status").Text)

        Click(quick, "PictureBox1")
        Assert.False(quick.Visible)
        Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(form) TypeOf form Is Form1 AndAlso form.Visible)
    End Sub

    <Fact>
    Public Sub QuicklaunchWithNoMatchSaysSo()
        NewBrowser()
        Dim quick As New Quicklaunch
        quick.Show()
        Ctl(Of TextBox)(quick, "ql_server").Text = "Echo"
        Dim message As New Answer(Of Form)(DialogResult.OK)

        Click(quick, "ql_launch")

        Assert.Contains("No Servers Found", message.Wait())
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
            Assert.False(quick.stop_selected)
            Assert.Equal("Idle", Ctl(Of Label)(quick, "scanning_status").Text)
        Finally
            silent.ForEach(Sub(i) GameServers(i) = New GameServer(Servers(i)))
        End Try
    End Sub

End Class
