'----------------------------------------------------------------------
' 代替部品（stub）：Windows API（kernel32）の GetPrivateProfileString /
' WritePrivateProfileString の代わり。同じ引数で exe 横の INI ファイル
' （Shift-JIS の [セクション] キー=値 形式）を読み書きする。
'----------------------------------------------------------------------
Public Module IniFile

    'INIファイルの文字コード
    Private ReadOnly encIni As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")

    '設定値取得：見つからなければ既定値、バッファ長－1 文字で切る。戻り値は取得文字数
    Public Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, _
                                            ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, _
                                            ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        ' A Nothing section or key name gives the default here, unlike the Windows API, which then
        ' returns the list of section or key names in the file.
        Dim strWValue As String = lpDefault
        Dim strWSection As String = ""
        Dim intWPos As Integer

        If System.IO.File.Exists(lpFileName) Then
            For Each strWLine As String In System.IO.File.ReadAllLines(lpFileName, encIni)
                strWLine = strWLine.Trim
                If strWLine.StartsWith("[") AndAlso strWLine.EndsWith("]") Then
                    strWSection = strWLine.Substring(1, strWLine.Length - 2).Trim
                Else
                    intWPos = strWLine.IndexOf("=")
                    If intWPos > 0 AndAlso String.Compare(strWSection, lpAppName, True) = 0 AndAlso _
                       String.Compare(strWLine.Substring(0, intWPos).Trim, lpKeyName, True) = 0 Then
                        strWValue = strWLine.Substring(intWPos + 1).Trim
                        Exit For
                    End If
                End If
            Next
        End If
        If strWValue Is Nothing Then strWValue = ""
        If strWValue.Length > nSize - 1 Then strWValue = strWValue.Substring(0, Math.Max(nSize - 1, 0))
        lpReturnedString.Length = 0
        lpReturnedString.Append(strWValue)
        Return strWValue.Length
    End Function

    '設定値書込：キーがあれば置換、なければセクション末尾（セクションもなければ新規）に追加
    '値が Nothing のときはキーを削除する。戻り値 成功:1 失敗:0
    Public Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, _
                                              ByVal lpString As String, ByVal lpFileName As String) As Integer
        ' A Nothing key name does not delete the section here, unlike the Windows API. Instead a
        ' line "=value" is added, or nothing changes if the value is also Nothing.
        Dim lstWLines As New List(Of String)
        Dim strWSection As String = ""
        Dim intWSectionEnd As Integer = -1
        Dim intWPos As Integer
        Dim i As Integer

        Try
            If System.IO.File.Exists(lpFileName) Then lstWLines.AddRange(System.IO.File.ReadAllLines(lpFileName, encIni))
            For i = 0 To lstWLines.Count - 1
                Dim strWLine As String = lstWLines(i).Trim
                If strWLine.StartsWith("[") AndAlso strWLine.EndsWith("]") Then
                    strWSection = strWLine.Substring(1, strWLine.Length - 2).Trim
                ElseIf String.Compare(strWSection, lpAppName, True) = 0 Then
                    intWPos = strWLine.IndexOf("=")
                    If intWPos > 0 AndAlso String.Compare(strWLine.Substring(0, intWPos).Trim, lpKeyName, True) = 0 Then
                        If lpString Is Nothing Then
                            lstWLines.RemoveAt(i)
                        Else
                            lstWLines(i) = lpKeyName & "=" & lpString
                        End If
                        System.IO.File.WriteAllLines(lpFileName, lstWLines.ToArray, encIni)
                        Return 1
                    End If
                End If
                If String.Compare(strWSection, lpAppName, True) = 0 AndAlso strWLine.Length > 0 Then intWSectionEnd = i
            Next
            If lpString Is Nothing Then Return 1
            If intWSectionEnd < 0 Then
                lstWLines.Add("[" & lpAppName & "]")
                intWSectionEnd = lstWLines.Count - 1
            End If
            lstWLines.Insert(intWSectionEnd + 1, lpKeyName & "=" & lpString)
            System.IO.File.WriteAllLines(lpFileName, lstWLines.ToArray, encIni)
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function

End Module
