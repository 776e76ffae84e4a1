''' <summary>
''' 窓口収入（frmMadoguti）：集計と報告書の作成
''' </summary>
Public Class MadogutiTests
    Implements IDisposable

    ''' <summary>
    ''' The report workbook beside the executable. It is deleted before and after each test, so
    ''' ReadBook and the final File.Exists check see only this test's output.
    ''' </summary>
    Private ReadOnly strBook As String = Get_AppPath2() & IO.Path.DirectorySeparatorChar & "窓口収入報告書控え.xls"

    Public Sub New()
        ResetIni()
        ' The preset deposit item 両替 later appears on the 入金一覧 sheet.
        AppendIni("[Option]" & vbCrLf & "ReportHokengaiGai1=自費1" & vbCrLf & _
                              "NyukinItem1=両替" & vbCrLf & "NyukinMoney1=1000" & vbCrLf)
        SeedDatabase()
        If IO.File.Exists(strBook) Then IO.File.Delete(strBook)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseMain()
        If IO.File.Exists(IniPath()) Then IO.File.Delete(IniPath())
        If IO.File.Exists(strBook) Then IO.File.Delete(strBook)
    End Sub

    Private Function OpenMadoguti() As frmMadoguti
        ' frmMadoguti totals the rows found on the default frmMain's grid, so a search must run
        ' before it opens.
        Search(StartMain())
        Dim fm As New frmMadoguti
        fm.Show()
        Application.DoEvents()
        Return fm
    End Function

    <Fact>
    Public Sub Print_Cash_WritesSummaryAndDepositList()
        Dim fm = OpenMadoguti()
        fm.cmbSKubun1.Text = "01-現金"
        fm.txt10000.Text = "2"
        fm.txt1000.Text = "3"
        fm.txtTuri.Text = "10000"
        ' All the other report checkboxes are cleared, leaving the two sheets checked below.
        ' Preview is also turned off before printing.
        For Each c In {fm.chkReport2, fm.chkReport3, fm.chkReport4, fm.chkReport5, fm.chkReport6, fm.chkReport7, fm.chkReport8, fm.chkReport9, fm.chkReport13, fm.chkReport14}
            c.Checked = False
        Next
        fm.chkPreview.Checked = False
        fm.cmdPrint.PerformClick()

        Dim wb As NPOI.SS.UserModel.IWorkbook = ReadBook()
        Assert.Equal(2, wb.NumberOfSheets)
        Dim sh = wb.GetSheetAt(0)
        Dim num = Function(a As String) sh.GetRow(New NPOI.SS.Util.CellReference(a).Row).GetCell(New NPOI.SS.Util.CellReference(a).Col).NumericCellValue
        Dim txt = Function(a As String) sh.GetRow(New NPOI.SS.Util.CellReference(a).Row).GetCell(New NPOI.SS.Util.CellReference(a).Col).StringCellValue
        Assert.Equal("現金", txt("B3"))
        ' Worked totals: D28 30500 = D9 20000 + D12 2900 + D18 6600 + D26 1000. D33 40500 adds the
        ' 10000 change fund from txtTuri. D34 counts 2×10000 + 3×1000 = 23000, and D35 is 23000 −
        ' 40500 = −17500.
        Assert.Equal({1.0, 20000, 2900, 2, 6600, 1000, 30500, 10000, 40500, 23000, -17500}, _
                     {num("C9"), num("D9"), num("D12"), num("C18"), num("D18"), num("D26"), num("D28"), num("D29"), num("D33"), num("D34"), num("D35")})
        Assert.Equal({2.0, 3}, {num("G6"), num("G9")})
        Dim lst = wb.GetSheetAt(1)
        Assert.Equal("入金一覧", lst.GetRow(0).GetCell(3).StringCellValue)
        Assert.Equal("両替", lst.GetRow(4).GetCell(3).StringCellValue)
        Assert.Equal(1000.0, lst.GetRow(5).GetCell(4).NumericCellValue)

        '1万円を空にして印刷し直すと、金種の枚数も 0 になる
        fm.txt10000.Text = ""
        fm.cmdPrint.PerformClick()
        fm.Close()
        sh = ReadBook().GetSheetAt(0)
        ' With the 10000 count blank, G6 becomes 0 and D34 holds only 3×1000 = 3000.
        Assert.Equal({0.0, 3000}, {num("G6"), num("D34")})
    End Sub

    ''' <summary>
    ''' Opens the .xls read-only and builds an HSSF workbook from it inside the Using block.
    ''' </summary>
    Private Function ReadBook() As NPOI.SS.UserModel.IWorkbook
        Using fs As New IO.FileStream(strBook, IO.FileMode.Open, IO.FileAccess.Read)
            Return New NPOI.HSSF.UserModel.HSSFWorkbook(fs)
        End Using
    End Function

    <Fact>
    Public Sub Print_WrongCountOrNoKind_ShowsErrorAndBuildsNothing()
        Dim fm = OpenMadoguti()
        Using w As New DialogWatcher
            ' Three faults in turn: no payment kind, a non-numeric 10000 count, then a grid row
            ' with an empty column 6. Each shows one message, and no workbook is written.
            fm.cmdPrint.PerformClick()
            fm.cmbSKubun1.Text = "01-現金"
            fm.txt10000.Text = "a"
            fm.cmdPrint.PerformClick()
            '保険番号が空の行は集計できない
            fm.txt10000.Text = ""
            ORCA_Madoguti_Syunyu.My.MyProject.Forms.frmMain.dgvData.Rows(1).Cells(6).Value = ""
            fm.cmdPrint.PerformClick()
            Assert.Equal({"指定エラー:入金区分を指定して下さい。", "窓口現金:10,000円の指定が誤りです。", "窓口収入:集計できないデータがあります。"}, w.Messages)
        End Using
        fm.Close()
        Assert.False(IO.File.Exists(strBook))
    End Sub
End Class
