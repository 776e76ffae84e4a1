<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSyukin
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdClear = New System.Windows.Forms.Button()
        Me.txtBiko15 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.txtKingaku15 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.cmbItem15 = New WakoCombBoxEx.WakoComboBoxEx()
        Me.txtBiko14 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.txtKingaku14 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.cmbItem14 = New WakoCombBoxEx.WakoComboBoxEx()
        Me.txtBiko13 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.txtKingaku13 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.cmbItem13 = New WakoCombBoxEx.WakoComboBoxEx()
        Me.txtBiko12 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.txtKingaku12 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.cmbItem12 = New WakoCombBoxEx.WakoComboBoxEx()
        Me.txtBiko11 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.txtKingaku11 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.cmbItem11 = New WakoCombBoxEx.WakoComboBoxEx()
        Me.txtBiko10 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.txtKingaku10 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.cmbItem10 = New WakoCombBoxEx.WakoComboBoxEx()
        Me.txtBiko9 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.txtKingaku9 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.cmbItem9 = New WakoCombBoxEx.WakoComboBoxEx()
        Me.txtBiko8 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.txtKingaku8 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.cmbItem8 = New WakoCombBoxEx.WakoComboBoxEx()
        Me.txtBiko7 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.txtKingaku7 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.cmbItem7 = New WakoCombBoxEx.WakoComboBoxEx()
        Me.txtBiko6 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.txtKingaku6 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.cmbItem6 = New WakoCombBoxEx.WakoComboBoxEx()
        Me.txtBiko5 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.txtKingaku5 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.cmbItem5 = New WakoCombBoxEx.WakoComboBoxEx()
        Me.txtBiko4 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.txtKingaku4 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.cmbItem4 = New WakoCombBoxEx.WakoComboBoxEx()
        Me.txtBiko3 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.txtKingaku3 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.cmbItem3 = New WakoCombBoxEx.WakoComboBoxEx()
        Me.txtBiko2 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.txtKingaku2 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.cmbItem2 = New WakoCombBoxEx.WakoComboBoxEx()
        Me.txtBiko1 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtKingaku1 = New WakoTextBoxEx.WakoTextBoxEx()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbItem1 = New WakoCombBoxEx.WakoComboBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdClear)
        Me.GroupBox1.Controls.Add(Me.txtBiko15)
        Me.GroupBox1.Controls.Add(Me.txtKingaku15)
        Me.GroupBox1.Controls.Add(Me.cmbItem15)
        Me.GroupBox1.Controls.Add(Me.txtBiko14)
        Me.GroupBox1.Controls.Add(Me.txtKingaku14)
        Me.GroupBox1.Controls.Add(Me.cmbItem14)
        Me.GroupBox1.Controls.Add(Me.txtBiko13)
        Me.GroupBox1.Controls.Add(Me.txtKingaku13)
        Me.GroupBox1.Controls.Add(Me.cmbItem13)
        Me.GroupBox1.Controls.Add(Me.txtBiko12)
        Me.GroupBox1.Controls.Add(Me.txtKingaku12)
        Me.GroupBox1.Controls.Add(Me.cmbItem12)
        Me.GroupBox1.Controls.Add(Me.txtBiko11)
        Me.GroupBox1.Controls.Add(Me.txtKingaku11)
        Me.GroupBox1.Controls.Add(Me.cmbItem11)
        Me.GroupBox1.Controls.Add(Me.txtBiko10)
        Me.GroupBox1.Controls.Add(Me.txtKingaku10)
        Me.GroupBox1.Controls.Add(Me.cmbItem10)
        Me.GroupBox1.Controls.Add(Me.txtBiko9)
        Me.GroupBox1.Controls.Add(Me.txtKingaku9)
        Me.GroupBox1.Controls.Add(Me.cmbItem9)
        Me.GroupBox1.Controls.Add(Me.txtBiko8)
        Me.GroupBox1.Controls.Add(Me.txtKingaku8)
        Me.GroupBox1.Controls.Add(Me.cmbItem8)
        Me.GroupBox1.Controls.Add(Me.txtBiko7)
        Me.GroupBox1.Controls.Add(Me.txtKingaku7)
        Me.GroupBox1.Controls.Add(Me.cmbItem7)
        Me.GroupBox1.Controls.Add(Me.txtBiko6)
        Me.GroupBox1.Controls.Add(Me.txtKingaku6)
        Me.GroupBox1.Controls.Add(Me.cmbItem6)
        Me.GroupBox1.Controls.Add(Me.txtBiko5)
        Me.GroupBox1.Controls.Add(Me.txtKingaku5)
        Me.GroupBox1.Controls.Add(Me.cmbItem5)
        Me.GroupBox1.Controls.Add(Me.txtBiko4)
        Me.GroupBox1.Controls.Add(Me.txtKingaku4)
        Me.GroupBox1.Controls.Add(Me.cmbItem4)
        Me.GroupBox1.Controls.Add(Me.txtBiko3)
        Me.GroupBox1.Controls.Add(Me.txtKingaku3)
        Me.GroupBox1.Controls.Add(Me.cmbItem3)
        Me.GroupBox1.Controls.Add(Me.txtBiko2)
        Me.GroupBox1.Controls.Add(Me.txtKingaku2)
        Me.GroupBox1.Controls.Add(Me.cmbItem2)
        Me.GroupBox1.Controls.Add(Me.txtBiko1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtKingaku1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmbItem1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(734, 479)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "登録データ"
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(593, 15)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(118, 37)
        Me.cmdClear.TabIndex = 48
        Me.cmdClear.Text = "全クリア"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'txtBiko15
        '
        Me.txtBiko15.BackColor = System.Drawing.Color.White
        Me.txtBiko15.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBiko15.Location = New System.Drawing.Point(419, 450)
        Me.txtBiko15.Name = "txtBiko15"
        Me.txtBiko15.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBiko15.OutBackColor = System.Drawing.Color.White
        Me.txtBiko15.Size = New System.Drawing.Size(292, 22)
        Me.txtBiko15.TabIndex = 47
        '
        'txtKingaku15
        '
        Me.txtKingaku15.BackColor = System.Drawing.Color.White
        Me.txtKingaku15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku15.Location = New System.Drawing.Point(290, 450)
        Me.txtKingaku15.Name = "txtKingaku15"
        Me.txtKingaku15.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku15.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku15.Size = New System.Drawing.Size(110, 22)
        Me.txtKingaku15.TabIndex = 46
        '
        'cmbItem15
        '
        Me.cmbItem15.BackColor = System.Drawing.Color.White
        Me.cmbItem15.FormattingEnabled = True
        Me.cmbItem15.Location = New System.Drawing.Point(11, 450)
        Me.cmbItem15.Name = "cmbItem15"
        Me.cmbItem15.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbItem15.OutBackColor = System.Drawing.Color.White
        Me.cmbItem15.Size = New System.Drawing.Size(252, 23)
        Me.cmbItem15.TabIndex = 45
        '
        'txtBiko14
        '
        Me.txtBiko14.BackColor = System.Drawing.Color.White
        Me.txtBiko14.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBiko14.Location = New System.Drawing.Point(419, 422)
        Me.txtBiko14.Name = "txtBiko14"
        Me.txtBiko14.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBiko14.OutBackColor = System.Drawing.Color.White
        Me.txtBiko14.Size = New System.Drawing.Size(292, 22)
        Me.txtBiko14.TabIndex = 44
        '
        'txtKingaku14
        '
        Me.txtKingaku14.BackColor = System.Drawing.Color.White
        Me.txtKingaku14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku14.Location = New System.Drawing.Point(290, 422)
        Me.txtKingaku14.Name = "txtKingaku14"
        Me.txtKingaku14.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku14.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku14.Size = New System.Drawing.Size(110, 22)
        Me.txtKingaku14.TabIndex = 43
        '
        'cmbItem14
        '
        Me.cmbItem14.BackColor = System.Drawing.Color.White
        Me.cmbItem14.FormattingEnabled = True
        Me.cmbItem14.Location = New System.Drawing.Point(11, 422)
        Me.cmbItem14.Name = "cmbItem14"
        Me.cmbItem14.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbItem14.OutBackColor = System.Drawing.Color.White
        Me.cmbItem14.Size = New System.Drawing.Size(252, 23)
        Me.cmbItem14.TabIndex = 42
        '
        'txtBiko13
        '
        Me.txtBiko13.BackColor = System.Drawing.Color.White
        Me.txtBiko13.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBiko13.Location = New System.Drawing.Point(419, 394)
        Me.txtBiko13.Name = "txtBiko13"
        Me.txtBiko13.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBiko13.OutBackColor = System.Drawing.Color.White
        Me.txtBiko13.Size = New System.Drawing.Size(292, 22)
        Me.txtBiko13.TabIndex = 41
        '
        'txtKingaku13
        '
        Me.txtKingaku13.BackColor = System.Drawing.Color.White
        Me.txtKingaku13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku13.Location = New System.Drawing.Point(290, 394)
        Me.txtKingaku13.Name = "txtKingaku13"
        Me.txtKingaku13.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku13.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku13.Size = New System.Drawing.Size(110, 22)
        Me.txtKingaku13.TabIndex = 40
        '
        'cmbItem13
        '
        Me.cmbItem13.BackColor = System.Drawing.Color.White
        Me.cmbItem13.FormattingEnabled = True
        Me.cmbItem13.Location = New System.Drawing.Point(11, 394)
        Me.cmbItem13.Name = "cmbItem13"
        Me.cmbItem13.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbItem13.OutBackColor = System.Drawing.Color.White
        Me.cmbItem13.Size = New System.Drawing.Size(252, 23)
        Me.cmbItem13.TabIndex = 39
        '
        'txtBiko12
        '
        Me.txtBiko12.BackColor = System.Drawing.Color.White
        Me.txtBiko12.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBiko12.Location = New System.Drawing.Point(419, 366)
        Me.txtBiko12.Name = "txtBiko12"
        Me.txtBiko12.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBiko12.OutBackColor = System.Drawing.Color.White
        Me.txtBiko12.Size = New System.Drawing.Size(292, 22)
        Me.txtBiko12.TabIndex = 38
        '
        'txtKingaku12
        '
        Me.txtKingaku12.BackColor = System.Drawing.Color.White
        Me.txtKingaku12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku12.Location = New System.Drawing.Point(290, 366)
        Me.txtKingaku12.Name = "txtKingaku12"
        Me.txtKingaku12.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku12.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku12.Size = New System.Drawing.Size(110, 22)
        Me.txtKingaku12.TabIndex = 37
        '
        'cmbItem12
        '
        Me.cmbItem12.BackColor = System.Drawing.Color.White
        Me.cmbItem12.FormattingEnabled = True
        Me.cmbItem12.Location = New System.Drawing.Point(11, 366)
        Me.cmbItem12.Name = "cmbItem12"
        Me.cmbItem12.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbItem12.OutBackColor = System.Drawing.Color.White
        Me.cmbItem12.Size = New System.Drawing.Size(252, 23)
        Me.cmbItem12.TabIndex = 36
        '
        'txtBiko11
        '
        Me.txtBiko11.BackColor = System.Drawing.Color.White
        Me.txtBiko11.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBiko11.Location = New System.Drawing.Point(419, 338)
        Me.txtBiko11.Name = "txtBiko11"
        Me.txtBiko11.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBiko11.OutBackColor = System.Drawing.Color.White
        Me.txtBiko11.Size = New System.Drawing.Size(292, 22)
        Me.txtBiko11.TabIndex = 35
        '
        'txtKingaku11
        '
        Me.txtKingaku11.BackColor = System.Drawing.Color.White
        Me.txtKingaku11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku11.Location = New System.Drawing.Point(290, 338)
        Me.txtKingaku11.Name = "txtKingaku11"
        Me.txtKingaku11.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku11.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku11.Size = New System.Drawing.Size(110, 22)
        Me.txtKingaku11.TabIndex = 34
        '
        'cmbItem11
        '
        Me.cmbItem11.BackColor = System.Drawing.Color.White
        Me.cmbItem11.FormattingEnabled = True
        Me.cmbItem11.Location = New System.Drawing.Point(11, 338)
        Me.cmbItem11.Name = "cmbItem11"
        Me.cmbItem11.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbItem11.OutBackColor = System.Drawing.Color.White
        Me.cmbItem11.Size = New System.Drawing.Size(252, 23)
        Me.cmbItem11.TabIndex = 33
        '
        'txtBiko10
        '
        Me.txtBiko10.BackColor = System.Drawing.Color.White
        Me.txtBiko10.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBiko10.Location = New System.Drawing.Point(419, 310)
        Me.txtBiko10.Name = "txtBiko10"
        Me.txtBiko10.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBiko10.OutBackColor = System.Drawing.Color.White
        Me.txtBiko10.Size = New System.Drawing.Size(292, 22)
        Me.txtBiko10.TabIndex = 32
        '
        'txtKingaku10
        '
        Me.txtKingaku10.BackColor = System.Drawing.Color.White
        Me.txtKingaku10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku10.Location = New System.Drawing.Point(290, 310)
        Me.txtKingaku10.Name = "txtKingaku10"
        Me.txtKingaku10.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku10.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku10.Size = New System.Drawing.Size(110, 22)
        Me.txtKingaku10.TabIndex = 31
        '
        'cmbItem10
        '
        Me.cmbItem10.BackColor = System.Drawing.Color.White
        Me.cmbItem10.FormattingEnabled = True
        Me.cmbItem10.Location = New System.Drawing.Point(11, 310)
        Me.cmbItem10.Name = "cmbItem10"
        Me.cmbItem10.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbItem10.OutBackColor = System.Drawing.Color.White
        Me.cmbItem10.Size = New System.Drawing.Size(252, 23)
        Me.cmbItem10.TabIndex = 30
        '
        'txtBiko9
        '
        Me.txtBiko9.BackColor = System.Drawing.Color.White
        Me.txtBiko9.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBiko9.Location = New System.Drawing.Point(419, 282)
        Me.txtBiko9.Name = "txtBiko9"
        Me.txtBiko9.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBiko9.OutBackColor = System.Drawing.Color.White
        Me.txtBiko9.Size = New System.Drawing.Size(292, 22)
        Me.txtBiko9.TabIndex = 29
        '
        'txtKingaku9
        '
        Me.txtKingaku9.BackColor = System.Drawing.Color.White
        Me.txtKingaku9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku9.Location = New System.Drawing.Point(290, 282)
        Me.txtKingaku9.Name = "txtKingaku9"
        Me.txtKingaku9.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku9.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku9.Size = New System.Drawing.Size(110, 22)
        Me.txtKingaku9.TabIndex = 28
        '
        'cmbItem9
        '
        Me.cmbItem9.BackColor = System.Drawing.Color.White
        Me.cmbItem9.FormattingEnabled = True
        Me.cmbItem9.Location = New System.Drawing.Point(11, 282)
        Me.cmbItem9.Name = "cmbItem9"
        Me.cmbItem9.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbItem9.OutBackColor = System.Drawing.Color.White
        Me.cmbItem9.Size = New System.Drawing.Size(252, 23)
        Me.cmbItem9.TabIndex = 27
        '
        'txtBiko8
        '
        Me.txtBiko8.BackColor = System.Drawing.Color.White
        Me.txtBiko8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBiko8.Location = New System.Drawing.Point(419, 254)
        Me.txtBiko8.Name = "txtBiko8"
        Me.txtBiko8.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBiko8.OutBackColor = System.Drawing.Color.White
        Me.txtBiko8.Size = New System.Drawing.Size(292, 22)
        Me.txtBiko8.TabIndex = 26
        '
        'txtKingaku8
        '
        Me.txtKingaku8.BackColor = System.Drawing.Color.White
        Me.txtKingaku8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku8.Location = New System.Drawing.Point(290, 254)
        Me.txtKingaku8.Name = "txtKingaku8"
        Me.txtKingaku8.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku8.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku8.Size = New System.Drawing.Size(110, 22)
        Me.txtKingaku8.TabIndex = 25
        '
        'cmbItem8
        '
        Me.cmbItem8.BackColor = System.Drawing.Color.White
        Me.cmbItem8.FormattingEnabled = True
        Me.cmbItem8.Location = New System.Drawing.Point(11, 254)
        Me.cmbItem8.Name = "cmbItem8"
        Me.cmbItem8.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbItem8.OutBackColor = System.Drawing.Color.White
        Me.cmbItem8.Size = New System.Drawing.Size(252, 23)
        Me.cmbItem8.TabIndex = 24
        '
        'txtBiko7
        '
        Me.txtBiko7.BackColor = System.Drawing.Color.White
        Me.txtBiko7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBiko7.Location = New System.Drawing.Point(419, 226)
        Me.txtBiko7.Name = "txtBiko7"
        Me.txtBiko7.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBiko7.OutBackColor = System.Drawing.Color.White
        Me.txtBiko7.Size = New System.Drawing.Size(292, 22)
        Me.txtBiko7.TabIndex = 23
        '
        'txtKingaku7
        '
        Me.txtKingaku7.BackColor = System.Drawing.Color.White
        Me.txtKingaku7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku7.Location = New System.Drawing.Point(290, 226)
        Me.txtKingaku7.Name = "txtKingaku7"
        Me.txtKingaku7.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku7.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku7.Size = New System.Drawing.Size(110, 22)
        Me.txtKingaku7.TabIndex = 22
        '
        'cmbItem7
        '
        Me.cmbItem7.BackColor = System.Drawing.Color.White
        Me.cmbItem7.FormattingEnabled = True
        Me.cmbItem7.Location = New System.Drawing.Point(11, 226)
        Me.cmbItem7.Name = "cmbItem7"
        Me.cmbItem7.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbItem7.OutBackColor = System.Drawing.Color.White
        Me.cmbItem7.Size = New System.Drawing.Size(252, 23)
        Me.cmbItem7.TabIndex = 21
        '
        'txtBiko6
        '
        Me.txtBiko6.BackColor = System.Drawing.Color.White
        Me.txtBiko6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBiko6.Location = New System.Drawing.Point(419, 198)
        Me.txtBiko6.Name = "txtBiko6"
        Me.txtBiko6.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBiko6.OutBackColor = System.Drawing.Color.White
        Me.txtBiko6.Size = New System.Drawing.Size(292, 22)
        Me.txtBiko6.TabIndex = 20
        '
        'txtKingaku6
        '
        Me.txtKingaku6.BackColor = System.Drawing.Color.White
        Me.txtKingaku6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku6.Location = New System.Drawing.Point(290, 198)
        Me.txtKingaku6.Name = "txtKingaku6"
        Me.txtKingaku6.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku6.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku6.Size = New System.Drawing.Size(110, 22)
        Me.txtKingaku6.TabIndex = 19
        '
        'cmbItem6
        '
        Me.cmbItem6.BackColor = System.Drawing.Color.White
        Me.cmbItem6.FormattingEnabled = True
        Me.cmbItem6.Location = New System.Drawing.Point(11, 198)
        Me.cmbItem6.Name = "cmbItem6"
        Me.cmbItem6.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbItem6.OutBackColor = System.Drawing.Color.White
        Me.cmbItem6.Size = New System.Drawing.Size(252, 23)
        Me.cmbItem6.TabIndex = 18
        '
        'txtBiko5
        '
        Me.txtBiko5.BackColor = System.Drawing.Color.White
        Me.txtBiko5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBiko5.Location = New System.Drawing.Point(419, 170)
        Me.txtBiko5.Name = "txtBiko5"
        Me.txtBiko5.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBiko5.OutBackColor = System.Drawing.Color.White
        Me.txtBiko5.Size = New System.Drawing.Size(292, 22)
        Me.txtBiko5.TabIndex = 17
        '
        'txtKingaku5
        '
        Me.txtKingaku5.BackColor = System.Drawing.Color.White
        Me.txtKingaku5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku5.Location = New System.Drawing.Point(290, 170)
        Me.txtKingaku5.Name = "txtKingaku5"
        Me.txtKingaku5.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku5.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku5.Size = New System.Drawing.Size(110, 22)
        Me.txtKingaku5.TabIndex = 16
        '
        'cmbItem5
        '
        Me.cmbItem5.BackColor = System.Drawing.Color.White
        Me.cmbItem5.FormattingEnabled = True
        Me.cmbItem5.Location = New System.Drawing.Point(11, 170)
        Me.cmbItem5.Name = "cmbItem5"
        Me.cmbItem5.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbItem5.OutBackColor = System.Drawing.Color.White
        Me.cmbItem5.Size = New System.Drawing.Size(252, 23)
        Me.cmbItem5.TabIndex = 15
        '
        'txtBiko4
        '
        Me.txtBiko4.BackColor = System.Drawing.Color.White
        Me.txtBiko4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBiko4.Location = New System.Drawing.Point(419, 142)
        Me.txtBiko4.Name = "txtBiko4"
        Me.txtBiko4.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBiko4.OutBackColor = System.Drawing.Color.White
        Me.txtBiko4.Size = New System.Drawing.Size(292, 22)
        Me.txtBiko4.TabIndex = 14
        '
        'txtKingaku4
        '
        Me.txtKingaku4.BackColor = System.Drawing.Color.White
        Me.txtKingaku4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku4.Location = New System.Drawing.Point(290, 142)
        Me.txtKingaku4.Name = "txtKingaku4"
        Me.txtKingaku4.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku4.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku4.Size = New System.Drawing.Size(110, 22)
        Me.txtKingaku4.TabIndex = 13
        '
        'cmbItem4
        '
        Me.cmbItem4.BackColor = System.Drawing.Color.White
        Me.cmbItem4.FormattingEnabled = True
        Me.cmbItem4.Location = New System.Drawing.Point(11, 142)
        Me.cmbItem4.Name = "cmbItem4"
        Me.cmbItem4.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbItem4.OutBackColor = System.Drawing.Color.White
        Me.cmbItem4.Size = New System.Drawing.Size(252, 23)
        Me.cmbItem4.TabIndex = 12
        '
        'txtBiko3
        '
        Me.txtBiko3.BackColor = System.Drawing.Color.White
        Me.txtBiko3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBiko3.Location = New System.Drawing.Point(419, 114)
        Me.txtBiko3.Name = "txtBiko3"
        Me.txtBiko3.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBiko3.OutBackColor = System.Drawing.Color.White
        Me.txtBiko3.Size = New System.Drawing.Size(292, 22)
        Me.txtBiko3.TabIndex = 11
        '
        'txtKingaku3
        '
        Me.txtKingaku3.BackColor = System.Drawing.Color.White
        Me.txtKingaku3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku3.Location = New System.Drawing.Point(290, 114)
        Me.txtKingaku3.Name = "txtKingaku3"
        Me.txtKingaku3.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku3.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku3.Size = New System.Drawing.Size(110, 22)
        Me.txtKingaku3.TabIndex = 10
        '
        'cmbItem3
        '
        Me.cmbItem3.BackColor = System.Drawing.Color.White
        Me.cmbItem3.FormattingEnabled = True
        Me.cmbItem3.Location = New System.Drawing.Point(11, 114)
        Me.cmbItem3.Name = "cmbItem3"
        Me.cmbItem3.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbItem3.OutBackColor = System.Drawing.Color.White
        Me.cmbItem3.Size = New System.Drawing.Size(252, 23)
        Me.cmbItem3.TabIndex = 9
        '
        'txtBiko2
        '
        Me.txtBiko2.BackColor = System.Drawing.Color.White
        Me.txtBiko2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBiko2.Location = New System.Drawing.Point(419, 86)
        Me.txtBiko2.Name = "txtBiko2"
        Me.txtBiko2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBiko2.OutBackColor = System.Drawing.Color.White
        Me.txtBiko2.Size = New System.Drawing.Size(292, 22)
        Me.txtBiko2.TabIndex = 8
        '
        'txtKingaku2
        '
        Me.txtKingaku2.BackColor = System.Drawing.Color.White
        Me.txtKingaku2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku2.Location = New System.Drawing.Point(290, 86)
        Me.txtKingaku2.Name = "txtKingaku2"
        Me.txtKingaku2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku2.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku2.Size = New System.Drawing.Size(110, 22)
        Me.txtKingaku2.TabIndex = 7
        '
        'cmbItem2
        '
        Me.cmbItem2.BackColor = System.Drawing.Color.White
        Me.cmbItem2.FormattingEnabled = True
        Me.cmbItem2.Location = New System.Drawing.Point(11, 86)
        Me.cmbItem2.Name = "cmbItem2"
        Me.cmbItem2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbItem2.OutBackColor = System.Drawing.Color.White
        Me.cmbItem2.Size = New System.Drawing.Size(252, 23)
        Me.cmbItem2.TabIndex = 6
        '
        'txtBiko1
        '
        Me.txtBiko1.BackColor = System.Drawing.Color.White
        Me.txtBiko1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBiko1.Location = New System.Drawing.Point(419, 58)
        Me.txtBiko1.Name = "txtBiko1"
        Me.txtBiko1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBiko1.OutBackColor = System.Drawing.Color.White
        Me.txtBiko1.Size = New System.Drawing.Size(292, 22)
        Me.txtBiko1.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(416, 31)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "備考"
        '
        'txtKingaku1
        '
        Me.txtKingaku1.BackColor = System.Drawing.Color.White
        Me.txtKingaku1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku1.Location = New System.Drawing.Point(290, 58)
        Me.txtKingaku1.Name = "txtKingaku1"
        Me.txtKingaku1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku1.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku1.Size = New System.Drawing.Size(110, 22)
        Me.txtKingaku1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(287, 31)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "金額"
        '
        'cmbItem1
        '
        Me.cmbItem1.BackColor = System.Drawing.Color.White
        Me.cmbItem1.FormattingEnabled = True
        Me.cmbItem1.Location = New System.Drawing.Point(11, 58)
        Me.cmbItem1.Name = "cmbItem1"
        Me.cmbItem1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbItem1.OutBackColor = System.Drawing.Color.White
        Me.cmbItem1.Size = New System.Drawing.Size(252, 23)
        Me.cmbItem1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 31)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "出金項目"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(754, 23)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(104, 46)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "保存(&S)"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(754, 86)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(104, 46)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmSyukin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(863, 500)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSyukin"
        Me.Text = "出金処理"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbItem1 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtKingaku1 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBiko1 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtBiko15 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku15 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents cmbItem15 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtBiko14 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku14 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents cmbItem14 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtBiko13 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku13 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents cmbItem13 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtBiko12 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku12 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents cmbItem12 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtBiko11 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku11 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents cmbItem11 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtBiko10 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku10 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents cmbItem10 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtBiko9 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku9 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents cmbItem9 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtBiko8 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku8 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents cmbItem8 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtBiko7 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku7 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents cmbItem7 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtBiko6 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku6 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents cmbItem6 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtBiko5 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku5 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents cmbItem5 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtBiko4 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku4 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents cmbItem4 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtBiko3 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku3 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents cmbItem3 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtBiko2 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku2 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents cmbItem2 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button

End Class
