''' <summary>
''' 簡易パスワード入力（起動時）。初回起動日を exe 横の INI（[KaniPass]）に残し、試用の残り日数を表示する。
''' 試用期間内は intUserComplet = 0、期間後（intPassHoushiki = 1）は -1、登録済みは 1。
''' どの閉じ方でもフォームロードで決めた値のまま。
''' </summary>
Public Class frmKaniPass
    ''' <summary>
    ''' INI section holding the Pass_ and FirstDay_ keys for each product ID pair.
    ''' </summary>
    Private Const strSection As String = "KaniPass"

    Private Sub frmKaniPass_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wc As System.Text.StringBuilder = New System.Text.StringBuilder
        Dim rc As Integer
        Dim strPath As String = Get_IniPath()
        ' The two IDs are concatenated, so separate products keep separate keys in one INI. "AB"
        ' and "12" give "Pass_AB12".
        Dim strWKey As String = strProductID1 & strProductID2
        Dim datWFirst As Date
        Dim intWZan As Integer

        ' Starts stopped; each branch below sets the final value.
        intUserComplet = -1
        wc.Capacity = 256
        lblProduct.Text = My.Application.Info.ProductName & "（製品ID：" & strProductID1 & "-" & strProductID2 & "）"

        '登録済みのパスワードはメーカーの照合で毎回確かめる
        rc = GetPrivateProfileString(strSection, "Pass_" & strWKey, "", wc, wc.Capacity, strPath)
        ' A stored password counts only if Check_KaniPass accepts it on this start. Otherwise the
        ' code falls through to the trial check.
        If wc.Length > 0 AndAlso Check_KaniPass(strProductID1, strProductID2, wc.ToString()) Then
            intUserComplet = 1
            lblMessage.Text = "登録済みです。"
            txtPass.Enabled = False
            cmdRegist.Enabled = False
            Exit Sub
        End If

        '初回起動日（なければ今日を書く）
        rc = GetPrivateProfileString(strSection, "FirstDay_" & strWKey, "", wc, wc.Capacity, strPath)
        ' On the first start there is no entry, so today's date is written in yyyyMMdd and later
        ' starts count from it.
        If wc.Length = 0 Then
            rc = WritePrivateProfileString(strSection, "FirstDay_" & strWKey, Date.Today.ToString("yyyyMMdd"), strPath)
            datWFirst = Date.Today
        ElseIf Date.TryParseExact(wc.ToString(), "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, datWFirst) = False Then
            ' MinValue makes the elapsed days huge, so the remainder below is negative and the
            ' trial counts as ended.
            datWFirst = Date.MinValue       '読めない日付は期間終了扱い
        End If

        '残り日数（先の日付でも試用日数を超えない）
        intWZan = CInt(Math.Min(intFreeDay, intFreeDay - (Date.Today - datWFirst).TotalDays))
        If intWZan >= 0 Then
            intUserComplet = 0
            lblMessage.Text = "試用期間中です。残り " & intWZan.ToString & " 日です。"
        ElseIf intPassHoushiki = 1 Then
            intUserComplet = -1
            lblMessage.Text = "試用期間が終了しました。" & vbCrLf & "パスワードを登録して下さい。"
            cmdOK.Text = "閉じる"
        Else
            intUserComplet = 0
            lblMessage.Text = "試用期間が終了しました。一部の機能が使えません。"
        End If
    End Sub

    ''' <summary>
    ''' 登録：メーカーの照合を通ったときだけ登録済みにする。誤りなら何も変えない
    ''' </summary>
    Private Sub cmdRegist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRegist.Click
        Dim rc As Integer
        ' Blank input is ignored without a message.
        If txtPass.Text.Trim.Length = 0 Then Exit Sub
        If Check_KaniPass(strProductID1, strProductID2, txtPass.Text.Trim) = False Then
            MessageBox.Show("パスワードが違います。", "簡易パスワード", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtPass.Focus()
            Exit Sub
        End If
        ' Saved under the same key that Load reads. rc is ignored, so a failed write still
        ' registers for this session only.
        rc = WritePrivateProfileString(strSection, "Pass_" & strProductID1 & strProductID2, txtPass.Text.Trim, Get_IniPath())
        ' Set at once, so closing with OK leaves 1 for the caller.
        intUserComplet = 1
        lblMessage.Text = "登録しました。"
        cmdOK.Text = "続行"
        txtPass.Enabled = False
        cmdRegist.Enabled = False
    End Sub

    ''' <summary>
    ''' 会員ページ（パスワードの取得）をブラウザで開く
    ''' </summary>
    Private Sub lnkMember_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMember.LinkClicked
        Try
            ' Open_Browser throws when it cannot open the page, and the exception is caught here.
            Open_Browser(strMemberHP)
        Catch ex As Exception
            MessageBox.Show("会員ページを開けません。" & vbCrLf & strMemberHP & vbCrLf & ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
