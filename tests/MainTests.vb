''' <summary>
''' 起動・検索・CSV出力・終了（frmMain）
''' </summary>
Public Class MainTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh connection-only INI means no trial start date, so each test sees the trial title.
    ''' The seed data fixes the rows every search returns.
    ''' </summary>
    Public Sub New()
        ResetIni()
        SeedDatabase()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseMain()
        If IO.File.Exists(IniPath()) Then IO.File.Delete(IniPath())
    End Sub

    <Fact>
    Public Sub Start_ShowsTrialTitle_AndLoadsPaymentMethods()
        Dim f = StartMain()
        Assert.EndsWith(" - 試用中", f.Text)
        Assert.Contains("01-現金", f.cmbSKubun1.Items.Cast(Of Object).Select(Function(o) o.ToString))
        Assert.Equal(29, f.dgvData.Columns.Count)
    End Sub

    <Fact>
    Public Sub Search_ListsRowsInTimeOrder()
        Dim f = StartMain()
        Search(f)
        Dim ptnums = f.dgvData.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray
        ' Rows sort by the time in dailykey: 00:05 (00903), 09:30 (00901), 10:15 (00902). 00904's
        ' key is on 2020/02/04, outside the searched day, and 00905 is not listed.
        Assert.Equal(New String() {"00903", "00901", "00902"}, ptnums)
        Assert.Equal("R02.02.03", f.dgvData.Rows(1).Cells(4).Value)
        Assert.Equal("R02.02.03 09:30", f.dgvData.Rows(1).Cells(10).Value)
        Assert.Equal("01-現金", f.dgvData.Rows(1).Cells(11).Value)
    End Sub

    <Fact>
    Public Sub Search_FiltersOutpatientInpatient_AndNameOrder()
        Dim f = StartMain()
        ' 外来のみ keeps the nyugaikbn '2' patients and 入院のみ the '1' patient. Name order sorts by
        ' kana: アベ, スズキ, ヤマダ.
        Search(f, "外来のみ")
        Assert.Equal(New String() {"00901", "00902"}, PtNums(f))
        Search(f, "入院のみ")
        Assert.Equal(New String() {"00903"}, PtNums(f))
        Search(f, "", True)
        Assert.Equal(New String() {"00903", "00902", "00901"}, PtNums(f))
    End Sub

    <Fact>
    Public Sub Search_ComputesStatusAndAmounts()
        '入院の状態区分が空白の明細（表示しない）と、室料差額のある入院の入金取消
        SeedDatabase("INSERT INTO tbl_syumei (hospnum,ptid,nyugaikbn,denpnum,denpedanum,dailykey,nyukin_hoho,joutaikbn,skymoney,nyuhen_money) VALUES" & _
                     " (1,903,'1',3,2,'" & TestDay & "0006001','01',' ',0,0),(1,903,'1',3,3,'" & TestDay & "0007001','01','6',0,20000);")
        Dim f = StartMain()
        Search(f)
        ' The blank-status detail is not shown, but the 07:00 cancellation is, giving four rows at
        ' 00:05, 07:00, 09:30 and 10:15.
        Assert.Equal(4, f.dgvData.Rows.Count)
        '列: 8請求額 9状態 12入金額 13未収金 15自費1 16自費2 25室料差額 26消費税 27保険入金 28保険外入金
        Dim cols() As Integer = {8, 9, 12, 13, 15, 16, 25, 26, 27, 28}
        Dim rowText = Function(i As Integer) String.Join(",", cols.Select(Function(c) CStr(f.dgvData.Rows(i).Cells(c).Value)))
        ' Row 0: the room difference 5500 is 5000 + 500 from tbl_syunou_nyuin, and the insurance
        ' payment 14500 is 20000 − 5500.
        Assert.Equal("20000,入金,20000,-20000,0,0,5500,500,14500,5500", rowText(0))
        Assert.Equal("0,入金取消,20000,0,0,0,-5500,-500,0,20000", rowText(1))
        ' Row 2 (00901): unpaid 1000 = 5000 − 4000, 自費1 1100 = jihi_1 1000 + tax 100, and
        ' insurance payment 2900 = 4000 − 1100.
        Assert.Equal("5000,請求入金,4000,1000,1100,0,0,100,2900,1100", rowText(2))
        Assert.Equal("0,入金取消,3000,-3000,0,-500,0,0,3000,0", rowText(3))
        ' nyukin_hoho '02' gives 02-振込, the period column joins skystymd and skyedymd, and sex '2'
        ' gives 女.
        Assert.Equal("02-振込", f.dgvData.Rows(3).Cells(11).Value)
        Assert.Equal("R02.02.01～R02.02.03", f.dgvData.Rows(0).Cells(14).Value)
        Assert.Equal("女", f.dgvData.Rows(3).Cells(3).Value)
    End Sub

    <Fact>
    Public Sub Search_AnonymousDisplay_MasksNumberAndNames()
        AppendIni("[Option]" & vbCrLf & "Tokumei=1" & vbCrLf)
        Dim f = StartMain()
        Search(f)
        ' With Tokumei=1 the number becomes all X, and each name keeps only its first character:
        ' 山田 太郎 becomes 山〇 〇〇, with kana masked by ◎.
        Assert.Equal("XXXXX", f.dgvData.Rows(1).Cells(0).Value)
        Assert.Equal("山〇 〇〇", f.dgvData.Rows(1).Cells(1).Value)
        Assert.Equal("ヤ◎◎ ◎◎◎", f.dgvData.Rows(1).Cells(2).Value)
    End Sub

    <Fact>
    Public Sub Search_WrongTime_ShowsInputError_AndNow_SetsEndTime()
        Dim f = StartMain()
        Using w As New DialogWatcher
            f.txtSTime1.Text = "25:99"
            f.cmdSearch.PerformClick()
            Assert.Equal({"入力エラー:対象日の開始が誤りです。"}, w.Messages)
        End Using
        ' A rejected start time leaves the grid empty; cmdNow then fills the cleared end time with
        ' the current HH:mm.
        Assert.Equal(0, f.dgvData.Rows.Count)
        f.txtSTime2.Text = ""
        f.cmdNow.PerformClick()
        Assert.Equal(Date.Now.ToString("HH:mm"), f.txtSTime2.Text)
    End Sub

    <Fact>
    Public Sub CsvOut_WritesHeaderAndRowsWithoutSeparators_CancelWritesNothing()
        Dim f = StartMain()
        Search(f)
        Dim strPath = IO.Path.Combine(IO.Path.GetTempPath(), "madoguti_test.csv")
        If IO.File.Exists(strPath) Then IO.File.Delete(strPath)
        ' A null path makes the handler press Cancel in the save dialog, so there is no message
        ' and no file.
        Using w As New DialogWatcher(SaveAs(Nothing))
            f.cmdOut.PerformClick()
            Assert.Empty(w.Messages)
        End Using
        Assert.False(IO.File.Exists(strPath))
        Using w As New DialogWatcher(SaveAs(strPath))
            f.cmdOut.PerformClick()
            Assert.Equal({"CSV出力:" & strPath & "で保存しました。"}, w.Messages)
        End Using
        ' The file is Shift-JIS, with one header plus three rows. Its amounts have no thousands
        ' separators, although column 8 displays with #,##0.
        Dim lines = IO.File.ReadAllLines(strPath, Text.Encoding.GetEncoding("Shift-JIS"))
        Assert.Equal(4, lines.Length)
        Assert.StartsWith("患者番号,氏名,フリガナ,性,発生日,区分,保区分,保険名,請求額,状態,入金日", lines(0))
        Assert.StartsWith("00903,安部 一郎,アベ イチロウ,男,R02.02.03,入院,980,自費,20000,入金,R02.02.03 00:05,01-現金,20000,-20000", lines(1))
        Assert.Equal("#,##0", f.dgvData.Columns(8).DefaultCellStyle.Format)
        IO.File.Delete(strPath)
    End Sub

    <Fact>
    Public Sub EndButton_ClosesMainWindow()
        Dim f = StartMain()
        f.cmdEnd.PerformClick()
        ' Closing may leave the form disposed or only hidden; either counts.
        Assert.True(f.IsDisposed OrElse Not f.Visible)
    End Sub

    Private Function PtNums(ByVal f As frmMain) As String()
        Return f.dgvData.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray
    End Function
End Class
