<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TabD
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CsPanel40 As CsPanel
    Friend WithEvents txtSendDay As System.Windows.Forms.TextBox
    Friend WithEvents txtSendMonth As System.Windows.Forms.TextBox
    Friend WithEvents lblSendYear As System.Windows.Forms.Label
    Friend WithEvents lblSendDay As System.Windows.Forms.Label
    Friend WithEvents lblSendMonth As System.Windows.Forms.Label
    Friend WithEvents CsPanel85 As CsPanel
    Friend WithEvents CsPanel108 As CsPanel
    Friend WithEvents CsPanel103 As CsPanel
    Friend WithEvents lblCreateMonth As System.Windows.Forms.Label
    Friend WithEvents lblCreateYear As System.Windows.Forms.Label
    Friend WithEvents lblCreateDay As System.Windows.Forms.Label
    Friend WithEvents CsPanel92 As CsPanel
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents txtMonth As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel17 As CsPanel
    Friend WithEvents txtBirthMonth As System.Windows.Forms.TextBox
    Friend WithEvents lblBirthMonth As System.Windows.Forms.Label
    Friend WithEvents lblBirthDay As System.Windows.Forms.Label
    Friend WithEvents txtBirthYear As System.Windows.Forms.TextBox
    Friend WithEvents lblBirthYear As System.Windows.Forms.Label
    Friend WithEvents CsPanel89 As CsPanel
    Friend WithEvents CsPanel91 As CsPanel
    Friend WithEvents CsPanel90 As CsPanel
    Friend WithEvents CsPanel41 As CsPanel
    Friend WithEvents lblSouhuhi As System.Windows.Forms.Label
    Friend WithEvents CsPanel30 As CsPanel
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel29 As CsPanel
    Friend WithEvents txtPostCode2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPostCode1 As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel28 As CsPanel
    Friend WithEvents txtJigyoName As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel27 As CsPanel
    Friend WithEvents txtJigyoNum As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel26 As CsPanel
    Friend WithEvents lblTelAddr As System.Windows.Forms.Label
    Friend WithEvents CsPanel25 As CsPanel
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents CsPanel15 As CsPanel
    Friend WithEvents lblJigyoName As System.Windows.Forms.Label
    Friend WithEvents CsPanel13 As CsPanel
    Friend WithEvents lblJigyoNum As System.Windows.Forms.Label
    Friend WithEvents CsPanel24 As CsPanel
    Friend WithEvents txtHihokenNum As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel23 As CsPanel
    Friend WithEvents txtNameKana As System.Windows.Forms.TextBox
    Friend WithEvents lblSex As System.Windows.Forms.Label
    Friend WithEvents CsPanel7 As CsPanel
    Friend WithEvents lblHokenNum As System.Windows.Forms.Label
    Friend WithEvents CsPanel8 As CsPanel
    Friend WithEvents txtHokenNum As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel11 As CsPanel
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents CsPanel9 As CsPanel
    Friend WithEvents lblBirth As System.Windows.Forms.Label
    Friend WithEvents CsPanel14 As CsPanel
    Friend WithEvents lblHihokensya As System.Windows.Forms.Label
    Friend WithEvents CsPanel18 As CsPanel
    Friend WithEvents lblHihokenNum As System.Windows.Forms.Label
    Friend WithEvents CsPanel44 As CsPanel
    Friend WithEvents lblCheckCost As System.Windows.Forms.Label
    Friend WithEvents CsPanel3 As CsPanel
    Friend WithEvents lblItems As System.Windows.Forms.Label
    Friend WithEvents CsPanel1 As CsPanel
    Friend WithEvents rbtService As System.Windows.Forms.RadioButton
    Friend WithEvents rbtAtHome As System.Windows.Forms.RadioButton
    Friend WithEvents CsPanel20 As CsPanel
    Friend WithEvents lblYiraihi As System.Windows.Forms.Label
    Friend WithEvents CsPanel21 As CsPanel
    Friend WithEvents lblSakuseihi As System.Windows.Forms.Label
    Friend WithEvents CsPanel32 As CsPanel
    Friend WithEvents lblRequestNum As System.Windows.Forms.Label
    Friend WithEvents CsPanel34 As CsPanel
    Friend WithEvents TxtRequestNum As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel37 As CsPanel
    Friend WithEvents lblCreateMoney As System.Windows.Forms.Label
    Friend WithEvents CsPanel38 As CsPanel
    Friend WithEvents lblSyubetu As System.Windows.Forms.Label
    Friend WithEvents CsPanel33 As CsPanel
    Friend WithEvents rbtCreate As System.Windows.Forms.RadioButton
    Friend WithEvents rbtContinue As System.Windows.Forms.RadioButton
    Friend WithEvents lblKingaku As System.Windows.Forms.Label
    Friend WithEvents CsPanel39 As CsPanel
    Friend WithEvents txtKingaku As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel43 As CsPanel
    Friend WithEvents CsPanel45 As CsPanel
    Friend WithEvents lblDiagnosis As System.Windows.Forms.Label
    Friend WithEvents CsPanel46 As CsPanel
    Friend WithEvents lblCheck As System.Windows.Forms.Label
    Friend WithEvents CsPanel47 As CsPanel
    Friend WithEvents lblXray As System.Windows.Forms.Label
    Friend WithEvents CsPanel48 As CsPanel
    Friend WithEvents lblBNCheck As System.Windows.Forms.Label
    Friend WithEvents CsPanel49 As CsPanel
    Friend WithEvents lblBCCheck As System.Windows.Forms.Label
    Friend WithEvents CsPanel50 As CsPanel
    Friend WithEvents lblPCheck As System.Windows.Forms.Label
    Friend WithEvents lblSum As System.Windows.Forms.Label
    Friend WithEvents CsPanel51 As CsPanel
    Friend WithEvents CsPanel52 As CsPanel
    Friend WithEvents CsPanel53 As CsPanel
    Friend WithEvents lblPointSum As System.Windows.Forms.Label
    Friend WithEvents CsPanel55 As CsPanel
    Friend WithEvents CsPanel56 As CsPanel
    Friend WithEvents lblSumEn As System.Windows.Forms.Label
    Friend WithEvents lblReport As System.Windows.Forms.Label
    Friend WithEvents lblReportEn As System.Windows.Forms.Label
    Friend WithEvents CsPanel57 As CsPanel
    Friend WithEvents CsPanel58 As CsPanel
    Friend WithEvents CsPanel59 As CsPanel
    Friend WithEvents CsPanel60 As CsPanel
    Friend WithEvents lblSinndann As System.Windows.Forms.Label
    Friend WithEvents CsPanel61 As CsPanel
    Friend WithEvents lblSinndannEn As System.Windows.Forms.Label
    Friend WithEvents CsPanel62 As CsPanel
    Friend WithEvents CsPanel63 As CsPanel
    Friend WithEvents CsPanel64 As CsPanel
    Friend WithEvents lblTaxEn As System.Windows.Forms.Label
    Friend WithEvents CsPanel65 As CsPanel
    Friend WithEvents lblTax As System.Windows.Forms.Label
    Friend WithEvents CsPanel66 As CsPanel
    Friend WithEvents CsPanel67 As CsPanel
    Friend WithEvents lblReqSumEn As System.Windows.Forms.Label
    Friend WithEvents CsPanel68 As CsPanel
    Friend WithEvents lblReqSum As System.Windows.Forms.Label
    Friend WithEvents CsPanel69 As CsPanel
    Friend WithEvents lblKingakuEn As System.Windows.Forms.Label
    Friend WithEvents txtReqSum As System.Windows.Forms.TextBox
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents txtSindanHi As System.Windows.Forms.TextBox
    Friend WithEvents txtReportRyo As System.Windows.Forms.TextBox
    Friend WithEvents txtPointSum As System.Windows.Forms.TextBox
    Friend WithEvents txtSum As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel35 As CsPanel
    Friend WithEvents lblReqAmount As System.Windows.Forms.Label
    Friend WithEvents CsPanel36 As CsPanel
    Friend WithEvents CsPanel70 As CsPanel
    Friend WithEvents lblPoints As System.Windows.Forms.Label
    Friend WithEvents CsPanel71 As CsPanel
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents CsPanel72 As CsPanel
    Friend WithEvents txtSindanPoints As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel74 As CsPanel
    Friend WithEvents txtXrayPoints As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel76 As CsPanel
    Friend WithEvents txtBNCheckPoints As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel78 As CsPanel
    Friend WithEvents txtBCCheckPoints As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel82 As CsPanel
    Friend WithEvents txtSindanComment As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel83 As CsPanel
    Friend WithEvents txtXrayComment As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel84 As CsPanel
    Friend WithEvents txtBNCheckComment As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel86 As CsPanel
    Friend WithEvents txtBCCheckComment As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel87 As CsPanel
    Friend WithEvents txtPCheckComment As System.Windows.Forms.TextBox
    Friend WithEvents txtPCheckPoints As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel80 As CsPanel
    Friend WithEvents txtCreateDay As System.Windows.Forms.TextBox
    Friend WithEvents txtCreateYear As System.Windows.Forms.TextBox
    Friend WithEvents txtCreateMonth As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel104 As CsPanel
    Friend WithEvents CsPanel105 As CsPanel
    Friend WithEvents CsPanel106 As CsPanel
    Friend WithEvents lblServiceYear As System.Windows.Forms.Label
    Friend WithEvents lblServiceMonth As System.Windows.Forms.Label
    Friend WithEvents CsPanel97 As CsPanel
    Friend WithEvents txtBirthDay As System.Windows.Forms.TextBox
    Friend WithEvents lblPostCode As System.Windows.Forms.Label
    Friend WithEvents lblPostCodeSign As System.Windows.Forms.Label
    Friend WithEvents rbtGender2 As System.Windows.Forms.RadioButton
    Friend WithEvents CsPanel19 As CsPanel
    Friend WithEvents rbtGender1 As System.Windows.Forms.RadioButton
    Friend WithEvents CsPanel16 As CsPanel
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblYiryokikan As System.Windows.Forms.Label
    Friend WithEvents CsPanel10 As CsPanel
    Friend WithEvents txtTelNum As System.Windows.Forms.TextBox
    Friend WithEvents lblTelNum As System.Windows.Forms.Label
    Friend WithEvents CsPanel31 As CsPanel
    Friend WithEvents txtSendYear As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel107 As CsPanel
    Friend WithEvents CsPanel5 As CsPanel
    Friend WithEvents CsPanel4 As CsPanel
    Friend WithEvents lblRequestDay As System.Windows.Forms.Label
    Friend WithEvents lblRequestYear As System.Windows.Forms.Label
    Friend WithEvents txtRequestMonth As System.Windows.Forms.TextBox
    Friend WithEvents lblRequestMonth As System.Windows.Forms.Label
    Friend WithEvents txtRequestYear As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel2 As CsPanel
    Friend WithEvents txtRequestDay As System.Windows.Forms.TextBox
    Friend WithEvents CsPanel12 As CsPanel
    Friend WithEvents CsPanel98 As CsPanel
    Friend WithEvents TabCkeck As System.Windows.Forms.TextBox
    Friend WithEvents ErrToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents LblToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
