Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        '
        'qf_maps
        '
        Me.qf_maps.Items.AddRange(New Object() {"All", "Likes Only", "All Except Dislikes", "Dalian Plant", "Daqing Oilfields", "Dragon Valley", "Fushe Pass", "Gulf Of Oman", "Kubra Dam", "Mashtuur City", "Operation Clean Sweep", "Sharqi Peninsula", "Songhua Stalemate", "Strike At Karkand", "Zatar Wetlands"})
        Me.qf_maps.Location = New System.Drawing.Point(520, 96)
        Me.qf_maps.MaxDropDownItems = 16
        Me.qf_maps.Name = "qf_maps"
        Me.qf_maps.TabIndex = 132
        Me.qf_maps.Text = "All"
        '
        'Label35
        '
        Me.Label35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(656, 96)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(80, 16)
        Me.Label35.TabIndex = 131
        Me.Label35.Text = "Maps"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(600, 32)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(16, 16)
        Me.Label33.TabIndex = 127
        Me.Label33.Text = "M"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'qf_mapsize_m
        '
        Me.qf_mapsize_m.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.qf_mapsize_m.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.qf_mapsize_m.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qf_mapsize_m.ForeColor = System.Drawing.Color.White
        Me.qf_mapsize_m.Location = New System.Drawing.Point(568, 32)
        Me.qf_mapsize_m.Name = "qf_mapsize_m"
        Me.qf_mapsize_m.Size = New System.Drawing.Size(24, 21)
        Me.qf_mapsize_m.TabIndex = 126
        Me.qf_mapsize_m.Text = "1"
        '
        'Label32
        '
        Me.Label32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(648, 32)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(16, 16)
        Me.Label32.TabIndex = 125
        Me.Label32.Text = "S"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'qf_mapsize_s
        '
        Me.qf_mapsize_s.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.qf_mapsize_s.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.qf_mapsize_s.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qf_mapsize_s.ForeColor = System.Drawing.Color.White
        Me.qf_mapsize_s.Location = New System.Drawing.Point(616, 32)
        Me.qf_mapsize_s.Name = "qf_mapsize_s"
        Me.qf_mapsize_s.Size = New System.Drawing.Size(24, 21)
        Me.qf_mapsize_s.TabIndex = 124
        Me.qf_mapsize_s.Text = "1"
        '
        'Label31
        '
        Me.Label31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(552, 32)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(16, 16)
        Me.Label31.TabIndex = 123
        Me.Label31.Text = "L"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'qf_mapsize_l
        '
        Me.qf_mapsize_l.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.qf_mapsize_l.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.qf_mapsize_l.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qf_mapsize_l.ForeColor = System.Drawing.Color.White
        Me.qf_mapsize_l.Location = New System.Drawing.Point(520, 32)
        Me.qf_mapsize_l.Name = "qf_mapsize_l"
        Me.qf_mapsize_l.Size = New System.Drawing.Size(24, 21)
        Me.qf_mapsize_l.TabIndex = 122
        Me.qf_mapsize_l.Text = "1"
        '
        'Label29
        '
        Me.Label29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(344, 96)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(88, 16)
        Me.Label29.TabIndex = 121
        Me.Label29.Text = "Open Spots"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(344, 32)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(96, 16)
        Me.Label30.TabIndex = 120
        Me.Label30.Text = "Minimum Players"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'qf_openspots
        '
        Me.qf_openspots.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.qf_openspots.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.qf_openspots.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qf_openspots.ForeColor = System.Drawing.Color.White
        Me.qf_openspots.Location = New System.Drawing.Point(200, 96)
        Me.qf_openspots.Name = "qf_openspots"
        Me.qf_openspots.Size = New System.Drawing.Size(24, 21)
        Me.qf_openspots.TabIndex = 119
        Me.qf_openspots.Text = "0"
        '
        'qf_minplayers
        '
        Me.qf_minplayers.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.qf_minplayers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.qf_minplayers.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qf_minplayers.ForeColor = System.Drawing.Color.White
        Me.qf_minplayers.Location = New System.Drawing.Point(200, 32)
        Me.qf_minplayers.Name = "qf_minplayers"
        Me.qf_minplayers.Size = New System.Drawing.Size(24, 21)
        Me.qf_minplayers.TabIndex = 118
        Me.qf_minplayers.Text = "0"
        '
        'detailed_search_start
        '
        Me.detailed_search_start.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.detailed_search_start.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.detailed_search_start.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.detailed_search_start.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.detailed_search_start.Location = New System.Drawing.Point(688, 144)
        Me.detailed_search_start.Name = "detailed_search_start"
        Me.detailed_search_start.Size = New System.Drawing.Size(80, 32)
        Me.detailed_search_start.TabIndex = 44
        Me.detailed_search_start.Text = "Search"
        '
        'zw_c
        '
        Me.zw_c.Location = New System.Drawing.Point(768, 256)
        Me.zw_c.Name = "zw_c"
        Me.zw_c.Size = New System.Drawing.Size(24, 16)
        Me.zw_c.TabIndex = 109
        Me.zw_c.Text = "o"
        Me.zw_c.Visible = False
        '
        'sak_c
        '
        Me.sak_c.Location = New System.Drawing.Point(768, 216)
        Me.sak_c.Name = "sak_c"
        Me.sak_c.Size = New System.Drawing.Size(24, 16)
        Me.sak_c.TabIndex = 108
        Me.sak_c.Text = "o"
        Me.sak_c.Visible = False
        '
        'ss_c
        '
        Me.ss_c.Location = New System.Drawing.Point(768, 176)
        Me.ss_c.Name = "ss_c"
        Me.ss_c.Size = New System.Drawing.Size(24, 16)
        Me.ss_c.TabIndex = 107
        Me.ss_c.Text = "o"
        Me.ss_c.Visible = False
        '
        'sp_c
        '
        Me.sp_c.Location = New System.Drawing.Point(768, 136)
        Me.sp_c.Name = "sp_c"
        Me.sp_c.Size = New System.Drawing.Size(24, 16)
        Me.sp_c.TabIndex = 106
        Me.sp_c.Text = "o"
        Me.sp_c.Visible = False
        '
        'ocs_c
        '
        Me.ocs_c.Location = New System.Drawing.Point(768, 96)
        Me.ocs_c.Name = "ocs_c"
        Me.ocs_c.Size = New System.Drawing.Size(24, 16)
        Me.ocs_c.TabIndex = 105
        Me.ocs_c.Text = "o"
        Me.ocs_c.Visible = False
        '
        'mc_c
        '
        Me.mc_c.Location = New System.Drawing.Point(768, 56)
        Me.mc_c.Name = "mc_c"
        Me.mc_c.Size = New System.Drawing.Size(24, 16)
        Me.mc_c.TabIndex = 104
        Me.mc_c.Text = "o"
        Me.mc_c.Visible = False
        '
        'zw_o
        '
        Me.zw_o.Cursor = System.Windows.Forms.Cursors.Hand
        Me.zw_o.Image = CType(resources.GetObject("zw_o.Image"), System.Drawing.Image)
        Me.zw_o.Location = New System.Drawing.Point(680, 256)
        Me.zw_o.Name = "zw_o"
        Me.zw_o.Size = New System.Drawing.Size(20, 20)
        Me.zw_o.TabIndex = 103
        Me.zw_o.TabStop = False
        '
        'zw_d
        '
        Me.zw_d.Cursor = System.Windows.Forms.Cursors.Hand
        Me.zw_d.Image = CType(resources.GetObject("zw_d.Image"), System.Drawing.Image)
        Me.zw_d.Location = New System.Drawing.Point(728, 256)
        Me.zw_d.Name = "zw_d"
        Me.zw_d.Size = New System.Drawing.Size(20, 20)
        Me.zw_d.TabIndex = 102
        Me.zw_d.TabStop = False
        '
        'zw_l
        '
        Me.zw_l.Cursor = System.Windows.Forms.Cursors.Hand
        Me.zw_l.Image = CType(resources.GetObject("zw_l.Image"), System.Drawing.Image)
        Me.zw_l.Location = New System.Drawing.Point(632, 256)
        Me.zw_l.Name = "zw_l"
        Me.zw_l.Size = New System.Drawing.Size(20, 20)
        Me.zw_l.TabIndex = 101
        Me.zw_l.TabStop = False
        '
        'sak_o
        '
        Me.sak_o.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sak_o.Image = CType(resources.GetObject("sak_o.Image"), System.Drawing.Image)
        Me.sak_o.Location = New System.Drawing.Point(680, 216)
        Me.sak_o.Name = "sak_o"
        Me.sak_o.Size = New System.Drawing.Size(20, 20)
        Me.sak_o.TabIndex = 100
        Me.sak_o.TabStop = False
        '
        'sak_d
        '
        Me.sak_d.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sak_d.Image = CType(resources.GetObject("sak_d.Image"), System.Drawing.Image)
        Me.sak_d.Location = New System.Drawing.Point(728, 216)
        Me.sak_d.Name = "sak_d"
        Me.sak_d.Size = New System.Drawing.Size(20, 20)
        Me.sak_d.TabIndex = 99
        Me.sak_d.TabStop = False
        '
        'sak_l
        '
        Me.sak_l.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sak_l.Image = CType(resources.GetObject("sak_l.Image"), System.Drawing.Image)
        Me.sak_l.Location = New System.Drawing.Point(632, 216)
        Me.sak_l.Name = "sak_l"
        Me.sak_l.Size = New System.Drawing.Size(20, 20)
        Me.sak_l.TabIndex = 98
        Me.sak_l.TabStop = False
        '
        'ss_o
        '
        Me.ss_o.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ss_o.Image = CType(resources.GetObject("ss_o.Image"), System.Drawing.Image)
        Me.ss_o.Location = New System.Drawing.Point(680, 176)
        Me.ss_o.Name = "ss_o"
        Me.ss_o.Size = New System.Drawing.Size(20, 20)
        Me.ss_o.TabIndex = 97
        Me.ss_o.TabStop = False
        '
        'ss_d
        '
        Me.ss_d.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ss_d.Image = CType(resources.GetObject("ss_d.Image"), System.Drawing.Image)
        Me.ss_d.Location = New System.Drawing.Point(728, 176)
        Me.ss_d.Name = "ss_d"
        Me.ss_d.Size = New System.Drawing.Size(20, 20)
        Me.ss_d.TabIndex = 96
        Me.ss_d.TabStop = False
        '
        'ss_l
        '
        Me.ss_l.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ss_l.Image = CType(resources.GetObject("ss_l.Image"), System.Drawing.Image)
        Me.ss_l.Location = New System.Drawing.Point(632, 176)
        Me.ss_l.Name = "ss_l"
        Me.ss_l.Size = New System.Drawing.Size(20, 20)
        Me.ss_l.TabIndex = 95
        Me.ss_l.TabStop = False
        '
        'sp_o
        '
        Me.sp_o.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sp_o.Image = CType(resources.GetObject("sp_o.Image"), System.Drawing.Image)
        Me.sp_o.Location = New System.Drawing.Point(680, 136)
        Me.sp_o.Name = "sp_o"
        Me.sp_o.Size = New System.Drawing.Size(20, 20)
        Me.sp_o.TabIndex = 94
        Me.sp_o.TabStop = False
        '
        'sp_d
        '
        Me.sp_d.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sp_d.Image = CType(resources.GetObject("sp_d.Image"), System.Drawing.Image)
        Me.sp_d.Location = New System.Drawing.Point(728, 136)
        Me.sp_d.Name = "sp_d"
        Me.sp_d.Size = New System.Drawing.Size(20, 20)
        Me.sp_d.TabIndex = 93
        Me.sp_d.TabStop = False
        '
        'sp_l
        '
        Me.sp_l.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sp_l.Image = CType(resources.GetObject("sp_l.Image"), System.Drawing.Image)
        Me.sp_l.Location = New System.Drawing.Point(632, 136)
        Me.sp_l.Name = "sp_l"
        Me.sp_l.Size = New System.Drawing.Size(20, 20)
        Me.sp_l.TabIndex = 92
        Me.sp_l.TabStop = False
        '
        'ocs_o
        '
        Me.ocs_o.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ocs_o.Image = CType(resources.GetObject("ocs_o.Image"), System.Drawing.Image)
        Me.ocs_o.Location = New System.Drawing.Point(680, 96)
        Me.ocs_o.Name = "ocs_o"
        Me.ocs_o.Size = New System.Drawing.Size(20, 20)
        Me.ocs_o.TabIndex = 91
        Me.ocs_o.TabStop = False
        '
        'ocs_d
        '
        Me.ocs_d.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ocs_d.Image = CType(resources.GetObject("ocs_d.Image"), System.Drawing.Image)
        Me.ocs_d.Location = New System.Drawing.Point(728, 96)
        Me.ocs_d.Name = "ocs_d"
        Me.ocs_d.Size = New System.Drawing.Size(20, 20)
        Me.ocs_d.TabIndex = 90
        Me.ocs_d.TabStop = False
        '
        'ocs_l
        '
        Me.ocs_l.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ocs_l.Image = CType(resources.GetObject("ocs_l.Image"), System.Drawing.Image)
        Me.ocs_l.Location = New System.Drawing.Point(632, 96)
        Me.ocs_l.Name = "ocs_l"
        Me.ocs_l.Size = New System.Drawing.Size(20, 20)
        Me.ocs_l.TabIndex = 89
        Me.ocs_l.TabStop = False
        '
        'mc_o
        '
        Me.mc_o.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mc_o.Image = CType(resources.GetObject("mc_o.Image"), System.Drawing.Image)
        Me.mc_o.Location = New System.Drawing.Point(680, 56)
        Me.mc_o.Name = "mc_o"
        Me.mc_o.Size = New System.Drawing.Size(20, 20)
        Me.mc_o.TabIndex = 88
        Me.mc_o.TabStop = False
        '
        'mc_d
        '
        Me.mc_d.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mc_d.Image = CType(resources.GetObject("mc_d.Image"), System.Drawing.Image)
        Me.mc_d.Location = New System.Drawing.Point(728, 56)
        Me.mc_d.Name = "mc_d"
        Me.mc_d.Size = New System.Drawing.Size(20, 20)
        Me.mc_d.TabIndex = 87
        Me.mc_d.TabStop = False
        '
        'mc_l
        '
        Me.mc_l.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mc_l.Image = CType(resources.GetObject("mc_l.Image"), System.Drawing.Image)
        Me.mc_l.Location = New System.Drawing.Point(632, 56)
        Me.mc_l.Name = "mc_l"
        Me.mc_l.Size = New System.Drawing.Size(20, 20)
        Me.mc_l.TabIndex = 86
        Me.mc_l.TabStop = False
        '
        'kd_o
        '
        Me.kd_o.Cursor = System.Windows.Forms.Cursors.Hand
        Me.kd_o.Image = CType(resources.GetObject("kd_o.Image"), System.Drawing.Image)
        Me.kd_o.Location = New System.Drawing.Point(320, 256)
        Me.kd_o.Name = "kd_o"
        Me.kd_o.Size = New System.Drawing.Size(20, 20)
        Me.kd_o.TabIndex = 85
        Me.kd_o.TabStop = False
        '
        'kd_d
        '
        Me.kd_d.Cursor = System.Windows.Forms.Cursors.Hand
        Me.kd_d.Image = CType(resources.GetObject("kd_d.Image"), System.Drawing.Image)
        Me.kd_d.Location = New System.Drawing.Point(368, 256)
        Me.kd_d.Name = "kd_d"
        Me.kd_d.Size = New System.Drawing.Size(20, 20)
        Me.kd_d.TabIndex = 84
        Me.kd_d.TabStop = False
        '
        'kd_l
        '
        Me.kd_l.Cursor = System.Windows.Forms.Cursors.Hand
        Me.kd_l.Image = CType(resources.GetObject("kd_l.Image"), System.Drawing.Image)
        Me.kd_l.Location = New System.Drawing.Point(272, 256)
        Me.kd_l.Name = "kd_l"
        Me.kd_l.Size = New System.Drawing.Size(20, 20)
        Me.kd_l.TabIndex = 83
        Me.kd_l.TabStop = False
        '
        'goa_o
        '
        Me.goa_o.Cursor = System.Windows.Forms.Cursors.Hand
        Me.goa_o.Image = CType(resources.GetObject("goa_o.Image"), System.Drawing.Image)
        Me.goa_o.Location = New System.Drawing.Point(320, 216)
        Me.goa_o.Name = "goa_o"
        Me.goa_o.Size = New System.Drawing.Size(20, 20)
        Me.goa_o.TabIndex = 82
        Me.goa_o.TabStop = False
        '
        'goa_d
        '
        Me.goa_d.Cursor = System.Windows.Forms.Cursors.Hand
        Me.goa_d.Image = CType(resources.GetObject("goa_d.Image"), System.Drawing.Image)
        Me.goa_d.Location = New System.Drawing.Point(368, 216)
        Me.goa_d.Name = "goa_d"
        Me.goa_d.Size = New System.Drawing.Size(20, 20)
        Me.goa_d.TabIndex = 81
        Me.goa_d.TabStop = False
        '
        'goa_l
        '
        Me.goa_l.Cursor = System.Windows.Forms.Cursors.Hand
        Me.goa_l.Image = CType(resources.GetObject("goa_l.Image"), System.Drawing.Image)
        Me.goa_l.Location = New System.Drawing.Point(272, 216)
        Me.goa_l.Name = "goa_l"
        Me.goa_l.Size = New System.Drawing.Size(20, 20)
        Me.goa_l.TabIndex = 80
        Me.goa_l.TabStop = False
        '
        'fp_o
        '
        Me.fp_o.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fp_o.Image = CType(resources.GetObject("fp_o.Image"), System.Drawing.Image)
        Me.fp_o.Location = New System.Drawing.Point(320, 176)
        Me.fp_o.Name = "fp_o"
        Me.fp_o.Size = New System.Drawing.Size(20, 20)
        Me.fp_o.TabIndex = 79
        Me.fp_o.TabStop = False
        '
        'fp_d
        '
        Me.fp_d.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fp_d.Image = CType(resources.GetObject("fp_d.Image"), System.Drawing.Image)
        Me.fp_d.Location = New System.Drawing.Point(368, 176)
        Me.fp_d.Name = "fp_d"
        Me.fp_d.Size = New System.Drawing.Size(20, 20)
        Me.fp_d.TabIndex = 78
        Me.fp_d.TabStop = False
        '
        'fp_l
        '
        Me.fp_l.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fp_l.Image = CType(resources.GetObject("fp_l.Image"), System.Drawing.Image)
        Me.fp_l.Location = New System.Drawing.Point(272, 176)
        Me.fp_l.Name = "fp_l"
        Me.fp_l.Size = New System.Drawing.Size(20, 20)
        Me.fp_l.TabIndex = 77
        Me.fp_l.TabStop = False
        '
        'dp_o
        '
        Me.dp_o.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dp_o.Image = CType(resources.GetObject("dp_o.Image"), System.Drawing.Image)
        Me.dp_o.Location = New System.Drawing.Point(320, 56)
        Me.dp_o.Name = "dp_o"
        Me.dp_o.Size = New System.Drawing.Size(20, 20)
        Me.dp_o.TabIndex = 76
        Me.dp_o.TabStop = False
        '
        'dp_d
        '
        Me.dp_d.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dp_d.Image = CType(resources.GetObject("dp_d.Image"), System.Drawing.Image)
        Me.dp_d.Location = New System.Drawing.Point(368, 56)
        Me.dp_d.Name = "dp_d"
        Me.dp_d.Size = New System.Drawing.Size(20, 20)
        Me.dp_d.TabIndex = 75
        Me.dp_d.TabStop = False
        '
        'dp_l
        '
        Me.dp_l.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dp_l.Image = CType(resources.GetObject("dp_l.Image"), System.Drawing.Image)
        Me.dp_l.Location = New System.Drawing.Point(272, 56)
        Me.dp_l.Name = "dp_l"
        Me.dp_l.Size = New System.Drawing.Size(20, 20)
        Me.dp_l.TabIndex = 74
        Me.dp_l.TabStop = False
        '
        'dv_o
        '
        Me.dv_o.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dv_o.Image = CType(resources.GetObject("dv_o.Image"), System.Drawing.Image)
        Me.dv_o.Location = New System.Drawing.Point(320, 136)
        Me.dv_o.Name = "dv_o"
        Me.dv_o.Size = New System.Drawing.Size(20, 20)
        Me.dv_o.TabIndex = 73
        Me.dv_o.TabStop = False
        '
        'dv_d
        '
        Me.dv_d.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dv_d.Image = CType(resources.GetObject("dv_d.Image"), System.Drawing.Image)
        Me.dv_d.Location = New System.Drawing.Point(368, 136)
        Me.dv_d.Name = "dv_d"
        Me.dv_d.Size = New System.Drawing.Size(20, 20)
        Me.dv_d.TabIndex = 72
        Me.dv_d.TabStop = False
        '
        'dv_l
        '
        Me.dv_l.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dv_l.Image = CType(resources.GetObject("dv_l.Image"), System.Drawing.Image)
        Me.dv_l.Location = New System.Drawing.Point(272, 136)
        Me.dv_l.Name = "dv_l"
        Me.dv_l.Size = New System.Drawing.Size(20, 20)
        Me.dv_l.TabIndex = 71
        Me.dv_l.TabStop = False
        '
        'do_o
        '
        Me.do_o.Cursor = System.Windows.Forms.Cursors.Hand
        Me.do_o.Image = CType(resources.GetObject("do_o.Image"), System.Drawing.Image)
        Me.do_o.Location = New System.Drawing.Point(320, 96)
        Me.do_o.Name = "do_o"
        Me.do_o.Size = New System.Drawing.Size(20, 20)
        Me.do_o.TabIndex = 70
        Me.do_o.TabStop = False
        '
        'do_d
        '
        Me.do_d.Cursor = System.Windows.Forms.Cursors.Hand
        Me.do_d.Image = CType(resources.GetObject("do_d.Image"), System.Drawing.Image)
        Me.do_d.Location = New System.Drawing.Point(368, 96)
        Me.do_d.Name = "do_d"
        Me.do_d.Size = New System.Drawing.Size(20, 20)
        Me.do_d.TabIndex = 69
        Me.do_d.TabStop = False
        '
        'do_l
        '
        Me.do_l.Cursor = System.Windows.Forms.Cursors.Hand
        Me.do_l.Image = CType(resources.GetObject("do_l.Image"), System.Drawing.Image)
        Me.do_l.Location = New System.Drawing.Point(272, 96)
        Me.do_l.Name = "do_l"
        Me.do_l.Size = New System.Drawing.Size(20, 20)
        Me.do_l.TabIndex = 68
        Me.do_l.TabStop = False
        '
        'kd_c
        '
        Me.kd_c.Location = New System.Drawing.Point(408, 256)
        Me.kd_c.Name = "kd_c"
        Me.kd_c.Size = New System.Drawing.Size(24, 16)
        Me.kd_c.TabIndex = 67
        Me.kd_c.Text = "o"
        Me.kd_c.Visible = False
        '
        'goa_c
        '
        Me.goa_c.Location = New System.Drawing.Point(408, 216)
        Me.goa_c.Name = "goa_c"
        Me.goa_c.Size = New System.Drawing.Size(24, 16)
        Me.goa_c.TabIndex = 66
        Me.goa_c.Text = "o"
        Me.goa_c.Visible = False
        '
        'fp_c
        '
        Me.fp_c.Location = New System.Drawing.Point(408, 176)
        Me.fp_c.Name = "fp_c"
        Me.fp_c.Size = New System.Drawing.Size(24, 16)
        Me.fp_c.TabIndex = 65
        Me.fp_c.Text = "o"
        Me.fp_c.Visible = False
        '
        'dv_c
        '
        Me.dv_c.Location = New System.Drawing.Point(408, 136)
        Me.dv_c.Name = "dv_c"
        Me.dv_c.Size = New System.Drawing.Size(24, 16)
        Me.dv_c.TabIndex = 64
        Me.dv_c.Text = "o"
        Me.dv_c.Visible = False
        '
        'do_c
        '
        Me.do_c.Location = New System.Drawing.Point(408, 96)
        Me.do_c.Name = "do_c"
        Me.do_c.Size = New System.Drawing.Size(24, 16)
        Me.do_c.TabIndex = 63
        Me.do_c.Text = "o"
        Me.do_c.Visible = False
        '
        'dp_c
        '
        Me.dp_c.Location = New System.Drawing.Point(408, 56)
        Me.dp_c.Name = "dp_c"
        Me.dp_c.Size = New System.Drawing.Size(24, 16)
        Me.dp_c.TabIndex = 62
        Me.dp_c.Text = "o"
        Me.dp_c.Visible = False
        '
        'Label10
        '
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(456, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(156, 16)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Sharqi Peninsula"
        '
        'Label11
        '
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(456, 184)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(156, 16)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "Songhua Stalemate"
        '
        'Label12
        '
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(456, 224)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(156, 16)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "Strike at Karkand"
        '
        'Label13
        '
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(456, 264)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(156, 16)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "Zatar Wetlands"
        '
        'Label99
        '
        Me.Label99.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label99.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label99.Location = New System.Drawing.Point(456, 104)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(156, 16)
        Me.Label99.TabIndex = 35
        Me.Label99.Text = "Operation Clean Sweep"
        '
        'Label15
        '
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(664, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 16)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "Ok"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(712, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 16)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "Dislike"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(616, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 16)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "Like"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(456, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(112, 16)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "Mashtuur City"
        '
        'Label9
        '
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(96, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(156, 16)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Dragon Valley"
        '
        'Label8
        '
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(96, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(156, 16)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Fushe Pass"
        '
        'Label7
        '
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(96, 224)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(156, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Gulf Of Oman"
        '
        'Label6
        '
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(96, 264)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(156, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Kubra Dam"
        '
        'Label5
        '
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(96, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(156, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Daqing Oilfields"
        '
        'Label3
        '
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(304, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Ok"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(352, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Dislike"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(256, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Like"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(96, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Dalian Plant"
        '
        'GroupBox1
        '
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(408, 648)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(32, 8)
        Me.GroupBox1.TabIndex = 112
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Maps"
        Me.GroupBox1.Visible = False
        '
        'Description
        '
        Me.Description.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Description.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Description.Location = New System.Drawing.Point(488, 656)
        Me.Description.Name = "Description"
        Me.Description.Size = New System.Drawing.Size(16, 16)
        Me.Description.TabIndex = 111
        Me.Description.TabStop = False
        Me.Description.Text = "Description"
        Me.Description.Visible = False
        '
        'shared_images
        '
        Me.shared_images.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.shared_images.ImageSize = New System.Drawing.Size(20, 20)
        Me.shared_images.ImageStream = CType(resources.GetObject("shared_images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.shared_images.TransparentColor = System.Drawing.Color.Transparent
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Controls.Add(Me.mo_o)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Controls.Add(Me.mo_b)
        Me.GroupBox6.Controls.Add(Me.m_t)
        Me.GroupBox6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(680, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(192, 56)
        Me.GroupBox6.TabIndex = 159
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Mode"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(132, 28)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 16)
        Me.Label38.TabIndex = 5
        Me.Label38.Text = "Options"
        '
        'mo_o
        '
        Me.mo_o.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mo_o.Image = CType(resources.GetObject("mo_o.Image"), System.Drawing.Image)
    End Sub

End Class
