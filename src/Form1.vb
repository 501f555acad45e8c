Imports System.ComponentModel
Imports System.Threading
Imports System.Drawing.Color
Imports System.Media


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Field initializers, including lessonFile, frm3 and the keyboard panels, run before this body
    ''' does, while the designer-created controls exist only once InitializeComponent returns, so
    ''' any setup that touches those controls must be placed after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is true only on an explicit Dispose call, so the component container
        ' is released then and left alone during finalization, when managed objects may already be
        ' gone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether or not disposing is set, so the base Form always releases its own window
        ' handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with a Handles clause attach to this timer's Tick event,
    ''' and the same holds for every WithEvents control below.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' The classic MainMenu and MenuItem types are used here rather than MenuStrip, so each mnu_
    ''' field is a MenuItem node in that menu tree.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu

    Friend WithEvents mnu_file_prev As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_file_next As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_file As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_help As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_next_char As System.Windows.Forms.Label
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents grp_result As System.Windows.Forms.GroupBox
    Friend WithEvents mnu_edit As System.Windows.Forms.MenuItem

    Friend WithEvents Bar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents pic_finger_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_finger_2 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_prev As System.Windows.Forms.Button
    Friend WithEvents pic_keyboard As System.Windows.Forms.PictureBox
    Friend WithEvents mnu_file_seperator As System.Windows.Forms.MenuItem
    Friend WithEvents grp_lesson As System.Windows.Forms.GroupBox
    Friend WithEvents pic_keyboard_highlight As System.Windows.Forms.PictureBox
    Friend WithEvents btn_restart As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_next As System.Windows.Forms.Label
    Friend WithEvents mnu_help_about As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' A VB array declared with upper bound 100 has 101 slots, indexes 0 through 100, so up to 101
    ''' file names fit before an index raises IndexOutOfRangeException.
    ''' </summary>
    Private File_in_Dir(100) As String
    ''' <summary>
    ''' Being a Short, this file index also stays within 0 to 32767, far beyond the 101 slots of
    ''' File_in_Dir.
    ''' </summary>
    Private File_Num As Short
    ''' <summary>
    ''' Short counters hold at most 32767; with VB's default overflow checking, incrementing past
    ''' that throws OverflowException rather than wrapping.
    ''' </summary>
    Private errorCount, correctKeyCount As Short
    Private Lesson_Time As Single
    Private Next_Char, Cur_Char As String
    ''' <summary>
    ''' As a Short, this position cannot index text beyond 32767 characters.
    ''' </summary>
    Private Cur_Text_Pos As Short
    ''' <summary>
    ''' Like Char_Correct below, this has 101 string slots, indexes 0 to 100.
    ''' </summary>
    Private Char_Error(100) As String
    Private Char_Correct(100) As String
    Private File_name As String
    Private temp As String
    ''' <summary>
    ''' vbCrLf is two characters, carriage return then line feed, so every line break adds two to a
    ''' string's Length.
    ''' </summary>
    Private Chr_New_Line As String = vbCrLf
    ''' <summary>
    ''' A whole-number words-per-minute count fits in a Short, while the characters-per-second rate
    ''' beside it needs the fractional Single.
    ''' </summary>
    Private wpm As Short
    Private cps As Single
    Friend WithEvents lbl_info As System.Windows.Forms.TextBox
    Friend WithEvents dlg1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Created with the form, so every Form1 instance owns its own TextBox, Form3, PictureBox and
    ''' Panels here instead of sharing them.
    ''' </summary>
    Dim lessonFile As New TextBox
    Dim frm3 As New Form3
    Dim pic_keyboard_highlight_1 As New PictureBox
    Dim pnl_keyboard As New Panel
    Dim pnl_keyboard_1 As New Panel

    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_lang_1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_lang_2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_lang_3 As System.Windows.Forms.MenuItem

    Friend WithEvents mnu_lang_5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_lang_4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_view As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_view_fontsize As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_view_fontsize_0 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_view_fontsize_2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_view_fontsize_3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_view_fontsize_4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_view_fontsize_1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_file_profile As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_file_reload As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_file_open As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_file_exit As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_edit_editor As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_view_status As System.Windows.Forms.MenuItem
    Friend WithEvents lblStatus As System.Windows.Forms.Label 'show message
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents mnu_view_lang As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_view_showhand As System.Windows.Forms.MenuItem

    'Global
    Dim showAccuracy, showComplete, showErrorCount, showWpm As Boolean
    'keyboard layout
    Dim KeyRow(3, 12, 2) As String
    Dim KeySpace As String
    Dim KeyZWSP, KeyNBSP As String
    Dim LangID As String
    ''' <summary>
    ''' Short coordinates limit each of these positions and offsets to the range -32768 to 32767.
    ''' </summary>
    Dim kbdL, kbdT, AdjustX, AdjustY As Short 'keyboard position

    ''' <summary>
    ''' &amp;H20 is 32, the ordinary ASCII space, kept next to the zero-width code points below.
    ''' </summary>
    Const SP As Integer = &H20

    Const ZWSP As Integer = &H200B 'zero-width space in between words 8203 
    Const ZWNJ As Integer = &H200C 'zero-width space at line boundaries 8204

    ''' <summary>
    ''' The zero-width characters stored in these constants draw no glyph, so on screen text with or
    ''' without them can look the same.
    ''' </summary>
    Const ZWJ As Integer = &H200D 'invisible character used to differentiate between concatenational and non-concatenational forms 8205 
    Const INKHMER As Integer = &H6044 '24644
    ''' <summary>
    ''' Inclusive bounds of the Unicode block U+1780 to U+17FF, so the range holds 128 code points.
    ''' </summary>
    Const MINUNIC As Integer = &H1780 ' 6016
    Const MAXUNIC As Integer = &H17FF '6143
#End Region

End Class
