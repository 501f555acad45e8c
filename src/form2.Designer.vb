Partial Class Form2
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
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_open As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TextEdit1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents btn_close As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form2))
        Me.TextEdit1 = New System.Windows.Forms.TextBox
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_open = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Button1 = New System.Windows.Forms.Button
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.btn_close = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TextEdit1
        '
        Me.TextEdit1.AcceptsReturn = True
        Me.TextEdit1.AcceptsTab = True
        Me.TextEdit1.Location = New System.Drawing.Point(8, 56)
        Me.TextEdit1.Multiline = True
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextEdit1.Size = New System.Drawing.Size(546, 312)
        Me.TextEdit1.TabIndex = 0
        Me.TextEdit1.Text = ""
        '
        'btn_save
        '
        Me.btn_save.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btn_save.Image = CType(resources.GetObject("btn_save.Image"), System.Drawing.Image)
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(32, 24)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(24, 24)
        Me.btn_save.TabIndex = 2
        '
        'btn_open
        '
        Me.btn_open.Image = CType(resources.GetObject("btn_open.Image"), System.Drawing.Image)
        Me.btn_open.Location = New System.Drawing.Point(8, 24)
        Me.btn_open.Name = "btn_open"
        Me.btn_open.Size = New System.Drawing.Size(24, 24)
        Me.btn_open.TabIndex = 1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Text files (*.txt)|*.txt"
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(64, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 24)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "saveas"
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 399)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(562, 24)
        Me.StatusBar1.TabIndex = 4
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(456, 376)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(96, 32)
        Me.btn_close.TabIndex = 15
        Me.btn_close.Text = "btn_close"
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 28)
        Me.ClientSize = New System.Drawing.Size(562, 423)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btn_open)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.TextEdit1)
        Me.Font = New System.Drawing.Font("Khmer OS System", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "lesson_editor"
        Me.ResumeLayout(False)

    End Sub

End Class
