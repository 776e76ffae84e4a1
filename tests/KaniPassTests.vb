''' <summary>
''' 簡易パスワード（試用期間）とヘルプ
''' </summary>
Public Class KaniPassTests
    Implements IDisposable

    ''' <summary>
    ''' Begins from an INI holding only connection settings, so no trial start date exists yet. The
    ''' 14-day length gives the "残り 14 日" text, and the product IDs match the FirstDay_HW4TYU key
    ''' that TrialOver_StopsProgram writes.
    ''' </summary>
    Public Sub New()
        ResetIni()
        intFreeDay = 14
        strProductID1 = "HW4"
        strProductID2 = "TYU"
        intPassHoushiki = 1
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseMain()
        If IO.File.Exists(IniPath()) Then IO.File.Delete(IniPath())
    End Sub

    ''' <summary>
    ''' Shows the form modelessly, then pumps messages once so its load-time trial check has set
    ''' lblMessage and intUserComplet before the assertions.
    ''' </summary>
    Private Function ShowPass() As frmKaniPass
        Dim f As New frmKaniPass
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub FirstStart_14DaysLeft_PasswordRefused()
        Dim f = ShowPass()
        Assert.Contains("残り 14 日", f.lblMessage.Text)
        Assert.Equal(0, intUserComplet)
        Using w As New DialogWatcher
            f.txtPass.Text = "ABCDEFG"
            f.cmdRegist.PerformClick()
            Assert.Equal({"簡易パスワード:パスワードが違います。"}, w.Messages)
        End Using
        Assert.Equal(0, intUserComplet)
        Assert.DoesNotContain("Pass_", IO.File.ReadAllText(IniPath()))
        f.Close()
    End Sub

    <Fact>
    Public Sub TrialOver_StopsProgram()
        ' A start date 15 days back is past the 14-day trial, so intUserComplet must become -1.
        AppendIni("[KaniPass]" & vbCrLf & "FirstDay_HW4TYU=" & Date.Today.AddDays(-15).ToString("yyyyMMdd") & vbCrLf)
        Dim f = ShowPass()
        Assert.Equal(-1, intUserComplet)
        Assert.Contains("試用期間が終了しました", f.lblMessage.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub HelpManual_EnabledOnlyWithManualBesideExe()
        Dim strPdf = Get_AppPath2() & IO.Path.DirectorySeparatorChar & "manual.pdf"
        Assert.False(StartMain().mnuHelpManual.Enabled)
        ' The next StartMain then builds a new default instance, which checks for manual.pdf
        ' again.
        CloseMain()
        IO.File.WriteAllText(strPdf, "")
        Try
            Assert.True(StartMain().mnuHelpManual.Enabled)
        Finally
            IO.File.Delete(strPdf)
        End Try
    End Sub
End Class
