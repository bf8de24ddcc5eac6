Imports System.IO
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While a scan runs only Stop is available; the list's own buttons wait for the last worker.
    ''' </summary>
    Private Sub disable_all_buttons()
        Launch.Enabled = False
        refresh_list.Enabled = False
        refresh_selected.Enabled = False
        busy_redial.Enabled = False
        stop_button.Enabled = True
    End Sub

    Private Sub enable_all_buttons()
        Launch.Enabled = True
        refresh_list.Enabled = True
        refresh_selected.Enabled = True
        busy_redial.Enabled = True
        stop_button.Enabled = False
    End Sub

    ''' <summary>
    ''' Builds array_of_servers from the list that list_requested names ("a" all, "p" populated,
    ''' "b" full, "f" favourites), clears the list and starts the query workers on it.
    ''' </summary>
    Sub ScanSub()
        Dim list_of_servers As String
        Dim server_count As Integer = 0

        listview1.Invoke(New MethodInvoker(Sub() scanning_status.Text = "Retrieving Server List"))
        ReDim array_of_servers(9999)

        If list_requested = "f" Then
            For Each favourite As String In favs_array
                If favourite <> "" Then
                    array_of_servers(server_count) = favourite
                    server_count = server_count + 1
                End If
            Next
        Else
            Dim command_line As String = " -N battlefield2 -o 1"
            If list_requested = "p" Then command_line = command_line & " -f " & Chr(34) & "(numplayers > 0)" & Chr(34)
            If list_requested = "b" Then command_line = command_line & " -f " & Chr(34) & "(numplayers = maxplayers)" & Chr(34)

            ' Run in the application folder and wait, so battlefield2.gsl is complete when read.
            ChDir(application_path)
            Shell(application_path & "gslist.exe" & command_line, AppWinStyle.Hide, True)

            Dim gsl_reader As New StreamReader(application_path & "battlefield2.gsl")
            list_of_servers = gsl_reader.ReadLine()
            Do Until list_of_servers Is Nothing
                If list_of_servers <> "" Then
                    array_of_servers(server_count) = list_of_servers
                    server_count = server_count + 1
                End If
                list_of_servers = gsl_reader.ReadLine()
            Loop
            gsl_reader.Close()
        End If

        ' Keeps count+1 slots with the last one empty, matching the loop bound in ReceiveMessages.
        ReDim Preserve array_of_servers(server_count)
        array_of_servers_count = 0
        ' Cleared on the window's thread, which paints the rows by index.
        listview1.Invoke(New MethodInvoker(AddressOf listview1.Items.Clear))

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

        For i = total_query_threads To 1 Step -1
            ThreadQuery = New Thread(AddressOf ReceiveMessages)
            ThreadQuery.Start()
        Next
    End Sub

    ''' <summary>
    ''' Get In Line: re-queries the selected rows round after round until ReceiveMessages finds one
    ''' with a free slot and sets stop_selected, or Stop is pressed.
    ''' </summary>
    Sub BusyRedialSub()
        If listview1.SelectedItems.Count = 0 Then
            Dim infobox As New infobox
            infobox.info_message.Text = "No Servers Selected"
            infobox.ShowDialog()
            infobox.Dispose()
            Exit Sub
        End If

        stop_selected = False
        listview1.Invoke(New MethodInvoker(AddressOf disable_all_buttons))
        Do
            query_threads_finished = 0
            ReDim array_of_servers(9999)
            array_of_servers_count = 0
            ' The selected rows are taken and removed on the window's thread, which paints them by index.
            listview1.Invoke(New MethodInvoker(Sub()
                                                   Dim selected(listview1.SelectedItems.Count - 1) As ListViewItem
                                                   listview1.SelectedItems.CopyTo(selected, 0)
                                                   For Each listview_items As ListViewItem In selected
                                                       array_of_servers(array_of_servers_count) = listview_items.SubItems(3).Text & ":" & listview_items.SubItems(1).Text
                                                       array_of_servers_count = array_of_servers_count + 1
                                                       listview_items.Remove()
                                                   Next
                                               End Sub))
            ReDim Preserve array_of_servers(array_of_servers_count)
            array_of_servers_count = 0

            For i = total_query_threads To 1 Step -1
                ThreadQuery = New Thread(AddressOf ReceiveMessages)
                ThreadQuery.Start()
            Next

            Do While query_threads_finished < total_query_threads
                Thread.Sleep(server_check_interval)
            Loop
            If stop_selected = False Then
                ' The last worker has restored the buttons; Stop stays available through the pause.
                listview1.Invoke(New MethodInvoker(AddressOf disable_all_buttons))
                Thread.Sleep(server_timeout)
            End If
        Loop While stop_selected = False
        listview1.Invoke(New MethodInvoker(AddressOf enable_all_buttons))
    End Sub

    ''' <summary>
    ''' Rewrites favs.txt from favs_array, one entry a line with empty slots skipped, and rebuilds
    ''' favs_array_string from the entries written so the two match.
    ''' </summary>
    Private Sub write_favs()
        favs_array_string = ""
        Dim favs_writer As StreamWriter = File.CreateText(application_path & "favs.txt")
        For Each favourite As String In favs_array
            If favourite <> "" Then
                favs_writer.WriteLine(favourite)
                favs_array_string = favs_array_string & favourite
            End If
        Next
        favs_writer.Close()
    End Sub

    ''' <summary>
    ''' Add To Favourites: each selected row's address and query port, as the other favourite checks
    ''' match them.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        For Each listview_items As ListViewItem In listview1.SelectedItems
            Dim server_string As String = listview_items.SubItems(3).Text & ":" & listview_items.SubItems(1).Text
            If Array.IndexOf(favs_array, server_string) < 0 Then
                favs_array_count = favs_array_count + 1
                favs_array(favs_array_count) = server_string
                favs_array_string = favs_array_string & server_string
            End If
            listview_items.ForeColor = Color.Green
        Next
        write_favs()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        For Each listview_items As ListViewItem In listview1.SelectedItems
            Dim server_string As String = listview_items.SubItems(3).Text & ":" & listview_items.SubItems(1).Text
            For i = 0 To favs_array.Length - 1
                If favs_array(i) = server_string Then favs_array(i) = ""
            Next
            listview_items.ForeColor = listview1.ForeColor
        Next
        write_favs()
    End Sub

End Class
