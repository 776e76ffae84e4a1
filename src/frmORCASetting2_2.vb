''' <summary>
''' ORCA接続設定：アドレス・ポート・データベース・ユーザー・パスワードを INI に保存する
''' </summary>
Public Class frmORCASetting2_2

    Private Sub frmORCASetting2_2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows the current module values, so the settings must be loaded (Get_Sys_ORCA2) before
        ' this form opens.
        txtIPAddress.Text = strORCAIPAddress
        txtPort.Text = strORCAPort
        txtDBName.Text = strORCADBName
        txtUser.Text = strORCAUser
        txtPassword.Text = strORCAPassword
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim intRtn As Integer

        ' All fields are trimmed except the password, so leading and trailing spaces are saved as
        ' part of it.
        strORCAIPAddress = txtIPAddress.Text.Trim
        strORCAPort = txtPort.Text.Trim
        strORCADBName = txtDBName.Text.Trim
        strORCAUser = txtUser.Text.Trim
        strORCAPassword = txtPassword.Text
        ' The module values change before writing, so Create_Connection_Npgsql2 uses the new
        ' settings even if the INI write fails. Cancel leaves both the values and the INI
        ' untouched.
        intRtn = Put_Sys_ORCA2()
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
