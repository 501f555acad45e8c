' Menu, button and startup handlers of the main form: language and font-size choices, the hand
' pictures, user profiles, and moving through lesson files. On load it reads the settings, builds
' lessonList, a sorted array of the .txt names in the folder that userprofiles.ini names, and sets
' up the second keyboard highlight. Navigation looks up currentLesson by name in lessonList and
' passes App_Path, lessonFolder and the neighbouring name to loadLesson. Language and hand-display
' choices are written to config.ini under "misc".
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO
Imports System.Threading
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' *************************************************************************
    '      Event Specific Procedure: menu items
#Region "View menu items..."
    ''' <summary>
    ''' The five language items share this handler, and the clicked item's text becomes
    ''' current_lang. The setting is written before LoadIniFile and CheckFontSize run again.
    ''' Clearing all five checks and then checking the sender leaves exactly one item checked.
    ''' </summary>
    Private Sub mnu_lang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_lang_1.Click, mnu_lang_2.Click, mnu_lang_3.Click, mnu_lang_4.Click, mnu_lang_5.Click
        Dim ini As Object = New IniFile(App_Path & "config.ini")
        With ini
            .WriteString("misc", "current_lang", sender.Text)
        End With

        mnu_lang_1.Checked = False
        mnu_lang_2.Checked = False
        mnu_lang_3.Checked = False
        mnu_lang_4.Checked = False
        mnu_lang_5.Checked = False
        sender.Checked = True

        LoadIniFile()
        CheckFontSize()
    End Sub

    Private Sub mnu_view_showhand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_view_showhand.Click
        Dim ini As Object
        ' Acts as a toggle. When unchecked, it checks itself, shows both finger pictures and saves
        ' show_hand "1". Otherwise it reverses all three and saves "0".
        If Not mnu_view_showhand.Checked = True Then
            mnu_view_showhand.Checked = True

            pic_finger_1.Visible = True
            pic_finger_2.Visible = True

            ini = New IniFile(App_Path & "config.ini")
            With ini
                .WriteString("misc", "show_hand", "1")
            End With
        Else
            mnu_view_showhand.Checked = False

            pic_finger_1.Visible = False
            pic_finger_2.Visible = False

            ini = New IniFile(App_Path & "config.ini")
            With ini
                .WriteString("misc", "show_hand", "0")
            End With
        End If
    End Sub

    ''' <summary>
    ''' The lesson text takes the language's font at Size points.
    ''' </summary>
    Private Sub SetTextFontSize(ByVal Size As Single)
        Text1.Font = New System.Drawing.Font(c_FontName, Size, FontStyle.Regular)
    End Sub

    Private Sub mnu_view_fontsize_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_view_fontsize_0.Click
        ' Each size item sets the point size and then calls CheckFontSize. Items 0 to 4 give 12,
        ' 14, 16, 20 and 22 points.
        SetTextFontSize(12)
        CheckFontSize()
    End Sub


    Private Sub mnu_view_fontsize_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_view_fontsize_1.Click
        SetTextFontSize(14)
        CheckFontSize()
    End Sub

    Private Sub mnu_view_fontsize_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_view_fontsize_2.Click
        SetTextFontSize(16)
        CheckFontSize()
    End Sub


    Private Sub mnu_view_fontsize_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_view_fontsize_3.Click
        SetTextFontSize(20)
        CheckFontSize()
    End Sub

    Private Sub mnu_view_fontsize_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_view_fontsize_4.Click
        SetTextFontSize(22)
        CheckFontSize()
    End Sub
#End Region

#Region "Start"
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadIniFile()
        CheckFontSize()

        ' The lesson files of the folder that userprofiles.ini names, sorted by name.
        lessonFolder = New IniFile(App_Path & "userprofiles.ini").GetString("settings", "lesson folder", "") & "\"
        File_Num = 0
        ' Dir with a pattern starts a listing, and each Dir() call returns the next match, or ""
        ' once none are left. With three lesson files, slots 0 to 2 get the names, slot 3 gets ""
        ' and File_Num ends at 3. The loop also stops when File_Num reaches the array's upper
        ' bound.
        File_in_Dir(0) = Dir(App_Path & lessonFolder & "*.txt")
        Do While File_in_Dir(File_Num) <> "" And File_Num < UBound(File_in_Dir)
            File_Num += 1
            File_in_Dir(File_Num) = Dir()
        Loop
        ' With no files, File_Num is 0, so ReDim gives an empty array with UBound -1. The profile
        ' handler and nextLesson test against that bound.
        ReDim lessonList(File_Num - 1)
        Array.Copy(File_in_Dir, lessonList, File_Num)
        ' The ordinal sort compares character codes, so "B.txt" comes before "a.txt". This order
        ' fixes what next and previous mean.
        Array.Sort(lessonList, StringComparer.Ordinal)

        ' The second highlight marks the Shift key, over the keyboard picture like the first.
        pic_keyboard_highlight_1.BackgroundImage = pic_keyboard_highlight.BackgroundImage
        grp_lesson.Controls.Add(pic_keyboard_highlight_1)
        pic_keyboard_highlight_1.BringToFront()
        ' Records the keyboard picture's position when the form loads.
        kbdL = pic_keyboard.Left
        kbdT = pic_keyboard.Top
        AdjustX = 1
        AdjustY = 1
    End Sub

    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The profile dialog takes its icon from the active form, which is set once this window
        ' is shown.
        mnu_file_profile.PerformClick()
    End Sub
#End Region

#Region "File menu items..."
    Private Sub mnu_file_profile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_file_profile.Click
        Dim prevUser As Object
        ' Kept so the handler can tell whether OpenUserProfile switched to a different user.
        prevUser = currentUserID

        Call OpenUserProfile()

        ' Falls back to the first lesson when none is set, but only if at least one lesson file
        ' was found.
        If currentLesson = "" And UBound(lessonList) >= 0 Then
            currentLesson = lessonList(0)
        End If
        ' With the same user, nothing is reloaded, even if currentLesson was just defaulted.
        If prevUser = currentUserID Then
            Exit Sub
        End If
        ' An empty user ID loads no lesson.
        If Not currentUserID = "" Then
            Call loadLesson(App_Path & lessonFolder & currentLesson)
        End If
    End Sub

    Private Sub mnu_file_open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_file_open.Click
        dlg1.FileName = vbNullString
        dlg1.ShowDialog()
        ' FileName was cleared before the dialog, so it is still empty after a cancel. A chosen
        ' path is loaded directly, and currentLesson is left unchanged.
        If dlg1.FileName = vbNullString Then Exit Sub
        Call loadLesson(dlg1.FileName)
    End Sub
#End Region

    Private Sub mnu_file_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_file_exit.Click
        Me.Close()
    End Sub

    Private Sub mnu_edit_editor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_edit_editor.Click
        ' A new editor form is created for each use and disposed once its modal dialog closes.
        Dim frm As New Form2()

        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub mnu_help_about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_help_about.Click
        frm3.ShowDialog()
    End Sub

    ' *************************************************************************
    '      Event Specific Procedure: Status menu item
    Private Sub mnu_view_status_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_view_status.Click
        Dim frm As New frm_evaluate()

        frm.ShowDialog()
        frm.Dispose()
    End Sub

    ' *************************************************************************
    '      Event Specific Procedure: btn_next
    Private Function getLessonIndex(ByVal currentLesson As String) As Integer
        ' Linear search by exact name. A name that isn't in the list returns 0, so it is treated
        ' as the first lesson and "next" loads lessonList(1).
        Dim i
        Dim lessonIndex

        lessonIndex = 0
        For i = 0 To UBound(lessonList)
            If lessonList(i) = currentLesson Then
                lessonIndex = i
                Exit For
            End If
        Next
        getLessonIndex = lessonIndex
    End Function

    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click, mnu_file_next.Click
        nextLesson()
    End Sub

    Private Sub btn_prev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_prev.Click, mnu_file_prev.Click
        previousLesson()
    End Sub

    Private Sub btn_restart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_restart.Click, mnu_file_reload.Click
        Call loadLesson(App_Path & lessonFolder & currentLesson)
    End Sub

    Private Sub previousLesson()
        Dim lessonIndex
        lessonIndex = getLessonIndex(currentLesson)
        ' The first lesson has no previous lesson, and the index does not wrap around.
        If lessonIndex > 0 Then
            currentLesson = lessonList(lessonIndex - 1)
            Call loadLesson(App_Path & lessonFolder & currentLesson)
        End If
    End Sub

    Private Sub nextLesson()
        Dim lessonIndex
        lessonIndex = getLessonIndex(currentLesson)
        ' Below the last index, the next lesson loads. At the last index, the timer stops, the
        ' highlight and texts are cleared, "next" is disabled and the finish message appears. With
        ' an empty list, the index 0 is neither below nor equal to -1, so nothing happens.
        If lessonIndex < UBound(lessonList) Then
            currentLesson = lessonList(lessonIndex + 1)
            Call loadLesson(App_Path & lessonFolder & currentLesson)
        ElseIf lessonIndex = UBound(lessonList) Then
            Timer1.Enabled = False
            Call HighlightPosition(0, 0, 0, 0, 0)
            grp_result.Text = ""
            Text1.Text = ""
            lbl_next_char.Text = ""
            mnu_file_next.Enabled = False
            btn_next.Enabled = False
            MsgBox(c_FinishAll, MsgBoxStyle.Exclamation, c_Congrate)
        End If
    End Sub

End Class
