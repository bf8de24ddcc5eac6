<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class validation_failed
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents info_message As System.Windows.Forms.Label
    Friend WithEvents validate_close As System.Windows.Forms.Button
    Friend WithEvents validate_action As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(validation_failed))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.validate_close = New System.Windows.Forms.Button
        Me.info_message = New System.Windows.Forms.Label
        Me.validate_action = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.TabIndex = 99
        Me.PictureBox1.TabStop = False
        '
        'validate_close
        '
        Me.validate_close.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.validate_close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.validate_close.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.validate_close.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validate_close.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.validate_close.Location = New System.Drawing.Point(352, 96)
        Me.validate_close.Name = "validate_close"
        Me.validate_close.Size = New System.Drawing.Size(120, 32)
        Me.validate_close.TabIndex = 98
        Me.validate_close.Text = "Close"
        '
        'info_message
        '
        Me.info_message.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_message.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.info_message.Location = New System.Drawing.Point(64, 16)
        Me.info_message.Name = "info_message"
        Me.info_message.Size = New System.Drawing.Size(408, 64)
        Me.info_message.TabIndex = 97
        Me.info_message.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'validate_action
        '
        Me.validate_action.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.validate_action.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.validate_action.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.validate_action.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validate_action.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.validate_action.Location = New System.Drawing.Point(208, 96)
        Me.validate_action.Name = "validate_action"
        Me.validate_action.Size = New System.Drawing.Size(120, 32)
        Me.validate_action.TabIndex = 100
        Me.validate_action.Text = "Visit Homepage"
        '
        'validation_failed
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(488, 149)
        Me.Controls.Add(Me.validate_action)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.validate_close)
        Me.Controls.Add(Me.info_message)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "validation_failed"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class
