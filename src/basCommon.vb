''' <summary>
''' 共通処理：exe のパス、ファイル保存ダイアログ、CSV出力、数値チェック、和暦変換、プリンタ一覧
''' </summary>
Module basCommon

    'exe のあるフォルダ（末尾の区切りなし）。呼出し側で "\ファイル名" を付ける
    Public Function Get_AppPath2() As String
        ' Uses the location of the assembly that holds this code, so the result is the exe folder
        ' and not the current directory. GetDirectoryName returns it without a trailing separator,
        ' so callers append "\name".
        Return System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function

    'exe 名（拡張子なし）：INIファイル名に使う
    Public Function Get_AppExeName2() As String
        ' For example, "C:\App\Foo.exe" gives "Foo". Get_IniPath appends ".ini" to this name.
        Return System.IO.Path.GetFileNameWithoutExtension(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function

    '保存ファイル名の指定：選ばれたパス、キャンセル時は ""
    Public Function Save_FileName(ByVal strWFileName As String, ByVal strWFolder As String, _
                                  ByVal strWFilter As String, ByVal strWTitle As String) As String
        ' Using disposes the dialog on both return paths.
        Using dlgWSave As New SaveFileDialog
            dlgWSave.FileName = strWFileName
            dlgWSave.InitialDirectory = strWFolder
            dlgWSave.Filter = strWFilter
            dlgWSave.Title = strWTitle
            ' Any result other than OK, such as Cancel or closing the window, falls through to the
            ' "" return.
            If dlgWSave.ShowDialog() = DialogResult.OK Then
                Return dlgWSave.FileName
            End If
        End Using
        Return ""
    End Function

    'グリッドの見出しと全行を、表示書式のまま CSV（Shift-JIS）に書き出す。正常:0 異常:-1
    Public Function DGV2CSV(ByVal dgvWData As DataGridView, ByVal strWPath As String) As Integer
        ' One list is reused for the header line and for every row. It is cleared before each row
        ' is collected.
        Dim lstWItem As New List(Of String)
        Try
            ' False overwrites any existing file. A failure to get the encoding or open the path
            ' is caught below and gives -1.
            Using sw As New System.IO.StreamWriter(strWPath, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Columns are taken in collection (index) order and include hidden ones. r.Cells
                ' uses the same order, so headers and values stay aligned even when the user has
                ' reordered the display.
                For Each c As DataGridViewColumn In dgvWData.Columns
                    lstWItem.Add(CSV_Item(c.HeaderText))
                Next
                sw.WriteLine(String.Join(",", lstWItem))
                For Each r As DataGridViewRow In dgvWData.Rows
                    ' Skips the empty placeholder row that the grid shows when users may add rows.
                    If r.IsNewRow Then Continue For
                    lstWItem.Clear()
                    For Each cl As DataGridViewCell In r.Cells
                        ' FormattedValue is the text as displayed, after the cell format is
                        ' applied, not the underlying value.
                        lstWItem.Add(CSV_Item(CType(cl.FormattedValue, String)))
                    Next
                    sw.WriteLine(String.Join(",", lstWItem))
                Next
            End Using
            Return 0
        Catch ex As Exception
            ' Any exception gives -1. Using still closes the writer, so lines written before the
            ' failure remain in the file.
            Return -1
        End Try
    End Function

    'CSV 項目：カンマ・引用符・改行を含むときは "" で囲む
    Private Function CSV_Item(ByVal strWItem As String) As String
        ' Nothing becomes an empty field.
        If strWItem Is Nothing Then Return ""
        ' Example: a,"b" is written as "a,""b""": the whole item is quoted and each inner quote is
        ' doubled.
        If strWItem.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
            Return """" & strWItem.Replace("""", """""") & """"
        End If
        Return strWItem
    End Function

    '数値チェック：Integer に変換できる文字列のみ True
    Public Function Is_Numeric(ByVal strWText As String) As Boolean
        Dim intWValue As Integer
        ' Only whole numbers in Integer range pass. " -5 " is True, while "1.5", "1,000",
        ' "3000000000", "" and Nothing are False.
        Return Integer.TryParse(strWText, intWValue)
    End Function

    '和暦変換 1:令和8年12月16日 8:令和8年12月16日 14時05分
    Public Function Convert_Date_Wareki(ByVal datWDate As Date, ByVal intWKind As Integer) As String
        Dim strWEra As String = ""
        Dim strWEraS As String = ""
        ' Get_Wareki fills the era name and its letter through ByRef and returns the year within
        ' that era.
        Dim intWYear As Integer = Get_Wareki(datWDate, strWEra, strWEraS)
        ' Month and day are not zero-padded. 2026-12-16 gives 令和8年12月16日, and 2026-01-05 gives
        ' 令和8年1月5日.
        Dim strWDay As String = strWEra & intWYear.ToString & "年" & datWDate.Month.ToString & "月" & datWDate.Day.ToString & "日"
        ' Only kind 8 adds the time; any other kind gives the date alone. "HH" is 24-hour and
        ' padded, so 14:05 adds " 14時05分".
        If intWKind = 8 Then
            strWDay = strWDay & " " & datWDate.ToString("HH") & "時" & datWDate.ToString("mm") & "分"
        End If
        Return strWDay
    End Function

    'ORCA日付（yyyymmdd）を和暦9桁 R08.12.16 に変換。日付でなければそのまま返す
    Public Function Convert_ORCADate_Wareki2(ByVal strWYmd As String) As String
        Dim datWDate As Date
        Dim strWEra As String = ""
        Dim strWEraS As String = ""
        ' The input must be exactly 8 digits. InvariantCulture keeps the Gregorian calendar
        ' whatever the OS culture is. Input that is not a date, such as "20261345", "" or Nothing,
        ' is returned unchanged.
        If Date.TryParseExact(strWYmd, "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture, _
                              System.Globalization.DateTimeStyles.None, datWDate) = False Then
            Return strWYmd
        End If
        Dim intWYear As Integer = Get_Wareki(datWDate, strWEra, strWEraS)
        ' Year, month and day are each padded to two digits. "20261216" gives R08.12.16.
        Return strWEraS & intWYear.ToString("00") & "." & datWDate.ToString("MM") & "." & datWDate.ToString("dd")
    End Function

    '元号と和暦年（元号名・略号は ByRef で返す）
    Private Function Get_Wareki(ByVal datWDate As Date, ByRef strWEra As String, ByRef strWEraS As String) As Integer
        ' Eras are checked newest first, and each start date is inclusive. VB date literals are
        ' month/day/year. 2019-05-01 gives 2019-2018 = 1 (令和), while 2019-04-30 gives 2019-1988 =
        ' 31 (平成).
        If datWDate >= #5/1/2019# Then
            strWEra = "令和" : strWEraS = "R"
            Return datWDate.Year - 2018
        ElseIf datWDate >= #1/8/1989# Then
            strWEra = "平成" : strWEraS = "H"
            Return datWDate.Year - 1988
        ElseIf datWDate >= #12/25/1926# Then
            strWEra = "昭和" : strWEraS = "S"
            Return datWDate.Year - 1925
        ElseIf datWDate >= #7/30/1912# Then
            strWEra = "大正" : strWEraS = "T"
            Return datWDate.Year - 1911
        End If
        ' Every earlier date lands here with no lower bound; 1868 gives 1.
        strWEra = "明治" : strWEraS = "M"
        Return datWDate.Year - 1867
    End Function

    'インストール済みプリンタをコンボに追加（既定のプリンタを選択）。正常:0 異常:-1
    Public Function Add_PrinterName2Comb(ByVal cmbWPrinter As ComboBox) As Integer
        Try
            ' Names are appended to whatever the combo already holds, so calling this twice lists
            ' each printer twice.
            For Each strWName As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                cmbWPrinter.Items.Add(strWName)
            Next
            ' A new PrinterSettings starts on the system default printer, so its PrinterName is
            ' the default's name.
            Dim strWDefault As String = New System.Drawing.Printing.PrinterSettings().PrinterName
            ' The default is selected only if it is in the list; otherwise the combo text is left
            ' as it was.
            If cmbWPrinter.Items.Contains(strWDefault) Then cmbWPrinter.Text = strWDefault
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function

End Module
