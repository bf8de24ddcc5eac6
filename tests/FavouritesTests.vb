Public Class FavouritesTests

    Private Function Favourites(ByVal browser As Form1) As String()
        Return File.ReadAllLines(Path.Combine(Folder(browser), "favs.txt"))
    End Function

    <Fact>
    Public Sub AddThenRemoveChangesFavsTxtAndTheRowColour()
        Dim browser As Form1 = NewBrowser(Sub(dir) File.WriteAllLines(Path.Combine(dir, "favs.txt"), {"127.0.0.1:29903"}))
        Scan(browser, "Scan")
        SelectOnly(browser, "Alpha Dalian Ranked")

        Click(browser, "MenuItem4")

        ' The new address is expected to be appended after the existing line, not sorted, and the
        ' favourite row is expected to turn green.
        Assert.Equal({"127.0.0.1:29903", "127.0.0.1:29901"}, Favourites(browser))
        Assert.Equal(Color.Green, Row(browser, "Alpha Dalian Ranked").ForeColor)
        Scan(browser, "scan_favs")
        Assert.Equal({"Alpha Dalian Ranked", "Charlie Oman Empty"}, Names(browser))

        SelectOnly(browser, "Alpha Dalian Ranked")
        Click(browser, "MenuItem5")

        Assert.Equal({"127.0.0.1:29903"}, Favourites(browser))
        Assert.Equal(Ctl(Of ListView)(browser, "listview1").ForeColor, Row(browser, "Alpha Dalian Ranked").ForeColor)
        Assert.Equal("127.0.0.1:29903", GetField(browser, "favs_array_string"))
    End Sub

    <Fact>
    Public Sub ManuallyAddTakesAnAddressOrANameSearch()
        Dim browser As Form1 = NewBrowser()
        For Each entry As String In {"127.0.0.1:29907", "karKAND"}
            Dim dialog As New Answer(Of manually_add)(DialogResult.OK, Sub(form) Ctl(Of TextBox)(form, "manually_add_entry").Text = entry)
            Dim added As New Answer(Of infobox)(DialogResult.Cancel)
            Click(browser, "MenuItem6")
            dialog.Wait()
            ' The second entry is a mixed-case piece of a name, so the name search is expected to
            ' ignore case and find exactly one server.
            Assert.Contains("1 servers added to favourites", added.Wait())
        Next
        Assert.Equal({"127.0.0.1:29907", "127.0.0.1:29902"}, Favourites(browser))
    End Sub

    <Fact>
    Public Sub ManuallyAddWithNothingOrNoMatchSaysSo()
        Dim browser As Form1 = NewBrowser()
        ' Neither entry may add anything, so favs.txt is never created; "Zulu's" checks that a
        ' quote in the search still ends in the no-match message.
        For Each entry_and_message As String() In {New String() {"", "Nothing Entered"}, New String() {"Zulu's", "No Servers Found"}}
            Dim dialog As New Answer(Of manually_add)(DialogResult.OK, Sub(form) Ctl(Of TextBox)(form, "manually_add_entry").Text = entry_and_message(0))
            Assert.Contains(entry_and_message(1), InfoboxAfter(browser, "MenuItem6"))
        Next
        Assert.False(File.Exists(Path.Combine(Folder(browser), "favs.txt")))
    End Sub

End Class
