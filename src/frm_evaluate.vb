''' <summary>
''' Shows the current user's per-lesson results as a bar chart and summary labels when the form
''' loads. The Load handler reads one number per lesson from the user's section of userprofiles.ini,
''' cutting each entry at its first ';' with sep. It also maps each lesson in finishList to its
''' column position in lessonList. It then draws a grid, shadowed bars and outlined labels onto a
''' bitmap that GetGraphicsObject installs as the picture box background, and fills in the count,
''' maximum and average labels.
''' </summary>
Public Class frm_evaluate

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' G holds the Graphics for the bitmap from GetGraphicsObject and is disposed once drawing
    ''' ends.
    ''' </summary>
    Private G As Graphics
    Private F_bold As New Font(c_FontName, 8, FontStyle.Bold)
    Private F_normal As New Font(c_FontName, 8, FontStyle.Regular)
    Private x1, x2, y1, y2 As Int16
    Private bottomX, bottomY, topX, topY As Int16

    Private Sub frm_evaluate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = c_View_Status
        lbl_name.Text = c_File_Profile & c_Colon & " " & currentUserName
        lbl_speedwpm.Text = c_SpeedWPM
        lbl_max_finish.Text = c_MaxFinish
        lbl_max_speed.Text = c_MaxSpeed
        lbl_avg_speed.Text = c_AvgSpeed
        btn_close.Text = c_Close

        Dim allPasses(-1) As Integer
        Dim i, j, l, lessonName, lessonNumber, numOfLesson, finish, passSum, s, lessonNumberX As Object
        Dim finishCnt As Integer
        Dim lesson As String
        Dim avg As Object
        Dim maxPass As Integer

        ' Counts come from UBound + 1, so an empty array gives 0, and then all reading and drawing
        ' below is skipped.
        finishCnt = UBound(finishList) + 1
        numOfLesson = UBound(lessonList) + 1
        If finishCnt > 0 Then
            Dim myProfile As Object = New IniFile(App_Path & "userprofiles.ini")
            For Each lessonName In lessonList
                Dim result As Object
                ' The section is the user ID and the key is the lesson name; a missing key returns
                ' "", and that lesson is skipped.
                result = myProfile.GetString(currentUserID, lessonName, "")
                If result <> "" Then
                    ' Val reads the leading number of the text up to the first ';', so "37;" gives
                    ' 37.
                    s = Val(sep(result, ";"))
                    j = UBound(allPasses) + 1
                    ReDim Preserve allPasses(j)
                    allPasses(j) = s
                    ' After the loop, lesson holds the last lesson in lessonList order that has a
                    ' stored value.
                    lesson = lessonName
                End If
            Next

            Me.Font = New Font(c_FontName, c_FontSizeSmall, FontStyle.Regular)
            Me.Text = c_View_Status
            Me.Icon = Form.ActiveForm.Icon

            bottomY = pic_performance.Height
            topY = 0
            bottomX = 0
            topX = pic_performance.Width

            Dim finList(-1) As Integer
            ' Walks lessonList up to that last stored lesson; each lesson also named in finishList
            ' adds its index, so finList follows lessonList order.
            For i = 0 To UBound(lessonList)
                For l = 0 To UBound(finishList)
                    If finishList(l) = lessonList(i) Then
                        j = UBound(finList) + 1
                        ReDim Preserve finList(j)
                        finList(j) = i
                        Exit For
                    End If
                Next
                If lesson = lessonList(i) Then
                    ' finish is the column count: if the last stored lesson has index 7, eight
                    ' columns are drawn.
                    finish = i + 1
                    Exit For
                End If
            Next

            G = GetGraphicsObject()
            G.Clear(Color.Silver)

            Dim columnWidth As Integer
            ' Gives a whole-pixel width per column, e.g. a 400-pixel box with 8 columns gives 50.
            columnWidth = Int(topX / finish)

            Dim myPen As Object = Pens.LightGray
            Dim myBrushBlack As Object = Brushes.Black
            Dim myBrushGray As Object = Brushes.Gray
            Dim myBrushGreen As Object = Brushes.DarkGreen
            Dim myBrushSilver As Object = Brushes.Silver

            Dim gridtotal As Integer = 50
            ' Pixels per unit of value; assigning the Double to Integer rounds it, so a 200-pixel
            ' box gives 4, and value v sits at y = bottomY - v*4.
            Dim step_num As Integer = pic_performance.Height / gridtotal

            '//draw bar
            'draw horizontal bar
            '//draw number and bar
            For i = 0 To gridtotal Step step_num
                ' i advances by step_num, so lines fall at values 0, 4, 8 and so on, up to
                ' gridtotal.
                y1 = bottomY - i * step_num
                G.DrawLine(myPen, bottomX, y1, topX, y1)
            Next
            'draw vertical bar 
            For i = 0 To finish
                x1 = columnWidth * i
                G.DrawLine(myPen, x1, bottomY, x1, topY)
            Next

            '//drawing pass block & horizontal line & current 

            maxPass = allPasses(0) : passSum = 0

            For i = 0 To UBound(finishList)
                '//drawing block
                x1 = columnWidth * finList(i)
                ' The i-th stored value is paired with the i-th finished column; both lists follow
                ' lessonList order.
                y2 = bottomY - allPasses(i) * step_num

                ' The gray copy, offset by 2 pixels, is a drop shadow under the green bar drawn
                ' next.
                G.FillRectangle(myBrushGray, x1 + 2, y2 + 2, columnWidth - 1, bottomY - y2 - 1)
                G.FillRectangle(myBrushGreen, x1, y2, columnWidth - 1, bottomY - y2 - 1)

                lessonNumber = Format(finList(i) + 1, "00")
                ' Only even lesson numbers get a label under their bar.
                If lessonNumber Mod 2 = 0 Then
                    lessonNumberX = x1 + columnWidth / 2 - 9

                    '//drawing number
                    G.DrawString(lessonNumber, F_normal, myBrushSilver, lessonNumberX - 1, bottomY - 20)
                    ' Four silver copies shifted one pixel each way form an outline, so the black
                    ' text stays readable over the bars.
                    G.DrawString(lessonNumber, F_normal, myBrushSilver, lessonNumberX + 1, bottomY - 20)
                    G.DrawString(lessonNumber, F_normal, myBrushSilver, lessonNumberX, bottomY - 19)
                    G.DrawString(lessonNumber, F_normal, myBrushSilver, lessonNumberX, bottomY - 21)

                    G.DrawString(lessonNumber, F_normal, myBrushBlack, lessonNumberX, bottomY - 20)
                End If

                If allPasses(i) > maxPass Then maxPass = allPasses(i)
                ' The average below divides this running sum by finishCnt.
                passSum = passSum + allPasses(i)

            Next
            For i = 0 To gridtotal Step step_num
                '//drawing value (pass)
                y1 = bottomY - (i * step_num) - 3
                ' Each axis label shows the value i at its grid line, outlined the same way as the
                ' lesson numbers.
                G.DrawString(i, F_normal, myBrushSilver, bottomX - 1, y1)
                G.DrawString(i, F_normal, myBrushSilver, bottomX + 1, y1)
                G.DrawString(i, F_normal, myBrushSilver, bottomX, y1 - 1)
                G.DrawString(i, F_normal, myBrushSilver, bottomX, y1 + 1)

                G.DrawString(i, F_normal, myBrushBlack, bottomX, y1)
            Next
            G.Dispose()
        End If

        ' Int truncates the mean, and any result not above zero is shown as 0.
        avg = Int(passSum / finishCnt)
        If Not avg > 0 Then
            avg = 0
        End If
        ' For example, 3 of 12 lessons gives "3 / 12 (25%)".
        lbl_num_of_pass.Text = finishCnt & " / " & numOfLesson & " (" & Int((finishCnt / numOfLesson) * 100) & "%)"
        lbl_max_wpm.Text = maxPass & " " & c_WPM
        lbl_avg_wpm.Text = avg & " " & c_WPM

        ' Forces a repaint so the new background bitmap is shown.
        Me.Invalidate()
    End Sub
    Function GetGraphicsObject() As System.Drawing.Graphics
        ' The bitmap takes the form's size, not the picture box's, and the picture box keeps it as
        ' its background; the caller disposes only the returned Graphics.
        Dim b As New Bitmap(Width, Height)
        pic_performance.BackgroundImage = b
        Return Graphics.FromImage(b)
    End Function

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns the text from the start through the first separator, scanning with 1-based Mid$;
    ''' with no separator the function returns Nothing.
    ''' </summary>
    Private Function sep(ByVal sValue As String, ByVal seperator As String) As String
        Dim kk As Object
        For kk = 1 To Len(sValue)
            If Mid$(sValue, kk, 1) = seperator Then
                sep = Mid$(sValue, 1, kk)
                Exit For
            End If
        Next
    End Function
End Class
