Partial Class serverinfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents si_name As System.Windows.Forms.Label
    Friend WithEvents si_game_groupBox As System.Windows.Forms.GroupBox
    Friend WithEvents label_server_spawntime As System.Windows.Forms.Label
    Friend WithEvents label_server_teamratio As System.Windows.Forms.Label
    Friend WithEvents label_server_gametype As System.Windows.Forms.Label
    Friend WithEvents si_ticketratio As System.Windows.Forms.Label
    Friend WithEvents label_server_ticketratio As System.Windows.Forms.Label
    Friend WithEvents label_server_rounds As System.Windows.Forms.Label
    Friend WithEvents label_server_timelimit As System.Windows.Forms.Label
    Friend WithEvents si_timelimit As System.Windows.Forms.Label
    Friend WithEvents si_teamratio As System.Windows.Forms.Label
    Friend WithEvents label_server_players As System.Windows.Forms.Label
    Friend WithEvents si_spawntime As System.Windows.Forms.Label
    Friend WithEvents si_roundpermap As System.Windows.Forms.Label
    Friend WithEvents label_map As System.Windows.Forms.Label
    Friend WithEvents si_players As System.Windows.Forms.Label
    Friend WithEvents si_gametype As System.Windows.Forms.Label
    Friend WithEvents si_basic_groupBox As System.Windows.Forms.GroupBox
    Friend WithEvents si_os As System.Windows.Forms.Label
    Friend WithEvents si_dedicated_pb As System.Windows.Forms.PictureBox
    Friend WithEvents si_ranked_pb As System.Windows.Forms.PictureBox
    Friend WithEvents label_server_dedicated As System.Windows.Forms.Label
    Friend WithEvents label_server_ranked As System.Windows.Forms.Label
    Friend WithEvents server_label_os As System.Windows.Forms.Label
    Friend WithEvents si_playerlist As System.Windows.Forms.ListBox
    Friend WithEvents si_options_groupBox As System.Windows.Forms.GroupBox
    Friend WithEvents si_label_unlocks As System.Windows.Forms.Label
    Friend WithEvents si_label_pure As System.Windows.Forms.Label
    Friend WithEvents si_label_ff As System.Windows.Forms.Label
    Friend WithEvents si_label_autobalance As System.Windows.Forms.Label
    Friend WithEvents si_label_voip As System.Windows.Forms.Label
    Friend WithEvents si_label_punkbuster As System.Windows.Forms.Label
    Friend WithEvents si_label_pword As System.Windows.Forms.Label
    Friend WithEvents si_anticheat_pb As System.Windows.Forms.PictureBox
    Friend WithEvents si_voip_pb As System.Windows.Forms.PictureBox
    Friend WithEvents si_autobalance_pb As System.Windows.Forms.PictureBox
    Friend WithEvents si_ff_pb As System.Windows.Forms.PictureBox
    Friend WithEvents si_pure_pb As System.Windows.Forms.PictureBox
    Friend WithEvents si_unlocks_pb As System.Windows.Forms.PictureBox
    Friend WithEvents si_password_pb As System.Windows.Forms.PictureBox
    Friend WithEvents si_gamever As System.Windows.Forms.Label
    Friend WithEvents si_ip As System.Windows.Forms.Label
    Friend WithEvents si_map_size As System.Windows.Forms.Label
    Friend WithEvents si_map As System.Windows.Forms.Label
    Friend WithEvents map_preview_pic As System.Windows.Forms.PictureBox
    Friend WithEvents si_battlerecorder_pb As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents button_close As System.Windows.Forms.Button
    Friend WithEvents button_action As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(serverinfo))
        Me.si_name = New System.Windows.Forms.Label
        Me.si_game_groupBox = New System.Windows.Forms.GroupBox
        Me.label_server_spawntime = New System.Windows.Forms.Label
        Me.label_server_teamratio = New System.Windows.Forms.Label
        Me.label_server_gametype = New System.Windows.Forms.Label
        Me.si_ticketratio = New System.Windows.Forms.Label
        Me.label_server_ticketratio = New System.Windows.Forms.Label
        Me.label_server_rounds = New System.Windows.Forms.Label
        Me.label_server_timelimit = New System.Windows.Forms.Label
        Me.si_timelimit = New System.Windows.Forms.Label
        Me.si_teamratio = New System.Windows.Forms.Label
        Me.label_server_players = New System.Windows.Forms.Label
        Me.si_spawntime = New System.Windows.Forms.Label
        Me.si_roundpermap = New System.Windows.Forms.Label
        Me.label_map = New System.Windows.Forms.Label
        Me.si_players = New System.Windows.Forms.Label
        Me.si_gametype = New System.Windows.Forms.Label
        Me.si_map_size = New System.Windows.Forms.Label
        Me.si_basic_groupBox = New System.Windows.Forms.GroupBox
        Me.si_os = New System.Windows.Forms.Label
        Me.si_dedicated_pb = New System.Windows.Forms.PictureBox
        Me.si_ranked_pb = New System.Windows.Forms.PictureBox
        Me.label_server_dedicated = New System.Windows.Forms.Label
        Me.label_server_ranked = New System.Windows.Forms.Label
        Me.server_label_os = New System.Windows.Forms.Label
        Me.si_playerlist = New System.Windows.Forms.ListBox
        Me.button_close = New System.Windows.Forms.Button
        Me.button_action = New System.Windows.Forms.Button
        Me.si_options_groupBox = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.si_battlerecorder_pb = New System.Windows.Forms.PictureBox
        Me.si_label_unlocks = New System.Windows.Forms.Label
        Me.si_label_pure = New System.Windows.Forms.Label
        Me.si_label_ff = New System.Windows.Forms.Label
        Me.si_label_autobalance = New System.Windows.Forms.Label
        Me.si_label_voip = New System.Windows.Forms.Label
        Me.si_label_punkbuster = New System.Windows.Forms.Label
        Me.si_label_pword = New System.Windows.Forms.Label
        Me.si_anticheat_pb = New System.Windows.Forms.PictureBox
        Me.si_voip_pb = New System.Windows.Forms.PictureBox
        Me.si_autobalance_pb = New System.Windows.Forms.PictureBox
        Me.si_ff_pb = New System.Windows.Forms.PictureBox
        Me.si_pure_pb = New System.Windows.Forms.PictureBox
        Me.si_unlocks_pb = New System.Windows.Forms.PictureBox
        Me.si_password_pb = New System.Windows.Forms.PictureBox
        Me.si_gamever = New System.Windows.Forms.Label
        Me.si_ip = New System.Windows.Forms.Label
        Me.si_map = New System.Windows.Forms.Label
        Me.map_preview_pic = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.si_game_groupBox.SuspendLayout()
        Me.si_basic_groupBox.SuspendLayout()
        Me.si_options_groupBox.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'si_name
        '
        Me.si_name.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_name.Location = New System.Drawing.Point(16, 17)
        Me.si_name.Name = "si_name"
        Me.si_name.Size = New System.Drawing.Size(568, 32)
        Me.si_name.TabIndex = 87
        Me.si_name.Text = "server_name"
        '
        'si_game_groupBox
        '
        Me.si_game_groupBox.Controls.Add(Me.label_server_spawntime)
        Me.si_game_groupBox.Controls.Add(Me.label_server_teamratio)
        Me.si_game_groupBox.Controls.Add(Me.label_server_gametype)
        Me.si_game_groupBox.Controls.Add(Me.si_ticketratio)
        Me.si_game_groupBox.Controls.Add(Me.label_server_ticketratio)
        Me.si_game_groupBox.Controls.Add(Me.label_server_rounds)
        Me.si_game_groupBox.Controls.Add(Me.label_server_timelimit)
        Me.si_game_groupBox.Controls.Add(Me.si_timelimit)
        Me.si_game_groupBox.Controls.Add(Me.si_teamratio)
        Me.si_game_groupBox.Controls.Add(Me.label_server_players)
        Me.si_game_groupBox.Controls.Add(Me.si_spawntime)
        Me.si_game_groupBox.Controls.Add(Me.si_roundpermap)
        Me.si_game_groupBox.Controls.Add(Me.label_map)
        Me.si_game_groupBox.Controls.Add(Me.si_players)
        Me.si_game_groupBox.Controls.Add(Me.si_gametype)
        Me.si_game_groupBox.Controls.Add(Me.si_map_size)
        Me.si_game_groupBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.si_game_groupBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_game_groupBox.Location = New System.Drawing.Point(16, 136)
        Me.si_game_groupBox.Name = "si_game_groupBox"
        Me.si_game_groupBox.Size = New System.Drawing.Size(208, 216)
        Me.si_game_groupBox.TabIndex = 97
        Me.si_game_groupBox.TabStop = False
        Me.si_game_groupBox.Text = "Game Info"
        '
        'label_server_spawntime
        '
        Me.label_server_spawntime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_server_spawntime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.label_server_spawntime.Location = New System.Drawing.Point(8, 192)
        Me.label_server_spawntime.Name = "label_server_spawntime"
        Me.label_server_spawntime.Size = New System.Drawing.Size(80, 16)
        Me.label_server_spawntime.TabIndex = 72
        Me.label_server_spawntime.Text = "Spawn Time:"
        '
        'label_server_teamratio
        '
        Me.label_server_teamratio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_server_teamratio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.label_server_teamratio.Location = New System.Drawing.Point(8, 168)
        Me.label_server_teamratio.Name = "label_server_teamratio"
        Me.label_server_teamratio.Size = New System.Drawing.Size(80, 16)
        Me.label_server_teamratio.TabIndex = 71
        Me.label_server_teamratio.Text = "Team ratio:"
        '
        'label_server_gametype
        '
        Me.label_server_gametype.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_server_gametype.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.label_server_gametype.Location = New System.Drawing.Point(8, 48)
        Me.label_server_gametype.Name = "label_server_gametype"
        Me.label_server_gametype.Size = New System.Drawing.Size(80, 16)
        Me.label_server_gametype.TabIndex = 70
        Me.label_server_gametype.Text = "Game Type:"
        '
        'si_ticketratio
        '
        Me.si_ticketratio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_ticketratio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_ticketratio.Location = New System.Drawing.Point(88, 144)
        Me.si_ticketratio.Name = "si_ticketratio"
        Me.si_ticketratio.Size = New System.Drawing.Size(96, 16)
        Me.si_ticketratio.TabIndex = 78
        '
        'label_server_ticketratio
        '
        Me.label_server_ticketratio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_server_ticketratio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.label_server_ticketratio.Location = New System.Drawing.Point(8, 144)
        Me.label_server_ticketratio.Name = "label_server_ticketratio"
        Me.label_server_ticketratio.Size = New System.Drawing.Size(80, 16)
        Me.label_server_ticketratio.TabIndex = 69
        Me.label_server_ticketratio.Text = "Ticket ratio:"
        '
        'label_server_rounds
        '
        Me.label_server_rounds.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_server_rounds.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.label_server_rounds.Location = New System.Drawing.Point(8, 96)
        Me.label_server_rounds.Name = "label_server_rounds"
        Me.label_server_rounds.Size = New System.Drawing.Size(80, 16)
        Me.label_server_rounds.TabIndex = 68
        Me.label_server_rounds.Text = "Rounds:"
        '
        'label_server_timelimit
        '
        Me.label_server_timelimit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_server_timelimit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.label_server_timelimit.Location = New System.Drawing.Point(8, 120)
        Me.label_server_timelimit.Name = "label_server_timelimit"
        Me.label_server_timelimit.Size = New System.Drawing.Size(80, 16)
        Me.label_server_timelimit.TabIndex = 67
        Me.label_server_timelimit.Text = "Time limit:"
        '
        'si_timelimit
        '
        Me.si_timelimit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_timelimit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_timelimit.Location = New System.Drawing.Point(88, 120)
        Me.si_timelimit.Name = "si_timelimit"
        Me.si_timelimit.Size = New System.Drawing.Size(96, 16)
        Me.si_timelimit.TabIndex = 77
        '
        'si_teamratio
        '
        Me.si_teamratio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_teamratio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_teamratio.Location = New System.Drawing.Point(88, 168)
        Me.si_teamratio.Name = "si_teamratio"
        Me.si_teamratio.Size = New System.Drawing.Size(96, 16)
        Me.si_teamratio.TabIndex = 79
        '
        'label_server_players
        '
        Me.label_server_players.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_server_players.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.label_server_players.Location = New System.Drawing.Point(8, 72)
        Me.label_server_players.Name = "label_server_players"
        Me.label_server_players.Size = New System.Drawing.Size(80, 16)
        Me.label_server_players.TabIndex = 66
        Me.label_server_players.Text = "Players:"
        '
        'si_spawntime
        '
        Me.si_spawntime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_spawntime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_spawntime.Location = New System.Drawing.Point(88, 192)
        Me.si_spawntime.Name = "si_spawntime"
        Me.si_spawntime.Size = New System.Drawing.Size(96, 16)
        Me.si_spawntime.TabIndex = 80
        '
        'si_roundpermap
        '
        Me.si_roundpermap.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_roundpermap.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_roundpermap.Location = New System.Drawing.Point(88, 96)
        Me.si_roundpermap.Name = "si_roundpermap"
        Me.si_roundpermap.Size = New System.Drawing.Size(96, 16)
        Me.si_roundpermap.TabIndex = 76
        '
        'label_map
        '
        Me.label_map.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_map.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.label_map.Location = New System.Drawing.Point(8, 24)
        Me.label_map.Name = "label_map"
        Me.label_map.Size = New System.Drawing.Size(80, 16)
        Me.label_map.TabIndex = 65
        Me.label_map.Text = "Map Size:"
        '
        'si_players
        '
        Me.si_players.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_players.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_players.Location = New System.Drawing.Point(88, 72)
        Me.si_players.Name = "si_players"
        Me.si_players.Size = New System.Drawing.Size(96, 16)
        Me.si_players.TabIndex = 75
        '
        'si_gametype
        '
        Me.si_gametype.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_gametype.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_gametype.Location = New System.Drawing.Point(88, 48)
        Me.si_gametype.Name = "si_gametype"
        Me.si_gametype.Size = New System.Drawing.Size(96, 16)
        Me.si_gametype.TabIndex = 74
        '
        'si_map_size
        '
        Me.si_map_size.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_map_size.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_map_size.Location = New System.Drawing.Point(88, 24)
        Me.si_map_size.Name = "si_map_size"
        Me.si_map_size.Size = New System.Drawing.Size(96, 16)
        Me.si_map_size.TabIndex = 73
        '
        'si_basic_groupBox
        '
        Me.si_basic_groupBox.Controls.Add(Me.si_os)
        Me.si_basic_groupBox.Controls.Add(Me.si_dedicated_pb)
        Me.si_basic_groupBox.Controls.Add(Me.si_ranked_pb)
        Me.si_basic_groupBox.Controls.Add(Me.label_server_dedicated)
        Me.si_basic_groupBox.Controls.Add(Me.label_server_ranked)
        Me.si_basic_groupBox.Controls.Add(Me.server_label_os)
        Me.si_basic_groupBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.si_basic_groupBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_basic_groupBox.Location = New System.Drawing.Point(16, 368)
        Me.si_basic_groupBox.Name = "si_basic_groupBox"
        Me.si_basic_groupBox.Size = New System.Drawing.Size(208, 96)
        Me.si_basic_groupBox.TabIndex = 95
        Me.si_basic_groupBox.TabStop = False
        Me.si_basic_groupBox.Text = "Basic Server Info"
        '
        'si_os
        '
        Me.si_os.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_os.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_os.Location = New System.Drawing.Point(80, 72)
        Me.si_os.Name = "si_os"
        Me.si_os.Size = New System.Drawing.Size(88, 16)
        Me.si_os.TabIndex = 66
        '
        'si_dedicated_pb
        '
        Me.si_dedicated_pb.Location = New System.Drawing.Point(8, 40)
        Me.si_dedicated_pb.Name = "si_dedicated_pb"
        Me.si_dedicated_pb.Size = New System.Drawing.Size(20, 20)
        Me.si_dedicated_pb.TabIndex = 65
        Me.si_dedicated_pb.TabStop = False
        '
        'si_ranked_pb
        '
        Me.si_ranked_pb.Location = New System.Drawing.Point(8, 16)
        Me.si_ranked_pb.Name = "si_ranked_pb"
        Me.si_ranked_pb.Size = New System.Drawing.Size(20, 20)
        Me.si_ranked_pb.TabIndex = 61
        Me.si_ranked_pb.TabStop = False
        '
        'label_server_dedicated
        '
        Me.label_server_dedicated.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_server_dedicated.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.label_server_dedicated.Location = New System.Drawing.Point(34, 40)
        Me.label_server_dedicated.Name = "label_server_dedicated"
        Me.label_server_dedicated.Size = New System.Drawing.Size(134, 16)
        Me.label_server_dedicated.TabIndex = 63
        Me.label_server_dedicated.Text = "Dedicated"
        Me.label_server_dedicated.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label_server_ranked
        '
        Me.label_server_ranked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_server_ranked.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.label_server_ranked.Location = New System.Drawing.Point(34, 16)
        Me.label_server_ranked.Name = "label_server_ranked"
        Me.label_server_ranked.Size = New System.Drawing.Size(134, 16)
        Me.label_server_ranked.TabIndex = 62
        Me.label_server_ranked.Text = "Ranked"
        Me.label_server_ranked.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'server_label_os
        '
        Me.server_label_os.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.server_label_os.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.server_label_os.Location = New System.Drawing.Point(8, 72)
        Me.server_label_os.Name = "server_label_os"
        Me.server_label_os.Size = New System.Drawing.Size(72, 16)
        Me.server_label_os.TabIndex = 64
        Me.server_label_os.Text = "Server OS:"
        '
        'si_playerlist
        '
        Me.si_playerlist.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.si_playerlist.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.si_playerlist.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_playerlist.Location = New System.Drawing.Point(8, 16)
        Me.si_playerlist.Name = "si_playerlist"
        Me.si_playerlist.Size = New System.Drawing.Size(144, 301)
        Me.si_playerlist.TabIndex = 90
        '
        'button_close
        '
        Me.button_close.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.button_close.DialogResult = System.Windows.Forms.DialogResult.No
        Me.button_close.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.button_close.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_close.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.button_close.Location = New System.Drawing.Point(240, 376)
        Me.button_close.Name = "button_close"
        Me.button_close.Size = New System.Drawing.Size(80, 32)
        Me.button_close.TabIndex = 94
        Me.button_close.Text = "Close"
        '
        'button_action
        '
        Me.button_action.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.button_action.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.button_action.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.button_action.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_action.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.button_action.Location = New System.Drawing.Point(336, 376)
        Me.button_action.Name = "button_action"
        Me.button_action.Size = New System.Drawing.Size(80, 32)
        Me.button_action.TabIndex = 93
        Me.button_action.Text = "Launch"
        '
        'si_options_groupBox
        '
        Me.si_options_groupBox.Controls.Add(Me.Label1)
        Me.si_options_groupBox.Controls.Add(Me.si_battlerecorder_pb)
        Me.si_options_groupBox.Controls.Add(Me.si_label_unlocks)
        Me.si_options_groupBox.Controls.Add(Me.si_label_pure)
        Me.si_options_groupBox.Controls.Add(Me.si_label_ff)
        Me.si_options_groupBox.Controls.Add(Me.si_label_autobalance)
        Me.si_options_groupBox.Controls.Add(Me.si_label_voip)
        Me.si_options_groupBox.Controls.Add(Me.si_label_punkbuster)
        Me.si_options_groupBox.Controls.Add(Me.si_label_pword)
        Me.si_options_groupBox.Controls.Add(Me.si_anticheat_pb)
        Me.si_options_groupBox.Controls.Add(Me.si_voip_pb)
        Me.si_options_groupBox.Controls.Add(Me.si_autobalance_pb)
        Me.si_options_groupBox.Controls.Add(Me.si_ff_pb)
        Me.si_options_groupBox.Controls.Add(Me.si_pure_pb)
        Me.si_options_groupBox.Controls.Add(Me.si_unlocks_pb)
        Me.si_options_groupBox.Controls.Add(Me.si_password_pb)
        Me.si_options_groupBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.si_options_groupBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_options_groupBox.Location = New System.Drawing.Point(240, 136)
        Me.si_options_groupBox.Name = "si_options_groupBox"
        Me.si_options_groupBox.Size = New System.Drawing.Size(176, 216)
        Me.si_options_groupBox.TabIndex = 96
        Me.si_options_groupBox.TabStop = False
        Me.si_options_groupBox.Text = "Options"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(40, 184)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "Battle Recorder"
        '
        'si_battlerecorder_pb
        '
        Me.si_battlerecorder_pb.Location = New System.Drawing.Point(8, 184)
        Me.si_battlerecorder_pb.Name = "si_battlerecorder_pb"
        Me.si_battlerecorder_pb.Size = New System.Drawing.Size(20, 20)
        Me.si_battlerecorder_pb.TabIndex = 99
        Me.si_battlerecorder_pb.TabStop = False
        '
        'si_label_unlocks
        '
        Me.si_label_unlocks.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.si_label_unlocks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_label_unlocks.Location = New System.Drawing.Point(40, 160)
        Me.si_label_unlocks.Name = "si_label_unlocks"
        Me.si_label_unlocks.Size = New System.Drawing.Size(128, 16)
        Me.si_label_unlocks.TabIndex = 98
        Me.si_label_unlocks.Text = "Global unlocks"
        '
        'si_label_pure
        '
        Me.si_label_pure.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.si_label_pure.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_label_pure.Location = New System.Drawing.Point(40, 136)
        Me.si_label_pure.Name = "si_label_pure"
        Me.si_label_pure.Size = New System.Drawing.Size(128, 16)
        Me.si_label_pure.TabIndex = 97
        Me.si_label_pure.Text = "Pure"
        '
        'si_label_ff
        '
        Me.si_label_ff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_label_ff.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_label_ff.Location = New System.Drawing.Point(40, 112)
        Me.si_label_ff.Name = "si_label_ff"
        Me.si_label_ff.Size = New System.Drawing.Size(128, 16)
        Me.si_label_ff.TabIndex = 96
        Me.si_label_ff.Text = "Friendly Fire"
        '
        'si_label_autobalance
        '
        Me.si_label_autobalance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_label_autobalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_label_autobalance.Location = New System.Drawing.Point(40, 88)
        Me.si_label_autobalance.Name = "si_label_autobalance"
        Me.si_label_autobalance.Size = New System.Drawing.Size(128, 16)
        Me.si_label_autobalance.TabIndex = 95
        Me.si_label_autobalance.Text = "Autobalance"
        '
        'si_label_voip
        '
        Me.si_label_voip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_label_voip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_label_voip.Location = New System.Drawing.Point(40, 64)
        Me.si_label_voip.Name = "si_label_voip"
        Me.si_label_voip.Size = New System.Drawing.Size(128, 16)
        Me.si_label_voip.TabIndex = 94
        Me.si_label_voip.Text = "VoIP"
        '
        'si_label_punkbuster
        '
        Me.si_label_punkbuster.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_label_punkbuster.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_label_punkbuster.Location = New System.Drawing.Point(40, 40)
        Me.si_label_punkbuster.Name = "si_label_punkbuster"
        Me.si_label_punkbuster.Size = New System.Drawing.Size(128, 16)
        Me.si_label_punkbuster.TabIndex = 93
        Me.si_label_punkbuster.Text = "Punkbuster"
        '
        'si_label_pword
        '
        Me.si_label_pword.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_label_pword.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_label_pword.Location = New System.Drawing.Point(40, 16)
        Me.si_label_pword.Name = "si_label_pword"
        Me.si_label_pword.Size = New System.Drawing.Size(128, 16)
        Me.si_label_pword.TabIndex = 92
        Me.si_label_pword.Text = "Password"
        '
        'si_anticheat_pb
        '
        Me.si_anticheat_pb.Location = New System.Drawing.Point(8, 40)
        Me.si_anticheat_pb.Name = "si_anticheat_pb"
        Me.si_anticheat_pb.Size = New System.Drawing.Size(20, 20)
        Me.si_anticheat_pb.TabIndex = 85
        Me.si_anticheat_pb.TabStop = False
        '
        'si_voip_pb
        '
        Me.si_voip_pb.Location = New System.Drawing.Point(8, 64)
        Me.si_voip_pb.Name = "si_voip_pb"
        Me.si_voip_pb.Size = New System.Drawing.Size(20, 20)
        Me.si_voip_pb.TabIndex = 86
        Me.si_voip_pb.TabStop = False
        '
        'si_autobalance_pb
        '
        Me.si_autobalance_pb.Location = New System.Drawing.Point(8, 88)
        Me.si_autobalance_pb.Name = "si_autobalance_pb"
        Me.si_autobalance_pb.Size = New System.Drawing.Size(20, 20)
        Me.si_autobalance_pb.TabIndex = 87
        Me.si_autobalance_pb.TabStop = False
        '
        'si_ff_pb
        '
        Me.si_ff_pb.Location = New System.Drawing.Point(8, 112)
        Me.si_ff_pb.Name = "si_ff_pb"
        Me.si_ff_pb.Size = New System.Drawing.Size(20, 20)
        Me.si_ff_pb.TabIndex = 88
        Me.si_ff_pb.TabStop = False
        '
        'si_pure_pb
        '
        Me.si_pure_pb.Location = New System.Drawing.Point(8, 136)
        Me.si_pure_pb.Name = "si_pure_pb"
        Me.si_pure_pb.Size = New System.Drawing.Size(20, 20)
        Me.si_pure_pb.TabIndex = 89
        Me.si_pure_pb.TabStop = False
        '
        'si_unlocks_pb
        '
        Me.si_unlocks_pb.Location = New System.Drawing.Point(8, 160)
        Me.si_unlocks_pb.Name = "si_unlocks_pb"
        Me.si_unlocks_pb.Size = New System.Drawing.Size(20, 20)
        Me.si_unlocks_pb.TabIndex = 90
        Me.si_unlocks_pb.TabStop = False
        '
        'si_password_pb
        '
        Me.si_password_pb.Location = New System.Drawing.Point(8, 16)
        Me.si_password_pb.Name = "si_password_pb"
        Me.si_password_pb.Size = New System.Drawing.Size(20, 20)
        Me.si_password_pb.TabIndex = 91
        Me.si_password_pb.TabStop = False
        '
        'si_gamever
        '
        Me.si_gamever.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_gamever.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_gamever.Location = New System.Drawing.Point(240, 440)
        Me.si_gamever.Name = "si_gamever"
        Me.si_gamever.Size = New System.Drawing.Size(184, 23)
        Me.si_gamever.TabIndex = 89
        Me.si_gamever.Text = "Version: server_gamever"
        Me.si_gamever.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'si_ip
        '
        Me.si_ip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_ip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_ip.Location = New System.Drawing.Point(16, 48)
        Me.si_ip.Name = "si_ip"
        Me.si_ip.Size = New System.Drawing.Size(176, 24)
        Me.si_ip.TabIndex = 88
        Me.si_ip.Text = "server_ip:server_port"
        '
        'si_map
        '
        Me.si_map.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.si_map.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.si_map.Location = New System.Drawing.Point(16, 96)
        Me.si_map.Name = "si_map"
        Me.si_map.Size = New System.Drawing.Size(360, 24)
        Me.si_map.TabIndex = 98
        Me.si_map.Text = "map_name"
        '
        'map_preview_pic
        '
        Me.map_preview_pic.Location = New System.Drawing.Point(608, 16)
        Me.map_preview_pic.Name = "map_preview_pic"
        Me.map_preview_pic.Size = New System.Drawing.Size(250, 250)
        Me.map_preview_pic.TabIndex = 99
        Me.map_preview_pic.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.si_playerlist)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(432, 136)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 328)
        Me.GroupBox1.TabIndex = 100
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Players"
        '
        'serverinfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(872, 493)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.map_preview_pic)
        Me.Controls.Add(Me.si_map)
        Me.Controls.Add(Me.si_name)
        Me.Controls.Add(Me.si_game_groupBox)
        Me.Controls.Add(Me.si_basic_groupBox)
        Me.Controls.Add(Me.button_close)
        Me.Controls.Add(Me.button_action)
        Me.Controls.Add(Me.si_options_groupBox)
        Me.Controls.Add(Me.si_gamever)
        Me.Controls.Add(Me.si_ip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "serverinfo"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Server Information"
        Me.si_game_groupBox.ResumeLayout(False)
        Me.si_basic_groupBox.ResumeLayout(False)
        Me.si_options_groupBox.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
