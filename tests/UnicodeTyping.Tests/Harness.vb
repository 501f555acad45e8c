<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms in process on copies of the shipped files, and answers the modal
''' boxes that they open.
''' </summary>
Module Harness

    ''' <summary>
    ''' Copies the shipped settings and lessons into a new folder and points the program at it.
    ''' </summary>
    Function NewHome() As String
        Dim home As String = IO.Path.Combine(IO.Path.GetTempPath(), "typing-" & Guid.NewGuid().ToString("N"))
        Dim shipped As String = AppDomain.CurrentDomain.BaseDirectory
        IO.Directory.CreateDirectory(IO.Path.Combine(home, "lessons"))
        For Each name In {"config.ini", "keyboard.ini", "userprofiles.ini", "lessons/lesson01.txt", "lessons/lesson02.txt", "lessons/lesson03.txt"}
            IO.File.Copy(IO.Path.Combine(shipped, name), IO.Path.Combine(home, name))
        Next
        App_Path = home & "\"
        ' A new program has no user, lesson or finished lesson yet.
        currentUserID = ""
        currentLesson = ""
        ReDim finishList(-1)
        Return home
    End Function

    ''' <summary>
    ''' Runs Act while a timer hands each modal box that opens to the next of Handlers (or closes
    ''' it when none is left); gives the boxes' captions in the order they opened.
    ''' </summary>
    Function Answering(ByVal act As Action, ByVal ParamArray handlers() As Action(Of Form)) As List(Of String)
        Dim seen As New List(Of String)
        Dim known As New List(Of Form)
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If f.Visible AndAlso f.Modal AndAlso Not known.Contains(f) Then
                        known.Add(f)
                        seen.Add(f.Text)
                        Dim handler As Action(Of Form) = If(seen.Count <= handlers.Length, handlers(seen.Count - 1), Sub(box) box.Close())
                        ' Run after this tick, so that the timer goes on ticking for the boxes
                        ' that the handler opens; a failed assertion closes the box.
                        f.BeginInvoke(New Action(
                            Sub()
                                Try
                                    handler(f)
                                Catch ex As Exception
                                    If failure Is Nothing Then failure = ex
                                    f.Close()
                                End Try
                            End Sub))
                    End If
                Next
            End Sub
        timer.Start()
        Try
            act()
        Finally
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then Throw failure
        Return seen
    End Function

    ''' <summary>
    ''' Opens the main window as the program does, choosing the profile dialog's current user.
    ''' </summary>
    Function StartProgram() As Form1
        Dim main As New Form1
        Answering(Sub()
                      main.Show()
                      Application.DoEvents()
                  End Sub, Sub(f) Click(f, "btn_ok"))
        Return main
    End Function

    Sub Click(ByVal f As Form, ByVal button As String)
        CType(f.Controls(button), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Types one character into a box, as a key press of the window would.
    ''' </summary>
    Sub Press(ByVal box As Control, ByVal key As Char)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New KeyPressEventArgs(key)})
    End Sub

    ''' <summary>
    ''' Types Text into the lesson box, a line break as one Enter.
    ''' </summary>
    Sub TypeText(ByVal box As TextBox, ByVal text As String)
        For Each key As Char In text.Replace(vbLf, "")
            Press(box, key)
        Next
    End Sub

    ''' <summary>
    ''' Lets the window handle its events, Timer1's ticks among them, for Milliseconds.
    ''' </summary>
    Sub Wait(ByVal milliseconds As Integer)
        Dim clock As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do While clock.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Function ReadUtf16(ByVal path As String) As String
        Return IO.File.ReadAllText(path, Text.Encoding.Unicode)
    End Function

End Module
