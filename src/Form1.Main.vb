' Starts the Windows Forms message loop on an STA thread with a new Form1 and declares the form's
' shared state: three mutexes, byte buffers, counters, fixed-size string and Object arrays, and
' timeout and thread-count settings. The constructor builds the controls, then seeds two text
' fields.
Imports System.Net.Dns
Imports System.Net.Sockets
Imports System.Net.NetworkInformation
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    <STAThread()> _
    Public Shared Sub Main()
        ' Run blocks until this form closes.
        System.Windows.Forms.Application.Run(New Form1())
    End Sub
    Private Shared mut As New Mutex()
    Private Shared mut2 As New Mutex()
    Private Shared mut3 As New Mutex()
    ''' <summary>
    ''' Arrays are declared by upper bound: this one and the next one each hold 10 bytes.
    ''' </summary>
    Dim bByte(9) As Byte
    Dim bByte1(9) As Byte
    Dim count As Integer = 0
    Dim returned_count As Integer = 0
    ''' <summary>
    ''' Upper bound 20 gives 21 elements.
    ''' </summary>
    Dim thread_number(20) As Integer
    Dim array_of_servers(9999) As String

    Dim array_of_servers_count As Integer = 0

    Dim busy_redial_stop As Boolean = False
    Dim server_timeout As Integer = 1000
    Dim server_check_interval As Integer = 5
    Dim total_query_threads As Integer = 50

    Dim filtered_servers_index As Integer = 0

    Dim stop_selected As Boolean = False
    ''' <summary>
    ''' With no element type, this is a 2-by-13 array of Object.
    ''' </summary>
    Dim full_server_array(1, 12)

    Dim procedure_running As String = ""
    Dim list_requested As String = ""
    Dim favs_array(9999) As String
    Dim favs_array_count As Integer = 0
    Dim servers_options_icon As String = "X"

    ''' <summary>
    ''' StartupPath has no trailing separator, so one is appended.
    ''' </summary>
    Dim application_path As String = System.Windows.Forms.Application.StartupPath + "\"
    Dim query_threads_finished As Integer = 0
    Dim all_servers_string As String = ""
    ''' <summary>
    ''' This is 10001 by 21 Object elements.
    ''' </summary>
    Dim filtered_servers_array(10000, 20)
    Dim filtered_servers_array_count As Integer = 0
    Dim filters_array(9) As String
    Public Sub New()
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()
        ' These values must be read after InitializeComponent, which creates the controls.
        qf_openspots.Text = ql_t_openspots.Value
        qf_minplayers.Text = ql_t_minplayers.Value
    End Sub
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
