Partial Class frm_evaluate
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents pic_performance As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_num_of_pass As System.Windows.Forms.Label
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents lbl_max_wpm As System.Windows.Forms.Label
    Friend WithEvents lbl_max_finish As System.Windows.Forms.Label
    Friend WithEvents lbl_max_speed As System.Windows.Forms.Label
    Friend WithEvents lbl_speedwpm As System.Windows.Forms.Label
    Friend WithEvents lbl_name As System.Windows.Forms.Label
    Friend WithEvents lbl_avg_wpm As System.Windows.Forms.Label
    Friend WithEvents lbl_avg_speed As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pic_performance = New System.Windows.Forms.PictureBox
        Me.btn_close = New System.Windows.Forms.Button
        Me.lbl_speedwpm = New System.Windows.Forms.Label
        Me.lbl_max_finish = New System.Windows.Forms.Label
        Me.lbl_num_of_pass = New System.Windows.Forms.Label
        Me.lbl_max_speed = New System.Windows.Forms.Label
        Me.lbl_max_wpm = New System.Windows.Forms.Label
        Me.lbl_name = New System.Windows.Forms.Label
        Me.lbl_avg_wpm = New System.Windows.Forms.Label
        Me.lbl_avg_speed = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'pic_performance
        '
        Me.pic_performance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pic_performance.Location = New System.Drawing.Point(24, 32)
        Me.pic_performance.Name = "pic_performance"
        Me.pic_performance.Size = New System.Drawing.Size(512, 250)
        Me.pic_performance.TabIndex = 1
        Me.pic_performance.TabStop = False
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(440, 328)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(96, 32)
        Me.btn_close.TabIndex = 14
        Me.btn_close.Text = "btn_close"
        '
        'lbl_speedwpm
        '
        Me.lbl_speedwpm.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_speedwpm.Location = New System.Drawing.Point(24, 8)
        Me.lbl_speedwpm.Name = "lbl_speedwpm"
        Me.lbl_speedwpm.Size = New System.Drawing.Size(280, 24)
        Me.lbl_speedwpm.TabIndex = 15
        Me.lbl_speedwpm.Text = "lbl_speedwpm"
        '
        'lbl_max_finish
        '
        Me.lbl_max_finish.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_max_finish.Location = New System.Drawing.Point(24, 296)
        Me.lbl_max_finish.Name = "lbl_max_finish"
        Me.lbl_max_finish.Size = New System.Drawing.Size(200, 24)
        Me.lbl_max_finish.TabIndex = 16
        Me.lbl_max_finish.Text = "lbl_max_finish"
        '
        'lbl_num_of_pass
        '
        Me.lbl_num_of_pass.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_num_of_pass.Location = New System.Drawing.Point(224, 296)
        Me.lbl_num_of_pass.Name = "lbl_num_of_pass"
        Me.lbl_num_of_pass.Size = New System.Drawing.Size(104, 24)
        Me.lbl_num_of_pass.TabIndex = 17
        Me.lbl_num_of_pass.Text = "00/00 (0%)"
        '
        'lbl_max_speed
        '
        Me.lbl_max_speed.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_max_speed.Location = New System.Drawing.Point(24, 320)
        Me.lbl_max_speed.Name = "lbl_max_speed"
        Me.lbl_max_speed.Size = New System.Drawing.Size(200, 24)
        Me.lbl_max_speed.TabIndex = 18
        Me.lbl_max_speed.Text = "lbl_max_speed"
        '
        'lbl_max_wpm
        '
        Me.lbl_max_wpm.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_max_wpm.Location = New System.Drawing.Point(224, 320)
        Me.lbl_max_wpm.Name = "lbl_max_wpm"
        Me.lbl_max_wpm.Size = New System.Drawing.Size(104, 24)
        Me.lbl_max_wpm.TabIndex = 19
        Me.lbl_max_wpm.Text = "00 WPM"
        '
        'lbl_name
        '
        Me.lbl_name.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_name.Location = New System.Drawing.Point(368, 8)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(168, 24)
        Me.lbl_name.TabIndex = 20
        Me.lbl_name.Text = "lbl_name"
        Me.lbl_name.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_avg_wpm
        '
        Me.lbl_avg_wpm.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_avg_wpm.Location = New System.Drawing.Point(224, 344)
        Me.lbl_avg_wpm.Name = "lbl_avg_wpm"
        Me.lbl_avg_wpm.Size = New System.Drawing.Size(104, 24)
        Me.lbl_avg_wpm.TabIndex = 22
        Me.lbl_avg_wpm.Text = "00 WPM"
        '
        'lbl_avg_speed
        '
        Me.lbl_avg_speed.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_avg_speed.Location = New System.Drawing.Point(24, 344)
        Me.lbl_avg_speed.Name = "lbl_avg_speed"
        Me.lbl_avg_speed.Size = New System.Drawing.Size(200, 24)
        Me.lbl_avg_speed.TabIndex = 21
        Me.lbl_avg_speed.Text = "lbl_avg_speed"
        '
        'frm_evaluate
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 20)
        Me.ClientSize = New System.Drawing.Size(562, 375)
        Me.Controls.Add(Me.lbl_avg_wpm)
        Me.Controls.Add(Me.lbl_avg_speed)
        Me.Controls.Add(Me.lbl_name)
        Me.Controls.Add(Me.lbl_max_wpm)
        Me.Controls.Add(Me.lbl_max_speed)
        Me.Controls.Add(Me.lbl_num_of_pass)
        Me.Controls.Add(Me.lbl_max_finish)
        Me.Controls.Add(Me.lbl_speedwpm)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.pic_performance)
        Me.Font = New System.Drawing.Font("Khmer OS System", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frm_evaluate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_evaluate"
        Me.ResumeLayout(False)

    End Sub

End Class
