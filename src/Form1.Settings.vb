' Loads the interface language and keyboard layout from two INI files in App_Path into the form.
' config.ini gives up to five language names, the hand-picture flag, the current language, and
' that language's section of captions and font. keyboard.ini section kbd0 gives three
' "|"-separated fields per key, stored in KeyRow. The captions go into the c_ fields first and are
' copied onto menus, buttons and labels at the end. LangID is always re-read from
' misc/current_lang, so setting LangID before calling LoadIniFile has no effect.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    Private Sub LoadIniFile()
        ' t, n, cText and objINI are all declared As Object, so calls such as objINI.GetString and
        ' uses such as lang_arr(t) are late-bound; they compile only because Option Strict is Off.
        Dim t As Object
        Dim n As Object
        Dim cText As Object

        '-------------------------------------------------------
        Dim objINI As Object = New IniFile(App_Path & "config.ini")
        ' Six slots, 0 to 5; slot 0 is never used, so index t matches the key suffix "lang" & t.
        Dim lang_arr(5) As String
        '-------------------------------------------------------

        t = 0
        ' Reads lang1, lang2 and so on, stopping after lang5 or at the first missing entry. For
        ' example, with lang1 and lang2 set and lang3 absent, t stops at 3, lang_arr(3) is "" and
        ' slots 4 and 5 are never assigned.
        Do
            t = t + 1
            lang_arr(t) = objINI.GetString("misc", "lang" & t, "")
        Loop Until t = 5 OrElse lang_arr(t) = ""
        ' Slots the loop did not reach still hold Nothing. An entry after a gap, such as lang4
        ' when lang3 is missing, is therefore never shown.
        mnu_lang_1.Text = lang_arr(1)
        mnu_lang_2.Text = lang_arr(2)
        mnu_lang_3.Text = lang_arr(3)
        mnu_lang_4.Text = lang_arr(4)
        mnu_lang_5.Text = lang_arr(5)

        ' VB's = treats Nothing as equal to "", so both read-but-empty and never-read slots hide
        ' their menu item.
        If mnu_lang_1.Text = "" Then mnu_lang_1.Visible = False
        If mnu_lang_2.Text = "" Then mnu_lang_2.Visible = False
        If mnu_lang_3.Text = "" Then mnu_lang_3.Visible = False
        If mnu_lang_4.Text = "" Then mnu_lang_4.Visible = False
        If mnu_lang_5.Text = "" Then mnu_lang_5.Visible = False

        '----------------------------------------------------------
        ' Ini File Loading Started
        '----------------------------------------------------------
        If objINI.GetString("misc", "show_hand", "") = "1" Then
            ' Only the exact value "1" turns the hand pictures on; a missing key or any other
            ' value hides them.
            mnu_view_showhand.Checked = True
            pic_finger_1.Visible = True
            pic_finger_2.Visible = True
        Else
            mnu_view_showhand.Checked = False
            pic_finger_1.Visible = False
            pic_finger_2.Visible = False
        End If

        ' LangID is the section name for every caption read below, and it is matched against the
        ' language menu captions to pick the checked item.
        LangID = objINI.GetString("misc", "current_lang", "")
        ' The first matching item wins. This code only ever sets Checked to True on these items,
        ' never False. If current_lang is missing, LangID is "" and matches the first hidden,
        ' empty item.
        If LangID = mnu_lang_1.Text Then
            mnu_lang_1.Checked = True
        ElseIf LangID = mnu_lang_2.Text Then
            mnu_lang_2.Checked = True
        ElseIf LangID = mnu_lang_3.Text Then
            mnu_lang_3.Checked = True
        ElseIf LangID = mnu_lang_4.Text Then
            mnu_lang_4.Checked = True
        ElseIf LangID = mnu_lang_5.Text Then
            mnu_lang_5.Checked = True
        End If

        ' Every read falls back to "", so a LangID with no matching section leaves all captions
        ' blank.
        c_Title = objINI.GetString(LangID, "title", "")
        c_File = objINI.GetString(LangID, "file", "")
        c_Edit = objINI.GetString(LangID, "edit", "")
        c_View = objINI.GetString(LangID, "view", "")
        c_Help = objINI.GetString(LangID, "help", "")

        c_File_Profile = objINI.GetString(LangID, "file_profile", "")
        c_File_Open = objINI.GetString(LangID, "file_open", "")
        c_File_Reload = objINI.GetString(LangID, "file_reload", "")
        c_File_Prev = objINI.GetString(LangID, "file_prev", "")
        c_File_Next = objINI.GetString(LangID, "file_next", "")
        c_File_Exit = objINI.GetString(LangID, "file_exit", "")

        c_Edit_Editor = objINI.GetString(LangID, "edit_editor", "")

        c_View_Status = objINI.GetString(LangID, "view_status", "")
        c_View_Lang = objINI.GetString(LangID, "view_lang", "")
        c_View_FontSize = objINI.GetString(LangID, "view_fontsize", "")
        c_View_ShowHand = objINI.GetString(LangID, "view_showhand", "")

        c_Help_About = objINI.GetString(LangID, "help_about", "")

        c_Accuracy = objINI.GetString(LangID, "accuracy", "")
        c_Overall = objINI.GetString(LangID, "overall", "")
        c_Error = objINI.GetString(LangID, "error", "")

        c_WPM = objINI.GetString(LangID, "wpm", "")
        c_Duration = objINI.GetString(LangID, "duration", "")
        c_Minute = objINI.GetString(LangID, "minute", "")
        c_Second = objINI.GetString(LangID, "second", "")
        c_Lesson = objINI.GetString(LangID, "lesson", "")
        c_Result = objINI.GetString(LangID, "result", "")
        c_Next_Char = objINI.GetString(LangID, "next_char", "")

        c_OK = objINI.GetString(LangID, "ok", "")
        c_Create = objINI.GetString(LangID, "CreateNew", "")
        c_Cancel = objINI.GetString(LangID, "Cancel", "")
        c_Remove = objINI.GetString(LangID, "Remove", "")
        c_Close = objINI.GetString(LangID, "Close", "")
        c_SaveAs = objINI.GetString(LangID, "SaveAs", "")
        c_Saved = objINI.GetString(LangID, "Saved", "")

        c_Instruction = objINI.GetString(LangID, "Instruction", "")
        c_Congrate = objINI.GetString(LangID, "Congrate", "")
        c_Greeting = objINI.GetString(LangID, "Greeting", "")
        c_Colon = objINI.GetString(LangID, "Colon", "")

        c_OutOfTime = objINI.GetString(LangID, "OutOfTime_txt", "")
        c_Finish = objINI.GetString(LangID, "Finish_txt", "")
        c_FinishAll = objINI.GetString(LangID, "FinishAll_txt", "")
        c_CantRemove = objINI.GetString(LangID, "CantRemove", "")
        c_RemoveSuccess = objINI.GetString(LangID, "RemoveSuccess", "")

        c_ErrorOpen = objINI.GetString(LangID, "ErrorOpen_txt", "")
        c_ErrorSave = objINI.GetString(LangID, "ErrorSave_txt", "")
        c_ErrorCreate = objINI.GetString(LangID, "ErrorCreate_txt", "")
        c_ErrorCreate1 = objINI.GetString(LangID, "ErrorCreate1_txt", "")
        c_ErrorLoad = objINI.GetString(LangID, "ErrorLoad_txt", "")
        c_ChooseProfile = objINI.GetString(LangID, "ChooseProfile_txt", "")

        c_CurrentProfile = objINI.GetString(LangID, "CurrentProfile_txt", "")

        c_SpeedWPM = objINI.GetString(LangID, "SpeedWPM_txt", "")
        c_MaxFinish = objINI.GetString(LangID, "MaxFinish_txt", "")
        c_MaxSpeed = objINI.GetString(LangID, "MaxSpeed_txt", "")
        c_AvgSpeed = objINI.GetString(LangID, "AvgSpeed_txt", "")

        c_SwitchKbd = objINI.GetString(LangID, "SwitchKbd_txt", "")

        ' The Font value holds three fields: font name, small size and large size. With "Khmer OS
        ' System|10|16", the form gets size 10 and Text1 gets size 16.
        c_FontName = ParseChar(objINI.GetString(LangID, "Font", ""), 0)
        c_FontSizeSmall = ParseChar(objINI.GetString(LangID, "Font", ""), 1)
        c_FontSizeLarge = ParseChar(objINI.GetString(LangID, "Font", ""), 2)

        ' The form font is set first so child controls without their own Font inherit it. Text1 is
        ' given its own larger font straight after, so it does not follow the form font.
        Me.Font = New System.Drawing.Font(c_FontName, c_FontSizeSmall, FontStyle.Regular)
        '-------------------------------------------------------------
        Text1.Font = New System.Drawing.Font(c_FontName, c_FontSizeLarge, FontStyle.Regular)
        '-----------------------------------------------------
        'keyboard
        objINI = New IniFile(App_Path & "keyboard.ini")
        ' Every keyboard read, including the space and label strings after the loop, comes from
        ' this one section.
        cText = "kbd0"
        ' Each pass reads every key again and keeps only field n. After three passes, KeyRow(row,
        ' col, 0..2) holds all three fields of that key's value.
        For n = 0 To 2
            ' Row 0 is the number row, with 13 keys at columns 0 to 12; the backslash key sits at
            ' column 12.
            KeyRow(0, 0, n) = ParseChar(objINI.GetString(cText, "1", ""), n)
            KeyRow(0, 1, n) = ParseChar(objINI.GetString(cText, "2", ""), n)
            KeyRow(0, 2, n) = ParseChar(objINI.GetString(cText, "3", ""), n)
            KeyRow(0, 3, n) = ParseChar(objINI.GetString(cText, "4", ""), n)
            KeyRow(0, 4, n) = ParseChar(objINI.GetString(cText, "5", ""), n)
            KeyRow(0, 5, n) = ParseChar(objINI.GetString(cText, "6", ""), n)
            KeyRow(0, 6, n) = ParseChar(objINI.GetString(cText, "7", ""), n)
            KeyRow(0, 7, n) = ParseChar(objINI.GetString(cText, "8", ""), n)
            KeyRow(0, 8, n) = ParseChar(objINI.GetString(cText, "9", ""), n)
            KeyRow(0, 9, n) = ParseChar(objINI.GetString(cText, "0", ""), n)
            KeyRow(0, 10, n) = ParseChar(objINI.GetString(cText, "-", ""), n)
            KeyRow(0, 11, n) = ParseChar(objINI.GetString(cText, "equal_sign", ""), n)
            KeyRow(0, 12, n) = ParseChar(objINI.GetString(cText, "\", ""), n)
            ' Row 1 has 12 keys, columns 0 to 11. The brackets are looked up by the names
            ' open_bracket and close_bracket, not by the characters themselves.
            KeyRow(1, 0, n) = ParseChar(objINI.GetString(cText, "q", ""), n)
            KeyRow(1, 1, n) = ParseChar(objINI.GetString(cText, "w", ""), n)
            KeyRow(1, 2, n) = ParseChar(objINI.GetString(cText, "e", ""), n)
            KeyRow(1, 3, n) = ParseChar(objINI.GetString(cText, "r", ""), n)
            KeyRow(1, 4, n) = ParseChar(objINI.GetString(cText, "t", ""), n)
            KeyRow(1, 5, n) = ParseChar(objINI.GetString(cText, "y", ""), n)
            KeyRow(1, 6, n) = ParseChar(objINI.GetString(cText, "u", ""), n)
            KeyRow(1, 7, n) = ParseChar(objINI.GetString(cText, "i", ""), n)
            KeyRow(1, 8, n) = ParseChar(objINI.GetString(cText, "o", ""), n)
            KeyRow(1, 9, n) = ParseChar(objINI.GetString(cText, "p", ""), n)
            KeyRow(1, 10, n) = ParseChar(objINI.GetString(cText, "open_bracket", ""), n)
            KeyRow(1, 11, n) = ParseChar(objINI.GetString(cText, "close_bracket", ""), n)
            ' Row 2 has 11 keys, columns 0 to 10. Rows differ in length, so columns past a row's
            ' last key are not filled here.
            KeyRow(2, 0, n) = ParseChar(objINI.GetString(cText, "a", ""), n)
            KeyRow(2, 1, n) = ParseChar(objINI.GetString(cText, "s", ""), n)
            KeyRow(2, 2, n) = ParseChar(objINI.GetString(cText, "d", ""), n)
            KeyRow(2, 3, n) = ParseChar(objINI.GetString(cText, "f", ""), n)
            KeyRow(2, 4, n) = ParseChar(objINI.GetString(cText, "g", ""), n)
            KeyRow(2, 5, n) = ParseChar(objINI.GetString(cText, "h", ""), n)
            KeyRow(2, 6, n) = ParseChar(objINI.GetString(cText, "j", ""), n)
            KeyRow(2, 7, n) = ParseChar(objINI.GetString(cText, "k", ""), n)
            KeyRow(2, 8, n) = ParseChar(objINI.GetString(cText, "l", ""), n)
            KeyRow(2, 9, n) = ParseChar(objINI.GetString(cText, "semi_colon", ""), n)
            KeyRow(2, 10, n) = ParseChar(objINI.GetString(cText, "apostrophe", ""), n)
            ' Row 3 has 10 keys, columns 0 to 9.
            KeyRow(3, 0, n) = ParseChar(objINI.GetString(cText, "z", ""), n)
            KeyRow(3, 1, n) = ParseChar(objINI.GetString(cText, "x", ""), n)
            KeyRow(3, 2, n) = ParseChar(objINI.GetString(cText, "c", ""), n)
            KeyRow(3, 3, n) = ParseChar(objINI.GetString(cText, "v", ""), n)
            KeyRow(3, 4, n) = ParseChar(objINI.GetString(cText, "b", ""), n)
            KeyRow(3, 5, n) = ParseChar(objINI.GetString(cText, "n", ""), n)
            KeyRow(3, 6, n) = ParseChar(objINI.GetString(cText, "m", ""), n)
            KeyRow(3, 7, n) = ParseChar(objINI.GetString(cText, ",", ""), n)
            KeyRow(3, 8, n) = ParseChar(objINI.GetString(cText, ".", ""), n)
            KeyRow(3, 9, n) = ParseChar(objINI.GetString(cText, "/", ""), n)
        Next

        ' These three values are stored whole; unlike the key entries, they are not split on "|".
        KeyZWSP = objINI.GetString(cText, "space0", "") '\u200B
        KeySpace = objINI.GetString(cText, "space1", "") '\u0020
        KeyNBSP = objINI.GetString(cText, "space2", "") '\u00A0

        'spaces/enter
        c_Space = objINI.GetString(cText, "sp", "")
        ' c_Space and c_Enter are plain strings from the same kbd0 section, not split into fields.
        c_Enter = objINI.GetString(cText, "enter", "")

        'zwsp/nbsp
        c_ZWSP = objINI.GetString(cText, "zwsp", "")
        c_NBSP = objINI.GetString(cText, "nbsp", "")

        ' c_Leg is read from kbd0 like the other keyboard strings.
        c_Leg = objINI.GetString(cText, "leg", "")

        'update everything
        Me.Text = c_Title       'set form main title

        ' The colon comes from the language section as well, so both the word and its punctuation
        ' follow the chosen language.
        lbl_next.Text = c_Next_Char & c_Colon
        mnu_file.Text = c_File
        mnu_edit.Text = c_Edit
        mnu_view.Text = c_View
        mnu_help.Text = c_Help

        mnu_file_profile.Text = c_File_Profile
        mnu_file_open.Text = c_File_Open
        mnu_file_reload.Text = c_File_Reload
        mnu_file_prev.Text = c_File_Prev
        mnu_file_next.Text = c_File_Next
        mnu_file_exit.Text = c_File_Exit

        mnu_edit_editor.Text = c_Edit_Editor

        mnu_view_status.Text = c_View_Status
        mnu_view_lang.Text = c_View_Lang
        mnu_view_fontsize.Text = c_View_FontSize
        mnu_view_showhand.Text = c_View_ShowHand

        mnu_help_about.Text = c_Help_About

        ' The navigation buttons reuse the File menu captions, so a button and its menu item
        ' always show the same text.
        btn_next.Text = c_File_Next
        btn_prev.Text = c_File_Prev
        btn_restart.Text = c_File_Reload

        ' The greeting is shown only while lbl_info has text; otherwise the result group caption
        ' is cleared.
        If Not lbl_info.Text = "" Then
            grp_result.Text = c_Greeting & " " & currentUserName
        Else
            grp_result.Text = ""
        End If

        ' The status line is emptied on every load, including after a language change.
        lblStatus.Text = "" 'default
        ' ConvertTime takes a Short, so a Lesson_Time outside -32768 to 32767 throws an
        ' OverflowException.
        lblTime.Text = c_Duration & c_Colon & ConvertTime(Lesson_Time)
    End Sub

    ''' <summary>
    ''' Field N (0, 1, 2) of a value whose fields are separated by "|": "Khmer OS System|10|16"
    ''' gives "16" for N = 2. A missing field gives "".
    ''' </summary>
    Private Function ParseChar(ByVal Value As String, ByVal N As Short) As String
        ' Split is the Microsoft.VisualBasic function. An empty Value gives a one-element array
        ' holding "", so N = 0 also returns "".
        Dim fields() As String = Split(Value, "|")
        ' Only the upper bound is checked, so N must not be negative; the callers here pass 0, 1
        ' or 2. Fields after the third are ignored.
        If N < fields.Length Then Return fields(N)
        Return ""
    End Function

End Class
