<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMadoguti
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーに必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txt01 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txt05 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt10 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt50 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt100 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt500 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt1000 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt2000 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt5000 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt10000 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbPrinter = New WakoCombBoxEx.WakoComboBoxEx
        Me.chkPreview = New System.Windows.Forms.CheckBox
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkReport14 = New System.Windows.Forms.CheckBox
        Me.chkReport13 = New System.Windows.Forms.CheckBox
        Me.chkReport12 = New System.Windows.Forms.CheckBox
        Me.chkReport11 = New System.Windows.Forms.CheckBox
        Me.chkReport10 = New System.Windows.Forms.CheckBox
        Me.chkReport9 = New System.Windows.Forms.CheckBox
        Me.chkReport8 = New System.Windows.Forms.CheckBox
        Me.chkReport7 = New System.Windows.Forms.CheckBox
        Me.chkReport6 = New System.Windows.Forms.CheckBox
        Me.chkReport5 = New System.Windows.Forms.CheckBox
        Me.chkReport4 = New System.Windows.Forms.CheckBox
        Me.chkReport3 = New System.Windows.Forms.CheckBox
        Me.chkReport2 = New System.Windows.Forms.CheckBox
        Me.chkReport1 = New System.Windows.Forms.CheckBox
        Me.txtTuri = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbSKubun1 = New WakoCombBoxEx.WakoComboBoxEx
        Me.Label13 = New System.Windows.Forms.Label
        Me.XlsReportCtrl1 = New VBReport.XlsReportCtrl.XlsReportCtrl
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt01)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txt05)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txt10)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txt50)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txt100)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txt500)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txt1000)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt2000)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt5000)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt10000)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(468, 183)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "窓口現金"
        '
        'txt01
        '
        Me.txt01.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt01.Location = New System.Drawing.Point(318, 143)
        Me.txt01.Name = "txt01"
        Me.txt01.Size = New System.Drawing.Size(103, 22)
        Me.txt01.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(240, 147)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 18)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "1円"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt05
        '
        Me.txt05.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt05.Location = New System.Drawing.Point(99, 142)
        Me.txt05.Name = "txt05"
        Me.txt05.Size = New System.Drawing.Size(103, 22)
        Me.txt05.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(21, 146)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 18)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "5円"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt10
        '
        Me.txt10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt10.Location = New System.Drawing.Point(318, 115)
        Me.txt10.Name = "txt10"
        Me.txt10.Size = New System.Drawing.Size(103, 22)
        Me.txt10.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(240, 119)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 18)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "10円"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt50
        '
        Me.txt50.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt50.Location = New System.Drawing.Point(99, 114)
        Me.txt50.Name = "txt50"
        Me.txt50.Size = New System.Drawing.Size(103, 22)
        Me.txt50.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(21, 118)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 18)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "50円"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt100
        '
        Me.txt100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt100.Location = New System.Drawing.Point(318, 87)
        Me.txt100.Name = "txt100"
        Me.txt100.Size = New System.Drawing.Size(103, 22)
        Me.txt100.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(240, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 18)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "100円"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt500
        '
        Me.txt500.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt500.Location = New System.Drawing.Point(99, 86)
        Me.txt500.Name = "txt500"
        Me.txt500.Size = New System.Drawing.Size(103, 22)
        Me.txt500.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(21, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 18)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "500円"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt1000
        '
        Me.txt1000.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt1000.Location = New System.Drawing.Point(318, 59)
        Me.txt1000.Name = "txt1000"
        Me.txt1000.Size = New System.Drawing.Size(103, 22)
        Me.txt1000.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(240, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 18)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "1,000円"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt2000
        '
        Me.txt2000.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt2000.Location = New System.Drawing.Point(99, 58)
        Me.txt2000.Name = "txt2000"
        Me.txt2000.Size = New System.Drawing.Size(103, 22)
        Me.txt2000.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(21, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "2,000円"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt5000
        '
        Me.txt5000.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt5000.Location = New System.Drawing.Point(318, 31)
        Me.txt5000.Name = "txt5000"
        Me.txt5000.Size = New System.Drawing.Size(103, 22)
        Me.txt5000.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(240, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "5,000円"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt10000
        '
        Me.txt10000.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt10000.Location = New System.Drawing.Point(99, 30)
        Me.txt10000.Name = "txt10000"
        Me.txt10000.Size = New System.Drawing.Size(103, 22)
        Me.txt10000.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(21, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "10,000円"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 414)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 15)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "プリンタ"
        '
        'cmbPrinter
        '
        Me.cmbPrinter.BackColor = System.Drawing.Color.White
        Me.cmbPrinter.FormattingEnabled = True
        Me.cmbPrinter.Location = New System.Drawing.Point(72, 411)
        Me.cmbPrinter.Name = "cmbPrinter"
        Me.cmbPrinter.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbPrinter.OutBackColor = System.Drawing.Color.White
        Me.cmbPrinter.Size = New System.Drawing.Size(317, 23)
        Me.cmbPrinter.TabIndex = 7
        '
        'chkPreview
        '
        Me.chkPreview.AutoSize = True
        Me.chkPreview.Location = New System.Drawing.Point(486, 26)
        Me.chkPreview.Name = "chkPreview"
        Me.chkPreview.Size = New System.Drawing.Size(81, 19)
        Me.chkPreview.TabIndex = 8
        Me.chkPreview.Text = "プレビュー"
        Me.chkPreview.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(488, 53)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(109, 45)
        Me.cmdPrint.TabIndex = 9
        Me.cmdPrint.Text = "印刷(&P)"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(488, 142)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(109, 45)
        Me.cmdCancel.TabIndex = 10
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkReport14)
        Me.GroupBox2.Controls.Add(Me.chkReport13)
        Me.GroupBox2.Controls.Add(Me.chkReport12)
        Me.GroupBox2.Controls.Add(Me.chkReport11)
        Me.GroupBox2.Controls.Add(Me.chkReport10)
        Me.GroupBox2.Controls.Add(Me.chkReport9)
        Me.GroupBox2.Controls.Add(Me.chkReport8)
        Me.GroupBox2.Controls.Add(Me.chkReport7)
        Me.GroupBox2.Controls.Add(Me.chkReport6)
        Me.GroupBox2.Controls.Add(Me.chkReport5)
        Me.GroupBox2.Controls.Add(Me.chkReport4)
        Me.GroupBox2.Controls.Add(Me.chkReport3)
        Me.GroupBox2.Controls.Add(Me.chkReport2)
        Me.GroupBox2.Controls.Add(Me.chkReport1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 201)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(468, 167)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "発行帳票"
        '
        'chkReport14
        '
        Me.chkReport14.AutoSize = True
        Me.chkReport14.Checked = True
        Me.chkReport14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport14.Location = New System.Drawing.Point(318, 107)
        Me.chkReport14.Name = "chkReport14"
        Me.chkReport14.Size = New System.Drawing.Size(131, 19)
        Me.chkReport14.TabIndex = 13
        Me.chkReport14.Text = "後期高齢者一覧"
        Me.chkReport14.UseVisualStyleBackColor = True
        '
        'chkReport13
        '
        Me.chkReport13.AutoSize = True
        Me.chkReport13.Location = New System.Drawing.Point(181, 107)
        Me.chkReport13.Name = "chkReport13"
        Me.chkReport13.Size = New System.Drawing.Size(131, 19)
        Me.chkReport13.TabIndex = 12
        Me.chkReport13.Text = "保険外一部入金"
        Me.chkReport13.UseVisualStyleBackColor = True
        '
        'chkReport12
        '
        Me.chkReport12.AutoSize = True
        Me.chkReport12.Location = New System.Drawing.Point(318, 142)
        Me.chkReport12.Name = "chkReport12"
        Me.chkReport12.Size = New System.Drawing.Size(116, 19)
        Me.chkReport12.TabIndex = 11
        Me.chkReport12.Text = "未収回収一覧"
        Me.chkReport12.UseVisualStyleBackColor = True
        Me.chkReport12.Visible = False
        '
        'chkReport11
        '
        Me.chkReport11.AutoSize = True
        Me.chkReport11.Location = New System.Drawing.Point(181, 142)
        Me.chkReport11.Name = "chkReport11"
        Me.chkReport11.Size = New System.Drawing.Size(116, 19)
        Me.chkReport11.TabIndex = 10
        Me.chkReport11.Text = "未収発生一覧"
        Me.chkReport11.UseVisualStyleBackColor = True
        Me.chkReport11.Visible = False
        '
        'chkReport10
        '
        Me.chkReport10.AutoSize = True
        Me.chkReport10.Checked = True
        Me.chkReport10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport10.Location = New System.Drawing.Point(24, 107)
        Me.chkReport10.Name = "chkReport10"
        Me.chkReport10.Size = New System.Drawing.Size(116, 19)
        Me.chkReport10.TabIndex = 9
        Me.chkReport10.Text = "入金出金一覧"
        Me.chkReport10.UseVisualStyleBackColor = True
        '
        'chkReport9
        '
        Me.chkReport9.AutoSize = True
        Me.chkReport9.Checked = True
        Me.chkReport9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport9.Location = New System.Drawing.Point(318, 80)
        Me.chkReport9.Name = "chkReport9"
        Me.chkReport9.Size = New System.Drawing.Size(146, 19)
        Me.chkReport9.TabIndex = 8
        Me.chkReport9.Text = "他保険外患者一覧"
        Me.chkReport9.UseVisualStyleBackColor = True
        '
        'chkReport8
        '
        Me.chkReport8.AutoSize = True
        Me.chkReport8.Checked = True
        Me.chkReport8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport8.Location = New System.Drawing.Point(181, 80)
        Me.chkReport8.Name = "chkReport8"
        Me.chkReport8.Size = New System.Drawing.Size(116, 19)
        Me.chkReport8.TabIndex = 7
        Me.chkReport8.Text = "室料患者一覧"
        Me.chkReport8.UseVisualStyleBackColor = True
        '
        'chkReport7
        '
        Me.chkReport7.AutoSize = True
        Me.chkReport7.Checked = True
        Me.chkReport7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport7.Location = New System.Drawing.Point(24, 80)
        Me.chkReport7.Name = "chkReport7"
        Me.chkReport7.Size = New System.Drawing.Size(116, 19)
        Me.chkReport7.TabIndex = 6
        Me.chkReport7.Text = "文書患者一覧"
        Me.chkReport7.UseVisualStyleBackColor = True
        '
        'chkReport6
        '
        Me.chkReport6.AutoSize = True
        Me.chkReport6.Checked = True
        Me.chkReport6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport6.Location = New System.Drawing.Point(318, 55)
        Me.chkReport6.Name = "chkReport6"
        Me.chkReport6.Size = New System.Drawing.Size(124, 19)
        Me.chkReport6.TabIndex = 5
        Me.chkReport6.Text = "その他患者一覧"
        Me.chkReport6.UseVisualStyleBackColor = True
        '
        'chkReport5
        '
        Me.chkReport5.AutoSize = True
        Me.chkReport5.Checked = True
        Me.chkReport5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport5.Location = New System.Drawing.Point(181, 55)
        Me.chkReport5.Name = "chkReport5"
        Me.chkReport5.Size = New System.Drawing.Size(116, 19)
        Me.chkReport5.TabIndex = 4
        Me.chkReport5.Text = "事故患者一覧"
        Me.chkReport5.UseVisualStyleBackColor = True
        '
        'chkReport4
        '
        Me.chkReport4.AutoSize = True
        Me.chkReport4.Checked = True
        Me.chkReport4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport4.Location = New System.Drawing.Point(24, 55)
        Me.chkReport4.Name = "chkReport4"
        Me.chkReport4.Size = New System.Drawing.Size(116, 19)
        Me.chkReport4.TabIndex = 3
        Me.chkReport4.Text = "自費患者一覧"
        Me.chkReport4.UseVisualStyleBackColor = True
        '
        'chkReport3
        '
        Me.chkReport3.AutoSize = True
        Me.chkReport3.Checked = True
        Me.chkReport3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport3.Location = New System.Drawing.Point(318, 30)
        Me.chkReport3.Name = "chkReport3"
        Me.chkReport3.Size = New System.Drawing.Size(116, 19)
        Me.chkReport3.TabIndex = 2
        Me.chkReport3.Text = "国保患者一覧"
        Me.chkReport3.UseVisualStyleBackColor = True
        '
        'chkReport2
        '
        Me.chkReport2.AutoSize = True
        Me.chkReport2.Checked = True
        Me.chkReport2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport2.Location = New System.Drawing.Point(181, 30)
        Me.chkReport2.Name = "chkReport2"
        Me.chkReport2.Size = New System.Drawing.Size(116, 19)
        Me.chkReport2.TabIndex = 1
        Me.chkReport2.Text = "社保患者一覧"
        Me.chkReport2.UseVisualStyleBackColor = True
        '
        'chkReport1
        '
        Me.chkReport1.AutoSize = True
        Me.chkReport1.Checked = True
        Me.chkReport1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport1.Enabled = False
        Me.chkReport1.Location = New System.Drawing.Point(24, 30)
        Me.chkReport1.Name = "chkReport1"
        Me.chkReport1.Size = New System.Drawing.Size(131, 19)
        Me.chkReport1.TabIndex = 0
        Me.chkReport1.Text = "窓口収支報告書"
        Me.chkReport1.UseVisualStyleBackColor = True
        '
        'txtTuri
        '
        Me.txtTuri.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTuri.Location = New System.Drawing.Point(74, 383)
        Me.txtTuri.Name = "txtTuri"
        Me.txtTuri.Size = New System.Drawing.Size(103, 22)
        Me.txtTuri.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(10, 386)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 18)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "つり銭"
        '
        'cmbSKubun1
        '
        Me.cmbSKubun1.BackColor = System.Drawing.Color.White
        Me.cmbSKubun1.FormattingEnabled = True
        Me.cmbSKubun1.Location = New System.Drawing.Point(269, 382)
        Me.cmbSKubun1.Name = "cmbSKubun1"
        Me.cmbSKubun1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbSKubun1.OutBackColor = System.Drawing.Color.White
        Me.cmbSKubun1.Size = New System.Drawing.Size(107, 23)
        Me.cmbSKubun1.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(196, 385)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 15)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "入金区分"
        '
        'XlsReportCtrl1
        '
        Me.XlsReportCtrl1.BackColor = System.Drawing.SystemColors.Window
        Me.XlsReportCtrl1.CtrlMode = VBReport.XlsReportCtrl.xlCtrlMode.xlRelease
        Me.XlsReportCtrl1.Location = New System.Drawing.Point(503, 210)
        Me.XlsReportCtrl1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.XlsReportCtrl1.Name = "XlsReportCtrl1"
        Me.XlsReportCtrl1.Size = New System.Drawing.Size(80, 40)
        Me.XlsReportCtrl1.TabIndex = 38
        Me.XlsReportCtrl1.TempPath = ""
        '
        'frmMadoguti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 446)
        Me.Controls.Add(Me.XlsReportCtrl1)
        Me.Controls.Add(Me.cmbSKubun1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtTuri)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.chkPreview)
        Me.Controls.Add(Me.cmbPrinter)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMadoguti"
        Me.Text = "窓口収支報告書発行"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt100 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt500 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt1000 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt2000 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt5000 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt10000 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt01 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt05 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt10 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt50 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbPrinter As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents chkPreview As System.Windows.Forms.CheckBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkReport6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReport5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReport4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReport3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReport2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReport1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReport10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReport9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReport8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReport7 As System.Windows.Forms.CheckBox
    Friend WithEvents txtTuri As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkReport13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReport12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReport11 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbSKubun1 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents XlsReportCtrl1 As VBReport.XlsReportCtrl.XlsReportCtrl
    Friend WithEvents chkReport14 As System.Windows.Forms.CheckBox
End Class
