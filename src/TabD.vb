' Gives a set of text boxes number-friendly editing. Amount and point boxes show comma-grouped
' figures when they are not focused, and plain digits while they are being edited. The Enter and
' Leave handlers undo each other on the same boxes, so a value passes from grouped to plain when
' focus arrives and back to grouped when focus departs. The KeyPress handlers filter typed
' characters: date, code and numeric boxes take digits only, two ID boxes take letters or digits,
' and the address box takes no Return key.
Partial Public Class TabD
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Does nothing; every handler in this class is wired through its Handles clause rather than
    ''' set up here.
    ''' </summary>
    Private Sub TabD_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub textBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                txtKingaku.Enter,
                txtSindanPoints.Enter,
                txtXrayPoints.Enter,
                txtBNCheckPoints.Enter,
                txtBCCheckPoints.Enter,
                txtPCheckPoints.Enter,
                txtSum.Enter,
                txtPointSum.Enter,
                txtReportRyo.Enter,
                txtSindanHi.Enter,
                txtTax.Enter,
                txtReqSum.Enter

        ' The sender is matched by its control Name string, so renaming a box in the designer
        ' means updating both this list and the one in textBox_Leave.
        Select Case CType(sender, System.Windows.Forms.TextBox).Name
            ' Removes grouping so the user edits bare digits: "12,345" passes IsNumeric, CInt
            ' gives 12345, and the box then shows "12345". Empty or non-numeric text fails
            ' IsNumeric and is left as typed.
            Case Is = "txtKingaku"
                If IsNumeric(txtKingaku.Text) Then txtKingaku.Text = CInt(txtKingaku.Text)
            Case Is = "txtSindanPoints"
                If IsNumeric(txtSindanPoints.Text) Then txtSindanPoints.Text = CInt(txtSindanPoints.Text)
            Case Is = "txtXrayPoints"
                If IsNumeric(txtXrayPoints.Text) Then txtXrayPoints.Text = CInt(txtXrayPoints.Text)
            Case Is = "txtBNCheckPoints"
                If IsNumeric(txtBNCheckPoints.Text) Then txtBNCheckPoints.Text = CInt(txtBNCheckPoints.Text)
            Case Is = "txtBCCheckPoints"
                If IsNumeric(txtBCCheckPoints.Text) Then txtBCCheckPoints.Text = CInt(txtBCCheckPoints.Text)
            Case Is = "txtPCheckPoints"
                If IsNumeric(txtPCheckPoints.Text) Then txtPCheckPoints.Text = CInt(txtPCheckPoints.Text)
            Case Is = "txtSum"
                If IsNumeric(txtSum.Text) Then txtSum.Text = CInt(txtSum.Text)
            ' txtPointSum, txtSindanHi and txtReqSum go through CLng rather than CInt, so they can
            ' hold totals beyond the Int32 range.
            Case Is = "txtPointSum"
                If IsNumeric(txtPointSum.Text) Then txtPointSum.Text = CLng(txtPointSum.Text)
            Case Is = "txtReportRyo"
                If IsNumeric(txtReportRyo.Text) Then txtReportRyo.Text = CInt(txtReportRyo.Text)
            Case Is = "txtSindanHi"
                If IsNumeric(txtSindanHi.Text) Then txtSindanHi.Text = CLng(txtSindanHi.Text)
            Case Is = "txtTax"
                If IsNumeric(txtTax.Text) Then txtTax.Text = CInt(txtTax.Text)
            Case Is = "txtReqSum"
                If IsNumeric(txtReqSum.Text) Then txtReqSum.Text = CLng(txtReqSum.Text)
        End Select
    End Sub

    Private Sub textBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                txtKingaku.Leave,
                txtSindanPoints.Leave,
                txtXrayPoints.Leave,
                txtBNCheckPoints.Leave,
                txtBCCheckPoints.Leave,
                txtPCheckPoints.Leave,
                txtSum.Leave,
                txtPointSum.Leave,
                txtReportRyo.Leave,
                txtSindanHi.Leave,
                txtTax.Leave,
                txtReqSum.Leave

        ' Mirrors textBox_Enter on the same twelve boxes and uses the same Int32 or Int64
        ' conversion for each.
        Select Case CType(sender, System.Windows.Forms.TextBox).Name
            ' Format with "#,##0" adds thousands separators and shows at least one digit: 12345
            ' becomes "12,345" and 0 becomes "0". Text that fails IsNumeric stays unchanged.
            Case Is = "txtKingaku"
                If IsNumeric(txtKingaku.Text) Then txtKingaku.Text = Format(CInt(txtKingaku.Text), "#,##0")
            Case Is = "txtSindanPoints"
                If IsNumeric(txtSindanPoints.Text) Then txtSindanPoints.Text = Format(CInt(txtSindanPoints.Text), "#,##0")
            Case Is = "txtXrayPoints"
                If IsNumeric(txtXrayPoints.Text) Then txtXrayPoints.Text = Format(CInt(txtXrayPoints.Text), "#,##0")
            Case Is = "txtBNCheckPoints"
                If IsNumeric(txtBNCheckPoints.Text) Then txtBNCheckPoints.Text = Format(CInt(txtBNCheckPoints.Text), "#,##0")
            Case Is = "txtBCCheckPoints"
                If IsNumeric(txtBCCheckPoints.Text) Then txtBCCheckPoints.Text = Format(CInt(txtBCCheckPoints.Text), "#,##0")
            Case Is = "txtPCheckPoints"
                If IsNumeric(txtPCheckPoints.Text) Then txtPCheckPoints.Text = Format(CInt(txtPCheckPoints.Text), "#,##0")
            Case Is = "txtSum"
                If IsNumeric(txtSum.Text) Then txtSum.Text = Format(CInt(txtSum.Text), "#,##0")
            Case Is = "txtPointSum"
                If IsNumeric(txtPointSum.Text) Then txtPointSum.Text = Format(CLng(txtPointSum.Text), "#,##0")
            Case Is = "txtReportRyo"
                If IsNumeric(txtReportRyo.Text) Then txtReportRyo.Text = Format(CInt(txtReportRyo.Text), "#,##0")
            Case Is = "txtSindanHi"
                If IsNumeric(txtSindanHi.Text) Then txtSindanHi.Text = Format(CLng(txtSindanHi.Text), "#,##0")
            Case Is = "txtTax"
                If IsNumeric(txtTax.Text) Then txtTax.Text = Format(CInt(txtTax.Text), "#,##0")
            Case Is = "txtReqSum"
                If IsNumeric(txtReqSum.Text) Then txtReqSum.Text = Format(CLng(txtReqSum.Text), "#,##0")
        End Select
    End Sub

    ''' <summary>
    ''' Suppresses every typed character except digits, Backspace and the DEL character.
    ''' Char.IsDigit also accepts Unicode decimal digits beyond ASCII 0 to 9.
    ''' </summary>
    Private Sub txtBoxDigit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles _
                txtBirthDay.KeyPress,
                txtBirthMonth.KeyPress,
                txtBirthYear.KeyPress,
                txtCreateDay.KeyPress,
                txtCreateMonth.KeyPress,
                txtCreateYear.KeyPress,
                txtMonth.KeyPress,
                txtYear.KeyPress,
                txtSendDay.KeyPress,
                txtSendMonth.KeyPress,
                txtSendYear.KeyPress,
                txtRequestDay.KeyPress,
                txtRequestMonth.KeyPress,
                txtRequestYear.KeyPress,
                txtTelNum.KeyPress,
                txtPostCode1.KeyPress,
                txtPostCode2.KeyPress,
                txtHokenNum.KeyPress,
                txtKingaku.KeyPress,
                txtSindanPoints.KeyPress,
                txtXrayPoints.KeyPress,
                txtBNCheckPoints.KeyPress,
                txtBCCheckPoints.KeyPress,
                txtPCheckPoints.KeyPress,
                txtSum.KeyPress,
                txtPointSum.KeyPress,
                txtReportRyo.KeyPress,
                txtSindanHi.KeyPress,
                txtTax.KeyPress,
            txtReqSum.KeyPress

        If Not System.Char.IsDigit(e.KeyChar) Then
            ' Without this branch, Backspace would fail the digit test and be swallowed, so the
            ' user could not erase characters.
            If e.KeyChar = ControlChars.Back OrElse e.KeyChar = ChrW(127) Then
                e.Handled = False
            Else
                ' Setting Handled to True stops the TextBox from inserting the character.
                e.Handled = True
            End If
        Else
            e.Handled = False
        End If

    End Sub

    ''' <summary>
    ''' Uses the same filter as txtBoxDigit_KeyPress, except that Char.IsLetterOrDigit also lets
    ''' letters through for these two number fields.
    ''' </summary>
    Private Sub txtBoxLetterOrDigit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles _
                txtHihokenNum.KeyPress,
        txtJigyoNum.KeyPress

        If Not System.Char.IsLetterOrDigit(e.KeyChar) Then
            If e.KeyChar = ControlChars.Back OrElse e.KeyChar = ChrW(127) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub txtAddress_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) _
   Handles txtAddress.KeyPress
        ' Chr(Keys.Return) is the carriage-return character, code 13. Marking it handled means
        ' pressing Enter in the address box inserts nothing, while other keys are not filtered.
        If e.KeyChar = Chr(Keys.Return) Then e.Handled = True

    End Sub

End Class
