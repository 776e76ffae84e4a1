'----------------------------------------------------------------------
' 代替部品（stub）：メーカーの簡易パスワード照合の代わり。
' 本物の照合は入手できないため、どのパスワードも常に拒否する（False）。
' ここでキーを作ったり受け付けたりすることはない。
'----------------------------------------------------------------------
Public Module KaniPassCheck

    'パスワード照合：strWProductID1/2 製品ＩＤ、strWPassword 入力されたパスワード。常に False
    Public Function Check_KaniPass(ByVal strWProductID1 As String, ByVal strWProductID2 As String, _
                                   ByVal strWPassword As String) As Boolean
        Return False
    End Function

End Module
