' Sets up a user control: on load it sets the alignment of three columns of the dgvKyuhu grid, and
' three shared KeyPress handlers filter what can be typed into groups of text boxes. The three
' filters allow letters and digits, digits only, or digits and minus. Each filter lets backspace
' and ChrW(&H7F) through so editing keys keep working. A rejected key is dropped by setting
' e.Handled to True before the text box inserts it.
Imports System.Data.SqlClient
Imports NJA01.CsUtilLib
Imports NJA01.Enums.Enums
Imports NJA01.Consts

Partial Public Class Tab
    Inherits System.Windows.Forms.UserControl

#Region "イベント処理関数"
    'タブグリッドロード処理
    Private Sub Tab_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Columns are taken by index, so the grid must have at least eight columns when Load runs,
        ' or an out-of-range exception is raised. Columns not set here keep the grid's default
        ' alignment.
        dgvKyuhu.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvKyuhu.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvKyuhu.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
    End Sub


#End Region

#Region "共通処理メソッド(イベントハンドラ)"

    ''' <summary>
    ''' 共通メソッド
    ''' 文字や数字以外をはじく
    ''' </summary>
    Private Sub txtBoxLetterOrDigit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServiceCode.KeyPress, txtMakeJigyoNum.KeyPress, txtJigyoNum.KeyPress, txtHihokenNum.KeyPress
        '文字判定
        If Char.IsLetterOrDigit(e.KeyChar) OrElse e.KeyChar = vbBack OrElse e.KeyChar = ChrW(&H7F) Then
            ' Handled = False lets the text box insert the character. Char.IsLetterOrDigit tests
            ' Unicode categories, so kana, kanji and full-width letters pass as well as ASCII.
            e.Handled = False
        Else
            ' The keystroke is discarded, so a space or '-' typed into txtHihokenNum never reaches
            ' the box.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' 共通メソッド
    ''' 数字以外をはじく
    ''' </summary>
    Private Sub txtBoxDigit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUnitApiece.KeyPress, txtServiceDays.KeyPress, txtBirthDay.KeyPress _
                                                                                                                            , txtMonth.KeyPress, txtYear.KeyPress _
                                                                                                                            , txtEndDay.KeyPress, txtEndMonth.KeyPress, txtEndYear.KeyPress _
                                                                                                                            , txtStrDay.KeyPress, txtStrYear.KeyPress, txtStrMonth.KeyPress _
                                                                                                                            , txtNinteiEndMonth.KeyPress, txtNinteiEndYear.KeyPress, txtNinteiEndDay.KeyPress _
                                                                                                                            , txtNinteiStrMonth.KeyPress, txtNinteiStrDay.KeyPress, txtNinteiStrYear.KeyPress _
                                                                                                                            , txtBirthMonth.KeyPress, txtBirthYear.KeyPress, txtTelNum.KeyPress _
                                                                                                                            , txtPostCode2.KeyPress, txtPostCode1.KeyPress, txtHokenNum.KeyPress _
                                                                                                                            , txtJukyuNum.KeyPress, txtHutanNum.KeyPress, txtHokenPer.KeyPress _
                                                                                                                            , txtKohiPer.KeyPress

        '数字判定
        If Char.IsDigit(e.KeyChar) OrElse e.KeyChar = vbBack OrElse e.KeyChar = ChrW(&H7F) Then
            ' Char.IsDigit accepts any Unicode decimal digit, so a full-width '１' passes the same
            ' as '1'.
            e.Handled = False
        Else
            ' For example, a '/' in the date boxes or a '-' in txtTelNum or the postcode boxes is
            ' dropped.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' 共通メソッド
    ''' 数字とマイナス以外をはじく
    ''' </summary>
    Private Sub txtBoxKingaku_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKohiHutan.KeyPress, txtKohiSeikyu.KeyPress, txtHutan.KeyPress _
                                                                                                                              , txtSekyu.KeyPress, txtKohuUnit.KeyPress, txtKyuhuUnit.KeyPress _
                                                                                                                              , txtTaisyogaiUnit.KeyPress, txtTaisyoUnit.KeyPress, txtServiceUnit.KeyPress
        '数字とマイナス判定
        If Char.IsDigit(e.KeyChar) OrElse e.KeyChar = vbBack OrElse e.KeyChar = ChrW(&H7F) OrElse e.KeyChar = "-"c Then
            ' Each keystroke is checked by itself, not the text it would produce, so '-' is
            ' accepted at any position and any number of times.
            e.Handled = False
        Else
            ' '.' and ',' are rejected here, so only whole amounts can be typed.
            e.Handled = True
        End If
    End Sub

#End Region

End Class
