''' <summary>
''' Makes a bare Enter press move forward between cells as Tab does.
''' </summary>
Public NotInheritable Class CsDataGridView
    Inherits DataGridView

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean

        'オーバーライドしないとEnterキー入力に対してBell(うるさい音)が鳴ってしまう

        'ただし、Enterキー入力をタブキー入力に変換して対応したい

        If keyData = (Keys.Enter) Then
            ' keyData carries modifier flags, so Shift+Enter does not match and goes to the base
            ' handler.
            Me.ProcessTabKey(System.Windows.Forms.Keys.Tab)
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


End Class
