Public Class ScanTests

    <Fact>
    Public Sub AllListsEveryServerOfTheMasterListWithItsColumns()
        Dim browser As Form1 = NewBrowser()
        Scan(browser, "Scan")

        Assert.Equal(StubNames(Function(server) True), Names(browser))
        Dim alpha As ListViewItem = Row(browser, "Alpha Dalian Ranked")
        ' Skip(1) drops the first cell, and Where counts from there, so index 14 removes sub-item
        ' 15; the hostname, sub-item 14, stays in the expected array at position 13.
        Dim columns As String() = alpha.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Skip(1).Where(Function(cell, index) index <> 14).Select(Function(cell) cell.Text).ToArray()
        Assert.Equal({"29901", "16567", "127.0.0.1", "X", "X", "X", "X", "X", "X", "", "X", "", "127.0.0.1:16567", "Alpha Dalian Ranked", "Dalian Plant", "12/16", "Small", "1.1.2965-797.0"}, columns)
        Assert.True(Ctl(Of Button)(browser, "Launch").Enabled)
        Assert.False(Ctl(Of Button)(browser, "stop_button").Enabled)
    End Sub

    <Fact>
    Public Sub PopulatedAndBusyListOnlyTheServersTheirFiltersPass()
        Dim browser As Form1 = NewBrowser()
        Scan(browser, "scan_populated")
        Assert.Equal(StubNames(Function(server) server.Value("numplayers") <> "0"), Names(browser))

        Scan(browser, "scan_busy")
        Assert.Equal({"Bravo Karkand Full", "Foxtrot Songhua Busy"}, Names(browser))
    End Sub

    <Fact>
    Public Sub FavouritesListsTheServersOfFavsTxtInGreen()
        ' An entry that is not ip:port is passed over.
        Dim browser As Form1 = NewBrowser(Sub(dir) File.WriteAllLines(Path.Combine(dir, "favs.txt"), {"127.0.0.1:29903", "server.example:29901", "127.0.0.1:29906"}))

        ' Only favs.txt entries are queried; 29903 and 29906 are the query ports of Charlie and
        ' Foxtrot.
        Scan(browser, "scan_favs")

        Assert.Equal({"Charlie Oman Empty", "Foxtrot Songhua Busy"}, Names(browser))
        Assert.All(Rows(browser), Sub(item) Assert.Equal(Color.Green, item.ForeColor))
    End Sub

    <Fact>
    Public Sub StopEndsARunningScanAndRestoresTheButtons()
        ' One worker over servers that never answer takes a second a server.
        Dim browser As Form1 = NewBrowser(Sub(dir) File.WriteAllLines(Path.Combine(dir, "favs.txt"), Enumerable.Range(29990, 8).Select(Function(port) "127.0.0.1:" & port)))
        ' With one worker and eight silent ports, 29990 to 29997, the scan runs for about eight
        ' seconds, so it is still going after the 500 ms pause.
        SetField(browser, "total_query_threads", 1)
        Click(browser, "scan_favs")
        Pause(500)
        Assert.True(Ctl(Of Button)(browser, "stop_button").Enabled)

        Click(browser, "stop_button")

        ' The worker counts itself finished before the window's thread restores the buttons.
        WaitFor(Function() Not Ctl(Of Button)(browser, "stop_button").Enabled, 3)
        Assert.True(Ctl(Of Button)(browser, "refresh_list").Enabled)
    End Sub

    <Fact>
    Public Sub RefreshListAndRefreshSelectedKeepOnlyServersThatAnswer()
        Dim browser As Form1 = NewBrowser()
        Scan(browser, "Scan")
        Dim delta As Integer = Servers.FindIndex(Function(server) server.Value("hostname") = "Delta Wetlands Locked")
        GameServers(delta).Stop()
        Try
            SelectOnly(browser, "Delta Wetlands Locked", "Echo Kubra Nine")
            ' Refresh Selected re-queries the two selected rows: Delta, now silent, leaves the
            ' list, and Echo stays selected.
            Scan(browser, "MenuItem1")
            Assert.Equal(6, Rows(browser).Count)
            Assert.Equal({"Echo Kubra Nine"}, Ctl(Of ListView)(browser, "listview1").SelectedItems.Cast(Of ListViewItem)().Select(Function(item) item.SubItems(14).Text).ToArray())

            ' Refresh List re-queries every row, so all but Delta come back.
            Scan(browser, "refresh_list")
            Assert.Equal(StubNames(Function(server) server.Value("hostname") <> "Delta Wetlands Locked"), Names(browser))

            SelectOnly(browser)
            Assert.Contains("No Servers Selected", InfoboxAfter(browser, "refresh_selected"))
            ' With nothing selected, the refresh only shows its box, and both groups are left
            ' enabled.
            Assert.True(Ctl(Of GroupBox)(browser, "filters_group").Enabled)
            Assert.True(Ctl(Of GroupBox)(browser, "retrieve_masters_group").Enabled)
        Finally
            GameServers(delta) = New GameServer(Servers(delta))
        End Try
    End Sub

    <Fact>
    Public Sub ServerInfoShowsTheSelectedServer()
        Dim browser As Form1 = NewBrowser()
        Scan(browser, "Scan")
        SelectOnly(browser, "Delta Wetlands Locked")
        ' fill checks the player list and labels while the dialog is open; No then closes it.
        Dim info As New Answer(Of serverinfo)(DialogResult.No,
            Sub(dialog)
                Assert.Equal({"Fay", "Gus"}, Ctl(Of ListBox)(dialog, "si_playerlist").Items.Cast(Of Object)().Select(Function(item) item.ToString()).ToArray())
                ' Delta sends its team ratio and spawn time as whole numbers.
                Assert.Equal({"100", "15"}, {"si_teamratio", "si_spawntime"}.Select(Function(label) Ctl(Of Label)(dialog, label).Text).ToArray())
            End Sub)

        Click(browser, "server_info")

        Dim shown As String = info.Wait()
        ' Seen gathers the text of every control in the dialog, so the labels' values are found
        ' here.
        For Each text As String In {"Delta Wetlands Locked", "127.0.0.1:16570", "Zatar Wetlands", "20/32", "Linux", "Conquest"}
            Assert.Contains(text, shown)
        Next
    End Sub

    <Fact>
    Public Sub FindAServerFetchesTheMasterList()
        Dim browser As Form1 = NewBrowser()

        Click(browser, "find_a_server")

        ' The fetched master list lands in battlefield2.gsl in the program folder, one address per
        ' line in the order of servers.txt.
        Assert.Equal(Servers.Select(Function(server) server.Address).ToArray(), File.ReadAllLines(Path.Combine(Folder(browser), "battlefield2.gsl")))
    End Sub

    <Fact>
    Public Sub ServerInfoWithNoRowOrTwoRowsSaysSo()
        Dim browser As Form1 = NewBrowser()
        Assert.Contains("No Server Selected", InfoboxAfter(browser, "server_info"))

        Scan(browser, "Scan")
        SelectOnly(browser, "Alpha Dalian Ranked", "Echo Kubra Nine")
        Assert.Contains("Multiple Servers Selected", InfoboxAfter(browser, "server_info"))
    End Sub

End Class
