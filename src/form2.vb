''' <summary>
''' A small text editor window. Open loads a chosen file's text into TextEdit1 through
''' Module1.OpenFile and puts the file name in the title. Save writes the text back to the opened
''' path, and Save As writes it to a path picked in SaveFileDialog1. OpenFileDialog1.FileName is the
''' current file path shared by Open and Save, so Save does nothing while it is empty. A successful
''' save shows a saved message in the status bar, which is cleared when the Save button loses focus.
''' </summary>
Public Class Form2

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim i As Int16
    Dim lastFileName As String

    Private Sub btn_open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_open.Click
        ' The previous path is kept so that cancelling the dialog, which leaves FileName empty,
        ' restores it at the Else branch and Save keeps its target.
        lastFileName = OpenFileDialog1.FileName
        OpenFileDialog1.FileName = Nothing
        OpenFileDialog1.ShowDialog()
        Dim fileTitle As String
        If OpenFileDialog1.FileName <> Nothing Then
            TextEdit1.Text = Module1.OpenFile(OpenFileDialog1.FileName)
            For i = 1 To OpenFileDialog1.FileName.Length - 1
                ' Mid is 1-based, so this looks backwards for the last "\" and takes the i
                ' characters after it. For example, with "C:\a\b.txt" (10 chars), i = 5 finds "\"
                ' and fileTitle becomes "b.txt".
                If Mid(OpenFileDialog1.FileName, OpenFileDialog1.FileName.Length - i, 1) = "\" Or Mid(OpenFileDialog1.FileName, OpenFileDialog1.FileName.Length - i, 1) = "/" Then
                    fileTitle = Mid(OpenFileDialog1.FileName, OpenFileDialog1.FileName.Length - i + 1, i)
                    Exit For
                End If
            Next i
            ' If no separator was found, fileTitle stays Nothing and the title ends in " - ".
            Me.Text = Module1.c_Edit_Editor & " - " & fileTitle
        Else
            OpenFileDialog1.FileName = lastFileName
        End If
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Font = New Font(Module1.c_FontName, Module1.c_FontSizeSmall + 1, FontStyle.Regular)
        Me.Text = Module1.c_Edit_Editor
        Me.Icon = ActiveForm.Icon
        Button1.Text = Module1.c_SaveAs
        btn_close.Text = Module1.c_Close
        ' The open dialog starts in the process's current directory.
        OpenFileDialog1.InitialDirectory = CurDir()
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If OpenFileDialog1.FileName <> Nothing Then
            If Module1.SaveFile(OpenFileDialog1.FileName, TextEdit1.Text) = True Then
                StatusBar1.Text = Module1.c_Saved
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The path chosen here is not stored in OpenFileDialog1, so later Save clicks still write
        ' to the opened file.
        SaveFileDialog1.FileName = Nothing
        SaveFileDialog1.ShowDialog()
        If Module1.SaveFile(SaveFileDialog1.FileName, TextEdit1.Text) = True Then
            StatusBar1.Text = Module1.c_Saved
        End If
    End Sub

    Private Sub btn_save_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.LostFocus
        ' This clears the saved message once focus leaves the Save button.
        StatusBar1.Text = Nothing
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

End Class
