'----------------------------------------------------------------------
' 代替部品（stub）：Excel帳票部品 VBReport.XlsReportCtrl の代わり（作成中の骨組み）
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

        Public Function Cell(ByVal strAddress As String) As CellObj
            Return New CellObj(Me, strAddress)
        End Function

        Public Class StartObj
            Private ReadOnly objOwner As XlsReportCtrl
            Friend Sub New(ByVal owner As XlsReportCtrl)
                objOwner = owner
            End Sub
            Public Sub File()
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
            Public Sub Begin(ByVal strSheet As String, ByVal strPage As String)
            End Sub
            Public Sub [End]()
            End Sub
        End Class

        Public Class OptionObj
            Public Property ViewCaption As String = ""
            Public Property ViewWindowState As System.Windows.Forms.FormWindowState
            Public Property SaveName As String = ""
            Public Property ViewZoom As xlViewZoom
            Public Function SetPrinter(ByVal bolDialog As Boolean, ByVal strPrinter As String) As Boolean
                Return True
            End Function
        End Class

        Public Class OutObj
            Private ReadOnly objOwner As XlsReportCtrl
            Friend Sub New(ByVal owner As XlsReportCtrl)
                objOwner = owner
            End Sub
            Public Sub PreView()
            End Sub
            Public Sub DoPrint(ByVal strName As String)
            End Sub
        End Class

        Public Class CellObj
            Private ReadOnly objOwner As XlsReportCtrl
            Private ReadOnly strAddr As String
            Friend Sub New(ByVal owner As XlsReportCtrl, ByVal strAddress As String)
                objOwner = owner
                strAddr = strAddress
            End Sub
            Public Property Value As Object
        End Class
    End Class
End Namespace
