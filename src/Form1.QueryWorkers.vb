' Queries a list of game servers over UDP on several worker threads and fills listview1 with one
' row for each server that answers. The button handlers build array_of_servers as "ip:port"
' strings from the list's rows, reset the shared index array_of_servers_count and the flag
' stop_selected, and then start total_query_threads copies of ReceiveMessages. Each worker claims
' the next index under mut, sends bByte, waits for a reply, cuts fields out of the reply text and
' adds a row under mut2 on the window's thread. The mode string procedure_running changes what a
' worker does after adding a row. The worker that raises query_threads_finished to
' total_query_threads re-enables the controls.
#Region "Imports"
Imports System.Math
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Text
Imports System.Data.OleDb
Imports System.Data.ODBC
Imports Microsoft.Win32
#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Global Variables"

#Region "Variables For Retrieving Master Server Files"
#End Region

    ' Stores the number of servers which have returned information during scan

    ' Available battlefield 2 servers

    ' Count of servers in server array

    ' Timeout for server to respond as sometimes servers do not reply

    ' Timeout between udp port checks

    ' Number Of Threads Querying

    'Determined if procedures which should be stopped are stopped soon as the last one completes

    ' Stores all servers with information from their query process

    ' Stores which procedure is running in the query process

    ' Used to determine what servers are being refreshed in the query process
    ' individually selected/a = all

    ' Stores the favorites here so
    ' each query thread doesnt have to load it

    ' Predefined to avoid having open a structured image everytime an
    ' option icon should be displayed

    ' Used to store the server ip/port in the array for each thread

#End Region

#Region "BattlefieldBrowser"
    ''' <summary>
    ''' Worker body run by every query thread. It pulls "ip:port" entries from the shared
    ''' array_of_servers until the list is used up or stop_selected is set. For each entry it sends
    ''' one UDP request and builds a list row from the reply.
    ''' </summary>
    Sub ReceiveMessages()
        Dim clean_bytes As Byte()
        Dim server_ip_port As String
        Dim server_end_point As IPEndPoint
        Dim nowmsecondsandtics As Long
        Dim server_index As Integer

        ' The handlers size the array to the entry count plus one, so Length - 1 equals the number
        ' of real entries and the empty last slot is never claimed here. For example, 3 entries
        ' give Length 4, and the loop runs while the counter is below 3.
        While array_of_servers_count < array_of_servers.Length - 1 And stop_selected = False
            ' The status text is set through Invoke because this runs on a worker thread.
            listview1.Invoke(New MethodInvoker(Sub() scanning_status.Text = "Scanning " & array_of_servers_count & " of " & array_of_servers.Length - 1))
            'Prevents server index variable from being changed as the thread is stopping to check the ip/ port of the server so the next thread 
            'doesnt check the same one as it is using the same reference number for the server its to check
            mut.WaitOne()
            ' The index is read and advanced as one step under mut. Without the mutex, two threads
            ' could read the same value and query the same server twice.
            server_index = array_of_servers_count
            array_of_servers_count = array_of_servers_count + 1
            mut.ReleaseMutex()
            ' Another thread may have advanced the counter after the While test. An index past the
            ' end is dropped, and the While test then ends the loop.
            If server_index > array_of_servers.Length - 1 Then Continue While
            server_ip_port = array_of_servers(server_index)
            Dim server_port As String = Strings.Right(server_ip_port, Len(server_ip_port) - InStr(server_ip_port, ":"))  ' Contains port of server
            Dim server_ip As String
            If server_ip_port = "" Then Continue While
            Dim port_number As Integer
            Dim server_address As IPAddress
            ' An entry that is not ip:port, such as a favourite entered as a host name, is skipped.
            Try
                ' When the entry has no ":", InStr returns 0 and Left gets a length of -1. That
                ' throws, and the Catch skips the entry.
                server_ip = Strings.Left(server_ip_port, InStr(server_ip_port, ":") - 1)         'ip of server
                port_number = CInt(server_port)
                server_address = IPAddress.Parse(server_ip)
            Catch
                Continue While
            End Try
            Dim server_name As String
            Dim rec_count As Integer = 0

            ' Puts Information from server into bytes and then trims bytes to only useful info
            Dim UDPSock As New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
            Dim bytes() As Byte
            Dim loopcount As Integer
            Dim nowtics As Long
            Dim this_counter As Integer

            ' Connect fixes the remote end point, so Send needs no address and Available only
            ' counts datagrams from that server.
            server_end_point = New IPEndPoint(server_address, port_number)
            UDPSock.Connect(server_end_point)
            UDPSock.Send(bByte, 0, bByte.Length, SocketFlags.None)

            loopcount = 0
            nowtics = Now.Ticks

            ' wait until server has returned information
            this_counter = 0
            ' Polls instead of blocking. With a server_timeout of 1000 and a server_check_interval
            ' of 50, for example, it sleeps at most 20 times. this_counter records how many sleeps
            ' happened before data arrived.
            Do While UDPSock.Available = 0 And loopcount < server_timeout
                Thread.Sleep(server_check_interval)
                loopcount = loopcount + server_check_interval
                this_counter = this_counter + 1
            Loop
            ' ReDim with upper bound Available gives one spare element past the received bytes.
            ReDim bytes(UDPSock.Available)
            ' A zero here means the wait timed out. The socket is then closed in the Else branch
            ' and no row is made.
            If UDPSock.Available <> 0 Then
                Try
                    UDPSock.Receive(bytes, 0, UDPSock.Available, SocketFlags.None)
                Catch
                    UDPSock.Close()
                    Continue While
                End Try
                nowmsecondsandtics = Now.Ticks
                Dim ping_time As String
                If nowmsecondsandtics - nowtics = 0 Then
                    ping_time = 0
                Else
                    ' Ticks are 100 ns units, so dividing by 10000 gives milliseconds.
                    ping_time = (nowmsecondsandtics - nowtics) / 10000
                End If
                ping_time = this_counter
                Dim listview_item As ListViewItem = Nothing
                Dim num_players As String = ""
                Dim max_players As String = ""
                Try
                    Dim x As Integer
                    Dim y As Integer
                    x = 0
                    y = 0

                    ReDim clean_bytes(bytes.Length)
                    ' Skips every byte before the first byte equal to 111, so the text starts
                    ' inside the first key.
                    While y < bytes.Length AndAlso bytes(y) <> 111
                        y = y + 1
                    End While
                    ' Copies the rest while dropping zero bytes. The separators between keys and
                    ' values disappear, and the text becomes keys and values run together, such as
                    ' "numplayers12maxplayers32".
                    For y = y To bytes.Length - 1
                        If bytes(y) > 0 Then
                            clean_bytes(x) = bytes(y)
                            x = x + 1
                        End If
                    Next

                    Dim server_info As String
                    server_info = Trim(Encoding.ASCII.GetString(clean_bytes))
                    ' Removes backslashes, so any backslash separators also vanish from the
                    ' run-together text.
                    server_info = server_info.Replace("\", "")
                    ' The first key is searched without its first letter because the byte skip
                    ' above may have cut into it. The 7 added skips the rest of that key.
                    server_name = Mid(server_info, InStr(server_info, "ostname") + 7, InStr(server_info, "gamename") - 8)

                    UDPSock.Close()

                    If server_name <> "" Then
                        Dim mapsize_value As String
                        Dim servermap As String
                        Dim servermapsize As String
                        Dim host_port As String
                        ' Each field is the text between its key and the key expected to come
                        ' next. Start is the key's position plus its length, and length is next
                        ' key's position minus that start. For "bf2_mapsize32bf2_globalunlocks" at
                        ' position 1, start is 12 and length is 14 - 1 - 11 = 2, giving "32". This
                        ' relies on the server sending keys in this order.
                        mapsize_value = Mid(server_info, InStr(server_info, "bf2_mapsize") + 11, InStr(server_info, "bf2_globalunlocks") - InStr(server_info, "bf2_mapsize") - 11)
                        servermap = Mid(server_info, InStr(server_info, "mapname") + 7, InStr(server_info, "gametype") - InStr(server_info, "mapname") - 7)
                        ' Underscores become spaces and each word is capitalised, so a name like
                        ' "a_b" shows as "A B".
                        servermap = StrConv(servermap.Replace("_", " "), VbStrConv.ProperCase)
                        ' Only 16, 32 and 64 set servermapsize. Any other number leaves it unset.
                        ' A value that is not numeric makes CDbl throw, and the Catch drops the
                        ' server.
                        If CDbl(mapsize_value) = 16 Then servermapsize = "Small"
                        If CDbl(mapsize_value) = 32 Then servermapsize = "Medium"
                        If CDbl(mapsize_value) = 64 Then servermapsize = "Large"
                        ' Same slicing with the 10-letter keys. For
                        ' "numplayers12maxplayers32gamemode", it yields "12" and "32".
                        num_players = Mid(server_info, InStr(server_info, "numplayers") + 10, InStr(server_info, "maxplayers") - InStr(server_info, "numplayers") - 10)
                        max_players = Mid(server_info, InStr(server_info, "maxplayers") + 10, InStr(server_info, "gamemode") - InStr(server_info, "maxplayers") - 10)
                        host_port = Mid(server_info, InStr(server_info, "hostport") + 8, InStr(server_info, "bf2_dedicated") - InStr(server_info, "hostport") - 8)
                        If server_name <> "" Then
                            ' A one-digit count is padded, so 7 becomes "07".
                            If Len(ping_time) = 1 Then ping_time = "0" & ping_time
                            ' Columns follow a fixed order: 0 is the ping count, 1 the query port,
                            ' 2 the host port, 3 the ip. The refresh handlers read columns 3 and 1
                            ' back to rebuild "ip:port".
                            listview_item = New ListViewItem(ping_time, 0)
                            listview_item.SubItems.Add(server_port)
                            listview_item.SubItems.Add(host_port)
                            listview_item.SubItems.Add(server_ip)
                            ' Each flag column gets servers_options_icon when the field equals 1
                            ' and an empty string otherwise. The key that ends each field is the
                            ' one the server is expected to send next.
                            If CDbl(Mid(server_info, InStr(server_info, "bf2_ranked") + 10, InStr(server_info, "bf2_anticheat") - InStr(server_info, "bf2_ranked") - 10)) = 1 Then
                                listview_item.SubItems.Add(servers_options_icon)
                            Else : listview_item.SubItems.Add("")
                            End If
                            If CDbl(Mid(server_info, InStr(server_info, "bf2_autorec") + 11, InStr(server_info, "bf2_d_idx") - InStr(server_info, "bf2_autorec") - 11)) = 1 Then
                                listview_item.SubItems.Add(servers_options_icon)
                            Else : listview_item.SubItems.Add("")
                            End If
                            If CDbl(Mid(server_info, InStr(server_info, "bf2_voip") + 8, InStr(server_info, "bf2_autobalanced") - InStr(server_info, "bf2_voip") - 8)) = 1 Then
                                listview_item.SubItems.Add(servers_options_icon)
                            Else : listview_item.SubItems.Add("")
                            End If
                            If CDbl(Mid(server_info, InStr(server_info, "bf2_anticheat") + 13, InStr(server_info, "bf2_os") - InStr(server_info, "bf2_anticheat") - 13)) = 1 Then
                                listview_item.SubItems.Add(servers_options_icon)
                            Else : listview_item.SubItems.Add("")
                            End If
                            If CDbl(Mid(server_info, InStr(server_info, "bf2_globalunlocks") + 17, InStr(server_info, "bf2_fps") - InStr(server_info, "bf2_globalunlocks") - 17)) = 1 Then
                                listview_item.SubItems.Add(servers_options_icon)
                            Else : listview_item.SubItems.Add("")
                            End If
                            If CDbl(Mid(server_info, InStr(server_info, "bf2_pure") + 8, InStr(server_info, "bf2_mapsize") - InStr(server_info, "bf2_pure") - 8)) = 1 Then
                                listview_item.SubItems.Add(servers_options_icon)
                            Else : listview_item.SubItems.Add("")
                            End If
                            If CDbl(Mid(server_info, InStr(server_info, "password") + 8, InStr(server_info, "timelimit") - InStr(server_info, "password") - 8)) = 1 Then
                                listview_item.SubItems.Add(servers_options_icon)
                            Else : listview_item.SubItems.Add("")
                            End If
                            If CDbl(Mid(server_info, InStr(server_info, "bf2_autobalanced") + 16, InStr(server_info, "bf2_friendlyfire") - InStr(server_info, "bf2_autobalanced") - 16)) = 1 Then
                                listview_item.SubItems.Add(servers_options_icon)
                            Else : listview_item.SubItems.Add("")
                            End If
                            If CDbl(Mid(server_info, InStr(server_info, "bf2_friendlyfire") + 16, InStr(server_info, "bf2_tkmode") - InStr(server_info, "bf2_friendlyfire") - 16)) = 1 Then
                                listview_item.SubItems.Add(servers_options_icon)
                            Else : listview_item.SubItems.Add("")
                            End If
                            ' The address used to join the game pairs the ip with the reported
                            ' host port, not the query port.
                            listview_item.SubItems.Add(server_ip & ":" & host_port)
                            listview_item.SubItems.Add(server_name)
                            listview_item.SubItems.Add(CDbl(ping_time) * server_check_interval)
                            listview_item.SubItems.Add(servermap)
                            listview_item.SubItems.Add(num_players & "/" & max_players)
                            listview_item.SubItems.Add(servermapsize)
                            ' Game version, cut between its key and the map-name key.
                            listview_item.SubItems.Add(Mid(server_info, InStr(server_info, "gamever") + 7, InStr(server_info, "mapname") - InStr(server_info, "gamever") - 7))
                            ' A server whose ip:query port is one of the favorites is shown in
                            ' green.
                            If Array.IndexOf(favs_array, server_ip & ":" & server_port) >= 0 Then listview_item.ForeColor = Color.Green
                        End If
                    End If
                Catch
                    UDPSock.Close()
                    Continue While
                End Try
                If listview_item IsNot Nothing Then
                    ' mut2 serialises row insertion with the busy-redial check below, so only one
                    ' thread at a time can decide to stop the scan.
                    mut2.WaitOne()
                    ' The row is added and selected on the window's thread, which paints the list.
                    listview1.Invoke(New MethodInvoker(Sub() listview1.Items.Add(listview_item)))
                    ' In "rs" mode, the refreshed rows are selected again, which restores the
                    ' selection that refresh_selected_Click removed.
                    If procedure_running = "rs" Then listview1.Invoke(New MethodInvoker(Sub() listview_item.Selected = True))
                    ' In "br" mode, every answering server is selected. The first one whose player
                    ' count is below its maximum sets stop_selected, which ends the loops of all
                    ' workers, and the controls are restored.
                    If procedure_running = "br" Then
                        listview1.Invoke(New MethodInvoker(Sub() listview_item.Selected = True))
                        ' Another thread may already have found a free server while this one
                        ' waited on mut2. The mutex is released before leaving, so the other
                        ' threads are not blocked.
                        If stop_selected = True Then
                            mut2.ReleaseMutex()
                            Exit Sub
                        End If
                        ' For example, "12" of "32" is below the limit and triggers the stop,
                        ' while "32" of "32" does not.
                        If CInt(num_players) < CInt(max_players) Then
                            stop_selected = True
                            listview1.Invoke(New MethodInvoker(Sub()
                                                                   scanning_status.Text = "Idle"
                                                                   enable_all_buttons()
                                                               End Sub))
                            MsgBox("Launching " & listview_item.SubItems(3).Text & ":" & listview_item.SubItems(2).Text)
                        End If
                    End If
                    mut2.ReleaseMutex()
                    ' Counts servers that produced a row in this scan.
                    returned_count = returned_count + 1
                End If
            Else
                UDPSock.Close()
            End If
        End While
        ' Whichever thread brings the count up to total_query_threads restores the controls, on
        ' the window's thread.
        If Interlocked.Increment(query_threads_finished) = total_query_threads Then
            ' EndUpdate and re-enabling the groups happen only once, when the last worker
            ' finishes.
            listview1.Invoke(New MethodInvoker(Sub()
                                                   scanning_status.Text = "Idle"
                                                   enable_all_buttons()
                                                   filters_group.Enabled = True
                                                   retrieve_masters_group.Enabled = True
                                                   listview1.EndUpdate()
                                               End Sub))
        End If
    End Sub

    ''' <summary>
    ''' Sets up a full scan: it disables the controls, sets mode "ra", resets the counters and
    ''' starts a thread running ScanSub. stop_selected is cleared after Start, so the new thread can
    ''' briefly see the old value.
    ''' </summary>
    Private Sub Scan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Scan.Click
        disable_all_buttons()
        retrieve_masters_group.Enabled = False
        filters_group.Enabled = False
        list_requested = "a"
        query_threads_finished = 0
        procedure_running = "ra"
        returned_count = 0 'To determine how many servers have returned info during scan
        array_of_servers_count = 0
        listview1.View = View.Details
        filtered_servers_array_count = 0
        Scanner = New Thread(AddressOf ScanSub)
        Scanner.Start()
        all_servers_string = ""
        stop_selected = False 'Allows threads to run
        array_of_servers_count = 0
        undo_filters.Enabled = False
        reset_filters.Enabled = False
    End Sub
    ''' <summary>
    ''' Polls every 250 ms. It turns each entry of full_server_array flagged "U" into a list row and
    ''' marks it "P", so it is not added twice. Column 0 of each row is always "1".
    ''' </summary>
    Sub ManageThreads()
        ' The loop continues while the shared index is more than 10 short of the end of
        ' array_of_servers, or until stop_selected is set.
        While array_of_servers_count < array_of_servers.Length - 10 And stop_selected = False
            Thread.Sleep(250)
            For i = 0 To array_of_servers.Length - 1 'i is the local variable that stores a point in the server array which should be queried, it increases for each item in the server array
                If full_server_array(i, 0) = "U" Then
                    Try
                        Dim temp_listview_item As New ListViewItem("1", 0)
                        temp_listview_item.SubItems.Add(full_server_array(i, 3))
                        temp_listview_item.SubItems.Add(full_server_array(i, 4))
                        temp_listview_item.SubItems.Add(full_server_array(i, 5))
                        temp_listview_item.SubItems.Add(full_server_array(i, 6))
                        temp_listview_item.SubItems.Add(full_server_array(i, 7))
                        temp_listview_item.SubItems.Add(full_server_array(i, 8))
                        temp_listview_item.SubItems.Add(full_server_array(i, 9))
                        listview1.Items.Add(temp_listview_item)
                        full_server_array(i, 0) = "P"
                        scanning_status.Text = "Scanning " & array_of_servers_count & " of " & array_of_servers.Length
                    Catch
                        MsgBox("Adding items to listbox failed")
                    End Try
                End If
            Next
            ' EndUpdate is called on every pass, whether or not rows were added.
            listview1.EndUpdate()
        End While
        scanning_status.Text = "Idle"
        ' Resets the shared index, so a later run starts from the first server.
        array_of_servers_count = 0
        enable_all_buttons()
    End Sub
    Private Sub server_1_map_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Both the button and the menu item start the game through launch_game.
    ''' </summary>
    Private Sub Launch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Launch.Click, MenuItem3.Click
        launch_game()
    End Sub

    ''' <summary>
    ''' Re-queries only the selected rows. Each one is removed and is added back by a worker if the
    ''' server answers.
    ''' </summary>
    Private Sub refresh_selected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refresh_selected.Click, MenuItem1.Click
        If listview1.SelectedItems.Count = 0 Then
            Dim infobox As New infobox
            infobox.info_message.Text = "No Servers Selected"
            infobox.ShowDialog()
            infobox.Dispose()
            Exit Sub
        End If
        query_threads_finished = 0
        filters_group.Enabled = False
        retrieve_masters_group.Enabled = False
        procedure_running = "rs"

        Dim server_string As String
        stop_selected = False
        ' Fills the request bytes that ReceiveMessages sends to each server. This must happen
        ' before the threads start.
        bByte(0) = &H5C
        bByte(1) = &H73
        bByte(2) = &H74
        bByte(3) = &H61
        bByte(4) = &H74
        bByte(5) = &H75
        bByte(6) = &H73
        bByte(7) = &H5C
        bByte1(0) = &HFE
        bByte1(1) = &HFD
        bByte1(2) = bByte1(6) = bByte1(7) = bByte1(8) = bByte1(9)
        bByte1(3) = &HD6
        bByte1(4) = &H2B
        bByte1(5) = &H7D
        all_servers_string = ""
        stop_selected = False
        scanning_status.Text = "Reading List Of Servers..."
        ' Capacity is 10000 entries, so more selected rows than that would overflow the array.
        ReDim array_of_servers(9999)
        array_of_servers_count = 0

        ' A copy of the selection, so removing one row doesn't skip the next.
        Dim selected(listview1.SelectedItems.Count - 1) As ListViewItem
        ' Copies the selection first, because removing a row from listview1 changes SelectedItems
        ' while it is being walked.
        listview1.SelectedItems.CopyTo(selected, 0)
        For Each listview_items As ListViewItem In selected
            ' Rebuilds "ip:queryport" from columns 3 and 1. ReceiveMessages parses this same form.
            server_string = listview_items.SubItems(3).Text & ":" & listview_items.SubItems(1).Text
            array_of_servers(array_of_servers_count) = server_string
            array_of_servers_count = array_of_servers_count + 1
            listview_items.Remove()
        Next

        ' Trims the array to count + 1 elements. The empty last slot matches the Length - 1 bound
        ' in ReceiveMessages.
        ReDim Preserve array_of_servers(array_of_servers_count)

        ' The index is reset after filling the array, because the workers use the same counter to
        ' claim entries.
        array_of_servers_count = 0
        ' Starts total_query_threads workers that share the array and the index. ThreadQuery only
        ' keeps the last one started.
        For i = total_query_threads To 1 Step -1
            ThreadQuery = New Thread(AddressOf ReceiveMessages)
            ' Start the thread
            ThreadQuery.Start()
        Next
    End Sub

    ''' <summary>
    ''' Re-queries every row in the list. It collects all rows as "ip:queryport", clears the list
    ''' and lets the workers add back the servers that answer.
    ''' </summary>
    Private Sub refresh_list_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refresh_list.Click
        Dim server_string As String
        stop_selected = False 'Allows threads to run
        procedure_running = "rl"
        filters_group.Enabled = False
        retrieve_masters_group.Enabled = False
        query_threads_finished = 0
        disable_all_buttons()
        bByte(0) = &H5C
        bByte(1) = &H73
        bByte(2) = &H74
        bByte(3) = &H61
        bByte(4) = &H74
        bByte(5) = &H75
        bByte(6) = &H73
        bByte(7) = &H5C
        bByte1(0) = &HFE
        bByte1(1) = &HFD
        bByte1(2) = bByte1(6) = bByte1(7) = bByte1(8) = bByte1(9)
        bByte1(3) = &HD6
        bByte1(4) = &H2B
        bByte1(5) = &H7D
        all_servers_string = ""
        stop_selected = False
        scanning_status.Text = "Reading List Of Servers..."
        ReDim array_of_servers(9999)
        array_of_servers_count = 0
        For Each listview_items As ListViewItem In Me.listview1.Items
            server_string = listview_items.SubItems(3).Text & ":" & listview_items.SubItems(1).Text
            array_of_servers(array_of_servers_count) = server_string
            array_of_servers_count = array_of_servers_count + 1
        Next
        ' Same sizing as in refresh_selected_Click: count + 1 slots, with the last one empty.
        ReDim Preserve array_of_servers(array_of_servers_count)

        array_of_servers_count = 0
        listview1.Items.Clear()
        For i = total_query_threads To 1 Step -1
            ThreadQuery = New Thread(AddressOf ReceiveMessages)
            ThreadQuery.Start()
        Next
    End Sub

    Private Sub max_results_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Sub scan_server()

    End Sub

    Private Sub busy_redial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles busy_redial.Click, MenuItem2.Click
        ' The mode is set before the thread starts. In "br" mode, ReceiveMessages stops all
        ' workers at the first server with a free slot.
        procedure_running = "br"
        BusyRedial = New Thread(AddressOf BusyRedialSub)
        ' Start the thread
        BusyRedial.Start()
    End Sub
#End Region

End Class
