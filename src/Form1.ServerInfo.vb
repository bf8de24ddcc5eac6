Imports System.Net.IPAddress
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub server_info_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles server_info.Click
        Dim server_selected As ListView.SelectedListViewItemCollection = listview1.SelectedItems
        If server_selected.Count = 0 Then
            Dim infobox As New infobox
            infobox.info_message.Text = "No Server Selected"
            infobox.ShowDialog()
        ElseIf server_selected.Count > 1 Then
            Dim infobox As New infobox
            infobox.info_message.Text = "Multiple Servers Selected"
            infobox.ShowDialog()
        Else
            Dim myitem As ListViewItem = server_selected.Item(0)
            bByte(0) = &H5C 'First 8 byte of the challenge message are constant
            bByte(1) = &H73
            bByte(2) = &H74
            bByte(3) = &H61
            bByte(4) = &H74
            bByte(5) = &H75
            bByte(6) = &H73
            bByte(7) = &H5C
            Dim port As Integer = CInt(myitem.SubItems(1).Text)
            Dim pServer As IPAddress = Parse(myitem.SubItems(3).Text)
            Dim epsServer As IPEndPoint
            Dim sServer As Socket = New Socket(System.Net.Sockets.AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
            epsServer = New IPEndPoint(pServer, port)
            sServer.Connect(epsServer)
            sServer.Send(bByte, 0, bByte.Length, SocketFlags.None)
            Dim elapsed As Integer = 0
            Dim counter As Integer = 0
            Do While sServer.Available = 0 And elapsed < server_timeout
                Thread.Sleep(server_check_interval)
                elapsed = elapsed + server_check_interval
                counter = counter + 1
            Loop
            If sServer.Available = 0 Then
                'No reply, so the socket is only closed
                sServer.Close()
            Else
                Dim bChallenge(sServer.Available) As Byte ' Make empty byte
                Dim socket_error As Exception
                Try
                    sServer.Receive(bChallenge, 0, sServer.Available, SocketFlags.None)
                Catch socket_error
                    sServer.Close()
                    Exit Sub
                End Try
                sServer.Close()
                Dim bChallenge2(bChallenge.Length) As Byte 'Make 2nd byte that is populated with only the challenge
                Dim counter1 As Integer = 0
                Dim counter2 As Integer = 0
                Do While counter2 < bChallenge.Length AndAlso bChallenge(counter2) <> &H6F 'Locates one of the constant bytes between the initial 8 and the challenge
                    counter2 = counter2 + 1
                Loop
                If counter2 >= bChallenge.Length Then
                    Exit Sub
                End If
                Do While counter2 < bChallenge.Length
                    If bChallenge(counter2) > 0 Then
                        bChallenge2(counter1) = bChallenge(counter2)
                        counter1 = counter1 + 1
                    End If
                    counter2 = counter2 + 1
                Loop
                Dim challenge As String
                challenge = System.Text.Encoding.ASCII.GetString(bChallenge2)
                Dim si_info As String = Trim(challenge) & "\"
                Dim serverinfo As New serverinfo
                serverinfo.si_ip.Text = myitem.SubItems(3).Text & ":" & myitem.SubItems(2).Text
                serverinfo.si_name.Text = GetInfo("hostname", si_info)
                serverinfo.si_gamever.Text = "Version: " & GetInfo("gamever", si_info)
                Dim mapname As String = GetInfo("mapname", si_info)
                Dim bf2_map_name As String = StrConv(mapname.Replace("_", " "), VbStrConv.ProperCase)
                serverinfo.si_map.Text = bf2_map_name
                serverinfo.si_map_size.Text = GetInfo("mapsize", si_info)
                serverinfo.si_players.Text = GetInfo("numplayers", si_info) & "/" & GetInfo("maxplayers", si_info)
                serverinfo.si_roundpermap.Text = GetInfo("roundtime", si_info)
                serverinfo.si_ticketratio.Text = GetInfo("bf2_ticketratio", si_info)
                ' The whole number before any decimal point.
                serverinfo.si_teamratio.Text = Mid(GetInfo("bf2_teamratio", si_info), 1, InStr(GetInfo("bf2_teamratio", si_info) & ".", ".", CompareMethod.Binary) - 1)
                serverinfo.si_spawntime.Text = Mid(GetInfo("bf2_spawntime", si_info), 1, InStr(GetInfo("bf2_spawntime", si_info) & ".", ".", CompareMethod.Binary) - 1)
                If GetInfo("numplayers", si_info) = GetInfo("maxplayers", si_info) Then
                    serverinfo.button_action.Text = "Get In Line"
                End If
                serverinfo.si_os.Text = GetInfo("bf2_os", si_info)
                If GetInfo("bf2_os", si_info) = "win32" Then
                    serverinfo.si_os.Text = "Windows"
                Else
                    serverinfo.si_os.Text = "Linux"
                End If
                If GetInfo("gametype", si_info) = "gpm_cq" Then
                    serverinfo.si_gametype.Text = "Conquest"
                End If
                If GetInfo("timelimit", si_info) = "0" Then
                    serverinfo.si_timelimit.Text = "None"
                Else
                    serverinfo.si_timelimit.Text = GetInfo("timelimit", si_info)
                End If
                If GetInfo("bf2_ranked", si_info) = "1" Then
                    serverinfo.si_ranked_pb.Image = shared_images.Images.Item(3)
                Else
                    serverinfo.si_ranked_pb.Image = shared_images.Images.Item(4)
                End If
                If GetInfo("bf2_dedicated", si_info) = "1" Then
                    serverinfo.si_dedicated_pb.Image = shared_images.Images.Item(3)
                Else
                    serverinfo.si_dedicated_pb.Image = shared_images.Images.Item(4)
                End If
                If GetInfo("bf2_password", si_info) = "1" Then
                    serverinfo.si_password_pb.Image = shared_images.Images.Item(3)
                Else
                    serverinfo.si_password_pb.Image = shared_images.Images.Item(4)
                End If
                If GetInfo("bf2_anticheat", si_info) = "1" Then
                    serverinfo.si_anticheat_pb.Image = shared_images.Images.Item(3)
                Else
                    serverinfo.si_anticheat_pb.Image = shared_images.Images.Item(4)
                End If
                If GetInfo("bf2_voip", si_info) = "1" Then
                    serverinfo.si_voip_pb.Image = shared_images.Images.Item(3)
                Else
                    serverinfo.si_voip_pb.Image = shared_images.Images.Item(4)
                End If
                If GetInfo("bf2_autobalanced", si_info) = "1" Then
                    serverinfo.si_autobalance_pb.Image = shared_images.Images.Item(3)
                Else
                    serverinfo.si_autobalance_pb.Image = shared_images.Images.Item(4)
                End If
                If GetInfo("bf2_friendlyfire", si_info) = "1" Then
                    serverinfo.si_ff_pb.Image = shared_images.Images.Item(3)
                Else
                    serverinfo.si_ff_pb.Image = shared_images.Images.Item(4)
                End If
                If GetInfo("bf2_pure", si_info) = "1" Then
                    serverinfo.si_pure_pb.Image = shared_images.Images.Item(3)
                Else
                    serverinfo.si_pure_pb.Image = shared_images.Images.Item(4)
                End If
                If GetInfo("bf2_unlocks", si_info) = "1" Then
                    serverinfo.si_unlocks_pb.Image = shared_images.Images.Item(3)
                Else
                    serverinfo.si_unlocks_pb.Image = shared_images.Images.Item(4)
                End If
                If GetInfo("bf2_autorec", si_info) = "1" Then
                    serverinfo.si_battlerecorder_pb.Image = shared_images.Images.Item(3)
                Else
                    serverinfo.si_battlerecorder_pb.Image = shared_images.Images.Item(4)
                End If
                Dim player_count As Integer = 0
                Try
                    player_count = CInt(GetInfo("numplayers", si_info))
                Catch count_error As InvalidCastException
                    player_count = 0
                Catch count_error As OverflowException
                    player_count = 0
                End Try
                For i As Integer = 0 To player_count - 1
                    If InStr(si_info, "player_" & i & "\", CompareMethod.Binary) = 0 Then
                        Exit For
                    End If
                    If InStr(GetInfo("hostname", si_info), GetInfo("player_" & i, si_info)) <= 1 Then
                        serverinfo.si_playerlist.Items.Add(GetInfo("player_" & i, si_info))
                    End If
                Next
                Select Case bf2_map_name & GetInfo("mapsize", si_info)
                Case "Dalian Plant16"
                    serverinfo.map_preview_pic.Image = map_previews.Images(0)
                Case "Dalian Plant32"
                    serverinfo.map_preview_pic.Image = map_previews.Images(1)
                Case "Dalian Plant64"
                    serverinfo.map_preview_pic.Image = map_previews.Images(2)
                Case "Daqing Oilfields16"
                    serverinfo.map_preview_pic.Image = map_previews.Images(3)
                Case "Daqing Oilfields32"
                    serverinfo.map_preview_pic.Image = map_previews.Images(4)
                Case "Daqing Oilfields64"
                    serverinfo.map_preview_pic.Image = map_previews.Images(5)
                Case "Dragon Valley16"
                    serverinfo.map_preview_pic.Image = map_previews.Images(6)
                Case "Dragon Valley32"
                    serverinfo.map_preview_pic.Image = map_previews.Images(7)
                Case "Dragon Valley64"
                    serverinfo.map_preview_pic.Image = map_previews.Images(8)
                Case "Fushe Pass16"
                    serverinfo.map_preview_pic.Image = map_previews.Images(9)
                Case "Fushe Pass32"
                    serverinfo.map_preview_pic.Image = map_previews.Images(10)
                Case "Fushe Pass64"
                    serverinfo.map_preview_pic.Image = map_previews.Images(11)
                Case "Gulf Of Oman16"
                    serverinfo.map_preview_pic.Image = map_previews.Images(12)
                Case "Gulf Of Oman32"
                    serverinfo.map_preview_pic.Image = map_previews.Images(13)
                Case "Gulf Of Oman64"
                    serverinfo.map_preview_pic.Image = map_previews.Images(14)
                Case "Kubra Dam16"
                    serverinfo.map_preview_pic.Image = map_previews.Images(15)
                Case "Kubra Dam32"
                    serverinfo.map_preview_pic.Image = map_previews.Images(16)
                Case "Kubra Dam64"
                    serverinfo.map_preview_pic.Image = map_previews.Images(17)
                Case "Mashtuur City16"
                    serverinfo.map_preview_pic.Image = map_previews.Images(18)
                Case "Mashtuur City32"
                    serverinfo.map_preview_pic.Image = map_previews.Images(19)
                Case "Mashtuur City64"
                    serverinfo.map_preview_pic.Image = map_previews.Images(20)
                Case "Operation Clean Sweep16"
                    serverinfo.map_preview_pic.Image = map_previews.Images(21)
                Case "Operation Clean Sweep32"
                    serverinfo.map_preview_pic.Image = map_previews.Images(22)
                Case "Operation Clean Sweep64"
                    serverinfo.map_preview_pic.Image = map_previews.Images(23)
                Case "Sharqi Peninsula16"
                    serverinfo.map_preview_pic.Image = map_previews.Images(24)
                Case "Sharqi Peninsula32"
                    serverinfo.map_preview_pic.Image = map_previews.Images(25)
                Case "Sharqi Peninsula64"
                    serverinfo.map_preview_pic.Image = map_previews.Images(26)
                Case "Songhua Stalemate16"
                    serverinfo.map_preview_pic.Image = map_previews.Images(27)
                Case "Songhua Stalemate32"
                    serverinfo.map_preview_pic.Image = map_previews.Images(28)
                Case "Songhua Stalemate64"
                    serverinfo.map_preview_pic.Image = map_previews.Images(29)
                Case "Strike At Karkand16"
                    serverinfo.map_preview_pic.Image = map_previews.Images(30)
                Case "Strike At Karkand32"
                    serverinfo.map_preview_pic.Image = map_previews.Images(31)
                Case "Strike At Karkand64"
                    serverinfo.map_preview_pic.Image = map_previews.Images(32)
                Case "Zatar Wetlands16"
                    serverinfo.map_preview_pic.Image = map_previews.Images(33)
                Case "Zatar Wetlands32"
                    serverinfo.map_preview_pic.Image = map_previews.Images(34)
                Case "Zatar Wetlands64"
                    serverinfo.map_preview_pic.Image = map_previews.Images(35)
                End Select
                Dim buttonpressed As String = serverinfo.ShowDialog()
                If buttonpressed = DialogResult.Yes Then
                    If GetInfo("numplayers", si_info) = GetInfo("maxplayers", si_info) Then
                        procedure_running = "br"
                        BusyRedial = New Thread(AddressOf BusyRedialSub)
                        BusyRedial.Start()
                    Else
                        launch_game()
                    End If
                End If

            End If
        End If
    End Sub

    Public Function GetInfo(ByVal label As String, ByVal si_info As String)
        label = label & "\"
        Dim info As String = si_info
        ' The value runs to the end of si_info, whose last "\" the caller appends, then is cut at
        ' its first "\".
        info = Mid(si_info, InStr(si_info, label, CompareMethod.Binary) + Len(label), Len(si_info) - (InStr(si_info, label, CompareMethod.Binary) + Len(label)) + 1)
        info = Mid(info, 1, InStr(info, "\", CompareMethod.Binary) - 1)
        Return info
    End Function

    Private Sub p_favs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p_favs.Click
        If qf_favs.Text = "e" Then
            p_favs.Image = shared_images.Images.Item(3)
            qf_favs.Text = "t"
        ElseIf qf_favs.Text = "t" Then
            p_favs.Image = shared_images.Images.Item(4)
            qf_favs.Text = "c"
        Else
            p_favs.Image = shared_images.Images.Item(2)
            qf_favs.Text = "e"
        End If
    End Sub

    Private Sub save_options_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save_options.Click
        Dim file As System.IO.StreamWriter
        file = System.IO.File.CreateText(application_path & "options.txt")
        file.WriteLine("Battlefield Browser System File - Do Not Edit")
        If custom_launch_paramaters.Text <> "" Then
            file.WriteLine(custom_launch_paramaters.Text)
        Else
            file.WriteLine("")
        End If
        file.WriteLine(dp_c.Text)
        file.WriteLine(do_c.Text)
        file.WriteLine(dv_c.Text)
        file.WriteLine(fp_c.Text)
        file.WriteLine(goa_c.Text)
        file.WriteLine(kd_c.Text)
        file.WriteLine(mc_c.Text)
        file.WriteLine(ocs_c.Text)
        file.WriteLine(sp_c.Text)
        file.WriteLine(ss_c.Text)
        file.WriteLine(sak_c.Text)
        file.WriteLine(zw_c.Text)
        file.Close()
    End Sub

    Private Sub filters_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filters_save.Click
        Dim filters_text As String
        filters_text = Microsoft.VisualBasic.Right(filters_set.Text, 1)

        filters_text = filters_text & qf_bf2_ranked.Text & qf_bf2_autorec.Text & qf_bf2_voip.Text & qf_bf2_anticheat.Text & qf_bf2_globalunlocks.Text

        filters_text = filters_text & qf_bf2_pure.Text & qf_bf2_password.Text & qf_empty.Text & qf_autobalance.Text & qf_friendlyfire.Text & qf_favs.Text

        filters_text = filters_text & o_players.Text & o_maxplayers.Text & o_freespots.Text & fs_t.Text & st.Text & mt.Text & lt.Text

        filters_text = filters_text & "beg_sf" & server_filter.Text & "end_sf"

        filters_text = filters_text & "beg_m" & f_maps.Text & "end_m"

        filters_text = filters_text & "beg_p" & fs_p.Text & "end_p"

        filters_text = filters_text & "beg_np" & n_players.Text & "end_np"

        filters_text = filters_text & "beg_mp" & n_maxplayers.Text & "end_mp"

        filters_text = filters_text & "beg_fs" & n_freespots.Text & "end_fs"

        filters_array(CInt(Microsoft.VisualBasic.Right(filters_set.Text, 1))) = filters_text
        Dim counter As Integer = 0
        Dim file As System.IO.StreamWriter
        file = System.IO.File.CreateText(application_path & "filters.txt")
        For Each oneline As String In filters_array
            If Len(oneline) > 1 Then
                file.WriteLine(oneline)
            Else
                file.WriteLine(counter)
            End If
            If Len(filters_array(counter)) < 1 Then
                filters_array(counter) = CStr(counter)
            End If
            counter = counter + 1
        Next
        file.Close()

    End Sub

End Class
