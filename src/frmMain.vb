' Lists patient payment records from a PostgreSQL database (through Npgsql) in a 29-column grid,
' splits each payment into insured and self-pay parts, and exports the grid to CSV. On load the
' form shows the password dialog, reads settings, builds the grid columns with Set_Grid, opens the
' shared Npgsql connection, and fills both payment-method combo boxes with "code-name" items. The
' search button turns the date, time, payment-method, inpatient/outpatient and sort choices into
' one SQL string, and Set_Data runs it and fills the grid row by row from the shared reader.
' Set_Data and the CSV export address columns by the indexes Set_Grid creates, so Set_Grid must
' run before any search. Menu items open other forms as modal dialogs.
Imports System.IO

Public Class frmMain
    ''' <summary>
    ''' 終了ボタン
    ''' </summary>
    Private Sub cmdEnd_Click(sender As System.Object, e As System.EventArgs) Handles cmdEnd.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' 印刷ボタン
    ''' </summary>
    Private Sub cmdMadoguti_Click(sender As System.Object, e As System.EventArgs) Handles cmdMadoguti.Click
        Dim frmMado As frmMadoguti
        ' An empty grid has nothing to print, so the dialog is not created.
        If dgvData.Rows.Count = 0 Then Exit Sub
        frmMado = New frmMadoguti
        frmMado.ShowInTaskbar = False
        frmMado.ShowDialog(Me)
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here once
        ' the dialog returns; the other menu handlers follow the same pattern.
        frmMado.Dispose()
        frmMado = Nothing
    End Sub
    Private Sub cmdNow_Click(sender As System.Object, e As System.EventArgs) Handles cmdNow.Click
        ' Sets only the end of the search range to the current hour and minute, e.g. "14:05"; the
        ' start time and both days are left as they are.
        txtSTime2.Text = Date.Now.ToString("HH:mm")
    End Sub

    Private Sub cmdOut_Click(sender As System.Object, e As System.EventArgs) Handles cmdOut.Click
        Dim r As Integer
        Dim CSVファイル名 As String
        Dim I As Integer
        Dim s As String

        s = "CSVファイル(*.csv)|*.csv|すべてのファイル(*.*)|*.*"

        ' Nothing is exported from an empty grid, and the formats below are left untouched.
        If dgvData.Rows.Count = 0 Then
            Exit Sub
        End If
        ' While exporting, the money columns lose the thousands separator, so 12345 shows as
        ' "12345" instead of "12,345" and the grid's display text holds no commas that would split
        ' a CSV field. Columns 8, 12, 13 and 15 to 28 are exactly the money columns built in
        ' Set_Grid.
        dgvData.Columns(8).DefaultCellStyle.Format = "###0"     '請求額
        dgvData.Columns(12).DefaultCellStyle.Format = "###0"    '入金額
        dgvData.Columns(13).DefaultCellStyle.Format = "###0"    '未収金

        For I = 15 To 28
            dgvData.Columns(I).DefaultCellStyle.Format = "###0"
        Next
        ' SPREADの内容をCSVファイルに追加する
        CSVファイル名 = Save_FileName("窓口収入一覧" & Date.Today.ToString("yyyyMMdd") & ".csv", Get_AppPath2, s, "保存するファイル名")
        ' An empty name from Save_FileName skips the export; the suggested name is the fixed
        ' prefix, today's date as yyyyMMdd, and ".csv".
        If CSVファイル名.Length > 0 Then
            r = DGV2CSV(dgvData, CSVファイル名)
            ' DGV2CSV returning 0 is treated as success; any other value shows the generic error
            ' message.
            If r = 0 Then
                MessageBox.Show(CSVファイル名 & "で保存しました。", "CSV出力", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("エラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        ' 金額をカンマ区切りにする
        dgvData.Columns(8).DefaultCellStyle.Format = "#,##0"    '請求額
        dgvData.Columns(12).DefaultCellStyle.Format = "#,##0"   '入金額
        dgvData.Columns(13).DefaultCellStyle.Format = "#,##0"   '未収金

        ' Same column range as the loop above, so every money column returns to the "#,##0" set in
        ' Set_Grid whether the export ran, failed or was skipped.
        For I = 15 To 28
            dgvData.Columns(I).DefaultCellStyle.Format = "#,##0"
        Next
    End Sub
    ''' <summary>
    ''' 検索ボタン
    ''' </summary>
    Private Sub cmdSearch_Click(sender As System.Object, e As System.EventArgs) Handles cmdSearch.Click
        Dim I As Integer
        Dim WWSQL1 As String
        Dim WWSQL2 As String
        Dim WWSQL3 As String
        Dim WWSQLOrder As String = ""
        Dim WWSQLNyuuJikan1, WWSQLNyuuJikan2 As String
        Dim WWSQLNyuuKubun As String
        Dim WWSQLKubun1 As String()
        Dim WWSQLKubun2 As String()
        Dim WWSQLGainyu As String

        ' Day and time text are joined with a space and checked with IsDate; both ends must pass
        ' because the dailykey strings below are built from the same text.
        If IsDate(txtSDay1.Text + " " + txtSTime1.Text) = False Then
            MessageBox.Show("対象日の開始が誤りです。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If IsDate(txtSDay2.Text + " " + txtSTime2.Text) = False Then
            MessageBox.Show("対象日の終了が誤りです。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        WWSQLNyuuKubun = ""
        ' Each combo item is "code-name", as filled in frmMain_Load, so part 0 of Split("-") is
        ' the code. Both boxes set gives an inclusive code range, only the first gives an exact
        ' match, and only the second or neither adds no payment-method filter. Single quotes are
        ' doubled so each value stays inside its SQL literal.
        If cmbSKubun1.Text.Length > 0 AndAlso cmbSKubun2.Text.Length > 0 Then
            WWSQLKubun1 = cmbSKubun1.Text.Split("-"c)
            WWSQLKubun2 = cmbSKubun2.Text.Split("-"c)
            WWSQLNyuuKubun = " AND (tbl_syumei.nyukin_hoho>='" & WWSQLKubun1(0).Replace("'", "''") & "' AND " & _
                             "tbl_syumei.nyukin_hoho<='" & WWSQLKubun2(0).Replace("'", "''") & "')"
        ElseIf cmbSKubun1.Text.Length = 0 AndAlso cmbSKubun2.Text.Length = 0 Then
        ElseIf cmbSKubun1.Text.Length > 0 Then
            WWSQLKubun1 = cmbSKubun1.Text.Split("-"c)
            WWSQLNyuuKubun = " AND tbl_syumei.nyukin_hoho='" & WWSQLKubun1(0).Replace("'", "''") & "'"
        End If
        ' Each range key is the date text with "/" removed followed by the time with ":" removed,
        ' compared as text with tbl_syumei.dailykey. Set_Data reads the same layout back,
        ' characters 0-7 as the date and 8-11 as hours and minutes, and text comparison orders
        ' correctly only while both sides keep this fixed width.
        WWSQLNyuuJikan1 = txtSDay1.Text.Replace("/", "").Trim & txtSTime1.Text.Replace(":", "").Trim
        WWSQLNyuuJikan2 = txtSDay2.Text.Replace("/", "").Trim & txtSTime2.Text.Replace(":", "").Trim
        'ORCA 1.3
        WWSQL1 = "SELECT tbl_ptnum.ptnum, tbl_ptinf.ptid, tbl_ptinf.kananame, tbl_ptinf.name, " & _
                 "tbl_ptinf.sex, tbl_ptinf.birthday, tbl_syunou_main.nyugaikbn," & _
                 "tbl_hkncombi.hknnum,tbl_hkncombi.syu_tanseidoname || tbl_hkncombi.koh1_tanseidoname AS HokenName," & _
                 "tbl_syunou_main.skystymd, tbl_syunou_main.skyedymd, tbl_syunou_main.total_hknten, tbl_syunou_main.total_money," & _
                 "tbl_syunou_main.jihi_total, tbl_syunou_main.jihi_total_tax,tbl_syunou_main.jihi_tax, tbl_syumei.dailykey, tbl_syumei.nyukin_hoho, " & _
                 "tbl_syumei.joutaikbn, tbl_syumei.nyuhen_kbn, tbl_syumei.skymoney, tbl_syumei.nyuhen_money, " & _
                 "tbl_syunou_main.denpjtikbn,tbl_syunou_main.jihi_1_tax,tbl_syunou_main.jihi_1,tbl_syunou_main.jihi_2_tax," & _
                 "tbl_syunou_main.jihi_2,tbl_syunou_main.jihi_3_tax,tbl_syunou_main.jihi_3,tbl_syunou_main.jihi_4_tax,tbl_syunou_main.jihi_4," & _
                 "tbl_syunou_main.jihi_5_tax,tbl_syunou_main.jihi_5,tbl_syunou_main.jihi_6_tax,tbl_syunou_main.jihi_6," & _
                 "tbl_syunou_main.jihi_7_tax,tbl_syunou_main.jihi_7,tbl_syunou_main.jihi_8_tax,tbl_syunou_main.jihi_8," & _
                 "tbl_syunou_main.jihi_9_tax,tbl_syunou_main.jihi_9,tbl_syunou_main.jihi_10_tax,tbl_syunou_main.jihi_10," & _
                 "tbl_syunou_nyuin.rmsagaku,tbl_syunou_nyuin.rmsagaku_tax_sai"
        ' The inner joins drop payments lacking a patient, patient-number or insurance-combination
        ' row, while the left joins keep payments without insurance details or inpatient room
        ' data, which is why Set_Data checks rmsagaku and rmsagaku_tax_sai for blanks. hkncombinum
        ' is cast to integer before it is compared with tbl_hkncombi's column.
        WWSQL2 = " FROM tbl_syunou_main INNER JOIN tbl_ptinf ON tbl_syunou_main.hospnum = tbl_ptinf.hospnum AND tbl_syunou_main.ptid = tbl_ptinf.ptid" & _
                 " INNER JOIN tbl_ptnum ON tbl_ptinf.hospnum = tbl_ptnum.hospnum AND tbl_ptinf.ptid = tbl_ptnum.ptid" & _
                 " INNER JOIN tbl_syumei ON tbl_syunou_main.hospnum = tbl_syumei.hospnum AND tbl_syunou_main.nyugaikbn = tbl_syumei.nyugaikbn" & _
                 " AND tbl_syunou_main.denpnum = tbl_syumei.denpnum AND tbl_syunou_main.ptid = tbl_syumei.ptid" & _
                 " INNER JOIN tbl_hkncombi ON  cast(tbl_syunou_main.hkncombinum as integer) = tbl_hkncombi.hkncombinum" & _
                 " AND tbl_syunou_main.ptid = tbl_hkncombi.ptid AND tbl_syunou_main.hospnum = tbl_hkncombi.hospnum" & _
                 " LEFT JOIN tbl_pthkninf ON tbl_hkncombi.ptid = tbl_pthkninf.ptid AND tbl_hkncombi.hknid = tbl_pthkninf.hknid AND tbl_hkncombi.hospnum = tbl_pthkninf.hospnum" & _
                 " LEFT JOIN tbl_ptkohinf ON tbl_hkncombi.ptid = tbl_ptkohinf.ptid AND tbl_hkncombi.koh1id = tbl_ptkohinf.kohid AND tbl_hkncombi.hospnum = tbl_ptkohinf.hospnum" & _
                 " LEFT JOIN tbl_syunou_nyuin ON tbl_syunou_main.hospnum = tbl_syunou_nyuin.hospnum AND tbl_syunou_main.denpnum = tbl_syunou_nyuin.denpnum" & _
                 " AND tbl_syunou_main.ptid = tbl_syunou_nyuin.ptid AND tbl_syunou_main.nyugaikbn = tbl_syunou_nyuin.nyugaikbn"
        ' States '3' and '7' are excluded here, so Set_Data's labels for those two codes are never
        ' reached through this query. The payment-method and inpatient/outpatient conditions are
        ' appended after this WHERE with AND, so they must follow WWSQL3 in the final string.
        WWSQL3 = " WHERE tbl_syumei.dailykey>='" & WWSQLNyuuJikan1.Replace("'", "''") & "' AND tbl_syumei.dailykey<='" & WWSQLNyuuJikan2.Replace("'", "''") & "'" & _
                 " AND  not (joutaikbn='3' or joutaikbn='7')"
        WWSQLGainyu = ""
        ' Any other combo text, including empty, adds no condition and keeps both inpatient ('1')
        ' and outpatient ('2') records.
        If cmbGainyu.Text = "外来のみ" Then
            WWSQLGainyu = " AND tbl_syunou_main.nyugaikbn='2'"
        ElseIf cmbGainyu.Text = "入院のみ" Then
            WWSQLGainyu = " AND tbl_syunou_main.nyugaikbn='1'"
        End If
        ' Sorts by payment time then kana name, or by kana name then slip and sub-slip number;
        ' grid columns are not sortable, so this order is the order the user sees.
        If optSort1.Checked Then
            WWSQLOrder = " ORDER BY dailykey ,kananame"
        Else
            WWSQLOrder = " ORDER BY kananame,tbl_syumei.denpnum,tbl_syumei.denpedanum"
        End If
        ' The return value of Set_Data is not checked, and the time label below is updated even
        ' when the query failed.
        I = Set_Data(WWSQL1 & WWSQL2 & WWSQL3 & WWSQLNyuuKubun & WWSQLGainyu & WWSQLOrder)
        lbNow.Text = Date.Now
    End Sub
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim frmKaniP As frmKaniPass
        Dim I As Integer
        Dim WWUpdate As String
        Try
            '-------------------------------------------------
            '簡易パスワードの設定
            intFreeDay = 14             '試用日数
            strProductID1 = "HW4"      '製品ＩＤ１
            strProductID2 = "TYU"       '製品ＩＤ２
            intPassHoushiki = 1         '1:全部機能限定 2:一部のみ機能限定
            strMemberHP = "http://www.vendor.example/pass/member_orca_madoguti_syunyu.htm"
            frmKaniP = New frmKaniPass     '簡易パスワード入力
            frmKaniP.ShowInTaskbar = False
            frmKaniP.ShowDialog(Me)
            frmKaniP.Dispose()
            frmKaniP = Nothing
            WWUpdate = Get_CommandLine()
            ' When the command line contains "Debug55", intUserComplet and intDedbugMode are both
            ' set to 1 and the token is removed; whatever text remains is kept in
            ' strStartUpCommand.
            If WWUpdate.Length > 0 AndAlso WWUpdate.IndexOf("Debug55") >= 0 Then
                intUserComplet = 1
                intDedbugMode = 1
                WWUpdate = WWUpdate.Replace("Debug55", "").Trim
            End If
            strStartUpCommand = WWUpdate
            '----------------------------------
            If intUserComplet = -1 Then End     '使用停止中なので終了
            ' The program has already ended for -1, so only 0 reaches here and adds the trial
            ' marker to the title.
            If intUserComplet = 0 Then
                Me.Text = Me.Text + " - 試用中"
            End If
            ' Set_Grid has to run here, before any search, because Set_Data and the CSV export
            ' refer to its columns by index; the return values of these four calls are not
            ' checked.
            I = Get_Sys()
            I = Get_Format_Data()
            I = Set_Grid()
            I = Get_Sys_ORCA2()
            'マニュアルがない場合あり
            '最新版をダウンロードされて方もあります。
            'ダウンロードの場合最新のマニュアルのみダウンロード可能
            'マニュアルが存在しない場合はバージョンアップのお知らせのみ
            mnuHelpManual.Enabled = File.Exists(Get_AppPath2() & "\manual.pdf")

            ' The default search range is today from 00:00 up to the current minute.
            txtSDay1.Value = Date.Today
            txtSDay2.Value = Date.Today
            txtSTime1.Text = "00:00"
            txtSTime2.Text = Date.Now.ToString("HH:mm")
            lbNow.Text = ""
            ' With no saved address, the setting dialog (its default instance) opens first, before
            ' the connection string is built from the settings.
            If strORCAIPAddress.Length = 0 Then
                MessageBox.Show("ORCAの接続設定を行って下さい。", "初回起動", MessageBoxButtons.OK, MessageBoxIcon.Information)
                frmORCASetting2_2.ShowDialog(Me)
            End If
            strNpgsqlConnection = Create_Connection_Npgsql2()
            ' The connection and command are created and opened once here and kept in shared
            ' variables for the life of the form, not reopened per search.
            NpgsqlConn = New Npgsql.NpgsqlConnection(strNpgsqlConnection)
            NpgsqlCmd = New Npgsql.NpgsqlCommand
            NpgsqlConn.Open()
            ' The payment-method arrays are read from index 1 up to the returned count; a count of
            ' 0 leaves both combo boxes empty, and searches then add no payment-method filter.
            intORCANyukinCount = ORCA_Get_NyukinCD()
            For I = 1 To intORCANyukinCount
                cmbSKubun1.Items.Add(strORCANyukinCode(I) & "-" & strORCANyukinName(I))
                cmbSKubun2.Items.Add(strORCANyukinCode(I) & "-" & strORCANyukinName(I))
            Next
        Catch ex As Exception
            ' A connection failure is recognised by its Japanese message text and recorded in
            ' NpgsqlConnOpen. Any exception skips the remaining load steps, so an error before the
            ' combo loop leaves both boxes empty.
            If ex.Message.IndexOf("接続の確立に失敗") >= 0 Then
                MessageBox.Show("ORCAに接続できません。", "ORCA接続エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                NpgsqlConnOpen = False
            Else
                MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' 入金処理
    ''' </summary>
    Private Sub mnuDailyIn_Click(sender As System.Object, e As System.EventArgs) Handles mnuDailyIn.Click
        Dim frmNyu As frmNyukin
        frmNyu = New frmNyukin
        frmNyu.ShowInTaskbar = False
        frmNyu.ShowDialog(Me)
        frmNyu.Dispose()
        frmNyu = Nothing
    End Sub
    ''' <summary>
    ''' 出金処理
    ''' </summary>
    Private Sub mnuDailyOut_Click(sender As System.Object, e As System.EventArgs) Handles mnuDailyOut.Click
        Dim frmSyu As frmSyukin
        frmSyu = New frmSyukin
        frmSyu.ShowInTaskbar = False
        frmSyu.ShowDialog(Me)
        frmSyu.Dispose()
        frmSyu = Nothing
    End Sub
    Private Sub mnuFileEnd_Click(sender As System.Object, e As System.EventArgs) Handles mnuFileEnd.Click
        Me.Close()
    End Sub
    Private Sub mnuHelpAbout_Click(sender As System.Object, e As System.EventArgs) Handles mnuHelpAbout.Click
        Dim frmA2 As frmAbout2
        frmA2 = New frmAbout2
        frmA2.ShowInTaskbar = False
        frmA2.ShowDialog(Me)
        frmA2.Dispose()
        frmA2 = Nothing
    End Sub
    Private Sub mnuHelpManual_Click(sender As System.Object, e As System.EventArgs) Handles mnuHelpManual.Click
        ' Opens manual.pdf from the application folder through Open_Browser; the menu item was
        ' enabled at load only if that file existed then.
        Open_Browser(Get_AppPath2() + "\manual.pdf")
    End Sub
    Private Sub mnuHelpVerUp_Click(sender As System.Object, e As System.EventArgs) Handles mnuHelpVerup.Click
        Dim i As Integer = 0
        ' strUpdateURL is set right before Auto_Update is called; the returned value in i is not
        ' used.
        strUpdateURL = "http://www.vendor.example/update/ORCA_Madoguti_Syunyu.html"
        i = Auto_Update()

    End Sub
    ''' <summary>
    ''' オプション
    ''' </summary>
    Private Sub mnuToolOption_Click(sender As System.Object, e As System.EventArgs) Handles mnuToolOption.Click
        Dim frmO As frmOption
        frmO = New frmOption
        frmO.ShowInTaskbar = False
        frmO.ShowDialog(Me)
        frmO.Dispose()
        frmO = Nothing
    End Sub
    ''' <summary>
    ''' ORCA設定変更
    ''' </summary>
    Private Sub mnuToolORCA_Click(sender As System.Object, e As System.EventArgs) Handles mnuToolORCA.Click
        Dim frmORCA2 As frmORCASetting2_2
        ' Opens a new instance of the connection setting form, whereas frmMain_Load shows the
        ' form's default instance on first start.
        frmORCA2 = New frmORCASetting2_2
        frmORCA2.ShowInTaskbar = False
        frmORCA2.ShowDialog(Me)
        frmORCA2.Dispose()
        frmORCA2 = Nothing
    End Sub

    ''' <summary>
    ''' Runs the given SQL, rebuilds the grid from the shared NpgsqlDataRdr and returns 0 on
    ''' success. If an exception is caught, it returns the value last assigned:
    ''' Execute_QueryNpgSQL's result, or 0 when the failure came before that call.
    ''' </summary>
    Private Function Set_Data(ByVal strWWSQL As String) As Integer
        Dim WWSeikyuGaku As Integer             '請求額
        Dim WWNyuukinGaku As Integer            '入金額
        Dim WWMisyuuGaku As Integer             '未収額
        Dim WWJihi1 As Integer                  '自費１
        Dim WWTax1 As Integer                   '税１
        Dim J As Integer
        Dim WWSex As String
        Dim WWNyukinHoho As String
        Dim WWHokenIn, WWHokenOutIn, WWJihiTotal As Integer

        Dim I As Integer = 0
        Dim r As Integer = 0
        WWSeikyuGaku = 0
        WWNyuukinGaku = 0
        WWMisyuuGaku = 0
        WWJihi1 = 0
        WWTax1 = 0
        WWHokenIn = 0
        WWHokenOutIn = 0
        WWJihiTotal = 0
        Try
            Cursor.Current = Cursors.WaitCursor
            With dgvData
                ' The grid is hidden while rows are removed or added so it is not redrawn for each
                ' change.
                .Visible = False
                If .Rows.Count > 0 Then
                    ' Removing row 0 once per original row empties the grid; the For bound is
                    ' evaluated once at the start, so it stays fixed while Rows.Count shrinks.
                    For r = 1 To .Rows.Count
                        .Rows.RemoveAt(0)
                    Next
                End If
                .Visible = True
            End With
            Set_Data = Execute_QueryNpgSQL(strWWSQL, 1)
            ' Only a non-null reader with rows is walked; otherwise the grid stays empty and the
            ' caption shows 0 rows.
            If Not NpgsqlDataRdr Is Nothing AndAlso NpgsqlDataRdr.HasRows Then
                I = -1
                J = 0
                With dgvData
                    .Visible = False
                    ' Read advances the reader on each pass, and Application.DoEvents at zz lets
                    ' the window respond during long result sets.
                    Do Until NpgsqlDataRdr.Read = False
                        ' Records in state "8" with a billed amount of "0", and inpatient records
                        ' with a blank state, jump to zz, which only yields to the UI before the
                        ' next Read.
                        If NpgsqlDataRdr.Item("joutaikbn").ToString.Trim = "8" AndAlso NpgsqlDataRdr.Item("skymoney").ToString.Trim = "0" Then GoTo zz
                        If NpgsqlDataRdr.Item("joutaikbn").ToString.Trim = "" AndAlso NpgsqlDataRdr.Item("nyugaikbn").ToString = "1" Then GoTo zz
                        I = I + 1
                        .Rows.Add()
                        ' Any mode other than "0" masks the number, name and kana with
                        ' Convert_Tokumei using the given arguments.
                        If strTokumeiMode = "0" Then
                            .Rows(I).Cells(0).Value = NpgsqlDataRdr.Item("ptnum").ToString.Trim
                            .Rows(I).Cells(1).Value = NpgsqlDataRdr.Item("name").ToString.Trim
                            .Rows(I).Cells(2).Value = NpgsqlDataRdr.Item("kananame").ToString.Trim
                        Else
                            .Rows(I).Cells(0).Value = Convert_Tokumei(NpgsqlDataRdr.Item("ptnum").ToString.Trim, 3, "X")
                            .Rows(I).Cells(1).Value = Convert_Tokumei(NpgsqlDataRdr.Item("name").ToString.Trim, 1, "〇")
                            .Rows(I).Cells(2).Value = Convert_Tokumei(NpgsqlDataRdr.Item("kananame").ToString.Trim, 2, "◎")
                        End If
                        ' Sex code "2" gives female; any other value, including blank, gives male.
                        WWSex = "男"
                        If NpgsqlDataRdr.Item("sex").ToString = "2" Then WWSex = "女"
                        .Rows(I).Cells(3).Value = WWSex
                        ' Inpatient records (nyugaikbn "1") show the billing end date and a
                        ' "start～end" period; outpatient records show the start date and a blank
                        ' period.
                        If NpgsqlDataRdr.Item("nyugaikbn").ToString = "1" Then
                            .Rows(I).Cells(5).Value = "入院"
                            'Ver 1.3
                            .Rows(I).Cells(4).Value = Convert_ORCADate_Wareki2(NpgsqlDataRdr.Item("skyedymd").ToString.Trim)
                            .Rows(I).Cells(14).Value = Convert_ORCADate_Wareki2(NpgsqlDataRdr.Item("skystymd").ToString.Trim) & _
                                                       "～" & Convert_ORCADate_Wareki2(NpgsqlDataRdr.Item("skyedymd").ToString.Trim)
                        Else
                            .Rows(I).Cells(5).Value = "外来"
                            'Ver 1.3
                            .Rows(I).Cells(4).Value = Convert_ORCADate_Wareki2(NpgsqlDataRdr.Item("skystymd").ToString.Trim)
                            .Rows(I).Cells(14).Value = ""
                        End If
                        ' The insurance name is the alias HokenName from the SELECT, the main and
                        ' first public-expense system names joined together.
                        .Rows(I).Cells(6).Value = NpgsqlDataRdr.Item("hknnum").ToString.Trim
                        .Rows(I).Cells(7).Value = NpgsqlDataRdr.Item("hokenname").ToString.Trim
                        ' skymoney is converted to Integer implicitly; a null or non-numeric value
                        ' throws, and the Catch then ends the whole load.
                        WWSeikyuGaku = NpgsqlDataRdr.Item("skymoney")
                        .Rows(I).Cells(8).Value = WWSeikyuGaku
                        '================202.01=====================================
                        If NpgsqlDataRdr.Item("joutaikbn").ToString.Trim = "1" Then
                            ' The trimmed state code picks the label in column 9; a blank or
                            ' unknown code shows "請求額0". Later steps test this label text rather
                            ' than the code.
                            .Rows(I).Cells(9).Value = "請求入金"
                        ElseIf NpgsqlDataRdr.Item("joutaikbn").ToString.Trim = "2" Then
                            .Rows(I).Cells(9).Value = "入金"
                        ElseIf NpgsqlDataRdr.Item("joutaikbn").ToString.Trim = "3" Then
                            .Rows(I).Cells(9).Value = "再計算"
                        ElseIf NpgsqlDataRdr.Item("joutaikbn").ToString.Trim = "4" Then
                            .Rows(I).Cells(9).Value = "返金"
                        ElseIf NpgsqlDataRdr.Item("joutaikbn").ToString.Trim = "5" Then
                            .Rows(I).Cells(9).Value = "請求取消"
                        ElseIf NpgsqlDataRdr.Item("joutaikbn").ToString.Trim = "6" Then
                            .Rows(I).Cells(9).Value = "入金取消"
                        ElseIf NpgsqlDataRdr.Item("joutaikbn").ToString.Trim = "7" Then
                            .Rows(I).Cells(9).Value = "継続"
                        ElseIf NpgsqlDataRdr.Item("joutaikbn").ToString.Trim = "8" Then
                            .Rows(I).Cells(9).Value = "診療訂正"
                        ElseIf NpgsqlDataRdr.Item("joutaikbn").ToString.Trim = "9" Then
                            .Rows(I).Cells(9).Value = "入院請求"
                        Else
                            .Rows(I).Cells(9).Value = "請求額0"
                        End If
                        '======================================================
                        .Rows(I).Cells(10).Value = Convert_ORCADate_Wareki2(NpgsqlDataRdr.Item("dailykey").ToString.Substring(0, 8)) & " " & _
                                                   NpgsqlDataRdr.Item("dailykey").ToString.Substring(8, 2) & ":" & _
                                                   NpgsqlDataRdr.Item("dailykey").ToString.Substring(10, 2)
                        ' Payment method code "00" shows a blank cell.
                        WWNyukinHoho = NpgsqlDataRdr.Item("nyukin_hoho").ToString.Trim
                        ' The payment-time cell set above slices dailykey: characters 0-7 go
                        ' through Convert_ORCADate_Wareki2, and 8-9 and 10-11 become hour and
                        ' minute, so "0930" there gives "09:30"; a key shorter than 12 characters
                        ' throws.
                        If WWNyukinHoho = "00" Then
                            .Rows(I).Cells(11).Value = ""
                        Else
                            ' Any other code shows as "code-name", with the name looked up through
                            ' ORCA_Set_NyukinHoho.
                            .Rows(I).Cells(11).Value = WWNyukinHoho & "-" & ORCA_Set_NyukinHoho(WWNyukinHoho)
                        End If
                        ' nyuhen_money is the paid amount used both for the unpaid column and for
                        ' the insured and uninsured split at the end.
                        WWNyuukinGaku = NpgsqlDataRdr.Item("nyuhen_money")
                        .Rows(I).Cells(12).Value = WWNyuukinGaku
                        ' An inpatient record with nothing billed owes 0. Otherwise unpaid is
                        ' billed minus paid, e.g. 5000 - 3000 = 2000. For state "6" (compared here
                        ' without Trim) the billed cell is first set to 0, so a paid amount of
                        ' 3000 gives -3000.
                        If NpgsqlDataRdr.Item("nyugaikbn").ToString = "1" AndAlso WWSeikyuGaku = 0 Then
                            WWMisyuuGaku = 0
                            .Rows(I).Cells(13).Value = WWMisyuuGaku
                        Else
                            If NpgsqlDataRdr.Item("joutaikbn").ToString = "6" Then
                                WWSeikyuGaku = 0
                                .Rows(I).Cells(8).Value = WWSeikyuGaku
                                WWMisyuuGaku = WWSeikyuGaku - WWNyuukinGaku
                                .Rows(I).Cells(13).Value = WWMisyuuGaku
                            Else
                                WWMisyuuGaku = WWSeikyuGaku - WWNyuukinGaku
                                .Rows(I).Cells(13).Value = WWMisyuuGaku
                            End If
                        End If
                        ' For an inpatient "入金" row where the first nine characters of column 4
                        ' (the billing end date) and column 10 (the payment time) match, the
                        ' unpaid cell becomes the paid amount negated, e.g. 3000 gives -3000.
                        ' Either string being shorter than nine characters throws.
                        If .Rows(I).Cells(9).Value = "入金" AndAlso .Rows(I).Cells(5).Value = "入院" AndAlso _
                            .Rows(I).Cells(4).Value.Substring(0, 9) = .Rows(I).Cells(10).Value.Substring(0, 9) Then
                            .Rows(I).Cells(13).Value = WWNyuukinGaku * -1
                        End If
                        ' WWJihiTotal sums columns 15 to 25 (ten self-pay items plus the room
                        ' difference) for the split below; column 26 is not added to it.
                        WWJihiTotal = 0
                        ' Billing and payment states fill each self-pay column with the amount
                        ' plus its tax, e.g. jihi_1 1000 and jihi_1_tax 100 give 1100. "入金取消"
                        ' writes the same sums negated, and every other state writes 0 and leaves
                        ' the total at 0. Each value is converted to Integer, so a null throws.
                        If .Rows(I).Cells(9).Value = "請求入金" OrElse .Rows(I).Cells(9).Value = "入金" OrElse _
                           .Rows(I).Cells(9).Value = "入院請求" Then
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_1_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_1")
                            .Rows(I).Cells(15).Value = WWTax1 + WWJihi1
                            WWJihiTotal = WWJihiTotal + WWTax1 + WWJihi1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_2_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_2")
                            .Rows(I).Cells(16).Value = WWTax1 + WWJihi1
                            WWJihiTotal = WWJihiTotal + WWTax1 + WWJihi1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_3_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_3")
                            .Rows(I).Cells(17).Value = WWTax1 + WWJihi1
                            WWJihiTotal = WWJihiTotal + WWTax1 + WWJihi1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_4_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_4")
                            .Rows(I).Cells(18).Value = WWTax1 + WWJihi1
                            WWJihiTotal = WWJihiTotal + WWTax1 + WWJihi1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_5_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_5")
                            .Rows(I).Cells(19).Value = WWTax1 + WWJihi1
                            WWJihiTotal = WWJihiTotal + WWTax1 + WWJihi1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_6_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_6")
                            .Rows(I).Cells(20).Value = WWTax1 + WWJihi1
                            WWJihiTotal = WWJihiTotal + WWTax1 + WWJihi1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_7_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_7")
                            .Rows(I).Cells(21).Value = WWTax1 + WWJihi1
                            WWJihiTotal = WWJihiTotal + WWTax1 + WWJihi1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_8_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_8")
                            .Rows(I).Cells(22).Value = WWTax1 + WWJihi1
                            WWJihiTotal = WWJihiTotal + WWTax1 + WWJihi1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_9_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_9")
                            .Rows(I).Cells(23).Value = WWTax1 + WWJihi1
                            WWJihiTotal = WWJihiTotal + WWTax1 + WWJihi1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_10_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_10")
                            .Rows(I).Cells(24).Value = WWTax1 + WWJihi1
                            WWJihiTotal = WWJihiTotal + WWTax1 + WWJihi1
                            'Ver 1.4---------------------
                            WWTax1 = 0
                            WWJihi1 = 0
                            ' The room-difference fields come from the LEFT JOIN and are blank for
                            ' records without an inpatient row, so each is read only when its text
                            ' is non-empty and counts as 0 otherwise.
                            If NpgsqlDataRdr.Item("rmsagaku_tax_sai").ToString.Trim.Length > 0 Then
                                WWTax1 = NpgsqlDataRdr.Item("rmsagaku_tax_sai")
                            End If
                            If NpgsqlDataRdr.Item("rmsagaku").ToString.Trim.Length > 0 Then
                                WWJihi1 = NpgsqlDataRdr.Item("rmsagaku")
                            End If
                            .Rows(I).Cells(25).Value = WWTax1 + WWJihi1
                            WWJihiTotal = WWJihiTotal + WWTax1 + WWJihi1
                            'Ver 1.4---------------------
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_tax")
                            .Rows(I).Cells(26).Value = WWTax1 + WWJihi1
                        ElseIf .Rows(I).Cells(9).Value = "入金取消" Then
                            WWTax1 = NpgsqlDataRdr.Item("jihi_1_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_1")
                            .Rows(I).Cells(15).Value = (WWTax1 + WWJihi1) * -1
                            WWJihiTotal = WWJihiTotal + (WWTax1 + WWJihi1) * -1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_2_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_2")
                            .Rows(I).Cells(16).Value = (WWTax1 + WWJihi1) * -1
                            WWJihiTotal = WWJihiTotal + (WWTax1 + WWJihi1) * -1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_3_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_3")
                            .Rows(I).Cells(17).Value = (WWTax1 + WWJihi1) * -1
                            WWJihiTotal = WWJihiTotal + (WWTax1 + WWJihi1) * -1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_4_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_4")
                            .Rows(I).Cells(18).Value = (WWTax1 + WWJihi1) * -1
                            WWJihiTotal = WWJihiTotal + (WWTax1 + WWJihi1) * -1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_5_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_5")
                            .Rows(I).Cells(19).Value = (WWTax1 + WWJihi1) * -1
                            WWJihiTotal = WWJihiTotal + (WWTax1 + WWJihi1) * -1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_6_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_6")
                            .Rows(I).Cells(20).Value = (WWTax1 + WWJihi1) * -1
                            WWJihiTotal = WWJihiTotal + (WWTax1 + WWJihi1) * -1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_7_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_7")
                            .Rows(I).Cells(21).Value = (WWTax1 + WWJihi1) * -1
                            WWJihiTotal = WWJihiTotal + (WWTax1 + WWJihi1) * -1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_8_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_8")
                            .Rows(I).Cells(22).Value = (WWTax1 + WWJihi1) * -1
                            WWJihiTotal = WWJihiTotal + (WWTax1 + WWJihi1) * -1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_9_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_9")
                            .Rows(I).Cells(23).Value = (WWTax1 + WWJihi1) * -1
                            WWJihiTotal = WWJihiTotal + (WWTax1 + WWJihi1) * -1
                            'Ver 1.4---------------------
                            WWTax1 = NpgsqlDataRdr.Item("jihi_10_tax")
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_10")
                            .Rows(I).Cells(24).Value = (WWTax1 + WWJihi1) * -1
                            WWJihiTotal = WWJihiTotal + (WWTax1 + WWJihi1) * -1
                            'Ver 1.4---------------------
                            WWTax1 = 0
                            WWJihi1 = 0
                            If NpgsqlDataRdr.Item("rmsagaku_tax_sai").ToString.Trim.Length > 0 Then
                                WWTax1 = NpgsqlDataRdr.Item("rmsagaku_tax_sai")
                            End If
                            If NpgsqlDataRdr.Item("rmsagaku").ToString.Trim.Length > 0 Then
                                WWJihi1 = NpgsqlDataRdr.Item("rmsagaku")
                            End If
                            .Rows(I).Cells(25).Value = (WWTax1 + WWJihi1) * -1
                            WWJihiTotal = WWJihiTotal + (WWTax1 + WWJihi1) * -1
                            'Ver 1.4---------------------
                            WWJihi1 = NpgsqlDataRdr.Item("jihi_tax")
                            .Rows(I).Cells(26).Value = (WWTax1 + WWJihi1) * -1
                        Else
                            .Rows(I).Cells(15).Value = 0
                            .Rows(I).Cells(16).Value = 0
                            .Rows(I).Cells(17).Value = 0
                            .Rows(I).Cells(18).Value = 0
                            .Rows(I).Cells(19).Value = 0
                            .Rows(I).Cells(20).Value = 0
                            .Rows(I).Cells(21).Value = 0
                            .Rows(I).Cells(22).Value = 0
                            .Rows(I).Cells(23).Value = 0
                            .Rows(I).Cells(24).Value = 0
                            .Rows(I).Cells(25).Value = 0
                            .Rows(I).Cells(26).Value = 0
                        End If


                        ' The paid amount is split into column 27 (保険入金, from WWHokenOutIn) and
                        ' column 28 (保険外入金, from WWHokenIn); a zero payment leaves both at 0.
                        WWHokenOutIn = 0
                        WWHokenIn = 0
                        If WWNyuukinGaku <> 0 Then
                            ' With a positive self-pay total T, a payment above T puts T in 28 and
                            ' the rest in 27 (5000 with T 1100 gives 28 = 1100, 27 = 3900). A
                            ' refund larger than T puts -T in 28 and the rest in 27 (-5000 gives
                            ' 28 = -1100, 27 = -3900). Any other payment goes wholly to 28, e.g.
                            ' 800 or -500, with 27 = 0.
                            If WWJihiTotal > 0 Then
                                If WWNyuukinGaku > WWJihiTotal Then
                                    WWHokenIn = WWJihiTotal
                                    WWHokenOutIn = WWNyuukinGaku - WWJihiTotal
                                ElseIf WWNyuukinGaku < 0 Then
                                    If (WWNyuukinGaku * -1) > WWJihiTotal Then
                                        WWHokenIn = WWJihiTotal * -1
                                        WWHokenOutIn = WWNyuukinGaku - WWHokenIn
                                    Else
                                        WWHokenIn = WWNyuukinGaku
                                        WWHokenOutIn = 0
                                    End If
                                Else
                                    WWHokenIn = WWNyuukinGaku
                                    WWHokenOutIn = 0
                                End If

                            Else
                                ' With no positive self-pay total, insurance number "980" sends
                                ' the whole payment to column 28 and any other number sends it to
                                ' column 27.
                                If .Rows(I).Cells(6).Value = "980" Then
                                    'Ver1.4変更
                                    WWHokenOutIn = 0
                                    WWHokenIn = WWNyuukinGaku
                                Else
                                    WWHokenOutIn = WWNyuukinGaku
                                    WWHokenIn = 0
                                End If
                            End If
                        End If

                        .Rows(I).Cells(27).Value = WWHokenOutIn
                        .Rows(I).Cells(28).Value = WWHokenIn
                        ' Skipped records jump past this line to zz, so J counts only the rows
                        ' actually added.
                        J = J + 1
zz:                     Application.DoEvents()
                    Loop
                    .Visible = True
                End With
                ' The reader is closed inside this branch once every record has been read.
                NpgsqlDataRdr.Close()
            End If
            ' The caption shows J, the number of grid rows added, not the number of records the
            ' query returned.
            GroupBox2.Text = "検索結果  " + J.ToString + "件"
            Set_Data = 0
        Catch ex As Exception
            ' On error the grid is shown again with whatever rows were added before the failure,
            ' and the message is displayed.
            dgvData.Visible = True
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        Cursor.Current = Cursors.Default
    End Function
    ''' <summary>
    ''' Adds the 29 grid columns in a fixed order whose indexes Set_Data and cmdOut_Click depend on:
    ''' 0-3 patient, 4-7 date, type and insurance, 8 billed, 9 state, 10 payment time, 11 method, 12
    ''' paid, 13 unpaid, 14 period, 15-24 self-pay items, 25 room difference, 26 tax, 27-28 insured
    ''' and uninsured payment. Returns 0, or -1 after showing an error; a second call would append
    ''' the columns again.
    ''' </summary>
    Private Function Set_Grid() As Integer
        Dim I As Integer
        Set_Grid = 0

        Cursor.Current = Cursors.WaitCursor
        Try
            With dgvData
                .Visible = False
                .RowHeadersWidth = 24
                .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' Each column is added with a name and header text, then its header is set again
                ' by index, and that second value is what shows, e.g. column 3 shows "性" rather
                ' than "性別".
                .Columns.Add("column1", "患者番号")
                .Columns(0).HeaderText = "患者番号"
                .Columns(0).Width = 75
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns.Add("column2", "氏名")
                .Columns(1).HeaderText = "氏名"
                .Columns(1).Width = 110
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns.Add("column3", "フリガナ")
                .Columns(2).HeaderText = "フリガナ"
                .Columns(2).Width = 110
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns.Add("column4", "性別")
                .Columns(3).HeaderText = "性"
                .Columns(3).Width = 30
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns.Add("column5", "発生日")
                .Columns(4).HeaderText = "発生日"
                .Columns(4).Width = 85
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns.Add("column6", "区分")
                .Columns(5).HeaderText = "区分"
                .Columns(5).Width = 50
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns.Add("column7", "保険区分")
                .Columns(6).HeaderText = "保区分"
                .Columns(6).Width = 60
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns.Add("column8", "保険名")
                .Columns(7).HeaderText = "保険名"
                .Columns(7).Width = 100
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns.Add("column9", "請求額")
                .Columns(8).HeaderText = "請求額"
                .Columns(8).Width = 80
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns.Add("column10", "状態")
                .Columns(9).HeaderText = "状態"
                .Columns(9).Width = 60
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
                .Columns.Add("column11", "入金日")
                .Columns(10).HeaderText = "入金日"
                .Columns(10).Width = 125
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
                .Columns.Add("column12", "入金方法")
                .Columns(11).HeaderText = "入金方法"
                .Columns(11).Width = 85
                .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns.Add("column13", "入金額")
                .Columns(12).HeaderText = "入金額"
                .Columns(12).Width = 80
                .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns.Add("column14", "未収金")
                .Columns(13).HeaderText = "未収金"
                .Columns(13).Width = 80
                .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                '前回分追加：Ver1.1
                .Columns.Add("column15", "請求期間")
                .Columns(14).HeaderText = "請求期間"
                .Columns(14).Width = 180
                .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
                .Columns.Add("column16", "自費1")
                .Columns(15).HeaderText = "自費1"
                .Columns(15).Width = 80
                .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns.Add("column17", "自費2")
                .Columns(16).HeaderText = "自費2"
                .Columns(16).Width = 80
                .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns.Add("column18", "自費3")
                .Columns(17).HeaderText = "自費3"
                .Columns(17).Width = 80
                .Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns.Add("column19", "自費4")
                .Columns(18).HeaderText = "自費4"
                .Columns(18).Width = 80
                .Columns(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns.Add("column20", "自費5")
                .Columns(19).HeaderText = "自費5"
                .Columns(19).Width = 80
                .Columns(19).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns.Add("column21", "自費6")
                .Columns(20).HeaderText = "自費6"
                .Columns(20).Width = 80
                .Columns(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns.Add("column22", "自費7")
                .Columns(21).HeaderText = "自費7"
                .Columns(21).Width = 80
                .Columns(21).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns.Add("column23", "自費8")
                .Columns(22).HeaderText = "自費8"
                .Columns(22).Width = 80
                .Columns(22).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns.Add("column24", "自費9")
                .Columns(23).HeaderText = "自費9"
                .Columns(23).Width = 80
                .Columns(23).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns.Add("column25", "自費10")
                .Columns(24).HeaderText = "自費10"
                .Columns(24).Width = 80
                .Columns(24).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                '前回分追加：Ver1.1
                .Columns.Add("column26", "室料差額")
                .Columns(25).HeaderText = "室料差額"
                .Columns(25).Width = 80
                .Columns(25).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns.Add("column27", "消費税")
                .Columns(26).HeaderText = "消費税"
                .Columns(26).Width = 80
                .Columns(26).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns.Add("column28", "保険入金")
                .Columns(27).HeaderText = "保険入金"
                .Columns(27).Width = 80
                .Columns(27).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns.Add("column29", "保険外入金")
                .Columns(28).HeaderText = "保険外入金"
                .Columns(28).Width = 90
                .Columns(28).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                ' Freezing column 1 also freezes column 0 to its left, so the patient number and
                ' name stay in view while the money columns scroll.
                .Columns(1).Frozen = True
                .Columns(1).DividerWidth = 1
                ' Money columns show thousands separators; cmdOut_Click switches these same
                ' columns to "###0" only while it exports.
                dgvData.Columns(8).DefaultCellStyle.Format = "#,##0"    '請求額
                dgvData.Columns(12).DefaultCellStyle.Format = "#,##0"   '入金額
                dgvData.Columns(13).DefaultCellStyle.Format = "#,##0"   '未収金
                For I = 15 To 28
                    dgvData.Columns(I).DefaultCellStyle.Format = "#,##0"
                Next
            End With
            ' Sorting is turned off on every column so the rows keep the ORDER BY chosen in
            ' cmdSearch_Click.
            For Each c As DataGridViewColumn In dgvData.Columns
                c.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            dgvData.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            dgvData.Visible = True
            Set_Grid = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Set_Grid = -1
        End Try
    End Function
End Class
