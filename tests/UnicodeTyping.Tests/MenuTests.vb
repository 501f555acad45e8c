''' <summary>
''' Drives the main window's menus and the dialogs they open, starting each test from fresh copies
''' of the shipped files and a window opened by StartProgram. Dialog tests pass a handler to
''' Answering, which runs it on the first modal box once it shows and returns the captions of every
''' box that opened. So a list such as Profile, Error, Error counts the refusals a dialog raised,
''' while boxes after the first are closed unanswered. Results are checked on the controls and by
''' reading the INI files back through IniFile, and most tests dispose the window in Finally.
''' </summary>
Public Class MenuTests

    <Fact>
    Public Sub LanguageSwitchLoadsTheOtherSectionAndIsSaved()
        Dim home As String = NewHome()
        Dim main As Form1 = StartProgram()
        Try
            ' The two language items tick exclusively, and the choice is written as current_lang
            ' in config.ini at once.
            main.mnu_lang_2.PerformClick()
            Assert.Equal("ឯកសារ", main.mnu_file.Text)
            Assert.Equal("ម្ដងទៀត", main.btn_restart.Text)
            Assert.True(main.mnu_lang_2.Checked)
            Assert.False(main.mnu_lang_1.Checked)
            Assert.Equal("Khmer", New IniFile(App_Path & "config.ini").GetString("misc", "current_lang", ""))
            ' Switching back proves the English texts are reloaded rather than left over from the
            ' start.
            main.mnu_lang_1.PerformClick()
            Assert.Equal("File", main.mnu_file.Text)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FontSizeAndShowHand()
        NewHome()
        Dim main As Form1 = StartProgram()
        Try
            ' The fourth size item sets 22 point lesson text and takes the tick from the second
            ' item, which was ticked at start.
            main.mnu_view_fontsize_4.PerformClick()
            Assert.Equal(22.0F, main.Text1.Font.Size)
            Assert.True(main.mnu_view_fontsize_4.Checked)
            Assert.False(main.mnu_view_fontsize_2.Checked)

            Assert.True(main.pic_finger_1.Visible)
            ' Show hand toggles the finger pictures and saves "0" or "1" as show_hand, so clicking
            ' twice restores both.
            main.mnu_view_showhand.PerformClick()
            Assert.False(main.pic_finger_1.Visible)
            Assert.False(main.mnu_view_showhand.Checked)
            Assert.Equal("0", New IniFile(App_Path & "config.ini").GetString("misc", "show_hand", ""))
            main.mnu_view_showhand.PerformClick()
            Assert.True(main.pic_finger_2.Visible)
            Assert.Equal("1", New IniFile(App_Path & "config.ini").GetString("misc", "show_hand", ""))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ProfileCreateRefusesShortAndTakenNames()
        Dim home As String = NewHome()
        Dim main As Form1 = StartProgram()
        Try
            ' Typing first moves the caret into the lesson, so the later SelectionStart of 0 shows
            ' that creating a profile reloads the first lesson.
            TypeText(main.Text1, "ក ខ")
            Dim boxes As List(Of String) = Answering(
                Sub() main.mnu_file_profile.PerformClick(),
                Sub(f)
                    Dim dialog As frm_profile = f
                    ' Sok and Guest each raise an Error box while the dialog stays open for the
                    ' next name; only Sokha is created, under the id user01.
                    For Each name In {"Sok", "Guest", "Sokha"}
                        dialog.cmb_profile.Text = name
                        dialog.btn_create.PerformClick()
                    Next
                End Sub)
            Assert.Equal({"Profile", "Error", "Error"}, boxes)
            ' Creating a profile also makes it current, both in the program's state and in the
            ' settings section of userprofiles.ini.
            Assert.Equal("user01", currentUserID)
            Assert.Equal("Sokha", New IniFile(App_Path & "userprofiles.ini").GetString("user01", "name", ""))
            Assert.Equal("user01", New IniFile(App_Path & "userprofiles.ini").GetString("settings", "current user", ""))
            ' The new user starts on the first lesson.
            Assert.Equal(0, main.Text1.SelectionStart)
            Assert.Equal("Hello Sokha", main.grp_result.Text)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ProfileChooseRefusesUnknownNameAndLoadsTheRecentLesson()
        NewHome()
        Dim profiles As New IniFile(App_Path & "userprofiles.ini")
        ' The profile is written before start so the dialog can list it; its recent key names the
        ' lesson that choosing it loads.
        profiles.WriteString("user01", "name", "Sokha")
        profiles.WriteString("user01", "recent", "lesson02.txt")
        Dim main As Form1 = StartProgram()
        Try
            Dim boxes As List(Of String) = Answering(
                Sub() main.mnu_file_profile.PerformClick(),
                Sub(f)
                    Dim dialog As frm_profile = f
                    ' An unknown name on OK raises one Error and keeps the dialog open; Enter
                    ' (character 13) in the name box then chooses Sokha.
                    dialog.cmb_profile.Text = "Nobody"
                    dialog.btn_ok.PerformClick()
                    dialog.cmb_profile.Text = "Sokha"
                    Press(dialog.cmb_profile, Chr(13))
                End Sub)
            Assert.Equal({"Profile", "Error"}, boxes)
            Assert.Equal("user01", currentUserID)
            ' The title names the recent lesson, lesson02.txt, not the first lesson.
            Assert.Equal("Khmer Unicode Typing - lesson02.txt", main.Text)
            Assert.Equal("user01", profiles.GetString("settings", "current user", ""))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ProfileRemoveKeepsTheRestAndNeverTheLast()
        NewHome()
        Dim profiles As New IniFile(App_Path & "userprofiles.ini")
        ' user01 also gets a finished-lesson entry, to show that removing a profile takes its
        ' whole section.
        profiles.WriteString("user01", "name", "Sokha")
        profiles.WriteString("user01", "lesson01.txt", "20;30")
        profiles.WriteString("user02", "name", "Dara")
        Dim main As Form1 = StartProgram()
        Try
            Dim boxes As List(Of String) = Answering(
                Sub() main.mnu_file_profile.PerformClick(),
                Sub(f)
                    Dim dialog As frm_profile = f
                    ' Each of the two successful removals opens a box captioned UnicodeTyping,
                    ' which Answering closes as no handler is left; Dara, then the only profile,
                    ' is refused with an Error.
                    For Each name In {"Sokha", "Guest", "Dara"}
                        dialog.cmb_profile.Text = name
                        dialog.btn_remove.PerformClick()
                    Next
                    dialog.btn_cancel.PerformClick()
                End Sub)
            Assert.Equal({"Profile", "UnicodeTyping", "UnicodeTyping", "Error"}, boxes)
            ' An empty result against an empty default shows the key is gone, while the settings
            ' section ahead of the removed ones stays.
            Assert.Equal("", profiles.GetString("user01", "name", ""))
            Assert.Equal("", profiles.GetString("user01", "lesson01.txt", ""))
            Assert.Equal("", profiles.GetString("user00", "name", ""))
            Assert.Equal("lessons", profiles.GetString("settings", "lesson folder", ""))
            ' The section after each removed one stays whole, to the file's last line break.
            Assert.EndsWith("[user02]" & vbCrLf & "name=Dara" & vbCrLf, ReadUtf16(App_Path & "userprofiles.ini"))
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub StatusShowsTheUsersSpeeds()
        NewHome()
        Dim profiles As New IniFile(App_Path & "userprofiles.ini")
        ' Two of the three lessons get entries, giving 2 / 3 = 66.7%, shown as 66%. With 20 and 41
        ' as the first numbers, the best is 41 and the average (20 + 41) / 2 = 30.5 is shown as
        ' 30.
        profiles.WriteString("user00", "lesson01.txt", "20;30")
        profiles.WriteString("user00", "lesson03.txt", "41;50")
        Dim main As Form1 = StartProgram()
        Try
            Dim chart As Bitmap = Nothing
            Dim figures As String = ""
            Dim boxes As List(Of String) = Answering(
                Sub() main.mnu_view_status.PerformClick(),
                Sub(f)
                    Dim status As frm_evaluate = f
                    figures = status.lbl_num_of_pass.Text & "|" & status.lbl_max_wpm.Text & "|" & status.lbl_avg_wpm.Text & "|" & status.lbl_name.Text
                    ' The chart is copied into a Bitmap before the box closes, so its pixels can
                    ' still be read after Answering returns.
                    chart = New Bitmap(status.pic_performance.BackgroundImage)
                    status.btn_close.PerformClick()
                End Sub)
            Assert.Equal({"Status"}, boxes)
            Assert.Equal("2 / 3 (66%)|41 WPM|30 WPM|Profile:  Guest", figures)
            ' Three columns of 170 pixels: lesson 1 has a bar 20 * 5 pixels high, lesson 2 none.
            Assert.Equal(Color.DarkGreen.ToArgb(), chart.GetPixel(85, 210).ToArgb())
            ' Lesson 2 has no entry, so the centre of its column, at x 255, stays the silver
            ' background.
            Assert.Equal(Color.Silver.ToArgb(), chart.GetPixel(255, 210).ToArgb())
            ' Point (85, 140) lies above the top of lesson 1's bar, so it is background too.
            Assert.Equal(Color.Silver.ToArgb(), chart.GetPixel(85, 140).ToArgb())
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub StatusWithNothingFinishedShowsZeros()
        NewHome()
        Dim main As Form1 = StartProgram()
        Try
            Dim figures As String = ""
            Answering(Sub() main.mnu_view_status.PerformClick(),
                      Sub(f)
                          Dim status As frm_evaluate = f
                          ' With no finished lesson the count, the best and the average over no
                          ' lessons all show as 0.
                          figures = status.lbl_num_of_pass.Text & "|" & status.lbl_max_wpm.Text & "|" & status.lbl_avg_wpm.Text
                          status.Close()
                      End Sub)
            Assert.Equal("0 / 3 (0%)|0 WPM|0 WPM", figures)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub EditorSavesALessonThatTheProgramReadsBack()
        NewHome()
        Dim main As Form1 = StartProgram()
        Try
            Dim path As String = App_Path & "lessons\lesson02.txt"
            ' A long lesson, with a character above U+7FFF.
            Dim edited As String = OpenFile(path).Replace("[duration=1]", "[duration=3]") & New String("ក"c, 17000) & "한"
            ' The edited lesson must come back from OpenFile equal character for character, long
            ' text and duration header included.
            Dim boxes As List(Of String) = Answering(
                Sub() main.mnu_edit_editor.PerformClick(),
                Sub(f)
                    Dim editor As Form2 = f
                    ' The editor saves to the path held in OpenFileDialog1.FileName, so setting it
                    ' points Save at lesson02.txt.
                    editor.OpenFileDialog1.FileName = path
                    editor.TextEdit1.Text = edited
                    editor.btn_save.PerformClick()
                    Assert.Equal("Saved.", editor.StatusBar1.Text)
                    editor.btn_close.PerformClick()
                End Sub)
            Assert.Equal({"Lesson editor"}, boxes)
            Assert.Equal(edited, OpenFile(path))
            ' btn_next starts disabled for an unfinished lesson, and PerformClick does nothing on
            ' a disabled button, so it is enabled by hand to load lesson02 and show the new
            ' three-minute duration.
            main.btn_next.Enabled = True
            main.btn_next.PerformClick()
            Assert.Equal("Time: 3 min 0 s", main.lblTime.Text)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheTitleAndExitCloses()
        NewHome()
        Dim main As Form1 = StartProgram()
        Dim title As String = ""
        Dim boxes As List(Of String) = Answering(
            Sub() main.mnu_help_about.PerformClick(),
            Sub(f)
                Dim about As Form3 = f
                title = about.lbl_title.Text
                about.btn_close.PerformClick()
            End Sub)
        Assert.Equal({"About"}, boxes)
        Assert.Equal("Khmer Unicode Typing", title)
        ' Closing a shown, non-modal form disposes it, which is why this test needs no Finally.
        main.mnu_file_exit.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub

End Class
