''' <summary>
''' 帳票の保険外項目の振り分け・印字設定の読込・日付変換
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub CalcPrintHokengai_MapsSlots_AddsSlots8To10_RoomOnlyInpatient()
        Dim amt() As Integer = {0, 100, 200, 300, 0, 0, 0, 0, 0, 0, 0}
        ' The mapping arrays are shared state, so indices 0 to 10 are cleared first to drop
        ' settings left by other tests.
        Array.Clear(strReportHokengaiGai, 0, 11)
        Array.Clear(strReportHokengaiNyu, 0, 11)
        strReportHokengaiGai(1) = "自費3"
        strReportHokengaiGai(7) = "自費1"
        strReportHokengaiGai(8) = "自費2"
        strReportHokengaiGai(9) = "自費2"
        strReportHokengaiNyu(1) = "室料"
        Calc_Print_Hokengai(amt, "外来", 5000)
        Assert.Equal({0, 300, 0, 0, 0, 0, 0, 500}, intPrintHokengai)
        ' The 5000 room charge shows only for 入院, where slot 1 is 室料; for 外来 it does not appear.
        Calc_Print_Hokengai(amt, "入院", 5000)
        Assert.Equal({0, 5000, 0, 0, 0, 0, 0, 0}, intPrintHokengai)
    End Sub

    <Fact>
    Public Sub GetFormatData_MapsShippedFormatLines()
        ' 0 is expected back, with the cell addresses read from the shipped format lines.
        Assert.Equal(0, Get_Format_Data())
        Assert.Equal({"C6", "C38", "D6", "D38", "G6", "G15", "B2", "B3", "B19", "B25"}, _
                     {strPrintSyushiCell1(1), strPrintSyushiCell1(33), strPrintSyushiCell2(1), strPrintSyushiCell2(33), _
                      strPrintSyushiCellK(1), strPrintSyushiCellK(10), strPrintSyushiCellT(1), strPrintSyushiCellT(3), _
                      strPrintHokengaiCellT(1), strPrintHokengaiCellT(7)})
    End Sub

    <Fact>
    Public Sub ConvertORCADateWareki2_NineCharactersAcrossEras()
        ' Era boundaries: 2019/04/30 is the last Heisei day, 2019/05/01 starts Reiwa as R01, and
        ' 1989/01/07 is Showa 64. Each result keeps a two-digit year, nine characters in all.
        Assert.Equal({"H31.04.30", "R01.05.01", "S64.01.07"}, _
                     {Convert_ORCADate_Wareki2("20190430"), Convert_ORCADate_Wareki2("20190501"), Convert_ORCADate_Wareki2("19890107")})
    End Sub
End Class
