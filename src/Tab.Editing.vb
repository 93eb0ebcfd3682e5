' Handles editing on the Tab user control: amount text boxes drop their comma grouping when
' focused and regain it when left, so the user edits bare digits while the figures show grouped at
' other times. The dgvKyuhu grid filters keystrokes by column through CellsKeyPress, which is
' attached to its editing control. It also sets the IME mode for each column, strips commas from
' columns 2, 4 and 6 on entry, and lets CellFormatting put grouping back on three named columns.
' When a cell edit ends, or when either combo box loses focus, the value is copied into row 0 of
' the DataTable that txtHutanNum's Text binding points at, looked up by name in
' common.dsYosiki.DdataSet. For txtUnitApiece, Enter must run before Leave, because Leave treats
' the dot-free digits left by Enter as hundredths once they reach 100.
Partial Public Class Tab
    Inherits System.Windows.Forms.UserControl

    '文字列数値項目のフォーカス取得、喪失時処理
    Private Sub textBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaisyoUnit.Enter, txtServiceUnit.Enter, txtKohiHutan.Enter, txtKohiSeikyu.Enter, txtHutan.Enter, txtSekyu.Enter, txtUnitApiece.Enter, txtKohuUnit.Enter, txtKyuhuUnit.Enter, txtTaisyogaiUnit.Enter

        ' Each amount box goes through the same test: the text must pass IsNumeric and have no
        ' hyphen past its first character. It is then rewritten as a bare whole number, which
        ' drops any thousands separators that textBox_Leave added.
        Dim senderName As String
        senderName = DirectCast(sender, TextBox).Name

        Select Case senderName

            Case "txtServiceUnit"
                ' LastIndexOf returns -1 when there is no hyphen and 0 for a leading minus, so
                ' '-1,200' becomes '-1200'. A hyphen anywhere further in leaves the text exactly
                ' as typed.
                If IsNumeric(txtServiceUnit.Text) = True AndAlso
                   txtServiceUnit.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式なし
                    txtServiceUnit.Text = CInt(txtServiceUnit.Text)

                End If

            Case "txtTaisyoUnit"
                If IsNumeric(txtTaisyoUnit.Text) = True AndAlso
                   txtTaisyoUnit.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式なし
                    txtTaisyoUnit.Text = CInt(txtTaisyoUnit.Text)

                End If

            Case "txtTaisyogaiUnit"
                If IsNumeric(txtTaisyogaiUnit.Text) = True AndAlso
                   txtTaisyogaiUnit.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式なし
                    txtTaisyogaiUnit.Text = CInt(txtTaisyogaiUnit.Text)

                End If

            ' From here on most fields go through CLng and accept the Long range, while
            ' txtServiceUnit, txtTaisyoUnit, txtTaisyogaiUnit and txtKohiHutan go through CInt and
            ' must hold values within the Integer range.
            Case "txtKyuhuUnit"
                If IsNumeric(txtKyuhuUnit.Text) = True AndAlso
                   txtKyuhuUnit.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式なし
                    txtKyuhuUnit.Text = CLng(txtKyuhuUnit.Text)

                End If

            Case "txtKohuUnit"
                If IsNumeric(txtKohuUnit.Text) = True AndAlso
                   txtKohuUnit.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式なし
                    txtKohuUnit.Text = CLng(txtKohuUnit.Text)

                End If

            ' Only the decimal point is removed here, with no hyphen test: '10.50' becomes '1050',
            ' which is the form that textBox_Leave divides by 100.
            Case "txtUnitApiece"
                If IsNumeric(txtUnitApiece.Text) = True Then

                    '数値の場合、小数点を削除
                    txtUnitApiece.Text = txtUnitApiece.Text.ToString.Replace(".", "")

                End If

            Case "txtSekyu"
                If IsNumeric(txtSekyu.Text) = True AndAlso
                   txtSekyu.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式なし
                    txtSekyu.Text = CLng(txtSekyu.Text)

                End If

            Case "txtHutan"
                If IsNumeric(txtHutan.Text) = True AndAlso
                  txtHutan.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式なし
                    txtHutan.Text = CLng(txtHutan.Text)

                End If

            Case "txtKohiSeikyu"
                If IsNumeric(txtKohiSeikyu.Text) = True AndAlso
                   txtKohiSeikyu.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式なし
                    txtKohiSeikyu.Text = CLng(txtKohiSeikyu.Text)

                End If

            Case "txtKohiHutan"
                If IsNumeric(txtKohiHutan.Text) = True AndAlso
                   txtKohiHutan.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式なし
                    txtKohiHutan.Text = CInt(txtKohiHutan.Text)

                End If

        End Select

    End Sub
    ''' <summary>
    ''' Mirrors textBox_Enter: each amount box that passes the same numeric and hyphen test is
    ''' rewritten with the '#,##0' pattern, so 1234567 shows as '1,234,567'. Text that fails the
    ''' test stays as typed.
    ''' </summary>
    Private Sub textBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaisyoUnit.Leave, txtServiceUnit.Leave, txtKohiHutan.Leave, txtKohiSeikyu.Leave, txtHutan.Leave, txtSekyu.Leave, txtUnitApiece.Leave, txtKohuUnit.Leave, txtKyuhuUnit.Leave, txtTaisyogaiUnit.Leave
        Dim senderName As String
        senderName = DirectCast(sender, TextBox).Name

        Select Case senderName

            Case "txtServiceUnit"
                If IsNumeric(txtServiceUnit.Text) = True AndAlso
                   txtServiceUnit.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式
                    txtServiceUnit.Text = Format(CInt(txtServiceUnit.Text), "#,##0")

                End If

            Case "txtTaisyoUnit"
                If IsNumeric(txtTaisyoUnit.Text) = True AndAlso
                   txtTaisyoUnit.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式
                    txtTaisyoUnit.Text = Format(CInt(txtTaisyoUnit.Text), "#,##0")

                End If

            Case "txtTaisyogaiUnit"
                If IsNumeric(txtTaisyogaiUnit.Text) = True AndAlso
                   txtTaisyogaiUnit.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式
                    txtTaisyogaiUnit.Text = Format(CInt(txtTaisyogaiUnit.Text), "#,##0")

                End If

            Case "txtKyuhuUnit"
                If IsNumeric(txtKyuhuUnit.Text) = True AndAlso
                   txtKyuhuUnit.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式
                    txtKyuhuUnit.Text = Format(CLng(txtKyuhuUnit.Text), "#,##0")

                End If

            Case "txtKohuUnit"
                If IsNumeric(txtKohuUnit.Text) = True AndAlso
                   txtKohuUnit.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式
                    txtKohuUnit.Text = Format(CLng(txtKohuUnit.Text), "#,##0")

                End If

            Case "txtUnitApiece"
                If IsNumeric(txtUnitApiece.Text) = True Then
                    ' Values under 100 are taken as whole units and values from 100 up as
                    ' hundredths. For example, '12' becomes '12.00', while '1050' left by Enter
                    ' becomes 10.5 and shows as '10.50'.
                    If (CInt(txtUnitApiece.Text) < 100) Then
                        '１００未満の場合、小数点補正して書式設定
                        txtUnitApiece.Text = CInt(txtUnitApiece.Text).ToString("#0.00")
                    Else
                        '数値の場合、小数点補正して書式設定
                        txtUnitApiece.Text = (CInt(txtUnitApiece.Text) / 100).ToString("#0.00")
                    End If
                End If

            Case "txtSekyu"
                If IsNumeric(txtSekyu.Text) = True AndAlso
                   txtSekyu.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式
                    txtSekyu.Text = Format(CLng(txtSekyu.Text), "#,##0")

                End If

            Case "txtHutan"
                If IsNumeric(txtHutan.Text) = True AndAlso
                   txtHutan.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式
                    txtHutan.Text = Format(CLng(txtHutan.Text), "#,##0")

                End If

            Case "txtKohiSeikyu"
                If IsNumeric(txtKohiSeikyu.Text) = True AndAlso
                   txtKohiSeikyu.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式
                    txtKohiSeikyu.Text = Format(CLng(txtKohiSeikyu.Text), "#,##0")

                End If

            Case "txtKohiHutan"
                If IsNumeric(txtKohiHutan.Text) = True AndAlso
                   txtKohiHutan.Text.LastIndexOf("-") <= 0 Then

                    '数値の場合カンマ書式
                    txtKohiHutan.Text = Format(CInt(txtKohiHutan.Text), "#,##0")

                End If

        End Select


    End Sub

    ''' <summary>
    ''' Sets the event handler that restricts the keys accepted by the cell being edited.
    ''' </summary>
    Private Sub DataGridView_EditingControlShowing(ByVal sender As Object, _
       ByVal e As DataGridViewEditingControlShowingEventArgs) _
       Handles dgvKyuhu.EditingControlShowing

        '入力可能文字の制限
        Dim tb As DataGridViewTextBoxEditingControl = _
           DirectCast(e.Control, DataGridViewTextBoxEditingControl)

        ' Selecting the whole text first means the first keystroke replaces the cell's value
        ' instead of appending to it.
        tb.SelectAll()
        ' CellsKeyPress decides by the current column index, so the one handler covers every
        ' column. The editing control is reused, so the handler is attached to it once.
        RemoveHandler tb.KeyPress, AddressOf CellsKeyPress
        AddHandler tb.KeyPress, AddressOf CellsKeyPress

    End Sub

    ''' <summary>
    ''' Drops a key by setting e.Handled to True, judged only by the grid's current column. The four
    ''' Select blocks cover separate columns, so at most one of them runs. Column 0 and any column
    ''' past 7 match none of them, so every key is accepted there.
    ''' </summary>
    Private Sub CellsKeyPress(ByVal sender As Object, _
       ByVal e As System.Windows.Forms.KeyPressEventArgs)
        '0～9とバックスペースとデリート、ハイフン以外の時は、イベントをキャンセルする
        Select Case dgvKyuhu.CurrentCellAddress.X
            ' Columns 3 and 5 take only digits, Backspace and the Delete character (&H7F), so
            ' neither a sign nor a separator can be typed.
            Case 3, 5
                If (Not Char.IsDigit(e.KeyChar)) AndAlso
                    e.KeyChar <> ControlChars.Back AndAlso
                    e.KeyChar <> ChrW(&H7F) Then

                    e.Handled = True
                Else
                    e.Handled = False
                End If
        End Select

        Select Case dgvKyuhu.CurrentCellAddress.X
            ' Columns 2, 4 and 6 also take a hyphen, which the comma handling in
            ' dgvKyuhu_CellEnter accepts only as the first character.
            Case 2, 4, 6
                If (Not Char.IsDigit(e.KeyChar)) AndAlso
                    e.KeyChar <> ControlChars.Back AndAlso
                    e.KeyChar <> ChrW(&H7F) AndAlso
                    e.KeyChar <> "-" Then

                    e.Handled = True
                Else
                    e.Handled = False
                End If
        End Select

        Select Case dgvKyuhu.CurrentCellAddress.X
            ' Char.IsLetterOrDigit counts any Unicode letter, so column 1 accepts more than Latin
            ' letters and digits.
            Case 1
                If (Not Char.IsLetterOrDigit(e.KeyChar)) AndAlso
                    e.KeyChar <> ControlChars.Back AndAlso
                    e.KeyChar <> ChrW(&H7F) Then

                    e.Handled = True
                Else
                    e.Handled = False
                End If
        End Select

        Select Case dgvKyuhu.CurrentCellAddress.X
            Case 7
                Dim sKanji As String
                sKanji = e.KeyChar.ToString
                ' A key is rejected when Asc returns a negative code or when it is a double quote
                ' (Chr(34)) or single quote (Chr(39)). Backspace has a positive code and passes.
                If Asc(sKanji) < 0 OrElse e.KeyChar = Chr(34) OrElse e.KeyChar = Chr(39) Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Wired to both CellClick and CellEnter, so the IME mode and comma stripping apply whether the
    ''' cell is reached by keyboard or by mouse. The mode is set on the grid itself, not on the
    ''' cell.
    ''' </summary>
    Private Sub dgvKyuhu_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvKyuhu.CellClick, dgvKyuhu.CellEnter

        Select Case e.ColumnIndex
            '１列目　ひらがな
            Case 0
                dgvKyuhu.ImeMode = ImeMode.Hiragana
            Case 7
                dgvKyuhu.ImeMode = ImeMode.Off
            Case Else
                ' Disable shuts the IME off entirely for the code and number columns, matching the
                ' keystroke filter in CellsKeyPress.
                dgvKyuhu.ImeMode = ImeMode.Disable
                If e.ColumnIndex = 2 OrElse e.ColumnIndex = 4 OrElse e.ColumnIndex = 6 Then
                    ' The RowIndex test comes first so that AndAlso stops before Rows(-1) is read
                    ' when a header is clicked. A numeric value such as '1,234' is then stored
                    ' back as '1234' for editing.
                    If e.RowIndex >= 0 AndAlso
                        dgvKyuhu.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.LastIndexOf("-") <= 0 AndAlso
                        IsNumeric(dgvKyuhu.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString) = True Then
                        'カンマ除去
                        dgvKyuhu.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = dgvKyuhu.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.Replace(",", "")
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' The formatted columns are chosen by name, not by index. Because the new text is written to
    ''' the cell's Value rather than to e.Value, the cell is formatted again; on that pass 1234
    ''' already reads '1,234', the comparison is equal, and no further assignment happens.
    ''' </summary>
    Private Sub dgvKyuhu_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvKyuhu.CellFormatting
        '数値項目
        If dgvKyuhu.Columns(e.ColumnIndex).Name = "UnitNum" OrElse _
            dgvKyuhu.Columns(e.ColumnIndex).Name = "ServiceUnit" OrElse _
            dgvKyuhu.Columns(e.ColumnIndex).Name = "KohiUnit" Then
            ' These columns use the same numeric and hyphen test as the text boxes, and CInt
            ' limits them to the Integer range.
            If IsNumeric(e.Value) = True AndAlso
                e.Value.ToString.LastIndexOf("-") <= 0 Then
                'カンマ書式設定 (assigned only when it changes the text: under Mono each assignment repaints the cell)
                If Format(CInt(e.Value), "#,##0") <> e.Value.ToString Then dgvKyuhu.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Format(CInt(e.Value), "#,##0")
            End If
        End If
    End Sub

    'DataGridCell入力後処理
    Private Sub dgvKyuhu_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvKyuhu.CellEndEdit

        '開いているタブの値を取得
        Dim index
        ' The table bound to this tab, which keeps all its fields in row 0.
        index = CType(txtHutanNum.DataBindings("Text").DataSource, DataTable).TableName
        ' Field names carry the grid row as a 1-based suffix: an edit in row 0, column 3 is stored
        ' in '回数1', and one in row 19, column 7 in '摘要20'.
        Dim index1 As Integer
        index1 = e.RowIndex + 1
        ' Each column index maps to a fixed field prefix, so reordering the grid's columns means
        ' changing this Select too. Columns past 7 are not stored.
        Select Case e.ColumnIndex
            Case 0
                'サービス内容
                common.dsYosiki.DdataSet.Tables.Item(index).Rows(0).Item("サービス内容" & index1) = dgvKyuhu.Rows(e.RowIndex).Cells(0).Value
            Case 1
                'サービスコード
                common.dsYosiki.DdataSet.Tables.Item(index).Rows(0).Item("サービスコード" & index1) = dgvKyuhu.Rows(e.RowIndex).Cells(1).Value
            Case 2
                '単位数
                common.dsYosiki.DdataSet.Tables.Item(index).Rows(0).Item("単位数" & index1) = dgvKyuhu.Rows(e.RowIndex).Cells(2).Value
            Case 3
                '回数
                common.dsYosiki.DdataSet.Tables.Item(index).Rows(0).Item("回数" & index1) = dgvKyuhu.Rows(e.RowIndex).Cells(3).Value
            Case 4
                'サービス単位数
                common.dsYosiki.DdataSet.Tables.Item(index).Rows(0).Item("サービス単位数" & index1) = dgvKyuhu.Rows(e.RowIndex).Cells(4).Value
            Case 5
                '公費分回数
                common.dsYosiki.DdataSet.Tables.Item(index).Rows(0).Item("公費分回数" & index1) = dgvKyuhu.Rows(e.RowIndex).Cells(5).Value
            Case 6
                '公費対象単位数
                common.dsYosiki.DdataSet.Tables.Item(index).Rows(0).Item("公費対象単位数" & index1) = dgvKyuhu.Rows(e.RowIndex).Cells(6).Value
            Case 7
                '摘要
                common.dsYosiki.DdataSet.Tables.Item(index).Rows(0).Item("摘要" & index1) = dgvKyuhu.Rows(e.RowIndex).Cells(7).Value
        End Select

    End Sub

    'ComboBox終了処理
    Private Sub CsComboBox_LostFocus(sender As Object, e As System.EventArgs) Handles cboChusiRiyu.LostFocus, cboServicePlan.LostFocus

        ' index is untyped and holds the TableName string, which Tables.Item uses to find the
        ' table by name.
        Dim index
        Dim csName As String
        Dim csValue As String

        index = CType(txtHutanNum.DataBindings("Text").DataSource, DataTable).TableName
        ' sender is read late-bound, so Name and Text are resolved at run time, and any control
        ' handled here must expose both.
        csName = sender.name.ToString
        csValue = sender.Text.ToString

        '現在タブに格納
        Select Case csName

            ' Unlike the grid fields, these fields have no row suffix, and the combo's displayed
            ' text is stored rather than a selected value.
            Case "cboChusiRiyu"
                common.dsYosiki.DdataSet.Tables.Item(index).rows(0).Item("中止理由") = csValue

            Case "cboServicePlan"
                common.dsYosiki.DdataSet.Tables.Item(index).rows(0).Item("作成区分") = csValue

        End Select

    End Sub

    ''' <summary>
    ''' KeyData matches only a plain Tab, so moving forward out of cboChusiRiyu lands on the grid's
    ''' cell at row 0, column 0, while Shift+Tab keeps the normal order.
    ''' </summary>
    Private Sub CsComboBox_PreviewKeyDown(sender As System.Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cboChusiRiyu.PreviewKeyDown
        If e.KeyData = Keys.Tab Then
            dgvKyuhu.CurrentCell = dgvKyuhu.Rows(0).Cells(0)
        End If
    End Sub

    ''' <summary>
    ''' Counterpart to the combo box handler: because this targets row 19, column 7, the grid must
    ''' have at least 20 rows and 8 columns when Shift+Tab is pressed here.
    ''' </summary>
    Private Sub txtServiceCode_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtServiceCode.PreviewKeyDown
        If e.KeyData = (Keys.Shift Or Keys.Tab) Then
            '明細の最終セルにカレント移動
            dgvKyuhu.CurrentCell = dgvKyuhu.Rows(19).Cells(7)
        End If
    End Sub
End Class
