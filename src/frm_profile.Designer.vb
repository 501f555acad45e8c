<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frm_profile
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmb_profile As System.Windows.Forms.ComboBox
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_create As System.Windows.Forms.Button
    Friend WithEvents lbl_ChooseProfile As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_remove As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents lbl_CurrentProfile As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_profile))
        Me.cmb_profile = New System.Windows.Forms.ComboBox
        Me.lbl_ChooseProfile = New System.Windows.Forms.Label
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_create = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btn_remove = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.lbl_CurrentProfile = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmb_profile
        '
        Me.cmb_profile.Location = New System.Drawing.Point(88, 48)
        Me.cmb_profile.Name = "cmb_profile"
        Me.cmb_profile.Size = New System.Drawing.Size(160, 30)
        Me.cmb_profile.TabIndex = 0
        '
        'lbl_ChooseProfile
        '
        Me.lbl_ChooseProfile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_ChooseProfile.Location = New System.Drawing.Point(16, 16)
        Me.lbl_ChooseProfile.Name = "lbl_ChooseProfile"
        Me.lbl_ChooseProfile.Size = New System.Drawing.Size(144, 24)
        Me.lbl_ChooseProfile.TabIndex = 1
        Me.lbl_ChooseProfile.Text = "lbl_ChooseProfile"
        '
        'btn_ok
        '
        Me.btn_ok.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_ok.Location = New System.Drawing.Point(256, 48)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(80, 32)
        Me.btn_ok.TabIndex = 1
        Me.btn_ok.Text = "btn_ok"
        '
        'btn_create
        '
        Me.btn_create.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_create.Location = New System.Drawing.Point(256, 88)
        Me.btn_create.Name = "btn_create"
        Me.btn_create.Size = New System.Drawing.Size(80, 32)
        Me.btn_create.TabIndex = 2
        Me.btn_create.Text = "btn_create"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'btn_remove
        '
        Me.btn_remove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_remove.Location = New System.Drawing.Point(256, 128)
        Me.btn_remove.Name = "btn_remove"
        Me.btn_remove.Size = New System.Drawing.Size(80, 32)
        Me.btn_remove.TabIndex = 3
        Me.btn_remove.Text = "btn_remove"
        '
        'btn_cancel
        '
        Me.btn_cancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_cancel.Location = New System.Drawing.Point(256, 168)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(80, 32)
        Me.btn_cancel.TabIndex = 4
        Me.btn_cancel.Text = "Button1"
        '
        'lbl_CurrentProfile
        '
        Me.lbl_CurrentProfile.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_CurrentProfile.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbl_CurrentProfile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_CurrentProfile.Location = New System.Drawing.Point(0, 212)
        Me.lbl_CurrentProfile.Name = "lbl_CurrentProfile"
        Me.lbl_CurrentProfile.Size = New System.Drawing.Size(350, 24)
        Me.lbl_CurrentProfile.TabIndex = 8
        Me.lbl_CurrentProfile.Text = "Label1"
        '
        'frm_profile
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 22)
        Me.ClientSize = New System.Drawing.Size(350, 236)
        Me.Controls.Add(Me.lbl_ChooseProfile)
        Me.Controls.Add(Me.lbl_CurrentProfile)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_remove)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btn_create)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.cmb_profile)
        Me.Font = New System.Drawing.Font("Khmer OS System", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_profile"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Profile"
        Me.ResumeLayout(False)

    End Sub
End Class
