'----------------------------------------------------------------------
' 代替部品（stub）：Excel帳票部品 VBReport.XlsReportCtrl の代わり
'   Start.File    ：FileName のテンプレート（.xls）を開く
'   Page.Begin    ：指定シートを複写して新しいページにする（End で閉じる）
'   Cell().Value  ：書き込み中のページのセルへ値を書く（数値・文字・Nothing は空白）
'   Out.PreView   ：テンプレートのシートを除いて Option.SaveName で保存し、既定のアプリで開く
'   Out.DoPrint   ：プリンタの代わりに同じブックを保存する
'   ブックの読み書きは NPOI（HSSF）で行う
'----------------------------------------------------------------------
Namespace Global.VBReport.XlsReportCtrl

    Public Enum xlCtrlMode
        xlRelease = 0
        xlDataDesign = 1
    End Enum

    Public Enum xlPageCenter
        xlCenterNone = 0
        xlCenterHorizontal = 1
        xlCenterVertical = 2
        xlCenterBoth = 3
    End Enum

    Public Enum xlViewZoom
        xlZoomAuto = 0
    End Enum

    Public Class XlsReportCtrl
        Inherits System.Windows.Forms.UserControl

        Public Property CtrlMode As xlCtrlMode = xlCtrlMode.xlRelease
        Public Property TempPath As String = ""
        Public Property FileName As String = ""

        Public ReadOnly Property Start As New StartObj(Me)
        Public ReadOnly Property Page As New PageObj(Me)
        Public ReadOnly Property [Option] As New OptionObj()
        Public ReadOnly Property Out As New OutObj(Me)

        Friend objBook As NPOI.HSSF.UserModel.HSSFWorkbook         '作成中のブック
        Friend intTempCount As Integer                              'テンプレートのシート数
        Friend objSheet As NPOI.SS.UserModel.ISheet                 '書き込み中のページ

        Public Function Cell(ByVal strAddress As String) As CellObj
            Return New CellObj(Me, strAddress)
        End Function

        'パス区切り（\）を実行環境のものに直す
        Friend Function Get_FilePath(ByVal strPath As String) As String
            Return strPath.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
        End Function

        'テンプレートのシートを除き、テンプレートと同じフォルダへ SaveName で保存する
        Friend Function Save_Book() As String
            Dim intWCount As Integer
            Dim strWPath As String

            For intWCount = 1 To intTempCount
                objBook.RemoveSheetAt(0)
            Next intWCount
            intTempCount = 0
            For intWCount = 0 To objBook.NumberOfSheets - 1
                With objBook.GetSheetAt(intWCount)
                    .HorizontallyCenter = (Page.Attr.Center And xlPageCenter.xlCenterHorizontal) <> 0
                    .VerticallyCenter = (Page.Attr.Center And xlPageCenter.xlCenterVertical) <> 0
                End With
            Next intWCount
            objBook.SetActiveSheet(0)
            objBook.SetSelectedTab(0)

            strWPath = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Get_FilePath(FileName)), Get_FilePath([Option].SaveName))
            Using fs As New System.IO.FileStream(strWPath, System.IO.FileMode.Create)
                objBook.Write(fs)
            End Using
            Return strWPath
        End Function

        Public Class StartObj
            Private ReadOnly objOwner As XlsReportCtrl
            Friend Sub New(ByVal owner As XlsReportCtrl)
                objOwner = owner
            End Sub
            'テンプレートを開く
            Public Sub File()
                Using fs As New System.IO.FileStream(objOwner.Get_FilePath(objOwner.FileName), System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    objOwner.objBook = New NPOI.HSSF.UserModel.HSSFWorkbook(fs)
                End Using
                objOwner.intTempCount = objOwner.objBook.NumberOfSheets
                objOwner.objSheet = Nothing
            End Sub
        End Class

        Public Class PageAttrObj
            Public Property Center As xlPageCenter
        End Class

        Public Class PageObj
            Private ReadOnly objOwner As XlsReportCtrl
            Friend Sub New(ByVal owner As XlsReportCtrl)
                objOwner = owner
            End Sub
            Public ReadOnly Property Attr As New PageAttrObj()
            'テンプレートのシートを複写して新しいページを始める
            Public Sub Begin(ByVal strSheet As String, ByVal strPage As String)
                With objOwner
                    .objSheet = .objBook.CloneSheet(.objBook.GetSheetIndex(strSheet))
                    .objSheet.IsSelected = False
                End With
            End Sub
            Public Sub [End]()
                objOwner.objSheet = Nothing
            End Sub
        End Class

        Public Class OptionObj
            Public Property ViewCaption As String = ""
            Public Property ViewWindowState As System.Windows.Forms.FormWindowState
            Public Property SaveName As String = ""
            Public Property ViewZoom As xlViewZoom
            'プリンタは使わない（DoPrint は保存のみ）
            Public Function SetPrinter(ByVal bolDialog As Boolean, ByVal strPrinter As String) As Boolean
                Return True
            End Function
        End Class

        Public Class OutObj
            Private ReadOnly objOwner As XlsReportCtrl
            Friend Sub New(ByVal owner As XlsReportCtrl)
                objOwner = owner
            End Sub
            '保存したファイルを既定のアプリで開く（開けない環境では保存したファイルがプレビューの代わり）
            Public Sub PreView()
                Dim objWInfo As New System.Diagnostics.ProcessStartInfo(objOwner.Save_Book())
                objWInfo.UseShellExecute = True
                If objOwner.Option.ViewWindowState = System.Windows.Forms.FormWindowState.Maximized Then
                    objWInfo.WindowStyle = System.Diagnostics.ProcessWindowStyle.Maximized
                End If
                Try
                    System.Diagnostics.Process.Start(objWInfo)
                Catch ex As Exception
                    'Mono（Linux）では文書を直接開けないため xdg-open に渡す
                    Try
                        System.Diagnostics.Process.Start("xdg-open", """" & objWInfo.FileName & """")
                    Catch ex2 As Exception
                    End Try
                End Try
            End Sub
            '印刷の代わりに保存する
            Public Sub DoPrint(ByVal strName As String)
                objOwner.Save_Book()
            End Sub
        End Class

        Public Class CellObj
            Private ReadOnly objOwner As XlsReportCtrl
            Private ReadOnly strAddr As String
            Friend Sub New(ByVal owner As XlsReportCtrl, ByVal strAddress As String)
                objOwner = owner
                strAddr = strAddress
            End Sub
            '書き込み中のページのセル（"D1" など）へ書く。テンプレートの書式はそのまま
            Public WriteOnly Property Value As Object
                Set(ByVal objValue As Object)
                    Dim objWRef As New NPOI.SS.Util.CellReference(strAddr)
                    Dim objWRow As NPOI.SS.UserModel.IRow
                    Dim objWCell As NPOI.SS.UserModel.ICell

                    objWRow = objOwner.objSheet.GetRow(objWRef.Row)
                    If objWRow Is Nothing Then objWRow = objOwner.objSheet.CreateRow(objWRef.Row)
                    objWCell = objWRow.GetCell(objWRef.Col)
                    If objWCell Is Nothing Then objWCell = objWRow.CreateCell(objWRef.Col)

                    If objValue Is Nothing Then
                        objWCell.SetBlank()
                    ElseIf TypeOf objValue Is String Then
                        objWCell.SetCellValue(CStr(objValue))
                    ElseIf IsNumeric(objValue) Then
                        objWCell.SetCellValue(CDbl(objValue))
                    Else
                        objWCell.SetCellValue(objValue.ToString)
                    End If
                End Set
            End Property
        End Class
    End Class
End Namespace
