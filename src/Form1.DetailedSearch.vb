Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Detailed Server Scanning"
	Public Sub DetailedScanInit()
		stop_selected = False

        ' bByte must already hold at least 10 elements. This is the query sent to every server.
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


        Dim a_saine As String
        Dim a_sr As IO.StreamReader

		Dim req As Net.HttpWebRequest = Net.HttpWebRequest.Create("http://192.168.0.6/bf2l/s_populated_ipp.txt")
		req.KeepAlive = False
		' If the list cannot be fetched, the scan stops before any thread is created.
		Try
			Dim res As Net.HttpWebResponse = req.GetResponse
			a_sr = New IO.StreamReader(res.GetResponseStream, System.Text.Encoding.Default)
		Catch
			MsgBox("Unable To Validate - Visit BF2L Homepage")
			listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Idle"))
			Exit Sub
		End Try

		Dim ThreadCountVar As Integer
		listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Reading List Of Servers..."))
		array_of_servers_count = 0
		Do
			a_saine = a_sr.ReadLine
			' Capacity grows from 2 to 6 to 14 elements (upper bound n*2+1), so ReDim Preserve
			' runs rarely.
			If array_of_servers Is Nothing OrElse array_of_servers_count >= array_of_servers.Length Then
				ReDim Preserve array_of_servers(array_of_servers_count * 2 + 1)
			End If
			array_of_servers(array_of_servers_count) = a_saine
			array_of_servers_count = array_of_servers_count + 1
		Loop Until a_saine Is Nothing
		a_sr.Close()
		' Three lines give a count of 4 and a length of 5, with the last two entries Nothing.
		' Those fail in the parse below and are skipped.
		ReDim Preserve array_of_servers(array_of_servers_count)

		listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Writing Servers To Array..."))
		' Sized to the same count+1 length as array_of_servers, so the copy loop below stays in
		' bounds.
		ReDim full_search_server_array(array_of_servers_count)
		array_of_servers_count = 0
		While array_of_servers_count < array_of_servers.Length
			full_search_server_array(array_of_servers_count) = array_of_servers(array_of_servers_count)
			array_of_servers_count = array_of_servers_count + 1
		End While

		listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Scanning Servers..."))
		ThreadCountVar = total_query_threads
		' array_of_servers_count is reused as the shared next-server index, so it must be 0 before
		' any thread starts.
		array_of_servers_count = 0

		' The lists start empty on every search and names are appended with no separator.
		' Matching below uses InStr on these strings.
		maps_l = ""
		maps_o = ""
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

		' Starts total_query_threads workers; a value of 0 or less starts none. DetailedScanThread
		' keeps only the last one.
		While (ThreadCountVar > 0)
			DetailedScanThread = New Threading.Thread(AddressOf DetailedScannerThread)
			DetailedScanThread.Start()

			ThreadCountVar = ThreadCountVar - 1
		End While 'have it create X threads, based on amount requested in options

	End Sub
	Public Sub DetailedScannerThread()
		While (array_of_servers_count < array_of_servers.Length And stop_selected = False)
			listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = ("Scanning " & array_of_servers_count & " of " & array_of_servers.Length)))
			mut.WaitOne()
			Dim a, c As Integer
			Dim ipd As Net.IPEndPoint
			Dim b, d As Long
			Dim e, h, z, movement_obstacle As String
            Dim g As bb_messagebox
            Dim iRset(), zByte() As Byte
            Dim empty_slots, maximum_slots As Integer
            Dim sv_name, taboo_server_name As String
            ' Copying the counter and bumping it under mut gives each thread its own index. The
            ' loop test above runs outside the lock, so an index can pass the end; GetValue then
            ' throws inside the Try and the entry is skipped.
            Dim removedScanningText As Integer = array_of_servers_count
			array_of_servers_count += 1
            mut.ReleaseMutex()
            Dim strarrayofserv, ServerPort As String
            Dim IPAddr As System.Net.IPAddress
            Dim SPortNum As Integer
            Try
				strarrayofserv = full_search_server_array.GetValue(removedScanningText)
				' Everything after the first colon is the port and everything before it is the
				' address. A line with no colon makes Left get length -1, which throws and skips
				' the line.
				ServerPort = Microsoft.VisualBasic.Right(strarrayofserv, Len(strarrayofserv) - InStr(strarrayofserv, ":"))
				z = Microsoft.VisualBasic.Left(strarrayofserv, InStr(strarrayofserv, ":") - 1)
				SPortNum = CInt(ServerPort)
				IPAddr = Net.IPAddress.Parse(z)
				ipd = New Net.IPEndPoint(IPAddr, SPortNum)
			Catch
				Continue While
			End Try

            ' ReDim with upper bound 3000 gives 3001 bytes; Receive reads at most 3000.
            ReDim iRset(3000)

            Dim s As New Net.Sockets.Socket(Net.Sockets.AddressFamily.InterNetwork, Net.Sockets.SocketType.Dgram, Net.Sockets.ProtocolType.Udp)
            ' Connecting the UDP socket sets the default peer, so Send needs no endpoint and
            ' replies from other hosts are not counted in Available.
            s.Connect(ipd)
            s.Send(bByte, 0, bByte.Length, Net.Sockets.SocketFlags.None)

            Dim thredint As Integer = 0
            Dim starttime As Long = Now.Ticks
			Dim counter As Integer = 0

			' Polls every server_check_interval ms until server_timeout ms have passed: 50 and
			' 1000 allow up to 20 polls. With an interval of 0 the loop ends only when data
			' arrives.
			While s.Available = 0 And thredint < server_timeout
                Threading.Thread.Sleep(server_check_interval)
                thredint = thredint + server_check_interval
				counter = counter + 1
			End While

			If s.Available Then
				Try
					s.Receive(iRset, 0, 3000, Net.Sockets.SocketFlags.None)
				Catch
					s.Close()
					Continue While
				End Try
                b = Now.Ticks : If (b - starttime) = 0 Then e = 0 Else e = (b - starttime) / 10000
                ' e now holds the poll count, so the ping shown is polls times server_check_interval,
                ' as in the server list: 4 polls of 5 ms display 20.
                e = counter
                Dim arrjk As Integer = 0
				Dim charint As Integer = 0
				ReDim zByte(iRset.Length)
				s.Close()
				Dim map_size As Double
				Try
					' The text starts at the first byte equal to 111. Anything before it is
					' ignored.
					Do Until charint >= iRset.Length OrElse iRset(charint) = 111
						charint = charint + 1
					Loop
					' Zero bytes are dropped, so keys and values run together. Each Mid below
					' starts after its key's length: "numplayers" is 10, so for
					' "numplayers12maxplayers64gamemode" the value is 12.
					Do Until charint >= iRset.Length
						If iRset(charint) > 0 Then
							zByte(arrjk) = iRset(charint)
							arrjk = arrjk + 1
						End If
						charint = charint + 1
					Loop
					h = Trim(System.Text.Encoding.ASCII.GetString(zByte))
					taboo_server_name = Mid(h, InStr(h, "ostname") + 7, InStr(h, "gamename") - 8)
					' An empty name means the reply could not be used, and the server is not
					' considered further.
					If Not taboo_server_name = "" Then
						empty_slots = CInt(Mid(h, InStr(h, "numplayers") + 10, (InStr(h, "maxplayers") - InStr(h, "numplayers") - 10)))
						maximum_slots = CInt(Mid(h, InStr(h, "maxplayers") + 10, InStr(h, "gamemode") - InStr(h, "maxplayers") - 10))
						map_size = CDbl((Mid((h), InStr(h, "bf2_mapsize") + 11, ((InStr(h, "bf2_globalunlocks")) - InStr(h, "bf2_mapsize")) - 11)))
						movement_obstacle = Mid((h), InStr(h, "mapname") + 7, InStr(h, "gametype") - InStr(h, "mapname") - 7)
						' Spaces become underscores and the name is proper-cased, so it has the
						' same form as the selected map at the Case Else.
						movement_obstacle = StrConv(movement_obstacle.Replace(" ", "_"), vbProperCase)
					End If
				Catch
					Continue While
				End Try
                If Not taboo_server_name = "" Then
					' empty_slots holds the numplayers value, so c is maxplayers minus numplayers:
					' 64 and 12 give 52.
					c = maximum_slots - empty_slots

                    Dim opensp, minplayers As Integer
                    minplayers = Me.ql_t_minplayers.Value
                    opensp = Me.ql_t_openspots.Value
                    If empty_slots >= minplayers Then
                        If c >= opensp Then
                            ' A "0" in a size box excludes that size. Sizes other than 16, 32 and
                            ' 64 always pass.
                            If Not ((qf_mapsize_l.Text = "0") And (map_size = 64)) Then
                                If Not ((qf_mapsize_m.Text = "0") And (map_size = 32)) Then
                                    If Not ((qf_mapsize_s.Text = "0") And (map_size = 16)) Then
                                        Select Case qf_maps.Text
                                            Case "Likes Only"
                                                ' The lists hold lower-case names.
                                                If InStr(maps_l, LCase(movement_obstacle)) > 0 Then GoTo found_match Else Continue While
                                            Case "All Except Dislikes"
                                                ' Matches when the map name appears in either the
                                                ' liked or the "o" list.
                                                If InStr(maps_l & maps_o, LCase(movement_obstacle)) > 0 Then GoTo found_match Else Continue While
                                            Case "All"
                                                GoTo found_match
                                            Case Else
                                                ' Otherwise only the exact map picked in the combo
                                                ' box matches; a match falls through to found_match.
                                                If Not movement_obstacle = StrConv(qf_maps.Text.Replace(" ", "_"), vbProperCase) Then Continue While
                                        End Select
found_match:
                                        ' mut3 lets only one thread show a dialog at a time.
                                        ' stop_selected is checked again under it, so threads
                                        ' queued behind a dialog the user ended exit without
                                        ' showing another.
                                        mut3.WaitOne()
                                        If stop_selected = True Then
                                            mut3.ReleaseMutex()
                                            Exit Sub
                                        End If

                                        g = New bb_messagebox
                                        g.server_found_message.Text = "server Match found!"
                                        g.server_found_text.Text = "Server: " & taboo_server_name & vbLf & "Ping: " & (CDbl(e) * server_check_interval)
                                        g.return_string.Text = h
                                        ' ShowDialog returns a DialogResult; 6 is Yes and 2 is
                                        ' Cancel. Both set stop_selected, which ends every
                                        ' thread's loop at its next check.
                                        Dim JoinSelected As String = CInt(g.ShowDialog)
                                        If (CDbl(JoinSelected) = 6) Then
                                            stop_selected = True
                                            array_of_servers_count = 0
                                            listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Idle"))
                                            MsgBox("Launch")
                                        End If
                                        If (CDbl(JoinSelected) = 2) Then
                                            stop_selected = True
                                            array_of_servers_count = 0
                                            listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Idle"))
                                        End If
                                        mut3.ReleaseMutex()
                                    End If
                                End If
                            End If
                        End If
                    End If
				End If
			Else
				s.Close()
			End If
		End While
		listview1.BeginInvoke(New MethodInvoker(Sub() scanning_status.Text = "Idle"))
	End Sub
    ''' <summary>
    ''' Mirrors the slider value into the text box.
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
    ''' Each click cycles the text e, t, c and back to e with images 3, 4 and 2; any other text
    ''' resets to e.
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
