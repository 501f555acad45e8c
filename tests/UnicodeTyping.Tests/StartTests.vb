''' <summary>
''' Checks what a fresh start shows: the English texts, the guest user user00, the first of the
''' three shipped lessons loaded into the lesson box, and the guide for that lesson's first
''' character.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsTheEnglishTextsAndTheFirstLesson()
        NewHome()
        Dim main As Form1 = StartProgram()
        Try
            Assert.Equal("Khmer Unicode Typing - lesson01.txt", main.Text)
            Assert.Equal("File", main.mnu_file.Text)
            Assert.Equal("Lesson editor", main.mnu_edit_editor.Text)
            Assert.True(main.mnu_lang_1.Checked)
            ' Only the first two language items are shown.
            Assert.False(main.mnu_lang_3.Visible)
            Assert.Equal({"lesson01.txt", "lesson02.txt", "lesson03.txt"}, lessonList)
            Assert.Equal("user00", currentUserID)
            Assert.Equal("មេរៀនទី ១៖ ព្យញ្ជនៈ", main.grp_lesson.Text)
            Assert.Equal("ក ខ គ ឃ ង" & vbCrLf & "ច ឆ ជ ឈ ញ", main.Text1.Text)
            ' The next-character label shows the character at the caret together with the one
            ' after it, here a space.
            Assert.Equal("ក ", main.lbl_next_char.Text)
            Assert.True(main.pic_keyboard_highlight.Visible)
            ' The Font value gives the name and the large size of the lesson text, whose size
            ' menu item is ticked.
            Assert.Equal("Khmer OS System", c_FontName)
            Assert.Equal(16.0F, main.Text1.Font.Size)
            Assert.True(main.mnu_view_fontsize_2.Checked)
        Finally
            main.Dispose()
        End Try
    End Sub

End Class
