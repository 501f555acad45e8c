''' <summary>
''' Types into the lesson box through Press, which calls the box's OnKeyPress as a real key would.
''' Each test then checks the caret, the guide labels and pictures, Timer1 and what is saved to
''' userprofiles.ini. Finishing or running out of time opens one box captioned with the program
''' title, which Answering closes. Wait pumps events so that Timer1's ticks run while the test
''' waits.
''' </summary>
Public Class TypingTests

    <Fact>
    Public Sub LessonTypedToItsEndIsSavedAndOpensNext()
        Dim home As String = NewHome()
        Dim main As Form1 = StartProgram()
        Try
            Assert.False(main.btn_next.Enabled)
            Dim text As String = main.Text1.Text
            ' The first right key starts Timer1 and moves the caret past the character, so the
            ' label then names the space.
            Press(main.Text1, text(0))
            Assert.True(main.Timer1.Enabled)
            Assert.Equal(1, main.Text1.SelectionStart)
            Assert.Equal("Space", main.lbl_next_char.Text)
            ' Waiting lets Timer1 tick, after which Bar1 reads 59.
            Wait(1300)
            Assert.Equal(59, main.Bar1.Value)
            ' The rest is typed with no waiting, so the elapsed time stays the one second used for
            ' the speed below.
            Dim boxes As List(Of String) = Answering(Sub() TypeText(main.Text1, text.Substring(1)))

            Assert.Equal({"Khmer Unicode Typing"}, boxes)
            Assert.StartsWith("Well done!", main.lbl_info.Text)
            Assert.False(main.Timer1.Enabled)
            Assert.True(main.btn_next.Enabled)
            Assert.True(main.mnu_file_next.Enabled)
            ' 19 right keys (Enter counts once) in one second: 19 * 60 / 5 = 228 words a minute.
            Assert.Contains("recent=lesson01.txt" & vbCrLf & "lesson01.txt=228;1", ReadUtf16(home & "/userprofiles.ini"))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub WrongKeyCountsAndBackspaceStepsOverTheLineBreak()
        NewHome()
        Dim main As Form1 = StartProgram()
        Try
            ' The caret is at 11: nine characters of the first line plus both characters of
            ' vbCrLf, which one Enter steps over.
            TypeText(main.Text1, "ក ខ គ ឃ ង" & vbCrLf)
            Assert.Equal(11, main.Text1.SelectionStart)
            Press(main.Text1, "x"c)
            Assert.Equal(11, main.Text1.SelectionStart)
            ' Accuracy is 10 right keys (nine characters and one Enter) of 11 pressed, 90.9% shown
            ' as 90. Typed is the caret's 11 of the lesson's 20 characters, 55%.
            Assert.Equal("Accuracy: 90%   Typed: 55%   Error: 1   WPM: 0", main.lblStatus.Text)
            ' Backspace at 11 steps back over both characters of the line break to 9, where the
            ' next key is Enter.
            Press(main.Text1, Chr(8))
            Assert.Equal(9, main.Text1.SelectionStart)
            Assert.Equal("Enter", main.lbl_next_char.Text)
            ' A second Backspace goes back one character; at 8 the label shows ង with the vbCr
            ' after it.
            Press(main.Text1, Chr(8))
            Assert.Equal(8, main.Text1.SelectionStart)
            Assert.Equal("ង" & vbCr, main.lbl_next_char.Text)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub KeyGuideMarksTheKeyAndShiftForAShiftCharacter()
        NewHome()
        Dim main As Form1 = StartProgram()
        Try
            Dim keyboard As PictureBox = main.pic_keyboard
            ' Single requires exactly one unnamed picture box in the lesson group, and that box is
            ' the Shift marker.
            Dim shift As PictureBox = main.grp_lesson.Controls.OfType(Of PictureBox)().Single(Function(p) p.Name = "")
            ' rowOf splits the keyboard picture into five equal rows, 0 to 4 from the top; a box
            ' 60% of the height down gives 0.6 * 5 = 3.
            Dim rowOf = Function(p As PictureBox) (p.Top - keyboard.Top) * 5 \ keyboard.Height
            ' ក is k's plain character, on the middle row.
            Assert.Equal(2, rowOf(main.pic_keyboard_highlight))
            Assert.False(shift.Visible)
            ' The space between the letters: the space bar, on the bottom row.
            TypeText(main.Text1, "ក")
            Assert.Equal(4, rowOf(main.pic_keyboard_highlight))
            ' គ is k with Shift: the left Shift key is marked too.
            TypeText(main.Text1, " ខ ")
            Assert.Equal(2, rowOf(main.pic_keyboard_highlight))
            Assert.True(shift.Visible)
            Assert.Equal(3, rowOf(shift))
            ' The marker starts within two pixels of the keyboard's left edge, where the left
            ' Shift key is.
            Assert.InRange(shift.Left - keyboard.Left, 0, 2)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OutOfTimeSavesNothing()
        Dim home As String = NewHome()
        Dim before As String = ReadUtf16(home & "/userprofiles.ini")
        Dim main As Form1 = StartProgram()
        Try
            ' One key starts the timer; Bar1 set to 1 brings the end of time within the 1.5 second
            ' Wait.
            Press(main.Text1, "ក"c)
            main.Bar1.Value = 1
            Dim boxes As List(Of String) = Answering(Sub() Wait(1500))

            Assert.Equal({"Khmer Unicode Typing"}, boxes)
            Assert.StartsWith("Out of time.", main.lbl_info.Text)
            Assert.False(main.Timer1.Enabled)
            Assert.False(main.btn_next.Enabled)
            ' An unfinished lesson writes nothing, so the profiles file text is unchanged.
            Assert.Equal(before, ReadUtf16(home & "/userprofiles.ini"))
            ' Keys after the end do nothing.
            Press(main.Text1, " "c)
            Assert.Equal(1, main.Text1.SelectionStart)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub NextPreviousAndRestartLoadTheirLessons()
        Dim home As String = NewHome()
        Dim profiles As New IniFile(App_Path & "userprofiles.ini")
        ' With recent set, the program starts on lesson02; the entries for all three lessons mark
        ' each as finished, which leaves btn_next enabled.
        profiles.WriteString("user00", "recent", "lesson02.txt")
        profiles.WriteString("user00", "lesson01.txt", "20;30")
        profiles.WriteString("user00", "lesson02.txt", "25;30")
        profiles.WriteString("user00", "lesson03.txt", "30;30")
        Dim main As Form1 = StartProgram()
        Try
            Assert.Equal("Khmer Unicode Typing - lesson02.txt", main.Text)
            main.btn_next.PerformClick()
            Assert.Equal("Khmer Unicode Typing - lesson03.txt", main.Text)
            ' Previous twice goes from lesson03 back to lesson01.
            main.btn_prev.PerformClick()
            main.btn_prev.PerformClick()
            Assert.Equal("Khmer Unicode Typing - lesson01.txt", main.Text)

            TypeText(main.Text1, "ក ខ")
            ' Restart reloads the same lesson from its start and stops the timer that the typing
            ' started.
            main.btn_restart.PerformClick()
            Assert.Equal(0, main.Text1.SelectionStart)
            Assert.False(main.Timer1.Enabled)
            Assert.Equal("Khmer Unicode Typing - lesson01.txt", main.Text)

            ' Next twice reaches lesson03; Next from the last lesson opens a Well done! box,
            ' empties the lesson box and disables btn_next.
            main.mnu_file_next.PerformClick()
            main.mnu_file_next.PerformClick()
            Dim boxes As List(Of String) = Answering(Sub() main.mnu_file_next.PerformClick())
            Assert.Equal({"Well done!"}, boxes)
            Assert.Equal("", main.Text1.Text)
            Assert.False(main.btn_next.Enabled)
        Finally
            main.Dispose()
        End Try
    End Sub

End Class
