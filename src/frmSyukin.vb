''' <summary>
''' Lets the user edit fifteen rows, each made of a cmbItem combo box, a txtKingaku box and a
''' txtBiko box, which mirror the shared arrays strSyukinItem, strSyukinMoney and strSyukinBiko in
''' basORCA_Madoguti_Syunyu. On load, Add_Code fills every combo list from strSyukin, and then each
''' control is set from the array slot that matches its row number. Save copies every control back
''' into that same slot, calls Put_Sys_Syukin and closes. Cancel closes without touching the arrays,
''' and Clear only blanks the controls. Within this form, the arrays are written only by Save.
''' </summary>
Public Class frmSyukin
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Closing here skips the copy-back done in cmdSave_Click, so the shared arrays keep
        ' whatever values they already held, and the next Load shows those values again.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Blanks the controls only. The shared arrays and the INI file stay unchanged until Save is
    ''' pressed, so Clear followed by Cancel leaves the stored rows as they were.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        ' Only the Text of each combo box is blanked. The seven list entries added by Add_Code
        ' remain, so a row can be refilled from its list after clearing.
        cmbItem1.Text = ""
        cmbItem2.Text = ""
        cmbItem3.Text = ""
        cmbItem4.Text = ""
        cmbItem5.Text = ""
        cmbItem6.Text = ""
        cmbItem7.Text = ""
        cmbItem8.Text = ""
        cmbItem9.Text = ""
        cmbItem10.Text = ""
        cmbItem11.Text = ""
        cmbItem12.Text = ""
        cmbItem13.Text = ""
        cmbItem14.Text = ""
        cmbItem15.Text = ""

        ' Amount boxes are set to empty strings, not zero, so a Save straight after Clear stores
        ' empty text in strSyukinMoney.
        txtKingaku1.Text = ""
        txtKingaku2.Text = ""
        txtKingaku3.Text = ""
        txtKingaku4.Text = ""
        txtKingaku5.Text = ""
        txtKingaku6.Text = ""
        txtKingaku7.Text = ""
        txtKingaku8.Text = ""
        txtKingaku9.Text = ""
        txtKingaku10.Text = ""
        txtKingaku11.Text = ""
        txtKingaku12.Text = ""
        txtKingaku13.Text = ""
        txtKingaku14.Text = ""
        txtKingaku15.Text = ""

        txtBiko1.Text = ""
        txtBiko2.Text = ""
        txtBiko3.Text = ""
        txtBiko4.Text = ""
        txtBiko5.Text = ""
        txtBiko6.Text = ""
        txtBiko7.Text = ""
        txtBiko8.Text = ""
        txtBiko9.Text = ""
        txtBiko10.Text = ""
        txtBiko11.Text = ""
        txtBiko12.Text = ""
        txtBiko13.Text = ""
        txtBiko14.Text = ""
        txtBiko15.Text = ""

    End Sub

    ''' <summary>
    ''' Row n maps to index n in all three arrays. For example, cmbItem3.Text, txtKingaku3.Text and
    ''' txtBiko3.Text go to strSyukinItem(3), strSyukinMoney(3) and strSyukinBiko(3). Index 0 of
    ''' each array is never written here.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim intPutCheck As Integer

        basORCA_Madoguti_Syunyu.strSyukinItem(1) = cmbItem1.Text
        basORCA_Madoguti_Syunyu.strSyukinItem(2) = cmbItem2.Text
        basORCA_Madoguti_Syunyu.strSyukinItem(3) = cmbItem3.Text
        basORCA_Madoguti_Syunyu.strSyukinItem(4) = cmbItem4.Text
        basORCA_Madoguti_Syunyu.strSyukinItem(5) = cmbItem5.Text
        basORCA_Madoguti_Syunyu.strSyukinItem(6) = cmbItem6.Text
        basORCA_Madoguti_Syunyu.strSyukinItem(7) = cmbItem7.Text
        basORCA_Madoguti_Syunyu.strSyukinItem(8) = cmbItem8.Text
        basORCA_Madoguti_Syunyu.strSyukinItem(9) = cmbItem9.Text
        basORCA_Madoguti_Syunyu.strSyukinItem(10) = cmbItem10.Text
        basORCA_Madoguti_Syunyu.strSyukinItem(11) = cmbItem11.Text
        basORCA_Madoguti_Syunyu.strSyukinItem(12) = cmbItem12.Text
        basORCA_Madoguti_Syunyu.strSyukinItem(13) = cmbItem13.Text
        basORCA_Madoguti_Syunyu.strSyukinItem(14) = cmbItem14.Text
        basORCA_Madoguti_Syunyu.strSyukinItem(15) = cmbItem15.Text


        ' Amounts are copied exactly as typed, with no parsing or range check, so empty or
        ' non-numeric text reaches strSyukinMoney unchanged.
        basORCA_Madoguti_Syunyu.strSyukinMoney(1) = txtKingaku1.Text
        basORCA_Madoguti_Syunyu.strSyukinMoney(2) = txtKingaku2.Text
        basORCA_Madoguti_Syunyu.strSyukinMoney(3) = txtKingaku3.Text
        basORCA_Madoguti_Syunyu.strSyukinMoney(4) = txtKingaku4.Text
        basORCA_Madoguti_Syunyu.strSyukinMoney(5) = txtKingaku5.Text
        basORCA_Madoguti_Syunyu.strSyukinMoney(6) = txtKingaku6.Text
        basORCA_Madoguti_Syunyu.strSyukinMoney(7) = txtKingaku7.Text
        basORCA_Madoguti_Syunyu.strSyukinMoney(8) = txtKingaku8.Text
        basORCA_Madoguti_Syunyu.strSyukinMoney(9) = txtKingaku9.Text
        basORCA_Madoguti_Syunyu.strSyukinMoney(10) = txtKingaku10.Text
        basORCA_Madoguti_Syunyu.strSyukinMoney(11) = txtKingaku11.Text
        basORCA_Madoguti_Syunyu.strSyukinMoney(12) = txtKingaku12.Text
        basORCA_Madoguti_Syunyu.strSyukinMoney(13) = txtKingaku13.Text
        basORCA_Madoguti_Syunyu.strSyukinMoney(14) = txtKingaku14.Text
        basORCA_Madoguti_Syunyu.strSyukinMoney(15) = txtKingaku15.Text


        basORCA_Madoguti_Syunyu.strSyukinBiko(1) = txtBiko1.Text
        basORCA_Madoguti_Syunyu.strSyukinBiko(2) = txtBiko2.Text
        basORCA_Madoguti_Syunyu.strSyukinBiko(3) = txtBiko3.Text
        basORCA_Madoguti_Syunyu.strSyukinBiko(4) = txtBiko4.Text
        basORCA_Madoguti_Syunyu.strSyukinBiko(5) = txtBiko5.Text
        basORCA_Madoguti_Syunyu.strSyukinBiko(6) = txtBiko6.Text
        basORCA_Madoguti_Syunyu.strSyukinBiko(7) = txtBiko7.Text
        basORCA_Madoguti_Syunyu.strSyukinBiko(8) = txtBiko8.Text
        basORCA_Madoguti_Syunyu.strSyukinBiko(9) = txtBiko9.Text
        basORCA_Madoguti_Syunyu.strSyukinBiko(10) = txtBiko10.Text
        basORCA_Madoguti_Syunyu.strSyukinBiko(11) = txtBiko11.Text
        basORCA_Madoguti_Syunyu.strSyukinBiko(12) = txtBiko12.Text
        basORCA_Madoguti_Syunyu.strSyukinBiko(13) = txtBiko13.Text
        basORCA_Madoguti_Syunyu.strSyukinBiko(14) = txtBiko14.Text
        basORCA_Madoguti_Syunyu.strSyukinBiko(15) = txtBiko15.Text

        ' This call comes only after all forty-five assignments above, so any read it makes of the
        ' three arrays sees every edited row.
        intPutCheck = basORCA_Madoguti_Syunyu.Put_Sys_Syukin()

        ' The form closes whatever integer Put_Sys_Syukin returned.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The combo lists are filled before any Text is set. The three groups are then loaded with the
    ''' same row-to-index mapping that cmdSave_Click writes back, so a Save straight after Load
    ''' returns every value to the slot it came from.
    ''' </summary>
    Private Sub frmSyukin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Takes the icon from the default instance of frmMain, so this dialog shows the same icon
        ' as the main window.
        Me.Icon = frmMain.Icon

        Dim intAddCheck As Integer

        ' Add_Code appends to Items without clearing them first, so it runs here once per form
        ' instance. A second call on the same instance would list each entry twice.
        intAddCheck = Add_Code()

        cmbItem1.Text = basORCA_Madoguti_Syunyu.strSyukinItem(1)
        cmbItem2.Text = basORCA_Madoguti_Syunyu.strSyukinItem(2)
        cmbItem3.Text = basORCA_Madoguti_Syunyu.strSyukinItem(3)
        cmbItem4.Text = basORCA_Madoguti_Syunyu.strSyukinItem(4)
        cmbItem5.Text = basORCA_Madoguti_Syunyu.strSyukinItem(5)
        cmbItem6.Text = basORCA_Madoguti_Syunyu.strSyukinItem(6)
        cmbItem7.Text = basORCA_Madoguti_Syunyu.strSyukinItem(7)
        cmbItem8.Text = basORCA_Madoguti_Syunyu.strSyukinItem(8)
        cmbItem9.Text = basORCA_Madoguti_Syunyu.strSyukinItem(9)
        cmbItem10.Text = basORCA_Madoguti_Syunyu.strSyukinItem(10)
        cmbItem11.Text = basORCA_Madoguti_Syunyu.strSyukinItem(11)
        cmbItem12.Text = basORCA_Madoguti_Syunyu.strSyukinItem(12)
        cmbItem13.Text = basORCA_Madoguti_Syunyu.strSyukinItem(13)
        cmbItem14.Text = basORCA_Madoguti_Syunyu.strSyukinItem(14)
        cmbItem15.Text = basORCA_Madoguti_Syunyu.strSyukinItem(15)

        txtKingaku1.Text = basORCA_Madoguti_Syunyu.strSyukinMoney(1)
        txtKingaku2.Text = basORCA_Madoguti_Syunyu.strSyukinMoney(2)
        txtKingaku3.Text = basORCA_Madoguti_Syunyu.strSyukinMoney(3)
        txtKingaku4.Text = basORCA_Madoguti_Syunyu.strSyukinMoney(4)
        txtKingaku5.Text = basORCA_Madoguti_Syunyu.strSyukinMoney(5)
        txtKingaku6.Text = basORCA_Madoguti_Syunyu.strSyukinMoney(6)
        txtKingaku7.Text = basORCA_Madoguti_Syunyu.strSyukinMoney(7)
        txtKingaku8.Text = basORCA_Madoguti_Syunyu.strSyukinMoney(8)
        txtKingaku9.Text = basORCA_Madoguti_Syunyu.strSyukinMoney(9)
        txtKingaku10.Text = basORCA_Madoguti_Syunyu.strSyukinMoney(10)
        txtKingaku11.Text = basORCA_Madoguti_Syunyu.strSyukinMoney(11)
        txtKingaku12.Text = basORCA_Madoguti_Syunyu.strSyukinMoney(12)
        txtKingaku13.Text = basORCA_Madoguti_Syunyu.strSyukinMoney(13)
        txtKingaku14.Text = basORCA_Madoguti_Syunyu.strSyukinMoney(14)
        txtKingaku15.Text = basORCA_Madoguti_Syunyu.strSyukinMoney(15)

        txtBiko1.Text = basORCA_Madoguti_Syunyu.strSyukinBiko(1)
        txtBiko2.Text = basORCA_Madoguti_Syunyu.strSyukinBiko(2)
        txtBiko3.Text = basORCA_Madoguti_Syunyu.strSyukinBiko(3)
        txtBiko4.Text = basORCA_Madoguti_Syunyu.strSyukinBiko(4)
        txtBiko5.Text = basORCA_Madoguti_Syunyu.strSyukinBiko(5)
        txtBiko6.Text = basORCA_Madoguti_Syunyu.strSyukinBiko(6)
        txtBiko7.Text = basORCA_Madoguti_Syunyu.strSyukinBiko(7)
        txtBiko8.Text = basORCA_Madoguti_Syunyu.strSyukinBiko(8)
        txtBiko9.Text = basORCA_Madoguti_Syunyu.strSyukinBiko(9)
        txtBiko10.Text = basORCA_Madoguti_Syunyu.strSyukinBiko(10)
        txtBiko11.Text = basORCA_Madoguti_Syunyu.strSyukinBiko(11)
        txtBiko12.Text = basORCA_Madoguti_Syunyu.strSyukinBiko(12)
        txtBiko13.Text = basORCA_Madoguti_Syunyu.strSyukinBiko(13)
        txtBiko14.Text = basORCA_Madoguti_Syunyu.strSyukinBiko(14)
        txtBiko15.Text = basORCA_Madoguti_Syunyu.strSyukinBiko(15)

    End Sub
    ''' <summary>
    ''' Gives all fifteen combo lists the same entries, strSyukin(1) through strSyukin(7) in that
    ''' order, so every row offers identical choices. Index 0 of strSyukin is not used.
    ''' </summary>
    Private Function Add_Code() As Integer
        Dim intX As Integer

        ' Each pass adds one entry to each of the fifteen combos, so seven passes leave every list
        ' with 7 items, from 15 × 7 = 105 Add calls in all.
        For intX = 1 To 7
            cmbItem1.Items.Add(basORCA_Madoguti_Syunyu.strSyukin(intX))
            cmbItem2.Items.Add(basORCA_Madoguti_Syunyu.strSyukin(intX))
            cmbItem3.Items.Add(basORCA_Madoguti_Syunyu.strSyukin(intX))
            cmbItem4.Items.Add(basORCA_Madoguti_Syunyu.strSyukin(intX))
            cmbItem5.Items.Add(basORCA_Madoguti_Syunyu.strSyukin(intX))
            cmbItem6.Items.Add(basORCA_Madoguti_Syunyu.strSyukin(intX))
            cmbItem7.Items.Add(basORCA_Madoguti_Syunyu.strSyukin(intX))
            cmbItem8.Items.Add(basORCA_Madoguti_Syunyu.strSyukin(intX))
            cmbItem9.Items.Add(basORCA_Madoguti_Syunyu.strSyukin(intX))
            cmbItem10.Items.Add(basORCA_Madoguti_Syunyu.strSyukin(intX))
            cmbItem11.Items.Add(basORCA_Madoguti_Syunyu.strSyukin(intX))
            cmbItem12.Items.Add(basORCA_Madoguti_Syunyu.strSyukin(intX))
            cmbItem13.Items.Add(basORCA_Madoguti_Syunyu.strSyukin(intX))
            cmbItem14.Items.Add(basORCA_Madoguti_Syunyu.strSyukin(intX))
            cmbItem15.Items.Add(basORCA_Madoguti_Syunyu.strSyukin(intX))
        Next

    End Function

End Class
