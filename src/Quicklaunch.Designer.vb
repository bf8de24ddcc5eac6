Partial Class Quicklaunch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ql_launch As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ql_server As System.Windows.Forms.TextBox
    Friend WithEvents ql_map As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ql_freespots As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ql_ping As System.Windows.Forms.TextBox
    Friend WithEvents scanning_status As System.Windows.Forms.Label
    Friend WithEvents ql_stop As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents quickfind As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Quicklaunch))
        Me.ql_server = New System.Windows.Forms.TextBox()
        Me.ql_launch = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ql_map = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ql_freespots = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ql_ping = New System.Windows.Forms.TextBox()
        Me.scanning_status = New System.Windows.Forms.Label()
        Me.ql_stop = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.quickfind = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.ql_freespots, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ql_server
        '
        Me.ql_server.Location = New System.Drawing.Point(176, 128)
        Me.ql_server.Name = "ql_server"
        Me.ql_server.Size = New System.Drawing.Size(128, 20)
        Me.ql_server.TabIndex = 0
        Me.ql_server.Text = ""
        '
        'ql_launch
        '
        Me.ql_launch.Location = New System.Drawing.Point(312, 280)
        Me.ql_launch.Name = "ql_launch"
        Me.ql_launch.TabIndex = 1
        Me.ql_launch.Text = "Go"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(48, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Server Contains"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(40, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Map Contains"
        '
        'ql_map
        '
        Me.ql_map.Location = New System.Drawing.Point(184, 168)
        Me.ql_map.Name = "ql_map"
        Me.ql_map.Size = New System.Drawing.Size(128, 20)
        Me.ql_map.TabIndex = 3
        Me.ql_map.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(48, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Free Spots > "
        '
        'ql_freespots
        '
        Me.ql_freespots.Location = New System.Drawing.Point(176, 240)
        Me.ql_freespots.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.ql_freespots.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ql_freespots.Name = "ql_freespots"
        Me.ql_freespots.Size = New System.Drawing.Size(48, 20)
        Me.ql_freespots.TabIndex = 6
        Me.ql_freespots.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(192, 208)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Ping < "
        '
        'ql_ping
        '
        Me.ql_ping.Location = New System.Drawing.Point(320, 200)
        Me.ql_ping.Name = "ql_ping"
        Me.ql_ping.Size = New System.Drawing.Size(48, 20)
        Me.ql_ping.TabIndex = 8
        Me.ql_ping.Text = ""
        '
        'scanning_status
        '
        Me.scanning_status.Location = New System.Drawing.Point(40, 272)
        Me.scanning_status.Name = "scanning_status"
        Me.scanning_status.Size = New System.Drawing.Size(120, 23)
        Me.scanning_status.TabIndex = 9
        Me.scanning_status.Text = "Idle"
        '
        'ql_stop
        '
        Me.ql_stop.Location = New System.Drawing.Point(208, 280)
        Me.ql_stop.Name = "ql_stop"
        Me.ql_stop.TabIndex = 10
        Me.ql_stop.Text = "Stop"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(352, 16)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabIndex = 42
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(240, 16)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabIndex = 41
        Me.PictureBox3.TabStop = False
        '
        'quickfind
        '
        Me.quickfind.Image = CType(resources.GetObject("quickfind.Image"), System.Drawing.Image)
        Me.quickfind.Location = New System.Drawing.Point(128, 16)
        Me.quickfind.Name = "quickfind"
        Me.quickfind.TabIndex = 40
        Me.quickfind.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabIndex = 39
        Me.PictureBox1.TabStop = False
        '
        'Quicklaunch
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(40, Byte), CType(37, Byte), CType(32, Byte))
        Me.ClientSize = New System.Drawing.Size(892, 673)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.quickfind)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ql_stop)
        Me.Controls.Add(Me.scanning_status)
        Me.Controls.Add(Me.ql_ping)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ql_freespots)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ql_map)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ql_launch)
        Me.Controls.Add(Me.ql_server)
        Me.Name = "Quicklaunch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quicklaunch"
        CType(Me.ql_freespots, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
