Imports System.Net.Sockets
Imports System.Data.OleDb
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.mo_o.Location = New System.Drawing.Point(108, 24)
        Me.mo_o.Name = "mo_o"
        Me.mo_o.Size = New System.Drawing.Size(20, 20)
        Me.mo_o.TabIndex = 2
        Me.mo_o.TabStop = False
        Me.Label36.Location = New System.Drawing.Point(40, 28)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 16)
        Me.Label36.TabIndex = 1
        Me.Label36.Text = "Browser"
        Me.toolTip1.SetToolTip(Me.Label36, "Enter Browser Mode")
        Me.mo_b.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mo_b.Image = CType(resources.GetObject("mo_b.Image"), System.Drawing.Image)
        Me.mo_b.Location = New System.Drawing.Point(16, 24)
        Me.mo_b.Name = "mo_b"
        Me.mo_b.Size = New System.Drawing.Size(20, 20)
        Me.mo_b.TabIndex = 0
        Me.mo_b.TabStop = False
        Me.toolTip1.SetToolTip(Me.mo_b, "Enter Browser Mode")
        Me.m_t.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.m_t.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.m_t.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_t.ForeColor = System.Drawing.Color.White
        Me.m_t.Location = New System.Drawing.Point(52, 8)
        Me.m_t.Name = "m_t"
        Me.m_t.Size = New System.Drawing.Size(16, 21)
        Me.m_t.TabIndex = 175
        Me.m_t.Text = "b"
        Me.m_t.Visible = False
        Me.p_fb.Controls.Add(Me.find_a_friend)
        Me.p_fb.Controls.Add(Me.find_a_server)
        Me.p_fb.Controls.Add(Me.faf_string)
        Me.p_fb.Controls.Add(Me.fas_string)
        Me.p_fb.Controls.Add(Me.GroupBox7)
        Me.p_fb.Location = New System.Drawing.Point(808, 464)
        Me.p_fb.Name = "p_fb"
        Me.p_fb.Size = New System.Drawing.Size(48, 48)
        Me.p_fb.TabIndex = 164
        Me.p_fb.Visible = False
        Me.find_a_friend.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.find_a_friend.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.find_a_friend.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.find_a_friend.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.find_a_friend.Location = New System.Drawing.Point(608, 24)
        Me.find_a_friend.Name = "find_a_friend"
        Me.find_a_friend.Size = New System.Drawing.Size(128, 24)
        Me.find_a_friend.TabIndex = 168
        Me.find_a_friend.Text = "Find A Friend"
        Me.find_a_server.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.find_a_server.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.find_a_server.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.find_a_server.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.find_a_server.Location = New System.Drawing.Point(256, 24)
        Me.find_a_server.Name = "find_a_server"
        Me.find_a_server.Size = New System.Drawing.Size(128, 24)
        Me.find_a_server.TabIndex = 167
        Me.find_a_server.Text = "Find A Server"
        Me.faf_string.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.faf_string.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.faf_string.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.faf_string.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.faf_string.Location = New System.Drawing.Point(440, 24)
        Me.faf_string.Name = "faf_string"
        Me.faf_string.Size = New System.Drawing.Size(150, 21)
        Me.faf_string.TabIndex = 166
        Me.faf_string.Text = ""
        Me.fas_string.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.fas_string.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fas_string.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fas_string.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.fas_string.Location = New System.Drawing.Point(88, 24)
        Me.fas_string.Name = "fas_string"
        Me.fas_string.Size = New System.Drawing.Size(150, 21)
        Me.fas_string.TabIndex = 165
        Me.fas_string.Text = ""
        Me.GroupBox7.Controls.Add(Me.buddy_name)
        Me.GroupBox7.Controls.Add(Me.remove_b)
        Me.GroupBox7.Controls.Add(Me.add_b)
        Me.GroupBox7.Controls.Add(Me.buds_listview)
        Me.GroupBox7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.GroupBox7.Location = New System.Drawing.Point(664, 112)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(128, 240)
        Me.GroupBox7.TabIndex = 164
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Buddies"
        Me.buddy_name.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.buddy_name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.buddy_name.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buddy_name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.buddy_name.Location = New System.Drawing.Point(80, 24)
        Me.buddy_name.Name = "buddy_name"
        Me.buddy_name.Size = New System.Drawing.Size(112, 21)
        Me.buddy_name.TabIndex = 165
        Me.buddy_name.Text = ""
        Me.remove_b.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.remove_b.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.remove_b.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.remove_b.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.remove_b.Location = New System.Drawing.Point(8, 56)
        Me.remove_b.Name = "remove_b"
        Me.remove_b.Size = New System.Drawing.Size(64, 24)
        Me.remove_b.TabIndex = 164
        Me.remove_b.Text = "Remove"
        Me.add_b.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.add_b.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.add_b.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.add_b.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.add_b.Location = New System.Drawing.Point(8, 24)
        Me.add_b.Name = "add_b"
        Me.add_b.Size = New System.Drawing.Size(64, 24)
        Me.add_b.TabIndex = 163
        Me.add_b.Text = "Add"
        Me.buds_listview.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.buds_listview.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.buds_listview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader18})
        Me.buds_listview.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buds_listview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.buds_listview.FullRowSelect = True
        Me.buds_listview.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.buds_listview.HideSelection = False
        Me.buds_listview.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.buds_listview.Location = New System.Drawing.Point(16, 96)
        Me.buds_listview.Name = "buds_listview"
        Me.buds_listview.Size = New System.Drawing.Size(256, 240)
        Me.buds_listview.TabIndex = 162
        Me.buds_listview.View = System.Windows.Forms.View.List
        Me.ColumnHeader18.Width = 200
        Me.maps_selection.Controls.Add(Me.ocs_c)
        Me.maps_selection.Controls.Add(Me.mc_c)
        Me.maps_selection.Controls.Add(Me.Label15)
        Me.maps_selection.Controls.Add(Me.Label16)
        Me.maps_selection.Controls.Add(Me.Label17)
        Me.maps_selection.Controls.Add(Me.Label18)
        Me.maps_selection.Controls.Add(Me.Label5)
        Me.maps_selection.Controls.Add(Me.Label3)
        Me.maps_selection.Controls.Add(Me.Label2)
        Me.maps_selection.Controls.Add(Me.Label4)
        Me.maps_selection.Controls.Add(Me.Label1)
        Me.maps_selection.Controls.Add(Me.ocs_d)
        Me.maps_selection.Controls.Add(Me.ocs_l)
        Me.maps_selection.Controls.Add(Me.mc_o)
        Me.maps_selection.Controls.Add(Me.mc_d)
        Me.maps_selection.Controls.Add(Me.mc_l)
        Me.maps_selection.Controls.Add(Me.ocs_o)
        Me.maps_selection.Controls.Add(Me.Label99)
        Me.maps_selection.Controls.Add(Me.dp_o)
        Me.maps_selection.Controls.Add(Me.dp_d)
        Me.maps_selection.Controls.Add(Me.dp_l)
        Me.maps_selection.Controls.Add(Me.do_o)
        Me.maps_selection.Controls.Add(Me.do_d)
        Me.maps_selection.Controls.Add(Me.do_l)
        Me.maps_selection.Controls.Add(Me.do_c)
        Me.maps_selection.Controls.Add(Me.dp_c)
        Me.maps_selection.Controls.Add(Me.Label9)
        Me.maps_selection.Controls.Add(Me.Label8)
        Me.maps_selection.Controls.Add(Me.ss_o)
        Me.maps_selection.Controls.Add(Me.ss_d)
        Me.maps_selection.Controls.Add(Me.ss_l)
        Me.maps_selection.Controls.Add(Me.sp_o)
        Me.maps_selection.Controls.Add(Me.sp_d)
        Me.maps_selection.Controls.Add(Me.sp_l)
        Me.maps_selection.Controls.Add(Me.ss_c)
        Me.maps_selection.Controls.Add(Me.fp_o)
        Me.maps_selection.Controls.Add(Me.fp_d)
        Me.maps_selection.Controls.Add(Me.fp_l)
        Me.maps_selection.Controls.Add(Me.dv_o)
        Me.maps_selection.Controls.Add(Me.dv_d)
        Me.maps_selection.Controls.Add(Me.dv_l)
        Me.maps_selection.Controls.Add(Me.fp_c)
        Me.maps_selection.Controls.Add(Me.dv_c)
        Me.maps_selection.Controls.Add(Me.Label10)
        Me.maps_selection.Controls.Add(Me.Label11)
        Me.maps_selection.Controls.Add(Me.sp_c)
        Me.maps_selection.Controls.Add(Me.Label13)
        Me.maps_selection.Controls.Add(Me.zw_o)
        Me.maps_selection.Controls.Add(Me.kd_c)
        Me.maps_selection.Controls.Add(Me.zw_l)
        Me.maps_selection.Controls.Add(Me.sak_o)
        Me.maps_selection.Controls.Add(Me.sak_d)
        Me.maps_selection.Controls.Add(Me.sak_l)
        Me.maps_selection.Controls.Add(Me.Label7)
        Me.maps_selection.Controls.Add(Me.Label6)
        Me.maps_selection.Controls.Add(Me.zw_d)
        Me.maps_selection.Controls.Add(Me.kd_o)
        Me.maps_selection.Controls.Add(Me.kd_d)
        Me.maps_selection.Controls.Add(Me.kd_l)
        Me.maps_selection.Controls.Add(Me.goa_o)
        Me.maps_selection.Controls.Add(Me.goa_d)
        Me.maps_selection.Controls.Add(Me.goa_l)
        Me.maps_selection.Controls.Add(Me.goa_c)
        Me.maps_selection.Controls.Add(Me.zw_c)
        Me.maps_selection.Controls.Add(Me.sak_c)
        Me.maps_selection.Controls.Add(Me.Label12)
        Me.maps_selection.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.maps_selection.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.maps_selection.Location = New System.Drawing.Point(8, 120)
        Me.maps_selection.Name = "maps_selection"
        Me.maps_selection.Size = New System.Drawing.Size(848, 304)
        Me.maps_selection.TabIndex = 113
        Me.maps_selection.TabStop = False
        Me.maps_selection.Text = "Map Selection"
        Me.p_options.Controls.Add(Me.save_options)
        Me.p_options.Controls.Add(Me.GroupBox2)
        Me.p_options.Controls.Add(Me.maps_selection)
        Me.p_options.Location = New System.Drawing.Point(16, 72)
        Me.p_options.Name = "p_options"
        Me.p_options.Size = New System.Drawing.Size(864, 552)
        Me.p_options.TabIndex = 161
        Me.p_options.Visible = False
        Me.save_options.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.save_options.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.save_options.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.save_options.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.save_options.Location = New System.Drawing.Point(776, 432)
        Me.save_options.Name = "save_options"
        Me.save_options.Size = New System.Drawing.Size(80, 32)
        Me.save_options.TabIndex = 115
        Me.save_options.Text = "Save"
        Me.toolTip1.SetToolTip(Me.save_options, "Save Server And Command Line Preferences")
        Me.GroupBox2.Controls.Add(Me.custom_launch_paramaters)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(848, 96)
        Me.GroupBox2.TabIndex = 114
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "General Preferences"
        Me.custom_launch_paramaters.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.custom_launch_paramaters.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.custom_launch_paramaters.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custom_launch_paramaters.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.custom_launch_paramaters.Location = New System.Drawing.Point(196, 28)
        Me.custom_launch_paramaters.Name = "custom_launch_paramaters"
        Me.custom_launch_paramaters.Size = New System.Drawing.Size(284, 21)
        Me.custom_launch_paramaters.TabIndex = 155
        Me.custom_launch_paramaters.Text = ""
        Me.Label46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(16, 32)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(176, 16)
        Me.Label46.TabIndex = 1
        Me.Label46.Text = "Custom Launch Paramaters"
        Me.toolTip1.AutoPopDelay = 5000
        Me.toolTip1.InitialDelay = 1000
        Me.toolTip1.ReshowDelay = 500
        Me.toolTip1.ShowAlways = True
        Me.quit_application.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.quit_application.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.quit_application.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quit_application.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.quit_application.Location = New System.Drawing.Point(760, 640)
        Me.quit_application.Name = "quit_application"
        Me.quit_application.Size = New System.Drawing.Size(112, 24)
        Me.quit_application.TabIndex = 232
        Me.quit_application.Text = "Quit"
        Me.toolTip1.SetToolTip(Me.quit_application, "Quit Battlefield Browser")
        Me.visit_homepage.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.visit_homepage.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.visit_homepage.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.visit_homepage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.visit_homepage.Location = New System.Drawing.Point(648, 640)
        Me.visit_homepage.Name = "visit_homepage"
        Me.visit_homepage.Size = New System.Drawing.Size(96, 24)
        Me.visit_homepage.TabIndex = 233
        Me.visit_homepage.Text = "Visit Web Site"
        Me.toolTip1.SetToolTip(Me.visit_homepage, "Visit Battlefield Browser Homepage")
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(464, 56)
        Me.PictureBox2.TabIndex = 165
        Me.PictureBox2.TabStop = False
        Me.map_previews.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.map_previews.ImageSize = New System.Drawing.Size(250, 250)
        Me.map_previews.ImageStream = CType(resources.GetObject("map_previews.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.map_previews.TransparentColor = System.Drawing.Color.Transparent
        Me.read_manual.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.read_manual.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.read_manual.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.read_manual.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.read_manual.Location = New System.Drawing.Point(536, 640)
        Me.read_manual.Name = "read_manual"
        Me.read_manual.Size = New System.Drawing.Size(96, 24)
        Me.read_manual.TabIndex = 234
        Me.read_manual.Text = "Manual"
        Me.toolTip1.SetToolTip(Me.read_manual, "Read the On-Line Manual")
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(894, 675)
        Me.Controls.Add(Me.read_manual)
        Me.Controls.Add(Me.visit_homepage)
        Me.Controls.Add(Me.quit_application)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.version)
        Me.Controls.Add(Me.scanning_status)
        Me.Controls.Add(Me.p_quickfind)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Description)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.p_browser)
        Me.Controls.Add(Me.p_options)
        Me.Controls.Add(Me.p_fb)
        Me.Controls.Add(Me.qf_bf2_autorec)
        Me.Controls.Add(Me.qf_bf2_voip)
        Me.Controls.Add(Me.qf_bf2_anticheat)
        Me.Controls.Add(Me.qf_bf2_globalunlocks)
        Me.Controls.Add(Me.qf_bf2_pure)
        Me.Controls.Add(Me.qf_bf2_ranked)
        Me.Controls.Add(Me.qf_autobalance)
        Me.Controls.Add(Me.qf_friendlyfire)
        Me.Controls.Add(Me.qf_empty)
        Me.Controls.Add(Me.qf_bf2_password)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Battlefield Browser"
        Me.p_browser.ResumeLayout(False)
        Me.retrieve_masters_group.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.filters_group.ResumeLayout(False)
        CType(Me.t_freespots, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_maxplayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_players, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.ql_t_openspots, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ql_t_minplayers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.p_fb.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.maps_selection.ResumeLayout(False)
        Me.p_options.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

#End Region


End Class
