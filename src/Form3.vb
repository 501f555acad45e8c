''' <summary>
''' The About box of Help > About: the program's title and a button that closes the box.
''' </summary>
Public Class Form3
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl_title As New Label
    Friend WithEvents btn_close As New Button

    Public Sub New()
        MyBase.New()
        lbl_title.SetBounds(16, 16, 328, 64)
        lbl_title.TextAlign = ContentAlignment.MiddleCenter
        btn_close.SetBounds(132, 92, 96, 34)
        Me.Controls.Add(lbl_title)
        Me.Controls.Add(btn_close)
        Me.AcceptButton = btn_close
        Me.ClientSize = New System.Drawing.Size(360, 142)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Sub Form3_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' The texts follow the language chosen when the box is shown.
        If Not Me.Visible Then Exit Sub
        Me.Font = New Font(c_FontName, c_FontSizeSmall, FontStyle.Regular)
        Me.Text = c_Help_About
        lbl_title.Text = c_Title
        btn_close.Text = c_Close
    End Sub

    Private Sub btn_close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

End Class
