Public Class FilterTests

    ''' <summary>Applies the filters that setup chose, returns the names left, then resets the list and the filters.</summary>
    Private Function Filtered(ByVal browser As Form1, ByVal setup As Action) As String()
        setup()
        Click(browser, "apply_filters")
        Dim left As String() = Names(browser)
        ' Without this pair the next call would filter the rows this one left, starting from
        ' toggles already set; the count of seven at the end of the toggle test relies on it.
        CallMethod(browser, "ResetFilters")
        Click(browser, "clear_filter_selections")
        Return left
    End Function

    ''' <summary>
    ''' Strings are compared exactly, and a server lacking the key gives Nothing, which equals
    ''' neither "1" nor "0", so it lands in neither list.
    ''' </summary>
    Private Function Flag(ByVal key As String, ByVal value As String) As String()
        Return StubNames(Function(server) server.Value(key) = value)
    End Function

    ''' <summary>
    ''' CInt of Nothing gives 0, so a missing key counts as zero.
    ''' </summary>
    Private Function Number(ByVal server As StubServer, ByVal key As String) As Integer
        Return CInt(server.Value(key))
    End Function

    <Fact>
    Public Sub EachToggleKeepsServersWithTheOptionOnTickAndWithoutItOnCross()
        Dim browser As Form1 = NewBrowser(Sub(dir) File.WriteAllLines(Path.Combine(dir, "favs.txt"), {"127.0.0.1:29904"}))
        Scan(browser, "Scan")
        Dim toggles As String(,) = {{"p_ra", "bf2_ranked"}, {"p_br", "bf2_autorec"}, {"p_bc", "bf2_voip"}, {"p_pb", "bf2_anticheat"}, {"p_gu", "bf2_globalunlocks"},
                                    {"p_pu", "bf2_pure"}, {"p_pw", "password"}, {"p_ab", "bf2_autobalanced"}, {"p_ff", "bf2_friendlyfire"}}
        For i As Integer = 0 To toggles.GetUpperBound(0)
            Dim picture As String = toggles(i, 0)
            Assert.Equal(Flag(toggles(i, 1), "1"), Filtered(browser, Sub() Click(browser, picture)))
            Assert.Equal(Flag(toggles(i, 1), "0"), Filtered(browser, Sub()
                                                                        Click(browser, picture)
                                                                        Click(browser, picture)
                                                                    End Sub))
        Next
        ' One click on p_ne keeps servers whose numplayers is "0".
        Assert.Equal(Flag("numplayers", "0"), Filtered(browser, Sub() Click(browser, "p_ne")))
        Assert.Equal({"Delta Wetlands Locked"}, Filtered(browser, Sub() Click(browser, "p_favs")))
        ' A cross on favourites drops the single favourite: 7 servers minus 1 leaves 6.
        Assert.Equal(6, Filtered(browser, Sub()
                                              Click(browser, "p_favs")
                                              Click(browser, "p_favs")
                                          End Sub).Length)
        Assert.Equal(7, Names(browser).Length)
    End Sub

    <Fact>
    Public Sub NameMapSizeAndPlayerFiltersKeepTheServersThatFit()
        Dim browser As Form1 = NewBrowser()
        Scan(browser, "Scan")
        ' One click on p_st is expected to keep only names containing "wetLANDS" in any case; a
        ' second click keeps the other 6.
        Dim term As Action = Sub()
                                 Ctl(Of TextBox)(browser, "server_filter").Text = "wetLANDS"
                                 Click(browser, "p_st")
                             End Sub
        Assert.Equal({"Delta Wetlands Locked"}, Filtered(browser, term))
        Assert.Equal(6, Filtered(browser, Sub()
                                              term()
                                              Click(browser, "p_st")
                                          End Sub).Length)

        Assert.Equal({"Alpha Dalian Ranked", "Bravo Karkand Full"}, Filtered(browser, Sub()
                                                                                         Click(browser, "dp_l")
                                                                                         Click(browser, "sak_l")
                                                                                         Ctl(Of ComboBox)(browser, "f_maps").Text = "Likes Only"
                                                                                     End Sub))
        ' A dislike on kd_d with "No Dislikes" must drop exactly the servers whose mapname is
        ' kubra_dam.
        Assert.Equal(StubNames(Function(server) server.Value("mapname") <> "kubra_dam"), Filtered(browser, Sub()
                                                                                                               Click(browser, "kd_d")
                                                                                                               Ctl(Of ComboBox)(browser, "f_maps").Text = "No Dislikes"
                                                                                                           End Sub))
        Assert.Equal({"Charlie Oman Empty"}, Filtered(browser, Sub() Ctl(Of ComboBox)(browser, "f_maps").Text = "Gulf Of Oman"))

        ' Crossing s_p is expected to drop every server with bf2_mapsize 16, and crossing m_p and
        ' l_p to leave only those.
        Assert.Equal(StubNames(Function(server) server.Value("bf2_mapsize") <> "16"), Filtered(browser, Sub() Click(browser, "s_p")))
        Assert.Equal(StubNames(Function(server) server.Value("bf2_mapsize") = "16"), Filtered(browser, Sub()
                                                                                                           Click(browser, "m_p")
                                                                                                           Click(browser, "l_p")
                                                                                                       End Sub))

        ' t_players stays at its cleared value of 30, so a tick keeps more than 30 players and a
        ' cross fewer; a server with exactly 30 is in neither list.
        Assert.Equal(StubNames(Function(server) Number(server, "numplayers") > 30), Filtered(browser, Sub() Click(browser, "p_pl")))
        Assert.Equal(StubNames(Function(server) Number(server, "numplayers") < 30), Filtered(browser, Sub()
                                                                                                          Click(browser, "p_pl")
                                                                                                          Click(browser, "p_pl")
                                                                                                      End Sub))
        Assert.Equal(StubNames(Function(server) Number(server, "maxplayers") > 32), Filtered(browser, Sub() Click(browser, "p_mp")))
        Assert.Equal(StubNames(Function(server) Number(server, "maxplayers") < 32), Filtered(browser, Sub()
                                                                                                          Click(browser, "p_mp")
                                                                                                          Click(browser, "p_mp")
                                                                                                      End Sub))
        ' Free spots are maxplayers minus numplayers; for example 64 and 50 give 14, which passes
        ' the tick at 10.
        Dim spots As Func(Of StubServer, Integer) = Function(server) Number(server, "maxplayers") - Number(server, "numplayers")
        Assert.Equal(StubNames(Function(server) spots(server) > 10), Filtered(browser, Sub()
                                                                                           Ctl(Of TrackBar)(browser, "t_freespots").Value = 10
                                                                                           ' Setting Value from code does not raise a
                                                                                           ' TrackBar's Scroll event, so the handler is called
                                                                                           ' directly for the browser to take up 10.
                                                                                           CallMethod(browser, "t_freespots_Scroll", browser, EventArgs.Empty)
                                                                                           Click(browser, "p_fs")
                                                                                       End Sub))
        ' The cross on free spots is expected to keep only full servers, with 0 spots, not those
        ' under the trackbar value.
        Assert.Equal(StubNames(Function(server) spots(server) = 0), Filtered(browser, Sub()
                                                                                          Click(browser, "p_fs")
                                                                                          Click(browser, "p_fs")
                                                                                      End Sub))
    End Sub

    <Fact>
    Public Sub UndoAndResetBringTheRemovedRowsBack()
        Dim browser As Form1 = NewBrowser()
        Scan(browser, "Scan")
        Click(browser, "p_ra")
        Click(browser, "apply_filters")
        Click(browser, "p_ra")
        Click(browser, "p_ra")
        Click(browser, "p_br")
        Click(browser, "apply_filters")
        ' The second apply still requires bf2_ranked = 1 although p_ra was clicked after the
        ' first, so each apply is expected to narrow the rows already shown.
        Assert.Equal(StubNames(Function(server) server.Value("bf2_ranked") = "1" AndAlso server.Value("bf2_autorec") = "1"), Names(browser))

        Dim setters As List(Of Integer) = StatusSetters(browser)
        Click(browser, "undo_filters")
        ' Undo runs on the thread held in this field, so rows are read only after it ends; one
        ' undo steps back to the ranked-only result.
        WaitFor(Function() Not CType(GetField(browser, "UndoLastFilterThread"), Threading.Thread).IsAlive)
        Assert.Equal(Flag("bf2_ranked", "1"), Names(browser))
        Assert.True(Ctl(Of Button)(browser, "reset_filters").Enabled)

        Click(browser, "reset_filters")
        WaitFor(Function() Not CType(GetField(browser, "ResetFiltersThread"), Threading.Thread).IsAlive)
        Assert.Equal(StubNames(Function(server) True), Names(browser))
        Assert.False(Ctl(Of Button)(browser, "undo_filters").Enabled)
        OnlyTheWindowsThread(setters)
    End Sub

    <Fact>
    Public Sub ClearPutsEveryFilterControlBack()
        Dim browser As Form1 = NewBrowser()
        For Each picture As String In {"p_ra", "p_br", "p_bc", "p_pb", "p_gu", "p_pu", "p_pw", "p_ne", "p_ab", "p_ff", "p_favs", "p_pl", "p_mp", "p_fs", "p_st", "s_p", "m_p", "l_p"}
            Click(browser, picture)
        Next
        Ctl(Of TextBox)(browser, "server_filter").Text = "x"
        Ctl(Of ComboBox)(browser, "f_maps").Text = "Kubra Dam"
        Ctl(Of TrackBar)(browser, "t_players").Value = 5

        Click(browser, "clear_filter_selections")

        For Each box As String In {"qf_bf2_ranked", "qf_bf2_autorec", "qf_bf2_voip", "qf_bf2_anticheat", "qf_bf2_globalunlocks", "qf_bf2_pure", "qf_bf2_password", "qf_empty", "qf_autobalance", "qf_friendlyfire", "qf_favs", "o_players", "o_maxplayers", "o_freespots", "fs_t"}
            Assert.Equal("e", Ctl(Of TextBox)(browser, box).Text)
        Next
        Assert.Equal({"t", "t", "t"}, {"st", "mt", "lt"}.Select(Function(box) Ctl(Of TextBox)(browser, box).Text).ToArray())
        Assert.Equal("", Ctl(Of TextBox)(browser, "server_filter").Text)
        Assert.Equal("All", Ctl(Of ComboBox)(browser, "f_maps").Text)
        Assert.Equal(30, Ctl(Of TrackBar)(browser, "t_players").Value)
    End Sub

    <Fact>
    Public Sub AFilterSetSavedIsLoadedBackAfterANewStart()
        Dim first As Form1 = NewBrowser()
        Click(first, "p_ra")
        Click(first, "p_pw")
        ' Two clicks on p_pw and one on s_p leave their boxes at c, which the second browser must
        ' show after loading.
        Click(first, "p_pw")
        Click(first, "s_p")
        Ctl(Of TextBox)(first, "server_filter").Text = "Kubra"
        Ctl(Of ComboBox)(first, "f_maps").Text = "Kubra Dam"
        Ctl(Of TrackBar)(first, "t_players").Value = 12
        ' Calling the handler makes n_players show 12, which the load is expected to restore along
        ' with the trackbar.
        CallMethod(first, "t_players_Scroll", first, EventArgs.Empty)
        Ctl(Of ComboBox)(first, "filters_set").Text = "Set 3"
        Click(first, "filters_save")

        ' The second browser starts with only filters.txt copied in, so everything it shows after
        ' loading Set 3 must come from that file.
        Dim second As Form1 = NewBrowser(Sub(dir) File.Copy(Path.Combine(Folder(first), "filters.txt"), Path.Combine(dir, "filters.txt")))
        Ctl(Of ComboBox)(second, "filters_set").Text = "Set 3"
        Click(second, "filters_load")

        Assert.Equal({"t", "c", "c"}, {"qf_bf2_ranked", "qf_bf2_password", "st"}.Select(Function(box) Ctl(Of TextBox)(second, box).Text).ToArray())
        Assert.Equal("Kubra", Ctl(Of TextBox)(second, "server_filter").Text)
        Assert.Equal("Kubra Dam", Ctl(Of ComboBox)(second, "f_maps").Text)
        Assert.Equal(12, Ctl(Of TrackBar)(second, "t_players").Value)
        Assert.Equal("12", Ctl(Of Label)(second, "n_players").Text)
    End Sub

    <Fact>
    Public Sub OptionsSavedAreLoadedBackAfterANewStart()
        Dim first As Form1 = NewBrowser()
        Ctl(Of TextBox)(first, "custom_launch_paramaters").Text = "+playerName Tester"
        Click(first, "dp_l")
        Click(first, "zw_d")
        Click(first, "save_options")

        ' sak_c was never clicked, so after the reload from options.txt it is expected at "o",
        ' beside the like on dp and the dislike on zw.
        Dim second As Form1 = NewBrowser(Sub(dir) File.Copy(Path.Combine(Folder(first), "options.txt"), Path.Combine(dir, "options.txt")))

        Assert.Equal("+playerName Tester", Ctl(Of TextBox)(second, "custom_launch_paramaters").Text)
        Assert.Equal({"l", "o", "d"}, {"dp_c", "sak_c", "zw_c"}.Select(Function(box) Ctl(Of Label)(second, box).Text).ToArray())
    End Sub

End Class
