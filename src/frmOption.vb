''' <summary>
''' Lets the user view and edit shared settings: a change amount, an on/off mode flag, and five
''' indexed string arrays (7 names, 10 outpatient entries, 10 inpatient entries, 7 deposit items, 7
''' withdrawal items). Load copies the shared values into the controls. Save copies the controls
''' back into the same variables at the same indices, calls Put_Sys, and then closes. Cancel closes
''' without writing anything back. Every array is read and written from index 1 upward, so element 0
''' is never touched by this form.
''' </summary>
Public Class frmOption

    ''' <summary>
    ''' None of the shared variables are changed here, so any edits in the controls are dropped. The
    ''' next Load refills the controls from the unchanged values.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every assignment below must finish before Put_Sys runs, so that Put_Sys sees the edited
    ''' values rather than the ones shown when the form opened.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        strTuri = txtTsuri.Text

        ' Only a checked box stores "1". Any other state stores "0", so a stored value such as "2"
        ' (shown unchecked by Load) becomes "0" after one Save.
        If Me.chkTokumei.Checked = True Then
            strTokumeiMode = "1"
        Else
            strTokumeiMode = "0"
        End If

        '窓口収入報告書用　保険会社名　パラメーター
        strReportHokengaiName(1) = txtName1.Text
        strReportHokengaiName(2) = txtName2.Text
        strReportHokengaiName(3) = txtName3.Text
        strReportHokengaiName(4) = txtName4.Text
        strReportHokengaiName(5) = txtName5.Text
        strReportHokengaiName(6) = txtName6.Text
        strReportHokengaiName(7) = txtName7.Text

        '窓口収入報告書用　外来パラメーター
        strReportHokengaiGai(1) = cmbGairai1.Text
        strReportHokengaiGai(2) = cmbGairai2.Text
        strReportHokengaiGai(3) = cmbGairai3.Text
        strReportHokengaiGai(4) = cmbGairai4.Text
        strReportHokengaiGai(5) = cmbGairai5.Text
        strReportHokengaiGai(6) = cmbGairai6.Text
        strReportHokengaiGai(7) = cmbGairai7.Text
        strReportHokengaiGai(8) = cmbGairai8.Text
        strReportHokengaiGai(9) = cmbGairai9.Text
        strReportHokengaiGai(10) = cmbGairai10.Text

        '窓口収入報告書用　入院パラメーター
        strReportHokengaiNyu(1) = cmbNyuin1.Text
        strReportHokengaiNyu(2) = cmbNyuin2.Text
        strReportHokengaiNyu(3) = cmbNyuin3.Text
        strReportHokengaiNyu(4) = cmbNyuin4.Text
        strReportHokengaiNyu(5) = cmbNyuin5.Text
        strReportHokengaiNyu(6) = cmbNyuin6.Text
        strReportHokengaiNyu(7) = cmbNyuin7.Text
        strReportHokengaiNyu(8) = cmbNyuin8.Text
        strReportHokengaiNyu(9) = cmbNyuin9.Text
        strReportHokengaiNyu(10) = cmbNyuin10.Text

        '入金項目　パラメーター
        strNyukin(1) = txtNyukin1.Text
        strNyukin(2) = txtNyukin2.Text
        strNyukin(3) = txtNyukin3.Text
        strNyukin(4) = txtNyukin4.Text
        strNyukin(5) = txtNyukin5.Text
        strNyukin(6) = txtNyukin6.Text
        strNyukin(7) = txtNyukin7.Text

        '出金項目　パラメーター
        strSyukin(1) = txtSyukin1.Text
        strSyukin(2) = txtSyukin2.Text
        strSyukin(3) = txtSyukin3.Text
        strSyukin(4) = txtSyukin4.Text
        strSyukin(5) = txtSyukin5.Text
        strSyukin(6) = txtSyukin6.Text
        strSyukin(7) = txtSyukin7.Text

        Dim SystemPut As Integer
        ' Put_Sys is called only after all shared values have been reassigned. Moving this call
        ' above the assignments would hand it the previous settings.
        SystemPut = Put_Sys()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Load mirrors cmdSave_Click field for field and index for index. A control added to one of
    ''' the two handlers needs the matching line in the other, or its value will not round-trip.
    ''' </summary>
    Private Sub frmOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Reusing frmMain's icon keeps this dialog's icon the same as the main window's.
        Me.Icon = frmMain.Icon

        txtTsuri.Text = strTuri

        ' There is no Else branch, so for any value other than "1" the box keeps its designer
        ' default instead of being cleared explicitly.
        If strTokumeiMode = "1" Then
            Me.chkTokumei.Checked = True
        End If

        '窓口収入報告書用　保険会社名　パラメーター
        txtName1.Text = strReportHokengaiName(1)
        txtName2.Text = strReportHokengaiName(2)
        txtName3.Text = strReportHokengaiName(3)
        txtName4.Text = strReportHokengaiName(4)
        txtName5.Text = strReportHokengaiName(5)
        txtName6.Text = strReportHokengaiName(6)
        txtName7.Text = strReportHokengaiName(7)

        '窓口収入報告書用　外来パラメーター
        cmbGairai1.Text = strReportHokengaiGai(1)
        cmbGairai2.Text = strReportHokengaiGai(2)
        cmbGairai3.Text = strReportHokengaiGai(3)
        cmbGairai4.Text = strReportHokengaiGai(4)
        cmbGairai5.Text = strReportHokengaiGai(5)
        cmbGairai6.Text = strReportHokengaiGai(6)
        cmbGairai7.Text = strReportHokengaiGai(7)
        cmbGairai8.Text = strReportHokengaiGai(8)
        cmbGairai9.Text = strReportHokengaiGai(9)
        cmbGairai10.Text = strReportHokengaiGai(10)

        '窓口収入報告書用　入院パラメーター
        cmbNyuin1.Text = strReportHokengaiNyu(1)
        cmbNyuin2.Text = strReportHokengaiNyu(2)
        cmbNyuin3.Text = strReportHokengaiNyu(3)
        cmbNyuin4.Text = strReportHokengaiNyu(4)
        cmbNyuin5.Text = strReportHokengaiNyu(5)
        cmbNyuin6.Text = strReportHokengaiNyu(6)
        cmbNyuin7.Text = strReportHokengaiNyu(7)
        cmbNyuin8.Text = strReportHokengaiNyu(8)
        cmbNyuin9.Text = strReportHokengaiNyu(9)
        cmbNyuin10.Text = strReportHokengaiNyu(10)

        '入金項目　パラメーター
        txtNyukin1.Text = strNyukin(1)
        txtNyukin2.Text = strNyukin(2)
        txtNyukin3.Text = strNyukin(3)
        txtNyukin4.Text = strNyukin(4)
        txtNyukin5.Text = strNyukin(5)
        txtNyukin6.Text = strNyukin(6)
        txtNyukin7.Text = strNyukin(7)

        '出金項目　パラメーター
        txtSyukin1.Text = strSyukin(1)
        txtSyukin2.Text = strSyukin(2)
        txtSyukin3.Text = strSyukin(3)
        txtSyukin4.Text = strSyukin(4)
        txtSyukin5.Text = strSyukin(5)
        txtSyukin6.Text = strSyukin(6)
        txtSyukin7.Text = strSyukin(7)
    End Sub
End Class
