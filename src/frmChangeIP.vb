''' <summary>
''' Dialog that asks for a new IP address, checks it, and sends it to the selected device through
''' SetIndirizzoIP, along with the shared SelectedMAC and SelectedPass values. Before sending, the
''' typed address is also stored in the shared NewIndirizzoIP. The form closes with OK once a send
''' has been attempted.
''' </summary>
Public Class frmChangeIP

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click

        If Not txtAddress.Text = "" Then
            If txtAddress.IsValid = False Then
                MsgBox("Invalid IP Address! Insert a Valid IP Address to continue!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            NewIndirizzoIP = txtAddress.Text
            ' Each string is passed together with its own length as a separate argument.
            Dim res As Byte = SetIndirizzoIP(NewIndirizzoIP, SelectedMAC, SelectedPass, NewIndirizzoIP.Length, SelectedMAC.Length, SelectedPass.Length)
            ' Only ReplyCode_OK counts as an answer; any other byte is reported as no reply.
            If res <> ReplyCode_OK Then
                MsgBox("No Answer from the device!", MsgBoxStyle.Critical)
            Else
                MsgBox("Command Sent", MsgBoxStyle.Information)
            End If
            ' OK is returned even when the device did not answer.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("Insert a new IP Number", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub frmChangeIP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtAddress.Text = ""
        txtAddress.Select()
    End Sub
End Class
