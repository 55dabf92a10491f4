Public Class frmLogInDev

    ''' <summary>
    ''' The typed password goes to SelectedPass and DS.Password, which the callers log in with.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        SelectedPass = txtPass.Text
        DS.Password = txtPass.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmLogInDev_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPass.Clear()
        txtPass.Select()
    End Sub
End Class
