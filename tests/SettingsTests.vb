''' <summary>
''' 入金処理・出金処理・オプション・ORCA設定：INI への保存と再起動後の読込
''' </summary>
Public Class SettingsTests
    Implements IDisposable

    ''' <summary>
    ''' Each test starts from a connection-only INI, with its settings loaded into the shared
    ''' globals.
    ''' </summary>
    Public Sub New()
        ResetIni()
        Get_Sys()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseMain()
        If IO.File.Exists(IniPath()) Then IO.File.Delete(IniPath())
    End Sub

    'フォームを開いて操作し、閉じるまで待つ
    Private Sub Run(ByVal frm As Form, ByVal act As Action)
        ' Show is modeless, so the first pump runs Load; the second lets a Save or Cancel click
        ' finish closing the form.
        frm.Show()
        Application.DoEvents()
        act()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Nyukin_Save_KeptAcrossRestart()
        Dim f As New frmNyukin
        Run(f, Sub()
                   f.cmbItem1.Text = "両替"
                   f.txtKingaku1.Text = "1000"
                   f.txtBiko1.Text = "朝"
                   f.cmdSave.PerformClick()
               End Sub)
        ' Saving closes and disposes the form.
        Assert.True(f.IsDisposed)
        ' The globals are blanked before Get_Sys, so matching values must come from the INI.
        strNyukinItem(1) = "" : strNyukinMoney(1) = ""
        Get_Sys()
        Assert.Equal({"両替", "1000", "朝"}, {strNyukinItem(1), strNyukinMoney(1), strNyukinBiko(1)})
        Dim f2 As New frmNyukin
        ' A new form shows the saved row again.
        Run(f2, Sub() Assert.Equal("両替", f2.cmbItem1.Text))
        f2.Close()
    End Sub

    <Fact>
    Public Sub Syukin_ClearThenCancel_KeepsSavedRows()
        Dim f As New frmSyukin
        Run(f, Sub()
                   f.cmbItem2.Text = "文具"
                   f.txtKingaku2.Text = "300"
                   f.cmdSave.PerformClick()
               End Sub)
        Dim f2 As New frmSyukin
        Run(f2, Sub()
                    f2.cmdClear.PerformClick()
                    ' Clear empties the rows on screen only; after Cancel, reloading still gives
                    ' the saved 文具 and 300 in row 2.
                    Assert.Equal("", f2.cmbItem2.Text)
                    f2.cmdCancel.PerformClick()
                End Sub)
        Get_Sys()
        Assert.Equal({"文具", "300"}, {strSyukinItem(2), strSyukinMoney(2)})
    End Sub

    <Fact>
    Public Sub Option_Save_PresetsInLists_AndChangeFundInMadoguti()
        Dim f As New frmOption
        Run(f, Sub()
                   f.txtTsuri.Text = "30000"
                   f.chkTokumei.Checked = True
                   f.txtNyukin1.Text = "両替"
                   f.txtSyukin1.Text = "文具"
                   f.txtName3.Text = "予防接種"
                   f.cmbGairai3.Text = "自費2"
                   f.cmdSave.PerformClick()
               End Sub)
        strTuri = "" : strNyukin(1) = "" : strReportHokengaiGai(3) = ""
        Get_Sys()
        ' The checked chkTokumei is read back as "1", and name 3 keeps its outpatient slot 自費2.
        Assert.Equal({"30000", "1", "予防接種", "自費2"}, {strTuri, strTokumeiMode, strReportHokengaiName(3), strReportHokengaiGai(3)})
        Dim fn As New frmNyukin
        ' Nyukin and syukin presets become list choices on the deposit and withdrawal forms.
        Run(fn, Sub() Assert.Contains("両替", fn.cmbItem5.Items.Cast(Of Object).Select(Function(o) CStr(o))))
        fn.Close()
        Dim fs As New frmSyukin
        Run(fs, Sub() Assert.Contains("文具", fs.cmbItem1.Items.Cast(Of Object).Select(Function(o) CStr(o))))
        fs.Close()
        Dim fm As New frmMadoguti
        ' The saved change fund 30000 fills txtTuri on frmMadoguti.
        Run(fm, Sub() Assert.Equal("30000", fm.txtTuri.Text))
        fm.Close()
    End Sub

    <Fact>
    Public Sub FirstStart_OpensOrcaSetting_SavesAndConnects()
        ' Without an INI, the first start asks for connection settings and opens
        ' frmORCASetting2_2, which the handler fills and saves.
        IO.File.Delete(IniPath())
        Using w As New DialogWatcher(Function(frm)
                                         ' Returning False for other forms lets the watcher still
                                         ' press OK on the trial dialog.
                                         If Not TypeOf frm Is frmORCASetting2_2 Then Return False
                                         Dim s = CType(frm, frmORCASetting2_2)
                                         s.txtIPAddress.Text = "127.0.0.1"
                                         s.txtPort.Text = If(Environment.GetEnvironmentVariable("ORCA_PGPORT"), "5432")
                                         s.txtDBName.Text = "orca"
                                         s.txtUser.Text = "orca"
                                         s.txtPassword.Text = "orca"
                                         s.cmdSave.PerformClick()
                                         Return True
                                     End Function)
            ' The caller's watcher stays running through StartMain and is disposed by this Using.
            Dim f = StartMain(w)
            Assert.Equal({"初回起動:ORCAの接続設定を行って下さい。"}, w.Messages)
            Assert.Contains("01-現金", f.cmbSKubun1.Items.Cast(Of Object).Select(Function(o) CStr(o)))
        End Using
        ' Blanking the address before Get_Sys_ORCA2 shows that it is read back from the saved INI.
        strORCAIPAddress = ""
        Get_Sys_ORCA2()
        Assert.Equal("127.0.0.1", strORCAIPAddress)
    End Sub
End Class
