''' <summary>
''' Dialog that changes the device password. It first checks that the new and confirmation entries
''' match, then logs in to SelectedIP with the old password, and sends the new password only after a
''' successful login. The old password is copied into the shared SelectedPass and DS.Password, and
''' the new one into NewPassword.
''' </summary>
Public Class frmChangePass

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' This is cleared before any check, so it stays False even when the entries do not match.
        LogInDevice = False
        If Not txtNewPass.Text = txtConfPass.Text Then
            MsgBox("The new password and the confirm password do not match", MsgBoxStyle.Critical)
            Exit Sub
        End If
        SelectedPass = txtOldPass.Text
        DS.Password = txtOldPass.Text
        Dim ris As Byte
        If Not SelectedPass = "" Then
            ris = LogIn(SelectedIP, DS.Password, DS.Password.Length)
        Else
            ' An empty old password is sent with length 0.
            ris = LogIn(SelectedIP, DS.Password, 0)
        End If
        If Not ris = ReplyCode_OK Then
            MsgBox("Impossible to login, check the old password and retry!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        NewPassword = txtNewPass.Text

        If Not NewPassword = "" Then
            ris = SetPassword(SelectedIP, NewPassword, NewPassword.Length)
        Else
            ' An empty new password is sent with length 0, passing the old password string as the
            ' text argument.
            ris = SetPassword(SelectedIP, DS.Password, 0)
        End If

        If Not ris = ReplyCode_OK Then
            MsgBox("Impossible to set the new password", MsgBoxStyle.Critical)
        Else
            MsgBox("New Password Set", MsgBoxStyle.Information)
        End If
        Me.Close()

    End Sub


    Private Sub frmChangePass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNewPass.Clear()
        txtOldPass.Clear()
        txtConfPass.Clear()
        txtOldPass.Select()
    End Sub

    Private Sub chkShowChar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowChar.CheckedChanged
        If chkShowChar.Checked = True Then
            ' The empty string converts to the null character, which turns masking off so the text
            ' shows.
            txtNewPass.PasswordChar = ""
            txtOldPass.PasswordChar = ""
            txtConfPass.PasswordChar = ""
        Else
            txtNewPass.PasswordChar = "*"c
            txtOldPass.PasswordChar = "*"c
            txtConfPass.PasswordChar = "*"c
        End If
    End Sub
End Class
