''' <summary>
''' Holds the program-wide interface text and the current user and lesson state. It also loads and
''' saves lesson text, pulls "[name=value]" values out of a text box, and records progress in
''' userprofiles.ini beside the executable. SaveFile writes the bytes FF FE, then each character as
''' two little-endian bytes, which is the layout OpenFile's first branch reads back. OpenFile,
''' SaveFile and ReadTag share the module-level counters i, j and twoBytes, and both file routines
''' use file number 1, so none of them may run while another is still running.
''' </summary>
Module Module1

    Public c_Title As String, _
        c_File As String, _
        c_Edit As String, _
        c_View As String, _
        c_Help As String

    Public c_File_Profile As String, _
        c_File_Open As String, _
        c_File_Reload As String, _
        c_File_Prev As String, _
        c_File_Next As String, _
        c_File_Exit As String, _
        c_Edit_Editor As String, _
        c_View_Status As String, _
        c_View_Lang As String, _
        c_View_FontSize As String, _
        c_View_ShowHand As String, _
        c_Help_About As String

    Public c_CantRemove As String, _
        c_RemoveSuccess As String, _
        c_Accuracy As String, _
        c_Overall As String, _
        c_WPM As String, _
        c_Error As String, _
        c_Duration As String, _
        c_Minute As String, _
        c_Second As String, _
        c_Lesson As String, _
        c_Result As String

    Public c_Next_Char As String, _
        c_OK As String, _
        c_Create As String, _
        c_Cancel As String, _
        c_Remove As String, _
        c_Close As String, _
        c_SaveAs As String, _
        c_Saved As String

    ''' <summary>
    ''' OpenFile and SaveFile show c_ErrorOpen and c_ErrorSave as message text, with c_Error as the
    ''' box title.
    ''' </summary>
    Public c_Instruction As String, _
        c_Greeting As String, _
        c_Congrate As String, _
        c_Colon As String, _
        c_OutOfTime As String, _
        c_Finish As String, _
        c_FinishAll As String, _
        c_ErrorOpen As String, _
        c_ErrorSave As String, _
        c_ErrorCreate As String, _
        c_ErrorCreate1 As String, _
        c_ErrorLoad As String

    Public c_ChooseProfile As String, _
        c_CurrentProfile As String, _
        c_SpeedWPM As String, _
        c_MaxFinish As String, _
        c_MaxSpeed As String, _
        c_AvgSpeed As String

    Public c_SwitchKbd As String, _
        c_FontName As String, _
        c_FontSizeSmall As Short, _
        c_FontSizeLarge As Short

    Public c_Space As String, _
        c_Enter As String, _
        c_ZWSP As String, _
        c_NBSP As String, _
        c_Leg As String

    ''' <summary>
    ''' UpdateUserProfile treats an unset (Nothing) value here as empty, because StrComp compares
    ''' Nothing equal to "".
    ''' </summary>
    Public currentUserID As String, _
        lessonFolder As String, _
        currentUserName As String, _
        currentLesson As String, _
        current_speed As String, _
        pass_list As String
    ''' <summary>
    ''' An upper bound of -1 makes a zero-length array, so UBound gives -1 and loops up to it run no
    ''' times until the array is resized.
    ''' </summary>
    Public lessonList(-1) As String
    Public finishList(-1) As String

    ''' <summary>
    ''' The trailing backslash lets a bare file name be appended, as UpdateUserProfile does.
    ''' </summary>
    Public App_Path As String = Application.StartupPath + "\"

    ''' <summary>
    ''' These shared counters are reused by OpenFile, SaveFile and ReadTag.
    ''' </summary>
    Private twoBytes As Short, oneByteB As Byte, oneString As String, i As Integer, j As Integer

    Public Function OpenFile(ByVal LessonName As String) As String
        On Error GoTo ErrorHandler
        oneString = ""
        ' A missing file goes to the handler, which shows the error and returns "".
        If Not FileExist(LessonName) Then GoTo ErrorHandler
        FileOpen(1, LessonName, OpenMode.Binary, OpenAccess.Read)
        ' An empty file exits before OpenFile is assigned, so the result is Nothing.
        If LOF(1) = 0 Then
            FileClose(1)
            Exit Function
        End If
        FileGet(1, twoBytes, 1)
        ' FileGet reads the first two bytes little-endian, so FF FE gives &HFEFF, and the
        ' characters start at byte 3.
        If twoBytes = &HFEFFS Then
            ' Each step reads one two-byte unit, and stopping at LOF-1 drops an odd trailing byte;
            ' FF FE 41 00 42 00 reads i = 3 and 5, giving "AB".
            For i = 3 To LOF(1) - 1 Step 2
                FileGet(1, twoBytes, i)
                oneString = oneString & ChrW(twoBytes)
            Next
        Else
            ' Without the mark, each byte becomes one character through Chr, using the system's
            ' ANSI code page.
            For i = 1 To LOF(1)
                FileGet(1, oneByteB, i)
                oneString = oneString & Chr(oneByteB)
            Next
        End If
        FileClose(1)
        OpenFile = oneString
        Exit Function
ErrorHandler:
        MsgBox(c_ErrorOpen + vbCrLf + LessonName, MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, c_Error)
        FileClose(1)
        OpenFile = ""
    End Function

    Public Function SaveFile(ByVal LessonName As String, ByVal SaveString As String) As Boolean
        On Error GoTo SaveFile_Error
        ' The file is deleted first so that a shorter text leaves no old bytes at its end.
        If FileExist(LessonName) Then
            Kill(LessonName)
        End If
        FileOpen(1, LessonName, OpenMode.Binary, OpenAccess.Write)
        FilePut(1, CByte(&HFF), 1)
        FilePut(1, CByte(&HFE), 2)
        ' Character i lands at byte 2*i+1, because j grows by one per character; "AB" is written
        ' as FF FE 41 00 42 00.
        j = 2
        For i = 1 To Len(SaveString)
            ' The code's two bytes as a Short, so that a character above U+7FFF fits as well.
            twoBytes = BitConverter.ToInt16(BitConverter.GetBytes(AscW(Mid(SaveString, i, 1))), 0)
            FilePut(1, twoBytes, i + j)
            j = j + 1
        Next i
        FileClose(1)
        Return True
SaveFile_Error:
        MsgBox(c_ErrorSave, MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, c_Error)
        FileClose(1)
        Return False
    End Function

    ''' <summary>
    ''' Returns the text between the first "[Tag=" and the next "]". For "[speed=40]" with Tag
    ''' "speed", i becomes 8, "]" is found at j = 10, and the result is "40". With no match or no
    ''' closing bracket, the result is Nothing.
    ''' </summary>
    Public Function ReadTag(ByVal Canvas As TextBox, ByVal Tag As String) As String
        ' Dạng tag = [tag=value]
        Tag = "[" & Tag & "="
        For i = 1 To Canvas.TextLength
            If Mid(Canvas.Text, i, Tag.Length) = Tag Then
                i = i + Tag.Length
                For j = i To Canvas.TextLength
                    If Mid(Canvas.Text, j, 1) = "]" Then
                        ReadTag = Mid(Canvas.Text, i, j - i)
                        Exit Function
                    End If
                Next j
            End If
        Next i
    End Function

    Public Function FileExist(ByVal File As String) As Boolean
        ' Dir returns "" when nothing matches, and it accepts wildcards, so a pattern counts as
        ' existing when any file fits it.
        Return (StrComp(Dir(File), "") <> 0)
    End Function

    Public Function RightStr(ByVal Target As String, ByVal Length As Short) As String
        ' For "abcdef" and 2, Mid starts at 5 and its over-long count is cut at the end, giving
        ' "ef". A string of 0 or 1 characters gives Nothing, and a Length above Target.Length
        ' makes Mid fail.
        If Target.Length > 1 Then RightStr = Mid(Target, Target.Length - Length + 1, Length + 1)
    End Function

    Public Function LeftStr(ByVal Target As String, ByVal Length As Short) As String
        LeftStr = Mid(Target, 1, Length)
    End Function

    ''' <summary>
    ''' Writes to section currentUserID: key "recent" gets the lesson, and a key named after the
    ''' lesson gets the speed. Clearing current_speed stops a later call from writing that speed
    ''' again.
    ''' </summary>
    Public Function UpdateUserProfile()
        Dim obj As Object = New IniFile(App_Path & "userprofiles.ini")
        If StrComp(currentUserID, "") <> 0 And StrComp(currentLesson, "") <> 0 Then _
            obj.WriteString(currentUserID, "recent", currentLesson)
        If StrComp(currentUserID, "") <> 0 And StrComp(currentLesson, "") <> 0 And StrComp(current_speed, "") <> 0 Then
            obj.WriteString(currentUserID, currentLesson, current_speed)
            current_speed = ""
        End If
    End Function

End Module
