''' <summary>
''' ORCA（PostgreSQL）接続：接続設定の読書き、接続文字列、SQL実行、入金方法マスタ、匿名表示
''' </summary>
Module basORCA

    ''' <summary>
    ''' Shared by Execute_QueryNpgSQL and ORCA_Get_NyukinCD. Both use it as is, without opening it.
    ''' </summary>
    Public NpgsqlConn As Npgsql.NpgsqlConnection                   '接続
    ''' <summary>
    ''' Must already be created before Execute_QueryNpgSQL, which reuses this one command for every
    ''' statement.
    ''' </summary>
    Public NpgsqlCmd As Npgsql.NpgsqlCommand                        'コマンド
    ''' <summary>
    ''' Holds the reader of the latest search until the next Execute_QueryNpgSQL call closes it.
    ''' Npgsql allows one open reader per connection, so leaving it open blocks other queries on
    ''' NpgsqlConn.
    ''' </summary>
    Public NpgsqlDataRdr As Npgsql.NpgsqlDataReader                 '検索結果
    Public strNpgsqlConnection As String                            '接続文字列
    Public NpgsqlConnOpen As Boolean                                '接続状態

    'ORCA接続設定（INI の [ORCA]）
    Public strORCAIPAddress As String = ""                          'アドレス
    ''' <summary>
    ''' These defaults are the same fallbacks that Get_Sys_ORCA2 passes when a key is missing.
    ''' </summary>
    Public strORCAPort As String = "5432"                           'ポート
    Public strORCADBName As String = "orca"                         'データベース名
    Public strORCAUser As String = "orca"                           'ユーザー
    Public strORCAPassword As String = ""                           'パスワード

    '入金方法（1 から intORCANyukinCount まで）
    Public intORCANyukinCount As Integer = 0
    ''' <summary>
    ''' Entries are used from index 1 and index 0 is unused. The arrays start with that single
    ''' unused slot.
    ''' </summary>
    Public strORCANyukinCode() As String = New String(0) {}
    Public strORCANyukinName() As String = New String(0) {}

    'INI ファイルのパス（Get_Sys と同じ）
    Public Function Get_IniPath() As String
        ' StartupPath is the exe folder. The result is, for example, "C:\App\Foo.ini", the same
        ' file the password form uses.
        Dim strPath As String = System.Windows.Forms.Application.StartupPath
        If strPath.EndsWith("\") = False Then strPath = strPath & "\"
        Return strPath & Get_AppExeName2() & ".ini"
    End Function

    'ORCA接続設定取得
    Public Function Get_Sys_ORCA2() As Integer
        ' One buffer is reused for every key, and each read replaces its contents. A capacity of
        ' 256 limits values to 255 characters.
        Dim wc As System.Text.StringBuilder = New System.Text.StringBuilder
        Dim rc As Integer
        Dim strPath As String = Get_IniPath()

        wc.Capacity = 256
        ' The return counts are ignored. A missing key or file yields the default passed here, and
        ' the function always returns 0.
        rc = GetPrivateProfileString("ORCA", "IPAddress", "", wc, wc.Capacity, strPath)
        strORCAIPAddress = wc.ToString()
        rc = GetPrivateProfileString("ORCA", "Port", "5432", wc, wc.Capacity, strPath)
        strORCAPort = wc.ToString()
        rc = GetPrivateProfileString("ORCA", "DBName", "orca", wc, wc.Capacity, strPath)
        strORCADBName = wc.ToString()
        rc = GetPrivateProfileString("ORCA", "User", "orca", wc, wc.Capacity, strPath)
        strORCAUser = wc.ToString()
        rc = GetPrivateProfileString("ORCA", "Password", "", wc, wc.Capacity, strPath)
        strORCAPassword = wc.ToString()
        Return 0
    End Function

    'ORCA接続設定更新
    Public Function Put_Sys_ORCA2() As Integer
        Dim rc As Integer
        Dim strPath As String = Get_IniPath()

        ' Write results are ignored, so 0 is returned even when the INI could not be written.
        rc = WritePrivateProfileString("ORCA", "IPAddress", strORCAIPAddress, strPath)
        rc = WritePrivateProfileString("ORCA", "Port", strORCAPort, strPath)
        rc = WritePrivateProfileString("ORCA", "DBName", strORCADBName, strPath)
        rc = WritePrivateProfileString("ORCA", "User", strORCAUser, strPath)
        rc = WritePrivateProfileString("ORCA", "Password", strORCAPassword, strPath)
        Return 0
    End Function

    '接続文字列作成
    Public Function Create_Connection_Npgsql2() As String
        Dim sb As New Npgsql.NpgsqlConnectionStringBuilder
        sb.Host = strORCAIPAddress
        ' Val reads leading digits: "5432" gives 5432, "54a" gives 54, and "" or "abc" gives 0.
        sb.Port = CInt(Val(strORCAPort))
        sb.Database = strORCADBName
        sb.Username = strORCAUser
        sb.Password = strORCAPassword
        ' The builder quotes values where needed, so a password containing ";" or "=" stays a
        ' single value.
        Return sb.ConnectionString
    End Function

    'SQL実行 intWMode 1:検索（結果は NpgsqlDataRdr） それ以外:更新。正常:0 異常:-1
    Public Function Execute_QueryNpgSQL(ByVal strWSQL As String, ByVal intWMode As Integer) As Integer
        Try
            '前回の検索結果が開いたままなら閉じる
            If Not NpgsqlDataRdr Is Nothing AndAlso Not NpgsqlDataRdr.IsClosed Then NpgsqlDataRdr.Close()
            NpgsqlDataRdr = Nothing
            ' The command is pointed at NpgsqlConn on every call, so replacing the connection
            ' takes effect on the next statement.
            NpgsqlCmd.Connection = NpgsqlConn
            NpgsqlCmd.CommandText = strWSQL
            If intWMode = 1 Then
                ' The reader is left open for the caller to Read; the next call closes it.
                NpgsqlDataRdr = NpgsqlCmd.ExecuteReader()
            Else
                ' The affected-row count is discarded.
                NpgsqlCmd.ExecuteNonQuery()
            End If
            Return 0
        Catch ex As Exception
            ' Every failure, including a command or connection that is Nothing, shows a message
            ' and returns -1.
            MessageBox.Show(ex.Message, "SQLエラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return -1
        End Try
    End Function

    '入金方法マスタ取得（管理コード 1041）。戻り値は件数、異常時 -1
    Public Function ORCA_Get_NyukinCD() As Integer
        Dim intWCount As Integer = 0
        Try
            ' The code is passed as a parameter, not concatenated. Ordering by kbncd keeps the
            ' arrays sorted by code.
            Using cmd As New Npgsql.NpgsqlCommand("SELECT kbncd, kanritbl FROM tbl_syskanri WHERE kanricd = @kanricd ORDER BY kbncd", NpgsqlConn)
                cmd.Parameters.AddWithValue("kanricd", "1041")
                Using rdr As Npgsql.NpgsqlDataReader = cmd.ExecuteReader()
                    Do While rdr.Read()
                        intWCount = intWCount + 1
                        ' The arrays grow by one slot per row and keep index 0 unused, so 3 rows
                        ' give arrays of length 4 with entries at 1 to 3.
                        ReDim Preserve strORCANyukinCode(intWCount)
                        ReDim Preserve strORCANyukinName(intWCount)
                        strORCANyukinCode(intWCount) = rdr.Item("kbncd").ToString.Trim
                        strORCANyukinName(intWCount) = rdr.Item("kanritbl").ToString.Trim
                    Loop
                End Using
            End Using
            ' The count is set only after all rows are read. On an exception it keeps its previous
            ' value.
            intORCANyukinCount = intWCount
            Return intWCount
        Catch ex As Exception
            MessageBox.Show(ex.Message, "入金方法取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return -1
        End Try
    End Function

    '入金方法コードの名称（取得済みマスタから）。見つからなければ ""
    Public Function ORCA_Set_NyukinHoho(ByVal strWCode As String) As String
        Dim i As Integer
        ' Linear search over entries 1 to the count against the trimmed codes. With a count of 0
        ' the loop is skipped and "" is returned.
        For i = 1 To intORCANyukinCount
            If strORCANyukinCode(i) = strWCode Then Return strORCANyukinName(i)
        Next
        Return ""
    End Function

    '匿名表示 intWKind 1:氏名 2:カナ氏名（先頭1文字を残す） 3:患者番号（全桁）。空白はそのまま
    Public Function Convert_Tokumei(ByVal strWText As String, ByVal intWKind As Integer, ByVal strWMask As String) As String
        Dim sb As New System.Text.StringBuilder
        Dim i As Integer
        ' Each masked character is replaced by the whole mask string. Kind 1, "山田 太郎" with "○"
        ' gives "山○ ○○". Kind 3, "12345" with "*" gives "*****". Nothing as the text throws.
        For i = 0 To strWText.Length - 1
            If (intWKind <> 3 AndAlso i = 0) OrElse Char.IsWhiteSpace(strWText(i)) Then
                sb.Append(strWText(i))
            Else
                sb.Append(strWMask)
            End If
        Next
        Return sb.ToString
    End Function

End Module
