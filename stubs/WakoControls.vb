'----------------------------------------------------------------------
' 代替部品（stub）：入手できない外部カスタムコントロールの代わり
'   WakoTextBoxEx.WakoTextBoxEx       … TextBox
'   WakoCombBoxEx.WakoComboBoxEx      … ComboBox
'   WakoDateTimePicker.WakoDateTimePicker … DateTimePicker
' OnBackColor：フォーカス中の背景色、OutBackColor：フォーカスが離れた後の背景色
'----------------------------------------------------------------------
Namespace Global.WakoTextBoxEx
    Public Class WakoTextBoxEx
        Inherits System.Windows.Forms.TextBox

        Public Property OnBackColor As System.Drawing.Color = System.Drawing.SystemColors.Window
        Public Property OutBackColor As System.Drawing.Color = System.Drawing.SystemColors.Window

        Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
            Me.BackColor = OnBackColor
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
            Me.BackColor = OutBackColor
            MyBase.OnLeave(e)
        End Sub
    End Class
End Namespace

Namespace Global.WakoCombBoxEx
    Public Class WakoComboBoxEx
        Inherits System.Windows.Forms.ComboBox

        Public Property OnBackColor As System.Drawing.Color = System.Drawing.SystemColors.Window
        Public Property OutBackColor As System.Drawing.Color = System.Drawing.SystemColors.Window

        Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
            Me.BackColor = OnBackColor
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
            Me.BackColor = OutBackColor
            MyBase.OnLeave(e)
        End Sub
    End Class
End Namespace

Namespace Global.WakoDateTimePicker
    Public Class WakoDateTimePicker
        Inherits System.Windows.Forms.DateTimePicker
    End Class
End Namespace
