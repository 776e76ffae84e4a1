''' <summary>
''' 簡易パスワード・起動引数・バージョンアップ確認の共通変数と関数。
''' 値は frmMain_Load で設定され、frmKaniPass が intUserComplet を決める。
''' </summary>
Module basKaniPass
    ''' <summary>
    ''' Starts at -1, so the program reads as stopped until frmKaniPass_Load decides the value.
    ''' </summary>
    Public intUserComplet As Integer = -1       '-1:使用停止中 0:試用中 1:登録済み
    Public intDedbugMode As Integer = 0         '1:デバッグモード
    Public strStartUpCommand As String = ""     '起動時のコマンドライン
    Public strUpdateURL As String = ""          'バージョンアップ確認のページ
    Public intFreeDay As Integer = 0            '試用日数
    Public strProductID1 As String = ""         '製品ＩＤ１
    Public strProductID2 As String = ""         '製品ＩＤ２
    ''' <summary>
    ''' Read by frmKaniPass when the trial has ended: 1 gives -1, and any other value keeps 0.
    ''' </summary>
    Public intPassHoushiki As Integer = 1       '1:全部機能限定 2:一部のみ機能限定
    Public strMemberHP As String = ""           '会員ページ（パスワードの取得）

    ''' <summary>
    ''' プログラム名の後ろのコマンドライン（引数を空白でつないだもの）
    ''' </summary>
    Public Function Get_CommandLine() As String
        ' Element 0 is the program itself. "app.exe /a b" gives "/a b". Quotes around arguments
        ' that contain spaces are not restored when joining.
        Dim strWArgs() As String = Environment.GetCommandLineArgs()
        If strWArgs.Length <= 1 Then Return ""
        Return String.Join(" ", strWArgs, 1, strWArgs.Length - 1)
    End Function

    ''' <summary>
    ''' URL（またはファイル）を既定のアプリケーションで開く。開けないときは例外になる
    ''' </summary>
    Public Function Open_Browser(ByVal strWURL As String) As Integer
        Try
            ' Only Win32Exception is caught. Any other exception, or a failure of xdg-open itself,
            ' propagates to the caller, which is why Auto_Update and the member link wrap this
            ' call in Try.
            System.Diagnostics.Process.Start(strWURL)
        Catch ex As System.ComponentModel.Win32Exception
            'Mono（Linux）では URL・ファイルを直接開けないため xdg-open に渡す（ファイルは区切りを直す）
            If System.IO.File.Exists(strWURL) Then strWURL = strWURL.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
            System.Diagnostics.Process.Start("xdg-open", """" & strWURL & """")
        End Try
        ' Returns 0 whenever a start was attempted; failure is reported only by an exception.
        Return 0
    End Function

    ''' <summary>
    ''' バージョンアップ確認：strUpdateURL を既定のブラウザで開く。正常:0 エラー:-1
    ''' </summary>
    Public Function Auto_Update() As Integer
        Try
            Return Open_Browser(strUpdateURL)
        Catch ex As Exception
            MessageBox.Show("バージョンアップ確認のページを開けません。" & vbCrLf & strUpdateURL & vbCrLf & ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        End Try
    End Function
End Module
