' Finds a game server that matches the user's filters by downloading a list of server addresses
' and sending each one a UDP query in turn. Pressing Go runs SQInitialize on a worker thread,
' which fills array_of_servers and then starts SQScanner on a second thread. The scanner walks the
' list, using array_of_servers_count as its shared position. The Stop button sets stop_selected,
' which the scanner checks before each server. The scanner changes the window's controls only
' through Invoke, and its stop, download-failure, end-of-list and dialog-answer paths each call
' scan_finished to turn Go back on.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class Quicklaunch
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The ten query bytes sent unchanged to every server. They are refilled on each press of Go.
    ''' </summary>
    Public bByte(9) As Byte
    Public QInitialize, QScanner As Thread
    Public server_number As Integer
    Public count As Integer = 0
    ''' <summary>
    ''' Holds one "address:port" line per slot. SQInitialize resizes it to the number of lines read.
    ''' </summary>
    Public array_of_servers(9999) As String
    ''' <summary>
    ''' Index of the server being queried. When a scan ends it is reset to 0, so the next scan
    ''' starts again from the first server.
    ''' </summary>
    Public array_of_servers_count As Integer = 0
    ''' <summary>
    ''' Both values are in milliseconds. With 250 and 25, the scanner polls at most 10 times, about
    ''' a quarter second, before giving up on a server.
    ''' </summary>
    Public server_timeout As Integer = 250
    Public server_check_interval As Integer = 25
    Public temp_retries As Integer

    Private Sub ql_launch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ql_launch.Click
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

        ' The list download and scan run off the UI thread, and SQInitialize starts the scanner
        ' once the list is built. Go stays off until the scan ends, so two scans never share the
        ' list and its counter.
        ql_launch.Enabled = False
        QInitialize = New Thread(AddressOf SQInitialize)
        QInitialize.Start()
    End Sub

    ''' <summary>
    ''' The Stop button sets this on the window's thread. The scanner reads it only between servers
    ''' and clears it when it stops, so a stop takes effect after the current reply or timeout.
    ''' </summary>
    Public stop_selected As Boolean = False

    Public Sub SQInitialize()
        Dim Request As HttpWebRequest
        Dim Response As HttpWebResponse
        Dim Receive As Object
        Dim Line As String
        Dim Counter As Integer

        Invoke(New MethodInvoker(Sub() scanning_status.Text = "Retrieving Server List..."))

        Request = HttpWebRequest.Create("http://www.serverlist.example/bf2l/s_populated_ipp.txt")
        Request.KeepAlive = False
        ' If the list cannot be fetched, the scan ends before it starts.
        Try
            Response = Request.GetResponse()
            Receive = New System.IO.StreamReader(Response.GetResponseStream(), System.Text.Encoding.Default)
        Catch
            MsgBox("Unable To Retrieve Server List")
            Invoke(New MethodInvoker(AddressOf scan_finished))
            Exit Sub
        End Try

        ReDim array_of_servers(9999)
        Invoke(New MethodInvoker(Sub() scanning_status.Text = "Creating Server Array..."))
        Counter = 0
        Do
            Line = Receive.ReadLine()
            ' The array doubles when it is full. When Counter reaches 10000, the upper bound
            ' becomes 20000 and the lines already read are kept.
            If Counter > UBound(array_of_servers) Then
                ReDim Preserve array_of_servers(Counter * 2)
            End If
            array_of_servers(Counter) = Line
            Counter = Counter + 1
        Loop Until Line Is Nothing
        Receive.Close()

        ' The loop also stores the final Nothing, so Counter is two past the last line's index.
        ' Three lines leave Counter at 4, giving bounds 0 to 2. An empty list leaves Counter at 1
        ' and gives an empty array, so the scan reports no servers.
        ReDim Preserve array_of_servers(Counter - 2)
        Counter = 0
        ' Started only after the list is complete and trimmed, because the scanner uses the
        ' array's length as its end.
        QScanner = New Thread(AddressOf SQScanner)
        QScanner.Start()

    End Sub

    '-----Gets Server Information-----

    Public Sub SQScanner()
        Dim counter, temp_data_index As Integer
        Dim received_bytes(), clean_bytes() As Byte
        Dim port_text As String
        Dim server_address, ip_text, map_size, mapname, hostport, numplayers, maxplayers, temp_ping, servname As String

        While array_of_servers_count < array_of_servers.Length

            If stop_selected = True Then
                stop_selected = False
                Invoke(New MethodInvoker(AddressOf scan_finished))
                array_of_servers_count = 0
                Exit Sub
            Else
                server_address = array_of_servers(array_of_servers_count)
                ' Each line must be "address:port". The text after the first colon is the port and
                ' the text before it is the address. A line that is not, such as a blank one, is
                ' skipped.
                Dim servPort As Integer
                Dim servIP As System.Net.IPAddress
                Try
                    ' For a 13-character line with the colon at position 8, the port is the last 5
                    ' characters and the address is the first 7.
                    port_text = Strings.Right(server_address, Len(server_address) - InStr(server_address, ":"))
                    ip_text = Strings.Left(server_address, InStr(server_address, ":") - 1)
                    servPort = CInt(port_text)
                    servIP = System.Net.IPAddress.Parse(ip_text)
                Catch ex As Exception
                    GoTo next_server
                End Try

                ' Shows the index counting from 1 and the total, such as "Scanning 1 of 500".
                Invoke(New MethodInvoker(Sub() scanning_status.Text = "Scanning " & Str(array_of_servers_count + 1) & " of " & array_of_servers.Length))

                Dim sServer As Socket
                Dim pTo As IPEndPoint
                Dim end_time_temp As Long
                Dim start_time_temp As Long
                ReDim received_bytes(3000)
                sServer = New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
                pTo = New IPEndPoint(servIP, servPort)
                ' Connecting a UDP socket sends nothing. It only fixes the peer that Send and
                ' Receive use.
                sServer.Connect(pTo)
                sServer.Send(bByte, 0, bByte.Length, SocketFlags.None)

                counter = 0
                start_time_temp = Now().Ticks
                ' Polls until any reply bytes are waiting or the timeout is used up. Each wait is
                ' also added to temp_retries.
                While sServer.Available = 0 And counter < server_timeout
                    Threading.Thread.Sleep(server_check_interval)
                    counter += server_check_interval
                    temp_retries += 1
                End While
                If sServer.Available <> 0 Then
                    Try
                        ' Reads at most 3000 bytes of the waiting reply into the buffer.
                        sServer.Receive(received_bytes, 0, 3000, SocketFlags.None)
                    Catch ex As Exception
                        sServer.Close()
                        GoTo next_server
                    End Try
                    sServer.Close()

                    end_time_temp = Now().Ticks
                    If end_time_temp - start_time_temp = 0 Then
                        temp_ping = 0
                    Else
                        ' A tick is 100 nanoseconds, so dividing by 10000 gives milliseconds. A 50
                        ' ms reply spans 500000 ticks, which gives 50.
                        temp_ping = (end_time_temp - start_time_temp) / (10000)
                    End If
                    temp_data_index = 0
                    counter = 0
                    ReDim clean_bytes(received_bytes.Length)
                    ' The reply is read from the first byte equal to 111. A reply without one is
                    ' skipped.
                    While counter < received_bytes.Length AndAlso received_bytes(counter) <> 111
                        counter += 1
                    End While
                    If counter >= received_bytes.Length Then
                        GoTo next_server
                    End If
                    ' Zero bytes are dropped, so keys and values run together, as in
                    ' "numplayers12maxplayers32gamemode". For this reason each value below is
                    ' taken as the text between its key and the next key.
                    While counter < received_bytes.Length
                        If received_bytes(counter) > 0 Then
                            clean_bytes(temp_data_index) = received_bytes(counter)
                            temp_data_index += 1
                        End If
                        counter += 1
                    End While

                    Dim temp_server_data As String = Trim(System.Text.Encoding.ASCII.GetString(clean_bytes))

                    ' A reply that lacks a key, or has a value that is not a number, moves on to the
                    ' next server.
                    Try
                        servname = Mid(temp_server_data, InStr(temp_server_data, "ostname") + 7, InStr(temp_server_data, "gamename") - 8)
                        'start verifying server 
                        If servname <> "" Then
                            map_size = Mid(temp_server_data, InStr(temp_server_data, "bf2_mapsize") + 11, InStr(temp_server_data, "bf2_globalunlocks") - InStr(temp_server_data, "bf2_mapsize") - 11)
                            mapname = Mid(temp_server_data, InStr(temp_server_data, "mapname") + 7, InStr(temp_server_data, "gametype") - InStr(temp_server_data, "mapname") - 7)
                            Dim temp_mapname, new_mapname As String
                            temp_mapname = mapname.Replace("_", " ")
                            ' Underscores become spaces and each word is capitalised, which is the
                            ' form the map filter compares against.
                            new_mapname = StrConv(temp_mapname, VbStrConv.ProperCase)

                            ' With "numplayers12maxplayers32gamemode", the text starts just after
                            ' the 10-character key and ends where "maxplayers" begins, giving
                            ' "12". The next line gives "32" in the same way.
                            numplayers = Mid(temp_server_data, InStr(temp_server_data, "numplayers") + 10, InStr(temp_server_data, "maxplayers") - InStr(temp_server_data, "numplayers") - 10)
                            maxplayers = Mid(temp_server_data, (InStr(temp_server_data, "maxplayers") + 10), InStr(temp_server_data, "gamemode") - InStr(temp_server_data, "maxplayers") - 10)
                            hostport = Mid(temp_server_data, InStr(temp_server_data, "hostport") + 8, InStr(temp_server_data, "bf2_dedicated") - InStr(temp_server_data, "hostport") - 8)

                            ' An empty field matches every server. The map is matched in its shown
                            ' form, such as "Strike At Karkand", and the ping must be below the
                            ' number given.
                            If (ql_server.Text = "" OrElse InStr(servname, ql_server.Text) > 0) _
                                AndAlso (ql_map.Text = "" OrElse InStr(new_mapname, ql_map.Text) > 0) _
                                AndAlso (ql_ping.Text = "" OrElse CDbl(temp_ping) < Val(ql_ping.Text)) Then
                                ' The free spots must equal the entered number exactly. With 32
                                ' and 12 the server has 20 free spots, so only 20 matches. A field
                                ' that is not a number throws, and the catch moves on to the next
                                ' server.
                                If ((CDbl(maxplayers) - CDbl(numplayers)) = CDbl(ql_freespots.Text)) Then
                                    Dim new_message As bb_messagebox
                                    Dim confirmation As String
                                    new_message = New bb_messagebox
                                    ' The dialog result is stored as the text of its number, and
                                    ' CDbl turns it back into that number for the comparisons
                                    ' below.
                                    confirmation = new_message.ShowDialog
                                    ' Any answer other than Yes or Cancel keeps scanning.
                                    If CDbl(confirmation) = DialogResult.Yes Then
                                        MsgBox("Launch")
                                        ' Yes and Cancel both end the scan here, skipping the "No
                                        ' Servers Found" message.
                                        GoTo reset_scanner
                                    ElseIf CDbl(confirmation) = DialogResult.Cancel Then
                                        GoTo reset_scanner
                                    End If
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        GoTo next_server
                    End Try
                Else
                    sServer.Close()
                End If
            End If
next_server:
            array_of_servers_count += 1
        End While
        ' Reached only when every entry has been passed without Yes or Cancel being chosen.
        MsgBox("No Servers Found")
reset_scanner:
        array_of_servers_count = 0
        Invoke(New MethodInvoker(AddressOf scan_finished))
    End Sub

    ''' <summary>
    ''' Run on the window's thread when a scan ends, however it ends: Go is available again.
    ''' </summary>
    Private Sub scan_finished()
        scanning_status.Text = "Idle"
        ql_launch.Enabled = True
    End Sub

    Private Sub ql_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ql_stop.Click
        stop_selected = True
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Hides this window rather than closing it, then opens a new Form1.
        Me.Visible = False
        Dim new_form1 As New Form1
        new_form1.Show()
    End Sub
End Class
