' Runs a detailed server scan. It downloads a list of "ip:port" lines over HTTP, copies them into
' shared arrays and builds liked/other map-name strings from per-map controls. It then starts a
' configurable number of worker threads. Each worker claims the next list index under mut, sends a
' fixed UDP datagram to that server and polls for a reply. It cuts fields out of the reply text
' and tests them against the player, free-slot, map-size and map filters. A match opens a dialog
' under mut3, and choosing Yes or Cancel sets stop_selected so the workers exit. The picture-box
' handlers cycle filter labels through "e", "t" and "c", and the scroll handlers copy trackbar
' values into labels.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Detailed Server Scanning"
	''' <summary>
	''' Sets the shared state the workers read (bByte, array_of_servers, full_search_server_array,
	''' maps_l, maps_o, array_of_servers_count), so it finishes all of it before starting any
	''' thread. Status text goes through listview1.BeginInvoke, which queues the update onto the
	''' control's UI thread.
	''' </summary>
	Public Sub DetailedScanInit()
		' A previous match leaves stop_selected True, and workers started with it True would exit
		' at once.
		stop_selected = False

        ' Ten-byte datagram that Send passes whole to every server.
        bByte(0) = 254
        bByte(1) = 253
        bByte(2) = 0
        bByte(3) = 126
        bByte(4) = 55
        bByte(5) = 42
        bByte(6) = 0
        bByte(7) = 255
        bByte(8) = 255
        bByte(9) = 255


        Dim list_line As String
        Dim list_reader As IO.StreamReader

		' Only GetResponse is inside the Try; if it fails the method shows a message, resets the
		' status and returns before any thread starts.
		Dim req As Net.HttpWebRequest = Net.HttpWebRequest.Create("http://192.168.0.6/bf2l/s_populated_ipp.txt")
		req.KeepAlive = False
		Try
			Dim res As Net.HttpWebResponse = req.GetResponse
			list_reader = New IO.StreamReader(res.GetResponseStream, System.Text.Encoding.Default)
		Catch
			MsgBox("Unable To Validate - Visit BF2L Homepage")
			listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Idle"))
			Exit Sub
		End Try

		Dim number_of_threads As Integer
		listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Reading List Of Servers..."))
		array_of_servers_count = 0
		' Grows the array to count*2+1 as an upper bound: lengths go 2, 6, 14, and so on. The
		' final ReadLine result of Nothing is also stored, so the last filled slot is always
		' Nothing.
		Do
			list_line = list_reader.ReadLine
			If array_of_servers Is Nothing OrElse array_of_servers_count >= array_of_servers.Length Then
				ReDim Preserve array_of_servers(array_of_servers_count * 2 + 1)
			End If
			array_of_servers(array_of_servers_count) = list_line
			array_of_servers_count = array_of_servers_count + 1
		Loop Until list_line Is Nothing
		list_reader.Close()
		' Trims to count+1 slots. For 3 lines, 4 entries are stored (the last one Nothing), count
		' is 4 and the length becomes 5 with a trailing Nothing. Entries without a colon,
		' including these Nothing slots, make Left throw at 119 and are skipped.
		ReDim Preserve array_of_servers(array_of_servers_count)

		listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Writing Servers To Array..."))
		' The copy has the same length as array_of_servers, because workers bound their index by
		' array_of_servers.Length but read from this array.
		ReDim full_search_server_array(array_of_servers_count)
		array_of_servers_count = 0
		While array_of_servers_count < array_of_servers.Length
			full_search_server_array(array_of_servers_count) = array_of_servers(array_of_servers_count)
			array_of_servers_count = array_of_servers_count + 1
		End While

		listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Scanning Servers..."))
		number_of_threads = total_query_threads
		' From here array_of_servers_count is the shared cursor that workers advance under mut.
		array_of_servers_count = 0

		' The lists start empty on every search and names are appended with no separator.
		' Matching below uses InStr on these strings.
		maps_l = ""
		maps_o = ""
		' "l" puts a map in the likes list and "o" in the others list; any other text puts it in
		' neither.
		If dp_c.Text = "l" Then maps_l = maps_l & "dalian_plant"
		If dp_c.Text = "o" Then maps_o = maps_o & "dalian_plant"
		If do_c.Text = "l" Then maps_l = maps_l & "daqing_oilfields"
		If do_c.Text = "o" Then maps_o = maps_o & "daqing_oilfields"
		If dv_c.Text = "l" Then maps_l = maps_l & "dragon_valley"
		If dv_c.Text = "o" Then maps_o = maps_o & "dragon_valley"
		If fp_c.Text = "l" Then maps_l = maps_l & "fushe_pass"
		If fp_c.Text = "o" Then maps_o = maps_o & "fushe_pass"
		If goa_c.Text = "l" Then maps_l = maps_l & "gulf_of_oman"
		If goa_c.Text = "o" Then maps_o = maps_o & "gulf_of_oman"
		If kd_c.Text = "l" Then maps_l = maps_l & "kubra_dam"
		If kd_c.Text = "o" Then maps_o = maps_o & "kubra_dam"
		If mc_c.Text = "l" Then maps_l = maps_l & "mashtuur_city"
		If mc_c.Text = "o" Then maps_o = maps_o & "mashtuur_city"
		If ocs_c.Text = "l" Then maps_l = maps_l & "operation_clean_sweep"
		If ocs_c.Text = "o" Then maps_o = maps_o & "operation_clean_sweep"
		If sp_c.Text = "l" Then maps_l = maps_l & "sharqi_peninsula"
		If sp_c.Text = "o" Then maps_o = maps_o & "sharqi_peninsula"
		If ss_c.Text = "l" Then maps_l = maps_l & "songhua_stalemate"
		If ss_c.Text = "o" Then maps_o = maps_o & "songhua_stalemate"
		If sak_c.Text = "l" Then maps_l = maps_l & "strike_at_karkand"
		If sak_c.Text = "o" Then maps_o = maps_o & "strike_at_karkand"
		If zw_c.Text = "l" Then maps_l = maps_l & "zatar_wetlands"
		If zw_c.Text = "o" Then maps_o = maps_o & "zatar_wetlands"

		' Starts total_query_threads workers, or none when that value is zero or less.
		' DetailedScanThread keeps only the last thread started.
		While (number_of_threads > 0)
			DetailedScanThread = New Threading.Thread(AddressOf DetailedScannerThread)
			DetailedScanThread.Start()

			number_of_threads = number_of_threads - 1
		End While 'have it create X threads, based on amount requested in options

	End Sub
	''' <summary>
	''' Worker loop. It stops when the cursor passes the end of the list or stop_selected is set.
	''' Each pass handles one server, and any parse or receive failure moves to the next index.
	''' </summary>
	Public Sub DetailedScannerThread()
		While (array_of_servers_count < array_of_servers.Length And stop_selected = False)
			listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = ("Scanning " & array_of_servers_count & " of " & array_of_servers.Length)))
			' mut makes reading and incrementing the cursor one step, so no two workers claim the
			' same index.
			mut.WaitOne()
			Dim free_spots As Integer
			Dim server_end_point As Net.IPEndPoint
			Dim endtime As Long
			Dim ping_time, server_info, server_ip, map_name As String
            Dim msg_box As bb_messagebox
            Dim received_bytes(), clean_bytes() As Byte
            Dim num_players, max_players As Integer
            Dim server_name As String
            Dim server_index As Integer = array_of_servers_count
			array_of_servers_count += 1
            mut.ReleaseMutex()
            Dim server_ip_port, server_port As String
            Dim IPAddr As System.Net.IPAddress
            Dim SPortNum As Integer
            Try
				server_ip_port = full_search_server_array.GetValue(server_index)
				server_port = Microsoft.VisualBasic.Right(server_ip_port, Len(server_ip_port) - InStr(server_ip_port, ":"))
				server_ip = Microsoft.VisualBasic.Left(server_ip_port, InStr(server_ip_port, ":") - 1)
				SPortNum = CInt(server_port)
				' A bad address, a non-numeric port or a port outside the IPEndPoint range throws,
				' and the server is skipped.
				IPAddr = Net.IPAddress.Parse(server_ip)
				server_end_point = New Net.IPEndPoint(IPAddr, SPortNum)
			Catch
				Continue While
			End Try

            ReDim received_bytes(3000)

            Dim udp_socket As New Net.Sockets.Socket(Net.Sockets.AddressFamily.InterNetwork, Net.Sockets.SocketType.Dgram, Net.Sockets.ProtocolType.Udp)
            ' Connect on a UDP socket only fixes the default remote endpoint for Send and Receive;
            ' nothing is sent.
            udp_socket.Connect(server_end_point)
            udp_socket.Send(bByte, 0, bByte.Length, Net.Sockets.SocketFlags.None)

            Dim loopcount As Integer = 0
            Dim starttime As Long = Now.Ticks
			Dim counter As Integer = 0

			' Polls every server_check_interval ms until data arrives or loopcount reaches
			' server_timeout. With a timeout of 1000 and an interval of 50, that is at most 20
			' polls, and counter records how many ran.
			While udp_socket.Available = 0 And loopcount < server_timeout
                Threading.Thread.Sleep(server_check_interval)
                loopcount = loopcount + server_check_interval
				counter = counter + 1
			End While

			' Available is converted to Boolean, so any queued byte count counts as a reply. With
			' no reply the Else branch closes the socket and the loop moves on.
			If udp_socket.Available Then
				Try
					udp_socket.Receive(received_bytes, 0, 3000, Net.Sockets.SocketFlags.None)
				Catch
					udp_socket.Close()
					Continue While
				End Try
                endtime = Now.Ticks : If (endtime - starttime) = 0 Then ping_time = 0 Else ping_time = (endtime - starttime) / 10000
                ' ping_time now holds the poll count, so the ping shown is polls times
                ' server_check_interval, as in the server list: 4 polls of 5 ms display 20.
                ping_time = counter
                Dim clean_pos As Integer = 0
				Dim pos As Integer = 0
				' clean_bytes matches the buffer length; zero bytes are dropped, so its tail stays
				' zero.
				ReDim clean_bytes(received_bytes.Length)
				udp_socket.Close()
				Dim map_size As Double
				Try
					' Skips to the first byte equal to 111, then copies every nonzero byte from
					' there on. Zero separators are removed, so keys and values run together.
					Do Until pos >= received_bytes.Length OrElse received_bytes(pos) = 111
						pos = pos + 1
					Loop
					Do Until pos >= received_bytes.Length
						If received_bytes(pos) > 0 Then
							clean_bytes(clean_pos) = received_bytes(pos)
							clean_pos = clean_pos + 1
						End If
						pos = pos + 1
					Loop
					server_info = Trim(System.Text.Encoding.ASCII.GetString(clean_bytes))
					server_name = Mid(server_info, InStr(server_info, "ostname") + 7, InStr(server_info, "gamename") - 8)
					If Not server_name = "" Then
						' A value is the text between the end of one key and the start of the
						' next. In "numplayers12maxplayers64gamemode" the value starts at 11 and
						' has length 13-1-10=2, giving "12". CInt of non-numeric text throws into
						' the Catch.
						num_players = CInt(Mid(server_info, InStr(server_info, "numplayers") + 10, (InStr(server_info, "maxplayers") - InStr(server_info, "numplayers") - 10)))
						max_players = CInt(Mid(server_info, InStr(server_info, "maxplayers") + 10, InStr(server_info, "gamemode") - InStr(server_info, "maxplayers") - 10))
						' map_size is cut out the same way, between bf2_mapsize and
						' bf2_globalunlocks, and is compared with 64, 32 and 16 below.
						map_size = CDbl((Mid(server_info, InStr(server_info, "bf2_mapsize") + 11, ((InStr(server_info, "bf2_globalunlocks")) - InStr(server_info, "bf2_mapsize")) - 11)))
						map_name = Mid(server_info, InStr(server_info, "mapname") + 7, InStr(server_info, "gametype") - InStr(server_info, "mapname") - 7)
						' The choice at 203 gets the same space-to-underscore and proper-case
						' transform, so a dropdown entry can equal a server's map name.
						map_name = StrConv(map_name.Replace(" ", "_"), vbProperCase)
					End If
				Catch
					' The socket was already closed at 157, so skipping here leaves nothing open.
					Continue While
				End Try
                If Not server_name = "" Then
					' free_spots is maxplayers minus numplayers: 64 and 12 give 52.
					free_spots = max_players - num_players

                    Dim min_free_spots, minplayers As Integer
                    ' Both thresholds are inclusive: a minimum of 10 players accepts a server with
                    ' exactly 10.
                    minplayers = Me.ql_t_minplayers.Value
                    min_free_spots = Me.ql_t_openspots.Value
                    If num_players >= minplayers Then
                        If free_spots >= min_free_spots Then
                            ' A size label of "0" rejects servers of that size. Sizes other than
                            ' 64, 32 and 16 are never rejected here.
                            If Not ((qf_mapsize_l.Text = "0") And (map_size = 64)) Then
                                If Not ((qf_mapsize_m.Text = "0") And (map_size = 32)) Then
                                    If Not ((qf_mapsize_s.Text = "0") And (map_size = 16)) Then
                                        Select Case qf_maps.Text
                                            Case "Likes Only"
                                                ' The lists hold lower-case names.
                                                If InStr(maps_l, LCase(map_name)) > 0 Then GoTo found_match Else Continue While
                                            Case "All Except Dislikes"
                                                ' Accepts a map in either list, so only maps marked
                                                ' neither "l" nor "o" are rejected.
                                                If InStr(maps_l & maps_o, LCase(map_name)) > 0 Then GoTo found_match Else Continue While
                                            Case "All"
                                                GoTo found_match
                                            Case Else
                                                ' Any other qf_maps text is treated as one map name,
                                                ' and only that map reaches found_match.
                                                If Not map_name = StrConv(qf_maps.Text.Replace(" ", "_"), vbProperCase) Then Continue While
                                        End Select
found_match:
                                        ' mut3 allows one dialog at a time. Threads waiting behind
                                        ' a dialog that stopped the scan see stop_selected here
                                        ' and exit without opening their own; that exit skips the
                                        ' Idle update at 241.
                                        mut3.WaitOne()
                                        If stop_selected = True Then
                                            mut3.ReleaseMutex()
                                            Exit Sub
                                        End If

                                        msg_box = New bb_messagebox
                                        msg_box.server_found_message.Text = "server Match found!"
                                        msg_box.server_found_text.Text = "Server: " & server_name & vbLf & "Ping: " & (CDbl(ping_time) * server_check_interval)
                                        msg_box.return_string.Text = server_info
                                        ' Yes and Cancel both set stop_selected, which ends
                                        ' every thread's loop at its next check.
                                        Dim JoinSelected As String = CInt(msg_box.ShowDialog)
                                        If (CDbl(JoinSelected) = DialogResult.Yes) Then
                                            stop_selected = True
                                            array_of_servers_count = 0
                                            listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Idle"))
                                            MsgBox("Launch")
                                        End If
                                        If (CDbl(JoinSelected) = DialogResult.Cancel) Then
                                            stop_selected = True
                                            array_of_servers_count = 0
                                            listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Idle"))
                                        End If
                                        ' Released here on every path except the Exit Sub at 209,
                                        ' which releases it before leaving.
                                        mut3.ReleaseMutex()
                                    End If
                                End If
                            End If
                        End If
                    End If
				End If
			Else
				udp_socket.Close()
			End If
		End While
		' Each worker that leaves its loop normally sets the status to Idle.
		listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Idle"))
	End Sub
    ''' <summary>
    ''' Only the label changes here; the workers read the trackbar Value directly.
    ''' </summary>
    Private Sub ql_t_minplayers_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles ql_t_minplayers.Scroll
        qf_minplayers.Text = ql_t_minplayers.Value
    End Sub
    Private Sub ql_t_openspots_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles ql_t_openspots.Scroll
        qf_openspots.Text = ql_t_openspots.Value
    End Sub
#End Region

#Region "Pic Box Click Events"
    ''' <summary>
    ''' Three-state cycle e → t → c → e, using images 3, 4 and 2. Any text other than "e" or "t"
    ''' restarts at "e".
    ''' </summary>
    Private Sub p_ra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles p_ra.Click
        If qf_bf2_ranked.Text = "e" Then
            p_ra.Image = Me.shared_images.Images(3)
            qf_bf2_ranked.Text = "t"
        ElseIf qf_bf2_ranked.Text = "t" Then
            p_ra.Image = Me.shared_images.Images(4)
            qf_bf2_ranked.Text = "c"
        Else
            p_ra.Image = Me.shared_images.Images(2)
            qf_bf2_ranked.Text = "e"
        End If
    End Sub

    ''' <summary>
    ''' Same cycle as p_ra_Click, applied to qf_bf2_autorec.
    ''' </summary>
    Private Sub p_br_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles p_br.Click
        If qf_bf2_autorec.Text = "e" Then
            p_br.Image = Me.shared_images.Images(3)
            qf_bf2_autorec.Text = "t"
        ElseIf qf_bf2_autorec.Text = "t" Then
            p_br.Image = Me.shared_images.Images(4)
            qf_bf2_autorec.Text = "c"
        Else
            p_br.Image = Me.shared_images.Images(2)
            qf_bf2_autorec.Text = "e"
        End If
    End Sub

	''' <summary>
	''' Same cycle, applied to qf_bf2_voip.
	''' </summary>
	Private Sub p_bc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles p_bc.Click
        If qf_bf2_voip.Text = "e" Then
            p_bc.Image = Me.shared_images.Images(3)
            qf_bf2_voip.Text = "t"
        ElseIf qf_bf2_voip.Text = "t" Then
            p_bc.Image = Me.shared_images.Images(4)
            qf_bf2_voip.Text = "c"
        Else
            p_bc.Image = Me.shared_images.Images(2)
            qf_bf2_voip.Text = "e"
        End If
    End Sub

	Private Sub p_pb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles p_pb.Click
        If qf_bf2_anticheat.Text = "e" Then
            p_pb.Image = Me.shared_images.Images(3)
            qf_bf2_anticheat.Text = "t"
        ElseIf qf_bf2_anticheat.Text = "t" Then
            p_pb.Image = Me.shared_images.Images(4)
            qf_bf2_anticheat.Text = "c"
        Else
            p_pb.Image = Me.shared_images.Images(2)
            qf_bf2_anticheat.Text = "e"
        End If
    End Sub

	Private Sub p_gu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles p_gu.Click
        If qf_bf2_globalunlocks.Text = "e" Then
            p_gu.Image = Me.shared_images.Images(3)
            qf_bf2_globalunlocks.Text = "t"
        ElseIf qf_bf2_globalunlocks.Text = "t" Then
            p_gu.Image = Me.shared_images.Images(4)
            qf_bf2_globalunlocks.Text = "c"
        Else
            p_gu.Image = Me.shared_images.Images(2)
            qf_bf2_globalunlocks.Text = "e"
        End If
    End Sub

	Private Sub p_pu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles p_pu.Click
        If qf_bf2_pure.Text = "e" Then
            p_pu.Image = Me.shared_images.Images(3)
            qf_bf2_pure.Text = "t"
        ElseIf qf_bf2_pure.Text = "t" Then
            p_pu.Image = Me.shared_images.Images(4)
            qf_bf2_pure.Text = "c"
        Else
            p_pu.Image = Me.shared_images.Images(2)
            qf_bf2_pure.Text = "e"
        End If
    End Sub

	Private Sub p_pw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles p_pw.Click
        If qf_bf2_password.Text = "e" Then
            p_pw.Image = Me.shared_images.Images(3)
            qf_bf2_password.Text = "t"
        ElseIf qf_bf2_password.Text = "t" Then
            p_pw.Image = Me.shared_images.Images(4)
            qf_bf2_password.Text = "c"
        Else
            p_pw.Image = Me.shared_images.Images(2)
            qf_bf2_password.Text = "e"
        End If
    End Sub

	''' <summary>
	''' Same cycle, applied to qf_empty; none of these labels is read by the scan code.
	''' </summary>
	Private Sub p_ne_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles p_ne.Click
		If qf_empty.Text = "e" Then
			p_ne.Image = Me.shared_images.Images(3)
			qf_empty.Text = "t"
		ElseIf qf_empty.Text = "t" Then
			p_ne.Image = Me.shared_images.Images(4)
			qf_empty.Text = "c"
		Else
			p_ne.Image = Me.shared_images.Images(2)
			qf_empty.Text = "e"
		End If
	End Sub
#End Region

End Class
