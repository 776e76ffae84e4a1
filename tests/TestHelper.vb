''' <summary>
''' テスト用の補助：INI・テストデータの準備、起動（frmMain 既定インスタンス）、
''' 開いたダイアログ・メッセージボックスの自動操作
''' </summary>
Public Module TestHelper

    'テストデータの日付（2020/02/03 = R02.02.03）
    Public Const TestDay As String = "20200203"

    'Get_Sys と同じ INI のパス
    Public Function IniPath() As String
        ' Adds a trailing backslash only when the startup path lacks one, then appends the
        ' executable name and .ini.
        Dim strPath As String = Application.StartupPath
        If strPath.EndsWith("\") = False Then strPath = strPath & "\"
        Return strPath & Get_AppExeName2() & ".ini"
    End Function

    '接続設定だけの INI を書く（試用開始日などは消える）
    Public Sub ResetIni()
        ' The port comes from ORCA_PGPORT, else 5432, matching SeedDatabase. The text is ASCII
        ' only, so it reads the same as the Shift-JIS lines AppendIni adds.
        Dim strPort As String = If(Environment.GetEnvironmentVariable("ORCA_PGPORT"), "5432")
        IO.File.WriteAllText(IniPath(), "[ORCA]" & vbCrLf & "IPAddress=127.0.0.1" & vbCrLf & "Port=" & strPort & vbCrLf & _
                             "DBName=orca" & vbCrLf & "User=orca" & vbCrLf & "Password=orca" & vbCrLf)
    End Sub

    'INI に追記（Shift-JIS）
    Public Sub AppendIni(ByVal strText As String)
        ' Japanese values such as 両替 are written as Shift-JIS bytes.
        IO.File.AppendAllText(IniPath(), strText, Text.Encoding.GetEncoding("Shift-JIS"))
    End Sub

    'テスト用の患者・入金データ（ptid 901～）を入れ直す。strExtra は続けて実行する SQL
    Public Sub SeedDatabase(Optional ByVal strExtra As String = "")
        ' Rows with ptid 900 or more are deleted from six tables, then patients 901 to 905 are
        ' inserted. dailykey is the date, HHmm and a three-digit number, so 202002030930001 is
        ' 09:30 on the test day.
        Dim strPort As String = If(Environment.GetEnvironmentVariable("ORCA_PGPORT"), "5432")
        Using cn As New Npgsql.NpgsqlConnection("Host=127.0.0.1;Port=" & strPort & ";Database=orca;Username=orca;Password=orca")
            cn.Open()
            Dim d As String = TestDay
            Dim sql As String = _
                "DELETE FROM tbl_ptnum WHERE ptid>=900; DELETE FROM tbl_ptinf WHERE ptid>=900; DELETE FROM tbl_hkncombi WHERE ptid>=900;" & _
                "DELETE FROM tbl_syunou_main WHERE ptid>=900; DELETE FROM tbl_syunou_nyuin WHERE ptid>=900; DELETE FROM tbl_syumei WHERE ptid>=900;" & _
                "INSERT INTO tbl_ptnum VALUES (1,901,'00901'),(1,902,'00902'),(1,903,'00903'),(1,904,'00904'),(1,905,'00905');" & _
                "INSERT INTO tbl_ptinf VALUES (1,901,'ヤマダ タロウ','山田 太郎','1','19600101'),(1,902,'スズキ ハナコ','鈴木 花子','2','19700202')," & _
                " (1,903,'アベ イチロウ','安部 一郎','1','19500303'),(1,904,'イトウ','伊藤','1','19800101'),(1,905,'ウエノ','上野','2','19800101');" & _
                "INSERT INTO tbl_hkncombi (hospnum,ptid,hkncombinum,hknid,koh1id,hknnum,syu_tanseidoname) VALUES" & _
                " (1,901,1,1,0,'001','協会'),(1,902,1,1,0,'060','国保'),(1,903,1,1,0,'980','自費'),(1,904,1,1,0,'001','協会'),(1,905,1,1,0,'001','協会');" & _
                "INSERT INTO tbl_syunou_main (hospnum,ptid,nyugaikbn,denpnum,hkncombinum,skystymd,skyedymd,jihi_1,jihi_1_tax,jihi_2,jihi_tax) VALUES" & _
                " (1,901,'2',1,'0001','" & d & "','" & d & "',1000,100,0,100),(1,902,'2',2,'0001','" & d & "','" & d & "',0,0,500,0)," & _
                " (1,903,'1',3,'0001','20200201','" & d & "',0,0,0,0),(1,904,'2',4,'0001','20200204','20200204',0,0,0,0),(1,905,'2',5,'0001','" & d & "','" & d & "',0,0,0,0);" & _
                "INSERT INTO tbl_syunou_nyuin VALUES (1,903,'1',3,5000,500);" & _
                "INSERT INTO tbl_syumei (hospnum,ptid,nyugaikbn,denpnum,denpedanum,dailykey,nyukin_hoho,joutaikbn,skymoney,nyuhen_money) VALUES" & _
                " (1,901,'2',1,1,'" & d & "0930001','01','1',5000,4000),(1,902,'2',2,1,'" & d & "1015001','02','6',3000,3000)," & _
                " (1,903,'1',3,1,'" & d & "0005001','01','2',20000,20000),(1,904,'2',4,1,'202002040930001','01','1',1000,1000)," & _
                " (1,905,'2',5,1,'" & d & "1100001','01','3',1000,1000);" & strExtra
            ' The whole batch, strExtra included, runs as one command on one connection.
            Using cmd As New Npgsql.NpgsqlCommand(sql, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' プログラムの起動（frmMain 既定インスタンスの表示）。試用ダイアログは「続行」で閉じる
    ''' </summary>
    Public Function StartMain(Optional ByVal watcher As DialogWatcher = Nothing) As frmMain
        ' A watcher made here lives only through Show and one message pump, long enough to press
        ' OK on the trial dialog. A caller's watcher is left running for the caller to dispose.
        Dim w As DialogWatcher = If(watcher, New DialogWatcher)
        ' The My.Forms default instance, the same one CloseMain resets and the Madoguti tests
        ' read.
        Dim f As frmMain = ORCA_Madoguti_Syunyu.My.MyProject.Forms.frmMain
        f.Show()
        Application.DoEvents()
        If watcher Is Nothing Then w.Dispose()
        Return f
    End Function

    '検索条件を入れて検索
    Public Sub Search(ByVal f As frmMain, Optional ByVal strGainyu As String = "", Optional ByVal bolName As Boolean = False)
        ' Both dates are the test day, with a full-day time range. An empty strGainyu applies no
        ' outpatient/inpatient filter, and both sort options are set explicitly.
        f.txtSDay1.Value = Date.ParseExact(TestDay, "yyyyMMdd", Nothing)
        f.txtSDay2.Value = f.txtSDay1.Value
        f.txtSTime1.Text = "00:00"
        f.txtSTime2.Text = "23:59"
        f.cmbGainyu.Text = strGainyu
        f.optSort2.Checked = bolName
        f.optSort1.Checked = Not bolName
        f.cmdSearch.PerformClick()
    End Sub

    '終了（既定インスタンスを閉じる）
    Public Sub CloseMain()
        If ORCA_Madoguti_Syunyu.My.MyProject.Forms.frmMain IsNot Nothing Then
            ORCA_Madoguti_Syunyu.My.MyProject.Forms.frmMain.Close()
            ' Setting the property to Nothing makes the next access to My.Forms.frmMain create a
            ' new instance.
            ORCA_Madoguti_Syunyu.My.MyProject.Forms.frmMain = Nothing
        End If
        ' Pumps messages so the close is processed before the next test.
        Application.DoEvents()
    End Sub

End Module

''' <summary>
''' モーダルで開いたフォームをタイマーで見つけて操作する。メッセージボックスは見出しと本文を記録して閉じる。
''' それ以外のフォームは Handler に渡し（既定は試用ダイアログの「続行」）、Handler が True を返したら済みとする
''' </summary>
Public Class DialogWatcher
    Implements IDisposable

    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, so it keeps running inside modal message loops
    ''' while test code waits in PerformClick.
    ''' </summary>
    Private WithEvents tmrWatch As New Timer With {.Interval = 50}
    ''' <summary>
    ''' Holds the forms open at construction and the forms already handled; neither is touched
    ''' again, so windows open beforehand are left alone.
    ''' </summary>
    Private ReadOnly setDone As New HashSet(Of Form)
    Public ReadOnly Messages As New List(Of String)
    Public Handler As Func(Of Form, Boolean)

    Public Sub New(Optional ByVal h As Func(Of Form, Boolean) = Nothing)
        Handler = h
        For Each f As Form In Application.OpenForms
            setDone.Add(f)
        Next
        tmrWatch.Start()
    End Sub

    Private Sub tmrWatch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrWatch.Tick
        ' Copied to a list because closing a form changes OpenForms during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If setDone.Contains(f) OrElse Not f.Visible Then Continue For
            ' Message boxes are recognised by type name. The body is read from the private
            ' msgbox_text field and is empty if that field is absent.
            If f.GetType.Name = "MessageBoxForm" Then
                Dim fi = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(f.Text & ":" & If(fi Is Nothing, "", CStr(fi.GetValue(f))))
                setDone.Add(f)
                f.Close()
            ElseIf TypeOf f Is frmKaniPass AndAlso (Handler Is Nothing OrElse Not Handler(f)) Then
                setDone.Add(f)
                CType(f, frmKaniPass).cmdOK.PerformClick()
            ElseIf Handler IsNot Nothing AndAlso Not TypeOf f Is frmKaniPass AndAlso Handler(f) Then
                setDone.Add(f)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmrWatch.Stop()
        tmrWatch.Dispose()
    End Sub
End Class

''' <summary>
''' 保存ダイアログ（Mono の共通ダイアログ）にファイル名を入れて保存、または キャンセル
''' </summary>
Public Module FileDialogHelper
    ''' <summary>
    ''' Acts only on forms whose type name is DialogForm; returning False for others leaves the
    ''' trial dialog to the watcher's default.
    ''' </summary>
    Public Function SaveAs(ByVal strPath As String) As Func(Of Form, Boolean)
        Return Function(frm)
                   If frm.GetType.Name <> "DialogForm" Then Return False
                   Dim lst = AllControls(frm)
                   If strPath Is Nothing Then
                       lst.OfType(Of Button).First(Function(b) b.Text = "Cancel").PerformClick()
                   Else
                       ' The file-name box is taken to be the combo box whose current text ends
                       ' with .csv, and its text is replaced with the full path.
                       lst.OfType(Of ComboBox).First(Function(c) c.Text.EndsWith(".csv")).Text = strPath
                       lst.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                   End If
                   Return True
               End Function
    End Function

    Public Function AllControls(ByVal c As Control) As List(Of Control)
        ' Depth-first list of a control and all its descendants, root first.
        Dim lst As New List(Of Control) From {c}
        For Each cc As Control In c.Controls
            lst.AddRange(AllControls(cc))
        Next
        Return lst
    End Function
End Module
