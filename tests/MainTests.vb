''' <summary>
''' 起動・検索・CSV出力・終了（frmMain）
''' </summary>
Public Class MainTests
    Implements IDisposable

    Public Sub New()
        ResetIni()
        SeedDatabase()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseMain()
        If IO.File.Exists(IniPath()) Then IO.File.Delete(IniPath())
    End Sub

    <Fact>
    Public Sub Start_ShowsTrialTitle_AndLoadsPaymentMethods()
        Dim f = StartMain()
        Assert.EndsWith(" - 試用中", f.Text)
        Assert.Contains("01-現金", f.cmbSKubun1.Items.Cast(Of Object).Select(Function(o) o.ToString))
        Assert.Equal(29, f.dgvData.Columns.Count)
    End Sub

    <Fact>
    Public Sub Search_ListsRowsInTimeOrder()
        Dim f = StartMain()
        Search(f)
        Dim ptnums = f.dgvData.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray
        Assert.Equal(New String() {"00903", "00901", "00902"}, ptnums)
        Assert.Equal("R02.02.03", f.dgvData.Rows(1).Cells(4).Value)
        Assert.Equal("R02.02.03 09:30", f.dgvData.Rows(1).Cells(10).Value)
        Assert.Equal("01-現金", f.dgvData.Rows(1).Cells(11).Value)
    End Sub
End Class
