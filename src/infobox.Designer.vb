Partial Class infobox
    Inherits System.Windows.Forms.Form

    Friend WithEvents info_message As System.Windows.Forms.Label
    Friend WithEvents infobox_close As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    Private components As System.ComponentModel.IContainer

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(infobox))
        Me.info_message = New System.Windows.Forms.Label
        Me.infobox_close = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'info_message
        '
        Me.info_message.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_message.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.info_message.Location = New System.Drawing.Point(72, 24)
        Me.info_message.Name = "info_message"
        Me.info_message.Size = New System.Drawing.Size(240, 48)
        Me.info_message.TabIndex = 89
        Me.info_message.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'infobox_close
        '
        Me.infobox_close.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.infobox_close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.infobox_close.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.infobox_close.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.infobox_close.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.infobox_close.Location = New System.Drawing.Point(144, 88)
        Me.infobox_close.Name = "infobox_close"
        Me.infobox_close.Size = New System.Drawing.Size(88, 32)
        Me.infobox_close.TabIndex = 95
        Me.infobox_close.Text = "Close"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.TabIndex = 96
        Me.PictureBox1.TabStop = False
        '
        'infobox
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(376, 141)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.infobox_close)
        Me.Controls.Add(Me.info_message)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "infobox"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Battlefield Browser: Error"
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
