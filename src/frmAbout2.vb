''' <summary>
''' バージョン情報：プログラム名・バージョン・著作権をアセンブリから表示する。
''' </summary>
Public Class frmAbout2
    Private Sub frmAbout2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strWName As String = My.Application.Info.ProductName
        ' An empty product name falls back to the assembly title, which is then used for both the
        ' caption and the label.
        If strWName.Length = 0 Then strWName = My.Application.Info.Title
        Me.Text = strWName & " のバージョン情報"
        lblProductName.Text = strWName
        lblVersion.Text = "バージョン " & My.Application.Info.Version.ToString
        lblCopyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
