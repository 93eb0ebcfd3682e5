Partial Public Class TabD
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabCkeck = New System.Windows.Forms.TextBox()
        Me.ErrToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.LblToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblReqSum = New System.Windows.Forms.Label()
        Me.lblTax = New System.Windows.Forms.Label()
        Me.lblSinndann = New System.Windows.Forms.Label()
        Me.lblReport = New System.Windows.Forms.Label()
        Me.lblPointSum = New System.Windows.Forms.Label()
        Me.lblSum = New System.Windows.Forms.Label()
        Me.lblPCheck = New System.Windows.Forms.Label()
        Me.lblBCCheck = New System.Windows.Forms.Label()
        Me.lblBNCheck = New System.Windows.Forms.Label()
        Me.lblXray = New System.Windows.Forms.Label()
        Me.lblDiagnosis = New System.Windows.Forms.Label()
        Me.lblKingaku = New System.Windows.Forms.Label()
        Me.lblSyubetu = New System.Windows.Forms.Label()
        Me.lblRequestNum = New System.Windows.Forms.Label()
        Me.lblSakuseihi = New System.Windows.Forms.Label()
        Me.lblYiraihi = New System.Windows.Forms.Label()
        Me.lblServiceYear = New System.Windows.Forms.Label()
        Me.lblServiceMonth = New System.Windows.Forms.Label()
        Me.lblSouhuhi = New System.Windows.Forms.Label()
        Me.lblTelNum = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lblJigyoName = New System.Windows.Forms.Label()
        Me.lblJigyoNum = New System.Windows.Forms.Label()
        Me.lblHokenNum = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblBirth = New System.Windows.Forms.Label()
        Me.lblHihokenNum = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CsPanel87 = New NJA01.CsPanel()
        Me.txtPCheckComment = New System.Windows.Forms.TextBox()
        Me.CsPanel86 = New NJA01.CsPanel()
        Me.txtBCCheckComment = New System.Windows.Forms.TextBox()
        Me.CsPanel84 = New NJA01.CsPanel()
        Me.txtBNCheckComment = New System.Windows.Forms.TextBox()
        Me.CsPanel83 = New NJA01.CsPanel()
        Me.txtXrayComment = New System.Windows.Forms.TextBox()
        Me.CsPanel82 = New NJA01.CsPanel()
        Me.txtSindanComment = New System.Windows.Forms.TextBox()
        Me.CsPanel80 = New NJA01.CsPanel()
        Me.txtPCheckPoints = New System.Windows.Forms.TextBox()
        Me.CsPanel78 = New NJA01.CsPanel()
        Me.txtBCCheckPoints = New System.Windows.Forms.TextBox()
        Me.CsPanel76 = New NJA01.CsPanel()
        Me.txtBNCheckPoints = New System.Windows.Forms.TextBox()
        Me.CsPanel74 = New NJA01.CsPanel()
        Me.txtXrayPoints = New System.Windows.Forms.TextBox()
        Me.CsPanel72 = New NJA01.CsPanel()
        Me.txtSindanPoints = New System.Windows.Forms.TextBox()
        Me.CsPanel71 = New NJA01.CsPanel()
        Me.lblComment = New System.Windows.Forms.Label()
        Me.CsPanel70 = New NJA01.CsPanel()
        Me.lblPoints = New System.Windows.Forms.Label()
        Me.CsPanel35 = New NJA01.CsPanel()
        Me.lblReqAmount = New System.Windows.Forms.Label()
        Me.CsPanel66 = New NJA01.CsPanel()
        Me.txtReqSum = New System.Windows.Forms.TextBox()
        Me.CsPanel67 = New NJA01.CsPanel()
        Me.lblReqSumEn = New System.Windows.Forms.Label()
        Me.CsPanel68 = New NJA01.CsPanel()
        Me.CsPanel63 = New NJA01.CsPanel()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.CsPanel64 = New NJA01.CsPanel()
        Me.lblTaxEn = New System.Windows.Forms.Label()
        Me.CsPanel65 = New NJA01.CsPanel()
        Me.CsPanel62 = New NJA01.CsPanel()
        Me.txtSindanHi = New System.Windows.Forms.TextBox()
        Me.CsPanel57 = New NJA01.CsPanel()
        Me.txtReportRyo = New System.Windows.Forms.TextBox()
        Me.CsPanel61 = New NJA01.CsPanel()
        Me.lblSinndannEn = New System.Windows.Forms.Label()
        Me.CsPanel58 = New NJA01.CsPanel()
        Me.lblReportEn = New System.Windows.Forms.Label()
        Me.CsPanel60 = New NJA01.CsPanel()
        Me.CsPanel59 = New NJA01.CsPanel()
        Me.CsPanel56 = New NJA01.CsPanel()
        Me.lblSumEn = New System.Windows.Forms.Label()
        Me.CsPanel55 = New NJA01.CsPanel()
        Me.txtPointSum = New System.Windows.Forms.TextBox()
        Me.CsPanel53 = New NJA01.CsPanel()
        Me.CsPanel52 = New NJA01.CsPanel()
        Me.txtSum = New System.Windows.Forms.TextBox()
        Me.CsPanel51 = New NJA01.CsPanel()
        Me.CsPanel50 = New NJA01.CsPanel()
        Me.CsPanel49 = New NJA01.CsPanel()
        Me.CsPanel48 = New NJA01.CsPanel()
        Me.CsPanel47 = New NJA01.CsPanel()
        Me.CsPanel46 = New NJA01.CsPanel()
        Me.lblCheck = New System.Windows.Forms.Label()
        Me.CsPanel36 = New NJA01.CsPanel()
        Me.lblItems = New System.Windows.Forms.Label()
        Me.CsPanel45 = New NJA01.CsPanel()
        Me.CsPanel43 = New NJA01.CsPanel()
        Me.txtKingaku = New System.Windows.Forms.TextBox()
        Me.CsPanel69 = New NJA01.CsPanel()
        Me.lblKingakuEn = New System.Windows.Forms.Label()
        Me.CsPanel39 = New NJA01.CsPanel()
        Me.CsPanel33 = New NJA01.CsPanel()
        Me.rbtCreate = New System.Windows.Forms.RadioButton()
        Me.rbtContinue = New System.Windows.Forms.RadioButton()
        Me.CsPanel38 = New NJA01.CsPanel()
        Me.CsPanel37 = New NJA01.CsPanel()
        Me.lblCreateMoney = New System.Windows.Forms.Label()
        Me.CsPanel34 = New NJA01.CsPanel()
        Me.TxtRequestNum = New System.Windows.Forms.TextBox()
        Me.CsPanel32 = New NJA01.CsPanel()
        Me.CsPanel21 = New NJA01.CsPanel()
        Me.CsPanel2 = New NJA01.CsPanel()
        Me.txtRequestYear = New System.Windows.Forms.TextBox()
        Me.txtRequestDay = New System.Windows.Forms.TextBox()
        Me.lblRequestMonth = New System.Windows.Forms.Label()
        Me.txtRequestMonth = New System.Windows.Forms.TextBox()
        Me.lblRequestYear = New System.Windows.Forms.Label()
        Me.lblRequestDay = New System.Windows.Forms.Label()
        Me.CsPanel4 = New NJA01.CsPanel()
        Me.CsPanel5 = New NJA01.CsPanel()
        Me.CsPanel12 = New NJA01.CsPanel()
        Me.CsPanel20 = New NJA01.CsPanel()
        Me.CsPanel1 = New NJA01.CsPanel()
        Me.rbtService = New System.Windows.Forms.RadioButton()
        Me.rbtAtHome = New System.Windows.Forms.RadioButton()
        Me.CsPanel3 = New NJA01.CsPanel()
        Me.lblSex = New System.Windows.Forms.Label()
        Me.CsPanel44 = New NJA01.CsPanel()
        Me.lblCheckCost = New System.Windows.Forms.Label()
        Me.CsPanel40 = New NJA01.CsPanel()
        Me.txtSendDay = New System.Windows.Forms.TextBox()
        Me.txtSendMonth = New System.Windows.Forms.TextBox()
        Me.txtSendYear = New System.Windows.Forms.TextBox()
        Me.lblSendYear = New System.Windows.Forms.Label()
        Me.lblSendDay = New System.Windows.Forms.Label()
        Me.lblSendMonth = New System.Windows.Forms.Label()
        Me.CsPanel85 = New NJA01.CsPanel()
        Me.CsPanel107 = New NJA01.CsPanel()
        Me.CsPanel108 = New NJA01.CsPanel()
        Me.CsPanel103 = New NJA01.CsPanel()
        Me.txtCreateDay = New System.Windows.Forms.TextBox()
        Me.lblCreateMonth = New System.Windows.Forms.Label()
        Me.txtCreateYear = New System.Windows.Forms.TextBox()
        Me.txtCreateMonth = New System.Windows.Forms.TextBox()
        Me.lblCreateYear = New System.Windows.Forms.Label()
        Me.lblCreateDay = New System.Windows.Forms.Label()
        Me.CsPanel104 = New NJA01.CsPanel()
        Me.CsPanel105 = New NJA01.CsPanel()
        Me.CsPanel106 = New NJA01.CsPanel()
        Me.CsPanel92 = New NJA01.CsPanel()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.txtMonth = New System.Windows.Forms.TextBox()
        Me.CsPanel97 = New NJA01.CsPanel()
        Me.CsPanel98 = New NJA01.CsPanel()
        Me.CsPanel17 = New NJA01.CsPanel()
        Me.txtBirthDay = New System.Windows.Forms.TextBox()
        Me.txtBirthMonth = New System.Windows.Forms.TextBox()
        Me.lblBirthMonth = New System.Windows.Forms.Label()
        Me.lblBirthDay = New System.Windows.Forms.Label()
        Me.txtBirthYear = New System.Windows.Forms.TextBox()
        Me.lblBirthYear = New System.Windows.Forms.Label()
        Me.CsPanel89 = New NJA01.CsPanel()
        Me.CsPanel91 = New NJA01.CsPanel()
        Me.CsPanel90 = New NJA01.CsPanel()
        Me.CsPanel41 = New NJA01.CsPanel()
        Me.CsPanel31 = New NJA01.CsPanel()
        Me.txtTelNum = New System.Windows.Forms.TextBox()
        Me.CsPanel30 = New NJA01.CsPanel()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.CsPanel29 = New NJA01.CsPanel()
        Me.lblPostCode = New System.Windows.Forms.Label()
        Me.txtPostCode2 = New System.Windows.Forms.TextBox()
        Me.txtPostCode1 = New System.Windows.Forms.TextBox()
        Me.lblPostCodeSign = New System.Windows.Forms.Label()
        Me.CsPanel28 = New NJA01.CsPanel()
        Me.txtJigyoName = New System.Windows.Forms.TextBox()
        Me.CsPanel27 = New NJA01.CsPanel()
        Me.txtJigyoNum = New System.Windows.Forms.TextBox()
        Me.CsPanel26 = New NJA01.CsPanel()
        Me.lblTelAddr = New System.Windows.Forms.Label()
        Me.CsPanel25 = New NJA01.CsPanel()
        Me.CsPanel15 = New NJA01.CsPanel()
        Me.CsPanel13 = New NJA01.CsPanel()
        Me.CsPanel10 = New NJA01.CsPanel()
        Me.lblYiryokikan = New System.Windows.Forms.Label()
        Me.CsPanel24 = New NJA01.CsPanel()
        Me.txtHihokenNum = New System.Windows.Forms.TextBox()
        Me.CsPanel23 = New NJA01.CsPanel()
        Me.txtNameKana = New System.Windows.Forms.TextBox()
        Me.CsPanel16 = New NJA01.CsPanel()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.CsPanel19 = New NJA01.CsPanel()
        Me.rbtGender1 = New System.Windows.Forms.RadioButton()
        Me.rbtGender2 = New System.Windows.Forms.RadioButton()
        Me.CsPanel7 = New NJA01.CsPanel()
        Me.CsPanel8 = New NJA01.CsPanel()
        Me.txtHokenNum = New System.Windows.Forms.TextBox()
        Me.CsPanel11 = New NJA01.CsPanel()
        Me.CsPanel9 = New NJA01.CsPanel()
        Me.CsPanel14 = New NJA01.CsPanel()
        Me.lblHihokensya = New System.Windows.Forms.Label()
        Me.CsPanel18 = New NJA01.CsPanel()
        Me.CsPanel87.SuspendLayout()
        Me.CsPanel86.SuspendLayout()
        Me.CsPanel84.SuspendLayout()
        Me.CsPanel83.SuspendLayout()
        Me.CsPanel82.SuspendLayout()
        Me.CsPanel80.SuspendLayout()
        Me.CsPanel78.SuspendLayout()
        Me.CsPanel76.SuspendLayout()
        Me.CsPanel74.SuspendLayout()
        Me.CsPanel72.SuspendLayout()
        Me.CsPanel71.SuspendLayout()
        Me.CsPanel70.SuspendLayout()
        Me.CsPanel35.SuspendLayout()
        Me.CsPanel66.SuspendLayout()
        Me.CsPanel67.SuspendLayout()
        Me.CsPanel68.SuspendLayout()
        Me.CsPanel63.SuspendLayout()
        Me.CsPanel64.SuspendLayout()
        Me.CsPanel65.SuspendLayout()
        Me.CsPanel62.SuspendLayout()
        Me.CsPanel57.SuspendLayout()
        Me.CsPanel61.SuspendLayout()
        Me.CsPanel58.SuspendLayout()
        Me.CsPanel60.SuspendLayout()
        Me.CsPanel59.SuspendLayout()
        Me.CsPanel56.SuspendLayout()
        Me.CsPanel55.SuspendLayout()
        Me.CsPanel53.SuspendLayout()
        Me.CsPanel52.SuspendLayout()
        Me.CsPanel51.SuspendLayout()
        Me.CsPanel50.SuspendLayout()
        Me.CsPanel49.SuspendLayout()
        Me.CsPanel48.SuspendLayout()
        Me.CsPanel47.SuspendLayout()
        Me.CsPanel46.SuspendLayout()
        Me.CsPanel36.SuspendLayout()
        Me.CsPanel45.SuspendLayout()
        Me.CsPanel43.SuspendLayout()
        Me.CsPanel69.SuspendLayout()
        Me.CsPanel39.SuspendLayout()
        Me.CsPanel33.SuspendLayout()
        Me.CsPanel38.SuspendLayout()
        Me.CsPanel37.SuspendLayout()
        Me.CsPanel34.SuspendLayout()
        Me.CsPanel32.SuspendLayout()
        Me.CsPanel21.SuspendLayout()
        Me.CsPanel2.SuspendLayout()
        Me.CsPanel20.SuspendLayout()
        Me.CsPanel1.SuspendLayout()
        Me.CsPanel3.SuspendLayout()
        Me.CsPanel44.SuspendLayout()
        Me.CsPanel40.SuspendLayout()
        Me.CsPanel103.SuspendLayout()
        Me.CsPanel92.SuspendLayout()
        Me.CsPanel17.SuspendLayout()
        Me.CsPanel89.SuspendLayout()
        Me.CsPanel90.SuspendLayout()
        Me.CsPanel41.SuspendLayout()
        Me.CsPanel31.SuspendLayout()
        Me.CsPanel30.SuspendLayout()
        Me.CsPanel29.SuspendLayout()
        Me.CsPanel28.SuspendLayout()
        Me.CsPanel27.SuspendLayout()
        Me.CsPanel26.SuspendLayout()
        Me.CsPanel25.SuspendLayout()
        Me.CsPanel15.SuspendLayout()
        Me.CsPanel13.SuspendLayout()
        Me.CsPanel10.SuspendLayout()
        Me.CsPanel24.SuspendLayout()
        Me.CsPanel23.SuspendLayout()
        Me.CsPanel16.SuspendLayout()
        Me.CsPanel19.SuspendLayout()
        Me.CsPanel7.SuspendLayout()
        Me.CsPanel8.SuspendLayout()
        Me.CsPanel11.SuspendLayout()
        Me.CsPanel9.SuspendLayout()
        Me.CsPanel14.SuspendLayout()
        Me.CsPanel18.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabCkeck
        '
        Me.TabCkeck.BackColor = System.Drawing.SystemColors.Control
        Me.TabCkeck.Location = New System.Drawing.Point(357, 17)
        Me.TabCkeck.Name = "TabCkeck"
        Me.TabCkeck.Size = New System.Drawing.Size(108, 19)
        Me.TabCkeck.TabIndex = 123
        Me.TabCkeck.Visible = False
        '
        'ErrToolTip
        '
        Me.ErrToolTip.AutomaticDelay = 1000
        Me.ErrToolTip.AutoPopDelay = 10000
        Me.ErrToolTip.InitialDelay = 500
        Me.ErrToolTip.ReshowDelay = 100
        '
        'LblToolTip
        '
        Me.LblToolTip.AutomaticDelay = 3000
        Me.LblToolTip.AutoPopDelay = 30000
        Me.LblToolTip.InitialDelay = 500
        Me.LblToolTip.ReshowDelay = 100
        '
        'lblReqSum
        '
        Me.lblReqSum.BackColor = System.Drawing.Color.White
        Me.lblReqSum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblReqSum.ForeColor = System.Drawing.Color.Navy
        Me.lblReqSum.Location = New System.Drawing.Point(6, 4)
        Me.lblReqSum.Name = "lblReqSum"
        Me.lblReqSum.Size = New System.Drawing.Size(93, 14)
        Me.lblReqSum.TabIndex = 112
        Me.lblReqSum.Text = "合計"
        Me.lblReqSum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblReqSum, "合計金額を入力してください。")
        '
        'lblTax
        '
        Me.lblTax.BackColor = System.Drawing.Color.White
        Me.lblTax.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTax.ForeColor = System.Drawing.Color.Navy
        Me.lblTax.Location = New System.Drawing.Point(6, 4)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(93, 16)
        Me.lblTax.TabIndex = 111
        Me.lblTax.Text = "消費税"
        Me.lblTax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblTax, "消費税を入力してください。")
        '
        'lblSinndann
        '
        Me.lblSinndann.BackColor = System.Drawing.Color.White
        Me.lblSinndann.ForeColor = System.Drawing.Color.Black
        Me.lblSinndann.Location = New System.Drawing.Point(6, 5)
        Me.lblSinndann.Name = "lblSinndann"
        Me.lblSinndann.Size = New System.Drawing.Size(93, 13)
        Me.lblSinndann.TabIndex = 110
        Me.lblSinndann.Text = "診断・検査費用"
        Me.lblSinndann.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblSinndann, "診断・検査費用を入力してください。")
        '
        'lblReport
        '
        Me.lblReport.BackColor = System.Drawing.Color.White
        Me.lblReport.ForeColor = System.Drawing.Color.Navy
        Me.lblReport.Location = New System.Drawing.Point(6, 4)
        Me.lblReport.Name = "lblReport"
        Me.lblReport.Size = New System.Drawing.Size(93, 16)
        Me.lblReport.TabIndex = 109
        Me.lblReport.Text = "意見書料"
        Me.lblReport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblReport, "意見書料を入力してください。")
        '
        'lblPointSum
        '
        Me.lblPointSum.BackColor = System.Drawing.Color.White
        Me.lblPointSum.ForeColor = System.Drawing.Color.Black
        Me.lblPointSum.Location = New System.Drawing.Point(122, 4)
        Me.lblPointSum.Name = "lblPointSum"
        Me.lblPointSum.Size = New System.Drawing.Size(183, 14)
        Me.lblPointSum.TabIndex = 105
        Me.lblPointSum.Text = "点数合計　×　10円"
        Me.lblPointSum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblToolTip.SetToolTip(Me.lblPointSum, "点数合計 × 10円情報を入力してください。")
        '
        'lblSum
        '
        Me.lblSum.BackColor = System.Drawing.Color.White
        Me.lblSum.ForeColor = System.Drawing.Color.Black
        Me.lblSum.Location = New System.Drawing.Point(63, 4)
        Me.lblSum.Name = "lblSum"
        Me.lblSum.Size = New System.Drawing.Size(97, 15)
        Me.lblSum.TabIndex = 91
        Me.lblSum.Text = "合計"
        Me.lblSum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.lblSum, "合計点数を入力してください。")
        '
        'lblPCheck
        '
        Me.lblPCheck.BackColor = System.Drawing.Color.White
        Me.lblPCheck.ForeColor = System.Drawing.Color.Black
        Me.lblPCheck.Location = New System.Drawing.Point(3, 3)
        Me.lblPCheck.Name = "lblPCheck"
        Me.lblPCheck.Size = New System.Drawing.Size(178, 17)
        Me.lblPCheck.TabIndex = 90
        Me.lblPCheck.Text = "尿中一般物質定性・半定量検査"
        Me.lblPCheck.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblPCheck, "尿中一般物質定性・半定量検査の点数と摘要を入力してください。")
        '
        'lblBCCheck
        '
        Me.lblBCCheck.BackColor = System.Drawing.Color.White
        Me.lblBCCheck.ForeColor = System.Drawing.Color.Black
        Me.lblBCCheck.Location = New System.Drawing.Point(3, 4)
        Me.lblBCCheck.Name = "lblBCCheck"
        Me.lblBCCheck.Size = New System.Drawing.Size(178, 16)
        Me.lblBCCheck.TabIndex = 89
        Me.lblBCCheck.Text = "血液化学検査"
        Me.lblBCCheck.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblBCCheck, "血液化学検査の点数と摘要を入力してください。")
        '
        'lblBNCheck
        '
        Me.lblBNCheck.BackColor = System.Drawing.Color.White
        Me.lblBNCheck.ForeColor = System.Drawing.Color.Black
        Me.lblBNCheck.Location = New System.Drawing.Point(3, 4)
        Me.lblBNCheck.Name = "lblBNCheck"
        Me.lblBNCheck.Size = New System.Drawing.Size(178, 15)
        Me.lblBNCheck.TabIndex = 88
        Me.lblBNCheck.Text = "血液一般検査"
        Me.lblBNCheck.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblBNCheck, "血液一般検査の点数と摘要を入力してください。")
        '
        'lblXray
        '
        Me.lblXray.BackColor = System.Drawing.Color.White
        Me.lblXray.ForeColor = System.Drawing.Color.Black
        Me.lblXray.Location = New System.Drawing.Point(3, 3)
        Me.lblXray.Name = "lblXray"
        Me.lblXray.Size = New System.Drawing.Size(178, 17)
        Me.lblXray.TabIndex = 87
        Me.lblXray.Text = "胸部単純Ｘ線撮影"
        Me.lblXray.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblXray, "胸部単純X線撮影の点数と摘要を入力してください。")
        '
        'lblDiagnosis
        '
        Me.lblDiagnosis.BackColor = System.Drawing.Color.White
        Me.lblDiagnosis.ForeColor = System.Drawing.Color.Black
        Me.lblDiagnosis.Location = New System.Drawing.Point(4, 4)
        Me.lblDiagnosis.Name = "lblDiagnosis"
        Me.lblDiagnosis.Size = New System.Drawing.Size(97, 15)
        Me.lblDiagnosis.TabIndex = 85
        Me.lblDiagnosis.Text = "診断"
        Me.lblDiagnosis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblDiagnosis, "診断の点数と摘要を入力してください。")
        '
        'lblKingaku
        '
        Me.lblKingaku.BackColor = System.Drawing.Color.White
        Me.lblKingaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblKingaku.ForeColor = System.Drawing.Color.Navy
        Me.lblKingaku.Location = New System.Drawing.Point(4, 2)
        Me.lblKingaku.Name = "lblKingaku"
        Me.lblKingaku.Size = New System.Drawing.Size(54, 15)
        Me.lblKingaku.TabIndex = 80
        Me.lblKingaku.Text = "金額"
        Me.lblKingaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.lblKingaku, "意見書作成料を入力してください。")
        '
        'lblSyubetu
        '
        Me.lblSyubetu.BackColor = System.Drawing.Color.White
        Me.lblSyubetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblSyubetu.ForeColor = System.Drawing.Color.Navy
        Me.lblSyubetu.Location = New System.Drawing.Point(3, 2)
        Me.lblSyubetu.Name = "lblSyubetu"
        Me.lblSyubetu.Size = New System.Drawing.Size(33, 16)
        Me.lblSyubetu.TabIndex = 74
        Me.lblSyubetu.Text = "種別"
        Me.lblSyubetu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.lblSyubetu, "意見書の作成料種別を選択してください。")
        '
        'lblRequestNum
        '
        Me.lblRequestNum.BackColor = System.Drawing.Color.White
        Me.lblRequestNum.ForeColor = System.Drawing.Color.Black
        Me.lblRequestNum.Location = New System.Drawing.Point(2, 2)
        Me.lblRequestNum.Name = "lblRequestNum"
        Me.lblRequestNum.Size = New System.Drawing.Size(100, 17)
        Me.lblRequestNum.TabIndex = 53
        Me.lblRequestNum.Text = "依頼番号"
        Me.lblRequestNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.lblRequestNum, "依頼番号を入力してください。")
        '
        'lblSakuseihi
        '
        Me.lblSakuseihi.BackColor = System.Drawing.Color.White
        Me.lblSakuseihi.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblSakuseihi.ForeColor = System.Drawing.Color.Navy
        Me.lblSakuseihi.Location = New System.Drawing.Point(4, 2)
        Me.lblSakuseihi.Name = "lblSakuseihi"
        Me.lblSakuseihi.Size = New System.Drawing.Size(97, 16)
        Me.lblSakuseihi.TabIndex = 55
        Me.lblSakuseihi.Text = "意見書作成日"
        Me.lblSakuseihi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.lblSakuseihi, "意見書の作成年月日を入力してください。")
        '
        'lblYiraihi
        '
        Me.lblYiraihi.BackColor = System.Drawing.Color.White
        Me.lblYiraihi.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblYiraihi.ForeColor = System.Drawing.Color.Navy
        Me.lblYiraihi.Location = New System.Drawing.Point(4, 2)
        Me.lblYiraihi.Name = "lblYiraihi"
        Me.lblYiraihi.Size = New System.Drawing.Size(97, 16)
        Me.lblYiraihi.TabIndex = 45
        Me.lblYiraihi.Text = "作成依頼日"
        Me.lblYiraihi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.lblYiraihi, "意見書の作成依頼年月日を入力してください。")
        '
        'lblServiceYear
        '
        Me.lblServiceYear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblServiceYear.BackColor = System.Drawing.Color.White
        Me.lblServiceYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblServiceYear.ForeColor = System.Drawing.Color.Black
        Me.lblServiceYear.Location = New System.Drawing.Point(86, 3)
        Me.lblServiceYear.Name = "lblServiceYear"
        Me.lblServiceYear.Size = New System.Drawing.Size(17, 12)
        Me.lblServiceYear.TabIndex = 3
        Me.lblServiceYear.Text = "年"
        Me.LblToolTip.SetToolTip(Me.lblServiceYear, "請求対象となるサービスを提供した年を入力してください。")
        '
        'lblServiceMonth
        '
        Me.lblServiceMonth.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblServiceMonth.BackColor = System.Drawing.Color.White
        Me.lblServiceMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblServiceMonth.ForeColor = System.Drawing.Color.Black
        Me.lblServiceMonth.Location = New System.Drawing.Point(152, 3)
        Me.lblServiceMonth.Name = "lblServiceMonth"
        Me.lblServiceMonth.Size = New System.Drawing.Size(29, 12)
        Me.lblServiceMonth.TabIndex = 5
        Me.lblServiceMonth.Text = "月分"
        Me.LblToolTip.SetToolTip(Me.lblServiceMonth, "請求対象となるサービスを提供した月を入力してください。")
        '
        'lblSouhuhi
        '
        Me.lblSouhuhi.BackColor = System.Drawing.Color.White
        Me.lblSouhuhi.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblSouhuhi.ForeColor = System.Drawing.Color.Navy
        Me.lblSouhuhi.Location = New System.Drawing.Point(2, 2)
        Me.lblSouhuhi.Name = "lblSouhuhi"
        Me.lblSouhuhi.Size = New System.Drawing.Size(100, 17)
        Me.lblSouhuhi.TabIndex = 64
        Me.lblSouhuhi.Text = "意見書送付日"
        Me.lblSouhuhi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.lblSouhuhi, "意見書の送付年月日を入力してください。")
        '
        'lblTelNum
        '
        Me.lblTelNum.AutoSize = True
        Me.lblTelNum.ForeColor = System.Drawing.Color.Black
        Me.lblTelNum.Location = New System.Drawing.Point(7, 3)
        Me.lblTelNum.Name = "lblTelNum"
        Me.lblTelNum.Size = New System.Drawing.Size(53, 12)
        Me.lblTelNum.TabIndex = 43
        Me.lblTelNum.Text = "電話番号"
        Me.LblToolTip.SetToolTip(Me.lblTelNum, "審査支払機関、保険者からの問い合わせ用" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "連絡先電話番号を入力してください。")
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.White
        Me.lblAddress.ForeColor = System.Drawing.Color.Black
        Me.lblAddress.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAddress.Location = New System.Drawing.Point(7, 37)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(100, 20)
        Me.lblAddress.TabIndex = 33
        Me.lblAddress.Text = "所在地"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblAddress, "指定等を受けた際に届け出た事業所の所在地と" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "その郵便番号を入力してください。")
        '
        'lblJigyoName
        '
        Me.lblJigyoName.BackColor = System.Drawing.Color.White
        Me.lblJigyoName.ForeColor = System.Drawing.Color.Black
        Me.lblJigyoName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblJigyoName.Location = New System.Drawing.Point(6, 1)
        Me.lblJigyoName.Name = "lblJigyoName"
        Me.lblJigyoName.Size = New System.Drawing.Size(100, 16)
        Me.lblJigyoName.TabIndex = 32
        Me.lblJigyoName.Text = "事業所名称"
        Me.lblJigyoName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblJigyoName, "指定等を受けた際に届け出た事業所名を入力してください。")
        '
        'lblJigyoNum
        '
        Me.lblJigyoNum.BackColor = System.Drawing.Color.White
        Me.lblJigyoNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblJigyoNum.ForeColor = System.Drawing.Color.Navy
        Me.lblJigyoNum.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblJigyoNum.Location = New System.Drawing.Point(6, 1)
        Me.lblJigyoNum.Name = "lblJigyoNum"
        Me.lblJigyoNum.Size = New System.Drawing.Size(100, 16)
        Me.lblJigyoNum.TabIndex = 31
        Me.lblJigyoNum.Text = "事業所番号"
        Me.lblJigyoNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblJigyoNum, "指定事業所番号、または基準該当事業所の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "登録番号を入力してください。")
        '
        'lblHokenNum
        '
        Me.lblHokenNum.BackColor = System.Drawing.Color.White
        Me.lblHokenNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblHokenNum.ForeColor = System.Drawing.Color.Navy
        Me.lblHokenNum.Location = New System.Drawing.Point(8, 1)
        Me.lblHokenNum.Name = "lblHokenNum"
        Me.lblHokenNum.Size = New System.Drawing.Size(80, 16)
        Me.lblHokenNum.TabIndex = 6
        Me.lblHokenNum.Text = "保険者番号"
        Me.lblHokenNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblHokenNum, "被保険者証等に記載された保険者番号を入力してください。")
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(7, 4)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(84, 25)
        Me.lblName.TabIndex = 10
        Me.lblName.Text = "(ﾌﾘｶﾞﾅ)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "氏名"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblName, "被保険者証等に記載された氏名、及びフリガナを入力してください。")
        '
        'lblBirth
        '
        Me.lblBirth.BackColor = System.Drawing.Color.White
        Me.lblBirth.ForeColor = System.Drawing.Color.Black
        Me.lblBirth.Location = New System.Drawing.Point(7, 11)
        Me.lblBirth.Name = "lblBirth"
        Me.lblBirth.Size = New System.Drawing.Size(81, 25)
        Me.lblBirth.TabIndex = 11
        Me.lblBirth.Text = "生年月日　　　"
        Me.lblBirth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblBirth, "被保険者証等に記載された生年月日を入力してください。")
        '
        'lblHihokenNum
        '
        Me.lblHihokenNum.BackColor = System.Drawing.Color.White
        Me.lblHihokenNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblHihokenNum.ForeColor = System.Drawing.Color.Navy
        Me.lblHihokenNum.Location = New System.Drawing.Point(7, 1)
        Me.lblHihokenNum.Name = "lblHihokenNum"
        Me.lblHihokenNum.Size = New System.Drawing.Size(84, 16)
        Me.lblHihokenNum.TabIndex = 9
        Me.lblHihokenNum.Text = "被保険者番号"
        Me.lblHihokenNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblHihokenNum, "被保険者証等の被保険者番号欄に記載された番号を入力してください。")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(574, 557)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(185, 12)
        Me.Label2.TabIndex = 506
        Me.Label2.Text = "※消費税は自動計算されません。"
        '
        'CsPanel87
        '
        Me.CsPanel87.BackColor = System.Drawing.Color.Azure
        Me.CsPanel87.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel87.Controls.Add(Me.txtPCheckComment)
        Me.CsPanel87.Location = New System.Drawing.Point(393, 421)
        Me.CsPanel87.Name = "CsPanel87"
        Me.CsPanel87.Size = New System.Drawing.Size(468, 23)
        Me.CsPanel87.TabIndex = 103
        '
        'txtPCheckComment
        '
        Me.txtPCheckComment.BackColor = System.Drawing.Color.Azure
        Me.txtPCheckComment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPCheckComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPCheckComment.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtPCheckComment.Location = New System.Drawing.Point(6, 5)
        Me.txtPCheckComment.MaxLength = 75
        Me.txtPCheckComment.Name = "txtPCheckComment"
        Me.txtPCheckComment.Size = New System.Drawing.Size(457, 12)
        Me.txtPCheckComment.TabIndex = 103
        '
        'CsPanel86
        '
        Me.CsPanel86.BackColor = System.Drawing.Color.Azure
        Me.CsPanel86.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel86.Controls.Add(Me.txtBCCheckComment)
        Me.CsPanel86.Location = New System.Drawing.Point(393, 400)
        Me.CsPanel86.Name = "CsPanel86"
        Me.CsPanel86.Size = New System.Drawing.Size(468, 22)
        Me.CsPanel86.TabIndex = 101
        '
        'txtBCCheckComment
        '
        Me.txtBCCheckComment.BackColor = System.Drawing.Color.Azure
        Me.txtBCCheckComment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBCCheckComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBCCheckComment.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBCCheckComment.Location = New System.Drawing.Point(6, 5)
        Me.txtBCCheckComment.MaxLength = 75
        Me.txtBCCheckComment.Name = "txtBCCheckComment"
        Me.txtBCCheckComment.Size = New System.Drawing.Size(457, 12)
        Me.txtBCCheckComment.TabIndex = 101
        '
        'CsPanel84
        '
        Me.CsPanel84.BackColor = System.Drawing.Color.Azure
        Me.CsPanel84.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel84.Controls.Add(Me.txtBNCheckComment)
        Me.CsPanel84.Location = New System.Drawing.Point(393, 379)
        Me.CsPanel84.Name = "CsPanel84"
        Me.CsPanel84.Size = New System.Drawing.Size(468, 22)
        Me.CsPanel84.TabIndex = 99
        '
        'txtBNCheckComment
        '
        Me.txtBNCheckComment.BackColor = System.Drawing.Color.Azure
        Me.txtBNCheckComment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBNCheckComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBNCheckComment.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBNCheckComment.Location = New System.Drawing.Point(6, 5)
        Me.txtBNCheckComment.MaxLength = 75
        Me.txtBNCheckComment.Name = "txtBNCheckComment"
        Me.txtBNCheckComment.Size = New System.Drawing.Size(457, 12)
        Me.txtBNCheckComment.TabIndex = 99
        '
        'CsPanel83
        '
        Me.CsPanel83.BackColor = System.Drawing.Color.Azure
        Me.CsPanel83.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel83.Controls.Add(Me.txtXrayComment)
        Me.CsPanel83.Location = New System.Drawing.Point(393, 358)
        Me.CsPanel83.Name = "CsPanel83"
        Me.CsPanel83.Size = New System.Drawing.Size(468, 22)
        Me.CsPanel83.TabIndex = 97
        '
        'txtXrayComment
        '
        Me.txtXrayComment.BackColor = System.Drawing.Color.Azure
        Me.txtXrayComment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtXrayComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtXrayComment.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtXrayComment.Location = New System.Drawing.Point(6, 5)
        Me.txtXrayComment.MaxLength = 75
        Me.txtXrayComment.Name = "txtXrayComment"
        Me.txtXrayComment.Size = New System.Drawing.Size(457, 12)
        Me.txtXrayComment.TabIndex = 97
        '
        'CsPanel82
        '
        Me.CsPanel82.BackColor = System.Drawing.Color.Azure
        Me.CsPanel82.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel82.Controls.Add(Me.txtSindanComment)
        Me.CsPanel82.Location = New System.Drawing.Point(393, 337)
        Me.CsPanel82.Name = "CsPanel82"
        Me.CsPanel82.Size = New System.Drawing.Size(468, 22)
        Me.CsPanel82.TabIndex = 95
        '
        'txtSindanComment
        '
        Me.txtSindanComment.BackColor = System.Drawing.Color.Azure
        Me.txtSindanComment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSindanComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSindanComment.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSindanComment.Location = New System.Drawing.Point(6, 5)
        Me.txtSindanComment.MaxLength = 75
        Me.txtSindanComment.Name = "txtSindanComment"
        Me.txtSindanComment.Size = New System.Drawing.Size(457, 12)
        Me.txtSindanComment.TabIndex = 95
        '
        'CsPanel80
        '
        Me.CsPanel80.BackColor = System.Drawing.Color.Azure
        Me.CsPanel80.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel80.Controls.Add(Me.txtPCheckPoints)
        Me.CsPanel80.Location = New System.Drawing.Point(293, 421)
        Me.CsPanel80.Name = "CsPanel80"
        Me.CsPanel80.Size = New System.Drawing.Size(101, 23)
        Me.CsPanel80.TabIndex = 102
        '
        'txtPCheckPoints
        '
        Me.txtPCheckPoints.BackColor = System.Drawing.Color.Azure
        Me.txtPCheckPoints.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPCheckPoints.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPCheckPoints.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPCheckPoints.Location = New System.Drawing.Point(4, 5)
        Me.txtPCheckPoints.MaxLength = 8
        Me.txtPCheckPoints.Name = "txtPCheckPoints"
        Me.txtPCheckPoints.Size = New System.Drawing.Size(91, 12)
        Me.txtPCheckPoints.TabIndex = 102
        Me.txtPCheckPoints.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel78
        '
        Me.CsPanel78.BackColor = System.Drawing.Color.Azure
        Me.CsPanel78.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel78.Controls.Add(Me.txtBCCheckPoints)
        Me.CsPanel78.Location = New System.Drawing.Point(293, 400)
        Me.CsPanel78.Name = "CsPanel78"
        Me.CsPanel78.Size = New System.Drawing.Size(101, 22)
        Me.CsPanel78.TabIndex = 100
        '
        'txtBCCheckPoints
        '
        Me.txtBCCheckPoints.BackColor = System.Drawing.Color.Azure
        Me.txtBCCheckPoints.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBCCheckPoints.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBCCheckPoints.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBCCheckPoints.Location = New System.Drawing.Point(4, 5)
        Me.txtBCCheckPoints.MaxLength = 8
        Me.txtBCCheckPoints.Name = "txtBCCheckPoints"
        Me.txtBCCheckPoints.Size = New System.Drawing.Size(91, 12)
        Me.txtBCCheckPoints.TabIndex = 100
        Me.txtBCCheckPoints.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel76
        '
        Me.CsPanel76.BackColor = System.Drawing.Color.Azure
        Me.CsPanel76.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel76.Controls.Add(Me.txtBNCheckPoints)
        Me.CsPanel76.Location = New System.Drawing.Point(293, 379)
        Me.CsPanel76.Name = "CsPanel76"
        Me.CsPanel76.Size = New System.Drawing.Size(101, 22)
        Me.CsPanel76.TabIndex = 98
        '
        'txtBNCheckPoints
        '
        Me.txtBNCheckPoints.BackColor = System.Drawing.Color.Azure
        Me.txtBNCheckPoints.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBNCheckPoints.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBNCheckPoints.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBNCheckPoints.Location = New System.Drawing.Point(4, 5)
        Me.txtBNCheckPoints.MaxLength = 8
        Me.txtBNCheckPoints.Name = "txtBNCheckPoints"
        Me.txtBNCheckPoints.Size = New System.Drawing.Size(91, 12)
        Me.txtBNCheckPoints.TabIndex = 98
        Me.txtBNCheckPoints.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel74
        '
        Me.CsPanel74.BackColor = System.Drawing.Color.Azure
        Me.CsPanel74.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel74.Controls.Add(Me.txtXrayPoints)
        Me.CsPanel74.Location = New System.Drawing.Point(293, 358)
        Me.CsPanel74.Name = "CsPanel74"
        Me.CsPanel74.Size = New System.Drawing.Size(101, 22)
        Me.CsPanel74.TabIndex = 96
        '
        'txtXrayPoints
        '
        Me.txtXrayPoints.BackColor = System.Drawing.Color.Azure
        Me.txtXrayPoints.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtXrayPoints.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtXrayPoints.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtXrayPoints.Location = New System.Drawing.Point(4, 5)
        Me.txtXrayPoints.MaxLength = 8
        Me.txtXrayPoints.Name = "txtXrayPoints"
        Me.txtXrayPoints.Size = New System.Drawing.Size(91, 12)
        Me.txtXrayPoints.TabIndex = 96
        Me.txtXrayPoints.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel72
        '
        Me.CsPanel72.BackColor = System.Drawing.Color.Azure
        Me.CsPanel72.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel72.Controls.Add(Me.txtSindanPoints)
        Me.CsPanel72.Location = New System.Drawing.Point(293, 337)
        Me.CsPanel72.Name = "CsPanel72"
        Me.CsPanel72.Size = New System.Drawing.Size(101, 22)
        Me.CsPanel72.TabIndex = 94
        '
        'txtSindanPoints
        '
        Me.txtSindanPoints.BackColor = System.Drawing.Color.Azure
        Me.txtSindanPoints.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSindanPoints.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSindanPoints.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSindanPoints.Location = New System.Drawing.Point(4, 5)
        Me.txtSindanPoints.MaxLength = 8
        Me.txtSindanPoints.Name = "txtSindanPoints"
        Me.txtSindanPoints.Size = New System.Drawing.Size(91, 12)
        Me.txtSindanPoints.TabIndex = 94
        Me.txtSindanPoints.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel71
        '
        Me.CsPanel71.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel71.Controls.Add(Me.lblComment)
        Me.CsPanel71.Location = New System.Drawing.Point(393, 320)
        Me.CsPanel71.Name = "CsPanel71"
        Me.CsPanel71.Size = New System.Drawing.Size(468, 18)
        Me.CsPanel71.TabIndex = 93
        '
        'lblComment
        '
        Me.lblComment.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblComment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblComment.ForeColor = System.Drawing.Color.Black
        Me.lblComment.Location = New System.Drawing.Point(21, 4)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(428, 12)
        Me.lblComment.TabIndex = 93
        Me.lblComment.Text = "摘要"
        Me.lblComment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CsPanel70
        '
        Me.CsPanel70.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel70.Controls.Add(Me.lblPoints)
        Me.CsPanel70.Location = New System.Drawing.Point(293, 320)
        Me.CsPanel70.Name = "CsPanel70"
        Me.CsPanel70.Size = New System.Drawing.Size(102, 18)
        Me.CsPanel70.TabIndex = 92
        '
        'lblPoints
        '
        Me.lblPoints.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblPoints.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPoints.ForeColor = System.Drawing.Color.Black
        Me.lblPoints.Location = New System.Drawing.Point(21, 4)
        Me.lblPoints.Name = "lblPoints"
        Me.lblPoints.Size = New System.Drawing.Size(62, 12)
        Me.lblPoints.TabIndex = 92
        Me.lblPoints.Text = "点数"
        Me.lblPoints.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CsPanel35
        '
        Me.CsPanel35.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel35.Controls.Add(Me.lblReqAmount)
        Me.CsPanel35.Location = New System.Drawing.Point(571, 473)
        Me.CsPanel35.Name = "CsPanel35"
        Me.CsPanel35.Size = New System.Drawing.Size(25, 81)
        Me.CsPanel35.TabIndex = 108
        '
        'lblReqAmount
        '
        Me.lblReqAmount.BackColor = System.Drawing.Color.White
        Me.lblReqAmount.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblReqAmount.ForeColor = System.Drawing.Color.Black
        Me.lblReqAmount.Location = New System.Drawing.Point(3, 6)
        Me.lblReqAmount.Name = "lblReqAmount"
        Me.lblReqAmount.Size = New System.Drawing.Size(20, 71)
        Me.lblReqAmount.TabIndex = 108
        Me.lblReqAmount.Text = "請求額"
        Me.lblReqAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CsPanel66
        '
        Me.CsPanel66.BackColor = System.Drawing.Color.Azure
        Me.CsPanel66.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel66.Controls.Add(Me.txtReqSum)
        Me.CsPanel66.Location = New System.Drawing.Point(706, 533)
        Me.CsPanel66.Name = "CsPanel66"
        Me.CsPanel66.Size = New System.Drawing.Size(111, 21)
        Me.CsPanel66.TabIndex = 119
        '
        'txtReqSum
        '
        Me.txtReqSum.BackColor = System.Drawing.Color.Azure
        Me.txtReqSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtReqSum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtReqSum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtReqSum.Location = New System.Drawing.Point(27, 5)
        Me.txtReqSum.MaxLength = 8
        Me.txtReqSum.Name = "txtReqSum"
        Me.txtReqSum.Size = New System.Drawing.Size(77, 12)
        Me.txtReqSum.TabIndex = 119
        Me.txtReqSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel67
        '
        Me.CsPanel67.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel67.Controls.Add(Me.lblReqSumEn)
        Me.CsPanel67.Location = New System.Drawing.Point(816, 533)
        Me.CsPanel67.Name = "CsPanel67"
        Me.CsPanel67.Size = New System.Drawing.Size(45, 21)
        Me.CsPanel67.TabIndex = 120
        '
        'lblReqSumEn
        '
        Me.lblReqSumEn.BackColor = System.Drawing.Color.White
        Me.lblReqSumEn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblReqSumEn.ForeColor = System.Drawing.Color.Navy
        Me.lblReqSumEn.Location = New System.Drawing.Point(11, 2)
        Me.lblReqSumEn.Name = "lblReqSumEn"
        Me.lblReqSumEn.Size = New System.Drawing.Size(22, 18)
        Me.lblReqSumEn.TabIndex = 120
        Me.lblReqSumEn.Text = "円"
        Me.lblReqSumEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CsPanel68
        '
        Me.CsPanel68.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel68.Controls.Add(Me.lblReqSum)
        Me.CsPanel68.Location = New System.Drawing.Point(595, 533)
        Me.CsPanel68.Name = "CsPanel68"
        Me.CsPanel68.Size = New System.Drawing.Size(112, 21)
        Me.CsPanel68.TabIndex = 112
        '
        'CsPanel63
        '
        Me.CsPanel63.BackColor = System.Drawing.Color.Azure
        Me.CsPanel63.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel63.Controls.Add(Me.txtTax)
        Me.CsPanel63.Location = New System.Drawing.Point(706, 513)
        Me.CsPanel63.Name = "CsPanel63"
        Me.CsPanel63.Size = New System.Drawing.Size(111, 21)
        Me.CsPanel63.TabIndex = 117
        '
        'txtTax
        '
        Me.txtTax.BackColor = System.Drawing.Color.Azure
        Me.txtTax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTax.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTax.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTax.Location = New System.Drawing.Point(27, 5)
        Me.txtTax.MaxLength = 8
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(77, 12)
        Me.txtTax.TabIndex = 117
        Me.txtTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel64
        '
        Me.CsPanel64.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel64.Controls.Add(Me.lblTaxEn)
        Me.CsPanel64.Location = New System.Drawing.Point(816, 513)
        Me.CsPanel64.Name = "CsPanel64"
        Me.CsPanel64.Size = New System.Drawing.Size(45, 21)
        Me.CsPanel64.TabIndex = 118
        '
        'lblTaxEn
        '
        Me.lblTaxEn.BackColor = System.Drawing.Color.White
        Me.lblTaxEn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTaxEn.ForeColor = System.Drawing.Color.Navy
        Me.lblTaxEn.Location = New System.Drawing.Point(11, 2)
        Me.lblTaxEn.Name = "lblTaxEn"
        Me.lblTaxEn.Size = New System.Drawing.Size(22, 18)
        Me.lblTaxEn.TabIndex = 118
        Me.lblTaxEn.Text = "円"
        Me.lblTaxEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CsPanel65
        '
        Me.CsPanel65.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel65.Controls.Add(Me.lblTax)
        Me.CsPanel65.Location = New System.Drawing.Point(595, 513)
        Me.CsPanel65.Name = "CsPanel65"
        Me.CsPanel65.Size = New System.Drawing.Size(112, 21)
        Me.CsPanel65.TabIndex = 111
        '
        'CsPanel62
        '
        Me.CsPanel62.BackColor = System.Drawing.Color.Azure
        Me.CsPanel62.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel62.Controls.Add(Me.txtSindanHi)
        Me.CsPanel62.Location = New System.Drawing.Point(706, 493)
        Me.CsPanel62.Name = "CsPanel62"
        Me.CsPanel62.Size = New System.Drawing.Size(111, 21)
        Me.CsPanel62.TabIndex = 115
        '
        'txtSindanHi
        '
        Me.txtSindanHi.BackColor = System.Drawing.Color.Azure
        Me.txtSindanHi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSindanHi.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSindanHi.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSindanHi.Location = New System.Drawing.Point(27, 5)
        Me.txtSindanHi.MaxLength = 8
        Me.txtSindanHi.Name = "txtSindanHi"
        Me.txtSindanHi.Size = New System.Drawing.Size(77, 12)
        Me.txtSindanHi.TabIndex = 115
        Me.txtSindanHi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel57
        '
        Me.CsPanel57.BackColor = System.Drawing.Color.Azure
        Me.CsPanel57.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel57.Controls.Add(Me.txtReportRyo)
        Me.CsPanel57.Location = New System.Drawing.Point(706, 473)
        Me.CsPanel57.Name = "CsPanel57"
        Me.CsPanel57.Size = New System.Drawing.Size(111, 21)
        Me.CsPanel57.TabIndex = 113
        '
        'txtReportRyo
        '
        Me.txtReportRyo.BackColor = System.Drawing.Color.Azure
        Me.txtReportRyo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtReportRyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtReportRyo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtReportRyo.Location = New System.Drawing.Point(27, 5)
        Me.txtReportRyo.MaxLength = 8
        Me.txtReportRyo.Name = "txtReportRyo"
        Me.txtReportRyo.Size = New System.Drawing.Size(77, 12)
        Me.txtReportRyo.TabIndex = 113
        Me.txtReportRyo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel61
        '
        Me.CsPanel61.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel61.Controls.Add(Me.lblSinndannEn)
        Me.CsPanel61.Location = New System.Drawing.Point(816, 493)
        Me.CsPanel61.Name = "CsPanel61"
        Me.CsPanel61.Size = New System.Drawing.Size(45, 21)
        Me.CsPanel61.TabIndex = 116
        '
        'lblSinndannEn
        '
        Me.lblSinndannEn.BackColor = System.Drawing.Color.White
        Me.lblSinndannEn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblSinndannEn.ForeColor = System.Drawing.Color.Black
        Me.lblSinndannEn.Location = New System.Drawing.Point(11, 2)
        Me.lblSinndannEn.Name = "lblSinndannEn"
        Me.lblSinndannEn.Size = New System.Drawing.Size(22, 18)
        Me.lblSinndannEn.TabIndex = 116
        Me.lblSinndannEn.Text = "円"
        Me.lblSinndannEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CsPanel58
        '
        Me.CsPanel58.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel58.Controls.Add(Me.lblReportEn)
        Me.CsPanel58.Location = New System.Drawing.Point(816, 473)
        Me.CsPanel58.Name = "CsPanel58"
        Me.CsPanel58.Size = New System.Drawing.Size(45, 21)
        Me.CsPanel58.TabIndex = 114
        '
        'lblReportEn
        '
        Me.lblReportEn.BackColor = System.Drawing.Color.White
        Me.lblReportEn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblReportEn.ForeColor = System.Drawing.Color.Navy
        Me.lblReportEn.Location = New System.Drawing.Point(11, 2)
        Me.lblReportEn.Name = "lblReportEn"
        Me.lblReportEn.Size = New System.Drawing.Size(22, 18)
        Me.lblReportEn.TabIndex = 114
        Me.lblReportEn.Text = "円"
        Me.lblReportEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CsPanel60
        '
        Me.CsPanel60.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel60.Controls.Add(Me.lblSinndann)
        Me.CsPanel60.Location = New System.Drawing.Point(595, 493)
        Me.CsPanel60.Name = "CsPanel60"
        Me.CsPanel60.Size = New System.Drawing.Size(112, 21)
        Me.CsPanel60.TabIndex = 110
        '
        'CsPanel59
        '
        Me.CsPanel59.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel59.Controls.Add(Me.lblReport)
        Me.CsPanel59.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CsPanel59.Location = New System.Drawing.Point(595, 473)
        Me.CsPanel59.Name = "CsPanel59"
        Me.CsPanel59.Size = New System.Drawing.Size(112, 21)
        Me.CsPanel59.TabIndex = 109
        '
        'CsPanel56
        '
        Me.CsPanel56.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel56.Controls.Add(Me.lblSumEn)
        Me.CsPanel56.Location = New System.Drawing.Point(816, 442)
        Me.CsPanel56.Name = "CsPanel56"
        Me.CsPanel56.Size = New System.Drawing.Size(45, 22)
        Me.CsPanel56.TabIndex = 107
        '
        'lblSumEn
        '
        Me.lblSumEn.BackColor = System.Drawing.Color.White
        Me.lblSumEn.ForeColor = System.Drawing.Color.Black
        Me.lblSumEn.Location = New System.Drawing.Point(3, 2)
        Me.lblSumEn.Name = "lblSumEn"
        Me.lblSumEn.Size = New System.Drawing.Size(25, 18)
        Me.lblSumEn.TabIndex = 107
        Me.lblSumEn.Text = "円"
        Me.lblSumEn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CsPanel55
        '
        Me.CsPanel55.BackColor = System.Drawing.Color.Azure
        Me.CsPanel55.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel55.Controls.Add(Me.txtPointSum)
        Me.CsPanel55.Location = New System.Drawing.Point(706, 442)
        Me.CsPanel55.Name = "CsPanel55"
        Me.CsPanel55.Size = New System.Drawing.Size(111, 22)
        Me.CsPanel55.TabIndex = 106
        '
        'txtPointSum
        '
        Me.txtPointSum.BackColor = System.Drawing.Color.Azure
        Me.txtPointSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPointSum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPointSum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPointSum.Location = New System.Drawing.Point(13, 5)
        Me.txtPointSum.MaxLength = 8
        Me.txtPointSum.Name = "txtPointSum"
        Me.txtPointSum.Size = New System.Drawing.Size(91, 12)
        Me.txtPointSum.TabIndex = 106
        Me.txtPointSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel53
        '
        Me.CsPanel53.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel53.Controls.Add(Me.lblPointSum)
        Me.CsPanel53.Location = New System.Drawing.Point(393, 442)
        Me.CsPanel53.Name = "CsPanel53"
        Me.CsPanel53.Size = New System.Drawing.Size(316, 22)
        Me.CsPanel53.TabIndex = 105
        '
        'CsPanel52
        '
        Me.CsPanel52.BackColor = System.Drawing.Color.Azure
        Me.CsPanel52.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel52.Controls.Add(Me.txtSum)
        Me.CsPanel52.Location = New System.Drawing.Point(293, 443)
        Me.CsPanel52.Name = "CsPanel52"
        Me.CsPanel52.Size = New System.Drawing.Size(101, 21)
        Me.CsPanel52.TabIndex = 104
        '
        'txtSum
        '
        Me.txtSum.BackColor = System.Drawing.Color.Azure
        Me.txtSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSum.Location = New System.Drawing.Point(4, 4)
        Me.txtSum.MaxLength = 8
        Me.txtSum.Name = "txtSum"
        Me.txtSum.Size = New System.Drawing.Size(91, 12)
        Me.txtSum.TabIndex = 104
        Me.txtSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel51
        '
        Me.CsPanel51.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel51.Controls.Add(Me.lblSum)
        Me.CsPanel51.Location = New System.Drawing.Point(45, 443)
        Me.CsPanel51.Name = "CsPanel51"
        Me.CsPanel51.Size = New System.Drawing.Size(249, 21)
        Me.CsPanel51.TabIndex = 91
        '
        'CsPanel50
        '
        Me.CsPanel50.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel50.Controls.Add(Me.lblPCheck)
        Me.CsPanel50.Location = New System.Drawing.Point(69, 421)
        Me.CsPanel50.Name = "CsPanel50"
        Me.CsPanel50.Size = New System.Drawing.Size(225, 23)
        Me.CsPanel50.TabIndex = 90
        '
        'CsPanel49
        '
        Me.CsPanel49.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel49.Controls.Add(Me.lblBCCheck)
        Me.CsPanel49.Location = New System.Drawing.Point(69, 400)
        Me.CsPanel49.Name = "CsPanel49"
        Me.CsPanel49.Size = New System.Drawing.Size(225, 22)
        Me.CsPanel49.TabIndex = 89
        '
        'CsPanel48
        '
        Me.CsPanel48.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel48.Controls.Add(Me.lblBNCheck)
        Me.CsPanel48.Location = New System.Drawing.Point(69, 379)
        Me.CsPanel48.Name = "CsPanel48"
        Me.CsPanel48.Size = New System.Drawing.Size(225, 22)
        Me.CsPanel48.TabIndex = 88
        '
        'CsPanel47
        '
        Me.CsPanel47.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel47.Controls.Add(Me.lblXray)
        Me.CsPanel47.Location = New System.Drawing.Point(69, 358)
        Me.CsPanel47.Name = "CsPanel47"
        Me.CsPanel47.Size = New System.Drawing.Size(225, 22)
        Me.CsPanel47.TabIndex = 87
        '
        'CsPanel46
        '
        Me.CsPanel46.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel46.Controls.Add(Me.lblCheck)
        Me.CsPanel46.Location = New System.Drawing.Point(45, 358)
        Me.CsPanel46.Name = "CsPanel46"
        Me.CsPanel46.Size = New System.Drawing.Size(25, 86)
        Me.CsPanel46.TabIndex = 86
        '
        'lblCheck
        '
        Me.lblCheck.BackColor = System.Drawing.Color.White
        Me.lblCheck.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCheck.ForeColor = System.Drawing.Color.Black
        Me.lblCheck.Location = New System.Drawing.Point(3, 4)
        Me.lblCheck.Name = "lblCheck"
        Me.lblCheck.Size = New System.Drawing.Size(20, 57)
        Me.lblCheck.TabIndex = 86
        Me.lblCheck.Text = "検査"
        Me.lblCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CsPanel36
        '
        Me.CsPanel36.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel36.Controls.Add(Me.lblItems)
        Me.CsPanel36.Location = New System.Drawing.Point(45, 320)
        Me.CsPanel36.Name = "CsPanel36"
        Me.CsPanel36.Size = New System.Drawing.Size(249, 18)
        Me.CsPanel36.TabIndex = 84
        '
        'lblItems
        '
        Me.lblItems.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblItems.ForeColor = System.Drawing.Color.Black
        Me.lblItems.Location = New System.Drawing.Point(52, 4)
        Me.lblItems.Name = "lblItems"
        Me.lblItems.Size = New System.Drawing.Size(141, 12)
        Me.lblItems.TabIndex = 84
        Me.lblItems.Text = "内訳"
        Me.lblItems.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CsPanel45
        '
        Me.CsPanel45.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel45.Controls.Add(Me.lblDiagnosis)
        Me.CsPanel45.Location = New System.Drawing.Point(45, 337)
        Me.CsPanel45.Name = "CsPanel45"
        Me.CsPanel45.Size = New System.Drawing.Size(249, 22)
        Me.CsPanel45.TabIndex = 85
        '
        'CsPanel43
        '
        Me.CsPanel43.BackColor = System.Drawing.Color.Azure
        Me.CsPanel43.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel43.Controls.Add(Me.txtKingaku)
        Me.CsPanel43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel43.Location = New System.Drawing.Point(560, 288)
        Me.CsPanel43.Name = "CsPanel43"
        Me.CsPanel43.Size = New System.Drawing.Size(99, 20)
        Me.CsPanel43.TabIndex = 81
        '
        'txtKingaku
        '
        Me.txtKingaku.BackColor = System.Drawing.Color.Azure
        Me.txtKingaku.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKingaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKingaku.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKingaku.Location = New System.Drawing.Point(12, 4)
        Me.txtKingaku.MaxLength = 8
        Me.txtKingaku.Name = "txtKingaku"
        Me.txtKingaku.Size = New System.Drawing.Size(78, 12)
        Me.txtKingaku.TabIndex = 81
        Me.txtKingaku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel69
        '
        Me.CsPanel69.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel69.Controls.Add(Me.lblKingakuEn)
        Me.CsPanel69.Location = New System.Drawing.Point(658, 288)
        Me.CsPanel69.Name = "CsPanel69"
        Me.CsPanel69.Size = New System.Drawing.Size(32, 20)
        Me.CsPanel69.TabIndex = 82
        '
        'lblKingakuEn
        '
        Me.lblKingakuEn.BackColor = System.Drawing.Color.White
        Me.lblKingakuEn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblKingakuEn.ForeColor = System.Drawing.Color.Navy
        Me.lblKingakuEn.Location = New System.Drawing.Point(7, 2)
        Me.lblKingakuEn.Name = "lblKingakuEn"
        Me.lblKingakuEn.Size = New System.Drawing.Size(17, 17)
        Me.lblKingakuEn.TabIndex = 82
        Me.lblKingakuEn.Text = "円"
        Me.lblKingakuEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CsPanel39
        '
        Me.CsPanel39.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel39.Controls.Add(Me.lblKingaku)
        Me.CsPanel39.Location = New System.Drawing.Point(495, 288)
        Me.CsPanel39.Name = "CsPanel39"
        Me.CsPanel39.Size = New System.Drawing.Size(66, 20)
        Me.CsPanel39.TabIndex = 80
        '
        'CsPanel33
        '
        Me.CsPanel33.BackColor = System.Drawing.Color.Azure
        Me.CsPanel33.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel33.Controls.Add(Me.rbtCreate)
        Me.CsPanel33.Controls.Add(Me.rbtContinue)
        Me.CsPanel33.Location = New System.Drawing.Point(315, 288)
        Me.CsPanel33.Name = "CsPanel33"
        Me.CsPanel33.Size = New System.Drawing.Size(181, 20)
        Me.CsPanel33.TabIndex = 77
        '
        'rbtCreate
        '
        Me.rbtCreate.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rbtCreate.ForeColor = System.Drawing.Color.Navy
        Me.rbtCreate.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtCreate.Location = New System.Drawing.Point(6, 2)
        Me.rbtCreate.Name = "rbtCreate"
        Me.rbtCreate.Size = New System.Drawing.Size(80, 16)
        Me.rbtCreate.TabIndex = 78
        Me.rbtCreate.TabStop = True
        Me.rbtCreate.Text = "1.新規"
        Me.rbtCreate.UseVisualStyleBackColor = True
        '
        'rbtContinue
        '
        Me.rbtContinue.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rbtContinue.ForeColor = System.Drawing.Color.Navy
        Me.rbtContinue.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtContinue.Location = New System.Drawing.Point(86, 2)
        Me.rbtContinue.Name = "rbtContinue"
        Me.rbtContinue.Size = New System.Drawing.Size(65, 16)
        Me.rbtContinue.TabIndex = 79
        Me.rbtContinue.TabStop = True
        Me.rbtContinue.Text = "2.継続"
        Me.rbtContinue.UseVisualStyleBackColor = True
        '
        'CsPanel38
        '
        Me.CsPanel38.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel38.Controls.Add(Me.lblSyubetu)
        Me.CsPanel38.Location = New System.Drawing.Point(121, 288)
        Me.CsPanel38.Name = "CsPanel38"
        Me.CsPanel38.Size = New System.Drawing.Size(38, 20)
        Me.CsPanel38.TabIndex = 74
        '
        'CsPanel37
        '
        Me.CsPanel37.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel37.Controls.Add(Me.lblCreateMoney)
        Me.CsPanel37.Location = New System.Drawing.Point(15, 288)
        Me.CsPanel37.Name = "CsPanel37"
        Me.CsPanel37.Size = New System.Drawing.Size(107, 20)
        Me.CsPanel37.TabIndex = 73
        '
        'lblCreateMoney
        '
        Me.lblCreateMoney.BackColor = System.Drawing.Color.White
        Me.lblCreateMoney.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCreateMoney.ForeColor = System.Drawing.Color.Navy
        Me.lblCreateMoney.Location = New System.Drawing.Point(4, 2)
        Me.lblCreateMoney.Name = "lblCreateMoney"
        Me.lblCreateMoney.Size = New System.Drawing.Size(97, 16)
        Me.lblCreateMoney.TabIndex = 73
        Me.lblCreateMoney.Text = "意見書作成料"
        Me.lblCreateMoney.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CsPanel34
        '
        Me.CsPanel34.BackColor = System.Drawing.Color.Azure
        Me.CsPanel34.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel34.Controls.Add(Me.TxtRequestNum)
        Me.CsPanel34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel34.Location = New System.Drawing.Point(458, 243)
        Me.CsPanel34.Name = "CsPanel34"
        Me.CsPanel34.Size = New System.Drawing.Size(232, 20)
        Me.CsPanel34.TabIndex = 54
        '
        'TxtRequestNum
        '
        Me.TxtRequestNum.BackColor = System.Drawing.Color.Azure
        Me.TxtRequestNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtRequestNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.TxtRequestNum.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TxtRequestNum.Location = New System.Drawing.Point(6, 4)
        Me.TxtRequestNum.MaxLength = 20
        Me.TxtRequestNum.Name = "TxtRequestNum"
        Me.TxtRequestNum.Size = New System.Drawing.Size(214, 12)
        Me.TxtRequestNum.TabIndex = 54
        '
        'CsPanel32
        '
        Me.CsPanel32.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel32.Controls.Add(Me.lblRequestNum)
        Me.CsPanel32.Location = New System.Drawing.Point(350, 243)
        Me.CsPanel32.Name = "CsPanel32"
        Me.CsPanel32.Size = New System.Drawing.Size(109, 20)
        Me.CsPanel32.TabIndex = 53
        '
        'CsPanel21
        '
        Me.CsPanel21.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel21.Controls.Add(Me.lblSakuseihi)
        Me.CsPanel21.Location = New System.Drawing.Point(15, 262)
        Me.CsPanel21.Name = "CsPanel21"
        Me.CsPanel21.Size = New System.Drawing.Size(107, 20)
        Me.CsPanel21.TabIndex = 55
        '
        'CsPanel2
        '
        Me.CsPanel2.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel2.Controls.Add(Me.txtRequestYear)
        Me.CsPanel2.Controls.Add(Me.txtRequestDay)
        Me.CsPanel2.Controls.Add(Me.lblRequestMonth)
        Me.CsPanel2.Controls.Add(Me.txtRequestMonth)
        Me.CsPanel2.Controls.Add(Me.lblRequestYear)
        Me.CsPanel2.Controls.Add(Me.lblRequestDay)
        Me.CsPanel2.Controls.Add(Me.CsPanel4)
        Me.CsPanel2.Controls.Add(Me.CsPanel5)
        Me.CsPanel2.Controls.Add(Me.CsPanel12)
        Me.CsPanel2.Location = New System.Drawing.Point(121, 243)
        Me.CsPanel2.Name = "CsPanel2"
        Me.CsPanel2.Size = New System.Drawing.Size(230, 20)
        Me.CsPanel2.TabIndex = 46
        '
        'txtRequestYear
        '
        Me.txtRequestYear.BackColor = System.Drawing.Color.Azure
        Me.txtRequestYear.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRequestYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRequestYear.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRequestYear.Location = New System.Drawing.Point(3, 4)
        Me.txtRequestYear.MaxLength = 4
        Me.txtRequestYear.Name = "txtRequestYear"
        Me.txtRequestYear.Size = New System.Drawing.Size(68, 12)
        Me.txtRequestYear.TabIndex = 47
        Me.txtRequestYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRequestDay
        '
        Me.txtRequestDay.BackColor = System.Drawing.Color.Azure
        Me.txtRequestDay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRequestDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRequestDay.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRequestDay.Location = New System.Drawing.Point(172, 4)
        Me.txtRequestDay.MaxLength = 2
        Me.txtRequestDay.Name = "txtRequestDay"
        Me.txtRequestDay.Size = New System.Drawing.Size(25, 12)
        Me.txtRequestDay.TabIndex = 51
        Me.txtRequestDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRequestMonth
        '
        Me.lblRequestMonth.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblRequestMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblRequestMonth.ForeColor = System.Drawing.Color.Navy
        Me.lblRequestMonth.Location = New System.Drawing.Point(145, 4)
        Me.lblRequestMonth.Name = "lblRequestMonth"
        Me.lblRequestMonth.Size = New System.Drawing.Size(15, 12)
        Me.lblRequestMonth.TabIndex = 50
        Me.lblRequestMonth.Text = "月"
        '
        'txtRequestMonth
        '
        Me.txtRequestMonth.BackColor = System.Drawing.Color.Azure
        Me.txtRequestMonth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRequestMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRequestMonth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRequestMonth.Location = New System.Drawing.Point(108, 4)
        Me.txtRequestMonth.MaxLength = 2
        Me.txtRequestMonth.Name = "txtRequestMonth"
        Me.txtRequestMonth.Size = New System.Drawing.Size(25, 12)
        Me.txtRequestMonth.TabIndex = 49
        Me.txtRequestMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRequestYear
        '
        Me.lblRequestYear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblRequestYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblRequestYear.ForeColor = System.Drawing.Color.Navy
        Me.lblRequestYear.Location = New System.Drawing.Point(80, 4)
        Me.lblRequestYear.Name = "lblRequestYear"
        Me.lblRequestYear.Size = New System.Drawing.Size(15, 12)
        Me.lblRequestYear.TabIndex = 48
        Me.lblRequestYear.Text = "年"
        '
        'lblRequestDay
        '
        Me.lblRequestDay.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblRequestDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblRequestDay.ForeColor = System.Drawing.Color.Navy
        Me.lblRequestDay.Location = New System.Drawing.Point(210, 4)
        Me.lblRequestDay.Name = "lblRequestDay"
        Me.lblRequestDay.Size = New System.Drawing.Size(15, 12)
        Me.lblRequestDay.TabIndex = 52
        Me.lblRequestDay.Text = "日"
        '
        'CsPanel4
        '
        Me.CsPanel4.BackColor = System.Drawing.Color.Azure
        Me.CsPanel4.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel4.Location = New System.Drawing.Point(167, 0)
        Me.CsPanel4.Name = "CsPanel4"
        Me.CsPanel4.Size = New System.Drawing.Size(37, 20)
        Me.CsPanel4.TabIndex = 51
        '
        'CsPanel5
        '
        Me.CsPanel5.BackColor = System.Drawing.Color.Azure
        Me.CsPanel5.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel5.Location = New System.Drawing.Point(0, 0)
        Me.CsPanel5.Name = "CsPanel5"
        Me.CsPanel5.Size = New System.Drawing.Size(74, 20)
        Me.CsPanel5.TabIndex = 47
        '
        'CsPanel12
        '
        Me.CsPanel12.BackColor = System.Drawing.Color.Azure
        Me.CsPanel12.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel12.Location = New System.Drawing.Point(102, 0)
        Me.CsPanel12.Name = "CsPanel12"
        Me.CsPanel12.Size = New System.Drawing.Size(37, 20)
        Me.CsPanel12.TabIndex = 49
        '
        'CsPanel20
        '
        Me.CsPanel20.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel20.Controls.Add(Me.lblYiraihi)
        Me.CsPanel20.Location = New System.Drawing.Point(15, 243)
        Me.CsPanel20.Name = "CsPanel20"
        Me.CsPanel20.Size = New System.Drawing.Size(107, 20)
        Me.CsPanel20.TabIndex = 45
        '
        'CsPanel1
        '
        Me.CsPanel1.BackColor = System.Drawing.Color.Azure
        Me.CsPanel1.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel1.Controls.Add(Me.rbtService)
        Me.CsPanel1.Controls.Add(Me.rbtAtHome)
        Me.CsPanel1.ForeColor = System.Drawing.Color.Black
        Me.CsPanel1.Location = New System.Drawing.Point(158, 288)
        Me.CsPanel1.Name = "CsPanel1"
        Me.CsPanel1.Size = New System.Drawing.Size(158, 20)
        Me.CsPanel1.TabIndex = 75
        '
        'rbtService
        '
        Me.rbtService.BackColor = System.Drawing.Color.Azure
        Me.rbtService.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rbtService.ForeColor = System.Drawing.Color.Navy
        Me.rbtService.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtService.Location = New System.Drawing.Point(86, 2)
        Me.rbtService.Name = "rbtService"
        Me.rbtService.Size = New System.Drawing.Size(65, 16)
        Me.rbtService.TabIndex = 76
        Me.rbtService.TabStop = True
        Me.rbtService.Text = "2.施設"
        Me.rbtService.UseVisualStyleBackColor = False
        '
        'rbtAtHome
        '
        Me.rbtAtHome.BackColor = System.Drawing.Color.Azure
        Me.rbtAtHome.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rbtAtHome.ForeColor = System.Drawing.Color.Navy
        Me.rbtAtHome.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtAtHome.Location = New System.Drawing.Point(6, 2)
        Me.rbtAtHome.Name = "rbtAtHome"
        Me.rbtAtHome.Size = New System.Drawing.Size(80, 16)
        Me.rbtAtHome.TabIndex = 75
        Me.rbtAtHome.TabStop = True
        Me.rbtAtHome.Text = "1.在宅"
        Me.rbtAtHome.UseVisualStyleBackColor = False
        '
        'CsPanel3
        '
        Me.CsPanel3.BackColor = System.Drawing.Color.White
        Me.CsPanel3.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel3.Controls.Add(Me.lblSex)
        Me.CsPanel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel3.Location = New System.Drawing.Point(333, 115)
        Me.CsPanel3.Name = "CsPanel3"
        Me.CsPanel3.Size = New System.Drawing.Size(42, 38)
        Me.CsPanel3.TabIndex = 26
        '
        'lblSex
        '
        Me.lblSex.BackColor = System.Drawing.Color.White
        Me.lblSex.ForeColor = System.Drawing.Color.Black
        Me.lblSex.Location = New System.Drawing.Point(6, 2)
        Me.lblSex.Name = "lblSex"
        Me.lblSex.Size = New System.Drawing.Size(34, 35)
        Me.lblSex.TabIndex = 26
        Me.lblSex.Text = "性別"
        Me.lblSex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CsPanel44
        '
        Me.CsPanel44.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel44.Controls.Add(Me.lblCheckCost)
        Me.CsPanel44.Location = New System.Drawing.Point(15, 320)
        Me.CsPanel44.Name = "CsPanel44"
        Me.CsPanel44.Size = New System.Drawing.Size(31, 144)
        Me.CsPanel44.TabIndex = 83
        '
        'lblCheckCost
        '
        Me.lblCheckCost.BackColor = System.Drawing.Color.White
        Me.lblCheckCost.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCheckCost.ForeColor = System.Drawing.Color.Black
        Me.lblCheckCost.Location = New System.Drawing.Point(2, 4)
        Me.lblCheckCost.Name = "lblCheckCost"
        Me.lblCheckCost.Size = New System.Drawing.Size(25, 137)
        Me.lblCheckCost.TabIndex = 83
        Me.lblCheckCost.Text = "診断・検査費用"
        Me.lblCheckCost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CsPanel40
        '
        Me.CsPanel40.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel40.Controls.Add(Me.txtSendDay)
        Me.CsPanel40.Controls.Add(Me.txtSendMonth)
        Me.CsPanel40.Controls.Add(Me.txtSendYear)
        Me.CsPanel40.Controls.Add(Me.lblSendYear)
        Me.CsPanel40.Controls.Add(Me.lblSendDay)
        Me.CsPanel40.Controls.Add(Me.lblSendMonth)
        Me.CsPanel40.Controls.Add(Me.CsPanel85)
        Me.CsPanel40.Controls.Add(Me.CsPanel107)
        Me.CsPanel40.Controls.Add(Me.CsPanel108)
        Me.CsPanel40.Location = New System.Drawing.Point(458, 262)
        Me.CsPanel40.Name = "CsPanel40"
        Me.CsPanel40.Size = New System.Drawing.Size(232, 20)
        Me.CsPanel40.TabIndex = 65
        '
        'txtSendDay
        '
        Me.txtSendDay.BackColor = System.Drawing.Color.Azure
        Me.txtSendDay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSendDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSendDay.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSendDay.Location = New System.Drawing.Point(172, 4)
        Me.txtSendDay.MaxLength = 2
        Me.txtSendDay.Name = "txtSendDay"
        Me.txtSendDay.Size = New System.Drawing.Size(25, 12)
        Me.txtSendDay.TabIndex = 71
        Me.txtSendDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSendMonth
        '
        Me.txtSendMonth.BackColor = System.Drawing.Color.Azure
        Me.txtSendMonth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSendMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSendMonth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSendMonth.Location = New System.Drawing.Point(108, 4)
        Me.txtSendMonth.MaxLength = 2
        Me.txtSendMonth.Name = "txtSendMonth"
        Me.txtSendMonth.Size = New System.Drawing.Size(25, 12)
        Me.txtSendMonth.TabIndex = 69
        Me.txtSendMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSendYear
        '
        Me.txtSendYear.BackColor = System.Drawing.Color.Azure
        Me.txtSendYear.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSendYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSendYear.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSendYear.Location = New System.Drawing.Point(3, 4)
        Me.txtSendYear.MaxLength = 4
        Me.txtSendYear.Name = "txtSendYear"
        Me.txtSendYear.Size = New System.Drawing.Size(70, 12)
        Me.txtSendYear.TabIndex = 67
        Me.txtSendYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSendYear
        '
        Me.lblSendYear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblSendYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblSendYear.ForeColor = System.Drawing.Color.Navy
        Me.lblSendYear.Location = New System.Drawing.Point(80, 4)
        Me.lblSendYear.Name = "lblSendYear"
        Me.lblSendYear.Size = New System.Drawing.Size(15, 12)
        Me.lblSendYear.TabIndex = 68
        Me.lblSendYear.Text = "年"
        '
        'lblSendDay
        '
        Me.lblSendDay.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblSendDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblSendDay.ForeColor = System.Drawing.Color.Navy
        Me.lblSendDay.Location = New System.Drawing.Point(210, 4)
        Me.lblSendDay.Name = "lblSendDay"
        Me.lblSendDay.Size = New System.Drawing.Size(15, 12)
        Me.lblSendDay.TabIndex = 72
        Me.lblSendDay.Text = "日"
        '
        'lblSendMonth
        '
        Me.lblSendMonth.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblSendMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblSendMonth.ForeColor = System.Drawing.Color.Navy
        Me.lblSendMonth.Location = New System.Drawing.Point(145, 4)
        Me.lblSendMonth.Name = "lblSendMonth"
        Me.lblSendMonth.Size = New System.Drawing.Size(15, 12)
        Me.lblSendMonth.TabIndex = 70
        Me.lblSendMonth.Text = "月"
        '
        'CsPanel85
        '
        Me.CsPanel85.BackColor = System.Drawing.Color.Azure
        Me.CsPanel85.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel85.Location = New System.Drawing.Point(167, 0)
        Me.CsPanel85.Name = "CsPanel85"
        Me.CsPanel85.Size = New System.Drawing.Size(37, 20)
        Me.CsPanel85.TabIndex = 71
        '
        'CsPanel107
        '
        Me.CsPanel107.BackColor = System.Drawing.Color.Azure
        Me.CsPanel107.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel107.Location = New System.Drawing.Point(0, 0)
        Me.CsPanel107.Name = "CsPanel107"
        Me.CsPanel107.Size = New System.Drawing.Size(74, 20)
        Me.CsPanel107.TabIndex = 67
        '
        'CsPanel108
        '
        Me.CsPanel108.BackColor = System.Drawing.Color.Azure
        Me.CsPanel108.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel108.Location = New System.Drawing.Point(102, 0)
        Me.CsPanel108.Name = "CsPanel108"
        Me.CsPanel108.Size = New System.Drawing.Size(37, 20)
        Me.CsPanel108.TabIndex = 69
        '
        'CsPanel103
        '
        Me.CsPanel103.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel103.Controls.Add(Me.txtCreateDay)
        Me.CsPanel103.Controls.Add(Me.lblCreateMonth)
        Me.CsPanel103.Controls.Add(Me.txtCreateYear)
        Me.CsPanel103.Controls.Add(Me.txtCreateMonth)
        Me.CsPanel103.Controls.Add(Me.lblCreateYear)
        Me.CsPanel103.Controls.Add(Me.lblCreateDay)
        Me.CsPanel103.Controls.Add(Me.CsPanel104)
        Me.CsPanel103.Controls.Add(Me.CsPanel105)
        Me.CsPanel103.Controls.Add(Me.CsPanel106)
        Me.CsPanel103.Location = New System.Drawing.Point(121, 262)
        Me.CsPanel103.Name = "CsPanel103"
        Me.CsPanel103.Size = New System.Drawing.Size(230, 20)
        Me.CsPanel103.TabIndex = 55
        '
        'txtCreateDay
        '
        Me.txtCreateDay.BackColor = System.Drawing.Color.Azure
        Me.txtCreateDay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCreateDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtCreateDay.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCreateDay.Location = New System.Drawing.Point(172, 4)
        Me.txtCreateDay.MaxLength = 2
        Me.txtCreateDay.Name = "txtCreateDay"
        Me.txtCreateDay.Size = New System.Drawing.Size(25, 12)
        Me.txtCreateDay.TabIndex = 61
        Me.txtCreateDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCreateMonth
        '
        Me.lblCreateMonth.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblCreateMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCreateMonth.ForeColor = System.Drawing.Color.Navy
        Me.lblCreateMonth.Location = New System.Drawing.Point(145, 4)
        Me.lblCreateMonth.Name = "lblCreateMonth"
        Me.lblCreateMonth.Size = New System.Drawing.Size(15, 12)
        Me.lblCreateMonth.TabIndex = 60
        Me.lblCreateMonth.Text = "月"
        '
        'txtCreateYear
        '
        Me.txtCreateYear.BackColor = System.Drawing.Color.Azure
        Me.txtCreateYear.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCreateYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtCreateYear.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCreateYear.Location = New System.Drawing.Point(3, 4)
        Me.txtCreateYear.MaxLength = 4
        Me.txtCreateYear.Name = "txtCreateYear"
        Me.txtCreateYear.Size = New System.Drawing.Size(68, 12)
        Me.txtCreateYear.TabIndex = 57
        Me.txtCreateYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCreateMonth
        '
        Me.txtCreateMonth.BackColor = System.Drawing.Color.Azure
        Me.txtCreateMonth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCreateMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtCreateMonth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCreateMonth.Location = New System.Drawing.Point(108, 4)
        Me.txtCreateMonth.MaxLength = 2
        Me.txtCreateMonth.Name = "txtCreateMonth"
        Me.txtCreateMonth.Size = New System.Drawing.Size(25, 12)
        Me.txtCreateMonth.TabIndex = 59
        Me.txtCreateMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCreateYear
        '
        Me.lblCreateYear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblCreateYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCreateYear.ForeColor = System.Drawing.Color.Navy
        Me.lblCreateYear.Location = New System.Drawing.Point(80, 4)
        Me.lblCreateYear.Name = "lblCreateYear"
        Me.lblCreateYear.Size = New System.Drawing.Size(15, 12)
        Me.lblCreateYear.TabIndex = 58
        Me.lblCreateYear.Text = "年"
        '
        'lblCreateDay
        '
        Me.lblCreateDay.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblCreateDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCreateDay.ForeColor = System.Drawing.Color.Navy
        Me.lblCreateDay.Location = New System.Drawing.Point(210, 4)
        Me.lblCreateDay.Name = "lblCreateDay"
        Me.lblCreateDay.Size = New System.Drawing.Size(15, 12)
        Me.lblCreateDay.TabIndex = 62
        Me.lblCreateDay.Text = "日"
        '
        'CsPanel104
        '
        Me.CsPanel104.BackColor = System.Drawing.Color.Azure
        Me.CsPanel104.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel104.Location = New System.Drawing.Point(167, 0)
        Me.CsPanel104.Name = "CsPanel104"
        Me.CsPanel104.Size = New System.Drawing.Size(37, 20)
        Me.CsPanel104.TabIndex = 61
        '
        'CsPanel105
        '
        Me.CsPanel105.BackColor = System.Drawing.Color.Azure
        Me.CsPanel105.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel105.Location = New System.Drawing.Point(0, 0)
        Me.CsPanel105.Name = "CsPanel105"
        Me.CsPanel105.Size = New System.Drawing.Size(74, 20)
        Me.CsPanel105.TabIndex = 57
        '
        'CsPanel106
        '
        Me.CsPanel106.BackColor = System.Drawing.Color.Azure
        Me.CsPanel106.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel106.Location = New System.Drawing.Point(102, 0)
        Me.CsPanel106.Name = "CsPanel106"
        Me.CsPanel106.Size = New System.Drawing.Size(37, 20)
        Me.CsPanel106.TabIndex = 59
        '
        'CsPanel92
        '
        Me.CsPanel92.BackColor = System.Drawing.Color.White
        Me.CsPanel92.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel92.Controls.Add(Me.lblServiceYear)
        Me.CsPanel92.Controls.Add(Me.txtYear)
        Me.CsPanel92.Controls.Add(Me.txtMonth)
        Me.CsPanel92.Controls.Add(Me.lblServiceMonth)
        Me.CsPanel92.Controls.Add(Me.CsPanel97)
        Me.CsPanel92.Controls.Add(Me.CsPanel98)
        Me.CsPanel92.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel92.Location = New System.Drawing.Point(649, 8)
        Me.CsPanel92.Name = "CsPanel92"
        Me.CsPanel92.Size = New System.Drawing.Size(208, 19)
        Me.CsPanel92.TabIndex = 1
        '
        'txtYear
        '
        Me.txtYear.BackColor = System.Drawing.Color.Azure
        Me.txtYear.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYear.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtYear.Location = New System.Drawing.Point(3, 4)
        Me.txtYear.MaxLength = 4
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(74, 12)
        Me.txtYear.TabIndex = 2
        Me.txtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMonth
        '
        Me.txtMonth.BackColor = System.Drawing.Color.Azure
        Me.txtMonth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMonth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMonth.Location = New System.Drawing.Point(115, 4)
        Me.txtMonth.MaxLength = 2
        Me.txtMonth.Name = "txtMonth"
        Me.txtMonth.Size = New System.Drawing.Size(25, 12)
        Me.txtMonth.TabIndex = 4
        Me.txtMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CsPanel97
        '
        Me.CsPanel97.BackColor = System.Drawing.Color.Azure
        Me.CsPanel97.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel97.Location = New System.Drawing.Point(0, 0)
        Me.CsPanel97.Name = "CsPanel97"
        Me.CsPanel97.Size = New System.Drawing.Size(80, 19)
        Me.CsPanel97.TabIndex = 2
        '
        'CsPanel98
        '
        Me.CsPanel98.BackColor = System.Drawing.Color.Azure
        Me.CsPanel98.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel98.Location = New System.Drawing.Point(109, 0)
        Me.CsPanel98.Name = "CsPanel98"
        Me.CsPanel98.Size = New System.Drawing.Size(37, 19)
        Me.CsPanel98.TabIndex = 4
        '
        'CsPanel17
        '
        Me.CsPanel17.BackColor = System.Drawing.Color.White
        Me.CsPanel17.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel17.Controls.Add(Me.txtBirthDay)
        Me.CsPanel17.Controls.Add(Me.lblBirthMonth)
        Me.CsPanel17.Controls.Add(Me.lblBirthDay)
        Me.CsPanel17.Controls.Add(Me.lblBirthYear)
        Me.CsPanel17.Controls.Add(Me.CsPanel89)
        Me.CsPanel17.Controls.Add(Me.CsPanel91)
        Me.CsPanel17.Controls.Add(Me.CsPanel90)
        Me.CsPanel17.ForeColor = System.Drawing.Color.Black
        Me.CsPanel17.Location = New System.Drawing.Point(134, 115)
        Me.CsPanel17.Name = "CsPanel17"
        Me.CsPanel17.Size = New System.Drawing.Size(200, 38)
        Me.CsPanel17.TabIndex = 19
        '
        'txtBirthDay
        '
        Me.txtBirthDay.BackColor = System.Drawing.Color.Azure
        Me.txtBirthDay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBirthDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBirthDay.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBirthDay.Location = New System.Drawing.Point(147, 14)
        Me.txtBirthDay.MaxLength = 2
        Me.txtBirthDay.Name = "txtBirthDay"
        Me.txtBirthDay.Size = New System.Drawing.Size(25, 12)
        Me.txtBirthDay.TabIndex = 24
        Me.txtBirthDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBirthMonth
        '
        Me.txtBirthMonth.BackColor = System.Drawing.Color.Azure
        Me.txtBirthMonth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBirthMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBirthMonth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBirthMonth.Location = New System.Drawing.Point(3, 13)
        Me.txtBirthMonth.MaxLength = 2
        Me.txtBirthMonth.Name = "txtBirthMonth"
        Me.txtBirthMonth.Size = New System.Drawing.Size(25, 12)
        Me.txtBirthMonth.TabIndex = 22
        Me.txtBirthMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblBirthMonth
        '
        Me.lblBirthMonth.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblBirthMonth.BackColor = System.Drawing.Color.White
        Me.lblBirthMonth.ForeColor = System.Drawing.Color.Black
        Me.lblBirthMonth.Location = New System.Drawing.Point(124, 14)
        Me.lblBirthMonth.Name = "lblBirthMonth"
        Me.lblBirthMonth.Size = New System.Drawing.Size(15, 12)
        Me.lblBirthMonth.TabIndex = 23
        Me.lblBirthMonth.Text = "月"
        '
        'lblBirthDay
        '
        Me.lblBirthDay.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblBirthDay.AutoSize = True
        Me.lblBirthDay.BackColor = System.Drawing.Color.White
        Me.lblBirthDay.ForeColor = System.Drawing.Color.Black
        Me.lblBirthDay.Location = New System.Drawing.Point(179, 14)
        Me.lblBirthDay.Name = "lblBirthDay"
        Me.lblBirthDay.Size = New System.Drawing.Size(17, 12)
        Me.lblBirthDay.TabIndex = 25
        Me.lblBirthDay.Text = "日"
        '
        'txtBirthYear
        '
        Me.txtBirthYear.BackColor = System.Drawing.Color.Azure
        Me.txtBirthYear.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBirthYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBirthYear.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBirthYear.Location = New System.Drawing.Point(4, 13)
        Me.txtBirthYear.MaxLength = 4
        Me.txtBirthYear.Name = "txtBirthYear"
        Me.txtBirthYear.Size = New System.Drawing.Size(54, 12)
        Me.txtBirthYear.TabIndex = 20
        Me.txtBirthYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblBirthYear
        '
        Me.lblBirthYear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblBirthYear.AutoSize = True
        Me.lblBirthYear.BackColor = System.Drawing.Color.White
        Me.lblBirthYear.ForeColor = System.Drawing.Color.Black
        Me.lblBirthYear.Location = New System.Drawing.Point(67, 14)
        Me.lblBirthYear.Name = "lblBirthYear"
        Me.lblBirthYear.Size = New System.Drawing.Size(17, 12)
        Me.lblBirthYear.TabIndex = 21
        Me.lblBirthYear.Text = "年"
        '
        'CsPanel89
        '
        Me.CsPanel89.BackColor = System.Drawing.Color.Azure
        Me.CsPanel89.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel89.Controls.Add(Me.txtBirthYear)
        Me.CsPanel89.Location = New System.Drawing.Point(0, 0)
        Me.CsPanel89.Name = "CsPanel89"
        Me.CsPanel89.Size = New System.Drawing.Size(61, 38)
        Me.CsPanel89.TabIndex = 20
        '
        'CsPanel91
        '
        Me.CsPanel91.BackColor = System.Drawing.Color.Azure
        Me.CsPanel91.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel91.Location = New System.Drawing.Point(145, 0)
        Me.CsPanel91.Name = "CsPanel91"
        Me.CsPanel91.Size = New System.Drawing.Size(30, 38)
        Me.CsPanel91.TabIndex = 24
        '
        'CsPanel90
        '
        Me.CsPanel90.BackColor = System.Drawing.Color.Azure
        Me.CsPanel90.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel90.Controls.Add(Me.txtBirthMonth)
        Me.CsPanel90.Location = New System.Drawing.Point(89, 0)
        Me.CsPanel90.Name = "CsPanel90"
        Me.CsPanel90.Size = New System.Drawing.Size(31, 38)
        Me.CsPanel90.TabIndex = 22
        '
        'CsPanel41
        '
        Me.CsPanel41.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel41.Controls.Add(Me.lblSouhuhi)
        Me.CsPanel41.Location = New System.Drawing.Point(350, 262)
        Me.CsPanel41.Name = "CsPanel41"
        Me.CsPanel41.Size = New System.Drawing.Size(110, 20)
        Me.CsPanel41.TabIndex = 64
        '
        'CsPanel31
        '
        Me.CsPanel31.BackColor = System.Drawing.Color.Azure
        Me.CsPanel31.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel31.Controls.Add(Me.lblTelNum)
        Me.CsPanel31.Controls.Add(Me.txtTelNum)
        Me.CsPanel31.Location = New System.Drawing.Point(595, 207)
        Me.CsPanel31.Name = "CsPanel31"
        Me.CsPanel31.Size = New System.Drawing.Size(263, 19)
        Me.CsPanel31.TabIndex = 43
        '
        'txtTelNum
        '
        Me.txtTelNum.BackColor = System.Drawing.Color.Azure
        Me.txtTelNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTelNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTelNum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTelNum.Location = New System.Drawing.Point(66, 4)
        Me.txtTelNum.MaxLength = 12
        Me.txtTelNum.Name = "txtTelNum"
        Me.txtTelNum.Size = New System.Drawing.Size(195, 12)
        Me.txtTelNum.TabIndex = 44
        '
        'CsPanel30
        '
        Me.CsPanel30.BackColor = System.Drawing.Color.Azure
        Me.CsPanel30.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel30.Controls.Add(Me.txtAddress)
        Me.CsPanel30.Location = New System.Drawing.Point(595, 115)
        Me.CsPanel30.Name = "CsPanel30"
        Me.CsPanel30.Size = New System.Drawing.Size(263, 93)
        Me.CsPanel30.TabIndex = 42
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.Azure
        Me.txtAddress.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAddress.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress.Location = New System.Drawing.Point(9, 4)
        Me.txtAddress.MaxLength = 128
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(250, 85)
        Me.txtAddress.TabIndex = 42
        '
        'CsPanel29
        '
        Me.CsPanel29.BackColor = System.Drawing.Color.Azure
        Me.CsPanel29.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel29.Controls.Add(Me.lblPostCode)
        Me.CsPanel29.Controls.Add(Me.txtPostCode2)
        Me.CsPanel29.Controls.Add(Me.txtPostCode1)
        Me.CsPanel29.Controls.Add(Me.lblPostCodeSign)
        Me.CsPanel29.Location = New System.Drawing.Point(595, 97)
        Me.CsPanel29.Name = "CsPanel29"
        Me.CsPanel29.Size = New System.Drawing.Size(263, 19)
        Me.CsPanel29.TabIndex = 37
        '
        'lblPostCode
        '
        Me.lblPostCode.AutoSize = True
        Me.lblPostCode.ForeColor = System.Drawing.Color.Black
        Me.lblPostCode.Location = New System.Drawing.Point(54, 4)
        Me.lblPostCode.Name = "lblPostCode"
        Me.lblPostCode.Size = New System.Drawing.Size(11, 12)
        Me.lblPostCode.TabIndex = 40
        Me.lblPostCode.Text = "-"
        '
        'txtPostCode2
        '
        Me.txtPostCode2.BackColor = System.Drawing.Color.Azure
        Me.txtPostCode2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPostCode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPostCode2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPostCode2.Location = New System.Drawing.Point(73, 4)
        Me.txtPostCode2.MaxLength = 4
        Me.txtPostCode2.Name = "txtPostCode2"
        Me.txtPostCode2.Size = New System.Drawing.Size(35, 12)
        Me.txtPostCode2.TabIndex = 41
        '
        'txtPostCode1
        '
        Me.txtPostCode1.BackColor = System.Drawing.Color.Azure
        Me.txtPostCode1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPostCode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPostCode1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPostCode1.Location = New System.Drawing.Point(29, 4)
        Me.txtPostCode1.MaxLength = 3
        Me.txtPostCode1.Name = "txtPostCode1"
        Me.txtPostCode1.Size = New System.Drawing.Size(24, 12)
        Me.txtPostCode1.TabIndex = 39
        '
        'lblPostCodeSign
        '
        Me.lblPostCodeSign.AutoSize = True
        Me.lblPostCodeSign.ForeColor = System.Drawing.Color.Black
        Me.lblPostCodeSign.Location = New System.Drawing.Point(6, 3)
        Me.lblPostCodeSign.Name = "lblPostCodeSign"
        Me.lblPostCodeSign.Size = New System.Drawing.Size(17, 12)
        Me.lblPostCodeSign.TabIndex = 38
        Me.lblPostCodeSign.Text = "〒"
        '
        'CsPanel28
        '
        Me.CsPanel28.BackColor = System.Drawing.Color.Azure
        Me.CsPanel28.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel28.Controls.Add(Me.txtJigyoName)
        Me.CsPanel28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel28.Location = New System.Drawing.Point(595, 79)
        Me.CsPanel28.Name = "CsPanel28"
        Me.CsPanel28.Size = New System.Drawing.Size(263, 19)
        Me.CsPanel28.TabIndex = 36
        '
        'txtJigyoName
        '
        Me.txtJigyoName.BackColor = System.Drawing.Color.Azure
        Me.txtJigyoName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtJigyoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJigyoName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtJigyoName.Location = New System.Drawing.Point(7, 4)
        Me.txtJigyoName.MaxLength = 40
        Me.txtJigyoName.Name = "txtJigyoName"
        Me.txtJigyoName.Size = New System.Drawing.Size(250, 12)
        Me.txtJigyoName.TabIndex = 36
        '
        'CsPanel27
        '
        Me.CsPanel27.BackColor = System.Drawing.Color.Azure
        Me.CsPanel27.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel27.Controls.Add(Me.txtJigyoNum)
        Me.CsPanel27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel27.Location = New System.Drawing.Point(595, 61)
        Me.CsPanel27.Name = "CsPanel27"
        Me.CsPanel27.Size = New System.Drawing.Size(263, 19)
        Me.CsPanel27.TabIndex = 35
        '
        'txtJigyoNum
        '
        Me.txtJigyoNum.BackColor = System.Drawing.Color.Azure
        Me.txtJigyoNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtJigyoNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJigyoNum.ForeColor = System.Drawing.Color.Black
        Me.txtJigyoNum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJigyoNum.Location = New System.Drawing.Point(7, 4)
        Me.txtJigyoNum.MaxLength = 10
        Me.txtJigyoNum.Name = "txtJigyoNum"
        Me.txtJigyoNum.Size = New System.Drawing.Size(98, 12)
        Me.txtJigyoNum.TabIndex = 35
        '
        'CsPanel26
        '
        Me.CsPanel26.BackColor = System.Drawing.Color.White
        Me.CsPanel26.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel26.Controls.Add(Me.lblTelAddr)
        Me.CsPanel26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel26.Location = New System.Drawing.Point(481, 207)
        Me.CsPanel26.Name = "CsPanel26"
        Me.CsPanel26.Size = New System.Drawing.Size(115, 19)
        Me.CsPanel26.TabIndex = 34
        '
        'lblTelAddr
        '
        Me.lblTelAddr.BackColor = System.Drawing.Color.White
        Me.lblTelAddr.ForeColor = System.Drawing.Color.Black
        Me.lblTelAddr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTelAddr.Location = New System.Drawing.Point(8, 2)
        Me.lblTelAddr.Name = "lblTelAddr"
        Me.lblTelAddr.Size = New System.Drawing.Size(100, 16)
        Me.lblTelAddr.TabIndex = 34
        Me.lblTelAddr.Text = "連絡先"
        Me.lblTelAddr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CsPanel25
        '
        Me.CsPanel25.BackColor = System.Drawing.Color.White
        Me.CsPanel25.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel25.Controls.Add(Me.lblAddress)
        Me.CsPanel25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel25.Location = New System.Drawing.Point(481, 97)
        Me.CsPanel25.Name = "CsPanel25"
        Me.CsPanel25.Size = New System.Drawing.Size(115, 111)
        Me.CsPanel25.TabIndex = 33
        '
        'CsPanel15
        '
        Me.CsPanel15.BackColor = System.Drawing.Color.White
        Me.CsPanel15.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel15.Controls.Add(Me.lblJigyoName)
        Me.CsPanel15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel15.Location = New System.Drawing.Point(481, 79)
        Me.CsPanel15.Name = "CsPanel15"
        Me.CsPanel15.Size = New System.Drawing.Size(115, 19)
        Me.CsPanel15.TabIndex = 32
        '
        'CsPanel13
        '
        Me.CsPanel13.BackColor = System.Drawing.Color.White
        Me.CsPanel13.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel13.Controls.Add(Me.lblJigyoNum)
        Me.CsPanel13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel13.Location = New System.Drawing.Point(481, 61)
        Me.CsPanel13.Name = "CsPanel13"
        Me.CsPanel13.Size = New System.Drawing.Size(115, 19)
        Me.CsPanel13.TabIndex = 31
        '
        'CsPanel10
        '
        Me.CsPanel10.BackColor = System.Drawing.Color.White
        Me.CsPanel10.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel10.Controls.Add(Me.lblYiryokikan)
        Me.CsPanel10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel10.Location = New System.Drawing.Point(451, 61)
        Me.CsPanel10.Name = "CsPanel10"
        Me.CsPanel10.Size = New System.Drawing.Size(31, 165)
        Me.CsPanel10.TabIndex = 30
        '
        'lblYiryokikan
        '
        Me.lblYiryokikan.BackColor = System.Drawing.Color.White
        Me.lblYiryokikan.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYiryokikan.ForeColor = System.Drawing.Color.Black
        Me.lblYiryokikan.Location = New System.Drawing.Point(3, 28)
        Me.lblYiryokikan.Name = "lblYiryokikan"
        Me.lblYiryokikan.Size = New System.Drawing.Size(25, 100)
        Me.lblYiryokikan.TabIndex = 30
        Me.lblYiryokikan.Text = "請求医療機関"
        Me.lblYiryokikan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CsPanel24
        '
        Me.CsPanel24.BackColor = System.Drawing.Color.Azure
        Me.CsPanel24.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel24.Controls.Add(Me.txtHihokenNum)
        Me.CsPanel24.ForeColor = System.Drawing.Color.Black
        Me.CsPanel24.Location = New System.Drawing.Point(134, 61)
        Me.CsPanel24.Name = "CsPanel24"
        Me.CsPanel24.Size = New System.Drawing.Size(306, 19)
        Me.CsPanel24.TabIndex = 12
        '
        'txtHihokenNum
        '
        Me.txtHihokenNum.BackColor = System.Drawing.Color.Azure
        Me.txtHihokenNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHihokenNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.txtHihokenNum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHihokenNum.Location = New System.Drawing.Point(7, 3)
        Me.txtHihokenNum.MaxLength = 10
        Me.txtHihokenNum.Name = "txtHihokenNum"
        Me.txtHihokenNum.Size = New System.Drawing.Size(106, 12)
        Me.txtHihokenNum.TabIndex = 12
        '
        'CsPanel23
        '
        Me.CsPanel23.BackColor = System.Drawing.Color.Azure
        Me.CsPanel23.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel23.Controls.Add(Me.txtNameKana)
        Me.CsPanel23.ForeColor = System.Drawing.Color.Black
        Me.CsPanel23.Location = New System.Drawing.Point(134, 79)
        Me.CsPanel23.Name = "CsPanel23"
        Me.CsPanel23.Size = New System.Drawing.Size(306, 19)
        Me.CsPanel23.TabIndex = 13
        '
        'txtNameKana
        '
        Me.txtNameKana.BackColor = System.Drawing.Color.Azure
        Me.txtNameKana.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNameKana.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNameKana.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtNameKana.Location = New System.Drawing.Point(7, 4)
        Me.txtNameKana.MaxLength = 20
        Me.txtNameKana.Name = "txtNameKana"
        Me.txtNameKana.Size = New System.Drawing.Size(200, 12)
        Me.txtNameKana.TabIndex = 13
        '
        'CsPanel16
        '
        Me.CsPanel16.BackColor = System.Drawing.Color.Azure
        Me.CsPanel16.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel16.Controls.Add(Me.txtName)
        Me.CsPanel16.ForeColor = System.Drawing.Color.Black
        Me.CsPanel16.Location = New System.Drawing.Point(134, 97)
        Me.CsPanel16.Name = "CsPanel16"
        Me.CsPanel16.Size = New System.Drawing.Size(306, 19)
        Me.CsPanel16.TabIndex = 14
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.Azure
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName.Location = New System.Drawing.Point(7, 4)
        Me.txtName.MaxLength = 20
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(200, 12)
        Me.txtName.TabIndex = 14
        '
        'CsPanel19
        '
        Me.CsPanel19.BackColor = System.Drawing.Color.Azure
        Me.CsPanel19.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel19.Controls.Add(Me.rbtGender1)
        Me.CsPanel19.Controls.Add(Me.rbtGender2)
        Me.CsPanel19.ForeColor = System.Drawing.Color.Black
        Me.CsPanel19.Location = New System.Drawing.Point(333, 115)
        Me.CsPanel19.Name = "CsPanel19"
        Me.CsPanel19.Size = New System.Drawing.Size(107, 38)
        Me.CsPanel19.TabIndex = 27
        '
        'rbtGender1
        '
        Me.rbtGender1.BackColor = System.Drawing.Color.Azure
        Me.rbtGender1.ForeColor = System.Drawing.Color.Black
        Me.rbtGender1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtGender1.Location = New System.Drawing.Point(48, 2)
        Me.rbtGender1.Name = "rbtGender1"
        Me.rbtGender1.Size = New System.Drawing.Size(50, 19)
        Me.rbtGender1.TabIndex = 28
        Me.rbtGender1.TabStop = True
        Me.rbtGender1.Text = "1.男"
        Me.rbtGender1.UseVisualStyleBackColor = False
        '
        'rbtGender2
        '
        Me.rbtGender2.BackColor = System.Drawing.Color.Azure
        Me.rbtGender2.ForeColor = System.Drawing.Color.Black
        Me.rbtGender2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtGender2.Location = New System.Drawing.Point(48, 18)
        Me.rbtGender2.Name = "rbtGender2"
        Me.rbtGender2.Size = New System.Drawing.Size(50, 19)
        Me.rbtGender2.TabIndex = 29
        Me.rbtGender2.TabStop = True
        Me.rbtGender2.Text = "2.女"
        Me.rbtGender2.UseVisualStyleBackColor = False
        '
        'CsPanel7
        '
        Me.CsPanel7.BackColor = System.Drawing.Color.White
        Me.CsPanel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CsPanel7.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel7.Controls.Add(Me.lblHokenNum)
        Me.CsPanel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel7.Location = New System.Drawing.Point(649, 32)
        Me.CsPanel7.Name = "CsPanel7"
        Me.CsPanel7.Size = New System.Drawing.Size(91, 19)
        Me.CsPanel7.TabIndex = 6
        '
        'CsPanel8
        '
        Me.CsPanel8.BackColor = System.Drawing.Color.Azure
        Me.CsPanel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CsPanel8.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel8.Controls.Add(Me.txtHokenNum)
        Me.CsPanel8.Location = New System.Drawing.Point(739, 32)
        Me.CsPanel8.Name = "CsPanel8"
        Me.CsPanel8.Size = New System.Drawing.Size(118, 19)
        Me.CsPanel8.TabIndex = 7
        '
        'txtHokenNum
        '
        Me.txtHokenNum.BackColor = System.Drawing.Color.Azure
        Me.txtHokenNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHokenNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHokenNum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHokenNum.Location = New System.Drawing.Point(8, 4)
        Me.txtHokenNum.MaxLength = 6
        Me.txtHokenNum.Name = "txtHokenNum"
        Me.txtHokenNum.Size = New System.Drawing.Size(105, 12)
        Me.txtHokenNum.TabIndex = 7
        '
        'CsPanel11
        '
        Me.CsPanel11.BackColor = System.Drawing.Color.White
        Me.CsPanel11.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel11.Controls.Add(Me.lblName)
        Me.CsPanel11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel11.Location = New System.Drawing.Point(44, 79)
        Me.CsPanel11.Name = "CsPanel11"
        Me.CsPanel11.Size = New System.Drawing.Size(91, 37)
        Me.CsPanel11.TabIndex = 10
        '
        'CsPanel9
        '
        Me.CsPanel9.BackColor = System.Drawing.Color.White
        Me.CsPanel9.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel9.Controls.Add(Me.lblBirth)
        Me.CsPanel9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel9.Location = New System.Drawing.Point(44, 115)
        Me.CsPanel9.Name = "CsPanel9"
        Me.CsPanel9.Size = New System.Drawing.Size(91, 38)
        Me.CsPanel9.TabIndex = 11
        '
        'CsPanel14
        '
        Me.CsPanel14.BackColor = System.Drawing.Color.White
        Me.CsPanel14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CsPanel14.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel14.Controls.Add(Me.lblHihokensya)
        Me.CsPanel14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel14.Location = New System.Drawing.Point(14, 61)
        Me.CsPanel14.Name = "CsPanel14"
        Me.CsPanel14.Size = New System.Drawing.Size(31, 92)
        Me.CsPanel14.TabIndex = 8
        '
        'lblHihokensya
        '
        Me.lblHihokensya.BackColor = System.Drawing.Color.White
        Me.lblHihokensya.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHihokensya.ForeColor = System.Drawing.Color.Black
        Me.lblHihokensya.Location = New System.Drawing.Point(3, 1)
        Me.lblHihokensya.Name = "lblHihokensya"
        Me.lblHihokensya.Size = New System.Drawing.Size(25, 87)
        Me.lblHihokensya.TabIndex = 8
        Me.lblHihokensya.Text = " 被保険者　"
        Me.lblHihokensya.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CsPanel18
        '
        Me.CsPanel18.BackColor = System.Drawing.Color.White
        Me.CsPanel18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CsPanel18.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel18.Controls.Add(Me.lblHihokenNum)
        Me.CsPanel18.ForeColor = System.Drawing.Color.Black
        Me.CsPanel18.Location = New System.Drawing.Point(44, 61)
        Me.CsPanel18.Name = "CsPanel18"
        Me.CsPanel18.Size = New System.Drawing.Size(91, 19)
        Me.CsPanel18.TabIndex = 9
        '
        'TabD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TabCkeck)
        Me.Controls.Add(Me.CsPanel87)
        Me.Controls.Add(Me.CsPanel86)
        Me.Controls.Add(Me.CsPanel84)
        Me.Controls.Add(Me.CsPanel83)
        Me.Controls.Add(Me.CsPanel82)
        Me.Controls.Add(Me.CsPanel80)
        Me.Controls.Add(Me.CsPanel78)
        Me.Controls.Add(Me.CsPanel76)
        Me.Controls.Add(Me.CsPanel74)
        Me.Controls.Add(Me.CsPanel72)
        Me.Controls.Add(Me.CsPanel71)
        Me.Controls.Add(Me.CsPanel70)
        Me.Controls.Add(Me.CsPanel35)
        Me.Controls.Add(Me.CsPanel66)
        Me.Controls.Add(Me.CsPanel67)
        Me.Controls.Add(Me.CsPanel68)
        Me.Controls.Add(Me.CsPanel63)
        Me.Controls.Add(Me.CsPanel64)
        Me.Controls.Add(Me.CsPanel65)
        Me.Controls.Add(Me.CsPanel62)
        Me.Controls.Add(Me.CsPanel57)
        Me.Controls.Add(Me.CsPanel61)
        Me.Controls.Add(Me.CsPanel58)
        Me.Controls.Add(Me.CsPanel60)
        Me.Controls.Add(Me.CsPanel59)
        Me.Controls.Add(Me.CsPanel56)
        Me.Controls.Add(Me.CsPanel55)
        Me.Controls.Add(Me.CsPanel53)
        Me.Controls.Add(Me.CsPanel52)
        Me.Controls.Add(Me.CsPanel51)
        Me.Controls.Add(Me.CsPanel50)
        Me.Controls.Add(Me.CsPanel49)
        Me.Controls.Add(Me.CsPanel48)
        Me.Controls.Add(Me.CsPanel47)
        Me.Controls.Add(Me.CsPanel46)
        Me.Controls.Add(Me.CsPanel36)
        Me.Controls.Add(Me.CsPanel45)
        Me.Controls.Add(Me.CsPanel43)
        Me.Controls.Add(Me.CsPanel69)
        Me.Controls.Add(Me.CsPanel39)
        Me.Controls.Add(Me.CsPanel33)
        Me.Controls.Add(Me.CsPanel38)
        Me.Controls.Add(Me.CsPanel37)
        Me.Controls.Add(Me.CsPanel34)
        Me.Controls.Add(Me.CsPanel32)
        Me.Controls.Add(Me.CsPanel21)
        Me.Controls.Add(Me.CsPanel2)
        Me.Controls.Add(Me.CsPanel20)
        Me.Controls.Add(Me.CsPanel1)
        Me.Controls.Add(Me.CsPanel3)
        Me.Controls.Add(Me.CsPanel44)
        Me.Controls.Add(Me.CsPanel40)
        Me.Controls.Add(Me.CsPanel103)
        Me.Controls.Add(Me.CsPanel92)
        Me.Controls.Add(Me.CsPanel17)
        Me.Controls.Add(Me.CsPanel41)
        Me.Controls.Add(Me.CsPanel31)
        Me.Controls.Add(Me.CsPanel30)
        Me.Controls.Add(Me.CsPanel29)
        Me.Controls.Add(Me.CsPanel28)
        Me.Controls.Add(Me.CsPanel27)
        Me.Controls.Add(Me.CsPanel26)
        Me.Controls.Add(Me.CsPanel25)
        Me.Controls.Add(Me.CsPanel15)
        Me.Controls.Add(Me.CsPanel13)
        Me.Controls.Add(Me.CsPanel10)
        Me.Controls.Add(Me.CsPanel24)
        Me.Controls.Add(Me.CsPanel23)
        Me.Controls.Add(Me.CsPanel16)
        Me.Controls.Add(Me.CsPanel19)
        Me.Controls.Add(Me.CsPanel7)
        Me.Controls.Add(Me.CsPanel8)
        Me.Controls.Add(Me.CsPanel11)
        Me.Controls.Add(Me.CsPanel9)
        Me.Controls.Add(Me.CsPanel14)
        Me.Controls.Add(Me.CsPanel18)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "TabD"
        Me.Size = New System.Drawing.Size(888, 738)
        Me.CsPanel87.ResumeLayout(False)
        Me.CsPanel87.PerformLayout()
        Me.CsPanel86.ResumeLayout(False)
        Me.CsPanel86.PerformLayout()
        Me.CsPanel84.ResumeLayout(False)
        Me.CsPanel84.PerformLayout()
        Me.CsPanel83.ResumeLayout(False)
        Me.CsPanel83.PerformLayout()
        Me.CsPanel82.ResumeLayout(False)
        Me.CsPanel82.PerformLayout()
        Me.CsPanel80.ResumeLayout(False)
        Me.CsPanel80.PerformLayout()
        Me.CsPanel78.ResumeLayout(False)
        Me.CsPanel78.PerformLayout()
        Me.CsPanel76.ResumeLayout(False)
        Me.CsPanel76.PerformLayout()
        Me.CsPanel74.ResumeLayout(False)
        Me.CsPanel74.PerformLayout()
        Me.CsPanel72.ResumeLayout(False)
        Me.CsPanel72.PerformLayout()
        Me.CsPanel71.ResumeLayout(False)
        Me.CsPanel70.ResumeLayout(False)
        Me.CsPanel35.ResumeLayout(False)
        Me.CsPanel66.ResumeLayout(False)
        Me.CsPanel66.PerformLayout()
        Me.CsPanel67.ResumeLayout(False)
        Me.CsPanel68.ResumeLayout(False)
        Me.CsPanel63.ResumeLayout(False)
        Me.CsPanel63.PerformLayout()
        Me.CsPanel64.ResumeLayout(False)
        Me.CsPanel65.ResumeLayout(False)
        Me.CsPanel62.ResumeLayout(False)
        Me.CsPanel62.PerformLayout()
        Me.CsPanel57.ResumeLayout(False)
        Me.CsPanel57.PerformLayout()
        Me.CsPanel61.ResumeLayout(False)
        Me.CsPanel58.ResumeLayout(False)
        Me.CsPanel60.ResumeLayout(False)
        Me.CsPanel59.ResumeLayout(False)
        Me.CsPanel56.ResumeLayout(False)
        Me.CsPanel55.ResumeLayout(False)
        Me.CsPanel55.PerformLayout()
        Me.CsPanel53.ResumeLayout(False)
        Me.CsPanel52.ResumeLayout(False)
        Me.CsPanel52.PerformLayout()
        Me.CsPanel51.ResumeLayout(False)
        Me.CsPanel50.ResumeLayout(False)
        Me.CsPanel49.ResumeLayout(False)
        Me.CsPanel48.ResumeLayout(False)
        Me.CsPanel47.ResumeLayout(False)
        Me.CsPanel46.ResumeLayout(False)
        Me.CsPanel36.ResumeLayout(False)
        Me.CsPanel45.ResumeLayout(False)
        Me.CsPanel43.ResumeLayout(False)
        Me.CsPanel43.PerformLayout()
        Me.CsPanel69.ResumeLayout(False)
        Me.CsPanel39.ResumeLayout(False)
        Me.CsPanel33.ResumeLayout(False)
        Me.CsPanel38.ResumeLayout(False)
        Me.CsPanel37.ResumeLayout(False)
        Me.CsPanel34.ResumeLayout(False)
        Me.CsPanel34.PerformLayout()
        Me.CsPanel32.ResumeLayout(False)
        Me.CsPanel21.ResumeLayout(False)
        Me.CsPanel2.ResumeLayout(False)
        Me.CsPanel2.PerformLayout()
        Me.CsPanel20.ResumeLayout(False)
        Me.CsPanel1.ResumeLayout(False)
        Me.CsPanel3.ResumeLayout(False)
        Me.CsPanel44.ResumeLayout(False)
        Me.CsPanel40.ResumeLayout(False)
        Me.CsPanel40.PerformLayout()
        Me.CsPanel103.ResumeLayout(False)
        Me.CsPanel103.PerformLayout()
        Me.CsPanel92.ResumeLayout(False)
        Me.CsPanel92.PerformLayout()
        Me.CsPanel17.ResumeLayout(False)
        Me.CsPanel17.PerformLayout()
        Me.CsPanel89.ResumeLayout(False)
        Me.CsPanel89.PerformLayout()
        Me.CsPanel90.ResumeLayout(False)
        Me.CsPanel90.PerformLayout()
        Me.CsPanel41.ResumeLayout(False)
        Me.CsPanel31.ResumeLayout(False)
        Me.CsPanel31.PerformLayout()
        Me.CsPanel30.ResumeLayout(False)
        Me.CsPanel30.PerformLayout()
        Me.CsPanel29.ResumeLayout(False)
        Me.CsPanel29.PerformLayout()
        Me.CsPanel28.ResumeLayout(False)
        Me.CsPanel28.PerformLayout()
        Me.CsPanel27.ResumeLayout(False)
        Me.CsPanel27.PerformLayout()
        Me.CsPanel26.ResumeLayout(False)
        Me.CsPanel25.ResumeLayout(False)
        Me.CsPanel15.ResumeLayout(False)
        Me.CsPanel13.ResumeLayout(False)
        Me.CsPanel10.ResumeLayout(False)
        Me.CsPanel24.ResumeLayout(False)
        Me.CsPanel24.PerformLayout()
        Me.CsPanel23.ResumeLayout(False)
        Me.CsPanel23.PerformLayout()
        Me.CsPanel16.ResumeLayout(False)
        Me.CsPanel16.PerformLayout()
        Me.CsPanel19.ResumeLayout(False)
        Me.CsPanel7.ResumeLayout(False)
        Me.CsPanel8.ResumeLayout(False)
        Me.CsPanel8.PerformLayout()
        Me.CsPanel11.ResumeLayout(False)
        Me.CsPanel9.ResumeLayout(False)
        Me.CsPanel14.ResumeLayout(False)
        Me.CsPanel18.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
