''' <summary>
''' Holds the print and cash settings that the rest of the program shares as public arrays indexed
''' from 1. It loads and saves those settings, and it turns per-visit self-pay amounts into the
''' seven columns of the printed non-insurance table. Get_Sys fills the settings from section Option
''' of an ini file in the startup folder, and Put_Sys, Put_Sys_Nyukin and Put_Sys_Syukin write all
''' or part of them back under the same keys. Get_Format_Data separately loads header captions from
''' format.dat. Calc_Print_Hokengai reads the outpatient and inpatient mappings that Get_Sys loads,
''' so Get_Sys must run first; with the mapping arrays unfilled, no comparison matches and every
''' column stays 0. No code in this module touches index 0 of any array.
''' </summary>
Module basORCA_Madoguti_Syunyu
    ''' <summary>
    ''' Change-money setting. It is read from key Turisen, giving "0" when the key is absent, and
    ''' Put_Sys writes it back.
    ''' </summary>
    Public strTuri As String
    ''' <summary>
    ''' Starts as "0" before Get_Sys runs, so code that reads it early sees the same value Get_Sys
    ''' uses as its default for key Tokumei.
    ''' </summary>
    Public strTokumeiMode As String = "0"

    '印字設定
    Public strNyukin(10) As String                                  'ヘッダー：入金月計
    ''' <summary>
    ''' Like strNyukin above, only slots 1 to 7 are loaded and saved, under keys Syukin1 to Syukin7.
    ''' Slots 8 to 10 are never filled or written by this module.
    ''' </summary>
    Public strSyukin(10) As String                                  'ヘッダー：出金月計
    ''' <summary>
    ''' Output of Calc_Print_Hokengai. Slots 1 to 7 are the printed columns and are reset to 0 on
    ''' each call, so a caller must read them before the next call overwrites them.
    ''' </summary>
    Public intPrintHokengai(7) As Integer                           '帳票保険外料金
    Public strPrintSyushiCell1(33) As String                        '帳票収支ヘッダー１列目
    Public strPrintSyushiCell2(33) As String                        '帳票収支ヘッダー２列目
    Public strPrintSyushiCellT(5) As String                         '帳票収支ヘッダーＴＯＰ
    Public strPrintSyushiCellK(10) As String                        '帳票収支ヘッダー家族目
    Public strPrintHokengaiCellT(7) As String                       '帳票保険外料金ヘッダー
    ''' <summary>
    ''' The item, money and remark arrays for deposits, and the three matching arrays for
    ''' withdrawals below, each use slots 1 to 15. Get_Sys loads them from keys built as prefix plus
    ''' index, and Put_Sys or the two partial savers write them back. Money values stay as text;
    ''' nothing in this module parses them.
    ''' </summary>
    Public strNyukinItem(15) As String                              '帳票入金項目
    Public strNyukinMoney(15) As String                             '帳票入金金額
    Public strNyukinBiko(15) As String                              '帳票入金備考
    Public strSyukinItem(15) As String                              '帳票出金項目
    Public strSyukinMoney(15) As String                             '帳票出金金額
    Public strSyukinBiko(15) As String                              '帳票出金備考
    ''' <summary>
    ''' Seven column names. After reading the ini file, Get_Sys overwrites slots 1 and 2 with fixed
    ''' text, so the ini values for those two keys never survive loading.
    ''' </summary>
    Public strReportHokengaiName(7) As String                       '帳票保険外項目
    ''' <summary>
    ''' Outpatient mapping. Slot n (1 to 10) names the source amount for column n, as "自費1" to
    ''' "自費10". Slots 8 to 10 have no column of their own and all feed column 7. Any other text,
    ''' including an empty string, maps nothing.
    ''' </summary>
    Public strReportHokengaiGai(10) As String                       '帳票保険外項目外来
    ''' <summary>
    ''' Inpatient mapping with the same layout as the outpatient one. It also accepts "室料", which
    ''' takes the room charge, and Get_Sys forces slot 2 to that value.
    ''' </summary>
    Public strReportHokengaiNyu(10) As String                       '帳票保険外項目入院

    ''' <summary>
    ''' Fills intPrintHokengai(1..7) from the caller's amounts, using the mapping for the visit
    ''' type. It always returns 0, so callers read the result from the shared array, not from the
    ''' return value. intWWHokengai is read at index 1 to 10, and only where a mapping names that
    ''' slot, so it needs at least 11 elements whenever "自費10" is configured.
    ''' </summary>
    Public Function Calc_Print_Hokengai(ByVal intWWHokengai() As Integer _
                                       , ByVal strWGainyu As String _
                                       , ByVal intWWRoom As Integer _
                                        ) As Integer
        'intWWHokengai(10)保険外料金
        'strWGainyu     外入区分
        'intWWRoom      室料
        Dim index As Integer

        ' Clearing first makes a column whose mapping is empty or unrecognised print 0 instead of
        ' a value left over from the previous call.
        For index = 1 To 7
            intPrintHokengai(index) = 0
        Next

        ' Only the exact string "外来" selects the outpatient mapping. Any other value, including an
        ' empty one, falls through to the inpatient mapping and its room-charge option.
        If strWGainyu = "外来" Then
            ' For each column, the mapping text picks one of the ten amounts by name. For example,
            ' strReportHokengaiGai(1) = "自費4" copies intWWHokengai(4) into column 1. This branch
            ' has no "室料" case, so intWWRoom is never used for outpatients.
            If strReportHokengaiGai(1) = "自費1" Then
                intPrintHokengai(1) = intWWHokengai(1)
            ElseIf strReportHokengaiGai(1) = "自費2" Then
                intPrintHokengai(1) = intWWHokengai(2)
            ElseIf strReportHokengaiGai(1) = "自費3" Then
                intPrintHokengai(1) = intWWHokengai(3)
            ElseIf strReportHokengaiGai(1) = "自費4" Then
                intPrintHokengai(1) = intWWHokengai(4)
            ElseIf strReportHokengaiGai(1) = "自費5" Then
                intPrintHokengai(1) = intWWHokengai(5)
            ElseIf strReportHokengaiGai(1) = "自費6" Then
                intPrintHokengai(1) = intWWHokengai(6)
            ElseIf strReportHokengaiGai(1) = "自費7" Then
                intPrintHokengai(1) = intWWHokengai(7)
            ElseIf strReportHokengaiGai(1) = "自費8" Then
                intPrintHokengai(1) = intWWHokengai(8)
            ElseIf strReportHokengaiGai(1) = "自費9" Then
                intPrintHokengai(1) = intWWHokengai(9)
            ElseIf strReportHokengaiGai(1) = "自費10" Then
                intPrintHokengai(1) = intWWHokengai(10)
            End If

            ' Column 2 follows the same pattern. Each column is matched on its own, so two columns
            ' that name the same amount both show it in full.
            If strReportHokengaiGai(2) = "自費1" Then
                intPrintHokengai(2) = intWWHokengai(1)
            ElseIf strReportHokengaiGai(2) = "自費2" Then
                intPrintHokengai(2) = intWWHokengai(2)
            ElseIf strReportHokengaiGai(2) = "自費3" Then
                intPrintHokengai(2) = intWWHokengai(3)
            ElseIf strReportHokengaiGai(2) = "自費4" Then
                intPrintHokengai(2) = intWWHokengai(4)
            ElseIf strReportHokengaiGai(2) = "自費5" Then
                intPrintHokengai(2) = intWWHokengai(5)
            ElseIf strReportHokengaiGai(2) = "自費6" Then
                intPrintHokengai(2) = intWWHokengai(6)
            ElseIf strReportHokengaiGai(2) = "自費7" Then
                intPrintHokengai(2) = intWWHokengai(7)
            ElseIf strReportHokengaiGai(2) = "自費8" Then
                intPrintHokengai(2) = intWWHokengai(8)
            ElseIf strReportHokengaiGai(2) = "自費9" Then
                intPrintHokengai(2) = intWWHokengai(9)
            ElseIf strReportHokengaiGai(2) = "自費10" Then
                intPrintHokengai(2) = intWWHokengai(10)
            End If

            ' Columns 3 to 6 repeat the single-assignment pattern; each reads only its own slot of
            ' the mapping.
            If strReportHokengaiGai(3) = "自費1" Then
                intPrintHokengai(3) = intWWHokengai(1)
            ElseIf strReportHokengaiGai(3) = "自費2" Then
                intPrintHokengai(3) = intWWHokengai(2)
            ElseIf strReportHokengaiGai(3) = "自費3" Then
                intPrintHokengai(3) = intWWHokengai(3)
            ElseIf strReportHokengaiGai(3) = "自費4" Then
                intPrintHokengai(3) = intWWHokengai(4)
            ElseIf strReportHokengaiGai(3) = "自費5" Then
                intPrintHokengai(3) = intWWHokengai(5)
            ElseIf strReportHokengaiGai(3) = "自費6" Then
                intPrintHokengai(3) = intWWHokengai(6)
            ElseIf strReportHokengaiGai(3) = "自費7" Then
                intPrintHokengai(3) = intWWHokengai(7)
            ElseIf strReportHokengaiGai(3) = "自費8" Then
                intPrintHokengai(3) = intWWHokengai(8)
            ElseIf strReportHokengaiGai(3) = "自費9" Then
                intPrintHokengai(3) = intWWHokengai(9)
            ElseIf strReportHokengaiGai(3) = "自費10" Then
                intPrintHokengai(3) = intWWHokengai(10)
            End If

            If strReportHokengaiGai(4) = "自費1" Then
                intPrintHokengai(4) = intWWHokengai(1)
            ElseIf strReportHokengaiGai(4) = "自費2" Then
                intPrintHokengai(4) = intWWHokengai(2)
            ElseIf strReportHokengaiGai(4) = "自費3" Then
                intPrintHokengai(4) = intWWHokengai(3)
            ElseIf strReportHokengaiGai(4) = "自費4" Then
                intPrintHokengai(4) = intWWHokengai(4)
            ElseIf strReportHokengaiGai(4) = "自費5" Then
                intPrintHokengai(4) = intWWHokengai(5)
            ElseIf strReportHokengaiGai(4) = "自費6" Then
                intPrintHokengai(4) = intWWHokengai(6)
            ElseIf strReportHokengaiGai(4) = "自費7" Then
                intPrintHokengai(4) = intWWHokengai(7)
            ElseIf strReportHokengaiGai(4) = "自費8" Then
                intPrintHokengai(4) = intWWHokengai(8)
            ElseIf strReportHokengaiGai(4) = "自費9" Then
                intPrintHokengai(4) = intWWHokengai(9)
            ElseIf strReportHokengaiGai(4) = "自費10" Then
                intPrintHokengai(4) = intWWHokengai(10)
            End If

            If strReportHokengaiGai(5) = "自費1" Then
                intPrintHokengai(5) = intWWHokengai(1)
            ElseIf strReportHokengaiGai(5) = "自費2" Then
                intPrintHokengai(5) = intWWHokengai(2)
            ElseIf strReportHokengaiGai(5) = "自費3" Then
                intPrintHokengai(5) = intWWHokengai(3)
            ElseIf strReportHokengaiGai(5) = "自費4" Then
                intPrintHokengai(5) = intWWHokengai(4)
            ElseIf strReportHokengaiGai(5) = "自費5" Then
                intPrintHokengai(5) = intWWHokengai(5)
            ElseIf strReportHokengaiGai(5) = "自費6" Then
                intPrintHokengai(5) = intWWHokengai(6)
            ElseIf strReportHokengaiGai(5) = "自費7" Then
                intPrintHokengai(5) = intWWHokengai(7)
            ElseIf strReportHokengaiGai(5) = "自費8" Then
                intPrintHokengai(5) = intWWHokengai(8)
            ElseIf strReportHokengaiGai(5) = "自費9" Then
                intPrintHokengai(5) = intWWHokengai(9)
            ElseIf strReportHokengaiGai(5) = "自費10" Then
                intPrintHokengai(5) = intWWHokengai(10)
            End If

            If strReportHokengaiGai(6) = "自費1" Then
                intPrintHokengai(6) = intWWHokengai(1)
            ElseIf strReportHokengaiGai(6) = "自費2" Then
                intPrintHokengai(6) = intWWHokengai(2)
            ElseIf strReportHokengaiGai(6) = "自費3" Then
                intPrintHokengai(6) = intWWHokengai(3)
            ElseIf strReportHokengaiGai(6) = "自費4" Then
                intPrintHokengai(6) = intWWHokengai(4)
            ElseIf strReportHokengaiGai(6) = "自費5" Then
                intPrintHokengai(6) = intWWHokengai(5)
            ElseIf strReportHokengaiGai(6) = "自費6" Then
                intPrintHokengai(6) = intWWHokengai(6)
            ElseIf strReportHokengaiGai(6) = "自費7" Then
                intPrintHokengai(6) = intWWHokengai(7)
            ElseIf strReportHokengaiGai(6) = "自費8" Then
                intPrintHokengai(6) = intWWHokengai(8)
            ElseIf strReportHokengaiGai(6) = "自費9" Then
                intPrintHokengai(6) = intWWHokengai(9)
            ElseIf strReportHokengaiGai(6) = "自費10" Then
                intPrintHokengai(6) = intWWHokengai(10)
            End If

            ' Column 7 is assigned rather than added to. It therefore starts from the amount named
            ' by slot 7, or from the 0 set above if slot 7 maps nothing, before slots 8 to 10 add
            ' to it.
            If strReportHokengaiGai(7) = "自費1" Then
                intPrintHokengai(7) = intWWHokengai(1)
            ElseIf strReportHokengaiGai(7) = "自費2" Then
                intPrintHokengai(7) = intWWHokengai(2)
            ElseIf strReportHokengaiGai(7) = "自費3" Then
                intPrintHokengai(7) = intWWHokengai(3)
            ElseIf strReportHokengaiGai(7) = "自費4" Then
                intPrintHokengai(7) = intWWHokengai(4)
            ElseIf strReportHokengaiGai(7) = "自費5" Then
                intPrintHokengai(7) = intWWHokengai(5)
            ElseIf strReportHokengaiGai(7) = "自費6" Then
                intPrintHokengai(7) = intWWHokengai(6)
            ElseIf strReportHokengaiGai(7) = "自費7" Then
                intPrintHokengai(7) = intWWHokengai(7)
            ElseIf strReportHokengaiGai(7) = "自費8" Then
                intPrintHokengai(7) = intWWHokengai(8)
            ElseIf strReportHokengaiGai(7) = "自費9" Then
                intPrintHokengai(7) = intWWHokengai(9)
            ElseIf strReportHokengaiGai(7) = "自費10" Then
                intPrintHokengai(7) = intWWHokengai(10)
            End If

            ' Slots 8 to 10 are summed into column 7. Example: slot 7 "自費2" with 300, slot 8 "自費6"
            ' with 120, slot 9 empty and slot 10 "自費9" with 80 give column 7 = 300 + 120 + 80 =
            ' 500.
            If strReportHokengaiGai(8) = "自費1" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(1)
            ElseIf strReportHokengaiGai(8) = "自費2" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(2)
            ElseIf strReportHokengaiGai(8) = "自費3" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(3)
            ElseIf strReportHokengaiGai(8) = "自費4" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(4)
            ElseIf strReportHokengaiGai(8) = "自費5" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(5)
            ElseIf strReportHokengaiGai(8) = "自費6" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(6)
            ElseIf strReportHokengaiGai(8) = "自費7" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(7)
            ElseIf strReportHokengaiGai(8) = "自費8" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(8)
            ElseIf strReportHokengaiGai(8) = "自費9" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(9)
            ElseIf strReportHokengaiGai(8) = "自費10" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(10)
            End If

            ' An amount named in several slots is added once per slot. For example, "自費6" in both
            ' slot 8 and slot 9 adds intWWHokengai(6) twice.
            If strReportHokengaiGai(9) = "自費1" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(1)
            ElseIf strReportHokengaiGai(9) = "自費2" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(2)
            ElseIf strReportHokengaiGai(9) = "自費3" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(3)
            ElseIf strReportHokengaiGai(9) = "自費4" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(4)
            ElseIf strReportHokengaiGai(9) = "自費5" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(5)
            ElseIf strReportHokengaiGai(9) = "自費6" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(6)
            ElseIf strReportHokengaiGai(9) = "自費7" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(7)
            ElseIf strReportHokengaiGai(9) = "自費8" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(8)
            ElseIf strReportHokengaiGai(9) = "自費9" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(9)
            ElseIf strReportHokengaiGai(9) = "自費10" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(10)
            End If

            ' After this last summed slot, all seven outpatient columns hold their final values.
            If strReportHokengaiGai(10) = "自費1" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(1)
            ElseIf strReportHokengaiGai(10) = "自費2" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(2)
            ElseIf strReportHokengaiGai(10) = "自費3" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(3)
            ElseIf strReportHokengaiGai(10) = "自費4" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(4)
            ElseIf strReportHokengaiGai(10) = "自費5" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(5)
            ElseIf strReportHokengaiGai(10) = "自費6" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(6)
            ElseIf strReportHokengaiGai(10) = "自費7" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(7)
            ElseIf strReportHokengaiGai(10) = "自費8" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(8)
            ElseIf strReportHokengaiGai(10) = "自費9" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(9)
            ElseIf strReportHokengaiGai(10) = "自費10" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(10)
            End If

        Else
            ' Inpatient branch. It works like the outpatient one, except that every slot also
            ' accepts "室料", which takes intWWRoom instead of one of the ten amounts.
            If strReportHokengaiNyu(1) = "自費1" Then
                intPrintHokengai(1) = intWWHokengai(1)
            ElseIf strReportHokengaiNyu(1) = "自費2" Then
                intPrintHokengai(1) = intWWHokengai(2)
            ElseIf strReportHokengaiNyu(1) = "自費3" Then
                intPrintHokengai(1) = intWWHokengai(3)
            ElseIf strReportHokengaiNyu(1) = "自費4" Then
                intPrintHokengai(1) = intWWHokengai(4)
            ElseIf strReportHokengaiNyu(1) = "自費5" Then
                intPrintHokengai(1) = intWWHokengai(5)
            ElseIf strReportHokengaiNyu(1) = "自費6" Then
                intPrintHokengai(1) = intWWHokengai(6)
            ElseIf strReportHokengaiNyu(1) = "自費7" Then
                intPrintHokengai(1) = intWWHokengai(7)
            ElseIf strReportHokengaiNyu(1) = "自費8" Then
                intPrintHokengai(1) = intWWHokengai(8)
            ElseIf strReportHokengaiNyu(1) = "自費9" Then
                intPrintHokengai(1) = intWWHokengai(9)
            ElseIf strReportHokengaiNyu(1) = "自費10" Then
                intPrintHokengai(1) = intWWHokengai(10)
            ElseIf strReportHokengaiNyu(1) = "室料" Then
                ' Column 1 gets the room charge only when slot 1 names it explicitly.
                intPrintHokengai(1) = intWWRoom
            End If

            If strReportHokengaiNyu(2) = "自費1" Then
                intPrintHokengai(2) = intWWHokengai(1)
            ElseIf strReportHokengaiNyu(2) = "自費2" Then
                intPrintHokengai(2) = intWWHokengai(2)
            ElseIf strReportHokengaiNyu(2) = "自費3" Then
                intPrintHokengai(2) = intWWHokengai(3)
            ElseIf strReportHokengaiNyu(2) = "自費4" Then
                intPrintHokengai(2) = intWWHokengai(4)
            ElseIf strReportHokengaiNyu(2) = "自費5" Then
                intPrintHokengai(2) = intWWHokengai(5)
            ElseIf strReportHokengaiNyu(2) = "自費6" Then
                intPrintHokengai(2) = intWWHokengai(6)
            ElseIf strReportHokengaiNyu(2) = "自費7" Then
                intPrintHokengai(2) = intWWHokengai(7)
            ElseIf strReportHokengaiNyu(2) = "自費8" Then
                intPrintHokengai(2) = intWWHokengai(8)
            ElseIf strReportHokengaiNyu(2) = "自費9" Then
                intPrintHokengai(2) = intWWHokengai(9)
            ElseIf strReportHokengaiNyu(2) = "自費10" Then
                intPrintHokengai(2) = intWWHokengai(10)
            ElseIf strReportHokengaiNyu(2) = "室料" Then
                ' Get_Sys forces strReportHokengaiNyu(2) to "室料", so after loading, this branch
                ' puts the room charge in column 2. Get_Sys also labels that column "室料" in
                ' strReportHokengaiName(2).
                intPrintHokengai(2) = intWWRoom
            End If

            If strReportHokengaiNyu(3) = "自費1" Then
                intPrintHokengai(3) = intWWHokengai(1)
            ElseIf strReportHokengaiNyu(3) = "自費2" Then
                intPrintHokengai(3) = intWWHokengai(2)
            ElseIf strReportHokengaiNyu(3) = "自費3" Then
                intPrintHokengai(3) = intWWHokengai(3)
            ElseIf strReportHokengaiNyu(3) = "自費4" Then
                intPrintHokengai(3) = intWWHokengai(4)
            ElseIf strReportHokengaiNyu(3) = "自費5" Then
                intPrintHokengai(3) = intWWHokengai(5)
            ElseIf strReportHokengaiNyu(3) = "自費6" Then
                intPrintHokengai(3) = intWWHokengai(6)
            ElseIf strReportHokengaiNyu(3) = "自費7" Then
                intPrintHokengai(3) = intWWHokengai(7)
            ElseIf strReportHokengaiNyu(3) = "自費8" Then
                intPrintHokengai(3) = intWWHokengai(8)
            ElseIf strReportHokengaiNyu(3) = "自費9" Then
                intPrintHokengai(3) = intWWHokengai(9)
            ElseIf strReportHokengaiNyu(3) = "自費10" Then
                intPrintHokengai(3) = intWWHokengai(10)
            ElseIf strReportHokengaiNyu(3) = "室料" Then
                intPrintHokengai(3) = intWWRoom
            End If

            If strReportHokengaiNyu(4) = "自費1" Then
                intPrintHokengai(4) = intWWHokengai(1)
            ElseIf strReportHokengaiNyu(4) = "自費2" Then
                intPrintHokengai(4) = intWWHokengai(2)
            ElseIf strReportHokengaiNyu(4) = "自費3" Then
                intPrintHokengai(4) = intWWHokengai(3)
            ElseIf strReportHokengaiNyu(4) = "自費4" Then
                intPrintHokengai(4) = intWWHokengai(4)
            ElseIf strReportHokengaiNyu(4) = "自費5" Then
                intPrintHokengai(4) = intWWHokengai(5)
            ElseIf strReportHokengaiNyu(4) = "自費6" Then
                intPrintHokengai(4) = intWWHokengai(6)
            ElseIf strReportHokengaiNyu(4) = "自費7" Then
                intPrintHokengai(4) = intWWHokengai(7)
            ElseIf strReportHokengaiNyu(4) = "自費8" Then
                intPrintHokengai(4) = intWWHokengai(8)
            ElseIf strReportHokengaiNyu(4) = "自費9" Then
                intPrintHokengai(4) = intWWHokengai(9)
            ElseIf strReportHokengaiNyu(4) = "自費10" Then
                intPrintHokengai(4) = intWWHokengai(10)
            ElseIf strReportHokengaiNyu(4) = "室料" Then
                intPrintHokengai(4) = intWWRoom
            End If

            If strReportHokengaiNyu(5) = "自費1" Then
                intPrintHokengai(5) = intWWHokengai(1)
            ElseIf strReportHokengaiNyu(5) = "自費2" Then
                intPrintHokengai(5) = intWWHokengai(2)
            ElseIf strReportHokengaiNyu(5) = "自費3" Then
                intPrintHokengai(5) = intWWHokengai(3)
            ElseIf strReportHokengaiNyu(5) = "自費4" Then
                intPrintHokengai(5) = intWWHokengai(4)
            ElseIf strReportHokengaiNyu(5) = "自費5" Then
                intPrintHokengai(5) = intWWHokengai(5)
            ElseIf strReportHokengaiNyu(5) = "自費6" Then
                intPrintHokengai(5) = intWWHokengai(6)
            ElseIf strReportHokengaiNyu(5) = "自費7" Then
                intPrintHokengai(5) = intWWHokengai(7)
            ElseIf strReportHokengaiNyu(5) = "自費8" Then
                intPrintHokengai(5) = intWWHokengai(8)
            ElseIf strReportHokengaiNyu(5) = "自費9" Then
                intPrintHokengai(5) = intWWHokengai(9)
            ElseIf strReportHokengaiNyu(5) = "自費10" Then
                intPrintHokengai(5) = intWWHokengai(10)
            ElseIf strReportHokengaiNyu(5) = "室料" Then
                intPrintHokengai(5) = intWWRoom
            End If

            If strReportHokengaiNyu(6) = "自費1" Then
                intPrintHokengai(6) = intWWHokengai(1)
            ElseIf strReportHokengaiNyu(6) = "自費2" Then
                intPrintHokengai(6) = intWWHokengai(2)
            ElseIf strReportHokengaiNyu(6) = "自費3" Then
                intPrintHokengai(6) = intWWHokengai(3)
            ElseIf strReportHokengaiNyu(6) = "自費4" Then
                intPrintHokengai(6) = intWWHokengai(4)
            ElseIf strReportHokengaiNyu(6) = "自費5" Then
                intPrintHokengai(6) = intWWHokengai(5)
            ElseIf strReportHokengaiNyu(6) = "自費6" Then
                intPrintHokengai(6) = intWWHokengai(6)
            ElseIf strReportHokengaiNyu(6) = "自費7" Then
                intPrintHokengai(6) = intWWHokengai(7)
            ElseIf strReportHokengaiNyu(6) = "自費8" Then
                intPrintHokengai(6) = intWWHokengai(8)
            ElseIf strReportHokengaiNyu(6) = "自費9" Then
                intPrintHokengai(6) = intWWHokengai(9)
            ElseIf strReportHokengaiNyu(6) = "自費10" Then
                intPrintHokengai(6) = intWWHokengai(10)
            ElseIf strReportHokengaiNyu(6) = "室料" Then
                intPrintHokengai(6) = intWWRoom
            End If

            ' As in the outpatient branch, column 7 starts from slot 7's amount by assignment, and
            ' slots 8 to 10 then add to it.
            If strReportHokengaiNyu(7) = "自費1" Then
                intPrintHokengai(7) = intWWHokengai(1)
            ElseIf strReportHokengaiNyu(7) = "自費2" Then
                intPrintHokengai(7) = intWWHokengai(2)
            ElseIf strReportHokengaiNyu(7) = "自費3" Then
                intPrintHokengai(7) = intWWHokengai(3)
            ElseIf strReportHokengaiNyu(7) = "自費4" Then
                intPrintHokengai(7) = intWWHokengai(4)
            ElseIf strReportHokengaiNyu(7) = "自費5" Then
                intPrintHokengai(7) = intWWHokengai(5)
            ElseIf strReportHokengaiNyu(7) = "自費6" Then
                intPrintHokengai(7) = intWWHokengai(6)
            ElseIf strReportHokengaiNyu(7) = "自費7" Then
                intPrintHokengai(7) = intWWHokengai(7)
            ElseIf strReportHokengaiNyu(7) = "自費8" Then
                intPrintHokengai(7) = intWWHokengai(8)
            ElseIf strReportHokengaiNyu(7) = "自費9" Then
                intPrintHokengai(7) = intWWHokengai(9)
            ElseIf strReportHokengaiNyu(7) = "自費10" Then
                intPrintHokengai(7) = intWWHokengai(10)
            ElseIf strReportHokengaiNyu(7) = "室料" Then
                intPrintHokengai(7) = intWWRoom
            End If

            If strReportHokengaiNyu(8) = "自費1" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(1)
            ElseIf strReportHokengaiNyu(8) = "自費2" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(2)
            ElseIf strReportHokengaiNyu(8) = "自費3" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(3)
            ElseIf strReportHokengaiNyu(8) = "自費4" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(4)
            ElseIf strReportHokengaiNyu(8) = "自費5" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(5)
            ElseIf strReportHokengaiNyu(8) = "自費6" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(6)
            ElseIf strReportHokengaiNyu(8) = "自費7" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(7)
            ElseIf strReportHokengaiNyu(8) = "自費8" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(8)
            ElseIf strReportHokengaiNyu(8) = "自費9" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(9)
            ElseIf strReportHokengaiNyu(8) = "自費10" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(10)
            ElseIf strReportHokengaiNyu(8) = "室料" Then
                ' Example: slot 7 "自費1" with 2000, slot 8 "室料" with intWWRoom 5000, and slots 9
                ' and 10 empty give column 7 = 2000 + 5000 = 7000.
                intPrintHokengai(7) = intPrintHokengai(7) + intWWRoom
            End If

            If strReportHokengaiNyu(9) = "自費1" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(1)
            ElseIf strReportHokengaiNyu(9) = "自費2" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(2)
            ElseIf strReportHokengaiNyu(9) = "自費3" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(3)
            ElseIf strReportHokengaiNyu(9) = "自費4" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(4)
            ElseIf strReportHokengaiNyu(9) = "自費5" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(5)
            ElseIf strReportHokengaiNyu(9) = "自費6" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(6)
            ElseIf strReportHokengaiNyu(9) = "自費7" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(7)
            ElseIf strReportHokengaiNyu(9) = "自費8" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(8)
            ElseIf strReportHokengaiNyu(9) = "自費9" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(9)
            ElseIf strReportHokengaiNyu(9) = "自費10" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(10)
            ElseIf strReportHokengaiNyu(9) = "室料" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWRoom
            End If

            ' Slot 10 is the last one to add into column 7; the room charge can be counted here as
            ' well, even if another slot already used it.
            If strReportHokengaiNyu(10) = "自費1" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(1)
            ElseIf strReportHokengaiNyu(10) = "自費2" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(2)
            ElseIf strReportHokengaiNyu(10) = "自費3" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(3)
            ElseIf strReportHokengaiNyu(10) = "自費4" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(4)
            ElseIf strReportHokengaiNyu(10) = "自費5" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(5)
            ElseIf strReportHokengaiNyu(10) = "自費6" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(6)
            ElseIf strReportHokengaiNyu(10) = "自費7" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(7)
            ElseIf strReportHokengaiNyu(10) = "自費8" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(8)
            ElseIf strReportHokengaiNyu(10) = "自費9" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(9)
            ElseIf strReportHokengaiNyu(10) = "自費10" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWHokengai(10)
            ElseIf strReportHokengaiNyu(10) = "室料" Then
                intPrintHokengai(7) = intPrintHokengai(7) + intWWRoom
            End If
        End If

        ' The return value carries no status. Every path reaches this assignment, so a caller
        ' cannot tell from it whether any mapping matched.
        Calc_Print_Hokengai = 0

    End Function

    Public Function Get_Format_Data() As Integer

        Dim index As Integer
        ' Holds the fields of the current line. Only element 1 is kept, so a line without a comma
        ' raises an index error and the whole load fails.
        Dim strWOption() As String                          '行のカンマ分割用
        Dim intWLine As Integer
        ' Slots 1 to 100 receive lines in file order. Slot 0 stays empty because the counter is
        ' incremented before each store. A file of more than 100 lines overruns the array, and the
        ' exception is caught before any field has been assigned.
        Dim strWImage() As String = New String(100) {}      'ファイル         99/11/3

        intWLine = 0
        Dim sr As System.IO.StreamReader
        Dim s As String
        Try
            ' The file is decoded as Shift-JIS, and its path is Get_AppPath2's result with
            ' "\format.dat" appended. A missing file throws here and goes straight to the error
            ' message.
            sr = New System.IO.StreamReader(Get_AppPath2() + "\format.dat", System.Text.Encoding.GetEncoding("Shift-JIS"))
            ' Reading one line ahead lets the loop test for end of file before processing a line.
            s = sr.ReadLine
            ' ReadLine returns Nothing at end of file, which ends the loop. An empty line is still
            ' a line; splitting it gives a single field, so it fails the index 1 lookup.
            Do While (IsNothing(s) = False)
                ' The split is on every comma with no quoting rules, so a caption that contains a
                ' comma is cut off at that comma.
                strWOption = s.Split(",")
                intWLine = intWLine + 1
                ' Example: a line "a,b,c" stores "b" in the slot for its line number. The third
                ' and later fields are ignored.
                strWImage(intWLine) = strWOption(1)
                s = sr.ReadLine
            Loop
            ' The reader is closed once every line has been read; the steps below only read
            ' strWImage.
            sr.Close()

            For index = 1 To 33
                strPrintSyushiCell1(index) = strWImage(index)
                strPrintSyushiCell2(index) = strWImage(index + 33)
            Next

            ' If the file has fewer lines than a slot needs, that entry of strWImage is Nothing,
            ' and the field is set to Nothing without any error.
            strPrintSyushiCellK(1) = strWImage(67)
            strPrintSyushiCellK(2) = strWImage(68)
            strPrintSyushiCellK(3) = strWImage(69)
            strPrintSyushiCellK(4) = strWImage(70)
            strPrintSyushiCellK(5) = strWImage(71)
            strPrintSyushiCellK(6) = strWImage(72)
            strPrintSyushiCellK(7) = strWImage(73)
            strPrintSyushiCellK(8) = strWImage(74)
            strPrintSyushiCellK(9) = strWImage(75)
            strPrintSyushiCellK(10) = strWImage(76)

            ' Only three top captions are taken, leaving strPrintSyushiCellT slots 4 and 5
            ' untouched.
            strPrintSyushiCellT(1) = strWImage(77)
            strPrintSyushiCellT(2) = strWImage(78)
            strPrintSyushiCellT(3) = strWImage(79)

            strPrintHokengaiCellT(1) = strWImage(80)
            strPrintHokengaiCellT(2) = strWImage(81)
            strPrintHokengaiCellT(3) = strWImage(82)
            strPrintHokengaiCellT(4) = strWImage(83)
            strPrintHokengaiCellT(5) = strWImage(84)
            strPrintHokengaiCellT(6) = strWImage(85)
            strPrintHokengaiCellT(7) = strWImage(86)


        Catch ex As Exception

            ' Any failure while opening, reading or splitting ends here. Fields assigned before
            ' the failure keep their new values. A file left open is closed.
            If Not sr Is Nothing Then sr.Close()
            MessageBox.Show("印字設定情報が取得できません。" + vbNewLine + ex.Message, "印字設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' -1 tells the caller that the captions may be missing or only partly loaded.
            Get_Format_Data = -1
            Exit Function
        End Try

    End Function
    '基本設定取得
    Public Function Get_Sys() As Integer
        ' Loads every setting of this module from section Option of the ini file and always
        ' returns 0. Missing keys give "0" for Turisen and Tokumei and an empty string for
        ' everything else, so a missing file simply produces those defaults.
        Dim i As Integer
        ' One buffer serves all reads. Each call replaces its contents, and ToString copies the
        ' text out at once, so the next read cannot change a value already stored.
        Dim wc As System.Text.StringBuilder = New System.Text.StringBuilder
        Dim rc As Integer
        Dim wk As String
        Dim strPath As String

        ' The capacity is also passed as the buffer size, so the API truncates values longer than
        ' 255 characters.
        wc.Capacity = 256

        'Get_Sysの設定ファイルは.exeと同じ場所にあるものとする
        strPath = System.Windows.Forms.Application.StartupPath
        ' Makes sure there is exactly one separator: a startup folder without a trailing backslash
        ' gets one. The file name is Get_AppExeName2's result plus ".ini". Put_Sys and both
        ' partial savers build the same path, so they write to the file read here.
        If strPath.EndsWith("\") = False Then strPath = strPath & "\"
        strPath = strPath & Get_AppExeName2() & ".ini"

        'つり銭
        rc = GetPrivateProfileString("Option", "Turisen", "0", wc, wc.Capacity, strPath)
        ' Whatever text the key holds is kept as is; nothing here checks that it is a number.
        strTuri = wc.ToString()

        '匿名表示設定
        rc = GetPrivateProfileString("Option", "Tokumei", "0", wc, wc.Capacity, strPath)
        strTokumeiMode = wc.ToString()

        '入金
        For i = 1 To 7
            ' Keys are the base name plus the index, so i = 3 gives "Nyukin3". Put_Sys uses the
            ' same names, so loading and saving go through the same keys.
            wk = "Nyukin" + i.ToString
            rc = GetPrivateProfileString("Option", wk, "", wc, wc.Capacity, strPath)
            strNyukin(i) = wc.ToString()
        Next

        '出金
        For i = 1 To 7
            wk = "Syukin" + i.ToString
            rc = GetPrivateProfileString("Option", wk, "", wc, wc.Capacity, strPath)
            strSyukin(i) = wc.ToString()
        Next

        '入金項目 2017/05/18
        For i = 1 To 15
            ' The fifteen-slot groups use the same key scheme. NyukinItem, NyukinMoney and
            ' NyukinBiko share the index i, and every saver writes them back with the same i.
            wk = "NyukinItem" + i.ToString
            rc = GetPrivateProfileString("Option", wk, "", wc, wc.Capacity, strPath)
            strNyukinItem(i) = wc.ToString()
        Next

        '入金金額 2017/05/18
        For i = 1 To 15
            wk = "NyukinMoney" + i.ToString
            rc = GetPrivateProfileString("Option", wk, "", wc, wc.Capacity, strPath)
            strNyukinMoney(i) = wc.ToString()
        Next

        '入金備考 2017/05/18
        For i = 1 To 15
            wk = "NyukinBiko" + i.ToString
            rc = GetPrivateProfileString("Option", wk, "", wc, wc.Capacity, strPath)
            strNyukinBiko(i) = wc.ToString()
        Next

        '出金項目 2017/05/18
        For i = 1 To 15
            wk = "SyukinItem" + i.ToString
            rc = GetPrivateProfileString("Option", wk, "", wc, wc.Capacity, strPath)
            strSyukinItem(i) = wc.ToString()
        Next

        '出金金額 2017/05/18
        For i = 1 To 15
            ' The withdrawal groups mirror the deposit groups key for key, using the prefix Syukin
            ' instead of Nyukin.
            wk = "SyukinMoney" + i.ToString
            rc = GetPrivateProfileString("Option", wk, "", wc, wc.Capacity, strPath)
            strSyukinMoney(i) = wc.ToString()
        Next

        '出金備考 2017/05/18
        For i = 1 To 15
            wk = "SyukinBiko" + i.ToString
            rc = GetPrivateProfileString("Option", wk, "", wc, wc.Capacity, strPath)
            strSyukinBiko(i) = wc.ToString()
        Next

        '帳票保険外項目
        For i = 1 To 7
            wk = "ReportHokengaiName" + i.ToString
            rc = GetPrivateProfileString("Option", wk, "", wc, wc.Capacity, strPath)
            strReportHokengaiName(i) = wc.ToString()
        Next

        '帳票保険外項目外来
        For i = 1 To 10
            ' The mapping text is stored exactly as read. Calc_Print_Hokengai compares it exactly,
            ' so any spelling other than "自費1" to "自費10" maps nothing.
            wk = "ReportHokengaiGai" + i.ToString
            rc = GetPrivateProfileString("Option", wk, "", wc, wc.Capacity, strPath)
            strReportHokengaiGai(i) = wc.ToString()
        Next

        '帳票保険外項目入院
        For i = 1 To 10
            ' The inpatient mapping is read the same way. "室料" is also a valid value for it.
            wk = "ReportHokengaiNyu" + i.ToString
            rc = GetPrivateProfileString("Option", wk, "", wc, wc.Capacity, strPath)
            strReportHokengaiNyu(i) = wc.ToString()
        Next
        ' These assignments come after the ini reads, so the three slots always hold these fixed
        ' names whatever the file says. A later Put_Sys writes them back to ReportHokengaiName1,
        ' ReportHokengaiName2 and ReportHokengaiNyu2 unless they were changed in between.
        strReportHokengaiName(1) = "診断書"
        strReportHokengaiName(2) = "室料"
        strReportHokengaiNyu(2) = "室料"
        ' The return is always 0; a failed read shows up only as default values.
        Return 0

    End Function

    '基本設定更新
    Public Function Put_Sys() As Integer
        ' Writes every setting that Get_Sys reads back to the same section and keys, in the same
        ' order, and returns 0 on every path. It saves whatever the arrays currently hold, so
        ' calling it before Get_Sys writes the arrays' state at that moment.
        Dim i As Integer
        Dim rc As Integer
        Dim wk As String
        Dim strPath As String

        'Get_Sysの設定ファイルは.exeと同じ場所にあるものとする
        strPath = System.Windows.Forms.Application.StartupPath
        If strPath.EndsWith("\") = False Then strPath = strPath & "\"
        ' Uses the same path rule as Get_Sys, so the file written here is the one the next load
        ' reads.
        strPath = strPath & Get_AppExeName2() & ".ini"

        'つり銭
        rc = WritePrivateProfileString("Option", "Turisen", strTuri, strPath)

        '匿名表示設定
        rc = WritePrivateProfileString("Option", "Tokumei", strTokumeiMode, strPath)

        '入金
        For i = 1 To 7
            wk = "Nyukin" + i.ToString
            ' strNyukin slots 8 to 10 are not saved, matching the seven keys that Get_Sys reads.
            rc = WritePrivateProfileString("Option", wk, strNyukin(i), strPath)
        Next

        '出金
        For i = 1 To 7
            wk = "Syukin" + i.ToString
            rc = WritePrivateProfileString("Option", wk, strSyukin(i), strPath)
        Next

        '入金項目
        For i = 1 To 15
            wk = "NyukinItem" + i.ToString
            rc = WritePrivateProfileString("Option", wk, strNyukinItem(i), strPath)
        Next

        '入金金額
        For i = 1 To 15
            wk = "NyukinMoney" + i.ToString
            rc = WritePrivateProfileString("Option", wk, strNyukinMoney(i), strPath)
        Next

        '入金備考
        For i = 1 To 15
            wk = "NyukinBiko" + i.ToString
            rc = WritePrivateProfileString("Option", wk, strNyukinBiko(i), strPath)
        Next

        '出金項目
        For i = 1 To 15
            wk = "SyukinItem" + i.ToString
            rc = WritePrivateProfileString("Option", wk, strSyukinItem(i), strPath)
        Next

        '出金金額
        For i = 1 To 15
            wk = "SyukinMoney" + i.ToString
            rc = WritePrivateProfileString("Option", wk, strSyukinMoney(i), strPath)
        Next

        '出金備考
        For i = 1 To 15
            wk = "SyukinBiko" + i.ToString
            rc = WritePrivateProfileString("Option", wk, strSyukinBiko(i), strPath)
        Next

        '帳票保険外項目
        For i = 1 To 7
            wk = "ReportHokengaiName" + i.ToString
            ' The fixed names that Get_Sys forced into slots 1 and 2 are saved like any other
            ' value.
            rc = WritePrivateProfileString("Option", wk, strReportHokengaiName(i), strPath)
        Next

        '帳票保険外項目外来
        For i = 1 To 10
            wk = "ReportHokengaiGai" + i.ToString
            ' Outpatient and inpatient mappings are written in full, ten keys each, including the
            ' forced "室料" in inpatient slot 2.
            rc = WritePrivateProfileString("Option", wk, strReportHokengaiGai(i), strPath)
        Next

        '帳票保険外項目入院
        For i = 1 To 10
            wk = "ReportHokengaiNyu" + i.ToString
            rc = WritePrivateProfileString("Option", wk, strReportHokengaiNyu(i), strPath)
        Next

        Return 0

    End Function

    '基本設定更新_入金 2017/05/18
    Public Function Put_Sys_Nyukin() As Integer
        ' Saves only the fifteen deposit item, money and remark keys and leaves every other key in
        ' the file as it is. Deposit rows can therefore be saved without touching the mapping,
        ' caption or change-money keys.
        Dim i As Integer
        Dim rc As Integer
        Dim wk As String
        Dim strPath As String

        'Get_Sysの設定ファイルは.exeと同じ場所にあるものとする
        strPath = System.Windows.Forms.Application.StartupPath
        If strPath.EndsWith("\") = False Then strPath = strPath & "\"
        strPath = strPath & Get_AppExeName2() & ".ini"

        '入金項目
        For i = 1 To 15
            ' Key names match those used by Put_Sys and Get_Sys, so the values written here are
            ' the ones the next Get_Sys loads.
            wk = "NyukinItem" + i.ToString
            rc = WritePrivateProfileString("Option", wk, strNyukinItem(i), strPath)
        Next

        '入金金額
        For i = 1 To 15
            wk = "NyukinMoney" + i.ToString
            rc = WritePrivateProfileString("Option", wk, strNyukinMoney(i), strPath)
        Next

        '入金備考
        For i = 1 To 15
            wk = "NyukinBiko" + i.ToString
            rc = WritePrivateProfileString("Option", wk, strNyukinBiko(i), strPath)
        Next

        ' Returns 0 on every path.
        Return 0

    End Function

    '基本設定更新_出金 2017/05/18
    Public Function Put_Sys_Syukin() As Integer
        ' Withdrawal counterpart of Put_Sys_Nyukin. It writes only SyukinItem, SyukinMoney and
        ' SyukinBiko 1 to 15, leaving deposit and all other keys untouched.
        Dim i As Integer
        Dim rc As Integer
        Dim wk As String
        Dim strPath As String

        'Get_Sysの設定ファイルは.exeと同じ場所にあるものとする
        strPath = System.Windows.Forms.Application.StartupPath
        If strPath.EndsWith("\") = False Then strPath = strPath & "\"
        strPath = strPath & Get_AppExeName2() & ".ini"

        '出金項目
        For i = 1 To 15
            ' Same key scheme as Put_Sys. Running this and Put_Sys_Nyukin in either order leaves
            ' these 90 keys exactly as Put_Sys would write them.
            wk = "SyukinItem" + i.ToString
            rc = WritePrivateProfileString("Option", wk, strSyukinItem(i), strPath)
        Next

        '出金金額
        For i = 1 To 15
            wk = "SyukinMoney" + i.ToString
            rc = WritePrivateProfileString("Option", wk, strSyukinMoney(i), strPath)
        Next

        '出金備考
        For i = 1 To 15
            wk = "SyukinBiko" + i.ToString
            rc = WritePrivateProfileString("Option", wk, strSyukinBiko(i), strPath)
        Next

        ' Returns 0 on every path, like the other savers.
        Return 0

    End Function

End Module
