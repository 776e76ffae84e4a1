<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOption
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtTsuri = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.cmbNyuin10 = New WakoCombBoxEx.WakoComboBoxEx
        Me.cmbGairai10 = New WakoCombBoxEx.WakoComboBoxEx
        Me.cmbNyuin9 = New WakoCombBoxEx.WakoComboBoxEx
        Me.cmbGairai9 = New WakoCombBoxEx.WakoComboBoxEx
        Me.cmbNyuin8 = New WakoCombBoxEx.WakoComboBoxEx
        Me.cmbGairai8 = New WakoCombBoxEx.WakoComboBoxEx
        Me.cmbNyuin7 = New WakoCombBoxEx.WakoComboBoxEx
        Me.cmbGairai7 = New WakoCombBoxEx.WakoComboBoxEx
        Me.txtName7 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label32 = New System.Windows.Forms.Label
        Me.cmbNyuin6 = New WakoCombBoxEx.WakoComboBoxEx
        Me.cmbGairai6 = New WakoCombBoxEx.WakoComboBoxEx
        Me.txtName6 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label31 = New System.Windows.Forms.Label
        Me.cmbNyuin5 = New WakoCombBoxEx.WakoComboBoxEx
        Me.cmbGairai5 = New WakoCombBoxEx.WakoComboBoxEx
        Me.txtName5 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label30 = New System.Windows.Forms.Label
        Me.cmbNyuin4 = New WakoCombBoxEx.WakoComboBoxEx
        Me.cmbGairai4 = New WakoCombBoxEx.WakoComboBoxEx
        Me.txtName4 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label29 = New System.Windows.Forms.Label
        Me.cmbNyuin3 = New WakoCombBoxEx.WakoComboBoxEx
        Me.cmbGairai3 = New WakoCombBoxEx.WakoComboBoxEx
        Me.txtName3 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label28 = New System.Windows.Forms.Label
        Me.cmbNyuin2 = New WakoCombBoxEx.WakoComboBoxEx
        Me.cmbGairai2 = New WakoCombBoxEx.WakoComboBoxEx
        Me.txtName2 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label27 = New System.Windows.Forms.Label
        Me.cmbNyuin1 = New WakoCombBoxEx.WakoComboBoxEx
        Me.cmbGairai1 = New WakoCombBoxEx.WakoComboBoxEx
        Me.txtName1 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txtNyukin7 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtNyukin6 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtNyukin5 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtNyukin4 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtNyukin3 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtNyukin2 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtNyukin1 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.txtSyukin7 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtSyukin6 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtSyukin5 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtSyukin4 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtSyukin3 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtSyukin2 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtSyukin1 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label22 = New System.Windows.Forms.Label
        Me.WakoTextBoxEx1 = New WakoTextBoxEx.WakoTextBoxEx
        Me.WakoTextBoxEx2 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.WakoTextBoxEx3 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.WakoTextBoxEx4 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label12 = New System.Windows.Forms.Label
        Me.WakoTextBoxEx5 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label13 = New System.Windows.Forms.Label
        Me.WakoTextBoxEx6 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label14 = New System.Windows.Forms.Label
        Me.WakoTextBoxEx7 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label15 = New System.Windows.Forms.Label
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.chkTokumei = New System.Windows.Forms.CheckBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(575, 374)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.chkTokumei)
        Me.TabPage1.Controls.Add(Me.txtTsuri)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(567, 345)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "初期設定"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtTsuri
        '
        Me.txtTsuri.BackColor = System.Drawing.Color.White
        Me.txtTsuri.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTsuri.Location = New System.Drawing.Point(123, 20)
        Me.txtTsuri.Name = "txtTsuri"
        Me.txtTsuri.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtTsuri.OutBackColor = System.Drawing.Color.White
        Me.txtTsuri.Size = New System.Drawing.Size(107, 22)
        Me.txtTsuri.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "準備するつり銭"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.cmbNyuin10)
        Me.TabPage2.Controls.Add(Me.cmbGairai10)
        Me.TabPage2.Controls.Add(Me.cmbNyuin9)
        Me.TabPage2.Controls.Add(Me.cmbGairai9)
        Me.TabPage2.Controls.Add(Me.cmbNyuin8)
        Me.TabPage2.Controls.Add(Me.cmbGairai8)
        Me.TabPage2.Controls.Add(Me.cmbNyuin7)
        Me.TabPage2.Controls.Add(Me.cmbGairai7)
        Me.TabPage2.Controls.Add(Me.txtName7)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.cmbNyuin6)
        Me.TabPage2.Controls.Add(Me.cmbGairai6)
        Me.TabPage2.Controls.Add(Me.txtName6)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.cmbNyuin5)
        Me.TabPage2.Controls.Add(Me.cmbGairai5)
        Me.TabPage2.Controls.Add(Me.txtName5)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.cmbNyuin4)
        Me.TabPage2.Controls.Add(Me.cmbGairai4)
        Me.TabPage2.Controls.Add(Me.txtName4)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.cmbNyuin3)
        Me.TabPage2.Controls.Add(Me.cmbGairai3)
        Me.TabPage2.Controls.Add(Me.txtName3)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.cmbNyuin2)
        Me.TabPage2.Controls.Add(Me.cmbGairai2)
        Me.TabPage2.Controls.Add(Me.txtName2)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.cmbNyuin1)
        Me.TabPage2.Controls.Add(Me.cmbGairai1)
        Me.TabPage2.Controls.Add(Me.txtName1)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(567, 345)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "窓口収入報告書"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(245, 296)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(22, 15)
        Me.Label35.TabIndex = 39
        Me.Label35.Text = "＋"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(245, 272)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(22, 15)
        Me.Label34.TabIndex = 38
        Me.Label34.Text = "＋"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(245, 243)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(22, 15)
        Me.Label33.TabIndex = 37
        Me.Label33.Text = "＋"
        '
        'cmbNyuin10
        '
        Me.cmbNyuin10.BackColor = System.Drawing.Color.White
        Me.cmbNyuin10.FormattingEnabled = True
        Me.cmbNyuin10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbNyuin10.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10", "室料"})
        Me.cmbNyuin10.Location = New System.Drawing.Point(436, 293)
        Me.cmbNyuin10.Name = "cmbNyuin10"
        Me.cmbNyuin10.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbNyuin10.OutBackColor = System.Drawing.Color.White
        Me.cmbNyuin10.Size = New System.Drawing.Size(103, 23)
        Me.cmbNyuin10.TabIndex = 36
        '
        'cmbGairai10
        '
        Me.cmbGairai10.BackColor = System.Drawing.Color.White
        Me.cmbGairai10.FormattingEnabled = True
        Me.cmbGairai10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbGairai10.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10"})
        Me.cmbGairai10.Location = New System.Drawing.Point(273, 293)
        Me.cmbGairai10.Name = "cmbGairai10"
        Me.cmbGairai10.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbGairai10.OutBackColor = System.Drawing.Color.White
        Me.cmbGairai10.Size = New System.Drawing.Size(103, 23)
        Me.cmbGairai10.TabIndex = 35
        '
        'cmbNyuin9
        '
        Me.cmbNyuin9.BackColor = System.Drawing.Color.White
        Me.cmbNyuin9.FormattingEnabled = True
        Me.cmbNyuin9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbNyuin9.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10", "室料"})
        Me.cmbNyuin9.Location = New System.Drawing.Point(436, 264)
        Me.cmbNyuin9.Name = "cmbNyuin9"
        Me.cmbNyuin9.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbNyuin9.OutBackColor = System.Drawing.Color.White
        Me.cmbNyuin9.Size = New System.Drawing.Size(103, 23)
        Me.cmbNyuin9.TabIndex = 34
        '
        'cmbGairai9
        '
        Me.cmbGairai9.BackColor = System.Drawing.Color.White
        Me.cmbGairai9.FormattingEnabled = True
        Me.cmbGairai9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbGairai9.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10"})
        Me.cmbGairai9.Location = New System.Drawing.Point(273, 264)
        Me.cmbGairai9.Name = "cmbGairai9"
        Me.cmbGairai9.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbGairai9.OutBackColor = System.Drawing.Color.White
        Me.cmbGairai9.Size = New System.Drawing.Size(103, 23)
        Me.cmbGairai9.TabIndex = 33
        '
        'cmbNyuin8
        '
        Me.cmbNyuin8.BackColor = System.Drawing.Color.White
        Me.cmbNyuin8.FormattingEnabled = True
        Me.cmbNyuin8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbNyuin8.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10", "室料"})
        Me.cmbNyuin8.Location = New System.Drawing.Point(436, 235)
        Me.cmbNyuin8.Name = "cmbNyuin8"
        Me.cmbNyuin8.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbNyuin8.OutBackColor = System.Drawing.Color.White
        Me.cmbNyuin8.Size = New System.Drawing.Size(103, 23)
        Me.cmbNyuin8.TabIndex = 32
        '
        'cmbGairai8
        '
        Me.cmbGairai8.BackColor = System.Drawing.Color.White
        Me.cmbGairai8.FormattingEnabled = True
        Me.cmbGairai8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbGairai8.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10"})
        Me.cmbGairai8.Location = New System.Drawing.Point(273, 235)
        Me.cmbGairai8.Name = "cmbGairai8"
        Me.cmbGairai8.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbGairai8.OutBackColor = System.Drawing.Color.White
        Me.cmbGairai8.Size = New System.Drawing.Size(103, 23)
        Me.cmbGairai8.TabIndex = 31
        '
        'cmbNyuin7
        '
        Me.cmbNyuin7.BackColor = System.Drawing.Color.White
        Me.cmbNyuin7.FormattingEnabled = True
        Me.cmbNyuin7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbNyuin7.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10", "室料"})
        Me.cmbNyuin7.Location = New System.Drawing.Point(436, 206)
        Me.cmbNyuin7.Name = "cmbNyuin7"
        Me.cmbNyuin7.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbNyuin7.OutBackColor = System.Drawing.Color.White
        Me.cmbNyuin7.Size = New System.Drawing.Size(103, 23)
        Me.cmbNyuin7.TabIndex = 30
        '
        'cmbGairai7
        '
        Me.cmbGairai7.BackColor = System.Drawing.Color.White
        Me.cmbGairai7.FormattingEnabled = True
        Me.cmbGairai7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbGairai7.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10"})
        Me.cmbGairai7.Location = New System.Drawing.Point(273, 206)
        Me.cmbGairai7.Name = "cmbGairai7"
        Me.cmbGairai7.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbGairai7.OutBackColor = System.Drawing.Color.White
        Me.cmbGairai7.Size = New System.Drawing.Size(103, 23)
        Me.cmbGairai7.TabIndex = 29
        '
        'txtName7
        '
        Me.txtName7.BackColor = System.Drawing.Color.White
        Me.txtName7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtName7.Location = New System.Drawing.Point(89, 207)
        Me.txtName7.Name = "txtName7"
        Me.txtName7.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtName7.OutBackColor = System.Drawing.Color.White
        Me.txtName7.Size = New System.Drawing.Size(150, 22)
        Me.txtName7.TabIndex = 28
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(16, 210)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 15)
        Me.Label32.TabIndex = 27
        Me.Label32.Text = "その他7"
        '
        'cmbNyuin6
        '
        Me.cmbNyuin6.BackColor = System.Drawing.Color.White
        Me.cmbNyuin6.FormattingEnabled = True
        Me.cmbNyuin6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbNyuin6.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10", "室料"})
        Me.cmbNyuin6.Location = New System.Drawing.Point(436, 177)
        Me.cmbNyuin6.Name = "cmbNyuin6"
        Me.cmbNyuin6.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbNyuin6.OutBackColor = System.Drawing.Color.White
        Me.cmbNyuin6.Size = New System.Drawing.Size(103, 23)
        Me.cmbNyuin6.TabIndex = 26
        '
        'cmbGairai6
        '
        Me.cmbGairai6.BackColor = System.Drawing.Color.White
        Me.cmbGairai6.FormattingEnabled = True
        Me.cmbGairai6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbGairai6.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10"})
        Me.cmbGairai6.Location = New System.Drawing.Point(273, 177)
        Me.cmbGairai6.Name = "cmbGairai6"
        Me.cmbGairai6.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbGairai6.OutBackColor = System.Drawing.Color.White
        Me.cmbGairai6.Size = New System.Drawing.Size(103, 23)
        Me.cmbGairai6.TabIndex = 25
        '
        'txtName6
        '
        Me.txtName6.BackColor = System.Drawing.Color.White
        Me.txtName6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtName6.Location = New System.Drawing.Point(89, 178)
        Me.txtName6.Name = "txtName6"
        Me.txtName6.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtName6.OutBackColor = System.Drawing.Color.White
        Me.txtName6.Size = New System.Drawing.Size(150, 22)
        Me.txtName6.TabIndex = 24
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(16, 181)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(53, 15)
        Me.Label31.TabIndex = 23
        Me.Label31.Text = "その他6"
        '
        'cmbNyuin5
        '
        Me.cmbNyuin5.BackColor = System.Drawing.Color.White
        Me.cmbNyuin5.FormattingEnabled = True
        Me.cmbNyuin5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbNyuin5.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10", "室料"})
        Me.cmbNyuin5.Location = New System.Drawing.Point(436, 148)
        Me.cmbNyuin5.Name = "cmbNyuin5"
        Me.cmbNyuin5.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbNyuin5.OutBackColor = System.Drawing.Color.White
        Me.cmbNyuin5.Size = New System.Drawing.Size(103, 23)
        Me.cmbNyuin5.TabIndex = 22
        '
        'cmbGairai5
        '
        Me.cmbGairai5.BackColor = System.Drawing.Color.White
        Me.cmbGairai5.FormattingEnabled = True
        Me.cmbGairai5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbGairai5.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10"})
        Me.cmbGairai5.Location = New System.Drawing.Point(273, 148)
        Me.cmbGairai5.Name = "cmbGairai5"
        Me.cmbGairai5.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbGairai5.OutBackColor = System.Drawing.Color.White
        Me.cmbGairai5.Size = New System.Drawing.Size(103, 23)
        Me.cmbGairai5.TabIndex = 21
        '
        'txtName5
        '
        Me.txtName5.BackColor = System.Drawing.Color.White
        Me.txtName5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtName5.Location = New System.Drawing.Point(89, 149)
        Me.txtName5.Name = "txtName5"
        Me.txtName5.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtName5.OutBackColor = System.Drawing.Color.White
        Me.txtName5.Size = New System.Drawing.Size(150, 22)
        Me.txtName5.TabIndex = 20
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(16, 152)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 15)
        Me.Label30.TabIndex = 19
        Me.Label30.Text = "その他5"
        '
        'cmbNyuin4
        '
        Me.cmbNyuin4.BackColor = System.Drawing.Color.White
        Me.cmbNyuin4.FormattingEnabled = True
        Me.cmbNyuin4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbNyuin4.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10", "室料"})
        Me.cmbNyuin4.Location = New System.Drawing.Point(436, 119)
        Me.cmbNyuin4.Name = "cmbNyuin4"
        Me.cmbNyuin4.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbNyuin4.OutBackColor = System.Drawing.Color.White
        Me.cmbNyuin4.Size = New System.Drawing.Size(103, 23)
        Me.cmbNyuin4.TabIndex = 18
        '
        'cmbGairai4
        '
        Me.cmbGairai4.BackColor = System.Drawing.Color.White
        Me.cmbGairai4.FormattingEnabled = True
        Me.cmbGairai4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbGairai4.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10"})
        Me.cmbGairai4.Location = New System.Drawing.Point(273, 119)
        Me.cmbGairai4.Name = "cmbGairai4"
        Me.cmbGairai4.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbGairai4.OutBackColor = System.Drawing.Color.White
        Me.cmbGairai4.Size = New System.Drawing.Size(103, 23)
        Me.cmbGairai4.TabIndex = 17
        '
        'txtName4
        '
        Me.txtName4.BackColor = System.Drawing.Color.White
        Me.txtName4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtName4.Location = New System.Drawing.Point(89, 120)
        Me.txtName4.Name = "txtName4"
        Me.txtName4.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtName4.OutBackColor = System.Drawing.Color.White
        Me.txtName4.Size = New System.Drawing.Size(150, 22)
        Me.txtName4.TabIndex = 16
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(16, 123)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(53, 15)
        Me.Label29.TabIndex = 15
        Me.Label29.Text = "その他4"
        '
        'cmbNyuin3
        '
        Me.cmbNyuin3.BackColor = System.Drawing.Color.White
        Me.cmbNyuin3.FormattingEnabled = True
        Me.cmbNyuin3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbNyuin3.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10", "室料"})
        Me.cmbNyuin3.Location = New System.Drawing.Point(436, 90)
        Me.cmbNyuin3.Name = "cmbNyuin3"
        Me.cmbNyuin3.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbNyuin3.OutBackColor = System.Drawing.Color.White
        Me.cmbNyuin3.Size = New System.Drawing.Size(103, 23)
        Me.cmbNyuin3.TabIndex = 14
        '
        'cmbGairai3
        '
        Me.cmbGairai3.BackColor = System.Drawing.Color.White
        Me.cmbGairai3.FormattingEnabled = True
        Me.cmbGairai3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbGairai3.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10"})
        Me.cmbGairai3.Location = New System.Drawing.Point(273, 90)
        Me.cmbGairai3.Name = "cmbGairai3"
        Me.cmbGairai3.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbGairai3.OutBackColor = System.Drawing.Color.White
        Me.cmbGairai3.Size = New System.Drawing.Size(103, 23)
        Me.cmbGairai3.TabIndex = 13
        '
        'txtName3
        '
        Me.txtName3.BackColor = System.Drawing.Color.White
        Me.txtName3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtName3.Location = New System.Drawing.Point(89, 91)
        Me.txtName3.Name = "txtName3"
        Me.txtName3.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtName3.OutBackColor = System.Drawing.Color.White
        Me.txtName3.Size = New System.Drawing.Size(150, 22)
        Me.txtName3.TabIndex = 12
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(16, 94)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 15)
        Me.Label28.TabIndex = 11
        Me.Label28.Text = "その他3"
        '
        'cmbNyuin2
        '
        Me.cmbNyuin2.BackColor = System.Drawing.Color.White
        Me.cmbNyuin2.FormattingEnabled = True
        Me.cmbNyuin2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbNyuin2.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10", "室料"})
        Me.cmbNyuin2.Location = New System.Drawing.Point(436, 61)
        Me.cmbNyuin2.Name = "cmbNyuin2"
        Me.cmbNyuin2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbNyuin2.OutBackColor = System.Drawing.Color.White
        Me.cmbNyuin2.Size = New System.Drawing.Size(103, 23)
        Me.cmbNyuin2.TabIndex = 10
        '
        'cmbGairai2
        '
        Me.cmbGairai2.BackColor = System.Drawing.Color.White
        Me.cmbGairai2.FormattingEnabled = True
        Me.cmbGairai2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbGairai2.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10"})
        Me.cmbGairai2.Location = New System.Drawing.Point(273, 61)
        Me.cmbGairai2.Name = "cmbGairai2"
        Me.cmbGairai2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbGairai2.OutBackColor = System.Drawing.Color.White
        Me.cmbGairai2.Size = New System.Drawing.Size(103, 23)
        Me.cmbGairai2.TabIndex = 9
        '
        'txtName2
        '
        Me.txtName2.BackColor = System.Drawing.Color.White
        Me.txtName2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtName2.Location = New System.Drawing.Point(89, 62)
        Me.txtName2.Name = "txtName2"
        Me.txtName2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtName2.OutBackColor = System.Drawing.Color.White
        Me.txtName2.Size = New System.Drawing.Size(150, 22)
        Me.txtName2.TabIndex = 8
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(16, 65)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 15)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "その他2"
        '
        'cmbNyuin1
        '
        Me.cmbNyuin1.BackColor = System.Drawing.Color.White
        Me.cmbNyuin1.FormattingEnabled = True
        Me.cmbNyuin1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbNyuin1.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10", "室料"})
        Me.cmbNyuin1.Location = New System.Drawing.Point(436, 29)
        Me.cmbNyuin1.Name = "cmbNyuin1"
        Me.cmbNyuin1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbNyuin1.OutBackColor = System.Drawing.Color.White
        Me.cmbNyuin1.Size = New System.Drawing.Size(103, 23)
        Me.cmbNyuin1.TabIndex = 6
        '
        'cmbGairai1
        '
        Me.cmbGairai1.BackColor = System.Drawing.Color.White
        Me.cmbGairai1.FormattingEnabled = True
        Me.cmbGairai1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbGairai1.Items.AddRange(New Object() {"自費1", "自費2", "自費3", "自費4", "自費5", "自費6", "自費7", "自費8", "自費9", "自費10"})
        Me.cmbGairai1.Location = New System.Drawing.Point(273, 29)
        Me.cmbGairai1.Name = "cmbGairai1"
        Me.cmbGairai1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbGairai1.OutBackColor = System.Drawing.Color.White
        Me.cmbGairai1.Size = New System.Drawing.Size(103, 23)
        Me.cmbGairai1.TabIndex = 5
        '
        'txtName1
        '
        Me.txtName1.BackColor = System.Drawing.Color.White
        Me.txtName1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtName1.Location = New System.Drawing.Point(89, 30)
        Me.txtName1.Name = "txtName1"
        Me.txtName1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtName1.OutBackColor = System.Drawing.Color.White
        Me.txtName1.Size = New System.Drawing.Size(150, 22)
        Me.txtName1.TabIndex = 4
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(433, 12)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(37, 15)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "入院"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(270, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 15)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "外来"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(100, 12)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 15)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "名称"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(16, 33)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(55, 15)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "その他１"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txtNyukin7)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.txtNyukin6)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.txtNyukin5)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.txtNyukin4)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.txtNyukin3)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.txtNyukin2)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.txtNyukin1)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(567, 345)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "入金項目"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txtNyukin7
        '
        Me.txtNyukin7.BackColor = System.Drawing.Color.White
        Me.txtNyukin7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtNyukin7.Location = New System.Drawing.Point(101, 248)
        Me.txtNyukin7.Name = "txtNyukin7"
        Me.txtNyukin7.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtNyukin7.OutBackColor = System.Drawing.Color.White
        Me.txtNyukin7.Size = New System.Drawing.Size(196, 22)
        Me.txtNyukin7.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(18, 251)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 15)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "入金項目７"
        '
        'txtNyukin6
        '
        Me.txtNyukin6.BackColor = System.Drawing.Color.White
        Me.txtNyukin6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtNyukin6.Location = New System.Drawing.Point(101, 210)
        Me.txtNyukin6.Name = "txtNyukin6"
        Me.txtNyukin6.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtNyukin6.OutBackColor = System.Drawing.Color.White
        Me.txtNyukin6.Size = New System.Drawing.Size(196, 22)
        Me.txtNyukin6.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 213)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 15)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "入金項目６"
        '
        'txtNyukin5
        '
        Me.txtNyukin5.BackColor = System.Drawing.Color.White
        Me.txtNyukin5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtNyukin5.Location = New System.Drawing.Point(101, 172)
        Me.txtNyukin5.Name = "txtNyukin5"
        Me.txtNyukin5.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtNyukin5.OutBackColor = System.Drawing.Color.White
        Me.txtNyukin5.Size = New System.Drawing.Size(196, 22)
        Me.txtNyukin5.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 175)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 15)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "入金項目５"
        '
        'txtNyukin4
        '
        Me.txtNyukin4.BackColor = System.Drawing.Color.White
        Me.txtNyukin4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtNyukin4.Location = New System.Drawing.Point(101, 134)
        Me.txtNyukin4.Name = "txtNyukin4"
        Me.txtNyukin4.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtNyukin4.OutBackColor = System.Drawing.Color.White
        Me.txtNyukin4.Size = New System.Drawing.Size(196, 22)
        Me.txtNyukin4.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 15)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "入金項目４"
        '
        'txtNyukin3
        '
        Me.txtNyukin3.BackColor = System.Drawing.Color.White
        Me.txtNyukin3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtNyukin3.Location = New System.Drawing.Point(101, 95)
        Me.txtNyukin3.Name = "txtNyukin3"
        Me.txtNyukin3.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtNyukin3.OutBackColor = System.Drawing.Color.White
        Me.txtNyukin3.Size = New System.Drawing.Size(196, 22)
        Me.txtNyukin3.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 15)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "入金項目３"
        '
        'txtNyukin2
        '
        Me.txtNyukin2.BackColor = System.Drawing.Color.White
        Me.txtNyukin2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtNyukin2.Location = New System.Drawing.Point(101, 57)
        Me.txtNyukin2.Name = "txtNyukin2"
        Me.txtNyukin2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtNyukin2.OutBackColor = System.Drawing.Color.White
        Me.txtNyukin2.Size = New System.Drawing.Size(196, 22)
        Me.txtNyukin2.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "入金項目２"
        '
        'txtNyukin1
        '
        Me.txtNyukin1.BackColor = System.Drawing.Color.White
        Me.txtNyukin1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtNyukin1.Location = New System.Drawing.Point(101, 20)
        Me.txtNyukin1.Name = "txtNyukin1"
        Me.txtNyukin1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtNyukin1.OutBackColor = System.Drawing.Color.White
        Me.txtNyukin1.Size = New System.Drawing.Size(196, 22)
        Me.txtNyukin1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "入金項目１"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.txtSyukin7)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.txtSyukin6)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.txtSyukin5)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.txtSyukin4)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.txtSyukin3)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.txtSyukin2)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.txtSyukin1)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(567, 345)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "出金項目"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'txtSyukin7
        '
        Me.txtSyukin7.BackColor = System.Drawing.Color.White
        Me.txtSyukin7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSyukin7.Location = New System.Drawing.Point(106, 246)
        Me.txtSyukin7.Name = "txtSyukin7"
        Me.txtSyukin7.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtSyukin7.OutBackColor = System.Drawing.Color.White
        Me.txtSyukin7.Size = New System.Drawing.Size(196, 22)
        Me.txtSyukin7.TabIndex = 28
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(23, 249)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 15)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "出金項目７"
        '
        'txtSyukin6
        '
        Me.txtSyukin6.BackColor = System.Drawing.Color.White
        Me.txtSyukin6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSyukin6.Location = New System.Drawing.Point(106, 208)
        Me.txtSyukin6.Name = "txtSyukin6"
        Me.txtSyukin6.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtSyukin6.OutBackColor = System.Drawing.Color.White
        Me.txtSyukin6.Size = New System.Drawing.Size(196, 22)
        Me.txtSyukin6.TabIndex = 26
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(23, 211)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 15)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "出金項目６"
        '
        'txtSyukin5
        '
        Me.txtSyukin5.BackColor = System.Drawing.Color.White
        Me.txtSyukin5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSyukin5.Location = New System.Drawing.Point(106, 170)
        Me.txtSyukin5.Name = "txtSyukin5"
        Me.txtSyukin5.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtSyukin5.OutBackColor = System.Drawing.Color.White
        Me.txtSyukin5.Size = New System.Drawing.Size(196, 22)
        Me.txtSyukin5.TabIndex = 24
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(23, 173)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 15)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "出金項目５"
        '
        'txtSyukin4
        '
        Me.txtSyukin4.BackColor = System.Drawing.Color.White
        Me.txtSyukin4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSyukin4.Location = New System.Drawing.Point(106, 132)
        Me.txtSyukin4.Name = "txtSyukin4"
        Me.txtSyukin4.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtSyukin4.OutBackColor = System.Drawing.Color.White
        Me.txtSyukin4.Size = New System.Drawing.Size(196, 22)
        Me.txtSyukin4.TabIndex = 22
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(23, 135)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 15)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "出金項目４"
        '
        'txtSyukin3
        '
        Me.txtSyukin3.BackColor = System.Drawing.Color.White
        Me.txtSyukin3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSyukin3.Location = New System.Drawing.Point(106, 93)
        Me.txtSyukin3.Name = "txtSyukin3"
        Me.txtSyukin3.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtSyukin3.OutBackColor = System.Drawing.Color.White
        Me.txtSyukin3.Size = New System.Drawing.Size(196, 22)
        Me.txtSyukin3.TabIndex = 20
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(23, 96)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 15)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "出金項目３"
        '
        'txtSyukin2
        '
        Me.txtSyukin2.BackColor = System.Drawing.Color.White
        Me.txtSyukin2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSyukin2.Location = New System.Drawing.Point(106, 55)
        Me.txtSyukin2.Name = "txtSyukin2"
        Me.txtSyukin2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtSyukin2.OutBackColor = System.Drawing.Color.White
        Me.txtSyukin2.Size = New System.Drawing.Size(196, 22)
        Me.txtSyukin2.TabIndex = 18
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(23, 58)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(77, 15)
        Me.Label21.TabIndex = 17
        Me.Label21.Text = "出金項目２"
        '
        'txtSyukin1
        '
        Me.txtSyukin1.BackColor = System.Drawing.Color.White
        Me.txtSyukin1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSyukin1.Location = New System.Drawing.Point(106, 18)
        Me.txtSyukin1.Name = "txtSyukin1"
        Me.txtSyukin1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtSyukin1.OutBackColor = System.Drawing.Color.White
        Me.txtSyukin1.Size = New System.Drawing.Size(196, 22)
        Me.txtSyukin1.TabIndex = 16
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(23, 21)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 15)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "出金項目１"
        '
        'WakoTextBoxEx1
        '
        Me.WakoTextBoxEx1.BackColor = System.Drawing.Color.White
        Me.WakoTextBoxEx1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.WakoTextBoxEx1.Location = New System.Drawing.Point(101, 248)
        Me.WakoTextBoxEx1.Name = "WakoTextBoxEx1"
        Me.WakoTextBoxEx1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.WakoTextBoxEx1.OutBackColor = System.Drawing.Color.White
        Me.WakoTextBoxEx1.Size = New System.Drawing.Size(196, 19)
        Me.WakoTextBoxEx1.TabIndex = 14
        '
        'WakoTextBoxEx2
        '
        Me.WakoTextBoxEx2.BackColor = System.Drawing.Color.White
        Me.WakoTextBoxEx2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.WakoTextBoxEx2.Location = New System.Drawing.Point(101, 210)
        Me.WakoTextBoxEx2.Name = "WakoTextBoxEx2"
        Me.WakoTextBoxEx2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.WakoTextBoxEx2.OutBackColor = System.Drawing.Color.White
        Me.WakoTextBoxEx2.Size = New System.Drawing.Size(196, 19)
        Me.WakoTextBoxEx2.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(18, 213)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 12)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "入金項目６"
        '
        'WakoTextBoxEx3
        '
        Me.WakoTextBoxEx3.BackColor = System.Drawing.Color.White
        Me.WakoTextBoxEx3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.WakoTextBoxEx3.Location = New System.Drawing.Point(101, 172)
        Me.WakoTextBoxEx3.Name = "WakoTextBoxEx3"
        Me.WakoTextBoxEx3.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.WakoTextBoxEx3.OutBackColor = System.Drawing.Color.White
        Me.WakoTextBoxEx3.Size = New System.Drawing.Size(196, 19)
        Me.WakoTextBoxEx3.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 251)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 12)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "入金項目７"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(18, 175)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 12)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "入金項目５"
        '
        'WakoTextBoxEx4
        '
        Me.WakoTextBoxEx4.BackColor = System.Drawing.Color.White
        Me.WakoTextBoxEx4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.WakoTextBoxEx4.Location = New System.Drawing.Point(101, 134)
        Me.WakoTextBoxEx4.Name = "WakoTextBoxEx4"
        Me.WakoTextBoxEx4.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.WakoTextBoxEx4.OutBackColor = System.Drawing.Color.White
        Me.WakoTextBoxEx4.Size = New System.Drawing.Size(196, 19)
        Me.WakoTextBoxEx4.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(18, 137)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 12)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "入金項目４"
        '
        'WakoTextBoxEx5
        '
        Me.WakoTextBoxEx5.BackColor = System.Drawing.Color.White
        Me.WakoTextBoxEx5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.WakoTextBoxEx5.Location = New System.Drawing.Point(101, 95)
        Me.WakoTextBoxEx5.Name = "WakoTextBoxEx5"
        Me.WakoTextBoxEx5.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.WakoTextBoxEx5.OutBackColor = System.Drawing.Color.White
        Me.WakoTextBoxEx5.Size = New System.Drawing.Size(196, 19)
        Me.WakoTextBoxEx5.TabIndex = 6
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 98)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 12)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "入金項目３"
        '
        'WakoTextBoxEx6
        '
        Me.WakoTextBoxEx6.BackColor = System.Drawing.Color.White
        Me.WakoTextBoxEx6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.WakoTextBoxEx6.Location = New System.Drawing.Point(101, 57)
        Me.WakoTextBoxEx6.Name = "WakoTextBoxEx6"
        Me.WakoTextBoxEx6.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.WakoTextBoxEx6.OutBackColor = System.Drawing.Color.White
        Me.WakoTextBoxEx6.Size = New System.Drawing.Size(196, 19)
        Me.WakoTextBoxEx6.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(18, 60)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 12)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "入金項目２"
        '
        'WakoTextBoxEx7
        '
        Me.WakoTextBoxEx7.BackColor = System.Drawing.Color.White
        Me.WakoTextBoxEx7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.WakoTextBoxEx7.Location = New System.Drawing.Point(101, 20)
        Me.WakoTextBoxEx7.Name = "WakoTextBoxEx7"
        Me.WakoTextBoxEx7.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.WakoTextBoxEx7.OutBackColor = System.Drawing.Color.White
        Me.WakoTextBoxEx7.Size = New System.Drawing.Size(196, 19)
        Me.WakoTextBoxEx7.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(18, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "入金項目１"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(599, 22)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(105, 42)
        Me.cmdSave.TabIndex = 2
        Me.cmdSave.Text = "保存(&S)"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(599, 98)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(105, 42)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'chkTokumei
        '
        Me.chkTokumei.AutoSize = True
        Me.chkTokumei.Location = New System.Drawing.Point(17, 203)
        Me.chkTokumei.Name = "chkTokumei"
        Me.chkTokumei.Size = New System.Drawing.Size(156, 19)
        Me.chkTokumei.TabIndex = 4
        Me.chkTokumei.Text = "匿名モードで運用する"
        Me.chkTokumei.UseVisualStyleBackColor = True
        '
        'frmOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(716, 398)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOption"
        Me.Text = "オプション"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtTsuri As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents txtNyukin7 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNyukin6 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtNyukin5 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtNyukin4 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNyukin3 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNyukin2 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNyukin1 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSyukin7 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtSyukin6 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtSyukin5 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtSyukin4 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtSyukin3 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtSyukin2 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtSyukin1 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents WakoTextBoxEx1 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents WakoTextBoxEx2 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents WakoTextBoxEx3 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents WakoTextBoxEx4 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents WakoTextBoxEx5 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents WakoTextBoxEx6 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents WakoTextBoxEx7 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbGairai1 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtName1 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmbNyuin10 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents cmbGairai10 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents cmbNyuin9 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents cmbGairai9 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents cmbNyuin8 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents cmbGairai8 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents cmbNyuin7 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents cmbGairai7 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtName7 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cmbNyuin6 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents cmbGairai6 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtName6 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cmbNyuin5 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents cmbGairai5 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtName5 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cmbNyuin4 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents cmbGairai4 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtName4 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cmbNyuin3 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents cmbGairai3 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtName3 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cmbNyuin2 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents cmbGairai2 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents txtName2 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cmbNyuin1 As WakoCombBoxEx.WakoComboBoxEx
    Friend WithEvents chkTokumei As System.Windows.Forms.CheckBox
End Class
