' Runs a timed typing lesson on this form. loadLesson reads a lesson file's tags, resets the
' counters, fills Text1 and sets Bar1 to count down from the lesson's seconds. Each key press goes
' through KeyType, which starts Timer1 on the first key, moves Cur_Text_Pos forward on a right key
' or back on Backspace, and counts wrong keys. It also marks the next key on the keyboard picture
' through ShowFinger and HighlightPosition. Each Timer1 tick lowers Bar1 and refreshes the status
' line, and FinishLesson ends the lesson when the text is fully typed or Bar1 reaches zero.
#Region " Imports "

Imports System.Threading
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Timer Routine "
    ''' <summary>
    ''' Bar1.Step is set to -1 in loadLesson, so each tick takes one second off the time left that
    ''' UpdateStatus reads.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Bar1.PerformStep()
        UpdateStatus()
    End Sub

    ''' <summary>
    ''' Shows the figures that the lesson's tags leave on, and the time left. Speeds count the
    ''' right keys over the seconds used, five keys a word. A running lesson whose time is up ends.
    ''' </summary>
    Private Sub UpdateStatus()
        ' Bar1 counts down from Lesson_Time, so the difference is the seconds used. For example,
        ' with Lesson_Time 120 and Bar1 at 90, used is 30; 150 right keys give cps 5 and wpm 60.
        Dim used As Single = Lesson_Time - Bar1.Value
        Dim status As String = ""
        ' Before any time has passed, cps and wpm keep their last values, which loadLesson resets
        ' to zero, so there is no division by zero.
        If used > 0 Then
            cps = correctKeyCount / used
            wpm = cps * 60 / 5
        End If
        ' Math.Max keeps the divisor at least 1 before any key is typed. For example, 90 right
        ' keys and 10 errors give 90%.
        If showAccuracy Then status &= c_Accuracy & c_Colon & Int(100 * correctKeyCount / Math.Max(1, correctKeyCount + errorCount)) & "%   "
        ' Cur_Text_Pos also counts the line feeds that KeyType skips, so the percentage reaches
        ' 100 only at the very end of the text.
        If showComplete Then status &= c_Overall & c_Colon & Int(100 * Cur_Text_Pos / Math.Max(1, Text1.TextLength)) & "%   "
        If showErrorCount Then status &= c_Error & c_Colon & errorCount & "   "
        If showWpm Then status &= c_WPM & c_Colon & wpm
        lblStatus.Text = Trim(status)
        lblTime.Text = c_Duration & c_Colon & ConvertTime(Bar1.Value)
        ' The Timer1 check ends only a running lesson, so a newly loaded lesson that starts at
        ' zero does not finish itself.
        If Timer1.Enabled And Bar1.Value = 0 Then FinishLesson()
    End Sub
#End Region

#Region " Set font size checked "
    ''' <summary>
    ''' Copies Text1's font size into c_FontSizeLarge and ticks only the matching size item; a size
    ''' outside 12, 14, 16, 20 and 22 leaves every item unticked.
    ''' </summary>
    Private Function CheckFontSize()

        mnu_view_fontsize_0.Checked = False
        mnu_view_fontsize_1.Checked = False
        mnu_view_fontsize_2.Checked = False
        mnu_view_fontsize_3.Checked = False
        mnu_view_fontsize_4.Checked = False

        c_FontSizeLarge = Text1.Font.Size

        Select Case c_FontSizeLarge
            Case 12
                mnu_view_fontsize_0.Checked = True
            Case 14
                mnu_view_fontsize_1.Checked = True
            Case 16
                mnu_view_fontsize_2.Checked = True
            Case 20
                mnu_view_fontsize_3.Checked = True
            Case 22
                mnu_view_fontsize_4.Checked = True
        End Select

    End Function

#End Region

#Region " Sub(s): OpenUserProfile; ConvertChar; ConvertTime; CountLine; ParseText; FinishLesson;"
    ''' <summary>
    ''' Shows the profile dialog and, once a user is chosen, loads the lesson folder and that user's
    ''' recent lesson. It then rebuilds finishList from each lessonList entry that has a non-empty
    ''' value under the user's section.
    ''' </summary>
    Private Function OpenUserProfile()
        Dim frm As New frm_profile
        frm.ShowDialog()
        If currentUserID = "" Then Exit Function
        Dim userprofiles As Object = New IniFile(App_Path & "userprofiles.ini")
        lessonFolder = userprofiles.GetString("settings", "lesson folder", "") & "\"
        currentLesson = userprofiles.GetString(currentUserID, "recent", "")
        ' An empty array makes UBound return -1, so the first lesson appended lands at index 0.
        ReDim finishList(-1)
        Dim i
        Dim s As Object
        Dim n As Object
        For Each i In lessonList
            s = userprofiles.GetString(currentUserID, i, "")
            If s <> "" Then
                n = UBound(finishList) + 1
                ReDim Preserve finishList(n)
                finishList(n) = i
            End If
        Next
    End Function

    ''' <summary>
    ''' Replaces the whole string with a readable name when its first character is one of the listed
    ''' codes; any other string comes back unchanged. AscW fails on an empty string, so the error
    ''' jump returns Nothing.
    ''' </summary>
    Private Function ConvertChar(ByVal sss As String)
        On Error GoTo ERR1
        Dim c As Integer
        c = AscW(sss)
        Select Case c
            Case SP
                sss = c_Space
            Case 6098
                sss = c_Leg
            Case ZWSP
                sss = c_ZWSP
            Case 13
                sss = c_Enter
            Case 160
                sss = c_NBSP
        End Select
        Return sss
ERR1:
    End Function

    ''' <summary>
    ''' For example, 135 seconds becomes 2 minutes and 15 seconds.
    ''' </summary>
    Private Function ConvertTime(ByVal Sec As Short) As String
        Dim Min As Short = 0
        While (Sec > 59)
            Sec = Sec - 60
            Min += 1
        End While
        Return Min & " " & c_Minute & " " & Sec & " " & c_Second
    End Function

    ''' <summary>
    ''' Counts the carriage returns in Canvas.Text, which is read late-bound.
    ''' </summary>
    Private Function CountLine(ByVal Canvas) As Short
        Dim i As Object, Count As Object = 0
        For i = 1 To Canvas.Text.Length
            If Mid$(Canvas.Text, i, 1) = Chr(13) Then Count += 1
        Next
        Return Count
    End Function

    ''' <summary>
    ''' Returns the part before the "=" when N is 1 and the part after it when N is 2. The loop runs
    ''' to the end, so the last "=" wins: "a=b=c" gives "a=b" or "c". With no "=", the result is
    ''' Nothing.
    ''' </summary>
    Private Function ParseText(ByVal Character As String, ByVal N As Short) As String
        Dim i As Integer
        Dim str, temp As String
        For i = 1 To Character.Length
            str = Mid$(Character, i, 1)
            If str = "=" Then
                If N = 1 Then
                    temp = Mid$(Character, 1, i - 1)
                ElseIf N = 2 Then
                    temp = Mid$(Character, i + 1, Character.Length - i + 1)
                End If
            End If
        Next
        Return temp
    End Function

    Private Sub FinishLesson()
        Timer1.Enabled = False
        HighlightPosition(0, 0, 0, 0, 0)
        grp_result.Text = c_Result

        ' Time is still left only when the whole text was typed, so this branch records success
        ' and the other reports the time running out.
        If Bar1.Value > 0 Then
            lbl_info.Text = c_Congrate
            ' Stores the speed and the seconds used as "wpm;seconds".
            current_speed = wpm & ";" & Lesson_Time - Bar1.Value
            Dim i, n
            Dim b As Object
            b = False
            ' Adds currentLesson to finishList only when it is not already there, so a lesson
            ' repeated is listed once.
            For Each i In finishList
                If i = currentLesson Then
                    b = True
                    Exit For
                End If
            Next
            If Not b Then
                n = UBound(finishList) + 1
                ReDim Preserve finishList(n)
                finishList(n) = currentLesson
            End If
            UpdateUserProfile()
        Else
            lbl_info.Text = c_OutOfTime
        End If

        lbl_info.Text = lbl_info.Text & Chr_New_Line & c_Finish & Chr_New_Line & c_WPM & c_Colon & wpm & Chr_New_Line & c_Duration & c_Colon & ConvertTime(Lesson_Time - Bar1.Value)
        ' With the timer off and Bar1 at zero, KeyType ignores further keys until a lesson is
        ' loaded again.
        Bar1.Value = 0
        MsgBox(lbl_info.Text, vbInformation, c_Title)

        Dim i1, i2 As Integer
        ' Sorts the entries ascending by Char_Correct up to the first empty slot, and swaps
        ' Char_Error alongside so each pair stays together.
        For i1 = 0 To 100
            If Char_Correct(i1) = "" Then Exit For
            For i2 = i1 + 1 To 99
                If Char_Correct(i2) = "" Then Exit For
                If Char_Correct(i1) > Char_Correct(i2) Then
                    temp = Char_Correct(i1)
                    Char_Correct(i1) = Char_Correct(i2)
                    Char_Correct(i2) = temp
                    temp = Char_Error(i1)
                    Char_Error(i1) = Char_Error(i2)
                    Char_Error(i2) = temp
                End If
            Next
        Next
        toggleNavButton()
    End Sub

    Private Sub loadLesson(ByVal filename As String)
        Dim i As Integer
        Dim dir As Object

        cps = 0
        wpm = 0
        errorCount = 0
        correctKeyCount = 0

        ' Clearing every slot gives the sort in FinishLesson an empty entry to stop at.
        For i = 0 To 100
            Char_Correct(i) = ""
        Next

        lessonFile.Text = OpenFile(filename)

        dir = ""
        ' The file name after the last backslash (or slash, in a path that a file dialog gives
        ' under Mono) becomes currentLesson.
        For i = Len(filename) To 1 Step -1
            If Mid$(filename, i, 1) = "\" Or Mid$(filename, i, 1) = "/" Then
                dir = Mid$(filename, i + 1, Len(filename) - i + 1)
                Exit For
            End If
        Next
        ' A name with no separator leaves currentLesson as it was.
        If dir <> "" Then currentLesson = dir
        Me.Text = c_Title & " - " & currentLesson

        ' check lesson tags
        If ReadTag(lessonFile, "accuracy") = "0" Then
            ' Any value other than "0" turns the figure on; the other three figure tags follow the
            ' same rule.
            showAccuracy = False
        Else
            showAccuracy = True
        End If

        If ReadTag(lessonFile, "typed") = "0" Then
            showComplete = False
        Else
            showComplete = True
        End If

        If ReadTag(lessonFile, "error") = "0" Then
            showErrorCount = False
        Else
            showErrorCount = True
        End If

        If ReadTag(lessonFile, "wpm") = "0" Then
            showWpm = False
        Else
            showWpm = True
        End If

        If ReadTag(lessonFile, "textbox") = "0" Then
            ' A textbox tag of "0" moves Text1 up to the keyboard picture's top; otherwise it sits
            ' at a fixed 136.
            Text1.Top = pic_keyboard.Top
        Else
            Text1.Top = 136
        End If

        grp_lesson.Text = ReadTag(lessonFile, "title")
        If grp_lesson.Text = "" Then grp_lesson.Text = c_Lesson
        ' The duration tag is in minutes. For example, "2" gives 120 seconds, and a missing or
        ' non-numeric value gives 0, which becomes 60.
        Lesson_Time = Val(ReadTag(lessonFile, "duration")) * 60

        If Lesson_Time = 0 Then Lesson_Time = 60
        lblTime.Text = c_Duration & c_Colon & ConvertTime(Lesson_Time)
        Text1.Text = ReadTag(lessonFile, "text")
        lbl_info.Text = ReadTag(lessonFile, "info")
        If lbl_info.Text <> "" Then grp_result.Text = c_Greeting & " " & currentUserName Else grp_result.Text = ""
        Bar1.Maximum = Lesson_Time
        Bar1.Value = Bar1.Maximum
        Bar1.Step = -1

        ' Two characters are taken so that the label and the key guide can handle a carriage
        ' return followed by a line feed.
        Next_Char = Mid$(Text1.Text, 1, 2)
        ShowFinger(Next_Char)

        lbl_next_char.Text = ConvertChar(Next_Char)
        Cur_Text_Pos = 0
        Text1.SelectionStart = 0
        Text1.SelectionLength = 1
        Text1.ScrollToCaret()

        ' The timer waits for the first key press, which KeyType uses to start it.
        Timer1.Enabled = False
        UpdateStatus()
        toggleNavButton()
        Text1.Focus()
    End Sub
    ''' <summary>
    ''' btn_next follows whether currentLesson is in finishList. btn_prev follows whether the
    ''' lessonList entry one below getLessonIndex's result is there; index 0 is used as it stands.
    ''' </summary>
    Private Sub toggleNavButton()
        Dim currentLessonIndex = getLessonIndex(currentLesson)
        If currentLessonIndex > 0 Then
            currentLessonIndex -= 1
        End If
        Dim nextLesson
        ' An empty lessonList gives an empty name, so btn_prev stays off.
        If UBound(lessonList) >= 0 Then
            nextLesson = lessonList(currentLessonIndex)
        Else
            nextLesson = ""
        End If

        Dim prevEnabled = False
        Dim nextEnabled = False
        Dim finishedLesson
        For Each finishedLesson In finishList
            If currentLesson = finishedLesson Then prevEnabled = True
            If nextLesson = finishedLesson Then nextEnabled = True
        Next

        If prevEnabled Then
            btn_next.Enabled = True
            mnu_file_next.Enabled = True
        Else
            btn_next.Enabled = False
            mnu_file_next.Enabled = False
        End If

        If nextEnabled Then
            btn_prev.Enabled = True
            mnu_file_prev.Enabled = True
        Else
            btn_prev.Enabled = False
            mnu_file_prev.Enabled = False
        End If

    End Sub

#End Region

#Region " Keyboard guide "
    ''' <summary>
    ''' Highlights the key that types the first character of Keys, and for a Shift character the
    ''' Shift key of the other hand. A character on no key shows no highlight.
    ''' </summary>
    Private Sub ShowFinger(ByVal Keys As String)
        ' Only the first character is guided; the second one in Next_Char is ignored here.
        Dim c As String = LeftStr(Keys, 1)
        Dim row, col, level As Short
        Dim x As Single
        If c = "" Then
            HighlightPosition(0, 0, 0, 0, 0)
        ElseIf c = KeySpace Or c = KeyZWSP Or c = KeyNBSP Then
            ' Space, zero-width space and no-break space all light the space bar: 6 keys wide from
            ' key 4 of row 4.
            HighlightPosition(4, 4, 6, 0, 0)
        ElseIf c = Chr(13) Then
            ' Enter is drawn 2.25 keys wide at 12.75 on row 2.
            HighlightPosition(12.75, 2, 2.25, 0, 0)
        Else
            For row = 0 To 3
                For col = 0 To 12
                    For level = 0 To 2
                        If KeyRow(row, col, level) = c Then
                            ' Each row starts further right, as on the keyboard.
                            x = col + Choose(row + 1, 1, 1.5, 1.75, 2.25)
                            ' Level 1 marks a shifted character, and the Shift key lit is on the
                            ' other hand: a key left of 7 lights the right Shift at 12.25,
                            ' anything else the left Shift at 0.
                            If level <> 1 Then
                                HighlightPosition(x, row, 1, 0, 0)
                            ElseIf x < 7 Then
                                HighlightPosition(x, row, 1, 12.25, 2.75)
                            Else
                                HighlightPosition(x, row, 1, 0, 2.25)
                            End If
                            Exit Sub
                        End If
                    Next
                Next
            Next
            HighlightPosition(0, 0, 0, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Puts pic_keyboard_highlight over a key of pic_keyboard, whose keys stand on a grid 15 keys
    ''' wide and 5 rows high: X and W are the key's left edge and width in keys, Row its row (0 the
    ''' digits, 4 the space bar). ShiftX and ShiftW put pic_keyboard_highlight_1 over a Shift key;
    ''' a ShiftW of 0 hides it, and a W of 0 hides both.
    ''' </summary>
    Private Sub HighlightPosition(ByVal X As Single, ByVal Row As Short, ByVal W As Single, ByVal ShiftX As Single, ByVal ShiftW As Single)
        ' For example, a picture 600 pixels wide gives keys 40 pixels wide.
        Dim keyW As Single = pic_keyboard.Width / 15
        Dim keyH As Single = pic_keyboard.Height / 5
        pic_keyboard_highlight.Visible = W > 0
        pic_keyboard_highlight_1.Visible = W > 0 And ShiftW > 0
        ' AdjustX and AdjustY inset the box on each side inside the key, and kbdL and kbdT place
        ' it over pic_keyboard.
        If W > 0 Then pic_keyboard_highlight.SetBounds(kbdL + AdjustX + X * keyW, kbdT + AdjustY + Row * keyH, W * keyW - 2 * AdjustX, keyH - 2 * AdjustY)
        ' Shift keys are always on row 3.
        If ShiftW > 0 Then pic_keyboard_highlight_1.SetBounds(kbdL + AdjustX + ShiftX * keyW, kbdT + AdjustY + 3 * keyH, ShiftW * keyW - 2 * AdjustX, keyH - 2 * AdjustY)
    End Sub
#End Region

#Region " TypingLesson Routine "
    Private Sub Text1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
        KeyType(e)
    End Sub

    Private Function KeyType(ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ' The first key starts the clock; once Bar1 is at zero, keys do nothing.
        If Timer1.Enabled = False Then
            If Bar1.Value > 0 Then
                Timer1.Enabled = True
            Else
                ' finish
                Exit Function
            End If
        End If

        ' Cur_Text_Pos is 0-based while Mid$ is 1-based, hence the +1.
        Cur_Char = Mid$(Text1.Text, Cur_Text_Pos + 1, 1)
        Next_Char = Mid$(Text1.Text, Cur_Text_Pos + 2, 2)

        If e.KeyChar = Cur_Char Then
            correctKeyCount += 1
            Cur_Text_Pos += 1

            ' Typing Enter lands on the line feed after the carriage return, so it is skipped. For
            ' example, in "a", CR, LF, "b" with the position on CR, Enter moves it to 2 and then
            ' to 3.
            If LeftStr(Next_Char, 1) = Chr(10) Then
                Cur_Text_Pos += 1
                Next_Char = Mid$(Text1.Text, Cur_Text_Pos + 1, 2)
            End If

' Backspace jumps here too, so both paths redraw the guide and selection the same way.
Render:
            ShowFinger(Next_Char)
            lbl_next_char.Text = ConvertChar(Next_Char)
            Text1.SelectionStart = Cur_Text_Pos
            Text1.SelectionLength = 1
            Text1.ScrollToCaret()
        Else
            If e.KeyChar = Chr(8) Then
                ' Backspace works only inside the text. It takes back one right key so the speed
                ' stays consistent, and it steps back over a line feed to its carriage return.
                If Cur_Text_Pos > 0 And Cur_Text_Pos < Text1.TextLength Then
                    Cur_Text_Pos -= 1
                    correctKeyCount -= 1
                    Next_Char = Mid$(Text1.Text, Cur_Text_Pos + 1, 2)
                    If LeftStr(Next_Char, 1) = Chr(10) Then
                        Cur_Text_Pos -= 1
                        Next_Char = Mid$(Text1.Text, Cur_Text_Pos + 1, 2)
                    End If
                    GoTo Render
                End If
            Else
                ' Any other wrong key beeps and counts an error without moving the position.
                Beep()
                errorCount += 1
                UpdateStatus()
            End If
        End If

        ' Reaching the end refreshes the final figures before FinishLesson stops the timer.
        If Cur_Text_Pos = Text1.TextLength Then
            UpdateStatus()
            FinishLesson()
        End If


    End Function

#End Region

End Class
