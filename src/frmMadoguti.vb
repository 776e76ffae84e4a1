''' <summary>
''' Produces the cash-window income report. cmdPrint_Click validates the selected payment kind, the
''' ten denomination counts and the change fund, then builds the header strings and calls Calc_Data.
''' For the kind "現金" it also works out deposits, withdrawals and counted-versus-expected cash, and
''' finally calls Print_MadogutiSyusi. Calc_Data rereads frmMain.dgvData on every call, clearing and
''' refilling the class-level summary slots and fourteen detail lists. Print_MadogutiSyusi turns
''' those same fields into a summary sheet plus pages for each checked list through
''' Print_Sub_ichiran. Because the totals pass between methods only through class fields, order
''' matters: strWPrintHeadData(3) must be set before Calc_Data, and the cash slots must be filled
''' after it. frmMadoguti_Load fills the kind list, the printer list and the change fund.
''' </summary>
Public Class frmMadoguti
    ''' <summary>
    ''' Per-slot counts and amounts for the summary sheet, indexed 1 to 40 with slot 0 unused. Slots
    ''' 1–12 hold insured amounts by category: 1–6 for 入院 rows and 7–12 for the rest. Slot 13 is the
    ''' non-insured total, and 14–20 split it by item. Slot 21 holds deposits, 22 the column 26
    ''' amounts, 23 total income, 24 the change fund, 25 withdrawals, 28 expected cash, 29 counted
    ''' cash and 30 their difference. Slots 31–33 hold the unpaid amounts.
    ''' </summary>
    Dim intWPrintDataMadogutiCount(40) As Integer
    ''' <summary>
    ''' Amounts for the same slot numbers as intWPrintDataMadogutiCount: wherever Calc_Data adds 1
    ''' to a count slot, it adds the row's money to the matching slot here. cmdPrint_Click gives
    ''' values only to the amount side of slots 21, 23, 24, 25, 28, 29 and 30, so their count slots
    ''' keep the zero Calc_Data wrote. Print_MadogutiSyusi therefore prints no count cell for any of
    ''' them.
    ''' </summary>
    Dim intWPrintDataMadogutiKingaku(40) As Integer
    ''' <summary>
    ''' Header strings filled from index 1 by cmdPrint_Click: 1 is the period line, 2 the creation
    ''' date, 3 the payment kind name. Calc_Data tests slot 3 against "現金", Print_MadogutiSyusi
    ''' writes all three on the summary sheet, and Print_Sub_ichiran copies slots 1 and 3 onto every
    ''' list page.
    ''' </summary>
    Dim strWPrintHeadData(3) As String
    ''' <summary>
    ''' Denomination counts, where index 1 is 10,000 yen and index 10 is 1 yen. Print_MadogutiSyusi
    ''' writes them in this order through strPrintSyushiCellK.
    ''' </summary>
    Dim intWPrintKinsyuData(10) As Integer

    ''' <summary>
    ''' Fourteen parallel lists of up to 300 entries each, filled from index 1. intDataCountN is the
    ''' number of entries in use. A 301st entry in any list throws inside Calc_Data's Try, which
    ''' then returns -1.
    ''' </summary>
    Dim strDataGainyu1(300) As String
    Dim strDataCode1(300) As String
    Dim strDataName1(300) As String
    Dim strDataHDay1(300) As String
    Dim intDataKingaku1(300) As Integer
    Dim strDataNDay1(300) As String
    Dim strDataComment1(300) As String
    ''' <summary>
    ''' List 1 takes insured amounts for column 6 codes up to 38. Every count is incremented before
    ''' its write, so entries sit at 1 to intDataCount1 and index 0 is never written.
    ''' Print_Sub_ichiran reads exactly that range.
    ''' </summary>
    Dim intDataCount1 As Integer = 0
    ''' <summary>
    ''' List 2 holds insured amounts for column 6 codes 41 to 99 and is printed under chkReport3.
    ''' </summary>
    Dim strDataGainyu2(300) As String
    Dim strDataCode2(300) As String
    Dim strDataName2(300) As String
    Dim strDataHDay2(300) As String
    Dim intDataKingaku2(300) As Integer
    Dim strDataNDay2(300) As String
    Dim strDataComment2(300) As String
    Dim intDataCount2 As Integer = 0
    ''' <summary>
    ''' List 3 holds insured amounts for code 980 and is printed under chkReport4.
    ''' </summary>
    Dim strDataGainyu3(300) As String
    Dim strDataCode3(300) As String
    Dim strDataName3(300) As String
    Dim strDataHDay3(300) As String
    Dim intDataKingaku3(300) As Integer
    Dim strDataNDay3(300) As String
    Dim strDataComment3(300) As String
    Dim intDataCount3 As Integer = 0
    ''' <summary>
    ''' List 4 holds insured amounts for code 973 and is printed under chkReport5.
    ''' </summary>
    Dim strDataGainyu4(300) As String
    Dim strDataCode4(300) As String
    Dim strDataName4(300) As String
    Dim strDataHDay4(300) As String
    Dim intDataKingaku4(300) As Integer
    Dim strDataNDay4(300) As String
    Dim strDataComment4(300) As String
    Dim intDataCount4 As Integer = 0
    ''' <summary>
    ''' List 5 holds insured amounts for codes 971 and 975 and is printed under chkReport6.
    ''' </summary>
    Dim strDataGainyu5(300) As String
    Dim strDataCode5(300) As String
    Dim strDataName5(300) As String
    Dim strDataHDay5(300) As String
    Dim intDataKingaku5(300) As Integer
    Dim strDataNDay5(300) As String
    Dim strDataComment5(300) As String
    Dim intDataCount5 As Integer = 0
    ''' <summary>
    ''' List 6 holds the amount of non-insured item 1 for each row that has one, with an empty
    ''' comment, and is printed under chkReport7.
    ''' </summary>
    Dim strDataGainyu6(300) As String
    Dim strDataCode6(300) As String
    Dim strDataName6(300) As String
    Dim strDataHDay6(300) As String
    Dim intDataKingaku6(300) As Integer
    Dim strDataNDay6(300) As String
    Dim strDataComment6(300) As String
    Dim intDataCount6 As Integer = 0
    ''' <summary>
    ''' List 7 holds non-insured item 2 amounts the same way and is printed under chkReport8.
    ''' </summary>
    Dim strDataGainyu7(300) As String
    Dim strDataCode7(300) As String
    Dim strDataName7(300) As String
    Dim strDataHDay7(300) As String
    Dim intDataKingaku7(300) As Integer
    Dim strDataNDay7(300) As String
    Dim strDataComment7(300) As String
    Dim intDataCount7 As Integer = 0
    ''' <summary>
    ''' List 8 collects items 3 to 7, one entry per positive item with that item's
    ''' strReportHokengaiName as the comment, and is printed under chkReport9.
    ''' </summary>
    Dim strDataGainyu8(300) As String
    Dim strDataCode8(300) As String
    Dim strDataName8(300) As String
    Dim strDataHDay8(300) As String
    Dim intDataKingaku8(300) As Integer
    Dim strDataNDay8(300) As String
    Dim strDataComment8(300) As String
    Dim intDataCount8 As Integer = 0
    ''' <summary>
    ''' List 9 holds rows whose paid amount fell below a positive non-insured total. The entry
    ''' amount is that whole non-insured total, not the amount paid. It is printed under
    ''' chkReport13.
    ''' </summary>
    Dim strDataGainyu9(300) As String
    Dim strDataCode9(300) As String
    Dim strDataName9(300) As String
    Dim strDataHDay9(300) As String
    Dim intDataKingaku9(300) As Integer
    Dim strDataNDay9(300) As String
    Dim strDataComment9(300) As String
    Dim intDataCount9 As Integer = 0
    ''' <summary>
    ''' List 10 holds the column 13 amounts carried by rows whose column 4 and column 10 share their
    ''' first nine characters, commented with the row state. It is printed under chkReport11.
    ''' </summary>
    Dim strDataGainyu10(300) As String
    Dim strDataCode10(300) As String
    Dim strDataName10(300) As String
    Dim strDataHDay10(300) As String
    Dim intDataKingaku10(300) As Integer
    Dim strDataNDay10(300) As String
    Dim strDataComment10(300) As String
    Dim intDataCount10 As Integer = 0
    ''' <summary>
    ''' List 11 holds the positive insured plus non-insured amount of rows whose column 4 and column
    ''' 10 prefixes differ, commented with the row state. It is printed under chkReport12.
    ''' </summary>
    Dim strDataGainyu11(300) As String
    Dim strDataCode11(300) As String
    Dim strDataName11(300) As String
    Dim strDataHDay11(300) As String
    Dim intDataKingaku11(300) As Integer
    Dim strDataNDay11(300) As String
    Dim strDataComment11(300) As String
    Dim intDataCount11 As Integer = 0
    ''' <summary>
    ''' List 12 holds insured amounts for codes 39 and 40 and is printed under chkReport14.
    ''' </summary>
    Dim strDataGainyu12(300) As String
    Dim strDataCode12(300) As String
    Dim strDataName12(300) As String
    Dim strDataHDay12(300) As String
    Dim intDataKingaku12(300) As Integer
    Dim strDataNDay12(300) As String
    Dim strDataComment12(300) As String
    Dim intDataCount12 As Integer = 0
    ''' <summary>
    ''' List 13 holds the named deposit entries, filled only for "現金". Its Gainyu, Code and HDay
    ''' fields stay empty, and it prints together with list 14 under chkReport10.
    ''' </summary>
    Dim strDataGainyu13(300) As String
    Dim strDataCode13(300) As String
    Dim strDataName13(300) As String
    Dim strDataHDay13(300) As String
    Dim intDataKingaku13(300) As Integer
    Dim strDataNDay13(300) As String
    Dim strDataComment13(300) As String
    Dim intDataCount13 As Integer = 0
    ''' <summary>
    ''' List 14 is the withdrawal counterpart of list 13, filled from the strSyukin arrays under the
    ''' same "現金" condition.
    ''' </summary>
    Dim strDataGainyu14(300) As String
    Dim strDataCode14(300) As String
    Dim strDataName14(300) As String
    Dim strDataHDay14(300) As String
    Dim intDataKingaku14(300) As Integer
    Dim strDataNDay14(300) As String
    Dim strDataComment14(300) As String
    Dim intDataCount14 As Integer = 0

    ''' <summary>
    ''' Closes the form without calculating or printing. Whatever totals the last print left in the
    ''' class fields are not touched.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Each early Exit Sub leaves the class fields exactly as the previous click left them. Only a
    ''' click that passes every box check and gets something other than -1 from Calc_Data reaches
    ''' the printing step.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Dim intRtn As Integer
        Dim intWCount As Integer
        ' 1 asks Print_MadogutiSyusi for a preview, 0 for printing to the printer chosen in
        ' cmbPrinter.
        Dim intWPreview As Integer
        Dim Buf() As String

        ' Every box is validated before any total is built. A rejected entry ends the click with
        ' no report and no totals changed.
        If cmbSKubun1.Text.Length = 0 Then
            ' The kind is checked first because its text later supplies the two-character match
            ' key in Calc_Data and, through Buf, the kind name in strWPrintHeadData(3).
            MessageBox.Show("入金区分を指定して下さい。", "指定エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Each denomination box is checked only when it is non-empty, so a blank box means a count
        ' of zero. A failure names the denomination in the message and stops the click before
        ' anything is totalled.
        If txt10000.Text.Length > 0 Then
            If Is_Numeric(txt10000.Text) = False Then
                MessageBox.Show("10,000円の指定が誤りです。", "窓口現金", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If txt5000.Text.Length > 0 Then
            If Is_Numeric(txt5000.Text) = False Then
                MessageBox.Show("5,000円の指定が誤りです。", "窓口現金", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If txt2000.Text.Length > 0 Then
            If Is_Numeric(txt2000.Text) = False Then
                MessageBox.Show("2,000円の指定が誤りです。", "窓口現金", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If txt1000.Text.Length > 0 Then
            If Is_Numeric(txt1000.Text) = False Then
                MessageBox.Show("1,000円の指定が誤りです。", "窓口現金", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If txt500.Text.Length > 0 Then
            If Is_Numeric(txt500.Text) = False Then
                MessageBox.Show("500円の指定が誤りです。", "窓口現金", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If txt100.Text.Length > 0 Then
            If Is_Numeric(txt100.Text) = False Then
                MessageBox.Show("100円の指定が誤りです。", "窓口現金", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If txt50.Text.Length > 0 Then
            If Is_Numeric(txt50.Text) = False Then
                MessageBox.Show("50円の指定が誤りです。", "窓口現金", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If txt10.Text.Length > 0 Then
            If Is_Numeric(txt10.Text) = False Then
                MessageBox.Show("10円の指定が誤りです。", "窓口現金", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If txt05.Text.Length > 0 Then
            If Is_Numeric(txt05.Text) = False Then
                MessageBox.Show("5円の指定が誤りです。", "窓口現金", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If txt01.Text.Length > 0 Then
            If Is_Numeric(txt01.Text) = False Then
                MessageBox.Show("1円の指定が誤りです。", "窓口現金", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        ' The change fund box follows the same rule. A blank box passes here and becomes a change
        ' fund of 0 in the reconciliation further down.
        If txtTuri.Text.Length > 0 Then
            If Is_Numeric(txtTuri.Text) = False Then
                MessageBox.Show("つり銭の指定が誤りです。", "つり銭", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        intWCount = 0
        ' 前回の金種を残さない
        ReDim intWPrintKinsyuData(10)

        ' A blank box adds nothing to the total. For example, 3 ten-thousand notes and 4 thousand
        ' notes give 34,000.
        If txt10000.Text.Length > 0 Then
            If Is_Numeric(txt10000.Text) = True Then
                ' The 10,000-yen step assigns instead of adding, which agrees with the 0 set
                ' above. Every later step adds its face value times its count.
                intWCount = 10000 * Integer.Parse(txt10000.Text)
                ' Counts are stored as entered, not converted to yen, because the summary sheet
                ' prints the number of pieces per denomination.
                intWPrintKinsyuData(1) = Integer.Parse(txt10000.Text)
            End If
        End If
        If txt5000.Text.Length > 0 Then
            If Is_Numeric(txt5000.Text) = True Then
                ' With 3 in the 10,000 box and 2 here, the running total is 30,000 + 10,000 =
                ' 40,000 after this step.
                intWCount = intWCount + 5000 * Integer.Parse(txt5000.Text)
                intWPrintKinsyuData(2) = Integer.Parse(txt5000.Text)
            End If
        End If
        If txt2000.Text.Length > 0 Then
            If Is_Numeric(txt2000.Text) = True Then
                intWCount = intWCount + 2000 * Integer.Parse(txt2000.Text)
                intWPrintKinsyuData(3) = Integer.Parse(txt2000.Text)
            End If
        End If
        If txt1000.Text.Length > 0 Then
            If Is_Numeric(txt1000.Text) = True Then
                intWCount = intWCount + 1000 * Integer.Parse(txt1000.Text)
                intWPrintKinsyuData(4) = Integer.Parse(txt1000.Text)
            End If
        End If
        If txt500.Text.Length > 0 Then
            If Is_Numeric(txt500.Text) = True Then
                intWCount = intWCount + 500 * Integer.Parse(txt500.Text)
                intWPrintKinsyuData(5) = Integer.Parse(txt500.Text)
            End If
        End If
        If txt100.Text.Length > 0 Then
            If Is_Numeric(txt100.Text) = True Then
                intWCount = intWCount + 100 * Integer.Parse(txt100.Text)
                intWPrintKinsyuData(6) = Integer.Parse(txt100.Text)
            End If
        End If
        If txt50.Text.Length > 0 Then
            If Is_Numeric(txt50.Text) = True Then
                intWCount = intWCount + 50 * Integer.Parse(txt50.Text)
                intWPrintKinsyuData(7) = Integer.Parse(txt50.Text)
            End If
        End If
        If txt10.Text.Length > 0 Then
            If Is_Numeric(txt10.Text) = True Then
                intWCount = intWCount + 10 * Integer.Parse(txt10.Text)
                intWPrintKinsyuData(8) = Integer.Parse(txt10.Text)
            End If
        End If
        If txt05.Text.Length > 0 Then
            If Is_Numeric(txt05.Text) = True Then
                intWCount = intWCount + 5 * Integer.Parse(txt05.Text)
                intWPrintKinsyuData(9) = Integer.Parse(txt05.Text)
            End If
        End If
        If txt01.Text.Length > 0 Then
            If Is_Numeric(txt01.Text) = True Then
                intWCount = intWCount + 1 * Integer.Parse(txt01.Text)
                intWPrintKinsyuData(10) = Integer.Parse(txt01.Text)
            End If
        End If

        ' Buf(0), the code part, is not used in this method. Calc_Data matches grid rows on
        ' cmbSKubun1.Text directly.
        Buf = cmbSKubun1.Text.Split("-")
        ' Builds the period line from the start and end date and time on frmMain, so "09:30"
        ' becomes "09時30分". A date box that does not convert to Date throws here, before anything
        ' is calculated.
        strWPrintHeadData(1) = Convert_Date_Wareki(CType(frmMain.txtSDay1.Text, Date), 1) & " " & _
                               frmMain.txtSTime1.Text.Replace(":", "時") & "分 ～" & _
                               Convert_Date_Wareki(CType(frmMain.txtSDay2.Text, Date), 1) & " " & _
                               frmMain.txtSTime2.Text.Replace(":", "時") & "分"
        ' Slot 2 takes the clock time at the moment of the click, formatted by Convert_Date_Wareki
        ' with style 8, while the period line above uses style 1.
        strWPrintHeadData(2) = Convert_Date_Wareki(System.DateTime.Now, 8)
        ' This must be set before Calc_Data runs, because Calc_Data reads slot 3 to decide whether
        ' to build the deposit and withdrawal lists. Buf(1) is the text after the first "-" of the
        ' "code-name" entry built in frmMadoguti_Load: "01-現金" gives "現金". A name that contains
        ' another "-" is cut at it.
        strWPrintHeadData(3) = Buf(1)

        ' Calc_Data zeroes all 40 slots, so the cash figures below have to be added after this
        ' call, not before.
        intRtn = Calc_Data()
        ' On -1 nothing is printed. The partly built slots and lists stay in the class fields
        ' until the next call to Calc_Data clears them at its start.
        If intRtn = -1 Then
            MessageBox.Show("集計できないデータがあります。", "窓口収入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The cash reconciliation runs only for the kind "現金". For any other kind, slots 21 and
        ' 23–30 keep the zeros written by Calc_Data.
        If strWPrintHeadData(3) = "現金" Then
            ' VB's IsNumeric guards the parse here. A blank change fund box fails it and gives
            ' slot 24 a value of 0.
            If IsNumeric(txtTuri.Text) Then
                intWPrintDataMadogutiKingaku(24) = Integer.Parse(txtTuri.Text)
            Else
                intWPrintDataMadogutiKingaku(24) = 0
            End If
            ' Slot 29 is an amount with no count, so its count stays 0 and Print_MadogutiSyusi
            ' writes no count cell for it.
            intWPrintDataMadogutiCount(29) = 0
            ' intWCount still holds the counted drawer total here. It has to be saved into slot 29
            ' now, because the For loops below reuse intWCount as their counter.
            intWPrintDataMadogutiKingaku(29) = intWCount
            ' The fifteen deposit amounts at indices 1 to 15 are summed into slot 21. A numeric
            ' amount is counted even when its item name is blank, while Calc_Data puts only named
            ' entries into list 13, so slot 21 and the list 13 total can differ.
            For intWCount = 1 To 15
                If Is_Numeric(strNyukinMoney(intWCount)) Then
                    ' These running sums start from the zeros Calc_Data wrote into slots 1–40 just
                    ' above. Deposit amounts that are not numeric are skipped.
                    intWPrintDataMadogutiKingaku(21) = intWPrintDataMadogutiKingaku(21) + Integer.Parse(strNyukinMoney(intWCount))
                End If
            Next intWCount
            ' Only slots 1 to 13 are summed. Slots 1–12 are the insured categories and 13 is the
            ' non-insured total, while 14–20 break 13 down again and would count it twice. Slot 22
            ' is not part of the total.
            For intWCount = 1 To 13
                intWPrintDataMadogutiKingaku(23) = intWPrintDataMadogutiKingaku(23) + intWPrintDataMadogutiKingaku(intWCount)
            Next intWCount
            ' Deposits join the category totals. Categories summing to 48,000 plus deposits of
            ' 2,000 make slot 23 equal 50,000, the income figure used in the expected-cash example
            ' below.
            intWPrintDataMadogutiKingaku(23) = intWPrintDataMadogutiKingaku(23) + intWPrintDataMadogutiKingaku(21)
            ' Withdrawal amounts at indices 1 to 15 are summed into slot 25 in the same way,
            ' skipping any that are not numeric.
            For intWCount = 1 To 15
                If Is_Numeric(strSyukinMoney(intWCount)) Then
                    intWPrintDataMadogutiKingaku(25) = intWPrintDataMadogutiKingaku(25) + Integer.Parse(strSyukinMoney(intWCount))
                End If
            Next intWCount
            ' Expected drawer cash is total income (23) plus change fund (24), minus withdrawals
            ' (25), plus 26, minus 27. With income 50,000, a change fund of 30,000 and withdrawals
            ' of 2,000, this gives 78,000. Slots 26 and 27 are only ever zeroed in Calc_Data, so
            ' they add nothing here.
            intWPrintDataMadogutiKingaku(28) = intWPrintDataMadogutiKingaku(23) + intWPrintDataMadogutiKingaku(24) - intWPrintDataMadogutiKingaku(25) + intWPrintDataMadogutiKingaku(26) - intWPrintDataMadogutiKingaku(27)
            ' The difference is counted cash minus expected cash. Counting 78,500 against an
            ' expected 78,000 prints 500, and a shortfall prints a negative amount.
            intWPrintDataMadogutiKingaku(30) = intWPrintDataMadogutiKingaku(29) - intWPrintDataMadogutiKingaku(28)
        End If

        intWPreview = 0
        ' chkPreview alone chooses between preview and printing. The flag is passed on as a plain
        ' integer.
        If chkPreview.Checked = True Then intWPreview = 1

        ' The returned value is kept in intRtn and not looked at after this.
        intRtn = Print_MadogutiSyusi(intWPreview)

    End Sub

    ''' <summary>
    ''' Payment kinds are listed as "code-name". The Split in cmdPrint_Click and the two-character
    ''' match in Calc_Data both depend on this format. txtTuri starts from strTuri.
    ''' </summary>
    Private Sub frmMadoguti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intRtn As Integer
        Dim intWCnt As Integer

        ' The form shows the same icon as frmMain.
        Me.Icon = frmMain.Icon

        ' cmbPrinter is filled with printer names, and Print_MadogutiSyusi later passes its text
        ' to SetPrinter. The returned value is not used.
        intRtn = Add_PrinterName2Comb(cmbPrinter)

        ' The change fund box starts from strTuri, and the user can overwrite it before printing.
        txtTuri.Text = strTuri

        ' Kinds are read from index 1 to intORCANyukinCount. With a count of 0 the loop does not
        ' run and the list is left with no entries.
        For intWCnt = 1 To intORCANyukinCount
            ' The code comes first, so the first two characters Calc_Data compares are the start
            ' of the code. With a two-character code, the name plays no part in matching rows.
            cmbSKubun1.Items.Add(strORCANyukinCode(intWCnt) & "-" & strORCANyukinName(intWCnt))
        Next intWCnt

    End Sub

    ''' <summary>
    ''' Rebuilds every slot and all fourteen lists from frmMain.dgvData for the selected payment
    ''' kind. It returns 0, or -1 when any row throws: a bad number, a string that is too short, or
    ''' a list past 300 entries. After -1 the totals hold whatever was gathered before the failing
    ''' row.
    ''' </summary>
    Private Function Calc_Data() As Integer

        Dim intWCount As Integer = 0
        Dim intWRowMax As Integer
        Dim intWRowCount As Integer
        ' Column 6 parsed as an integer. It picks the insured category in the Select Case at the
        ' end of the row.
        Dim intWDataHokenNum As Integer
        Dim intWDataNyukin As Integer
        Dim intWDataMisyu As Integer
        ' The row's insured amount. It is what reaches slots 1–12 and lists 1–5 and 12, and half
        ' of the list 11 sum.
        Dim intWDataKeika As Integer
        ' The part of the row's payment counted against non-insured items. Only the paid branch
        ' sets it, and it is read only in the list 11 and slot 31 sums.
        Dim intWDataTKei As Integer
        ' The row's non-insured total, the sum of columns 15 to 24. It decides how the paid amount
        ' is split.
        Dim intWDKingaku As Integer
        Dim intWSonota As Integer
        Dim intRtn As Integer
        Dim intWSaKingaku As Integer
        Dim intWSeisen As Integer
        Dim intWRyouyouKingaku As Integer
        ' The column 13 amount carried into list 10 and slots 32 or 33 when the row's two date
        ' prefixes match.
        Dim intWWKingaku As Integer
        ' Set to 1 when the current row passes both the kind test and the state test. Only rows
        ' with 1 are totalled.
        Dim intWFlag As Integer
        ' The current row's ten non-insured item amounts from columns 15 to 24, at indices 1 to
        ' 10.
        Dim intWPrintHokengai() As Integer
        Dim strWDataJoutai As String
        Dim strWDataSKubun As String
        Dim strWDataCode As String
        Dim strWDataHDay As String
        Dim strWDataNDay As String
        Dim strWDataNyuGai As String
        Dim strWDataHoken As String
        Dim strWDataName As String

        intWWKingaku = 0

        ' Eleven elements with index 0 unused. Every matching row overwrites 1 to 10 before they
        ' are summed.
        ReDim intWPrintHokengai(10)
        intWFlag = 0
        intWRyouyouKingaku = 0
        intWSeisen = 0

        ' An exception anywhere below, including the clearing loops, lands in the Catch and makes
        ' the result -1.
        Try

            ' Every call starts from zero, so printing twice does not double the totals.
            For intWCount = 1 To 40
                intWPrintDataMadogutiCount(intWCount) = 0
                intWPrintDataMadogutiKingaku(intWCount) = 0
            Next intWCount
            ' Entries 1 to 300 of every list are blanked. Printing reads only up to each count,
            ' and the counts are reset right after this loop.
            For intWCount = 1 To 300
                strDataGainyu1(intWCount) = ""
                strDataCode1(intWCount) = ""
                strDataName1(intWCount) = ""
                strDataHDay1(intWCount) = ""
                intDataKingaku1(intWCount) = 0
                strDataNDay1(intWCount) = 0
                strDataComment1(intWCount) = ""
                strDataGainyu2(intWCount) = ""
                strDataCode2(intWCount) = ""
                strDataName2(intWCount) = ""
                strDataHDay2(intWCount) = ""
                intDataKingaku2(intWCount) = 0
                strDataNDay2(intWCount) = ""
                strDataComment2(intWCount) = ""
                strDataGainyu3(intWCount) = ""
                strDataCode3(intWCount) = ""
                strDataName3(intWCount) = ""
                strDataHDay3(intWCount) = ""
                intDataKingaku3(intWCount) = 0
                strDataNDay3(intWCount) = ""
                strDataComment3(intWCount) = ""
                strDataGainyu4(intWCount) = ""
                strDataCode4(intWCount) = ""
                strDataName4(intWCount) = ""
                strDataHDay4(intWCount) = ""
                intDataKingaku4(intWCount) = 0
                strDataNDay4(intWCount) = ""
                strDataComment4(intWCount) = ""
                strDataGainyu5(intWCount) = ""
                strDataCode5(intWCount) = ""
                strDataName5(intWCount) = ""
                strDataHDay5(intWCount) = ""
                intDataKingaku5(intWCount) = 0
                strDataNDay5(intWCount) = ""
                strDataComment5(intWCount) = ""
                strDataGainyu6(intWCount) = ""
                strDataCode6(intWCount) = ""
                strDataName6(intWCount) = ""
                strDataHDay6(intWCount) = ""
                intDataKingaku6(intWCount) = 0
                strDataNDay6(intWCount) = ""
                strDataComment6(intWCount) = ""
                strDataGainyu7(intWCount) = ""
                strDataCode7(intWCount) = ""
                strDataName7(intWCount) = ""
                strDataHDay7(intWCount) = ""
                intDataKingaku7(intWCount) = 0
                strDataNDay7(intWCount) = ""
                strDataComment7(intWCount) = ""
                strDataGainyu8(intWCount) = ""
                strDataCode8(intWCount) = ""
                strDataName8(intWCount) = ""
                strDataHDay8(intWCount) = ""
                intDataKingaku8(intWCount) = 0
                strDataNDay8(intWCount) = ""
                strDataComment8(intWCount) = ""
                strDataGainyu9(intWCount) = ""
                strDataCode9(intWCount) = ""
                strDataName9(intWCount) = ""
                strDataHDay9(intWCount) = ""
                intDataKingaku9(intWCount) = 0
                strDataNDay9(intWCount) = ""
                strDataComment9(intWCount) = ""
                strDataGainyu10(intWCount) = ""
                strDataCode10(intWCount) = ""
                strDataName10(intWCount) = ""
                strDataHDay10(intWCount) = ""
                intDataKingaku10(intWCount) = 0
                strDataNDay10(intWCount) = ""
                strDataComment10(intWCount) = ""
                strDataGainyu11(intWCount) = ""
                strDataCode11(intWCount) = ""
                strDataName11(intWCount) = ""
                strDataHDay11(intWCount) = ""
                intDataKingaku11(intWCount) = 0
                strDataNDay11(intWCount) = ""
                strDataComment11(intWCount) = ""
                strDataGainyu12(intWCount) = ""
                strDataCode12(intWCount) = ""
                strDataName12(intWCount) = ""
                strDataHDay12(intWCount) = ""
                intDataKingaku12(intWCount) = 0
                strDataNDay12(intWCount) = ""
                strDataComment12(intWCount) = ""
                strDataGainyu13(intWCount) = ""
                strDataCode13(intWCount) = ""
                strDataName13(intWCount) = ""
                strDataHDay13(intWCount) = ""
                intDataKingaku13(intWCount) = 0
                strDataNDay13(intWCount) = ""
                strDataComment13(intWCount) = ""
                strDataGainyu14(intWCount) = ""
                strDataCode14(intWCount) = ""
                strDataName14(intWCount) = ""
                strDataHDay14(intWCount) = ""
                intDataKingaku14(intWCount) = 0
                strDataNDay14(intWCount) = ""
                strDataComment14(intWCount) = ""
            Next intWCount
            ' Each count is the last written index, so 0 makes the next entry land at index 1.
            intDataCount1 = 0
            intDataCount2 = 0
            intDataCount3 = 0
            intDataCount4 = 0
            intDataCount5 = 0
            intDataCount6 = 0
            intDataCount7 = 0
            intDataCount8 = 0
            intDataCount9 = 0
            intDataCount10 = 0
            intDataCount11 = 0
            intDataCount12 = 0
            intDataCount13 = 0
            intDataCount14 = 0

            ' Rows are read from frmMain's grid on every call, so the report reflects the grid as
            ' it stands when Print is clicked.
            With frmMain.dgvData
                ' An empty grid gives 0 rows, and the loop does not run. For "現金", only lists 13
                ' and 14 can then receive entries.
                intWRowMax = .Rows.Count
                For intWRowCount = 0 To intWRowMax - 1
                    ' Column 11 carries the kind code and column 9 the row state. Together they
                    ' decide whether the row is counted at all.
                    strWDataSKubun = CType(.Rows(intWRowCount).Cells(11).Value, String)
                    strWDataJoutai = CType(.Rows(intWRowCount).Cells(9).Value, String)
                    ' A row matches when the first two characters of column 11 equal those of the
                    ' selected entry. A null or one-character column 11, or a combo text shorter
                    ' than two characters, throws and ends the whole calculation with -1.
                    If strWDataSKubun.Length > 0 AndAlso _
                       cmbSKubun1.Text.Substring(0, 2) = strWDataSKubun.Substring(0, 2) Then
                        ' Only these six kinds from column 9 are counted. Rows of any other kind
                        ' are skipped entirely.
                        If strWDataJoutai = "請求入金" OrElse _
                           strWDataJoutai = "入金" OrElse _
                           strWDataJoutai = "入金取消" OrElse _
                           strWDataJoutai = "請求取消" OrElse _
                           strWDataJoutai = "返金" OrElse _
                           strWDataJoutai = "診療訂正" Then
                            intWFlag = 1
                        Else
                            intWFlag = 0
                        End If
                    Else
                        intWFlag = 0
                    End If
                    ' A row that fails either test leaves every slot and list unchanged.
                    If intWFlag = 1 Then
                        'データを計算します
                        strWDataHoken = CType(.Rows(intWRowCount).Cells(6).Value, String)
                        ' Columns 0, 1, 4, 10 and 5 fill columns C, D, B, F and A of each list
                        ' page. They appear there under the headings 患者番号, 氏名, 発生日, 入金日 or 発生時刻,
                        ' and 外来入院.
                        strWDataCode = CType(.Rows(intWRowCount).Cells(0).Value, String)
                        strWDataName = CType(.Rows(intWRowCount).Cells(1).Value, String)
                        strWDataHDay = CType(.Rows(intWRowCount).Cells(4).Value, String)
                        ' Column 12 is the amount paid and column 13 the amount carried to the
                        ' unpaid lists. A Nothing cell converts to 0, while a value that cannot
                        ' convert to Integer throws and ends the call with -1.
                        intWDataNyukin = CType(.Rows(intWRowCount).Cells(12).Value, Integer)
                        strWDataNDay = CType(.Rows(intWRowCount).Cells(10).Value, String)
                        strWDataNyuGai = CType(.Rows(intWRowCount).Cells(5).Value, String)
                        intWDataMisyu = CType(.Rows(intWRowCount).Cells(13).Value, Integer)
                        ' Columns 15 to 24 are the row's ten non-insured items, read into indices
                        ' 1 to 10.
                        intWPrintHokengai(1) = CType(.Rows(intWRowCount).Cells(15).Value, Integer)
                        intWPrintHokengai(2) = CType(.Rows(intWRowCount).Cells(16).Value, Integer)
                        intWPrintHokengai(3) = CType(.Rows(intWRowCount).Cells(17).Value, Integer)
                        intWPrintHokengai(4) = CType(.Rows(intWRowCount).Cells(18).Value, Integer)
                        intWPrintHokengai(5) = CType(.Rows(intWRowCount).Cells(19).Value, Integer)
                        intWPrintHokengai(6) = CType(.Rows(intWRowCount).Cells(20).Value, Integer)
                        intWPrintHokengai(7) = CType(.Rows(intWRowCount).Cells(21).Value, Integer)
                        intWPrintHokengai(8) = CType(.Rows(intWRowCount).Cells(22).Value, Integer)
                        intWPrintHokengai(9) = CType(.Rows(intWRowCount).Cells(23).Value, Integer)
                        intWPrintHokengai(10) = CType(.Rows(intWRowCount).Cells(24).Value, Integer)
                        ' intWDKingaku is the row's non-insured total, the sum of columns 15–24.
                        intWDKingaku = intWPrintHokengai(1) + intWPrintHokengai(2) + intWPrintHokengai(3) + intWPrintHokengai(4) + intWPrintHokengai(5) + _
                                       intWPrintHokengai(6) + intWPrintHokengai(7) + intWPrintHokengai(8) + intWPrintHokengai(9) + intWPrintHokengai(10)
                        ' Column 6 must parse as an integer. It selects the category in the Select
                        ' Case further down.
                        intWDataHokenNum = Integer.Parse(strWDataHoken)
                        ' Column 25 is only handed to Calc_Print_Hokengai, together with the local
                        ' item amounts and column 5. Column 26 feeds slot 22 just below.
                        intWSaKingaku = CType(.Rows(intWRowCount).Cells(25).Value, Integer)
                        intWSonota = CType(.Rows(intWRowCount).Cells(26).Value, Integer)
                        intWRyouyouKingaku = CType(.Rows(intWRowCount).Cells(27).Value, Integer)
                        intWSeisen = CType(.Rows(intWRowCount).Cells(28).Value, Integer)
                        ' Only the paid branch sets intWDataTKei, and several branches leave
                        ' intWWKingaku alone. These resets keep one row's values from leaking into
                        ' the next.
                        intWDataKeika = 0
                        intWWKingaku = 0
                        intWDataTKei = 0
                        ' The local intWPrintHokengai is passed in here. The per-item blocks below
                        ' read intPrintHokengai instead, which is a different array from this
                        ' local one.
                        intRtn = Calc_Print_Hokengai(intWPrintHokengai, strWDataNyuGai, intWSaKingaku)

                        ' Column 26 goes into slot 22 for every matching row, whatever its kind.
                        If intWSonota > 0 Then
                            intWPrintDataMadogutiCount(22) = intWPrintDataMadogutiCount(22) + 1
                            intWPrintDataMadogutiKingaku(22) = intWPrintDataMadogutiKingaku(22) + intWSonota
                        End If

                        If strWDataJoutai = "請求入金" OrElse _
                           strWDataJoutai = "入金" OrElse _
                           strWDataJoutai = "返金" Then
                            ' Splits the amount paid (column 12) between insured and non-insured.
                            ' Paying 5,000 against a non-insured total of 1,200 puts 3,800 into
                            ' intWDataKeika for the insured category and 1,200 into intWDataTKei.
                            If intWDataNyukin >= intWDKingaku Then
                                intWDataKeika = intWDataNyukin - intWDKingaku
                                intWDataTKei = intWDKingaku
                                intWFlag = 0
                            ElseIf intWDataNyukin < intWDKingaku AndAlso intWDKingaku > 0 Then
                                intWDataKeika = 0
                                intWDataTKei = intWDataNyukin
                                intWFlag = 1
                                intDataCount9 = intDataCount9 + 1
                                strDataGainyu9(intDataCount9) = strWDataNyuGai
                                strDataCode9(intDataCount9) = strWDataCode
                                strDataName9(intDataCount9) = strWDataName
                                strDataHDay9(intDataCount9) = strWDataHDay
                                intDataKingaku9(intDataCount9) = intWDKingaku
                                strDataNDay9(intDataCount9) = strWDataNDay
                                strDataComment9(intDataCount9) = "保険外計=" & intWDKingaku.ToString
                            Else
                                ' Reached only when the paid amount is below a non-insured total
                                ' of 0 or less. For example, a refund row paying -3,000 with no
                                ' non-insured items puts all -3,000 into intWDataKeika.
                                intWDataKeika = intWDataNyukin
                                intWDKingaku = 0
                                intWFlag = 0
                            End If
                            ' For a refund, the column 13 amount is also carried into intWWKingaku
                            ' for the unpaid lists.
                            If strWDataJoutai = "返金" Then
                                intWWKingaku = intWDataMisyu
                            End If
                        ElseIf strWDataJoutai = "診療訂正" Then
                            ' On a correction, a positive paid amount counts as insured income.
                            ' Otherwise the column 13 amount is carried forward instead.
                            If intWDataNyukin > 0 Then
                                intWDataKeika = intWDataNyukin
                                intWWKingaku = 0
                            Else
                                intWDataKeika = 0
                                intWWKingaku = intWDataMisyu
                            End If
                        ElseIf strWDataJoutai = "入金取消" Then
                            ' A payment cancellation takes column 12 as it stands, whatever its
                            ' sign, and also carries column 13 forward.
                            intWDataKeika = intWDataNyukin
                            intWWKingaku = intWDataMisyu
                        Else
                            ' Only 請求取消 can reach this branch. The earlier test admits six states,
                            ' and the other five have their own branches. It adds no insured
                            ' amount.
                            intWDataKeika = 0
                            intWWKingaku = intWDataMisyu
                        End If

                        ' Non-insured item 1 adds to the total in slot 13, to its own slot 14 and
                        ' to list 6. Items 2–7 follow the same pattern with slots 15–20: item 2
                        ' goes to list 7, and items 3–7 share list 8 with their
                        ' strReportHokengaiName as the comment. Items 8–10 count toward
                        ' intWDKingaku only.
                        If intPrintHokengai(1) > 0 Then
                            intWPrintDataMadogutiCount(13) = intWPrintDataMadogutiCount(13) + 1
                            intWPrintDataMadogutiKingaku(13) = intWPrintDataMadogutiKingaku(13) + intPrintHokengai(1)
                            intWPrintDataMadogutiCount(14) = intWPrintDataMadogutiCount(14) + 1
                            intWPrintDataMadogutiKingaku(14) = intWPrintDataMadogutiKingaku(14) + intPrintHokengai(1)
                            ' List 6 entries carry the item 1 amount only, not the row's whole
                            ' non-insured total.
                            intDataCount6 = intDataCount6 + 1
                            strDataGainyu6(intDataCount6) = strWDataNyuGai
                            strDataCode6(intDataCount6) = strWDataCode
                            strDataName6(intDataCount6) = strWDataName
                            strDataHDay6(intDataCount6) = strWDataHDay
                            intDataKingaku6(intDataCount6) = intPrintHokengai(1)
                            strDataNDay6(intDataCount6) = strWDataNDay
                            strDataComment6(intDataCount6) = ""
                        End If
                        If intPrintHokengai(2) > 0 Then
                            intWPrintDataMadogutiCount(13) = intWPrintDataMadogutiCount(13) + 1
                            intWPrintDataMadogutiKingaku(13) = intWPrintDataMadogutiKingaku(13) + intPrintHokengai(2)
                            intWPrintDataMadogutiCount(15) = intWPrintDataMadogutiCount(15) + 1
                            intWPrintDataMadogutiKingaku(15) = intWPrintDataMadogutiKingaku(15) + intPrintHokengai(2)
                            intDataCount7 = intDataCount7 + 1
                            strDataGainyu7(intDataCount7) = strWDataNyuGai
                            strDataCode7(intDataCount7) = strWDataCode
                            strDataName7(intDataCount7) = strWDataName
                            strDataHDay7(intDataCount7) = strWDataHDay
                            intDataKingaku7(intDataCount7) = intPrintHokengai(2)
                            strDataNDay7(intDataCount7) = strWDataNDay
                            strDataComment7(intDataCount7) = ""
                        End If
                        ' Items 3 to 7 each append a separate entry to list 8. A row with two such
                        ' items therefore appears twice, once under each item name.
                        If intPrintHokengai(3) > 0 Then
                            intWPrintDataMadogutiCount(13) = intWPrintDataMadogutiCount(13) + 1
                            intWPrintDataMadogutiKingaku(13) = intWPrintDataMadogutiKingaku(13) + intPrintHokengai(3)
                            intWPrintDataMadogutiCount(16) = intWPrintDataMadogutiCount(16) + 1
                            intWPrintDataMadogutiKingaku(16) = intWPrintDataMadogutiKingaku(16) + intPrintHokengai(3)
                            intDataCount8 = intDataCount8 + 1
                            strDataGainyu8(intDataCount8) = strWDataNyuGai
                            strDataCode8(intDataCount8) = strWDataCode
                            strDataName8(intDataCount8) = strWDataName
                            strDataHDay8(intDataCount8) = strWDataHDay
                            intDataKingaku8(intDataCount8) = intPrintHokengai(3)
                            strDataNDay8(intDataCount8) = strWDataNDay
                            strDataComment8(intDataCount8) = strReportHokengaiName(3)
                        End If
                        If intPrintHokengai(4) > 0 Then
                            intWPrintDataMadogutiCount(13) = intWPrintDataMadogutiCount(13) + 1
                            intWPrintDataMadogutiKingaku(13) = intWPrintDataMadogutiKingaku(13) + intPrintHokengai(4)
                            intWPrintDataMadogutiCount(17) = intWPrintDataMadogutiCount(17) + 1
                            intWPrintDataMadogutiKingaku(17) = intWPrintDataMadogutiKingaku(17) + intPrintHokengai(4)
                            intDataCount8 = intDataCount8 + 1
                            strDataGainyu8(intDataCount8) = strWDataNyuGai
                            strDataCode8(intDataCount8) = strWDataCode
                            strDataName8(intDataCount8) = strWDataName
                            strDataHDay8(intDataCount8) = strWDataHDay
                            intDataKingaku8(intDataCount8) = intPrintHokengai(4)
                            strDataNDay8(intDataCount8) = strWDataNDay
                            strDataComment8(intDataCount8) = strReportHokengaiName(4)
                        End If
                        If intPrintHokengai(5) > 0 Then
                            intWPrintDataMadogutiCount(13) = intWPrintDataMadogutiCount(13) + 1
                            intWPrintDataMadogutiKingaku(13) = intWPrintDataMadogutiKingaku(13) + intPrintHokengai(5)
                            intWPrintDataMadogutiCount(18) = intWPrintDataMadogutiCount(18) + 1
                            intWPrintDataMadogutiKingaku(18) = intWPrintDataMadogutiKingaku(18) + intPrintHokengai(5)
                            intDataCount8 = intDataCount8 + 1
                            strDataGainyu8(intDataCount8) = strWDataNyuGai
                            strDataCode8(intDataCount8) = strWDataCode
                            strDataName8(intDataCount8) = strWDataName
                            strDataHDay8(intDataCount8) = strWDataHDay
                            intDataKingaku8(intDataCount8) = intPrintHokengai(5)
                            strDataNDay8(intDataCount8) = strWDataNDay
                            strDataComment8(intDataCount8) = strReportHokengaiName(5)
                        End If
                        If intPrintHokengai(6) > 0 Then
                            intWPrintDataMadogutiCount(13) = intWPrintDataMadogutiCount(13) + 1
                            intWPrintDataMadogutiKingaku(13) = intWPrintDataMadogutiKingaku(13) + intPrintHokengai(6)
                            intWPrintDataMadogutiCount(19) = intWPrintDataMadogutiCount(19) + 1
                            intWPrintDataMadogutiKingaku(19) = intWPrintDataMadogutiKingaku(19) + intPrintHokengai(6)
                            intDataCount8 = intDataCount8 + 1
                            strDataGainyu8(intDataCount8) = strWDataNyuGai
                            strDataCode8(intDataCount8) = strWDataCode
                            strDataName8(intDataCount8) = strWDataName
                            strDataHDay8(intDataCount8) = strWDataHDay
                            intDataKingaku8(intDataCount8) = intPrintHokengai(6)
                            strDataNDay8(intDataCount8) = strWDataNDay
                            strDataComment8(intDataCount8) = strReportHokengaiName(6)
                        End If
                        If intPrintHokengai(7) > 0 Then
                            intWPrintDataMadogutiCount(13) = intWPrintDataMadogutiCount(13) + 1
                            intWPrintDataMadogutiKingaku(13) = intWPrintDataMadogutiKingaku(13) + intPrintHokengai(7)
                            intWPrintDataMadogutiCount(20) = intWPrintDataMadogutiCount(20) + 1
                            intWPrintDataMadogutiKingaku(20) = intWPrintDataMadogutiKingaku(20) + intPrintHokengai(7)
                            intDataCount8 = intDataCount8 + 1
                            strDataGainyu8(intDataCount8) = strWDataNyuGai
                            strDataCode8(intDataCount8) = strWDataCode
                            strDataName8(intDataCount8) = strWDataName
                            strDataHDay8(intDataCount8) = strWDataHDay
                            intDataKingaku8(intDataCount8) = intPrintHokengai(7)
                            strDataNDay8(intDataCount8) = strWDataNDay
                            strDataComment8(intDataCount8) = strReportHokengaiName(7)
                        End If

                        ' Compares the first nine characters of column 4 and column 10; either one
                        ' being shorter than nine throws. When they match, a nonzero intWWKingaku
                        ' goes to list 10 and to slot 32 for 入院 or slot 33 otherwise. When they
                        ' differ, a positive insured plus non-insured amount goes to list 11 and
                        ' slot 31.
                        If strWDataHDay.Substring(0, 9) = strWDataNDay.Substring(0, 9) Then
                            If intWWKingaku <> 0 Then
                                intDataCount10 = intDataCount10 + 1
                                strDataGainyu10(intDataCount10) = strWDataNyuGai
                                strDataCode10(intDataCount10) = strWDataCode
                                strDataName10(intDataCount10) = strWDataName
                                strDataHDay10(intDataCount10) = strWDataHDay
                                intDataKingaku10(intDataCount10) = intWWKingaku
                                strDataNDay10(intDataCount10) = strWDataNDay
                                strDataComment10(intDataCount10) = strWDataJoutai
                                ' Only a column 5 value of exactly 入院 goes to slot 32. Any other
                                ' value, empty included, goes to slot 33.
                                If strWDataNyuGai = "入院" Then
                                    intWPrintDataMadogutiCount(32) = intWPrintDataMadogutiCount(32) + 1
                                    intWPrintDataMadogutiKingaku(32) = intWPrintDataMadogutiKingaku(32) + intWWKingaku
                                Else
                                    intWPrintDataMadogutiCount(33) = intWPrintDataMadogutiCount(33) + 1
                                    intWPrintDataMadogutiKingaku(33) = intWPrintDataMadogutiKingaku(33) + intWWKingaku
                                End If
                            End If
                        Else
                            If intWDataKeika + intWDataTKei > 0 Then
                                intDataCount11 = intDataCount11 + 1
                                strDataGainyu11(intDataCount11) = strWDataNyuGai
                                strDataCode11(intDataCount11) = strWDataCode
                                strDataName11(intDataCount11) = strWDataName
                                strDataHDay11(intDataCount11) = strWDataHDay
                                intDataKingaku11(intDataCount11) = intWDataKeika + intWDataTKei
                                strDataNDay11(intDataCount11) = strWDataNDay
                                strDataComment11(intDataCount11) = strWDataJoutai
                                If strWDataNyuGai = "入院" Then
                                    intWPrintDataMadogutiCount(31) = intWPrintDataMadogutiCount(31) + 1
                                    intWPrintDataMadogutiKingaku(31) = intWPrintDataMadogutiKingaku(31) + intWDataKeika + intWDataTKei
                                Else
                                    intWPrintDataMadogutiCount(31) = intWPrintDataMadogutiCount(31) + 1
                                    intWPrintDataMadogutiKingaku(31) = intWPrintDataMadogutiKingaku(31) + intWDataKeika + intWDataTKei
                                End If
                            End If
                        End If

                        ' A row with zero insured amount is listed in no category.
                        If intWDataKeika <> 0 OrElse strWDataJoutai = "請求額0" Then
                            ' Column 6 maps to the first slot for 入院 and the second otherwise. Up
                            ' to 38 goes to slots 1/7 and list 1. 39–40 goes to slots 3/9 and list
                            ' 12. 41–99 goes to slots 2/8 and list 2. 971 and 975 go to slots 6/12
                            ' and list 5. 973 goes to slots 5/11 and list 4. 980 goes to slots
                            ' 4/10 and list 3. Any other code is left out of every insured total.
                            Select Case intWDataHokenNum
                                ' Case clauses are tried in order, so this one takes 38 and below,
                                ' including 0 and negative codes. 39 and 40 fall to the next
                                ' clause.
                                Case Is <= 38
                                    If strWDataNyuGai = "入院" Then
                                        intWPrintDataMadogutiCount(1) = intWPrintDataMadogutiCount(1) + 1
                                        intWPrintDataMadogutiKingaku(1) = intWPrintDataMadogutiKingaku(1) + intWDataKeika
                                    Else
                                        intWPrintDataMadogutiCount(7) = intWPrintDataMadogutiCount(7) + 1
                                        intWPrintDataMadogutiKingaku(7) = intWPrintDataMadogutiKingaku(7) + intWDataKeika
                                    End If
                                    intDataCount1 = intDataCount1 + 1
                                    strDataGainyu1(intDataCount1) = strWDataNyuGai
                                    strDataCode1(intDataCount1) = strWDataCode
                                    strDataName1(intDataCount1) = strWDataName
                                    strDataHDay1(intDataCount1) = strWDataHDay
                                    ' List amounts in these categories are the insured part only.
                                    ' The same row's non-insured items appear in lists 6 to 8.
                                    intDataKingaku1(intDataCount1) = intWDataKeika
                                    strDataNDay1(intDataCount1) = strWDataNDay
                                    strDataComment1(intDataCount1) = strWDataJoutai
                                Case 39, 40
                                    If strWDataNyuGai = "入院" Then
                                        intWPrintDataMadogutiCount(3) = intWPrintDataMadogutiCount(3) + 1
                                        intWPrintDataMadogutiKingaku(3) = intWPrintDataMadogutiKingaku(3) + intWDataKeika
                                    Else
                                        intWPrintDataMadogutiCount(9) = intWPrintDataMadogutiCount(9) + 1
                                        intWPrintDataMadogutiKingaku(9) = intWPrintDataMadogutiKingaku(9) + intWDataKeika
                                    End If
                                    intDataCount12 = intDataCount12 + 1
                                    strDataGainyu12(intDataCount12) = strWDataNyuGai
                                    strDataCode12(intDataCount12) = strWDataCode
                                    strDataName12(intDataCount12) = strWDataName
                                    strDataHDay12(intDataCount12) = strWDataHDay
                                    intDataKingaku12(intDataCount12) = intWDataKeika
                                    strDataNDay12(intDataCount12) = strWDataNDay
                                    strDataComment12(intDataCount12) = strWDataJoutai
                                ' A code such as 100 or 972 matches no Case, so the row's insured
                                ' amount appears in no category slot or list.
                                Case 41 To 99
                                    If strWDataNyuGai = "入院" Then
                                        intWPrintDataMadogutiCount(2) = intWPrintDataMadogutiCount(2) + 1
                                        intWPrintDataMadogutiKingaku(2) = intWPrintDataMadogutiKingaku(2) + intWDataKeika
                                    Else
                                        intWPrintDataMadogutiCount(8) = intWPrintDataMadogutiCount(8) + 1
                                        intWPrintDataMadogutiKingaku(8) = intWPrintDataMadogutiKingaku(8) + intWDataKeika
                                    End If
                                    intDataCount2 = intDataCount2 + 1
                                    strDataGainyu2(intDataCount2) = strWDataNyuGai
                                    strDataCode2(intDataCount2) = strWDataCode
                                    strDataName2(intDataCount2) = strWDataName
                                    strDataHDay2(intDataCount2) = strWDataHDay
                                    intDataKingaku2(intDataCount2) = intWDataKeika
                                    strDataNDay2(intDataCount2) = strWDataNDay
                                    strDataComment2(intDataCount2) = strWDataJoutai
                                Case 971, 975
                                    If strWDataNyuGai = "入院" Then
                                        intWPrintDataMadogutiCount(6) = intWPrintDataMadogutiCount(6) + 1
                                        intWPrintDataMadogutiKingaku(6) = intWPrintDataMadogutiKingaku(6) + intWDataKeika
                                    Else
                                        intWPrintDataMadogutiCount(12) = intWPrintDataMadogutiCount(12) + 1
                                        intWPrintDataMadogutiKingaku(12) = intWPrintDataMadogutiKingaku(12) + intWDataKeika
                                    End If
                                    intDataCount5 = intDataCount5 + 1
                                    strDataGainyu5(intDataCount5) = strWDataNyuGai
                                    strDataCode5(intDataCount5) = strWDataCode
                                    strDataName5(intDataCount5) = strWDataName
                                    strDataHDay5(intDataCount5) = strWDataHDay
                                    intDataKingaku5(intDataCount5) = intWDataKeika
                                    strDataNDay5(intDataCount5) = strWDataNDay
                                    strDataComment5(intDataCount5) = strWDataJoutai
                                Case 973
                                    If strWDataNyuGai = "入院" Then
                                        intWPrintDataMadogutiCount(5) = intWPrintDataMadogutiCount(5) + 1
                                        intWPrintDataMadogutiKingaku(5) = intWPrintDataMadogutiKingaku(5) + intWDataKeika
                                    Else
                                        intWPrintDataMadogutiCount(11) = intWPrintDataMadogutiCount(11) + 1
                                        intWPrintDataMadogutiKingaku(11) = intWPrintDataMadogutiKingaku(11) + intWDataKeika
                                    End If
                                    intDataCount4 = intDataCount4 + 1
                                    strDataGainyu4(intDataCount4) = strWDataNyuGai
                                    strDataCode4(intDataCount4) = strWDataCode
                                    strDataName4(intDataCount4) = strWDataName
                                    strDataHDay4(intDataCount4) = strWDataHDay
                                    intDataKingaku4(intDataCount4) = intWDataKeika
                                    strDataNDay4(intDataCount4) = strWDataNDay
                                    strDataComment4(intDataCount4) = strWDataJoutai
                                Case 980
                                    If strWDataNyuGai = "入院" Then
                                        intWPrintDataMadogutiCount(4) = intWPrintDataMadogutiCount(4) + 1
                                        intWPrintDataMadogutiKingaku(4) = intWPrintDataMadogutiKingaku(4) + intWDataKeika
                                    Else
                                        intWPrintDataMadogutiCount(10) = intWPrintDataMadogutiCount(10) + 1
                                        intWPrintDataMadogutiKingaku(10) = intWPrintDataMadogutiKingaku(10) + intWDataKeika
                                    End If
                                    intDataCount3 = intDataCount3 + 1
                                    strDataGainyu3(intDataCount3) = strWDataNyuGai
                                    strDataCode3(intDataCount3) = strWDataCode
                                    strDataName3(intDataCount3) = strWDataName
                                    strDataHDay3(intDataCount3) = strWDataHDay
                                    intDataKingaku3(intDataCount3) = intWDataKeika
                                    strDataNDay3(intDataCount3) = strWDataNDay
                                    strDataComment3(intDataCount3) = strWDataJoutai
                            End Select
                        End If
                    End If
                Next intWRowCount
            End With
            ' The free-form deposit and withdrawal entries become lists 13 and 14 only for "現金",
            ' each dated with frmMain.txtSDay1. A named entry whose amount does not convert to
            ' Integer throws, and Calc_Data returns -1.
            If strWPrintHeadData(3) = "現金" Then
                For intWCount = 1 To 15
                    ' Only entries with a non-empty item name are listed, and they keep their
                    ' original order from index 1 to 15.
                    If strNyukinItem(intWCount).Length > 0 Then
                        intDataCount13 = intDataCount13 + 1
                        strDataGainyu13(intDataCount13) = ""
                        strDataCode13(intDataCount13) = ""
                        strDataName13(intDataCount13) = strNyukinItem(intWCount)
                        strDataHDay13(intDataCount13) = ""
                        intDataKingaku13(intDataCount13) = CType(strNyukinMoney(intWCount), Integer)
                        strDataNDay13(intDataCount13) = frmMain.txtSDay1.Text
                        ' Each entry's remark takes strNyukinBiko at the same index.
                        strDataComment13(intDataCount13) = strNyukinBiko(intWCount)
                    End If
                Next intWCount
                For intWCount = 1 To 15
                    If strSyukinItem(intWCount).Length > 0 Then
                        intDataCount14 = intDataCount14 + 1
                        strDataGainyu14(intDataCount14) = ""
                        strDataCode14(intDataCount14) = ""
                        strDataName14(intDataCount14) = strSyukinItem(intWCount)
                        strDataHDay14(intDataCount14) = ""
                        intDataKingaku14(intDataCount14) = CType(strSyukinMoney(intWCount), Integer)
                        strDataNDay14(intDataCount14) = frmMain.txtSDay1.Text
                        strDataComment14(intDataCount14) = strSyukinBiko(intWCount)
                    End If
                Next intWCount
            End If
            ' Reaching this line means every matching row and named entry converted.
            ' cmdPrint_Click treats any value other than -1 as success.
            Calc_Data = 0
        Catch ex As Exception
            ' The exception itself is discarded, and the caller shows one generic message.
            Calc_Data = -1
        End Try

    End Function

    ''' <summary>
    ''' Writes the summary sheet from the template, then adds pages for each checked list. It
    ''' previews when intWWFlag is 1 and prints otherwise. The summary sheet is written regardless
    ''' of chkReport1. No value is assigned, so the function returns 0.
    ''' </summary>
    Private Function Print_MadogutiSyusi(ByVal intWWFlag As Integer) As Integer

        ' The template must exist in the folder returned by Get_AppPath2.
        Dim strWFileName As String = Get_AppPath2() & "\窓口収入報告書.xls"
        ' Headings 1 to 7 become cells A4 to G4 of each list page. Index 0 is unused.
        Dim strPrintMadogutiMidashi(7) As String
        Dim strWPrintTable As String
        Dim intWCount As Integer
        Dim bolRtn As Boolean
        Dim intRtn As Integer

        ' These headings serve lists 1–9 and 12. They are rewritten twice further down for the
        ' other lists.
        strPrintMadogutiMidashi(1) = "外来入院"
        strPrintMadogutiMidashi(2) = "発生日"
        strPrintMadogutiMidashi(3) = "患者番号"
        strPrintMadogutiMidashi(4) = "氏名"
        strPrintMadogutiMidashi(5) = "金額"
        strPrintMadogutiMidashi(6) = "入金日"
        strPrintMadogutiMidashi(7) = "備考"

        With XlsReportCtrl1
            ' Every page written later, here and inside Print_Sub_ichiran, is added between this
            ' Start.File and the output call at the end.
            .FileName = strWFileName
            .Start.File()

            strWPrintTable = "窓口収入報告書"

            ' The summary sheet is the first page, and every cell written up to the Page.End below
            ' lands on it.
            .Page.Begin(strWPrintTable, "1")

            ' Cell addresses come from strPrintSyushiCellT, indexed the same way as
            ' strWPrintHeadData.
            .Cell(strPrintSyushiCellT(1)).Value = strWPrintHeadData(1)
            .Cell(strPrintSyushiCellT(2)).Value = strWPrintHeadData(2)
            .Cell(strPrintSyushiCellT(3)).Value = strWPrintHeadData(3)

            ' Item n's name labels the amounts Calc_Data put into slot 13+n. For example, item 3
            ' labels slot 16.
            .Cell(strPrintHokengaiCellT(1)).Value = strReportHokengaiName(1)
            .Cell(strPrintHokengaiCellT(2)).Value = strReportHokengaiName(2)
            .Cell(strPrintHokengaiCellT(3)).Value = strReportHokengaiName(3)
            .Cell(strPrintHokengaiCellT(4)).Value = strReportHokengaiName(4)
            .Cell(strPrintHokengaiCellT(5)).Value = strReportHokengaiName(5)
            .Cell(strPrintHokengaiCellT(6)).Value = strReportHokengaiName(6)
            .Cell(strPrintHokengaiCellT(7)).Value = strReportHokengaiName(7)

            ' Only slots 1–30 reach the summary sheet, so slots 31–33 are not printed here. Zero
            ' counts and amounts are skipped, leaving those cells as they are in the template.
            For intWCount = 1 To 30
                If intWPrintDataMadogutiCount(intWCount) <> 0 Then
                    .Cell(strPrintSyushiCell1(intWCount)).Value = intWPrintDataMadogutiCount(intWCount)
                End If
                If intWPrintDataMadogutiKingaku(intWCount) <> 0 Then
                    .Cell(strPrintSyushiCell2(intWCount)).Value = intWPrintDataMadogutiKingaku(intWCount)
                End If
            Next intWCount

            ' Denomination counts are written even when they are zero.
            For intWCount = 1 To 10
                .Cell(strPrintSyushiCellK(intWCount)).Value = intWPrintKinsyuData(intWCount)
            Next intWCount

            ' The summary page is closed before any list page begins.
            .Page.End()

            ' The list number and the check box number do not line up, and the printed titles
            ' differ from the captions. For example, chkReport2 prints list 1 and chkReport14
            ' prints list 12.
            If chkReport2.Checked = True Then
                intRtn = Print_Sub_ichiran(XlsReportCtrl1, "社保患者一覧", intDataCount1, strDataGainyu1, strDataCode1, strDataName1, strDataHDay1, intDataKingaku1, strDataNDay1, strDataComment1, strPrintMadogutiMidashi)
            End If
            If chkReport3.Checked = True Then
                intRtn = Print_Sub_ichiran(XlsReportCtrl1, "国保患者一覧", intDataCount2, strDataGainyu2, strDataCode2, strDataName2, strDataHDay2, intDataKingaku2, strDataNDay2, strDataComment2, strPrintMadogutiMidashi)
            End If
            If chkReport4.Checked = True Then
                intRtn = Print_Sub_ichiran(XlsReportCtrl1, "自費患者一覧", intDataCount3, strDataGainyu3, strDataCode3, strDataName3, strDataHDay3, intDataKingaku3, strDataNDay3, strDataComment3, strPrintMadogutiMidashi)
            End If
            If chkReport5.Checked = True Then
                intRtn = Print_Sub_ichiran(XlsReportCtrl1, "事故患者一覧", intDataCount4, strDataGainyu4, strDataCode4, strDataName4, strDataHDay4, intDataKingaku4, strDataNDay4, strDataComment4, strPrintMadogutiMidashi)
            End If
            If chkReport6.Checked = True Then
                intRtn = Print_Sub_ichiran(XlsReportCtrl1, "その他患者一覧", intDataCount5, strDataGainyu5, strDataCode5, strDataName5, strDataHDay5, intDataKingaku5, strDataNDay5, strDataComment5, strPrintMadogutiMidashi)
            End If
            If chkReport7.Checked = True Then
                intRtn = Print_Sub_ichiran(XlsReportCtrl1, "文書患者一覧", intDataCount6, strDataGainyu6, strDataCode6, strDataName6, strDataHDay6, intDataKingaku6, strDataNDay6, strDataComment6, strPrintMadogutiMidashi)
            End If
            If chkReport8.Checked = True Then
                intRtn = Print_Sub_ichiran(XlsReportCtrl1, "室料差額患者一覧", intDataCount7, strDataGainyu7, strDataCode7, strDataName7, strDataHDay7, intDataKingaku7, strDataNDay7, strDataComment7, strPrintMadogutiMidashi)
            End If
            If chkReport9.Checked = True Then
                intRtn = Print_Sub_ichiran(XlsReportCtrl1, "他自費患者一覧", intDataCount8, strDataGainyu8, strDataCode8, strDataName8, strDataHDay8, intDataKingaku8, strDataNDay8, strDataComment8, strPrintMadogutiMidashi)
            End If
            ' chkReport13 prints list 9, the rows whose payment fell below their non-insured
            ' total.
            If chkReport13.Checked = True Then
                intRtn = Print_Sub_ichiran(XlsReportCtrl1, "自費一部入金患者一覧", intDataCount9, strDataGainyu9, strDataCode9, strDataName9, strDataHDay9, intDataKingaku9, strDataNDay9, strDataComment9, strPrintMadogutiMidashi)
            End If
            If chkReport14.Checked = True Then
                intRtn = Print_Sub_ichiran(XlsReportCtrl1, "高齢者患者一覧", intDataCount12, strDataGainyu12, strDataCode12, strDataName12, strDataHDay12, intDataKingaku12, strDataNDay12, strDataComment12, strPrintMadogutiMidashi)
            End If
            ' Column F is headed 発生時刻 for lists 10 and 11. It reads 入金日 again for lists 13 and 14,
            ' where the first three headings are blank.
            strPrintMadogutiMidashi(1) = "外来入院"
            strPrintMadogutiMidashi(2) = "発生日"
            strPrintMadogutiMidashi(3) = "患者番号"
            strPrintMadogutiMidashi(4) = "氏名"
            strPrintMadogutiMidashi(5) = "金額"
            strPrintMadogutiMidashi(6) = "発生時刻"
            strPrintMadogutiMidashi(7) = "備考"
            ' chkReport11 and chkReport12 are hidden and unchecked in the designer.
            If chkReport11.Checked = True Then
                intRtn = Print_Sub_ichiran(XlsReportCtrl1, "未収発生一覧", intDataCount10, strDataGainyu10, strDataCode10, strDataName10, strDataHDay10, intDataKingaku10, strDataNDay10, strDataComment10, strPrintMadogutiMidashi)
            End If
            If chkReport12.Checked = True Then
                intRtn = Print_Sub_ichiran(XlsReportCtrl1, "未収回収一覧", intDataCount11, strDataGainyu11, strDataCode11, strDataName11, strDataHDay11, intDataKingaku11, strDataNDay11, strDataComment11, strPrintMadogutiMidashi)
            End If
            ' For lists 13 and 14, columns A to C stay blank to match the empty Gainyu, HDay and
            ' Code fields Calc_Data writes for them. Column D shows the item name.
            strPrintMadogutiMidashi(1) = ""
            strPrintMadogutiMidashi(2) = ""
            strPrintMadogutiMidashi(3) = ""
            strPrintMadogutiMidashi(4) = "項目"
            strPrintMadogutiMidashi(5) = "金額"
            strPrintMadogutiMidashi(6) = "入金日"
            strPrintMadogutiMidashi(7) = "備考"
            ' One check box prints both the deposit list and the withdrawal list.
            If chkReport10.Checked = True Then
                intRtn = Print_Sub_ichiran(XlsReportCtrl1, "入金一覧", intDataCount13, strDataGainyu13, strDataCode13, strDataName13, strDataHDay13, intDataKingaku13, strDataNDay13, strDataComment13, strPrintMadogutiMidashi)
                intRtn = Print_Sub_ichiran(XlsReportCtrl1, "出金一覧", intDataCount14, strDataGainyu14, strDataCode14, strDataName14, strDataHDay14, intDataKingaku14, strDataNDay14, strDataComment14, strPrintMadogutiMidashi)
            End If

            ' Page and view options are set once, after every page is written and before the
            ' output call below.
            .Page.Attr.Center = VBReport.XlsReportCtrl.xlPageCenter.xlCenterHorizontal
            .Option.ViewCaption = strWPrintTable
            .Option.ViewWindowState = FormWindowState.Maximized
            ' The save name is built from the same title as the summary sheet, giving
            ' 窓口収入報告書控え.xls.
            .Option.SaveName = strWPrintTable & "控え.xls"
            .Option.ViewZoom = VBReport.XlsReportCtrl.xlViewZoom.xlZoomAuto

            If intWWFlag = 1 Then   'プレビュー表示
                .Out.PreView()
            Else
                ' The printer named in cmbPrinter is selected just before printing, and its
                ' Boolean result is stored in bolRtn only.
                bolRtn = .Option.SetPrinter(False, cmbPrinter.Text)
                .Out.DoPrint(strWPrintTable)
            End If
        End With
    End Function
    ''' <summary>
    ''' Writes one list to the "一覧表" sheet, 56 entries per page below a four-row header, followed by
    ''' a total row. An empty list writes nothing. Any exception is swallowed and 0 is still
    ''' returned.
    ''' </summary>
    Private Function Print_Sub_ichiran(ByVal objXlsCtrl1 As VBReport.XlsReportCtrl.XlsReportCtrl, _
                        ByVal strWReportTitle As String, ByVal intWDataCount As Integer, _
                        ByVal strWDataGainyu() As String, ByVal strWDataCode() As String, _
                        ByVal strWDataName() As String, ByVal strWDataHDay() As String, _
                        ByVal intWDataKingaku() As Integer, ByVal strWDataNDay() As String, _
                         ByVal strWDataComment() As String, ByVal strWHeadData() As String) As Integer
        ' Index of the current entry in the list, from 1 to intWDataCount.
        Dim intWCount As Integer
        ' The page number written to G3. It stays 0 until the first entry starts page 1.
        Dim intWPage As Integer
        Dim strXMap As String
        Dim strDateTime As String
        Dim intWKingaku As Integer
        ' The entry's position on the current page, from 1 to 56. The sheet row is that position
        ' plus four.
        Dim intWGyoCount As Integer


        ' The date in G2 uses a fixed yyyy年MM月dd日 pattern and is computed once, so every page of
        ' one list shows the same day. The summary sheet's date goes through Convert_Date_Wareki
        ' instead.
        strDateTime = System.DateTime.Today.ToString("yyyy年MM月dd日")
        ' Starting at 56 makes the first entry write the header block. intWPage starting at 0
        ' keeps the first page, already begun, from being closed early.
        intWGyoCount = 56
        intWKingaku = 0

        Try

            With objXlsCtrl1
                If intWDataCount > 0 Then
                    ' Each non-empty list starts on a fresh page from the 一覧表 sheet, after
                    ' whatever pages came before it in the report.
                    .Page.Begin("一覧表", "1")
                    For intWCount = 1 To intWDataCount
                        intWGyoCount = intWGyoCount + 1
                        ' The 57th entry closes page 1 and starts page 2, again at row 5. The page
                        ' number goes in G3.
                        If intWGyoCount > 56 Then
                            If intWPage > 0 Then
                                ' The full page is closed and a new one begun from the same sheet,
                                ' so the header cells below are written again for it.
                                .Page.End()
                                .Page.Begin("一覧表", "1")
                            End If
                            ' Example with 60 entries: entries 1 to 56 fill rows 5 to 60 of page
                            ' 1. Entry 57 opens page 2 at row 5, entries 57 to 60 take rows 5 to
                            ' 8, and the total lands on row 9 of page 2.
                            intWPage = intWPage + 1
                            intWGyoCount = 1
                            ' The headings come from the caller's strWHeadData, so this one
                            ' routine serves the patient lists, the unpaid lists and the deposit
                            ' and withdrawal lists.
                            .Cell("A4").Value = strWHeadData(1)               '外来入院
                            .Cell("B4").Value = strWHeadData(2)               '発生日
                            .Cell("C4").Value = strWHeadData(3)                '患者番号
                            .Cell("D4").Value = strWHeadData(4)                '氏名
                            .Cell("E4").Value = strWHeadData(5)                '金額
                            .Cell("F4").Value = strWHeadData(6)                '発生時刻
                            .Cell("G4").Value = strWHeadData(7)                '備考

                            ' The title, date and page number are rewritten on every page, not
                            ' just the first.
                            .Cell("D1").Value = strWReportTitle
                            .Cell("G2").Value = strDateTime
                            .Cell("G3").Value = intWPage.ToString
                            ' The period and payment kind come from the class-level
                            ' strWPrintHeadData, which cmdPrint_Click fills before printing.
                            .Cell("B2").Value = strWPrintHeadData(1)
                            .Cell("D3").Value = strWPrintHeadData(3)
                        End If
                        ' The running total takes each amount as it is, negatives included, so it
                        ' can end below zero.
                        intWKingaku = intWKingaku + intWDataKingaku(intWCount)
                        ' Position 1 on a page is sheet row 5.
                        strXMap = (intWGyoCount + 4).ToString
                        .Cell("A" & strXMap).Value = strWDataGainyu(intWCount)    '外来区分
                        .Cell("B" & strXMap).Value = strWDataHDay(intWCount)    '発生日
                        .Cell("C" & strXMap).Value = strWDataCode(intWCount)    '患者番号
                        .Cell("D" & strXMap).Value = strWDataName(intWCount)  '患者名
                        .Cell("E" & strXMap).Value = intWDataKingaku(intWCount)     '金額
                        ' Column F is headed 入金日 or 発生時刻 depending on the list, but the value is
                        ' the list's NDay field either way.
                        .Cell("F" & strXMap).Value = strWDataNDay(intWCount)    '発生時刻
                        .Cell("G" & strXMap).Value = strWDataComment(intWCount)   '備考
                    Next intWCount
                    ' The total row follows the last entry on the same page. With 3 entries, data
                    ' is on rows 5–7 and the total on row 8. A full page of 56 puts the total on
                    ' row 61.
                    intWGyoCount = intWGyoCount + 1
                    strXMap = (intWGyoCount + 4).ToString
                    ' The total row has its label in C, the entry count in D and the summed
                    ' amounts in E.
                    .Cell("C" & strXMap).Value = "　＜合計＞"
                    .Cell("D" & strXMap).Value = "    " & intWDataCount.ToString & " 件"
                    .Cell("E" & strXMap).Value = intWKingaku
                    ' Closes the last page of this list. The next list, if any, begins its own
                    ' page.
                    .Page.End()
                End If
            End With

        Catch ex As Exception

        End Try

        ' 0 is returned both on success and after a caught exception. The callers in this class
        ' store it in intRtn without reading it.
        Return 0
    End Function

End Class
