Public Class StartTests

    <Fact>
    Public Sub LoadReadsFavouritesOptionsAndFilterSetsBehindTheUpdateCheck()
        Dim browser As Form1 = NewBrowser(
            Sub(dir)
                File.WriteAllLines(Path.Combine(dir, "favs.txt"), {"127.0.0.1:29901", "", "127.0.0.1:29905"})
                File.WriteAllLines(Path.Combine(dir, "options.txt"), {"Battlefield Browser System File - Do Not Edit", "+nosound 1", "l", "d"})
                File.WriteAllLines(Path.Combine(dir, "filters.txt"), {"0", "1tteeeeeeeeeeeeeettt"})
            End Sub)

        Assert.Equal("127.0.0.1:29901127.0.0.1:29905", GetField(browser, "favs_array_string"))
        Assert.Equal(1, GetField(browser, "favs_array_count"))
        Assert.Equal("+nosound 1", Ctl(Of TextBox)(browser, "custom_launch_paramaters").Text)
        Assert.Equal("l", Ctl(Of Label)(browser, "dp_c").Text)
        Assert.Equal("d", Ctl(Of Label)(browser, "do_c").Text)
        Assert.Equal("1tteeeeeeeeeeeeeettt", CType(GetField(browser, "filters_array"), String())(1))
        Assert.Equal("Set 0", Ctl(Of ComboBox)(browser, "filters_set").Text)
    End Sub

End Class
