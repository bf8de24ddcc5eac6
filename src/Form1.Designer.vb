Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"
    'Required by the Windows Form Designer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.Scan = New System.Windows.Forms.Button
        Me.listview1 = New System.Windows.Forms.ListView
        Me.ping_s = New System.Windows.Forms.ColumnHeader
        Me.qp = New System.Windows.Forms.ColumnHeader
        Me.sp = New System.Windows.Forms.ColumnHeader
        Me.ip_v = New System.Windows.Forms.ColumnHeader
        Me.ra = New System.Windows.Forms.ColumnHeader
        Me.br = New System.Windows.Forms.ColumnHeader
        Me.bc = New System.Windows.Forms.ColumnHeader
        Me.pb = New System.Windows.Forms.ColumnHeader
        Me.gu = New System.Windows.Forms.ColumnHeader
        Me.pu = New System.Windows.Forms.ColumnHeader
        Me.pw = New System.Windows.Forms.ColumnHeader
        Me.ab = New System.Windows.Forms.ColumnHeader
        Me.ff = New System.Windows.Forms.ColumnHeader
        Me.iip = New System.Windows.Forms.ColumnHeader
        Me.servername_v = New System.Windows.Forms.ColumnHeader
        Me.ping_v = New System.Windows.Forms.ColumnHeader
        Me.map_v = New System.Windows.Forms.ColumnHeader
        Me.players_v = New System.Windows.Forms.ColumnHeader
        Me.mapsize_v = New System.Windows.Forms.ColumnHeader
        Me.version_v = New System.Windows.Forms.ColumnHeader
        Me.server_options = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.small_imagelist = New System.Windows.Forms.ImageList(Me.components)
        Me.Launch = New System.Windows.Forms.Button
        Me.scanning_status = New System.Windows.Forms.Label
        Me.refresh_selected = New System.Windows.Forms.Button
        Me.refresh_list = New System.Windows.Forms.Button
        Me.busy_redial = New System.Windows.Forms.Button
        Me.version = New System.Windows.Forms.Label
        Me.stop_button = New System.Windows.Forms.Button
        Me.p_browser = New System.Windows.Forms.Panel
        Me.retrieve_masters_group = New System.Windows.Forms.GroupBox
        Me.scan_favs = New System.Windows.Forms.Button
        Me.scan_busy = New System.Windows.Forms.Button
        Me.scan_populated = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.server_info = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.filters_group = New System.Windows.Forms.GroupBox
        Me.clear_filter_selections = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.p_favs = New System.Windows.Forms.PictureBox
        Me.qf_favs = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.p_ff = New System.Windows.Forms.PictureBox
        Me.p_ab = New System.Windows.Forms.PictureBox
        Me.o_freespots = New System.Windows.Forms.TextBox
        Me.o_maxplayers = New System.Windows.Forms.TextBox
        Me.o_players = New System.Windows.Forms.TextBox
        Me.n_freespots = New System.Windows.Forms.Label
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.t_freespots = New System.Windows.Forms.TrackBar
        Me.Label49 = New System.Windows.Forms.Label
        Me.p_fs = New System.Windows.Forms.PictureBox
        Me.n_maxplayers = New System.Windows.Forms.Label
        Me.n_players = New System.Windows.Forms.Label
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.t_maxplayers = New System.Windows.Forms.TrackBar
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.p_mp = New System.Windows.Forms.PictureBox
        Me.p_pl = New System.Windows.Forms.PictureBox
        Me.fs_t = New System.Windows.Forms.TextBox
        Me.lt = New System.Windows.Forms.TextBox
        Me.mt = New System.Windows.Forms.TextBox
        Me.st = New System.Windows.Forms.TextBox
        Me.m_p = New System.Windows.Forms.PictureBox
        Me.s_p = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.fs_p = New System.Windows.Forms.TextBox
        Me.f_maps = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.l_p = New System.Windows.Forms.PictureBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.p_st = New System.Windows.Forms.PictureBox
        Me.p_pu = New System.Windows.Forms.PictureBox
        Me.p_pw = New System.Windows.Forms.PictureBox
        Me.p_ne = New System.Windows.Forms.PictureBox
        Me.p_gu = New System.Windows.Forms.PictureBox
        Me.p_br = New System.Windows.Forms.PictureBox
        Me.p_bc = New System.Windows.Forms.PictureBox
        Me.p_pb = New System.Windows.Forms.PictureBox
        Me.p_ra = New System.Windows.Forms.PictureBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.server_filter = New System.Windows.Forms.TextBox
        Me.reset_filters = New System.Windows.Forms.Button
        Me.undo_filters = New System.Windows.Forms.Button
        Me.apply_filters = New System.Windows.Forms.Button
        Me.t_players = New System.Windows.Forms.TrackBar
        Me.filters_set = New System.Windows.Forms.ComboBox
        Me.filters_load = New System.Windows.Forms.Button
        Me.filters_save = New System.Windows.Forms.Button
        Me.qf_friendlyfire = New System.Windows.Forms.TextBox
        Me.qf_autobalance = New System.Windows.Forms.TextBox
        Me.qf_empty = New System.Windows.Forms.TextBox
        Me.qf_bf2_password = New System.Windows.Forms.TextBox
        Me.qf_bf2_autorec = New System.Windows.Forms.TextBox
        Me.qf_bf2_voip = New System.Windows.Forms.TextBox
        Me.qf_bf2_anticheat = New System.Windows.Forms.TextBox
        Me.qf_bf2_globalunlocks = New System.Windows.Forms.TextBox
        Me.qf_bf2_pure = New System.Windows.Forms.TextBox
        Me.qf_bf2_ranked = New System.Windows.Forms.TextBox
        Me.p_quickfind = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ql_t_openspots = New System.Windows.Forms.TrackBar
        Me.ql_t_minplayers = New System.Windows.Forms.TrackBar
        Me.qf_maps = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.qf_mapsize_m = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.qf_mapsize_s = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.qf_mapsize_l = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.qf_openspots = New System.Windows.Forms.TextBox
        Me.qf_minplayers = New System.Windows.Forms.TextBox
        Me.detailed_search_start = New System.Windows.Forms.Button
        Me.zw_c = New System.Windows.Forms.Label
        Me.sak_c = New System.Windows.Forms.Label
        Me.ss_c = New System.Windows.Forms.Label
        Me.sp_c = New System.Windows.Forms.Label
        Me.ocs_c = New System.Windows.Forms.Label
        Me.mc_c = New System.Windows.Forms.Label
        Me.zw_o = New System.Windows.Forms.PictureBox
        Me.zw_d = New System.Windows.Forms.PictureBox
        Me.zw_l = New System.Windows.Forms.PictureBox
        Me.sak_o = New System.Windows.Forms.PictureBox
        Me.sak_d = New System.Windows.Forms.PictureBox
        Me.sak_l = New System.Windows.Forms.PictureBox
        Me.ss_o = New System.Windows.Forms.PictureBox
        Me.ss_d = New System.Windows.Forms.PictureBox
        Me.ss_l = New System.Windows.Forms.PictureBox
        Me.sp_o = New System.Windows.Forms.PictureBox
        Me.sp_d = New System.Windows.Forms.PictureBox
        Me.sp_l = New System.Windows.Forms.PictureBox
        Me.ocs_o = New System.Windows.Forms.PictureBox
        Me.ocs_d = New System.Windows.Forms.PictureBox
        Me.ocs_l = New System.Windows.Forms.PictureBox
        Me.mc_o = New System.Windows.Forms.PictureBox
        Me.mc_d = New System.Windows.Forms.PictureBox
        Me.mc_l = New System.Windows.Forms.PictureBox
        Me.kd_o = New System.Windows.Forms.PictureBox
        Me.kd_d = New System.Windows.Forms.PictureBox
        Me.kd_l = New System.Windows.Forms.PictureBox
        Me.goa_o = New System.Windows.Forms.PictureBox
        Me.goa_d = New System.Windows.Forms.PictureBox
        Me.goa_l = New System.Windows.Forms.PictureBox
        Me.fp_o = New System.Windows.Forms.PictureBox
        Me.fp_d = New System.Windows.Forms.PictureBox
        Me.fp_l = New System.Windows.Forms.PictureBox
        Me.dp_o = New System.Windows.Forms.PictureBox
        Me.dp_d = New System.Windows.Forms.PictureBox
        Me.dp_l = New System.Windows.Forms.PictureBox
        Me.dv_o = New System.Windows.Forms.PictureBox
        Me.dv_d = New System.Windows.Forms.PictureBox
        Me.dv_l = New System.Windows.Forms.PictureBox
        Me.do_o = New System.Windows.Forms.PictureBox
        Me.do_d = New System.Windows.Forms.PictureBox
        Me.do_l = New System.Windows.Forms.PictureBox
        Me.kd_c = New System.Windows.Forms.Label
        Me.goa_c = New System.Windows.Forms.Label
        Me.fp_c = New System.Windows.Forms.Label
        Me.dv_c = New System.Windows.Forms.Label
        Me.do_c = New System.Windows.Forms.Label
        Me.dp_c = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Description = New System.Windows.Forms.GroupBox
        Me.shared_images = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.mo_o = New System.Windows.Forms.PictureBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.mo_b = New System.Windows.Forms.PictureBox
        Me.m_t = New System.Windows.Forms.TextBox
        Me.p_fb = New System.Windows.Forms.Panel
        Me.find_a_friend = New System.Windows.Forms.Button
        Me.find_a_server = New System.Windows.Forms.Button
        Me.faf_string = New System.Windows.Forms.TextBox
        Me.fas_string = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.buddy_name = New System.Windows.Forms.TextBox
        Me.remove_b = New System.Windows.Forms.Button
        Me.add_b = New System.Windows.Forms.Button
        Me.buds_listview = New System.Windows.Forms.ListView
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.maps_selection = New System.Windows.Forms.GroupBox
        Me.p_options = New System.Windows.Forms.Panel
        Me.save_options = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.custom_launch_paramaters = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.quit_application = New System.Windows.Forms.Button
        Me.visit_homepage = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.map_previews = New System.Windows.Forms.ImageList(Me.components)
        Me.read_manual = New System.Windows.Forms.Button
        Me.p_browser.SuspendLayout()
        Me.retrieve_masters_group.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.filters_group.SuspendLayout()
        CType(Me.t_freespots, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_maxplayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_players, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.ql_t_openspots, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ql_t_minplayers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.p_fb.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.maps_selection.SuspendLayout()
        Me.p_options.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Scan
        '
        Me.Scan.BackColor = System.Drawing.Color.FromArgb(CType(68, Byte), CType(59, Byte), CType(44, Byte))
        Me.Scan.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Scan.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Scan.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.Scan.Location = New System.Drawing.Point(16, 24)
        Me.Scan.Name = "Scan"
        Me.Scan.Size = New System.Drawing.Size(56, 24)
        Me.Scan.TabIndex = 0
        Me.Scan.Text = "All"
        Me.toolTip1.SetToolTip(Me.Scan, "Scan Full Server List. WARNING - This may take some time")
        '
        'listview1
        '
        Me.listview1.BackColor = System.Drawing.Color.FromArgb(CType(40, Byte), CType(37, Byte), CType(32, Byte))
        Me.listview1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listview1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ping_s, Me.qp, Me.sp, Me.ip_v, Me.ra, Me.br, Me.bc, Me.pb, Me.gu, Me.pu, Me.pw, Me.ab, Me.ff, Me.iip, Me.servername_v, Me.ping_v, Me.map_v, Me.players_v, Me.mapsize_v, Me.version_v})
        Me.listview1.ContextMenu = Me.server_options
        Me.listview1.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listview1.ForeColor = System.Drawing.Color.White
        Me.listview1.FullRowSelect = True
        Me.listview1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.listview1.HideSelection = False
        Me.listview1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.listview1.Location = New System.Drawing.Point(16, 40)
        Me.listview1.Name = "listview1"
        Me.listview1.Size = New System.Drawing.Size(824, 287)
        Me.listview1.SmallImageList = Me.small_imagelist
        Me.listview1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.listview1.TabIndex = 4
        Me.listview1.View = System.Windows.Forms.View.SmallIcon
        '
        'ping_s
        '
        Me.ping_s.Width = 0
        '
        'qp
        '
        Me.qp.Width = 0
        '
        'sp
        '
        Me.sp.Width = 0
        '
        'ip_v
        '
        Me.ip_v.Text = "IP Address"
        Me.ip_v.Width = 0
        '
        'ra
        '
        Me.ra.Width = 20
        '
        'br
        '
        Me.br.Width = 20
        '
        'bc
        '
        Me.bc.Width = 20
        '
        'pb
        '
        Me.pb.Width = 20
        '
        'gu
        '
        Me.gu.Width = 20
        '
        'pu
        '
        Me.pu.Width = 20
        '
        'pw
        '
        Me.pw.Width = 20
        '
        'ab
        '
        Me.ab.Width = 20
        '
        'ff
        '
        Me.ff.Width = 23
        '
        'iip
        '
        Me.iip.Width = 110
        '
        'servername_v
        '
        Me.servername_v.Text = "Server Name"
        Me.servername_v.Width = 212
        '
        'ping_v
        '
        Me.ping_v.Text = "Ping"
        Me.ping_v.Width = 29
        '
        'map_v
        '
        Me.map_v.Text = "Map"
        Me.map_v.Width = 118
        '
        'players_v
        '
        Me.players_v.Text = "Players"
        Me.players_v.Width = 40
        '
        'mapsize_v
        '
        Me.mapsize_v.Text = "Map Size"
        Me.mapsize_v.Width = 53
        '
        'server_options
        '
        Me.server_options.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem5, Me.MenuItem6})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Refresh"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "Get In Line"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "Launch"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "Add To Favourites"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Text = "Remove From Favourites"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 5
        Me.MenuItem6.Text = "Manually Add Favourite(s)"
        '
        'small_imagelist
        '
        Me.small_imagelist.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.small_imagelist.ImageSize = New System.Drawing.Size(13, 13)
        Me.small_imagelist.ImageStream = CType(resources.GetObject("small_imagelist.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.small_imagelist.TransparentColor = System.Drawing.Color.Transparent
        '
        'Launch
        '
        Me.Launch.BackColor = System.Drawing.Color.FromArgb(CType(68, Byte), CType(59, Byte), CType(44, Byte))
        Me.Launch.Enabled = False
        Me.Launch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Launch.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Launch.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.Launch.Location = New System.Drawing.Point(432, 24)
        Me.Launch.Name = "Launch"
        Me.Launch.Size = New System.Drawing.Size(64, 24)
        Me.Launch.TabIndex = 8
        Me.Launch.Text = "Launch"
        Me.toolTip1.SetToolTip(Me.Launch, "Join Selected Server")
        '
        'scanning_status
        '
        Me.scanning_status.BackColor = System.Drawing.Color.Transparent
        Me.scanning_status.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scanning_status.ForeColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(128, Byte))
        Me.scanning_status.Location = New System.Drawing.Point(32, 640)
        Me.scanning_status.Name = "scanning_status"
        Me.scanning_status.Size = New System.Drawing.Size(360, 23)
        Me.scanning_status.TabIndex = 9
        Me.scanning_status.Text = "Idle"
        '
        'refresh_selected
        '
        Me.refresh_selected.BackColor = System.Drawing.Color.FromArgb(CType(68, Byte), CType(59, Byte), CType(44, Byte))
        Me.refresh_selected.Enabled = False
        Me.refresh_selected.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.refresh_selected.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refresh_selected.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.refresh_selected.Location = New System.Drawing.Point(120, 24)
        Me.refresh_selected.Name = "refresh_selected"
        Me.refresh_selected.Size = New System.Drawing.Size(96, 24)
        Me.refresh_selected.TabIndex = 15
        Me.refresh_selected.Text = "Refresh Selected"
        Me.toolTip1.SetToolTip(Me.refresh_selected, "Rescan Selected Servers")
        '
        'refresh_list
        '
        Me.refresh_list.BackColor = System.Drawing.Color.FromArgb(CType(68, Byte), CType(59, Byte), CType(44, Byte))
        Me.refresh_list.Enabled = False
        Me.refresh_list.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.refresh_list.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refresh_list.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.refresh_list.Location = New System.Drawing.Point(16, 24)
        Me.refresh_list.Name = "refresh_list"
        Me.refresh_list.Size = New System.Drawing.Size(96, 24)
        Me.refresh_list.TabIndex = 16
        Me.refresh_list.Text = "Refresh List"
        Me.toolTip1.SetToolTip(Me.refresh_list, "Rescan Servers In List")
        '
        'busy_redial
        '
        Me.busy_redial.BackColor = System.Drawing.Color.FromArgb(CType(68, Byte), CType(59, Byte), CType(44, Byte))
        Me.busy_redial.Enabled = False
        Me.busy_redial.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.busy_redial.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.busy_redial.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.busy_redial.Location = New System.Drawing.Point(224, 24)
        Me.busy_redial.Name = "busy_redial"
        Me.busy_redial.Size = New System.Drawing.Size(96, 24)
        Me.busy_redial.TabIndex = 21
        Me.busy_redial.Text = "Get In Line"
        Me.toolTip1.SetToolTip(Me.busy_redial, "Retry Servers And Launch When A Spot Opens")
        '
        'version
        '
        Me.version.ForeColor = System.Drawing.Color.White
        Me.version.Location = New System.Drawing.Point(640, 48)
        Me.version.Name = "version"
        Me.version.Size = New System.Drawing.Size(32, 16)
        Me.version.TabIndex = 26
        Me.version.Text = "V 1.0"
        '
        'stop_button
        '
        Me.stop_button.BackColor = System.Drawing.Color.FromArgb(CType(68, Byte), CType(59, Byte), CType(44, Byte))
        Me.stop_button.Enabled = False
        Me.stop_button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.stop_button.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stop_button.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.stop_button.Location = New System.Drawing.Point(360, 24)
        Me.stop_button.Name = "stop_button"
        Me.stop_button.Size = New System.Drawing.Size(64, 24)
        Me.stop_button.TabIndex = 28
        Me.stop_button.Text = "Stop"
        Me.toolTip1.SetToolTip(Me.stop_button, "Stop Current Activity")
        '
        'p_browser
        '
        Me.p_browser.BackColor = System.Drawing.Color.Transparent
        Me.p_browser.Controls.Add(Me.retrieve_masters_group)
        Me.p_browser.Controls.Add(Me.GroupBox5)
        Me.p_browser.Controls.Add(Me.GroupBox4)
        Me.p_browser.Controls.Add(Me.filters_group)
        Me.p_browser.ForeColor = System.Drawing.Color.Transparent
        Me.p_browser.Location = New System.Drawing.Point(16, 72)
        Me.p_browser.Name = "p_browser"
        Me.p_browser.Size = New System.Drawing.Size(864, 552)
        Me.p_browser.TabIndex = 44
        '
        'retrieve_masters_group
        '
        Me.retrieve_masters_group.Controls.Add(Me.scan_favs)
        Me.retrieve_masters_group.Controls.Add(Me.scan_busy)
        Me.retrieve_masters_group.Controls.Add(Me.scan_populated)
        Me.retrieve_masters_group.Controls.Add(Me.Scan)
        Me.retrieve_masters_group.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.retrieve_masters_group.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.retrieve_masters_group.Location = New System.Drawing.Point(8, 8)
        Me.retrieve_masters_group.Name = "retrieve_masters_group"
        Me.retrieve_masters_group.Size = New System.Drawing.Size(320, 64)
        Me.retrieve_masters_group.TabIndex = 157
        Me.retrieve_masters_group.TabStop = False
        Me.retrieve_masters_group.Text = "Retrieve Specified Master List"
        '
        'scan_favs
        '
        Me.scan_favs.BackColor = System.Drawing.Color.FromArgb(CType(68, Byte), CType(59, Byte), CType(44, Byte))
        Me.scan_favs.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.scan_favs.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scan_favs.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.scan_favs.Location = New System.Drawing.Point(232, 24)
        Me.scan_favs.Name = "scan_favs"
        Me.scan_favs.Size = New System.Drawing.Size(72, 24)
        Me.scan_favs.TabIndex = 31
        Me.scan_favs.Text = "Favourites"
        Me.toolTip1.SetToolTip(Me.scan_favs, "Scan Favourites Only")
        '
        'scan_busy
        '
        Me.scan_busy.BackColor = System.Drawing.Color.FromArgb(CType(68, Byte), CType(59, Byte), CType(44, Byte))
        Me.scan_busy.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.scan_busy.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scan_busy.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.scan_busy.Location = New System.Drawing.Point(152, 24)
        Me.scan_busy.Name = "scan_busy"
        Me.scan_busy.Size = New System.Drawing.Size(72, 24)
        Me.scan_busy.TabIndex = 30
        Me.scan_busy.Text = "Busy"
        Me.toolTip1.SetToolTip(Me.scan_busy, "Scan Servers Over Half Full")
        '
        'scan_populated
        '
        Me.scan_populated.BackColor = System.Drawing.Color.FromArgb(CType(68, Byte), CType(59, Byte), CType(44, Byte))
        Me.scan_populated.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.scan_populated.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scan_populated.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.scan_populated.Location = New System.Drawing.Point(80, 24)
        Me.scan_populated.Name = "scan_populated"
        Me.scan_populated.Size = New System.Drawing.Size(64, 24)
        Me.scan_populated.TabIndex = 29
        Me.scan_populated.Text = "Populated"
        Me.toolTip1.SetToolTip(Me.scan_populated, "Scan Servers That Are Not Empty")
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.PictureBox1)
        Me.GroupBox5.Controls.Add(Me.Label50)
        Me.GroupBox5.Controls.Add(Me.Label48)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Controls.Add(Me.Label44)
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Controls.Add(Me.listview1)
        Me.GroupBox5.Controls.Add(Me.server_info)
        Me.GroupBox5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(8, 216)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(848, 336)
        Me.GroupBox5.TabIndex = 156
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Servers"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(18, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(177, 13)
        Me.PictureBox1.TabIndex = 166
        Me.PictureBox1.TabStop = False
        Me.toolTip1.SetToolTip(Me.PictureBox1, "Ranked, Battle Recorder, VOIP, Punkbuster, Unlocks, Pure, Password, Auto-Balance, Friendly Fire")
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(765, 16)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(51, 16)
        Me.Label50.TabIndex = 45
        Me.Label50.Text = "Version"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(204, 18)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(80, 16)
        Me.Label48.TabIndex = 44
        Me.Label48.Text = "Server IP"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(714, 16)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(32, 16)
        Me.Label45.TabIndex = 9
        Me.Label45.Text = "Size"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(663, 16)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(48, 16)
        Me.Label44.TabIndex = 8
        Me.Label44.Text = "Players"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(555, 16)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(32, 16)
        Me.Label43.TabIndex = 7
        Me.Label43.Text = "Map"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(520, 16)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(32, 16)
        Me.Label42.TabIndex = 6
        Me.Label42.Text = "Ping"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(314, 18)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(80, 16)
        Me.Label41.TabIndex = 5
        Me.Label41.Text = "Server Name"
        '
        'server_info
        '
        Me.server_info.BackColor = System.Drawing.Color.FromArgb(CType(68, Byte), CType(59, Byte), CType(44, Byte))
        Me.server_info.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.server_info.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.server_info.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.server_info.Location = New System.Drawing.Point(817, 14)
        Me.server_info.Name = "server_info"
        Me.server_info.Size = New System.Drawing.Size(24, 24)
        Me.server_info.TabIndex = 165
        Me.server_info.Text = "I"
        Me.toolTip1.SetToolTip(Me.server_info, "Display Detailed Server Information")
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.refresh_list)
        Me.GroupBox4.Controls.Add(Me.busy_redial)
        Me.GroupBox4.Controls.Add(Me.stop_button)
        Me.GroupBox4.Controls.Add(Me.refresh_selected)
        Me.GroupBox4.Controls.Add(Me.Launch)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(344, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(512, 64)
        Me.GroupBox4.TabIndex = 155
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Server List Commands"
        '
        'filters_group
        '
        Me.filters_group.Controls.Add(Me.clear_filter_selections)
        Me.filters_group.Controls.Add(Me.Label14)
        Me.filters_group.Controls.Add(Me.p_favs)
        Me.filters_group.Controls.Add(Me.qf_favs)
        Me.filters_group.Controls.Add(Me.Label55)
        Me.filters_group.Controls.Add(Me.Label54)
        Me.filters_group.Controls.Add(Me.Label53)
        Me.filters_group.Controls.Add(Me.Label52)
        Me.filters_group.Controls.Add(Me.Label51)
        Me.filters_group.Controls.Add(Me.p_ff)
        Me.filters_group.Controls.Add(Me.p_ab)
        Me.filters_group.Controls.Add(Me.o_freespots)
        Me.filters_group.Controls.Add(Me.o_maxplayers)
        Me.filters_group.Controls.Add(Me.o_players)
        Me.filters_group.Controls.Add(Me.n_freespots)
        Me.filters_group.Controls.Add(Me.PictureBox10)
        Me.filters_group.Controls.Add(Me.t_freespots)
        Me.filters_group.Controls.Add(Me.Label49)
        Me.filters_group.Controls.Add(Me.p_fs)
        Me.filters_group.Controls.Add(Me.n_maxplayers)
        Me.filters_group.Controls.Add(Me.n_players)
        Me.filters_group.Controls.Add(Me.PictureBox9)
        Me.filters_group.Controls.Add(Me.t_maxplayers)
        Me.filters_group.Controls.Add(Me.Label40)
        Me.filters_group.Controls.Add(Me.Label39)
        Me.filters_group.Controls.Add(Me.p_mp)
        Me.filters_group.Controls.Add(Me.p_pl)
        Me.filters_group.Controls.Add(Me.fs_t)
        Me.filters_group.Controls.Add(Me.lt)
        Me.filters_group.Controls.Add(Me.mt)
        Me.filters_group.Controls.Add(Me.st)
        Me.filters_group.Controls.Add(Me.m_p)
        Me.filters_group.Controls.Add(Me.s_p)
        Me.filters_group.Controls.Add(Me.PictureBox8)
        Me.filters_group.Controls.Add(Me.PictureBox7)
        Me.filters_group.Controls.Add(Me.fs_p)
        Me.filters_group.Controls.Add(Me.f_maps)
        Me.filters_group.Controls.Add(Me.Label34)
        Me.filters_group.Controls.Add(Me.Label22)
        Me.filters_group.Controls.Add(Me.l_p)
        Me.filters_group.Controls.Add(Me.Label21)
        Me.filters_group.Controls.Add(Me.p_st)
        Me.filters_group.Controls.Add(Me.p_pu)
        Me.filters_group.Controls.Add(Me.p_pw)
        Me.filters_group.Controls.Add(Me.p_ne)
        Me.filters_group.Controls.Add(Me.p_gu)
        Me.filters_group.Controls.Add(Me.p_br)
        Me.filters_group.Controls.Add(Me.p_bc)
        Me.filters_group.Controls.Add(Me.p_pb)
        Me.filters_group.Controls.Add(Me.p_ra)
        Me.filters_group.Controls.Add(Me.Label20)
        Me.filters_group.Controls.Add(Me.Label19)
        Me.filters_group.Controls.Add(Me.Label28)
        Me.filters_group.Controls.Add(Me.Label27)
        Me.filters_group.Controls.Add(Me.Label26)
        Me.filters_group.Controls.Add(Me.Label25)
        Me.filters_group.Controls.Add(Me.Label24)
        Me.filters_group.Controls.Add(Me.Label23)
        Me.filters_group.Controls.Add(Me.server_filter)
        Me.filters_group.Controls.Add(Me.reset_filters)
        Me.filters_group.Controls.Add(Me.undo_filters)
        Me.filters_group.Controls.Add(Me.apply_filters)
        Me.filters_group.Controls.Add(Me.t_players)
        Me.filters_group.Controls.Add(Me.filters_set)
        Me.filters_group.Controls.Add(Me.filters_load)
        Me.filters_group.Controls.Add(Me.filters_save)
        Me.filters_group.Enabled = False
        Me.filters_group.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.filters_group.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.filters_group.Location = New System.Drawing.Point(8, 80)
        Me.filters_group.Name = "filters_group"
        Me.filters_group.Size = New System.Drawing.Size(848, 128)
        Me.filters_group.TabIndex = 154
        Me.filters_group.TabStop = False
        Me.filters_group.Text = "Filters"
        '
        'clear_filter_selections
        '
        Me.clear_filter_selections.BackColor = System.Drawing.Color.FromArgb(CType(68, Byte), CType(59, Byte), CType(44, Byte))
        Me.clear_filter_selections.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.clear_filter_selections.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clear_filter_selections.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.clear_filter_selections.Location = New System.Drawing.Point(796, 38)
        Me.clear_filter_selections.Name = "clear_filter_selections"
        Me.clear_filter_selections.Size = New System.Drawing.Size(44, 18)
        Me.clear_filter_selections.TabIndex = 238
        Me.clear_filter_selections.Text = "Clear"
        Me.toolTip1.SetToolTip(Me.clear_filter_selections, "Clear all current filter selections")
        '
        'Label14
        '
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.Label14.Location = New System.Drawing.Point(256, 74)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(70, 16)
        Me.Label14.TabIndex = 237
        Me.Label14.Text = "Favourites"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'p_favs
        '
        Me.p_favs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p_favs.Image = CType(resources.GetObject("p_favs.Image"), System.Drawing.Image)
        Me.p_favs.Location = New System.Drawing.Point(232, 72)
        Me.p_favs.Name = "p_favs"
        Me.p_favs.Size = New System.Drawing.Size(20, 20)
        Me.p_favs.TabIndex = 236
        Me.p_favs.TabStop = False
        '
        'qf_favs
        '
        Me.qf_favs.BackColor = System.Drawing.Color.FromArgb(CType(68, Byte), CType(59, Byte), CType(44, Byte))
        Me.qf_favs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.qf_favs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qf_favs.ForeColor = System.Drawing.Color.White
        Me.qf_favs.Location = New System.Drawing.Point(662, 74)
        Me.qf_favs.Name = "qf_favs"
        Me.qf_favs.Size = New System.Drawing.Size(16, 21)
        Me.qf_favs.TabIndex = 235
        Me.qf_favs.Text = "e"
        Me.qf_favs.Visible = False
        '
        'Label55
        '
        Me.Label55.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.Label55.Location = New System.Drawing.Point(560, 98)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(26, 16)
        Me.Label55.TabIndex = 234
        Me.Label55.Text = "Map"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.Label54.Location = New System.Drawing.Point(474, 98)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(26, 16)
        Me.Label54.TabIndex = 233
        Me.Label54.Text = "Ping"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.Label53.Location = New System.Drawing.Point(232, 98)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(44, 16)
        Me.Label53.TabIndex = 232
        Me.Label53.Text = "Server"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.Label52.Location = New System.Drawing.Point(256, 50)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(70, 16)
        Me.Label52.TabIndex = 229
        Me.Label52.Text = "Friendly Fire"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(189, Byte), CType(175, Byte), CType(104, Byte))
        Me.Label51.Location = New System.Drawing.Point(256, 26)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(78, 16)
        Me.Label51.TabIndex = 228
        Me.Label51.Text = "Auto-Balance"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'p_ff
        '
        Me.p_ff.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p_ff.Image = CType(resources.GetObject("p_ff.Image"), System.Drawing.Image)
        Me.p_ff.Location = New System.Drawing.Point(232, 48)
        Me.p_ff.Name = "p_ff"
        Me.p_ff.Size = New System.Drawing.Size(20, 20)
        Me.p_ff.TabIndex = 227
        Me.p_ff.TabStop = False
        '
        'p_ab
        '
        Me.p_ab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p_ab.Image = CType(resources.GetObject("p_ab.Image"), System.Drawing.Image)
        Me.p_ab.Location = New System.Drawing.Point(232, 24)
        Me.p_ab.Name = "p_ab"
        Me.p_ab.Size = New System.Drawing.Size(20, 20)
        Me.p_ab.TabIndex = 226
        Me.p_ab.TabStop = False
        '
        'o_freespots
        '
        Me.o_freespots.BackColor = System.Drawing.Color.FromArgb(CType(68, Byte), CType(59, Byte), CType(44, Byte))
        Me.o_freespots.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.o_freespots.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o_freespots.ForeColor = System.Drawing.Color.White
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
#End Region

End Class
