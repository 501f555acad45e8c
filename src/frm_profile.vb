' A profile picker that lists, selects, creates and deletes user profiles kept in
' userprofiles.ini, where each profile is a section named user00 to user99 holding a "name" key
' and the active profile is stored under settings as "current user". loadProfile fills the combo
' box from those 100 slots and sets the shared currentUserID, currentUserName and currentLesson
' values. The OK and Remove buttons map the typed name back to its slot by scanning the same
' range. Remove rewrites the file text directly and then calls loadProfile to refresh the list.
Option Strict Off
Option Explicit On
Public Class frm_profile

    Private Sub frm_profile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Font = New Font(c_FontName, c_FontSizeSmall, FontStyle.Regular)
        Me.Text = c_File_Profile
        Me.Icon = Form1.ActiveForm.Icon()
        loadProfile()
    End Sub

    Private Sub cmb_profile_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_profile.KeyPress
        ' Pressing Enter in the combo box does the same as clicking OK.
        If e.KeyChar = Chr(13) Then btn_ok_Click(sender, e)
    End Sub

    Private Sub btn_ok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ok.Click
        Dim i As Object, p_User_ID As Object, profileName As String
        Dim U_profiles As Object = New IniFile(App_Path + "userprofiles.ini")

        'Determine User's ID and assign to currentUserID
        currentUserName = cmb_profile.Text
        ' The previous ID is kept so the file is written only when the selection changes.
        ' currentUserID is cleared so that a name matching no slot leaves it empty and reaches the
        ' error below.
        p_User_ID = currentUserID
        currentUserID = ""
        For i = 0 To 99
            ' Format pads the index to two digits, so 7 gives "user07". The first match wins, so
            ' duplicate names resolve to the lowest slot.
            profileName = U_profiles.GetString("user" + Format(i, "00"), "name", "")
            If (profileName = currentUserName) Then
                currentUserID = ("user" + Format(i, "00"))
                Exit For
            End If
        Next
        If currentUserID = "" Then
            MsgBox(c_ErrorLoad, MsgBoxStyle.Exclamation, c_Error)
            Exit Sub
        End If
        If p_User_ID <> currentUserID Then
            U_profiles.WriteString("settings", "current user", currentUserID)
        End If
        Me.Close()
    End Sub

    Private Sub btn_create_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_create.Click
        Dim i As Object, U_profiles As Object, newUID As String, profileName As String

        ' Names shorter than four characters are rejected before the file is opened.
        If Len(cmb_profile.Text) < 4 Then
            MsgBox(c_ErrorCreate1, MsgBoxStyle.Exclamation, c_Error)
            Exit Sub
        End If
        U_profiles = New IniFile(App_Path + "userprofiles.ini")
        ' The first empty slot is taken, and the names in every slot are compared for duplicates.
        For i = 0 To 99
            profileName = U_profiles.GetString("user" + Format(i, "00"), "name", "")
            If profileName = "" Then
                ' Only the lowest empty slot is kept. The loop still runs over every slot so that
                ' a duplicate name in a later slot is caught.
                If newUID = "" Then newUID = "user" + Format(i, "00")
            ElseIf profileName = cmb_profile.Text Then
                MsgBox("""" + profileName + """" + " " + c_ErrorCreate, MsgBoxStyle.Critical, c_Error)
                Exit Sub
            End If
        Next i
        ' The new slot becomes the current profile both in the shared values and in the settings
        ' section.
        currentUserID = newUID
        currentUserName = cmb_profile.Text
        U_profiles.WriteString("settings", "current user", newUID)
        U_profiles.WriteString(newUID, "name", cmb_profile.Text)
        Me.Close()
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_remove.Click
        Dim del1 As Integer, del2 As Integer, i1 As Integer
        Dim str1 As String, str2 As String, str3 As String, profileName As String
        Dim U_profiles As Object = New IniFile(App_Path + "userprofiles.ini")

        'Determine User's ID (currentUserID) for removing
        currentUserName = cmb_profile.Text
        currentUserID = ""
        For i1 = 0 To 99
            profileName = U_profiles.GetString("user" + Format(i1, "00"), "name", "")
            If (profileName = currentUserName) Then
                currentUserID = ("user" + Format(i1, "00"))
                Exit For
            End If
        Next
        If currentUserID = "" Then
            MsgBox(c_ErrorLoad, MsgBoxStyle.Exclamation, c_Error)
            Exit Sub
        End If

        ' The lookup must succeed before this check, which refuses to delete the only remaining
        ' profile.
        If cmb_profile.Items.Count <= 1 Then
            MsgBox(c_CantRemove, MsgBoxStyle.Critical, c_Error)
            Exit Sub
        End If
        cmb_profile.Items.Remove(currentUserName)

        str1 = OpenFile(App_Path + "userprofiles.ini")
        ' The raw text is scanned for the eight-character header, such as "[user03]". del1 is the
        ' offset just before that header, and del2 is the start of the next "[user" header. For
        ' example, a header at 50 and the next one at 90 keep characters 1 to 49 and 90 to the
        ' end.
        For i1 = 1 To Len(str1)
            If Mid(str1, i1, 8) = "[" + currentUserID + "]" Then
                del1 = i1 - 1
            ElseIf del1 > 0 And Mid(str1, i1, 5) = "[user" Then
                del2 = i1
                Exit For
            End If
        Next i1
        ' When the removed section is the last one, del2 points past the end, so str3 is empty.
        If del2 = 0 Then del2 = Len(str1) + 1
        str2 = Mid(str1, 1, del1)
        str3 = Mid(str1, del2, Len(str1) - del2 + 1)
        str1 = str2 + str3
        SaveFile(App_Path + "userprofiles.ini", str1)

        MsgBox(c_RemoveSuccess, MsgBoxStyle.Information)
        ' If the deleted profile was the saved current user, its name now reads as empty, and
        ' loadProfile falls back to the first filled slot.
        loadProfile()
    End Sub

    Private Sub loadProfile()
        Dim i As Object, U_profiles As Object, name(99) As String
        cmb_profile.Items.Clear()

        'Load on frm_profile_Load and btn_remove_Click
        U_profiles = New IniFile(App_Path + "userprofiles.ini")
        For i = 0 To 99
            name(i) = U_profiles.GetString("user" + Format(i, "00"), "name", "")
            If Not name(i) = "" Then cmb_profile.Items.Add(name(i))
        Next
        currentUserID = U_profiles.GetString("settings", "current user", "")

        currentUserName = U_profiles.GetString(currentUserID, "name", "")
        currentLesson = U_profiles.GetString(currentUserID, "recent", "")

        ' A missing or nameless saved user falls back to the lowest filled slot, so a profile is
        ' selected whenever any exist.
        If currentUserName = "" Then
            For i = 0 To 99
                If name(i) <> "" Then
                    currentUserName = name(i)
                    currentUserID = ("user" + Format(i, "00"))
                    Exit For
                End If
            Next
        End If

        cmb_profile.SelectedItem = currentUserName

        btn_ok.Text = c_OK
        btn_create.Text = c_Create
        btn_remove.Text = c_Remove
        btn_cancel.Text = c_Cancel
        lbl_ChooseProfile.Text = c_ChooseProfile
        lbl_CurrentProfile.Text = c_CurrentProfile + " " + currentUserName
    End Sub

End Class
