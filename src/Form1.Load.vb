' Code-behind for the main form's start-up and several button handlers. On load it checks a remote
' status file, which can stop the program. It then fills shared fields from the local favourites,
' options and filters files. The shared filtered_servers_array is used as a stack: UndoLastFilter
' pops its rows back into listview1 until it reaches a marker row, and scan_favs_Click resets that
' stack before starting a background scan. Other handlers manage the buddy list, cycle the
' tri-state filter buttons and run the external list fetcher.
Imports System.Diagnostics
Imports System.IO
Imports System.Threading
Imports System.Text
Imports System.Net

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the typed name as a new buddy row with image index 0; empty text is ignored and
    ''' repeated names are added again.
    ''' </summary>
    Private Sub add_b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add_b.Click
        Dim buddy_item As ListViewItem
        If buddy_name.Text <> "" Then
            buddy_item = New ListViewItem(buddy_name.Text, 0)
            buds_listview.Items.Add(buddy_item)
        End If

    End Sub

    ''' <summary>
    ''' Removes every selected buddy row; nothing happens when no row is selected.
    ''' </summary>
    Private Sub remove_b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remove_b.Click

        Dim SelectedIndexes As ListView.SelectedListViewItemCollection
        SelectedIndexes = Me.buds_listview.SelectedItems

        Dim selecteditem As ListViewItem
        For Each selecteditem In SelectedIndexes
            selecteditem.Remove()
        Next

    End Sub

    Private Sub undo_filters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles undo_filters.Click
        ' The undo runs on the window's thread, which owns the list, label and buttons it changes, so
        ' two undos never change the stack and its count at once.
        UndoLastFilterThread = New Thread(Sub() listview1.Invoke(New MethodInvoker(AddressOf Me.UndoLastFilter)))
        UndoLastFilterThread.Start()
    End Sub

    ''' <summary>
    ''' Must run on the window's thread, since it changes the list, the status label and both filter
    ''' buttons.
    ''' </summary>
    Public Sub UndoLastFilter()
        listview1.BeginUpdate()

        scanning_status.Text = "Undoing last Filter Operation - Please Wait"

        Dim X As Integer

        ' The top row of the stack is blanked in columns 0 to 20 and then dropped by the decrement
        ' below, so the restore loop starts one row lower.
        For X = 0 To 20
            filtered_servers_array(filtered_servers_array_count, X) = ""
        Next X

        filtered_servers_array_count = filtered_servers_array_count - 1

        ' Pops rows until the nearest row whose column 0 is "eosmarker". Example: with the count
        ' at 5 and the marker at row 2, row 5 is blanked, rows 4 and 3 are restored, and the count
        ' stops at 2 with the marker row still in place.
        Do While filtered_servers_array(filtered_servers_array_count, 0) <> "eosmarker"

            Dim this_filter_entry As ListViewItem

            X = 0
            ' Column 0 becomes the item text and columns 1 to 19 become subitems. Only columns 1
            ' to 19 are blanked here, so column 0 of each restored row keeps its old value.
            this_filter_entry = New ListViewItem(CStr(filtered_servers_array(filtered_servers_array_count, X)), 0)

            For X = 1 To 19
                this_filter_entry.SubItems.Add(filtered_servers_array(filtered_servers_array_count, X))
                filtered_servers_array(filtered_servers_array_count, X) = ""
            Next X

            ' The favourite key is column 3, a colon, then column 1 ("x" and "y" give "x:y"). It
            ' must equal one of the favourites.
            If Array.IndexOf(favs_array, this_filter_entry.SubItems(3).Text & ":" & this_filter_entry.SubItems(1).Text) >= 0 Then
                this_filter_entry.ForeColor = Color.Green
            End If


            listview1.Items.AddRange(New ListViewItem() {this_filter_entry})
            filtered_servers_array_count = filtered_servers_array_count - 1


            ' Reaching row 0 means nothing is left to undo, so both filter buttons are disabled
            ' and the loop is left without checking row 0 for the marker.
            If filtered_servers_array_count = 0 Then
                undo_filters.Enabled = False
                reset_filters.Enabled = False
                GoTo escape
            End If

        Loop

escape:
        listview1.EndUpdate()

        scanning_status.Text = "Idle"

    End Sub

    Private Sub listview1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listview1.SelectedIndexChanged

    End Sub

    Private Sub open_web_page(ByVal address As String)
        If address Is Nothing Then Return
        address = address.Trim()
        Dim target As Uri = Nothing
        If Not Uri.TryCreate(address, UriKind.Absolute, target) OrElse (target.Scheme <> Uri.UriSchemeHttp AndAlso target.Scheme <> Uri.UriSchemeHttps) Then
            If Not Uri.TryCreate("http://" & address, UriKind.Absolute, target) Then Return
        End If
        Process.Start(target.AbsoluteUri)
    End Sub

    ''' <summary>
    ''' Start-up sequence: the remote version check, then favourites, options and filters, and
    ''' finally the default map and filter-set labels. Each local file step has its own error
    ''' handling, so a missing or broken file only skips that step.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The response is read line by line: the first line is the command, the second the
        ' message, and the third the address offered by the dialog.
        Dim vreq As HttpWebRequest = WebRequest.Create("http://www.updates.example//runchecks/v10.txt")
        vreq.KeepAlive = False
        Dim vres As HttpWebResponse
        Dim vreader As Object

        Try
            vres = vreq.GetResponse
            vreader = New StreamReader(vres.GetResponseStream, System.Text.Encoding.Default)


            Dim vfirstline As String
            vfirstline = vreader.readline

            ' "None" lets start-up continue. "Break" and "Update" show a dialog and then call
            ' Application.Exit. Any other first line is ignored.
            If vfirstline <> "None" Then

                If vfirstline = "Break" Then
                    Dim vbuild_break As New validation_failed
                    vbuild_break.Text = "Version Disabled"
                    vbuild_break.info_message.Text = vreader.readline
                    Dim vresulb As String = CStr(vbuild_break.ShowDialog)
                    ' The dialog result is compared with 6, the numeric value of DialogResult.Yes;
                    ' only Yes opens the address from the third line before the exit.
                    If vresulb = 6 Then
                        open_web_page(vreader.readline)
                        Application.Exit()
                    Else
                        Application.Exit()
                    End If
                End If

                If vfirstline = "Update" Then
                    Dim vversion_old As New validation_failed
                    vversion_old.Text = "Version Superceded"
                    vversion_old.info_message.Text = vreader.readline
                    vversion_old.validate_action.Text = "Get New version"
                    Dim vresulo As String = CStr(vversion_old.ShowDialog)
                    If vresulo = 6 Then
                        open_web_page(vreader.readline)
                        Application.Exit()
                    Else
                        Application.Exit()
                    End If
                End If

            End If

        Catch
            Dim vversion_read_failed As New validation_failed
            vversion_read_failed.Text = "Version Check Failed"
            vversion_read_failed.info_message.Text = "The version check did not complete sucessfully hence the Battlefield Browser cannot function. Please check your internet settings and try again"
            Dim vresult As String = CStr(vversion_read_failed.ShowDialog)
            If vresult = 6 Then
                Process.Start("www.updates.example")
                Application.Exit()
            Else
                Application.Exit()
            End If
        End Try

        Dim favs_reader As StreamReader
        Try
            favs_reader = New StreamReader(application_path & "favs.txt", System.Text.Encoding.Default)

            Dim favs_line As String
            ' A blank line is skipped. An empty file gives Nothing at once, which VB treats as
            ' equal to "", so nothing is stored.
            favs_line = favs_reader.ReadLine


            Do
                If favs_line <> "" Then
                    favs_array(favs_array_count) = favs_line
                    favs_array_count = favs_array_count + 1
                    ' Besides filling the array in file order, each favourite is appended to one
                    ' running string with no separator.
                    favs_array_string = favs_array_string & favs_line
                End If
                favs_line = favs_reader.ReadLine

            Loop Until favs_line Is Nothing
            favs_reader.Close()
        Catch

        End Try

        ' The count is lowered by one after loading, so three favourites leave it at 2, the index
        ' of the last entry. The decrement also runs when the file could not be read.
        favs_array_count = favs_array_count - 1

        'Now load config

        Dim options_reader As StreamReader
        Try
            options_reader = New StreamReader(application_path & "options.txt", System.Text.Encoding.Default)

            Dim options_line As String

            ' The first line of the options file is read and discarded. The second line, if not
            ' empty, becomes the custom launch parameters.
            options_line = options_reader.ReadLine

            options_line = options_reader.ReadLine
            If options_line <> "" Then
                custom_launch_paramaters.Text = options_line
            End If

            ' The next twelve lines each set one three-way selector, in a fixed order from dp to
            ' zw. "l" puts image 1 on the l button and image 0 on the o button, "d" does the same
            ' for the d button, and the matching _c label records the letter. Any other value
            ' leaves that selector as the designer set it.
            options_line = options_reader.ReadLine
            If options_line = "l" Then
                dp_l.Image = shared_images.Images.Item(1)
                dp_o.Image = shared_images.Images.Item(0)
                dp_c.Text = "l"
            End If
            If options_line = "d" Then
                dp_o.Image = shared_images.Images.Item(0)
                dp_d.Image = shared_images.Images.Item(1)
                dp_c.Text = "d"
            End If

            options_line = options_reader.ReadLine
            If options_line = "l" Then
                do_l.Image = shared_images.Images.Item(1)
                do_o.Image = shared_images.Images.Item(0)
                do_c.Text = "l"
            End If
            If options_line = "d" Then
                do_o.Image = shared_images.Images.Item(0)
                do_d.Image = shared_images.Images.Item(1)
                do_c.Text = "d"
            End If

            options_line = options_reader.ReadLine
            If options_line = "l" Then
                dv_l.Image = shared_images.Images.Item(1)
                dv_o.Image = shared_images.Images.Item(0)
                dv_c.Text = "l"
            End If
            If options_line = "d" Then
                dv_o.Image = shared_images.Images.Item(0)
                dv_d.Image = shared_images.Images.Item(1)
                dv_c.Text = "d"
            End If

            options_line = options_reader.ReadLine
            If options_line = "l" Then
                fp_l.Image = shared_images.Images.Item(1)
                fp_o.Image = shared_images.Images.Item(0)
                fp_c.Text = "l"
            End If
            If options_line = "d" Then
                fp_o.Image = shared_images.Images.Item(0)
                fp_d.Image = shared_images.Images.Item(1)
                fp_c.Text = "d"
            End If

            options_line = options_reader.ReadLine
            If options_line = "l" Then
                goa_l.Image = shared_images.Images.Item(1)
                goa_o.Image = shared_images.Images.Item(0)
                goa_c.Text = "l"
            End If
            If options_line = "d" Then
                goa_o.Image = shared_images.Images.Item(0)
                goa_d.Image = shared_images.Images.Item(1)
                goa_c.Text = "d"
            End If

            options_line = options_reader.ReadLine
            If options_line = "l" Then
                kd_l.Image = shared_images.Images.Item(1)
                kd_o.Image = shared_images.Images.Item(0)
                kd_c.Text = "l"
            End If
            If options_line = "d" Then
                kd_o.Image = shared_images.Images.Item(0)
                kd_d.Image = shared_images.Images.Item(1)
                kd_c.Text = "d"
            End If

            options_line = options_reader.ReadLine
            If options_line = "l" Then
                mc_l.Image = shared_images.Images.Item(1)
                mc_o.Image = shared_images.Images.Item(0)
                mc_c.Text = "l"
            End If
            If options_line = "d" Then
                mc_o.Image = shared_images.Images.Item(0)
                mc_d.Image = shared_images.Images.Item(1)
                mc_c.Text = "d"
            End If

            options_line = options_reader.ReadLine
            If options_line = "l" Then
                ocs_l.Image = shared_images.Images.Item(1)
                ocs_o.Image = shared_images.Images.Item(0)
                ocs_c.Text = "l"
            End If
            If options_line = "d" Then
                ocs_o.Image = shared_images.Images.Item(0)
                ocs_d.Image = shared_images.Images.Item(1)
                ocs_c.Text = "d"
            End If

            options_line = options_reader.ReadLine
            If options_line = "l" Then
                sp_l.Image = shared_images.Images.Item(1)
                sp_o.Image = shared_images.Images.Item(0)
                sp_c.Text = "l"
            End If
            If options_line = "d" Then
                sp_o.Image = shared_images.Images.Item(0)
                sp_d.Image = shared_images.Images.Item(1)
                sp_c.Text = "d"
            End If

            options_line = options_reader.ReadLine
            If options_line = "l" Then
                ss_l.Image = shared_images.Images.Item(1)
                ss_o.Image = shared_images.Images.Item(0)
                ss_c.Text = "l"
            End If
            If options_line = "d" Then
                ss_o.Image = shared_images.Images.Item(0)
                ss_d.Image = shared_images.Images.Item(1)
                ss_c.Text = "d"
            End If

            options_line = options_reader.ReadLine
            If options_line = "l" Then
                sak_l.Image = shared_images.Images.Item(1)
                sak_o.Image = shared_images.Images.Item(0)
                sak_c.Text = "l"
            End If
            If options_line = "d" Then
                sak_o.Image = shared_images.Images.Item(0)
                sak_d.Image = shared_images.Images.Item(1)
                sak_c.Text = "d"
            End If

            options_line = options_reader.ReadLine
            If options_line = "l" Then
                zw_l.Image = shared_images.Images.Item(1)
                zw_o.Image = shared_images.Images.Item(0)
                zw_c.Text = "l"
            End If
            If options_line = "d" Then
                zw_o.Image = shared_images.Images.Item(0)
                zw_d.Image = shared_images.Images.Item(1)
                zw_c.Text = "d"
            End If

            options_reader.Close()
        Catch

        End Try

        Dim filters_path As String
        Dim filters_reader As StreamReader

        filters_path = application_path & "filters.txt"
        ' Each line is stored in filters_array at the index given by its first character, so a
        ' line starting with "3" fills slot 3 and a later line with the same first digit
        ' overwrites it.
        If File.Exists(filters_path) Then
            filters_reader = New StreamReader(application_path & "filters.txt", System.Text.Encoding.Default)

            Try
                Dim filters_line As String
                filters_line = filters_reader.ReadLine

                Do
                    ' The one-character string is converted to an integer index. A first character
                    ' that is not a digit throws, and the Catch then closes the reader; no further
                    ' lines are read.
                    filters_array(Strings.Left(filters_line, 1)) = filters_line

                    filters_line = filters_reader.ReadLine

                Loop Until filters_line Is Nothing
                filters_reader.Close()
            Catch
                filters_reader.Close()
            End Try
        End If

        f_maps.Text = "All"
        filters_set.Text = "Set 0"

    End Sub

    ''' <summary>
    ''' Prepares a favourites scan: buttons are disabled, list_requested is set to "f", and the
    ''' thread and result counters and the undo stack are reset, all before ScanSub starts on its
    ''' own thread.
    ''' </summary>
    Private Sub scan_favs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scan_favs.Click
        disable_all_buttons()

        filters_group.Enabled = False
        retrieve_masters_group.Enabled = False

        list_requested = "f"
        query_threads_finished = 0
        returned_count = 0
        array_of_servers_count = 0
        undo_filters.Enabled = False
        reset_filters.Enabled = False

        filtered_servers_array_count = 0

        listview1.View = View.Details

        Scanner = New Thread(AddressOf Me.ScanSub)
        Scanner.Start()

        ' These resets run after the scan thread has already been started.
        all_servers_string = "" 'Reset redundant variable which holds all servers
        stop_selected = False 'By default don't stop servers scan

        array_of_servers_count = 0

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Cycles the autobalance filter e, t, c, then back to e, showing images 2, 3 and 4 for those
    ''' states. Any other current text resets the filter to e.
    ''' </summary>
    Private Sub p_ab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p_ab.Click
        If qf_autobalance.Text = "e" Then
            p_ab.Image = shared_images.Images.Item(3)
            qf_autobalance.Text = "t"
        Else
            If qf_autobalance.Text = "t" Then
                p_ab.Image = shared_images.Images.Item(4)
                qf_autobalance.Text = "c"
            Else
                p_ab.Image = shared_images.Images.Item(2)
                qf_autobalance.Text = "e"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same three-state cycle and images as the autobalance button, applied to the friendly-fire
    ''' filter.
    ''' </summary>
    Private Sub p_ff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p_ff.Click
        If qf_friendlyfire.Text = "e" Then
            p_ff.Image = shared_images.Images.Item(3)
            qf_friendlyfire.Text = "t"
        Else
            If qf_friendlyfire.Text = "t" Then
                p_ff.Image = shared_images.Images.Item(4)
                qf_friendlyfire.Text = "c"
            Else
                p_ff.Image = shared_images.Images.Item(2)
                qf_friendlyfire.Text = "e"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The working directory is changed so the fetcher runs from, and writes its output to, the
    ''' application folder.
    ''' </summary>
    Private Sub find_a_server_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles find_a_server.Click

        scanning_status.Text = "Retrieving Server List"

        ChDir(application_path)

        Dim call_info As String = " -N battlefield2 -o 1"

        ' The fetcher is skipped when a favourites scan was requested. Otherwise it runs hidden,
        ' and Shell with wait set to True blocks the window until the process exits; only then is
        ' the status set back to Idle.
        If list_requested <> "f" Then
            Shell(application_path & "gslist.exe " & call_info, AppWinStyle.Hide, True)
            scanning_status.Text = "Idle"
        End If

    End Sub


End Class
