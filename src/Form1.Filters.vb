Imports System.IO
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub apply_filters_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles apply_filters.Click

        'Goes through each server and deletes it if it does not meet filter requirements
        Dim collection(listview1.Items.Count - 1) As ListViewItem                              ' A copy of the items, so removing one doesn't skip the next
        listview1.Items.CopyTo(collection, 0)
        listview1.BeginUpdate()                                                                ' Start updating the listview
        Dim i As ListViewItem                                                                  ' Declares some local variables
        Dim servers_removed As Integer
        Dim server_map As String
        Dim column As Integer
        Dim max_players As Integer
        Dim num_players As Integer
        servers_removed = 0
        maps_l = ""
        maps_o = ""

        'Sets up two strings to hold all the liked / disliked maps
        If dp_c.Text = "l" Then maps_l += "dalian_plant"
        If dp_c.Text = "o" Then maps_o += "dalian_plant"
        If do_c.Text = "l" Then maps_l += "daqing_oilfields"
        If do_c.Text = "o" Then maps_o += "daqing_oilfields"
        If dv_c.Text = "l" Then maps_l += "dragon_valley"
        If dv_c.Text = "o" Then maps_o += "dragon_valley"
        If fp_c.Text = "l" Then maps_l += "fushe_pass"
        If fp_c.Text = "o" Then maps_o += "fushe_pass"
        If goa_c.Text = "l" Then maps_l += "gulf_of_oman"
        If goa_c.Text = "o" Then maps_o += "gulf_of_oman"
        If kd_c.Text = "l" Then maps_l += "kubra_dam"
        If kd_c.Text = "o" Then maps_o += "kubra_dam"
        If mc_c.Text = "l" Then maps_l += "mashtuur_city"
        If mc_c.Text = "o" Then maps_o += "mashtuur_city"
        If ocs_c.Text = "l" Then maps_l += "operation_clean_sweep"
        If ocs_c.Text = "o" Then maps_o += "operation_clean_sweep"
        If sp_c.Text = "l" Then maps_l += "sharqi_peninsula"
        If sp_c.Text = "o" Then maps_o += "sharqi_peninsula"
        If ss_c.Text = "l" Then maps_l += "songhua_stalemate"
        If ss_c.Text = "o" Then maps_o += "songhua_stalemate"
        If sak_c.Text = "l" Then maps_l += "strike_at_karkand"
        If sak_c.Text = "o" Then maps_o += "strike_at_karkand"
        If zw_c.Text = "l" Then maps_l += "zatar_wetlands"
        If zw_c.Text = "o" Then maps_o += "zatar_wetlands"

        For Each i In collection                                                               ' Goes through servers one by one in the listview
            If i.SubItems(13).Text <> "" Then

                If (qf_bf2_ranked.Text <> "t" Or i.SubItems(4).Text <> "") And (qf_bf2_ranked.Text <> "c" Or i.SubItems(4).Text <> servers_options_icon) Then
                    If (qf_bf2_autorec.Text <> "t" Or i.SubItems(5).Text <> "") And (qf_bf2_autorec.Text <> "c" Or i.SubItems(5).Text <> servers_options_icon) Then
                        If (qf_bf2_voip.Text <> "t" Or i.SubItems(6).Text <> "") And (qf_bf2_voip.Text <> "c" Or i.SubItems(6).Text <> servers_options_icon) Then
                            If (qf_bf2_anticheat.Text <> "t" Or i.SubItems(7).Text <> "") And (qf_bf2_anticheat.Text <> "c" Or i.SubItems(7).Text <> servers_options_icon) Then
                                If (qf_bf2_globalunlocks.Text <> "t" Or i.SubItems(8).Text <> "") And (qf_bf2_globalunlocks.Text <> "c" Or i.SubItems(8).Text <> servers_options_icon) Then
                                    If (qf_bf2_pure.Text <> "t" Or i.SubItems(9).Text <> "") And (qf_bf2_pure.Text <> "c" Or i.SubItems(9).Text <> servers_options_icon) Then
                                        If (qf_bf2_password.Text <> "t" Or i.SubItems(10).Text <> "") And (qf_bf2_password.Text <> "c" Or i.SubItems(10).Text <> servers_options_icon) Then
                                            If (qf_autobalance.Text <> "t" Or i.SubItems(11).Text <> "") And (qf_autobalance.Text <> "c" Or i.SubItems(11).Text <> servers_options_icon) Then
                                                If (qf_friendlyfire.Text <> "t" Or i.SubItems(12).Text <> "") And (qf_friendlyfire.Text <> "c" Or i.SubItems(12).Text <> servers_options_icon) Then
                                                    If (qf_empty.Text <> "t" Or Strings.Left(i.SubItems(17).Text, 1) = "0") And (qf_empty.Text <> "c" Or Strings.Left(i.SubItems(17).Text, 1) <> "0") Then

                                                        If (qf_favs.Text = "t" And i.ForeColor.Equals(Color.Green) = False) = False Then
                                                            If (qf_favs.Text = "c" And i.ForeColor.Equals(Color.Green) = True) = False Then

                                                                If (server_filter.Text <> "" And fs_t.Text <> "e") Then
                                                                    If (fs_t.Text = "t" And InStr(LCase(i.SubItems(14).Text), LCase(server_filter.Text)) = 0) Then GoTo servergone
                                                                    If (fs_t.Text = "c" And InStr(LCase(i.SubItems(14).Text), LCase(server_filter.Text)) > 0) Then GoTo servergone
                                                                End If

                                                                ' Skip servers with more players than player spots selected in filters, if filter for free spots is enabled
                                                                If fs_p.Text <> "" Then
                                                                    Try
                                                                        If CInt(i.SubItems(15).Text) > CInt(fs_p.Text) Then GoTo servergone
                                                                    Catch
                                                                    End Try
                                                                End If

                                                                ' If the server didn't need to go, first figure out if maps is appropriate
                                                                server_map = i.SubItems(16).Text
                                                                server_map = StrConv(server_map.Replace(" ", "_"), VbStrConv.Lowercase)              ' Server maps
                                                                Select Case f_maps.Text                                                         ' We need to check now if map is appropriate, this if statement is decided by the map setting in the filters
                                                                    Case "Likes Only"                                                           ' We need to see if the server map is in the liked maps list
                                                                        If InStr(maps_l, server_map) > 0 Then
                                                                            ' We keep the server, so nothing.
                                                                        Else
                                                                            GoTo servergone
                                                                        End If
                                                                    Case "No Dislikes"
                                                                        If InStr(maps_l & maps_o, server_map) > 0 Then                          ' We need to see if the server map is in the liked or disliked maps list
                                                                            ' We keep the server, so nothing. 
                                                                        Else
                                                                            GoTo servergone
                                                                        End If
                                                                    Case "All"
                                                                        ' We keep the server, so nothing.
                                                                    Case Else
                                                                        If server_map = StrConv(f_maps.Text.Replace(" ", "_"), VbStrConv.Lowercase) Then
                                                                            ' We keep the server, so nothing.
                                                                        Else
                                                                            GoTo servergone
                                                                        End If
                                                                End Select 'Done with map part of filter

                                                                ' Now filter by team size, if enabled
                                                                If (st.Text = "c" And i.SubItems(18).Text = "Small") = False Then
                                                                    If (mt.Text = "c" And i.SubItems(18).Text = "Medium") = False Then
                                                                        If (lt.Text = "c" And i.SubItems(18).Text = "Large") = False Then

                                                                            ' Now filter by the minimum/max players and free spots. This is trickier as it involves using maths to interpret what's in the player count subitem and then figuring out if a server with that many players and free spots should be allowed to stay in the list


                                                                            num_players = CInt(Strings.Left(i.SubItems(17).Text, (InStr(i.SubItems(17).Text, "/") - 1)))                          ' Convert player count subitem into a number
                                                                            max_players = CInt(Strings.Right(i.SubItems(17).Text, Len(i.SubItems(17).Text) - (InStr(i.SubItems(17).Text, "/"))))
                                                                            If (o_players.Text <> "t" Or CInt(n_players.Text) + 1 <= CInt(Strings.Left(i.SubItems(17).Text, InStr(i.SubItems(17).Text, "/") - 1))) Then
                                                                                If (o_players.Text <> "c" Or CInt(n_players.Text) > CInt(Strings.Left(i.SubItems(17).Text, InStr(i.SubItems(17).Text, "/") - 1))) Then
                                                                                    If (o_maxplayers.Text <> "t" Or CInt(n_maxplayers.Text) + 1 <= CInt(Strings.Right(i.SubItems(17).Text, Len(i.SubItems(17).Text) - (InStr(i.SubItems(17).Text, "/"))))) Then
                                                                                        If (o_maxplayers.Text <> "c" Or CInt(n_maxplayers.Text) > CInt(Strings.Right(i.SubItems(17).Text, Len(i.SubItems(17).Text) - (InStr(i.SubItems(17).Text, "/"))))) Then
                                                                                            If (o_freespots.Text <> "c" Or max_players - num_players <= CInt(n_freespots.Text)) Then
                                                                                                If (o_freespots.Text <> "t" Or max_players - num_players > CInt(n_freespots.Text)) Then

                                                                                                    ' THE SERVER HAS PASSED ALL THE FILTERS
                                                                                                    Continue For                                                    ' Server has passed all filters, so do not remove it from the listview. This was easier than re-writing all the 'if's
                                                                                                    ' Flip everything else around using 'not'

                                                                                                End If
                                                                                            End If
                                                                                        End If
                                                                                    End If
                                                                                End If
                                                                            End If
                                                                        End If
                                                                    End If
                                                                End If

                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

servergone:                                                                                    ' Server has not passed all the filters, so delete it from the listview
                column = 0                                                                     ' Used in the array loop as a counter to decide the current column we're working on
                servers_removed += 1                                                           ' Count number of servers removed

                filtered_servers_array_count += 1                                              ' Increase filtered servers array
                filtered_servers_array(filtered_servers_array_count, column) = i.Text          ' Add first subitem
                column += 1                                                                    ' Counts column number
                Do Until column = 20                                                           ' Add remaining subitems
                    filtered_servers_array(filtered_servers_array_count, column) = i.SubItems(column).Text
                    column += 1
                Loop

                i.Remove()
            End If
        Next                                                                                   ' Next server

        If servers_removed > 0 Then
            filtered_servers_array_count += 1
            filtered_servers_array(filtered_servers_array_count, 0) = "eosmarker"
            undo_filters.Enabled = True                                                   ' The ability to undo the operation is made available
            reset_filters.Enabled = True                                                  ' The ability to undo the operation is made available
        End If

        listview1.EndUpdate()                                                                  ' Done
    End Sub


    Private Sub reset_filters_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reset_filters.Click
        ' The reset runs on the window's thread, which owns the list, label and buttons it changes.
        ResetFiltersThread = New Thread(Sub() listview1.Invoke(New MethodInvoker(AddressOf ResetFilters)))
        ResetFiltersThread.Start()
    End Sub

    Public Sub ResetFilters()
        Dim item_text As String
        Dim restored_item As ListViewItem
        Dim column As Integer

        listview1.BeginUpdate()

        scanning_status.Text = "Clearing All Filters - Please Wait"

        'Take the first server in the array from the last filter and replace it with an empty string
        For column = 0 To 20
            filtered_servers_array(filtered_servers_array_count, column) = ""
        Next

        'Go back to the previous filter
        filtered_servers_array_count -= 1

        'Loop until there are not any servers left in the filtered servers array
        Do While filtered_servers_array_count > 0

            column = 0                                                                  'Reset counter
            item_text = filtered_servers_array(filtered_servers_array_count, column)    'Get and store server IP as string
            restored_item = New ListViewItem(item_text, 0)                              'Make a new listviewitem out of it
            column += 1                                                                 'Get next column in subitem

            'Loop through the rest of the subitems, adding to the listviewitem until there are no subitems left
            Do Until column = 20
                restored_item.SubItems.Add(filtered_servers_array(filtered_servers_array_count, column))
                filtered_servers_array(filtered_servers_array_count, column) = ""
                column += 1
            Loop

            'Add the server
            If item_text <> "eosmarker" Then

                ' Server is in the favourites file
                If Array.IndexOf(favs_array, restored_item.SubItems.Item(3).Text & ":" & restored_item.SubItems.Item(1).Text) >= 0 Then restored_item.ForeColor = Color.Green

                listview1.Items.AddRange(New ListViewItem() {restored_item})

            End If

            'Minus one from the filter array as we've just used most recent filter and prepare for next loop
            filtered_servers_array_count -= 1

        Loop

        undo_filters.Enabled = False
        reset_filters.Enabled = False
        listview1.EndUpdate()

        scanning_status.Text = "Idle"

    End Sub


    Private Sub s_p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s_p.Click

        'Sets team size for filters
        If st.Text = "t" Then
            st.Text = "c"
            s_p.Image = small_imagelist.Images(1)
        Else
            st.Text = "t"
            s_p.Image = small_imagelist.Images(0)
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim new_item As ListViewItem
        new_item.SubItems.Add("")
        listview1.Items.Add("")
        new_item.ImageIndex = 6
    End Sub

    Private Sub mo_b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mo_b.Click

        'Sub saves map options to options file

        Dim options_writer As IO.StreamWriter
        options_writer = File.CreateText(application_path & "options.txt")
        options_writer.WriteLine("Battlefield Browser System File - Do Not Edit")
        If custom_launch_paramaters.Text <> "" Then
            options_writer.WriteLine(custom_launch_paramaters.Text)
        Else
            options_writer.WriteLine("")
        End If
        options_writer.WriteLine(dp_c.Text)
        options_writer.WriteLine(do_c.Text)
        options_writer.WriteLine(dv_c.Text)
        options_writer.WriteLine(fp_c.Text)
        options_writer.WriteLine(goa_c.Text)
        options_writer.WriteLine(kd_c.Text)
        options_writer.WriteLine(mc_c.Text)
        options_writer.WriteLine(ocs_c.Text)
        options_writer.WriteLine(sp_c.Text)
        options_writer.WriteLine(ss_c.Text)
        options_writer.WriteLine(sak_c.Text)
        options_writer.WriteLine(zw_c.Text)
        options_writer.Close()

        mo_b.Image = shared_images.Images(1)
        mo_o.Image = shared_images.Images(0)
        m_t.Text = "b"

        p_browser.Visible = True
        p_options.Visible = False
    End Sub

    Private Sub mo_o_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mo_o.Click

        'Takes you to the options section of the options panel

        mo_o.Image = shared_images.Images(1)
        mo_b.Image = shared_images.Images(0)
        m_t.Text = "o"

        p_browser.Visible = False
        p_options.Visible = True
    End Sub

    Private Sub p_st_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p_st.Click
        'sets up the server terms filter image
        If fs_t.Text = "e" Then
            p_st.Image = shared_images.Images(3)
            fs_t.Text = "t"
        Else
            If fs_t.Text = "t" Then
                p_st.Image = shared_images.Images(4)
                fs_t.Text = "c"
            Else
                p_st.Image = shared_images.Images(2)
                fs_t.Text = "e"
            End If
        End If
    End Sub

    Private Sub m_p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p.Click

        If mt.Text = "t" Then
            mt.Text = "c"
            m_p.Image = small_imagelist.Images(1)
        Else
            mt.Text = "t"
            m_p.Image = small_imagelist.Images(0)
        End If

    End Sub

    Private Sub l_p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p.Click

        If lt.Text = "t" Then
            lt.Text = "c"
            l_p.Image = small_imagelist.Images(1)
        Else
            lt.Text = "t"
            l_p.Image = small_imagelist.Images(0)
        End If

    End Sub

    Private Sub p_pl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p_pl.Click
        'proccesses the players button

        'Displace the players button

        If o_players.Text = "e" Then
            p_pl.Image = shared_images.Images(3)
            o_players.Text = "t"
        Else
            If o_players.Text = "t" Then
                p_pl.Image = shared_images.Images(4)
                o_players.Text = "c"
            Else
                p_pl.Image = shared_images.Images(2)
                o_players.Text = "e"
            End If
        End If
    End Sub

    Private Sub p_mp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p_mp.Click
        'processes the max players button for server filters

        If o_maxplayers.Text = "e" Then
            p_mp.Image = shared_images.Images(3)
            o_maxplayers.Text = "t"
        Else
            If o_maxplayers.Text = "t" Then
                p_mp.Image = shared_images.Images(4)
                o_maxplayers.Text = "c"
            Else
                p_mp.Image = shared_images.Images(2)
                o_maxplayers.Text = "e"
            End If
        End If
    End Sub

    Private Sub p_fs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p_fs.Click

        If o_freespots.Text = "e" Then
            p_fs.Image = shared_images.Images(3)
            o_freespots.Text = "t"
        Else
            If o_freespots.Text = "t" Then
                p_fs.Image = shared_images.Images(4)
                o_freespots.Text = "c"
            Else
                p_fs.Image = shared_images.Images(2)
                o_freespots.Text = "e"
            End If
        End If
    End Sub

    Private Sub t_players_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_players.Scroll
        n_players.Text = CStr(t_players.Value)
    End Sub

    Private Sub t_maxplayers_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_maxplayers.Scroll
        n_maxplayers.Text = CStr(t_maxplayers.Value)
    End Sub

    Private Sub t_freespots_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_freespots.Scroll
        n_freespots.Text = CStr(t_freespots.Value)
    End Sub

    Private Sub scan_populated_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scan_populated.Click

        'Scan button opens dropdown menu

        disable_all_buttons()
        filters_group.Enabled = False
        retrieve_masters_group.Enabled = False
        list_requested = "p"
        query_threads_finished = 0
        procedure_running = "ra"
        returned_count = 0                                                                      ' This integer is the current number of servers returned.
        array_of_servers_count = 0
        listview1.View = View.Details
        undo_filters.Enabled = False
        reset_filters.Enabled = False
        filtered_servers_array_count = 0

        Scanner = New Thread(New ThreadStart(AddressOf ScanSub))
        Scanner.Start()                                         ' Starts Script
        all_servers_string = ""                                         ' String is used to filter in unique server IPs

        stop_selected = False                                   ' User clicked stop button
        array_of_servers_count = 0                              ' Count current number of servers waiting to be processed

    End Sub

    Private Sub scan_busy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scan_busy.Click

        'Scan button opens drop-down menu

        disable_all_buttons()
        filters_group.Enabled = False
        retrieve_masters_group.Enabled = False
        list_requested = "b"
        query_threads_finished = 0
        procedure_running = "ra"
        returned_count = 0                                                                      ' This integer is the current number of servers returned.
        array_of_servers_count = 0
        undo_filters.Enabled = False
        reset_filters.Enabled = False
        filtered_servers_array_count = 0
        listview1.View = View.Details
        Scanner = New Thread(New ThreadStart(AddressOf ScanSub))
        Scanner.Start()                                         ' Starts Script
        all_servers_string = ""                                         ' String is used to filter in unique server IPs

        stop_selected = False                                ' User clicked stop button
        array_of_servers_count = 0                              ' Count current number of servers waiting to be processed

    End Sub

    Private Sub maps_pic_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub update_files()

    End Sub

End Class
