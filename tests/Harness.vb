' Test helpers: the stand-ins run in the test process, each browser gets its own program folder,
' private members are reached by reflection, and modal dialogs are answered as a user would.
Imports System.Net
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Harness
    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
    Public ReadOnly Here As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly Servers As List(Of StubServer) = ServerList.Load(Path.Combine(Here, "servers.txt"))
    Public GameServers As List(Of GameServer)

    ''' <summary>
    ''' A browser whose program folder holds gslist.exe and the master list, and whatever prepare
    ''' writes there; it is shown as the program shows it, so Form1_Load runs.
    ''' </summary>
    Public Function NewBrowser(Optional ByVal prepare As Action(Of String) = Nothing) As Form1
        If GameServers Is Nothing Then
            GameServers = StandIns.StartGameServers(Servers)
            Dim port As Integer = FreePort()
            Dim web As New WebServer(Servers, Path.Combine(Here, "web"), port)
            WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", port)
            ' Each browser's update check leaves its response open, as one start per process may.
            ServicePointManager.DefaultConnectionLimit = 1000
        End If
        Dim folder As String = Path.Combine(Path.GetTempPath(), "bb-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        File.Copy(Path.Combine(Here, "gslist.exe"), Path.Combine(folder, "gslist.exe"))
        File.Copy(Path.Combine(Here, "servers.txt"), Path.Combine(folder, "servers.txt"))
        Dim browser As New Form1
        SetField(browser, "application_path", folder & "\")
        If prepare IsNot Nothing Then prepare(folder)
        browser.Show()
        ' Hidden once loaded: the searches and Get In Line show their result boxes from their own
        ' threads while the waits below pump the window's paints, and a hidden form paints nothing,
        ' so the two never draw at once.
        browser.Hide()
        Return browser
    End Function

    ''' <summary>A TCP port on this machine that nothing listens on.</summary>
    Public Function FreePort() As Integer
        Dim free As New Sockets.TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Return port
    End Function

    Public Function Folder(ByVal browser As Form1) As String
        Return CStr(GetField(browser, "application_path")).TrimEnd("\"c)
    End Function

    Public Function GetField(ByVal target As Object, ByVal name As String) As Object
        Dim field As FieldInfo = target.GetType().GetField(name, Members)
        If field IsNot Nothing Then Return field.GetValue(target)
        Return target.GetType().GetProperty(name, Members).GetValue(target, Nothing)
    End Function

    Public Sub SetField(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, Members).SetValue(target, value)
    End Sub

    Public Function Ctl(Of T)(ByVal target As Object, ByVal name As String) As T
        Return CType(GetField(target, name), T)
    End Function

    Public Sub CallMethod(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object)
        target.GetType().GetMethod(name, Members).Invoke(target, args)
    End Sub

    ''' <summary>Raises a control's Click, so the handlers its Handles clauses join run.</summary>
    Public Sub Click(ByVal target As Object, ByVal name As String)
        Dim control As Object = GetField(target, name)
        If TypeOf control Is MenuItem Then
            CType(control, MenuItem).PerformClick()
        Else
            GetType(Control).GetMethod("OnClick", Members).Invoke(control, New Object() {EventArgs.Empty})
        End If
    End Sub

    ''' <summary>Clicks and returns the text of the infobox the click shows.</summary>
    Public Function InfoboxAfter(ByVal target As Object, ByVal name As String) As String
        Dim info As New Answer(Of infobox)(DialogResult.Cancel)
        Click(target, name)
        Return info.Wait()
    End Function

    ''' <summary>
    ''' Waits with the window's messages pumped, as the program's message loop would, so work that
    ''' the scan threads hand to the window's thread runs meanwhile.
    ''' </summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20)
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > deadline Then Throw New TimeoutException("condition not met in " & seconds & " s")
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    Public Sub Pause(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        WaitFor(Function() Now >= until)
    End Sub

    ''' <summary>
    ''' Clicks a scan button and waits until the last query worker has restored the controls on the
    ''' window's thread: the click disables the filters group and only that restore enables it again.
    ''' </summary>
    Public Sub Scan(ByVal browser As Form1, ByVal button As String)
        Click(browser, button)
        WaitFor(Function() Ctl(Of GroupBox)(browser, "filters_group").Enabled)
    End Sub

    Public Function Rows(ByVal browser As Form1) As List(Of ListViewItem)
        Return Ctl(Of ListView)(browser, "listview1").Items.Cast(Of ListViewItem)().ToList()
    End Function

    Public Function Names(ByVal browser As Form1) As String()
        Return Rows(browser).Select(Function(row) row.SubItems(14).Text).OrderBy(Function(name) name).ToArray()
    End Function

    Public Function Row(ByVal browser As Form1, ByVal name As String) As ListViewItem
        Return Rows(browser).First(Function(item) item.SubItems(14).Text = name)
    End Function

    Public Sub SelectOnly(ByVal browser As Form1, ByVal ParamArray names() As String)
        For Each item As ListViewItem In Rows(browser)
            item.Selected = names.Contains(item.SubItems(14).Text)
        Next
    End Sub

    Public Function StubNames(ByVal keep As Func(Of StubServer, Boolean)) As String()
        Return Servers.Where(keep).Select(Function(server) server.Value("hostname")).OrderBy(Function(name) name).ToArray()
    End Function

    ''' <summary>Records the thread of each change of a form's status text.</summary>
    Public Function StatusSetters(ByVal form As Form) As List(Of Integer)
        Dim threads As New List(Of Integer)
        AddHandler Ctl(Of Label)(form, "scanning_status").TextChanged, Sub() threads.Add(Thread.CurrentThread.ManagedThreadId)
        Return threads
    End Function

    Public Sub OnlyTheWindowsThread(ByVal threads As List(Of Integer))
        Assert.NotEmpty(threads)
        Assert.Equal({Thread.CurrentThread.ManagedThreadId}, threads.Distinct().ToArray())
    End Sub

    ''' <summary>
    ''' UDP sockets still connected to a stand-in game server, from /proc/net/udp; a query's socket
    ''' is closed once its server has answered or timed out.
    ''' </summary>
    Public Function OpenQueries() As Integer
        Dim ports As String() = Servers.Select(Function(server) ":" & server.Port.ToString("X4")).ToArray()
        Return File.ReadAllLines("/proc/net/udp").Skip(1).Count(Function(line) ports.Contains(line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)(2).Substring(8)))
    End Function
End Module

''' <summary>
''' Waits on another thread for the next dialog of type T (or a message box, for Form) to open on
''' any thread, lets fill act on it, records all its text and closes it with the given answer.
''' </summary>
Public Class Answer(Of T As Form)
    Private Shared ReadOnly answered As New List(Of Form)
    Public Seen As String
    Private ReadOnly done As New ManualResetEvent(False)

    Public Sub New(ByVal result As DialogResult, Optional ByVal fill As Action(Of T) = Nothing)
        Dim watcher As New Thread(
            Sub()
                Dim deadline As Date = Now.AddSeconds(30)
                Do While Now < deadline
                    Dim found As T = Nothing
                    Try
                        For Each open As Form In Application.OpenForms
                            If TypeOf open Is T AndAlso open.Visible AndAlso Not answered.Contains(open) AndAlso (GetType(T) IsNot GetType(Form) OrElse open.GetType().Name = "MessageBoxForm") Then found = CType(open, T)
                        Next
                    Catch
                    End Try
                    If found IsNot Nothing Then
                        answered.Add(found)
                        found.Invoke(Sub()
                                         If fill IsNot Nothing Then fill(found)
                                         Seen = AllText(found)
                                         found.DialogResult = result
                                     End Sub)
                        done.Set()
                        Return
                    End If
                    Thread.Sleep(50)
                Loop
            End Sub)
        watcher.IsBackground = True
        watcher.Start()
    End Sub

    Private Shared Function AllText(ByVal control As Control) As String
        Dim text As String = control.Text
        ' Mono's message box draws its text, which it keeps in this field.
        Dim drawn As Reflection.FieldInfo = control.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        If drawn IsNot Nothing Then text = text & vbLf & CStr(drawn.GetValue(control))
        For Each child As Control In control.Controls
            text = text & vbLf & AllText(child)
        Next
        Return text
    End Function

    Public Function Wait(Optional ByVal seconds As Integer = 30) As String
        WaitFor(Function() done.WaitOne(0), seconds)
        Return Seen
    End Function
End Class
