Partial Public Class Form1


    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.mnu_file = New System.Windows.Forms.MenuItem
        Me.mnu_file_open = New System.Windows.Forms.MenuItem
        Me.mnu_file_profile = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnu_file_prev = New System.Windows.Forms.MenuItem
        Me.mnu_file_reload = New System.Windows.Forms.MenuItem
        Me.mnu_file_next = New System.Windows.Forms.MenuItem
        Me.mnu_file_seperator = New System.Windows.Forms.MenuItem
        Me.mnu_file_exit = New System.Windows.Forms.MenuItem
        Me.mnu_view_lang = New System.Windows.Forms.MenuItem
        Me.mnu_lang_1 = New System.Windows.Forms.MenuItem
        Me.mnu_lang_2 = New System.Windows.Forms.MenuItem
        Me.mnu_lang_3 = New System.Windows.Forms.MenuItem
        Me.mnu_lang_4 = New System.Windows.Forms.MenuItem
        Me.mnu_lang_5 = New System.Windows.Forms.MenuItem
        Me.mnu_view_showhand = New System.Windows.Forms.MenuItem
        Me.mnu_help = New System.Windows.Forms.MenuItem
        Me.mnu_help_about = New System.Windows.Forms.MenuItem
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnu_edit = New System.Windows.Forms.MenuItem
        Me.mnu_edit_editor = New System.Windows.Forms.MenuItem
        Me.mnu_view = New System.Windows.Forms.MenuItem
        Me.mnu_view_status = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnu_view_fontsize = New System.Windows.Forms.MenuItem
        Me.mnu_view_fontsize_0 = New System.Windows.Forms.MenuItem
        Me.mnu_view_fontsize_1 = New System.Windows.Forms.MenuItem
        Me.mnu_view_fontsize_2 = New System.Windows.Forms.MenuItem
        Me.mnu_view_fontsize_3 = New System.Windows.Forms.MenuItem
        Me.mnu_view_fontsize_4 = New System.Windows.Forms.MenuItem
        Me.grp_lesson = New System.Windows.Forms.GroupBox
        Me.pic_keyboard_highlight = New System.Windows.Forms.PictureBox
        Me.lbl_next = New System.Windows.Forms.Label
        Me.pic_keyboard = New System.Windows.Forms.PictureBox
        Me.lbl_next_char = New System.Windows.Forms.Label
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.grp_result = New System.Windows.Forms.GroupBox
        Me.lbl_info = New System.Windows.Forms.TextBox
        Me.btn_next = New System.Windows.Forms.Button
        Me.Bar1 = New System.Windows.Forms.ProgressBar
        Me.pic_finger_1 = New System.Windows.Forms.PictureBox
        Me.pic_finger_2 = New System.Windows.Forms.PictureBox
        Me.btn_prev = New System.Windows.Forms.Button
        Me.btn_restart = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.dlg1 = New System.Windows.Forms.OpenFileDialog
        Me.grp_lesson.SuspendLayout()
        Me.grp_result.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'mnu_file
        '
        Me.mnu_file.Enabled = CType(resources.GetObject("mnu_file.Enabled"), Boolean)
        Me.mnu_file.Index = 0
        Me.mnu_file.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_file_open, Me.mnu_file_profile, Me.MenuItem1, Me.mnu_file_prev, Me.mnu_file_reload, Me.mnu_file_next, Me.mnu_file_seperator, Me.mnu_file_exit})
        Me.mnu_file.Shortcut = CType(resources.GetObject("mnu_file.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_file.ShowShortcut = CType(resources.GetObject("mnu_file.ShowShortcut"), Boolean)
        Me.mnu_file.Text = resources.GetString("mnu_file.Text")
        Me.mnu_file.Visible = CType(resources.GetObject("mnu_file.Visible"), Boolean)
        '
        'mnu_file_open
        '
        Me.mnu_file_open.Enabled = CType(resources.GetObject("mnu_file_open.Enabled"), Boolean)
        Me.mnu_file_open.Index = 0
        Me.mnu_file_open.Shortcut = CType(resources.GetObject("mnu_file_open.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_file_open.ShowShortcut = CType(resources.GetObject("mnu_file_open.ShowShortcut"), Boolean)
        Me.mnu_file_open.Text = resources.GetString("mnu_file_open.Text")
        Me.mnu_file_open.Visible = CType(resources.GetObject("mnu_file_open.Visible"), Boolean)
        '
        'mnu_file_profile
        '
        Me.mnu_file_profile.Enabled = CType(resources.GetObject("mnu_file_profile.Enabled"), Boolean)
        Me.mnu_file_profile.Index = 1
        Me.mnu_file_profile.Shortcut = CType(resources.GetObject("mnu_file_profile.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_file_profile.ShowShortcut = CType(resources.GetObject("mnu_file_profile.ShowShortcut"), Boolean)
        Me.mnu_file_profile.Text = resources.GetString("mnu_file_profile.Text")
        Me.mnu_file_profile.Visible = CType(resources.GetObject("mnu_file_profile.Visible"), Boolean)
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = CType(resources.GetObject("MenuItem1.Enabled"), Boolean)
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Shortcut = CType(resources.GetObject("MenuItem1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem1.ShowShortcut = CType(resources.GetObject("MenuItem1.ShowShortcut"), Boolean)
        Me.MenuItem1.Text = resources.GetString("MenuItem1.Text")
        Me.MenuItem1.Visible = CType(resources.GetObject("MenuItem1.Visible"), Boolean)
        '
        'mnu_file_prev
        '
        Me.mnu_file_prev.Enabled = CType(resources.GetObject("mnu_file_prev.Enabled"), Boolean)
        Me.mnu_file_prev.Index = 3
        Me.mnu_file_prev.Shortcut = CType(resources.GetObject("mnu_file_prev.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_file_prev.ShowShortcut = CType(resources.GetObject("mnu_file_prev.ShowShortcut"), Boolean)
        Me.mnu_file_prev.Text = resources.GetString("mnu_file_prev.Text")
        Me.mnu_file_prev.Visible = CType(resources.GetObject("mnu_file_prev.Visible"), Boolean)
        '
        'mnu_file_reload
        '
        Me.mnu_file_reload.Enabled = CType(resources.GetObject("mnu_file_reload.Enabled"), Boolean)
        Me.mnu_file_reload.Index = 4
        Me.mnu_file_reload.Shortcut = CType(resources.GetObject("mnu_file_reload.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_file_reload.ShowShortcut = CType(resources.GetObject("mnu_file_reload.ShowShortcut"), Boolean)
        Me.mnu_file_reload.Text = resources.GetString("mnu_file_reload.Text")
        Me.mnu_file_reload.Visible = CType(resources.GetObject("mnu_file_reload.Visible"), Boolean)
        '
        'mnu_file_next
        '
        Me.mnu_file_next.Enabled = CType(resources.GetObject("mnu_file_next.Enabled"), Boolean)
        Me.mnu_file_next.Index = 5
        Me.mnu_file_next.Shortcut = CType(resources.GetObject("mnu_file_next.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_file_next.ShowShortcut = CType(resources.GetObject("mnu_file_next.ShowShortcut"), Boolean)
        Me.mnu_file_next.Text = resources.GetString("mnu_file_next.Text")
        Me.mnu_file_next.Visible = CType(resources.GetObject("mnu_file_next.Visible"), Boolean)
        '
        'mnu_file_seperator
        '
        Me.mnu_file_seperator.Enabled = CType(resources.GetObject("mnu_file_seperator.Enabled"), Boolean)
        Me.mnu_file_seperator.Index = 6
        Me.mnu_file_seperator.Shortcut = CType(resources.GetObject("mnu_file_seperator.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_file_seperator.ShowShortcut = CType(resources.GetObject("mnu_file_seperator.ShowShortcut"), Boolean)
        Me.mnu_file_seperator.Text = resources.GetString("mnu_file_seperator.Text")
        Me.mnu_file_seperator.Visible = CType(resources.GetObject("mnu_file_seperator.Visible"), Boolean)
        '
        'mnu_file_exit
        '
        Me.mnu_file_exit.Enabled = CType(resources.GetObject("mnu_file_exit.Enabled"), Boolean)
        Me.mnu_file_exit.Index = 7
        Me.mnu_file_exit.Shortcut = CType(resources.GetObject("mnu_file_exit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_file_exit.ShowShortcut = CType(resources.GetObject("mnu_file_exit.ShowShortcut"), Boolean)
        Me.mnu_file_exit.Text = resources.GetString("mnu_file_exit.Text")
        Me.mnu_file_exit.Visible = CType(resources.GetObject("mnu_file_exit.Visible"), Boolean)
        '
        'mnu_view_lang
        '
        Me.mnu_view_lang.Enabled = CType(resources.GetObject("mnu_view_lang.Enabled"), Boolean)
        Me.mnu_view_lang.Index = 2
        Me.mnu_view_lang.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_lang_1, Me.mnu_lang_2, Me.mnu_lang_3, Me.mnu_lang_4, Me.mnu_lang_5})
        Me.mnu_view_lang.Shortcut = CType(resources.GetObject("mnu_view_lang.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_view_lang.ShowShortcut = CType(resources.GetObject("mnu_view_lang.ShowShortcut"), Boolean)
        Me.mnu_view_lang.Text = resources.GetString("mnu_view_lang.Text")
        Me.mnu_view_lang.Visible = CType(resources.GetObject("mnu_view_lang.Visible"), Boolean)
        '
        'mnu_lang_1
        '
        Me.mnu_lang_1.Enabled = CType(resources.GetObject("mnu_lang_1.Enabled"), Boolean)
        Me.mnu_lang_1.Index = 0
        Me.mnu_lang_1.RadioCheck = True
        Me.mnu_lang_1.Shortcut = CType(resources.GetObject("mnu_lang_1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_lang_1.ShowShortcut = CType(resources.GetObject("mnu_lang_1.ShowShortcut"), Boolean)
        Me.mnu_lang_1.Text = resources.GetString("mnu_lang_1.Text")
        Me.mnu_lang_1.Visible = CType(resources.GetObject("mnu_lang_1.Visible"), Boolean)
        '
        'mnu_lang_2
        '
        Me.mnu_lang_2.Enabled = CType(resources.GetObject("mnu_lang_2.Enabled"), Boolean)
        Me.mnu_lang_2.Index = 1
        Me.mnu_lang_2.RadioCheck = True
        Me.mnu_lang_2.Shortcut = CType(resources.GetObject("mnu_lang_2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_lang_2.ShowShortcut = CType(resources.GetObject("mnu_lang_2.ShowShortcut"), Boolean)
        Me.mnu_lang_2.Text = resources.GetString("mnu_lang_2.Text")
        Me.mnu_lang_2.Visible = CType(resources.GetObject("mnu_lang_2.Visible"), Boolean)
        '
        'mnu_lang_3
        '
        Me.mnu_lang_3.Enabled = CType(resources.GetObject("mnu_lang_3.Enabled"), Boolean)
        Me.mnu_lang_3.Index = 2
        Me.mnu_lang_3.RadioCheck = True
        Me.mnu_lang_3.Shortcut = CType(resources.GetObject("mnu_lang_3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_lang_3.ShowShortcut = CType(resources.GetObject("mnu_lang_3.ShowShortcut"), Boolean)
        Me.mnu_lang_3.Text = resources.GetString("mnu_lang_3.Text")
        Me.mnu_lang_3.Visible = CType(resources.GetObject("mnu_lang_3.Visible"), Boolean)
        '
        'mnu_lang_4
        '
        Me.mnu_lang_4.Enabled = CType(resources.GetObject("mnu_lang_4.Enabled"), Boolean)
        Me.mnu_lang_4.Index = 3
        Me.mnu_lang_4.RadioCheck = True
        Me.mnu_lang_4.Shortcut = CType(resources.GetObject("mnu_lang_4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_lang_4.ShowShortcut = CType(resources.GetObject("mnu_lang_4.ShowShortcut"), Boolean)
        Me.mnu_lang_4.Text = resources.GetString("mnu_lang_4.Text")
        Me.mnu_lang_4.Visible = CType(resources.GetObject("mnu_lang_4.Visible"), Boolean)
        '
        'mnu_lang_5
        '
        Me.mnu_lang_5.Enabled = CType(resources.GetObject("mnu_lang_5.Enabled"), Boolean)
        Me.mnu_lang_5.Index = 4
        Me.mnu_lang_5.RadioCheck = True
        Me.mnu_lang_5.Shortcut = CType(resources.GetObject("mnu_lang_5.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_lang_5.ShowShortcut = CType(resources.GetObject("mnu_lang_5.ShowShortcut"), Boolean)
        Me.mnu_lang_5.Text = resources.GetString("mnu_lang_5.Text")
        Me.mnu_lang_5.Visible = CType(resources.GetObject("mnu_lang_5.Visible"), Boolean)
        '
        'mnu_view_showhand
        '
        Me.mnu_view_showhand.Checked = True
        Me.mnu_view_showhand.Enabled = CType(resources.GetObject("mnu_view_showhand.Enabled"), Boolean)
        Me.mnu_view_showhand.Index = 4
        Me.mnu_view_showhand.Shortcut = CType(resources.GetObject("mnu_view_showhand.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_view_showhand.ShowShortcut = CType(resources.GetObject("mnu_view_showhand.ShowShortcut"), Boolean)
        Me.mnu_view_showhand.Text = resources.GetString("mnu_view_showhand.Text")
        Me.mnu_view_showhand.Visible = CType(resources.GetObject("mnu_view_showhand.Visible"), Boolean)
        '
        'mnu_help
        '
        Me.mnu_help.Enabled = CType(resources.GetObject("mnu_help.Enabled"), Boolean)
        Me.mnu_help.Index = 3
        Me.mnu_help.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_help_about})
        Me.mnu_help.Shortcut = CType(resources.GetObject("mnu_help.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_help.ShowShortcut = CType(resources.GetObject("mnu_help.ShowShortcut"), Boolean)
        Me.mnu_help.Text = resources.GetString("mnu_help.Text")
        Me.mnu_help.Visible = CType(resources.GetObject("mnu_help.Visible"), Boolean)
        '
        'mnu_help_about
        '
        Me.mnu_help_about.Enabled = CType(resources.GetObject("mnu_help_about.Enabled"), Boolean)
        Me.mnu_help_about.Index = 0
        Me.mnu_help_about.Shortcut = CType(resources.GetObject("mnu_help_about.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_help_about.ShowShortcut = CType(resources.GetObject("mnu_help_about.ShowShortcut"), Boolean)
        Me.mnu_help_about.Text = resources.GetString("mnu_help_about.Text")
        Me.mnu_help_about.Visible = CType(resources.GetObject("mnu_help_about.Visible"), Boolean)
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_file, Me.mnu_edit, Me.mnu_view, Me.mnu_help})
        Me.MainMenu1.RightToLeft = CType(resources.GetObject("MainMenu1.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'mnu_edit
        '
        Me.mnu_edit.Enabled = CType(resources.GetObject("mnu_edit.Enabled"), Boolean)
        Me.mnu_edit.Index = 1
        Me.mnu_edit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_edit_editor})
        Me.mnu_edit.Shortcut = CType(resources.GetObject("mnu_edit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_edit.ShowShortcut = CType(resources.GetObject("mnu_edit.ShowShortcut"), Boolean)
        Me.mnu_edit.Text = resources.GetString("mnu_edit.Text")
        Me.mnu_edit.Visible = CType(resources.GetObject("mnu_edit.Visible"), Boolean)
        '
        'mnu_edit_editor
        '
        Me.mnu_edit_editor.Enabled = CType(resources.GetObject("mnu_edit_editor.Enabled"), Boolean)
        Me.mnu_edit_editor.Index = 0
        Me.mnu_edit_editor.Shortcut = CType(resources.GetObject("mnu_edit_editor.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_edit_editor.ShowShortcut = CType(resources.GetObject("mnu_edit_editor.ShowShortcut"), Boolean)
        Me.mnu_edit_editor.Text = resources.GetString("mnu_edit_editor.Text")
        Me.mnu_edit_editor.Visible = CType(resources.GetObject("mnu_edit_editor.Visible"), Boolean)
        '
        'mnu_view
        '
        Me.mnu_view.Enabled = CType(resources.GetObject("mnu_view.Enabled"), Boolean)
        Me.mnu_view.Index = 2
        Me.mnu_view.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_view_status, Me.MenuItem2, Me.mnu_view_lang, Me.mnu_view_fontsize, Me.mnu_view_showhand})
        Me.mnu_view.Shortcut = CType(resources.GetObject("mnu_view.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_view.ShowShortcut = CType(resources.GetObject("mnu_view.ShowShortcut"), Boolean)
        Me.mnu_view.Text = resources.GetString("mnu_view.Text")
        Me.mnu_view.Visible = CType(resources.GetObject("mnu_view.Visible"), Boolean)
        '
        'mnu_view_status
        '
        Me.mnu_view_status.Enabled = CType(resources.GetObject("mnu_view_status.Enabled"), Boolean)
        Me.mnu_view_status.Index = 0
        Me.mnu_view_status.Shortcut = CType(resources.GetObject("mnu_view_status.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_view_status.ShowShortcut = CType(resources.GetObject("mnu_view_status.ShowShortcut"), Boolean)
        Me.mnu_view_status.Text = resources.GetString("mnu_view_status.Text")
        Me.mnu_view_status.Visible = CType(resources.GetObject("mnu_view_status.Visible"), Boolean)
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = CType(resources.GetObject("MenuItem2.Enabled"), Boolean)
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Shortcut = CType(resources.GetObject("MenuItem2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem2.ShowShortcut = CType(resources.GetObject("MenuItem2.ShowShortcut"), Boolean)
        Me.MenuItem2.Text = resources.GetString("MenuItem2.Text")
        Me.MenuItem2.Visible = CType(resources.GetObject("MenuItem2.Visible"), Boolean)
        '
        'mnu_view_fontsize
        '
        Me.mnu_view_fontsize.Enabled = CType(resources.GetObject("mnu_view_fontsize.Enabled"), Boolean)
        Me.mnu_view_fontsize.Index = 3
        Me.mnu_view_fontsize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_view_fontsize_0, Me.mnu_view_fontsize_1, Me.mnu_view_fontsize_2, Me.mnu_view_fontsize_3, Me.mnu_view_fontsize_4})
        Me.mnu_view_fontsize.Shortcut = CType(resources.GetObject("mnu_view_fontsize.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_view_fontsize.ShowShortcut = CType(resources.GetObject("mnu_view_fontsize.ShowShortcut"), Boolean)
        Me.mnu_view_fontsize.Text = resources.GetString("mnu_view_fontsize.Text")
        Me.mnu_view_fontsize.Visible = CType(resources.GetObject("mnu_view_fontsize.Visible"), Boolean)
        '
        'mnu_view_fontsize_0
        '
        Me.mnu_view_fontsize_0.Enabled = CType(resources.GetObject("mnu_view_fontsize_0.Enabled"), Boolean)
        Me.mnu_view_fontsize_0.Index = 0
        Me.mnu_view_fontsize_0.RadioCheck = True
        Me.mnu_view_fontsize_0.Shortcut = CType(resources.GetObject("mnu_view_fontsize_0.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_view_fontsize_0.ShowShortcut = CType(resources.GetObject("mnu_view_fontsize_0.ShowShortcut"), Boolean)
        Me.mnu_view_fontsize_0.Text = resources.GetString("mnu_view_fontsize_0.Text")
        Me.mnu_view_fontsize_0.Visible = CType(resources.GetObject("mnu_view_fontsize_0.Visible"), Boolean)
        '
        'mnu_view_fontsize_1
        '
        Me.mnu_view_fontsize_1.Enabled = CType(resources.GetObject("mnu_view_fontsize_1.Enabled"), Boolean)
        Me.mnu_view_fontsize_1.Index = 1
        Me.mnu_view_fontsize_1.RadioCheck = True
        Me.mnu_view_fontsize_1.Shortcut = CType(resources.GetObject("mnu_view_fontsize_1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_view_fontsize_1.ShowShortcut = CType(resources.GetObject("mnu_view_fontsize_1.ShowShortcut"), Boolean)
        Me.mnu_view_fontsize_1.Text = resources.GetString("mnu_view_fontsize_1.Text")
        Me.mnu_view_fontsize_1.Visible = CType(resources.GetObject("mnu_view_fontsize_1.Visible"), Boolean)
        '
        'mnu_view_fontsize_2
        '
        Me.mnu_view_fontsize_2.Enabled = CType(resources.GetObject("mnu_view_fontsize_2.Enabled"), Boolean)
        Me.mnu_view_fontsize_2.Index = 2
        Me.mnu_view_fontsize_2.RadioCheck = True
        Me.mnu_view_fontsize_2.Shortcut = CType(resources.GetObject("mnu_view_fontsize_2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_view_fontsize_2.ShowShortcut = CType(resources.GetObject("mnu_view_fontsize_2.ShowShortcut"), Boolean)
        Me.mnu_view_fontsize_2.Text = resources.GetString("mnu_view_fontsize_2.Text")
        Me.mnu_view_fontsize_2.Visible = CType(resources.GetObject("mnu_view_fontsize_2.Visible"), Boolean)
        '
        'mnu_view_fontsize_3
        '
        Me.mnu_view_fontsize_3.Enabled = CType(resources.GetObject("mnu_view_fontsize_3.Enabled"), Boolean)
        Me.mnu_view_fontsize_3.Index = 3
        Me.mnu_view_fontsize_3.RadioCheck = True
        Me.mnu_view_fontsize_3.Shortcut = CType(resources.GetObject("mnu_view_fontsize_3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_view_fontsize_3.ShowShortcut = CType(resources.GetObject("mnu_view_fontsize_3.ShowShortcut"), Boolean)
        Me.mnu_view_fontsize_3.Text = resources.GetString("mnu_view_fontsize_3.Text")
        Me.mnu_view_fontsize_3.Visible = CType(resources.GetObject("mnu_view_fontsize_3.Visible"), Boolean)
        '
        'mnu_view_fontsize_4
        '
        Me.mnu_view_fontsize_4.Enabled = CType(resources.GetObject("mnu_view_fontsize_4.Enabled"), Boolean)
        Me.mnu_view_fontsize_4.Index = 4
        Me.mnu_view_fontsize_4.RadioCheck = True
        Me.mnu_view_fontsize_4.Shortcut = CType(resources.GetObject("mnu_view_fontsize_4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnu_view_fontsize_4.ShowShortcut = CType(resources.GetObject("mnu_view_fontsize_4.ShowShortcut"), Boolean)
        Me.mnu_view_fontsize_4.Text = resources.GetString("mnu_view_fontsize_4.Text")
        Me.mnu_view_fontsize_4.Visible = CType(resources.GetObject("mnu_view_fontsize_4.Visible"), Boolean)
        '
        'grp_lesson
        '
        Me.grp_lesson.AccessibleDescription = resources.GetString("grp_lesson.AccessibleDescription")
        Me.grp_lesson.AccessibleName = resources.GetString("grp_lesson.AccessibleName")
        Me.grp_lesson.Anchor = CType(resources.GetObject("grp_lesson.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grp_lesson.BackgroundImage = CType(resources.GetObject("grp_lesson.BackgroundImage"), System.Drawing.Image)
        Me.grp_lesson.Controls.Add(Me.pic_keyboard_highlight)
        Me.grp_lesson.Controls.Add(Me.lbl_next)
        Me.grp_lesson.Controls.Add(Me.pic_keyboard)
        Me.grp_lesson.Controls.Add(Me.lbl_next_char)
        Me.grp_lesson.Controls.Add(Me.Text1)
        Me.grp_lesson.Dock = CType(resources.GetObject("grp_lesson.Dock"), System.Windows.Forms.DockStyle)
        Me.grp_lesson.Enabled = CType(resources.GetObject("grp_lesson.Enabled"), Boolean)
        Me.grp_lesson.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grp_lesson.Font = CType(resources.GetObject("grp_lesson.Font"), System.Drawing.Font)
        Me.grp_lesson.ImeMode = CType(resources.GetObject("grp_lesson.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grp_lesson.Location = CType(resources.GetObject("grp_lesson.Location"), System.Drawing.Point)
        Me.grp_lesson.Name = "grp_lesson"
        Me.grp_lesson.RightToLeft = CType(resources.GetObject("grp_lesson.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grp_lesson.Size = CType(resources.GetObject("grp_lesson.Size"), System.Drawing.Size)
        Me.grp_lesson.TabIndex = CType(resources.GetObject("grp_lesson.TabIndex"), Integer)
        Me.grp_lesson.TabStop = False
        Me.grp_lesson.Text = resources.GetString("grp_lesson.Text")
        Me.grp_lesson.Visible = CType(resources.GetObject("grp_lesson.Visible"), Boolean)
        '
        'pic_keyboard_highlight
        '
        Me.pic_keyboard_highlight.AccessibleDescription = resources.GetString("pic_keyboard_highlight.AccessibleDescription")
        Me.pic_keyboard_highlight.AccessibleName = resources.GetString("pic_keyboard_highlight.AccessibleName")
        Me.pic_keyboard_highlight.Anchor = CType(resources.GetObject("pic_keyboard_highlight.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pic_keyboard_highlight.BackgroundImage = CType(resources.GetObject("pic_keyboard_highlight.BackgroundImage"), System.Drawing.Image)
        Me.pic_keyboard_highlight.Dock = CType(resources.GetObject("pic_keyboard_highlight.Dock"), System.Windows.Forms.DockStyle)
        Me.pic_keyboard_highlight.Enabled = CType(resources.GetObject("pic_keyboard_highlight.Enabled"), Boolean)
        Me.pic_keyboard_highlight.Font = CType(resources.GetObject("pic_keyboard_highlight.Font"), System.Drawing.Font)
        Me.pic_keyboard_highlight.Image = CType(resources.GetObject("pic_keyboard_highlight.Image"), System.Drawing.Image)
        Me.pic_keyboard_highlight.ImeMode = CType(resources.GetObject("pic_keyboard_highlight.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pic_keyboard_highlight.Location = CType(resources.GetObject("pic_keyboard_highlight.Location"), System.Drawing.Point)
        Me.pic_keyboard_highlight.Name = "pic_keyboard_highlight"
        Me.pic_keyboard_highlight.RightToLeft = CType(resources.GetObject("pic_keyboard_highlight.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pic_keyboard_highlight.Size = CType(resources.GetObject("pic_keyboard_highlight.Size"), System.Drawing.Size)
        Me.pic_keyboard_highlight.SizeMode = CType(resources.GetObject("pic_keyboard_highlight.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pic_keyboard_highlight.TabIndex = CType(resources.GetObject("pic_keyboard_highlight.TabIndex"), Integer)
        Me.pic_keyboard_highlight.TabStop = False
        Me.pic_keyboard_highlight.Text = resources.GetString("pic_keyboard_highlight.Text")
        Me.pic_keyboard_highlight.Visible = CType(resources.GetObject("pic_keyboard_highlight.Visible"), Boolean)
        '
        'lbl_next
        '
        Me.lbl_next.AccessibleDescription = resources.GetString("lbl_next.AccessibleDescription")
        Me.lbl_next.AccessibleName = resources.GetString("lbl_next.AccessibleName")
        Me.lbl_next.Anchor = CType(resources.GetObject("lbl_next.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbl_next.AutoSize = CType(resources.GetObject("lbl_next.AutoSize"), Boolean)
        Me.lbl_next.Dock = CType(resources.GetObject("lbl_next.Dock"), System.Windows.Forms.DockStyle)
        Me.lbl_next.Enabled = CType(resources.GetObject("lbl_next.Enabled"), Boolean)
        Me.lbl_next.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_next.Font = CType(resources.GetObject("lbl_next.Font"), System.Drawing.Font)
        Me.lbl_next.Image = CType(resources.GetObject("lbl_next.Image"), System.Drawing.Image)
        Me.lbl_next.ImageAlign = CType(resources.GetObject("lbl_next.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbl_next.ImageIndex = CType(resources.GetObject("lbl_next.ImageIndex"), Integer)
        Me.lbl_next.ImeMode = CType(resources.GetObject("lbl_next.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbl_next.Location = CType(resources.GetObject("lbl_next.Location"), System.Drawing.Point)
        Me.lbl_next.Name = "lbl_next"
        Me.lbl_next.RightToLeft = CType(resources.GetObject("lbl_next.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbl_next.Size = CType(resources.GetObject("lbl_next.Size"), System.Drawing.Size)
        Me.lbl_next.TabIndex = CType(resources.GetObject("lbl_next.TabIndex"), Integer)
        Me.lbl_next.Text = resources.GetString("lbl_next.Text")
        Me.lbl_next.TextAlign = CType(resources.GetObject("lbl_next.TextAlign"), System.Drawing.ContentAlignment)
        Me.lbl_next.Visible = CType(resources.GetObject("lbl_next.Visible"), Boolean)
        '
        'pic_keyboard
        '
        Me.pic_keyboard.AccessibleDescription = resources.GetString("pic_keyboard.AccessibleDescription")
        Me.pic_keyboard.AccessibleName = resources.GetString("pic_keyboard.AccessibleName")
        Me.pic_keyboard.Anchor = CType(resources.GetObject("pic_keyboard.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pic_keyboard.BackColor = System.Drawing.SystemColors.Control
        Me.pic_keyboard.BackgroundImage = CType(resources.GetObject("pic_keyboard.BackgroundImage"), System.Drawing.Image)
        Me.pic_keyboard.Dock = CType(resources.GetObject("pic_keyboard.Dock"), System.Windows.Forms.DockStyle)
        Me.pic_keyboard.Enabled = CType(resources.GetObject("pic_keyboard.Enabled"), Boolean)
        Me.pic_keyboard.Font = CType(resources.GetObject("pic_keyboard.Font"), System.Drawing.Font)
        Me.pic_keyboard.Image = CType(resources.GetObject("pic_keyboard.Image"), System.Drawing.Image)
        Me.pic_keyboard.ImeMode = CType(resources.GetObject("pic_keyboard.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pic_keyboard.Location = CType(resources.GetObject("pic_keyboard.Location"), System.Drawing.Point)
        Me.pic_keyboard.Name = "pic_keyboard"
        Me.pic_keyboard.RightToLeft = CType(resources.GetObject("pic_keyboard.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pic_keyboard.Size = CType(resources.GetObject("pic_keyboard.Size"), System.Drawing.Size)
        Me.pic_keyboard.SizeMode = CType(resources.GetObject("pic_keyboard.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pic_keyboard.TabIndex = CType(resources.GetObject("pic_keyboard.TabIndex"), Integer)
        Me.pic_keyboard.TabStop = False
        Me.pic_keyboard.Text = resources.GetString("pic_keyboard.Text")
        Me.pic_keyboard.Visible = CType(resources.GetObject("pic_keyboard.Visible"), Boolean)
        '
        'lbl_next_char
        '
        Me.lbl_next_char.AccessibleDescription = resources.GetString("lbl_next_char.AccessibleDescription")
        Me.lbl_next_char.AccessibleName = resources.GetString("lbl_next_char.AccessibleName")
        Me.lbl_next_char.Anchor = CType(resources.GetObject("lbl_next_char.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbl_next_char.AutoSize = CType(resources.GetObject("lbl_next_char.AutoSize"), Boolean)
        Me.lbl_next_char.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_next_char.Dock = CType(resources.GetObject("lbl_next_char.Dock"), System.Windows.Forms.DockStyle)
        Me.lbl_next_char.Enabled = CType(resources.GetObject("lbl_next_char.Enabled"), Boolean)
        Me.lbl_next_char.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_next_char.Font = CType(resources.GetObject("lbl_next_char.Font"), System.Drawing.Font)
        Me.lbl_next_char.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_next_char.Image = CType(resources.GetObject("lbl_next_char.Image"), System.Drawing.Image)
        Me.lbl_next_char.ImageAlign = CType(resources.GetObject("lbl_next_char.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbl_next_char.ImageIndex = CType(resources.GetObject("lbl_next_char.ImageIndex"), Integer)
        Me.lbl_next_char.ImeMode = CType(resources.GetObject("lbl_next_char.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbl_next_char.Location = CType(resources.GetObject("lbl_next_char.Location"), System.Drawing.Point)
        Me.lbl_next_char.Name = "lbl_next_char"
        Me.lbl_next_char.RightToLeft = CType(resources.GetObject("lbl_next_char.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbl_next_char.Size = CType(resources.GetObject("lbl_next_char.Size"), System.Drawing.Size)
        Me.lbl_next_char.TabIndex = CType(resources.GetObject("lbl_next_char.TabIndex"), Integer)
        Me.lbl_next_char.Text = resources.GetString("lbl_next_char.Text")
        Me.lbl_next_char.TextAlign = CType(resources.GetObject("lbl_next_char.TextAlign"), System.Drawing.ContentAlignment)
        Me.lbl_next_char.Visible = CType(resources.GetObject("lbl_next_char.Visible"), Boolean)
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.AcceptsTab = True
        Me.Text1.AccessibleDescription = resources.GetString("Text1.AccessibleDescription")
        Me.Text1.AccessibleName = resources.GetString("Text1.AccessibleName")
        Me.Text1.Anchor = CType(resources.GetObject("Text1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Text1.AutoSize = CType(resources.GetObject("Text1.AutoSize"), Boolean)
        Me.Text1.BackColor = System.Drawing.Color.White
        Me.Text1.BackgroundImage = CType(resources.GetObject("Text1.BackgroundImage"), System.Drawing.Image)
        Me.Text1.Dock = CType(resources.GetObject("Text1.Dock"), System.Windows.Forms.DockStyle)
        Me.Text1.Enabled = CType(resources.GetObject("Text1.Enabled"), Boolean)
        Me.Text1.Font = CType(resources.GetObject("Text1.Font"), System.Drawing.Font)
        Me.Text1.HideSelection = False
        Me.Text1.ImeMode = CType(resources.GetObject("Text1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Text1.Location = CType(resources.GetObject("Text1.Location"), System.Drawing.Point)
        Me.Text1.MaxLength = CType(resources.GetObject("Text1.MaxLength"), Integer)
        Me.Text1.Multiline = CType(resources.GetObject("Text1.Multiline"), Boolean)
        Me.Text1.Name = "Text1"
        Me.Text1.PasswordChar = CType(resources.GetObject("Text1.PasswordChar"), Char)
        Me.Text1.ReadOnly = True
        Me.Text1.RightToLeft = CType(resources.GetObject("Text1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Text1.ScrollBars = CType(resources.GetObject("Text1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.Text1.Size = CType(resources.GetObject("Text1.Size"), System.Drawing.Size)
        Me.Text1.TabIndex = CType(resources.GetObject("Text1.TabIndex"), Integer)
        Me.Text1.Text = resources.GetString("Text1.Text")
        Me.Text1.TextAlign = CType(resources.GetObject("Text1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.Text1.Visible = CType(resources.GetObject("Text1.Visible"), Boolean)
        Me.Text1.WordWrap = CType(resources.GetObject("Text1.WordWrap"), Boolean)
        '
        'grp_result
        '
        Me.grp_result.AccessibleDescription = resources.GetString("grp_result.AccessibleDescription")
        Me.grp_result.AccessibleName = resources.GetString("grp_result.AccessibleName")
        Me.grp_result.Anchor = CType(resources.GetObject("grp_result.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grp_result.BackColor = System.Drawing.SystemColors.Control
        Me.grp_result.BackgroundImage = CType(resources.GetObject("grp_result.BackgroundImage"), System.Drawing.Image)
        Me.grp_result.Controls.Add(Me.lbl_info)
        Me.grp_result.Dock = CType(resources.GetObject("grp_result.Dock"), System.Windows.Forms.DockStyle)
        Me.grp_result.Enabled = CType(resources.GetObject("grp_result.Enabled"), Boolean)
        Me.grp_result.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grp_result.Font = CType(resources.GetObject("grp_result.Font"), System.Drawing.Font)
        Me.grp_result.ImeMode = CType(resources.GetObject("grp_result.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grp_result.Location = CType(resources.GetObject("grp_result.Location"), System.Drawing.Point)
        Me.grp_result.Name = "grp_result"
        Me.grp_result.RightToLeft = CType(resources.GetObject("grp_result.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grp_result.Size = CType(resources.GetObject("grp_result.Size"), System.Drawing.Size)
        Me.grp_result.TabIndex = CType(resources.GetObject("grp_result.TabIndex"), Integer)
        Me.grp_result.TabStop = False
        Me.grp_result.Text = resources.GetString("grp_result.Text")
        Me.grp_result.Visible = CType(resources.GetObject("grp_result.Visible"), Boolean)
        '
        'lbl_info
        '
        Me.lbl_info.AccessibleDescription = resources.GetString("lbl_info.AccessibleDescription")
        Me.lbl_info.AccessibleName = resources.GetString("lbl_info.AccessibleName")
        Me.lbl_info.Anchor = CType(resources.GetObject("lbl_info.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbl_info.AutoSize = CType(resources.GetObject("lbl_info.AutoSize"), Boolean)
        Me.lbl_info.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_info.BackgroundImage = CType(resources.GetObject("lbl_info.BackgroundImage"), System.Drawing.Image)
        Me.lbl_info.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbl_info.Dock = CType(resources.GetObject("lbl_info.Dock"), System.Windows.Forms.DockStyle)
        Me.lbl_info.Enabled = CType(resources.GetObject("lbl_info.Enabled"), Boolean)
        Me.lbl_info.Font = CType(resources.GetObject("lbl_info.Font"), System.Drawing.Font)
        Me.lbl_info.ImeMode = CType(resources.GetObject("lbl_info.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbl_info.Location = CType(resources.GetObject("lbl_info.Location"), System.Drawing.Point)
        Me.lbl_info.MaxLength = CType(resources.GetObject("lbl_info.MaxLength"), Integer)
        Me.lbl_info.Multiline = CType(resources.GetObject("lbl_info.Multiline"), Boolean)
        Me.lbl_info.Name = "lbl_info"
        Me.lbl_info.PasswordChar = CType(resources.GetObject("lbl_info.PasswordChar"), Char)
        Me.lbl_info.ReadOnly = True
        Me.lbl_info.RightToLeft = CType(resources.GetObject("lbl_info.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbl_info.ScrollBars = CType(resources.GetObject("lbl_info.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.lbl_info.Size = CType(resources.GetObject("lbl_info.Size"), System.Drawing.Size)
        Me.lbl_info.TabIndex = CType(resources.GetObject("lbl_info.TabIndex"), Integer)
        Me.lbl_info.Text = resources.GetString("lbl_info.Text")
        Me.lbl_info.TextAlign = CType(resources.GetObject("lbl_info.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.lbl_info.Visible = CType(resources.GetObject("lbl_info.Visible"), Boolean)
        Me.lbl_info.WordWrap = CType(resources.GetObject("lbl_info.WordWrap"), Boolean)
        '
        'btn_next
        '
        Me.btn_next.AccessibleDescription = resources.GetString("btn_next.AccessibleDescription")
        Me.btn_next.AccessibleName = resources.GetString("btn_next.AccessibleName")
        Me.btn_next.Anchor = CType(resources.GetObject("btn_next.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btn_next.BackgroundImage = CType(resources.GetObject("btn_next.BackgroundImage"), System.Drawing.Image)
        Me.btn_next.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_next.Dock = CType(resources.GetObject("btn_next.Dock"), System.Windows.Forms.DockStyle)
        Me.btn_next.Enabled = CType(resources.GetObject("btn_next.Enabled"), Boolean)
        Me.btn_next.FlatStyle = CType(resources.GetObject("btn_next.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btn_next.Font = CType(resources.GetObject("btn_next.Font"), System.Drawing.Font)
        Me.btn_next.Image = CType(resources.GetObject("btn_next.Image"), System.Drawing.Image)
        Me.btn_next.ImageAlign = CType(resources.GetObject("btn_next.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btn_next.ImageIndex = CType(resources.GetObject("btn_next.ImageIndex"), Integer)
        Me.btn_next.ImeMode = CType(resources.GetObject("btn_next.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btn_next.Location = CType(resources.GetObject("btn_next.Location"), System.Drawing.Point)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.RightToLeft = CType(resources.GetObject("btn_next.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btn_next.Size = CType(resources.GetObject("btn_next.Size"), System.Drawing.Size)
        Me.btn_next.TabIndex = CType(resources.GetObject("btn_next.TabIndex"), Integer)
        Me.btn_next.TabStop = False
        Me.btn_next.Text = resources.GetString("btn_next.Text")
        Me.btn_next.TextAlign = CType(resources.GetObject("btn_next.TextAlign"), System.Drawing.ContentAlignment)
        Me.btn_next.Visible = CType(resources.GetObject("btn_next.Visible"), Boolean)
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = resources.GetString("Bar1.AccessibleDescription")
        Me.Bar1.AccessibleName = resources.GetString("Bar1.AccessibleName")
        Me.Bar1.Anchor = CType(resources.GetObject("Bar1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Bar1.BackgroundImage = CType(resources.GetObject("Bar1.BackgroundImage"), System.Drawing.Image)
        Me.Bar1.Dock = CType(resources.GetObject("Bar1.Dock"), System.Windows.Forms.DockStyle)
        Me.Bar1.Enabled = CType(resources.GetObject("Bar1.Enabled"), Boolean)
        Me.Bar1.Font = CType(resources.GetObject("Bar1.Font"), System.Drawing.Font)
        Me.Bar1.ImeMode = CType(resources.GetObject("Bar1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Bar1.Location = CType(resources.GetObject("Bar1.Location"), System.Drawing.Point)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.RightToLeft = CType(resources.GetObject("Bar1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Bar1.Size = CType(resources.GetObject("Bar1.Size"), System.Drawing.Size)
        Me.Bar1.Step = -1
        Me.Bar1.TabIndex = CType(resources.GetObject("Bar1.TabIndex"), Integer)
        Me.Bar1.Text = resources.GetString("Bar1.Text")
        Me.Bar1.Visible = CType(resources.GetObject("Bar1.Visible"), Boolean)
        '
        'pic_finger_1
        '
        Me.pic_finger_1.AccessibleDescription = resources.GetString("pic_finger_1.AccessibleDescription")
        Me.pic_finger_1.AccessibleName = resources.GetString("pic_finger_1.AccessibleName")
        Me.pic_finger_1.Anchor = CType(resources.GetObject("pic_finger_1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pic_finger_1.BackgroundImage = CType(resources.GetObject("pic_finger_1.BackgroundImage"), System.Drawing.Image)
        Me.pic_finger_1.Dock = CType(resources.GetObject("pic_finger_1.Dock"), System.Windows.Forms.DockStyle)
        Me.pic_finger_1.Enabled = CType(resources.GetObject("pic_finger_1.Enabled"), Boolean)
        Me.pic_finger_1.Font = CType(resources.GetObject("pic_finger_1.Font"), System.Drawing.Font)
        Me.pic_finger_1.Image = CType(resources.GetObject("pic_finger_1.Image"), System.Drawing.Image)
        Me.pic_finger_1.ImeMode = CType(resources.GetObject("pic_finger_1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pic_finger_1.Location = CType(resources.GetObject("pic_finger_1.Location"), System.Drawing.Point)
        Me.pic_finger_1.Name = "pic_finger_1"
        Me.pic_finger_1.RightToLeft = CType(resources.GetObject("pic_finger_1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pic_finger_1.Size = CType(resources.GetObject("pic_finger_1.Size"), System.Drawing.Size)
        Me.pic_finger_1.SizeMode = CType(resources.GetObject("pic_finger_1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pic_finger_1.TabIndex = CType(resources.GetObject("pic_finger_1.TabIndex"), Integer)
        Me.pic_finger_1.TabStop = False
        Me.pic_finger_1.Text = resources.GetString("pic_finger_1.Text")
        Me.pic_finger_1.Visible = CType(resources.GetObject("pic_finger_1.Visible"), Boolean)
        '
        'pic_finger_2
        '
        Me.pic_finger_2.AccessibleDescription = resources.GetString("pic_finger_2.AccessibleDescription")
        Me.pic_finger_2.AccessibleName = resources.GetString("pic_finger_2.AccessibleName")
        Me.pic_finger_2.Anchor = CType(resources.GetObject("pic_finger_2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pic_finger_2.BackgroundImage = CType(resources.GetObject("pic_finger_2.BackgroundImage"), System.Drawing.Image)
        Me.pic_finger_2.Dock = CType(resources.GetObject("pic_finger_2.Dock"), System.Windows.Forms.DockStyle)
        Me.pic_finger_2.Enabled = CType(resources.GetObject("pic_finger_2.Enabled"), Boolean)
        Me.pic_finger_2.Font = CType(resources.GetObject("pic_finger_2.Font"), System.Drawing.Font)
        Me.pic_finger_2.Image = CType(resources.GetObject("pic_finger_2.Image"), System.Drawing.Image)
        Me.pic_finger_2.ImeMode = CType(resources.GetObject("pic_finger_2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pic_finger_2.Location = CType(resources.GetObject("pic_finger_2.Location"), System.Drawing.Point)
        Me.pic_finger_2.Name = "pic_finger_2"
        Me.pic_finger_2.RightToLeft = CType(resources.GetObject("pic_finger_2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pic_finger_2.Size = CType(resources.GetObject("pic_finger_2.Size"), System.Drawing.Size)
        Me.pic_finger_2.SizeMode = CType(resources.GetObject("pic_finger_2.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pic_finger_2.TabIndex = CType(resources.GetObject("pic_finger_2.TabIndex"), Integer)
        Me.pic_finger_2.TabStop = False
        Me.pic_finger_2.Text = resources.GetString("pic_finger_2.Text")
        Me.pic_finger_2.Visible = CType(resources.GetObject("pic_finger_2.Visible"), Boolean)
        '
        'btn_prev
        '
        Me.btn_prev.AccessibleDescription = resources.GetString("btn_prev.AccessibleDescription")
        Me.btn_prev.AccessibleName = resources.GetString("btn_prev.AccessibleName")
        Me.btn_prev.Anchor = CType(resources.GetObject("btn_prev.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btn_prev.BackgroundImage = CType(resources.GetObject("btn_prev.BackgroundImage"), System.Drawing.Image)
        Me.btn_prev.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_prev.Dock = CType(resources.GetObject("btn_prev.Dock"), System.Windows.Forms.DockStyle)
        Me.btn_prev.Enabled = CType(resources.GetObject("btn_prev.Enabled"), Boolean)
        Me.btn_prev.FlatStyle = CType(resources.GetObject("btn_prev.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btn_prev.Font = CType(resources.GetObject("btn_prev.Font"), System.Drawing.Font)
        Me.btn_prev.Image = CType(resources.GetObject("btn_prev.Image"), System.Drawing.Image)
        Me.btn_prev.ImageAlign = CType(resources.GetObject("btn_prev.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btn_prev.ImageIndex = CType(resources.GetObject("btn_prev.ImageIndex"), Integer)
        Me.btn_prev.ImeMode = CType(resources.GetObject("btn_prev.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btn_prev.Location = CType(resources.GetObject("btn_prev.Location"), System.Drawing.Point)
        Me.btn_prev.Name = "btn_prev"
        Me.btn_prev.RightToLeft = CType(resources.GetObject("btn_prev.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btn_prev.Size = CType(resources.GetObject("btn_prev.Size"), System.Drawing.Size)
        Me.btn_prev.TabIndex = CType(resources.GetObject("btn_prev.TabIndex"), Integer)
        Me.btn_prev.TabStop = False
        Me.btn_prev.Text = resources.GetString("btn_prev.Text")
        Me.btn_prev.TextAlign = CType(resources.GetObject("btn_prev.TextAlign"), System.Drawing.ContentAlignment)
        Me.btn_prev.Visible = CType(resources.GetObject("btn_prev.Visible"), Boolean)
        '
        'btn_restart
        '
        Me.btn_restart.AccessibleDescription = resources.GetString("btn_restart.AccessibleDescription")
        Me.btn_restart.AccessibleName = resources.GetString("btn_restart.AccessibleName")
        Me.btn_restart.Anchor = CType(resources.GetObject("btn_restart.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btn_restart.BackgroundImage = CType(resources.GetObject("btn_restart.BackgroundImage"), System.Drawing.Image)
        Me.btn_restart.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_restart.Dock = CType(resources.GetObject("btn_restart.Dock"), System.Windows.Forms.DockStyle)
        Me.btn_restart.Enabled = CType(resources.GetObject("btn_restart.Enabled"), Boolean)
        Me.btn_restart.FlatStyle = CType(resources.GetObject("btn_restart.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btn_restart.Font = CType(resources.GetObject("btn_restart.Font"), System.Drawing.Font)
        Me.btn_restart.Image = CType(resources.GetObject("btn_restart.Image"), System.Drawing.Image)
        Me.btn_restart.ImageAlign = CType(resources.GetObject("btn_restart.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btn_restart.ImageIndex = CType(resources.GetObject("btn_restart.ImageIndex"), Integer)
        Me.btn_restart.ImeMode = CType(resources.GetObject("btn_restart.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btn_restart.Location = CType(resources.GetObject("btn_restart.Location"), System.Drawing.Point)
        Me.btn_restart.Name = "btn_restart"
        Me.btn_restart.RightToLeft = CType(resources.GetObject("btn_restart.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btn_restart.Size = CType(resources.GetObject("btn_restart.Size"), System.Drawing.Size)
        Me.btn_restart.TabIndex = CType(resources.GetObject("btn_restart.TabIndex"), Integer)
        Me.btn_restart.TabStop = False
        Me.btn_restart.Text = resources.GetString("btn_restart.Text")
        Me.btn_restart.TextAlign = CType(resources.GetObject("btn_restart.TextAlign"), System.Drawing.ContentAlignment)
        Me.btn_restart.Visible = CType(resources.GetObject("btn_restart.Visible"), Boolean)
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = resources.GetString("Panel1.AccessibleDescription")
        Me.Panel1.AccessibleName = resources.GetString("Panel1.AccessibleName")
        Me.Panel1.Anchor = CType(resources.GetObject("Panel1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = CType(resources.GetObject("Panel1.AutoScroll"), Boolean)
        Me.Panel1.AutoScrollMargin = CType(resources.GetObject("Panel1.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel1.AutoScrollMinSize = CType(resources.GetObject("Panel1.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.btn_restart)
        Me.Panel1.Controls.Add(Me.btn_prev)
        Me.Panel1.Controls.Add(Me.grp_lesson)
        Me.Panel1.Controls.Add(Me.grp_result)
        Me.Panel1.Controls.Add(Me.btn_next)
        Me.Panel1.Controls.Add(Me.pic_finger_1)
        Me.Panel1.Controls.Add(Me.pic_finger_2)
        Me.Panel1.Dock = CType(resources.GetObject("Panel1.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel1.Enabled = CType(resources.GetObject("Panel1.Enabled"), Boolean)
        Me.Panel1.Font = CType(resources.GetObject("Panel1.Font"), System.Drawing.Font)
        Me.Panel1.ImeMode = CType(resources.GetObject("Panel1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel1.Location = CType(resources.GetObject("Panel1.Location"), System.Drawing.Point)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = CType(resources.GetObject("Panel1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel1.Size = CType(resources.GetObject("Panel1.Size"), System.Drawing.Size)
        Me.Panel1.TabIndex = CType(resources.GetObject("Panel1.TabIndex"), Integer)
        Me.Panel1.Text = resources.GetString("Panel1.Text")
        Me.Panel1.Visible = CType(resources.GetObject("Panel1.Visible"), Boolean)
        '
        'Panel2
        '
        Me.Panel2.AccessibleDescription = resources.GetString("Panel2.AccessibleDescription")
        Me.Panel2.AccessibleName = resources.GetString("Panel2.AccessibleName")
        Me.Panel2.Anchor = CType(resources.GetObject("Panel2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel2.AutoScroll = CType(resources.GetObject("Panel2.AutoScroll"), Boolean)
        Me.Panel2.AutoScrollMargin = CType(resources.GetObject("Panel2.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel2.AutoScrollMinSize = CType(resources.GetObject("Panel2.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Controls.Add(Me.lblTime)
        Me.Panel2.Controls.Add(Me.lblStatus)
        Me.Panel2.Controls.Add(Me.Bar1)
        Me.Panel2.Dock = CType(resources.GetObject("Panel2.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel2.Enabled = CType(resources.GetObject("Panel2.Enabled"), Boolean)
        Me.Panel2.Font = CType(resources.GetObject("Panel2.Font"), System.Drawing.Font)
        Me.Panel2.ImeMode = CType(resources.GetObject("Panel2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel2.Location = CType(resources.GetObject("Panel2.Location"), System.Drawing.Point)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.RightToLeft = CType(resources.GetObject("Panel2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel2.Size = CType(resources.GetObject("Panel2.Size"), System.Drawing.Size)
        Me.Panel2.TabIndex = CType(resources.GetObject("Panel2.TabIndex"), Integer)
        Me.Panel2.Text = resources.GetString("Panel2.Text")
        Me.Panel2.Visible = CType(resources.GetObject("Panel2.Visible"), Boolean)
        '
        'lblTime
        '
        Me.lblTime.AccessibleDescription = resources.GetString("lblTime.AccessibleDescription")
        Me.lblTime.AccessibleName = resources.GetString("lblTime.AccessibleName")
        Me.lblTime.Anchor = CType(resources.GetObject("lblTime.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTime.AutoSize = CType(resources.GetObject("lblTime.AutoSize"), Boolean)
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTime.Dock = CType(resources.GetObject("lblTime.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTime.Enabled = CType(resources.GetObject("lblTime.Enabled"), Boolean)
        Me.lblTime.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblTime.Font = CType(resources.GetObject("lblTime.Font"), System.Drawing.Font)
        Me.lblTime.Image = CType(resources.GetObject("lblTime.Image"), System.Drawing.Image)
        Me.lblTime.ImageAlign = CType(resources.GetObject("lblTime.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTime.ImageIndex = CType(resources.GetObject("lblTime.ImageIndex"), Integer)
        Me.lblTime.ImeMode = CType(resources.GetObject("lblTime.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTime.Location = CType(resources.GetObject("lblTime.Location"), System.Drawing.Point)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.RightToLeft = CType(resources.GetObject("lblTime.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTime.Size = CType(resources.GetObject("lblTime.Size"), System.Drawing.Size)
        Me.lblTime.TabIndex = CType(resources.GetObject("lblTime.TabIndex"), Integer)
        Me.lblTime.Text = resources.GetString("lblTime.Text")
        Me.lblTime.TextAlign = CType(resources.GetObject("lblTime.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTime.Visible = CType(resources.GetObject("lblTime.Visible"), Boolean)
        '
        'lblStatus
        '
        Me.lblStatus.AccessibleDescription = resources.GetString("lblStatus.AccessibleDescription")
        Me.lblStatus.AccessibleName = resources.GetString("lblStatus.AccessibleName")
        Me.lblStatus.Anchor = CType(resources.GetObject("lblStatus.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.AutoSize = CType(resources.GetObject("lblStatus.AutoSize"), Boolean)
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Dock = CType(resources.GetObject("lblStatus.Dock"), System.Windows.Forms.DockStyle)
        Me.lblStatus.Enabled = CType(resources.GetObject("lblStatus.Enabled"), Boolean)
        Me.lblStatus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblStatus.Font = CType(resources.GetObject("lblStatus.Font"), System.Drawing.Font)
        Me.lblStatus.Image = CType(resources.GetObject("lblStatus.Image"), System.Drawing.Image)
        Me.lblStatus.ImageAlign = CType(resources.GetObject("lblStatus.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblStatus.ImageIndex = CType(resources.GetObject("lblStatus.ImageIndex"), Integer)
        Me.lblStatus.ImeMode = CType(resources.GetObject("lblStatus.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblStatus.Location = CType(resources.GetObject("lblStatus.Location"), System.Drawing.Point)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.RightToLeft = CType(resources.GetObject("lblStatus.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblStatus.Size = CType(resources.GetObject("lblStatus.Size"), System.Drawing.Size)
        Me.lblStatus.TabIndex = CType(resources.GetObject("lblStatus.TabIndex"), Integer)
        Me.lblStatus.Text = resources.GetString("lblStatus.Text")
        Me.lblStatus.TextAlign = CType(resources.GetObject("lblStatus.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblStatus.Visible = CType(resources.GetObject("lblStatus.Visible"), Boolean)
        '
        'dlg1
        '
        Me.dlg1.Filter = resources.GetString("dlg1.Filter")
        Me.dlg1.Title = resources.GetString("dlg1.Title")
        '
        'Form1
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.SystemColors.Desktop
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.Panel1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Form1"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grp_lesson.ResumeLayout(False)
        Me.grp_result.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
