' Handles adding servers to favourites by hand, launching the game, a set of three-way toggle
' buttons, and a background scan that queries servers from a downloaded list. Adding a server
' either takes an address that contains a colon as it is, or runs an external lister with a
' hostname filter, reads its output file and merges new entries into favs_array before write_favs
' and a temp.txt snapshot. launch_game reads the install folder from the registry, checks the
' selected row's address and port, and starts the game without waiting. ScanForPlayer downloads
' the list, copies it into full_search_server_array, resets the shared array_of_servers_count and
' starts total_query_threads copies of ScanForPlayersThread. Those workers claim indexes under
' mut, send a UDP query and show results one at a time under mut3. stop_selected is set by the
' stop button, by launch_game or by a dialog answer, and it ends every worker.
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Threading
Imports System.Net
Imports System.Net.Sockets
Imports System.IO
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public full_search_server_array As Object()

    ''' <summary>
    ''' Reads one entry from the manually_add dialog and turns it into favourites. An entry with a
    ''' colon is kept as one address. Anything else becomes a hostname filter for the external
    ''' lister, whose output file is read twice: first to count its non-empty lines, then to store
    ''' them. New entries go into favs_array, every entry of the batch is written to temp.txt, and
    ''' the final message reports the count.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Dim add_manually As New manually_add
        Dim add_manually_ret As String
        Dim address As String

        ' ShowDialog returns a DialogResult, held here as its numeric text. CDbl turns it back
        ' into a number for the Cancel test.
        add_manually_ret = add_manually.ShowDialog()

        If CDbl(add_manually_ret) = DialogResult.Cancel Then
            Exit Sub
        End If
        address = add_manually.manually_add_entry.Text

        ' The entry text is read before Dispose, because the dialog's controls are released with
        ' it.
        add_manually.Dispose()

        ' An empty entry shows a message and adds nothing.
        If address = "" Then
            Dim infobox As New infobox
            infobox.info_message.Text = "Nothing Entered"
            infobox.ShowDialog()

            infobox.Dispose()

            Exit Sub
        End If

        Dim entry_type As String
        Dim command_line As String

        entry_type = ""
        Dim server_count As Integer

        server_count = 0

        Dim temp_array() As String
        ReDim temp_array(0)

        ' Any colon makes the entry an address, with no check of host or port. temp_array gets two
        ' slots so that the trim after both branches leaves exactly this one entry.
        If InStr(address, ":") > 0 Then
            entry_type = "ipp"
            server_count = 1
            ReDim temp_array(1)

            temp_array(0) = address
        Else
            entry_type = "name"
            ' Double quotes are removed and single quotes doubled so the text stays inside the
            ' quoted LIKE pattern. For O'Neil the filter becomes "(hostname LIKE '%O''Neil%')",
            ' and the % on both sides matches the text anywhere in a hostname.
            command_line = " -N battlefield2 -o 1 -f " & Chr(34) & "(hostname LIKE '%" & Replace(Replace(address, Chr(34), ""), "'", "''") & "%')" & Chr(34)

        End If

        If entry_type <> "ipp" Then
            ' ChDir sets the working directory for the lister. Wait True blocks this handler until
            ' the lister exits, so the output file is complete before the reads below.
            ChDir(application_path)
            Shell(application_path & "gslist.exe " & command_line, AppWinStyle.Hide, True)

            Dim list_of_servers As String
            Dim gsl_count_reader As StreamReader

            gsl_count_reader = New StreamReader(application_path & "battlefield2.gsl")
            server_count = 0

            ' Both passes take only non-empty lines, so the second stores no more than the first
            ' counted.
            Do
                list_of_servers = gsl_count_reader.ReadLine()

                If list_of_servers <> "" Then
                    server_count = server_count + 1
                End If

            Loop Until (list_of_servers Is Nothing)

            gsl_count_reader.Close()


            ' With no lines read, nothing is added and write_favs is not called.
            If server_count = 0 Then
                Dim infobox As New infobox
                infobox.info_message.Text = "No Servers Found"
                infobox.ShowDialog()

                infobox.Dispose()

                Exit Sub
            End If

            ' ReDim to server_count gives server_count + 1 slots: one per server plus one left
            ' empty.
            ReDim temp_array(server_count)


            Dim gsl_reader As StreamReader

            gsl_reader = New StreamReader(application_path & "battlefield2.gsl")
            server_count = 0

            Do
                list_of_servers = gsl_reader.ReadLine()

                If list_of_servers <> "" Then
                    ' server_count is reused as the write index, so lines fill slots 0 through
                    ' count - 1 and the last slot stays empty for the trim below.
                    temp_array(server_count) = list_of_servers

                    server_count = server_count + 1
                End If

            Loop Until (list_of_servers Is Nothing)

            gsl_reader.Close()
        End If

        ' Drops the last slot, which both the name search and the address entry leave empty. With
        ' 3 servers the upper bound goes from 3 to 2.
        ReDim Preserve temp_array(temp_array.GetUpperBound(0) - 1)

        ' Duplicates within one batch are added once, because the first copy is already in
        ' favs_array when IndexOf checks the second.
        For Each entry As String In temp_array

            ' An entry counts as present only if it equals a stored favourite.
            If Array.IndexOf(favs_array, entry) < 0 Then
                ' favs_array_count is raised before the store, so the new entry lands one past the
                ' previous count.
                favs_array_count = favs_array_count + 1
                favs_array(favs_array_count) = entry
                favs_array_string = favs_array_string & entry
            End If
        Next
        ' write_favs runs once, after all new entries are in favs_array.
        write_favs()


        Dim temp_writer As StreamWriter

        ' CreateText replaces temp.txt each time, so the file holds only this batch, including
        ' entries that were already favourites.
        temp_writer = File.CreateText(application_path & "temp.txt")

        Dim servers_added As Integer

        servers_added = 0

        ' servers_added counts every non-empty entry of the batch, so entries skipped above as
        ' already present are counted too.
        For Each entry As String In temp_array
            If entry <> "" Then
                servers_added = servers_added + 1
                temp_writer.WriteLine(entry)
            End If
        Next

        temp_writer.Close()

        Dim added_box As New infobox
        added_box.Text = "Servers Added"
        added_box.info_message.Text = servers_added & " servers added to favourites. Refresh Favorites to view"
        added_box.PictureBox1.Visible = False
        added_box.ShowDialog()
        added_box.Dispose()

    End Sub

    ''' <summary>
    ''' Starts the game joined to the one selected row of listview1. It refuses zero or several
    ''' selected rows and stops any player scan. It then finds the install folder in the registry
    ''' and validates the row's address (sub-item 3) and port (sub-item 2). A password is asked for
    ''' when sub-item 10 holds servers_options_icon, and the executable is started without waiting.
    ''' </summary>
    Private Sub launch_game()

        Dim InstallDir As String
        Dim key As RegistryKey

        Dim server_item As ListViewItem
        Dim selected_listviewitem As ListView.SelectedListViewItemCollection
        Dim password As String

        selected_listviewitem = listview1.SelectedItems

        If selected_listviewitem.Count = 0 Then
            Dim infobox As New infobox
            infobox.info_message.Text = "No Servers Selected"
            infobox.ShowDialog()

            infobox.Dispose()

            Exit Sub
        End If

        If selected_listviewitem.Count > 1 Then
            Dim infobox As New infobox
            infobox.info_message.Text = "Multiple Servers Selected"
            infobox.ShowDialog()

            infobox.Dispose()

            Exit Sub
        End If


        ' Set before the install checks, so even a launch that fails below stops scan workers at
        ' their next check.
        stop_selected = True


        server_item = selected_listviewitem.Item(0)

        Try
            ' LocalMachine is read first and CurrentUser second, so a CurrentUser value wins when
            ' both exist. Both keys are opened to read only. A missing key gives Nothing, GetValue
            ' then throws, and the Catch keeps any earlier value; a missing value keeps it too.
            key = Registry.LocalMachine
            key = key.OpenSubKey("SOFTWARE\\Electronic Arts\\EA Games\\Battlefield 2")
            InstallDir = key.GetValue("InstallDir")
        Catch

        End Try

        Try
            key = Registry.CurrentUser
            key = key.OpenSubKey("SOFTWARE\\Electronic Arts\\EA Games\\Battlefield 2")
            InstallDir = key.GetValue("InstallDir", InstallDir)

        Catch

        End Try

        ' InstallDir is Nothing when neither key gave a value. Nothing compares equal to "" in
        ' Visual Basic, so that case lands here too.
        If InstallDir = "" Then
            Dim infobox As New infobox
            infobox.info_message.Text = "Battlefield 2 Not Found"
            infobox.ShowDialog()

            infobox.Dispose()

            Exit Sub
        Else
            ' The trailing backslash lets the executable name be appended directly below.
            InstallDir = InstallDir & "\"
        End If

        Dim join_address As IPAddress = Nothing
        Dim join_port As Integer

        ' Only the parsed IPAddress and Integer reach the command line, not the raw cell text. A
        ' port such as 70000 falls outside the 0 to 65535 range of IPEndPoint and is rejected like
        ' unparseable text.
        If Not IPAddress.TryParse(Trim(server_item.SubItems(3).Text), join_address) _
            OrElse Not Integer.TryParse(Trim(server_item.SubItems(2).Text), join_port) _
            OrElse join_port < IPEndPoint.MinPort OrElse join_port > IPEndPoint.MaxPort Then
            Dim infobox As New infobox
            infobox.info_message.Text = "Invalid Server Address"
            infobox.ShowDialog()

            infobox.Dispose()

            Exit Sub
        End If

        ' A password is asked for only when sub-item 10 holds exactly servers_options_icon;
        ' otherwise password stays Nothing.
        If server_item.SubItems(10).Text = servers_options_icon Then

            Dim enter_password As New password_popup
            Dim enter_password_ret As String

            enter_password_ret = enter_password.ShowDialog()

            ' Any result other than OK cancels the launch.
            If CDbl(enter_password_ret) = DialogResult.OK Then

                password = enter_password.password_entered.Text
                ' The password text is read before Dispose releases the dialog.
                enter_password.Dispose()
            Else
                enter_password.Dispose()
                Exit Sub
            End If

        End If


        Try
            ' An exception from ChDir, such as a folder that no longer exists, or from Shell, such
            ' as a missing executable, lands in the Catch below.
            ChDir(InstallDir)
            ' password is Nothing when no prompt was shown, which concatenates as an empty
            ' string. Wait is False, so the form does not block while the game runs.
            Shell(InstallDir & "bf2.exe +menu 1 +fullscreen 1 +joinServer " & join_address.ToString() & " +password " & password & " +port " & join_port.ToString() & " " & Trim(custom_launch_paramaters.Text), AppWinStyle.NormalFocus, False)
        Catch
            Dim infobox As New infobox
            infobox.info_message.Text = "Battlefield 2 Not Found"
            infobox.ShowDialog()

            infobox.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Each group of three click handlers from here on follows one pattern. The clicked control
    ''' gets image 1 of shared_images, its two siblings get image 0, and the group's _c control
    ''' stores "l", "o" or "d". The _c text is the only record of the choice, so the image index and
    ''' the letter must be changed together.
    ''' </summary>
    Private Sub dp_l_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dp_l.Click
        dp_l.Image = shared_images.Images(1)
        dp_o.Image = shared_images.Images(0)
        dp_d.Image = shared_images.Images(0)
        dp_c.Text = "l"
    End Sub

    Private Sub dp_o_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dp_o.Click
        dp_l.Image = shared_images.Images(0)
        dp_o.Image = shared_images.Images(1)
        dp_d.Image = shared_images.Images(0)
        dp_c.Text = "o"
    End Sub

    Private Sub dp_d_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dp_d.Click
        dp_l.Image = shared_images.Images(0)
        dp_o.Image = shared_images.Images(0)
        dp_d.Image = shared_images.Images(1)
        dp_c.Text = "d"
    End Sub


    Private Sub do_l_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles do_l.Click
        do_l.Image = shared_images.Images(1)
        do_o.Image = shared_images.Images(0)
        do_d.Image = shared_images.Images(0)
        do_c.Text = "l"
    End Sub

    Private Sub do_o_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles do_o.Click
        do_l.Image = shared_images.Images(0)
        do_o.Image = shared_images.Images(1)
        do_d.Image = shared_images.Images(0)
        do_c.Text = "o"
    End Sub

    Private Sub do_d_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles do_d.Click
        do_l.Image = shared_images.Images(0)
        do_o.Image = shared_images.Images(0)
        do_d.Image = shared_images.Images(1)
        do_c.Text = "d"
    End Sub

    Private Sub dv_l_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dv_l.Click
        dv_l.Image = shared_images.Images(1)
        dv_o.Image = shared_images.Images(0)
        dv_d.Image = shared_images.Images(0)
        dv_c.Text = "l"
    End Sub

    Private Sub dv_o_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dv_o.Click
        dv_l.Image = shared_images.Images(0)
        dv_o.Image = shared_images.Images(1)
        dv_d.Image = shared_images.Images(0)
        dv_c.Text = "o"
    End Sub

    Private Sub dv_d_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dv_d.Click
        dv_l.Image = shared_images.Images(0)
        dv_o.Image = shared_images.Images(0)
        dv_d.Image = shared_images.Images(1)
        dv_c.Text = "d"
    End Sub


    Private Sub fp_l_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fp_l.Click
        fp_l.Image = shared_images.Images(1)
        fp_o.Image = shared_images.Images(0)
        fp_d.Image = shared_images.Images(0)
        fp_c.Text = "l"
    End Sub

    Private Sub fp_o_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fp_o.Click
        fp_l.Image = shared_images.Images(0)
        fp_o.Image = shared_images.Images(1)
        fp_d.Image = shared_images.Images(0)
        fp_c.Text = "o"
    End Sub

    Private Sub fp_d_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fp_d.Click
        fp_l.Image = shared_images.Images(0)
        fp_o.Image = shared_images.Images(0)
        fp_d.Image = shared_images.Images(1)
        fp_c.Text = "d"
    End Sub


    Private Sub goa_l_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles goa_l.Click
        goa_l.Image = shared_images.Images(1)
        goa_o.Image = shared_images.Images(0)
        goa_d.Image = shared_images.Images(0)
        goa_c.Text = "l"
    End Sub

    Private Sub goa_o_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles goa_o.Click
        goa_l.Image = shared_images.Images(0)
        goa_o.Image = shared_images.Images(1)
        goa_d.Image = shared_images.Images(0)
        goa_c.Text = "o"
    End Sub

    Private Sub goa_d_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles goa_d.Click
        goa_l.Image = shared_images.Images(0)
        goa_o.Image = shared_images.Images(0)
        goa_d.Image = shared_images.Images(1)
        goa_c.Text = "d"
    End Sub


    Private Sub kd_l_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kd_l.Click
        kd_l.Image = shared_images.Images(1)
        kd_o.Image = shared_images.Images(0)
        kd_d.Image = shared_images.Images(0)
        kd_c.Text = "l"
    End Sub

    Private Sub kd_o_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kd_o.Click
        kd_l.Image = shared_images.Images(0)
        kd_o.Image = shared_images.Images(1)
        kd_d.Image = shared_images.Images(0)
        kd_c.Text = "o"
    End Sub

    Private Sub kd_d_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kd_d.Click
        kd_l.Image = shared_images.Images(0)
        kd_o.Image = shared_images.Images(0)
        kd_d.Image = shared_images.Images(1)
        kd_c.Text = "d"
    End Sub

    Private Sub mc_l_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mc_l.Click
        mc_l.Image = shared_images.Images(1)
        mc_o.Image = shared_images.Images(0)
        mc_d.Image = shared_images.Images(0)
        mc_c.Text = "l"
    End Sub

    Private Sub mc_o_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mc_o.Click
        mc_l.Image = shared_images.Images(0)
        mc_o.Image = shared_images.Images(1)
        mc_d.Image = shared_images.Images(0)
        mc_c.Text = "o"
    End Sub

    Private Sub mc_d_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mc_d.Click
        mc_l.Image = shared_images.Images(0)
        mc_o.Image = shared_images.Images(0)
        mc_d.Image = shared_images.Images(1)
        mc_c.Text = "d"
    End Sub

    Private Sub ocs_l_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ocs_l.Click
        ocs_l.Image = shared_images.Images(1)
        ocs_o.Image = shared_images.Images(0)
        ocs_d.Image = shared_images.Images(0)
        ocs_c.Text = "l"
    End Sub

    Private Sub ocs_o_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ocs_o.Click
        ocs_l.Image = shared_images.Images(0)
        ocs_o.Image = shared_images.Images(1)
        ocs_d.Image = shared_images.Images(0)
        ocs_c.Text = "o"
    End Sub

    Private Sub ocs_d_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ocs_d.Click
        ocs_l.Image = shared_images.Images(0)
        ocs_o.Image = shared_images.Images(0)
        ocs_d.Image = shared_images.Images(1)
        ocs_c.Text = "d"
    End Sub

    Private Sub sp_l_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sp_l.Click
        sp_l.Image = shared_images.Images(1)
        sp_o.Image = shared_images.Images(0)
        sp_d.Image = shared_images.Images(0)
        sp_c.Text = "l"
    End Sub

    Private Sub sp_o_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sp_o.Click
        sp_l.Image = shared_images.Images(0)
        sp_o.Image = shared_images.Images(1)
        sp_d.Image = shared_images.Images(0)
        sp_c.Text = "o"
    End Sub

    Private Sub sp_d_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sp_d.Click
        sp_l.Image = shared_images.Images(0)
        sp_o.Image = shared_images.Images(0)
        sp_d.Image = shared_images.Images(1)
        sp_c.Text = "d"
    End Sub


    Private Sub ss_l_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ss_l.Click
        ss_l.Image = shared_images.Images(1)
        ss_o.Image = shared_images.Images(0)
        ss_d.Image = shared_images.Images(0)
        ss_c.Text = "l"
    End Sub

    Private Sub ss_o_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ss_o.Click
        ss_l.Image = shared_images.Images(0)
        ss_o.Image = shared_images.Images(1)
        ss_d.Image = shared_images.Images(0)
        ss_c.Text = "o"
    End Sub

    Private Sub ss_d_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ss_d.Click
        ss_l.Image = shared_images.Images(0)
        ss_o.Image = shared_images.Images(0)
        ss_d.Image = shared_images.Images(1)
        ss_c.Text = "d"
    End Sub

    Private Sub sak_l_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sak_l.Click
        sak_l.Image = shared_images.Images(1)
        sak_o.Image = shared_images.Images(0)
        sak_d.Image = shared_images.Images(0)
        sak_c.Text = "l"
    End Sub

    Private Sub sak_o_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sak_o.Click
        sak_l.Image = shared_images.Images(0)
        sak_o.Image = shared_images.Images(1)
        sak_d.Image = shared_images.Images(0)
        sak_c.Text = "o"
    End Sub

    Private Sub sak_d_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sak_d.Click
        sak_l.Image = shared_images.Images(0)
        sak_o.Image = shared_images.Images(0)
        sak_d.Image = shared_images.Images(1)
        sak_c.Text = "d"
    End Sub

    ''' <summary>
    ''' This is the last group of the three-way pattern. Each handler touches only its own group's
    ''' three controls and _c text, so no group affects another.
    ''' </summary>
    Private Sub zw_l_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zw_l.Click
        zw_l.Image = shared_images.Images(1)
        zw_o.Image = shared_images.Images(0)
        zw_d.Image = shared_images.Images(0)
        zw_c.Text = "l"
    End Sub

    Private Sub zw_o_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zw_o.Click
        zw_l.Image = shared_images.Images(0)
        zw_o.Image = shared_images.Images(1)
        zw_d.Image = shared_images.Images(0)
        zw_c.Text = "o"
    End Sub

    Private Sub zw_d_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zw_d.Click
        zw_l.Image = shared_images.Images(0)
        zw_o.Image = shared_images.Images(0)
        zw_d.Image = shared_images.Images(1)
        zw_c.Text = "d"
    End Sub

    Private Sub ps_jap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The download and the scan run on PlayerScanner, so this handler returns at once. The status
    ''' label is then updated from that thread through BeginInvoke.
    ''' </summary>
    Private Sub player_search_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        scanning_status.Text = "Retrieving Server List..."
        PlayerScanner = New Thread(AddressOf ScanForPlayer)
        PlayerScanner.Start()
    End Sub

    ''' <summary>
    ''' Prepares a scan and starts the workers. It downloads the server list over HTTP, stores each
    ''' line in array_of_servers and copies them into full_search_server_array. It then resets the
    ''' shared index and starts total_query_threads workers, and returns while they keep running.
    ''' </summary>
    Public Sub ScanForPlayer()
        Dim number_of_threads As Integer

        ' Cleared first, so a stop left over from an earlier scan or launch does not end the new
        ' workers at once.
        stop_selected = False


        ' Fills the fixed request that each worker sends to every server. It is filled before any
        ' worker starts, and workers only read it.
        bByte(0) = &HFE
        bByte(1) = &HFD
        bByte(2) = &H0
        bByte(3) = &H7E
        bByte(4) = &H37
        bByte(5) = &H2A
        bByte(6) = &H0
        bByte(7) = &HFF
        bByte(8) = &HFF
        bByte(9) = &HFF

        Dim list_of_servers As String

        Dim objHttpRequest As HttpWebRequest = WebRequest.Create("http://192.168.0.6/bf2l/all_servers.txt")
        ' KeepAlive False closes the connection once the list has been read.
        objHttpRequest.KeepAlive = False

        Dim objHttpResponse As HttpWebResponse
        Dim objStreamReader As StreamReader

        Try
            objHttpResponse = objHttpRequest.GetResponse()
            objStreamReader = New StreamReader(objHttpResponse.GetResponseStream, Encoding.Default)
        Catch
            Dim no_connection_msgbox As New infobox
            no_connection_msgbox.info_message.Text = "Unable To Validate" + Chr(10) + Chr(10) + "Please ensure you are connected to the internet"
            no_connection_msgbox.ShowDialog()
            no_connection_msgbox.Dispose()
            Exit Sub
        End Try


        ' This code runs off the UI thread, so label changes are queued to the window's thread
        ' with BeginInvoke rather than set directly.
        listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Reading List Of Servers..."))
        ' Room for 10000 lines, whatever size an earlier scan left the array.
        ReDim array_of_servers(9999)
        array_of_servers_count = 0

        ' The loop also stores the final Nothing, so the count ends at lines + 1.
        Do
            list_of_servers = objStreamReader.ReadLine()
            array_of_servers(array_of_servers_count) = list_of_servers
            array_of_servers_count = array_of_servers_count + 1
        Loop Until (list_of_servers Is Nothing)
        objStreamReader.Close()

        ' Keeps count + 1 slots. With 3 lines the count ends at 4, so slots 0 to 4 hold the 3
        ' lines, the Nothing read at the end, and one more Nothing.
        ReDim Preserve array_of_servers(array_of_servers_count)

        listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Writing Servers To Array..."))

        ' full_search_server_array gets the same size, and the copy loop walks all of
        ' array_of_servers, trailing Nothing slots included.
        ReDim full_search_server_array(array_of_servers_count)

        array_of_servers_count = 0

        Do While (array_of_servers_count < array_of_servers.Length)
            full_search_server_array(array_of_servers_count) = array_of_servers(array_of_servers_count)
            array_of_servers_count = array_of_servers_count + 1
        Loop

        listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Scanning Servers..."))

        number_of_threads = total_query_threads
        ' The shared index is reset before any worker starts, because every worker claims its
        ' first server from it.
        array_of_servers_count = 0

        ' Each worker is stored in PlayerScannerThread in turn, so that field ends up holding only
        ' the last one started.
        Do While (number_of_threads > 0)
            PlayerScannerThread = New Thread(AddressOf ScanForPlayersThread)
            PlayerScannerThread.Start()
            number_of_threads = number_of_threads - 1
        Loop


    End Sub

    ''' <summary>
    ''' Worker loop, run by several threads at once. Each pass claims the next list index under mut,
    ''' splits the entry into host and port, and sends the shared request over UDP. It then polls
    ''' until a reply arrives or server_timeout passes, cleans the reply and pulls out the hostname.
    ''' A named reply is shown in a bb_messagebox under mut3, one dialog at a time, and a Yes or
    ''' Cancel answer stops every worker.
    ''' </summary>
    Public Sub ScanForPlayersThread()
        Dim ip As String
        Dim server_port As String
        Dim ip_address As System.Net.IPAddress
        Dim receivedByte As Byte()
        Dim server_end_point As System.Net.IPEndPoint
        Dim udp_socket As System.Net.Sockets.Socket
        Dim port As Integer
        Dim cleanByte As Byte()
        Dim cleanPos As Integer
        Dim pos As Integer
        Dim requestStartTick As Long
        Dim requestEndTick As Long
        Dim requestPing As String
        Dim responseTime As Integer
        Dim loopCount As Integer
        Dim server_status_message_string As String

        While (array_of_servers_count < array_of_servers.Length And stop_selected = False)

            listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Scanning " & array_of_servers_count & " of " & array_of_servers.Length))


            ' The read and the increment happen together under mut, so no two workers claim the
            ' same index.
            mut.WaitOne()

            Dim server_count_number As Integer

            server_count_number = array_of_servers_count
            array_of_servers_count = array_of_servers_count + 1

            mut.ReleaseMutex()


            Dim msg_box As bb_messagebox



            Try
                Dim server_ip_port As String
                server_ip_port = full_search_server_array(server_count_number)
                ' For a 12-character entry with the colon at position 8, the port is the last 4
                ' characters and the host the first 7. Entries without a colon, including the
                ' Nothing slots, make Left throw on a negative length, and a bad port or address
                ' makes its conversion throw; the Catch skips them.
                server_port = Microsoft.VisualBasic.Right(server_ip_port, Len(server_ip_port) - InStr(server_ip_port, ":"))
                ip = Microsoft.VisualBasic.Left(server_ip_port, (InStr(server_ip_port, ":") - 1))

                port = server_port

                ip_address = IPAddress.Parse(ip)
            Catch
                Continue While
            End Try

            ' A fresh 3001-slot buffer is made for each server, so bytes from an earlier, longer
            ' reply never mix into this one.
            ReDim receivedByte(3000)
            udp_socket = New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
            server_end_point = New System.Net.IPEndPoint(ip_address, port)
            ' Connect on a datagram socket only fixes the default destination, so Send goes to
            ' this server without a handshake.
            udp_socket.Connect(server_end_point)
            udp_socket.Send(bByte, 0, bByte.Length, SocketFlags.None)

            loopCount = 0
            requestStartTick = Now.Ticks
            responseTime = 0

            ' Waits in steps of server_check_interval until data arrives or loopCount reaches
            ' server_timeout. With a timeout of 1000 and an interval of 5, a silent server costs
            ' at most 200 polls, about one second of this worker's time.
            Do While udp_socket.Available = 0 And loopCount < server_timeout
                System.Threading.Thread.Sleep(server_check_interval)
                loopCount = loopCount + server_check_interval
                responseTime = responseTime + 1
            Loop


            ' With nothing available the server is treated as silent: its socket is closed and the
            ' worker moves on.
            If udp_socket.Available <> 0 Then

                Try
                    udp_socket.Receive(receivedByte, 0, 3000, SocketFlags.None)
                Catch
                    udp_socket.Close()
                    Continue While
                End Try
                udp_socket.Close()


                requestEndTick = Now.Ticks


                If (requestEndTick - requestStartTick = 0) Then
                    requestPing = 0
                Else
                    requestPing = (requestEndTick - requestStartTick) / 10000
                End If

                ' The shown ping is the polls waited times server_check_interval, as in the server
                ' list; a reply after 3 polls of 5 ms shows as 15.
                requestPing = responseTime * server_check_interval


                cleanPos = 0
                '"ostname"
                pos = 0
                ' One slot more than the reply buffer, so every byte fits even when none are
                ' dropped.
                ReDim cleanByte(receivedByte.Length())

                ' Skips forward to the first 0x6F byte, the ASCII "o" that the name search below
                ' expects to begin "ostname".
                Do Until receivedByte(pos) = &H6F

                    pos = pos + 1

                Loop

                ' Zero bytes are dropped, so each key runs straight into its value and the name
                ' search below can take the text between "ostname" and "gamename". Unused slots
                ' after the copied bytes stay zero.
                Do Until pos = receivedByte.Length

                    If receivedByte(pos) > 0 Then

                        cleanByte(cleanPos) = receivedByte(pos)
                        cleanPos += 1
                    End If

                    pos = pos + 1

                Loop

                server_status_message_string = Encoding.ASCII.GetString(cleanByte)
                Dim server_status_message As String

                server_status_message = Trim(server_status_message_string)

                Dim server_server_name As String

                ' Start is just past the 7 characters of "ostname"; the length formula assumes
                ' "ostname" is at position 1. For "ostnameXYZgamename" the start is 8 and the
                ' length 11 - 8 = 3, giving "XYZ". A reply without "gamename" gives a negative
                ' length, and the Catch skips that server.
                Try
                    server_server_name = Mid(server_status_message, InStr(server_status_message, "ostname") + 7, (InStr(server_status_message, "gamename") - 8))
                Catch
                    Continue While
                End Try


                ' A reply whose name is empty is passed over without a dialog.
                If server_server_name <> "" Then
                    ' While one worker holds mut3 and shows its dialog, other workers that find a
                    ' named server wait here; the rest keep scanning.
                    mut3.WaitOne()

                    ' Rechecked after the wait, so workers queued behind a dialog that stopped the
                    ' scan leave without showing another. Exit Sub here returns before the closing
                    ' Idle status update.
                    If stop_selected = True Then
                        mut3.ReleaseMutex()
                        Exit Sub
                    End If

                    msg_box = New bb_messagebox
                    ' requestPing is the poll count times server_check_interval, as set above.
                    msg_box.server_found_text.Text = "Server: " & server_server_name & ControlChars.Lf & "Ping: " & requestPing
                    msg_box.return_string.Text = server_status_message

                    Dim msg_box_ret As String

                    msg_box_ret = msg_box.ShowDialog

                    ' Yes and Cancel both set stop_selected, which ends every worker at its next
                    ' loop check.
                    If msg_box_ret = DialogResult.Yes Then
                        stop_selected = True
                        array_of_servers_count = 0
                        listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Idle"))
                        MsgBox("Launch")
                    End If

                    If msg_box_ret = DialogResult.Cancel Then
                        stop_selected = True
                        array_of_servers_count = 0
                        listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Idle"))
                    End If
                    mut3.ReleaseMutex()

                End If

            Else
                udp_socket.Close()
            End If
        End While
        ' Every worker sets the status to Idle as it exits, queued to the window's thread.
        listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Idle"))
    End Sub


    ''' <summary>
    ''' Workers see the flag only at the top of their loop and after taking mut3, so a worker
    ''' already waiting on a server finishes that server first.
    ''' </summary>
    Private Sub stop_player_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stop_button.Click
        stop_selected = True

    End Sub

    ''' <summary>
    ''' The detailed scan runs on DetailedScan; this handler only sets the status text and starts
    ''' it.
    ''' </summary>
    Private Sub detailed_search_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles detailed_search_start.Click
        scanning_status.Text = "Retrieving Server List..."
        DetailedScan = New Thread(AddressOf DetailedScanInit)
        DetailedScan.Start()

    End Sub

End Class
