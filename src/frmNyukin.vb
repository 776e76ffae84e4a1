''' <summary>
''' Lets the user edit up to fifteen payment rows, each made of an item chosen or typed in a combo
''' box, an amount and a remark. The rows live in the shared string arrays strNyukinItem,
''' strNyukinMoney and strNyukinBiko of basORCA_Madoguti_Syunyu, at indices 1 to 15. On load the
''' combo lists are filled from the first seven entries of strNyukin, and then every control is
''' copied from those arrays, so the form opens showing the last saved rows. Saving copies the
''' controls back into the same indices and calls Put_Sys_Nyukin before closing. Clearing only
''' blanks the controls, and cancelling closes without touching the arrays, so neither changes
''' stored data on its own.
''' </summary>
Public Class frmNyukin

    ''' <summary>
    ''' Closes without writing anything back, so edits made since the form opened are discarded,
    ''' including a clear; the module arrays are written only in the save handler.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' 入金処理項目設定画面を閉じる
        Me.Close()
    End Sub

    ''' <summary>
    ''' Blanks all forty-five input controls but leaves the module arrays as they were, so the rows
    ''' become empty in storage only if the user then saves.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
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
        ' Amount boxes hold text, so a cleared amount is later saved as an empty string rather
        ' than as zero.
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
    ''' Writes screen row n into index n of each of the three arrays, so control number and array
    ''' index must stay paired, and each array must reach at least index 15.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' The combo's Text is read rather than its selected item, so a value typed by hand that is
        ' not among the seven choices is stored as typed.
        basORCA_Madoguti_Syunyu.strNyukinItem(1) = cmbItem1.Text
        basORCA_Madoguti_Syunyu.strNyukinItem(2) = cmbItem2.Text
        basORCA_Madoguti_Syunyu.strNyukinItem(3) = cmbItem3.Text
        basORCA_Madoguti_Syunyu.strNyukinItem(4) = cmbItem4.Text
        basORCA_Madoguti_Syunyu.strNyukinItem(5) = cmbItem5.Text
        basORCA_Madoguti_Syunyu.strNyukinItem(6) = cmbItem6.Text
        basORCA_Madoguti_Syunyu.strNyukinItem(7) = cmbItem7.Text
        basORCA_Madoguti_Syunyu.strNyukinItem(8) = cmbItem8.Text
        basORCA_Madoguti_Syunyu.strNyukinItem(9) = cmbItem9.Text
        basORCA_Madoguti_Syunyu.strNyukinItem(10) = cmbItem10.Text
        basORCA_Madoguti_Syunyu.strNyukinItem(11) = cmbItem11.Text
        basORCA_Madoguti_Syunyu.strNyukinItem(12) = cmbItem12.Text
        basORCA_Madoguti_Syunyu.strNyukinItem(13) = cmbItem13.Text
        basORCA_Madoguti_Syunyu.strNyukinItem(14) = cmbItem14.Text
        basORCA_Madoguti_Syunyu.strNyukinItem(15) = cmbItem15.Text

        ' Amounts are stored as raw text with no numeric check here; for example "1,500" or an
        ' empty box is copied unchanged.
        basORCA_Madoguti_Syunyu.strNyukinMoney(1) = txtKingaku1.Text
        basORCA_Madoguti_Syunyu.strNyukinMoney(2) = txtKingaku2.Text
        basORCA_Madoguti_Syunyu.strNyukinMoney(3) = txtKingaku3.Text
        basORCA_Madoguti_Syunyu.strNyukinMoney(4) = txtKingaku4.Text
        basORCA_Madoguti_Syunyu.strNyukinMoney(5) = txtKingaku5.Text
        basORCA_Madoguti_Syunyu.strNyukinMoney(6) = txtKingaku6.Text
        basORCA_Madoguti_Syunyu.strNyukinMoney(7) = txtKingaku7.Text
        basORCA_Madoguti_Syunyu.strNyukinMoney(8) = txtKingaku8.Text
        basORCA_Madoguti_Syunyu.strNyukinMoney(9) = txtKingaku9.Text
        basORCA_Madoguti_Syunyu.strNyukinMoney(10) = txtKingaku10.Text
        basORCA_Madoguti_Syunyu.strNyukinMoney(11) = txtKingaku11.Text
        basORCA_Madoguti_Syunyu.strNyukinMoney(12) = txtKingaku12.Text
        basORCA_Madoguti_Syunyu.strNyukinMoney(13) = txtKingaku13.Text
        basORCA_Madoguti_Syunyu.strNyukinMoney(14) = txtKingaku14.Text
        basORCA_Madoguti_Syunyu.strNyukinMoney(15) = txtKingaku15.Text

        basORCA_Madoguti_Syunyu.strNyukinBiko(1) = txtBiko1.Text
        basORCA_Madoguti_Syunyu.strNyukinBiko(2) = txtBiko2.Text
        basORCA_Madoguti_Syunyu.strNyukinBiko(3) = txtBiko3.Text
        basORCA_Madoguti_Syunyu.strNyukinBiko(4) = txtBiko4.Text
        basORCA_Madoguti_Syunyu.strNyukinBiko(5) = txtBiko5.Text
        basORCA_Madoguti_Syunyu.strNyukinBiko(6) = txtBiko6.Text
        basORCA_Madoguti_Syunyu.strNyukinBiko(7) = txtBiko7.Text
        basORCA_Madoguti_Syunyu.strNyukinBiko(8) = txtBiko8.Text
        basORCA_Madoguti_Syunyu.strNyukinBiko(9) = txtBiko9.Text
        basORCA_Madoguti_Syunyu.strNyukinBiko(10) = txtBiko10.Text
        basORCA_Madoguti_Syunyu.strNyukinBiko(11) = txtBiko11.Text
        basORCA_Madoguti_Syunyu.strNyukinBiko(12) = txtBiko12.Text
        basORCA_Madoguti_Syunyu.strNyukinBiko(13) = txtBiko13.Text
        basORCA_Madoguti_Syunyu.strNyukinBiko(14) = txtBiko14.Text
        basORCA_Madoguti_Syunyu.strNyukinBiko(15) = txtBiko15.Text

        ' Put_Sys_Nyukin runs only after all 45 values are in place, so it sees the complete new
        ' set; its result is kept in ret, but nothing here branches on it.
        Dim ret As Integer = basORCA_Madoguti_Syunyu.Put_Sys_Nyukin()

        ' The form closes whatever Put_Sys_Nyukin returned.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Add_Code runs before any Text is set, so each combo already holds its seven choices when its
    ''' stored value is assigned.
    ''' </summary>
    Private Sub frmNyukin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The icon is taken from frmMain's default instance through My.Forms.
        Me.Icon = My.Forms.frmMain.Icon

        ' コンボボックスの選択項目設定
        Dim ret As Integer = Add_Code()

        '入金項目
        cmbItem1.Text = basORCA_Madoguti_Syunyu.strNyukinItem(1)
        cmbItem2.Text = basORCA_Madoguti_Syunyu.strNyukinItem(2)
        cmbItem3.Text = basORCA_Madoguti_Syunyu.strNyukinItem(3)
        cmbItem4.Text = basORCA_Madoguti_Syunyu.strNyukinItem(4)
        cmbItem5.Text = basORCA_Madoguti_Syunyu.strNyukinItem(5)
        cmbItem6.Text = basORCA_Madoguti_Syunyu.strNyukinItem(6)
        cmbItem7.Text = basORCA_Madoguti_Syunyu.strNyukinItem(7)
        cmbItem8.Text = basORCA_Madoguti_Syunyu.strNyukinItem(8)
        cmbItem9.Text = basORCA_Madoguti_Syunyu.strNyukinItem(9)
        cmbItem10.Text = basORCA_Madoguti_Syunyu.strNyukinItem(10)
        cmbItem11.Text = basORCA_Madoguti_Syunyu.strNyukinItem(11)
        cmbItem12.Text = basORCA_Madoguti_Syunyu.strNyukinItem(12)
        cmbItem13.Text = basORCA_Madoguti_Syunyu.strNyukinItem(13)
        cmbItem14.Text = basORCA_Madoguti_Syunyu.strNyukinItem(14)
        cmbItem15.Text = basORCA_Madoguti_Syunyu.strNyukinItem(15)

        '入金金額
        txtKingaku1.Text = basORCA_Madoguti_Syunyu.strNyukinMoney(1)
        ' Amounts come back as the same strings saved earlier; an array element never set is
        ' Nothing, which a TextBox shows as empty.
        txtKingaku2.Text = basORCA_Madoguti_Syunyu.strNyukinMoney(2)
        txtKingaku3.Text = basORCA_Madoguti_Syunyu.strNyukinMoney(3)
        txtKingaku4.Text = basORCA_Madoguti_Syunyu.strNyukinMoney(4)
        txtKingaku5.Text = basORCA_Madoguti_Syunyu.strNyukinMoney(5)
        txtKingaku6.Text = basORCA_Madoguti_Syunyu.strNyukinMoney(6)
        txtKingaku7.Text = basORCA_Madoguti_Syunyu.strNyukinMoney(7)
        txtKingaku8.Text = basORCA_Madoguti_Syunyu.strNyukinMoney(8)
        txtKingaku9.Text = basORCA_Madoguti_Syunyu.strNyukinMoney(9)
        txtKingaku10.Text = basORCA_Madoguti_Syunyu.strNyukinMoney(10)
        txtKingaku11.Text = basORCA_Madoguti_Syunyu.strNyukinMoney(11)
        txtKingaku12.Text = basORCA_Madoguti_Syunyu.strNyukinMoney(12)
        txtKingaku13.Text = basORCA_Madoguti_Syunyu.strNyukinMoney(13)
        txtKingaku14.Text = basORCA_Madoguti_Syunyu.strNyukinMoney(14)
        txtKingaku15.Text = basORCA_Madoguti_Syunyu.strNyukinMoney(15)

        '入金備考
        txtBiko1.Text = basORCA_Madoguti_Syunyu.strNyukinBiko(1)
        txtBiko2.Text = basORCA_Madoguti_Syunyu.strNyukinBiko(2)
        txtBiko3.Text = basORCA_Madoguti_Syunyu.strNyukinBiko(3)
        txtBiko4.Text = basORCA_Madoguti_Syunyu.strNyukinBiko(4)
        txtBiko5.Text = basORCA_Madoguti_Syunyu.strNyukinBiko(5)
        txtBiko6.Text = basORCA_Madoguti_Syunyu.strNyukinBiko(6)
        txtBiko7.Text = basORCA_Madoguti_Syunyu.strNyukinBiko(7)
        txtBiko8.Text = basORCA_Madoguti_Syunyu.strNyukinBiko(8)
        txtBiko9.Text = basORCA_Madoguti_Syunyu.strNyukinBiko(9)
        txtBiko10.Text = basORCA_Madoguti_Syunyu.strNyukinBiko(10)
        txtBiko11.Text = basORCA_Madoguti_Syunyu.strNyukinBiko(11)
        txtBiko12.Text = basORCA_Madoguti_Syunyu.strNyukinBiko(12)
        txtBiko13.Text = basORCA_Madoguti_Syunyu.strNyukinBiko(13)
        txtBiko14.Text = basORCA_Madoguti_Syunyu.strNyukinBiko(14)
        txtBiko15.Text = basORCA_Madoguti_Syunyu.strNyukinBiko(15)
    End Sub

    ''' <summary>
    ''' Appends strNyukin(1) through strNyukin(7) to each of the fifteen combos in that order, so
    ''' every list shows the same seven entries with strNyukin(1) first, and index 0 or anything
    ''' past 7 is never offered. ComboBox.Items.Add rejects Nothing, so those seven elements must be
    ''' set before the form loads. The caller does not use this function's result.
    ''' </summary>
    Private Function Add_Code() As Integer
        Dim i As Integer

        ' The outer loop goes by entry and the inner statements by box, so every box receives
        ' entry i before any box receives entry i+1. Each pass adds one item to each of the
        ' fifteen boxes, which makes 105 items in all.
        For i = 1 To 7
            cmbItem1.Items.Add(basORCA_Madoguti_Syunyu.strNyukin(i))
            cmbItem2.Items.Add(basORCA_Madoguti_Syunyu.strNyukin(i))
            cmbItem3.Items.Add(basORCA_Madoguti_Syunyu.strNyukin(i))
            cmbItem4.Items.Add(basORCA_Madoguti_Syunyu.strNyukin(i))
            cmbItem5.Items.Add(basORCA_Madoguti_Syunyu.strNyukin(i))
            cmbItem6.Items.Add(basORCA_Madoguti_Syunyu.strNyukin(i))
            cmbItem7.Items.Add(basORCA_Madoguti_Syunyu.strNyukin(i))
            cmbItem8.Items.Add(basORCA_Madoguti_Syunyu.strNyukin(i))
            cmbItem9.Items.Add(basORCA_Madoguti_Syunyu.strNyukin(i))
            cmbItem10.Items.Add(basORCA_Madoguti_Syunyu.strNyukin(i))
            cmbItem11.Items.Add(basORCA_Madoguti_Syunyu.strNyukin(i))
            cmbItem12.Items.Add(basORCA_Madoguti_Syunyu.strNyukin(i))
            cmbItem13.Items.Add(basORCA_Madoguti_Syunyu.strNyukin(i))
            cmbItem14.Items.Add(basORCA_Madoguti_Syunyu.strNyukin(i))
            cmbItem15.Items.Add(basORCA_Madoguti_Syunyu.strNyukin(i))
        Next i
    End Function
End Class
