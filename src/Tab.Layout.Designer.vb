Partial Public Class Tab
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3a As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4a As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6a As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblSex = New System.Windows.Forms.Label()
        Me.dgvKyuhu = New NJA01.CsDataGridView()
        Me.Service = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Count = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KohiCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KohiUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Summary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabCkeck = New System.Windows.Forms.TextBox()
        Me.TabToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.CsPanel56 = New NJA01.CsPanel()
        Me.lblKohiSeikyu = New System.Windows.Forms.Label()
        Me.LblToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblKohiHutan = New System.Windows.Forms.Label()
        Me.lblHutan = New System.Windows.Forms.Label()
        Me.lblSekyu = New System.Windows.Forms.Label()
        Me.lblHoken = New System.Windows.Forms.Label()
        Me.lblUnitApiece = New System.Windows.Forms.Label()
        Me.lblKohuUnit = New System.Windows.Forms.Label()
        Me.lblKohi = New System.Windows.Forms.Label()
        Me.lblKyuhuUnit = New System.Windows.Forms.Label()
        Me.lblTaisyogaiUnit = New System.Windows.Forms.Label()
        Me.lblTaisyoUnit = New System.Windows.Forms.Label()
        Me.lblServiceUnit = New System.Windows.Forms.Label()
        Me.lblServiceDays = New System.Windows.Forms.Label()
        Me.lblServiceName = New System.Windows.Forms.Label()
        Me.lblServiceCode = New System.Windows.Forms.Label()
        Me.lblYear1 = New System.Windows.Forms.Label()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.lblEnd = New System.Windows.Forms.Label()
        Me.lblEndReason = New System.Windows.Forms.Label()
        Me.lblStart = New System.Windows.Forms.Label()
        Me.lblMakeJigyoName = New System.Windows.Forms.Label()
        Me.lblMakeJigyoNum = New System.Windows.Forms.Label()
        Me.lblMake = New System.Windows.Forms.Label()
        Me.lblTel = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lblJigyoName = New System.Windows.Forms.Label()
        Me.lblJigyoNum = New System.Windows.Forms.Label()
        Me.lblHokenNum = New System.Windows.Forms.Label()
        Me.lblJukyuNum = New System.Windows.Forms.Label()
        Me.lblHutanNum = New System.Windows.Forms.Label()
        Me.lblnintei = New System.Windows.Forms.Label()
        Me.lblKaigodo = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblBirth = New System.Windows.Forms.Label()
        Me.lblHihokenNum = New System.Windows.Forms.Label()
        Me.CsPanel83 = New NJA01.CsPanel()
        Me.CsPanel58 = New NJA01.CsPanel()
        Me.txtKohiHutan = New System.Windows.Forms.TextBox()
        Me.CsPanel59 = New NJA01.CsPanel()
        Me.txtKohiSeikyu = New System.Windows.Forms.TextBox()
        Me.CsPanel60 = New NJA01.CsPanel()
        Me.txtHutan = New System.Windows.Forms.TextBox()
        Me.CsPanel64 = New NJA01.CsPanel()
        Me.txtKyuhuUnit = New System.Windows.Forms.TextBox()
        Me.CsPanel67 = New NJA01.CsPanel()
        Me.txtTaisyoUnit = New System.Windows.Forms.TextBox()
        Me.cboChusiRiyu = New NJA01.CsComboBox()
        Me.CsPanel68 = New NJA01.CsPanel()
        Me.txtServiceDays = New System.Windows.Forms.TextBox()
        Me.lblday7 = New System.Windows.Forms.Label()
        Me.CsPanel66 = New NJA01.CsPanel()
        Me.txtServiceUnit = New System.Windows.Forms.TextBox()
        Me.CsPanel65 = New NJA01.CsPanel()
        Me.txtTaisyogaiUnit = New System.Windows.Forms.TextBox()
        Me.CsPanel87 = New NJA01.CsPanel()
        Me.CsPanel81 = New NJA01.CsPanel()
        Me.CsPanel86 = New NJA01.CsPanel()
        Me.CsPanel63 = New NJA01.CsPanel()
        Me.txtKohuUnit = New System.Windows.Forms.TextBox()
        Me.CsPanel80 = New NJA01.CsPanel()
        Me.lblKyufuRitu = New System.Windows.Forms.Label()
        Me.CsPanel82 = New NJA01.CsPanel()
        Me.CsPanel62 = New NJA01.CsPanel()
        Me.lblYentani = New System.Windows.Forms.Label()
        Me.txtUnitApiece = New System.Windows.Forms.TextBox()
        Me.CsPanel79 = New NJA01.CsPanel()
        Me.txtHokenPer = New System.Windows.Forms.TextBox()
        Me.CsPanel57 = New NJA01.CsPanel()
        Me.CsPanel61 = New NJA01.CsPanel()
        Me.txtSekyu = New System.Windows.Forms.TextBox()
        Me.CsPanel78 = New NJA01.CsPanel()
        Me.txtKohiPer = New System.Windows.Forms.TextBox()
        Me.CsPanel55 = New NJA01.CsPanel()
        Me.CsPanel54 = New NJA01.CsPanel()
        Me.CsPanel77 = New NJA01.CsPanel()
        Me.CsPanel53 = New NJA01.CsPanel()
        Me.CsPanel52 = New NJA01.CsPanel()
        Me.CsPanel76 = New NJA01.CsPanel()
        Me.CsPanel51 = New NJA01.CsPanel()
        Me.CsPanel50 = New NJA01.CsPanel()
        Me.CsPanel75 = New NJA01.CsPanel()
        Me.txtServiceName = New System.Windows.Forms.TextBox()
        Me.CsPanel49 = New NJA01.CsPanel()
        Me.CsPanel74 = New NJA01.CsPanel()
        Me.txtServiceCode = New System.Windows.Forms.TextBox()
        Me.CsPanel48 = New NJA01.CsPanel()
        Me.CsPanel47 = New NJA01.CsPanel()
        Me.CsPanel46 = New NJA01.CsPanel()
        Me.CsPanel45 = New NJA01.CsPanel()
        Me.lblSeikyusum = New System.Windows.Forms.Label()
        Me.CsPanel44 = New NJA01.CsPanel()
        Me.lblMeisai = New System.Windows.Forms.Label()
        Me.CsPanel40 = New NJA01.CsPanel()
        Me.txtEndDay = New System.Windows.Forms.TextBox()
        Me.txtEndMonth = New System.Windows.Forms.TextBox()
        Me.txtEndYear = New System.Windows.Forms.TextBox()
        Me.lblYear6 = New System.Windows.Forms.Label()
        Me.lblDay6 = New System.Windows.Forms.Label()
        Me.lblMonth6 = New System.Windows.Forms.Label()
        Me.CsPanel85 = New NJA01.CsPanel()
        Me.CsPanel107 = New NJA01.CsPanel()
        Me.CsPanel108 = New NJA01.CsPanel()
        Me.CsPanel103 = New NJA01.CsPanel()
        Me.txtStrDay = New System.Windows.Forms.TextBox()
        Me.lblMonth5 = New System.Windows.Forms.Label()
        Me.txtStrYear = New System.Windows.Forms.TextBox()
        Me.txtStrMonth = New System.Windows.Forms.TextBox()
        Me.lblYear5 = New System.Windows.Forms.Label()
        Me.lblDay5 = New System.Windows.Forms.Label()
        Me.CsPanel104 = New NJA01.CsPanel()
        Me.CsPanel105 = New NJA01.CsPanel()
        Me.CsPanel106 = New NJA01.CsPanel()
        Me.CsPanel99 = New NJA01.CsPanel()
        Me.txtNinteiEndMonth = New System.Windows.Forms.TextBox()
        Me.lblDay4 = New System.Windows.Forms.Label()
        Me.lblMonth4 = New System.Windows.Forms.Label()
        Me.txtNinteiEndYear = New System.Windows.Forms.TextBox()
        Me.lblyear4 = New System.Windows.Forms.Label()
        Me.txtNinteiEndDay = New System.Windows.Forms.TextBox()
        Me.CsPanel100 = New NJA01.CsPanel()
        Me.CsPanel101 = New NJA01.CsPanel()
        Me.CsPanel102 = New NJA01.CsPanel()
        Me.cpTeikyuYm = New NJA01.CsPanel()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.txtMonth = New System.Windows.Forms.TextBox()
        Me.cpYear1 = New NJA01.CsPanel()
        Me.cpMonth1 = New NJA01.CsPanel()
        Me.CsPanel21 = New NJA01.CsPanel()
        Me.txtNinteiStrMonth = New System.Windows.Forms.TextBox()
        Me.lblDay3 = New System.Windows.Forms.Label()
        Me.txtNinteiStrDay = New System.Windows.Forms.TextBox()
        Me.lblYear3 = New System.Windows.Forms.Label()
        Me.lblMonth3 = New System.Windows.Forms.Label()
        Me.txtNinteiStrYear = New System.Windows.Forms.TextBox()
        Me.CsPanel95 = New NJA01.CsPanel()
        Me.CsPanel93 = New NJA01.CsPanel()
        Me.CsPanel94 = New NJA01.CsPanel()
        Me.CsPanel17 = New NJA01.CsPanel()
        Me.txtBirthDay = New System.Windows.Forms.TextBox()
        Me.txtBirthMonth = New System.Windows.Forms.TextBox()
        Me.lblMonth2 = New System.Windows.Forms.Label()
        Me.lblDay2 = New System.Windows.Forms.Label()
        Me.txtBirthYear = New System.Windows.Forms.TextBox()
        Me.lblYear2 = New System.Windows.Forms.Label()
        Me.CsPanel89 = New NJA01.CsPanel()
        Me.CsPanel91 = New NJA01.CsPanel()
        Me.CsPanel90 = New NJA01.CsPanel()
        Me.CsPanel41 = New NJA01.CsPanel()
        Me.CsPanel39 = New NJA01.CsPanel()
        Me.CsPanel38 = New NJA01.CsPanel()
        Me.CsPanel36 = New NJA01.CsPanel()
        Me.txtMakeJigyoName = New System.Windows.Forms.TextBox()
        Me.CsPanel37 = New NJA01.CsPanel()
        Me.CsPanel35 = New NJA01.CsPanel()
        Me.txtMakeJigyoNum = New System.Windows.Forms.TextBox()
        Me.CsPanel34 = New NJA01.CsPanel()
        Me.CsPanel33 = New NJA01.CsPanel()
        Me.cboServicePlan = New NJA01.CsComboBox()
        Me.CsPanel32 = New NJA01.CsPanel()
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
        Me.lblTelNum = New System.Windows.Forms.Label()
        Me.CsPanel25 = New NJA01.CsPanel()
        Me.CsPanel15 = New NJA01.CsPanel()
        Me.CsPanel13 = New NJA01.CsPanel()
        Me.CsPanel10 = New NJA01.CsPanel()
        Me.lblSeikyuJH = New System.Windows.Forms.Label()
        Me.CsPanel24 = New NJA01.CsPanel()
        Me.txtHihokenNum = New System.Windows.Forms.TextBox()
        Me.CsPanel23 = New NJA01.CsPanel()
        Me.txtNameKana = New System.Windows.Forms.TextBox()
        Me.CsPanel16 = New NJA01.CsPanel()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.CsPanel19 = New NJA01.CsPanel()
        Me.rbtGender1 = New System.Windows.Forms.RadioButton()
        Me.rbtGender2 = New System.Windows.Forms.RadioButton()
        Me.CsPanel20 = New NJA01.CsPanel()
        Me.rbtKaigodo6 = New System.Windows.Forms.RadioButton()
        Me.lblYkaigo = New System.Windows.Forms.Label()
        Me.rbtKaigodo3 = New System.Windows.Forms.RadioButton()
        Me.rbtKaigodo7 = New System.Windows.Forms.RadioButton()
        Me.rbtKaigodo4 = New System.Windows.Forms.RadioButton()
        Me.rbtKaigodo5 = New System.Windows.Forms.RadioButton()
        Me.rbtKaigodo2 = New System.Windows.Forms.RadioButton()
        Me.rbtKaigodo1 = New System.Windows.Forms.RadioButton()
        Me.lblYsien = New System.Windows.Forms.Label()
        Me.CsPanel7 = New NJA01.CsPanel()
        Me.CsPanel8 = New NJA01.CsPanel()
        Me.txtHokenNum = New System.Windows.Forms.TextBox()
        Me.CsPanel5 = New NJA01.CsPanel()
        Me.CsPanel4 = New NJA01.CsPanel()
        Me.cpJyukyuNum = New NJA01.CsPanel()
        Me.txtJukyuNum = New System.Windows.Forms.TextBox()
        Me.CsPanel3 = New NJA01.CsPanel()
        Me.cpKohihutNum = New NJA01.CsPanel()
        Me.txtHutanNum = New System.Windows.Forms.TextBox()
        Me.CsPanel12 = New NJA01.CsPanel()
        Me.CsPanel11 = New NJA01.CsPanel()
        Me.CsPanel9 = New NJA01.CsPanel()
        Me.CsPanel14 = New NJA01.CsPanel()
        Me.lblHihoken = New System.Windows.Forms.Label()
        Me.CsPanel18 = New NJA01.CsPanel()
        Me.CsPanel43 = New NJA01.CsPanel()
        CType(Me.dgvKyuhu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CsPanel56.SuspendLayout()
        Me.CsPanel58.SuspendLayout()
        Me.CsPanel59.SuspendLayout()
        Me.CsPanel60.SuspendLayout()
        Me.CsPanel64.SuspendLayout()
        Me.CsPanel67.SuspendLayout()
        Me.CsPanel68.SuspendLayout()
        Me.CsPanel66.SuspendLayout()
        Me.CsPanel65.SuspendLayout()
        Me.CsPanel63.SuspendLayout()
        Me.CsPanel80.SuspendLayout()
        Me.CsPanel62.SuspendLayout()
        Me.CsPanel79.SuspendLayout()
        Me.CsPanel57.SuspendLayout()
        Me.CsPanel61.SuspendLayout()
        Me.CsPanel78.SuspendLayout()
        Me.CsPanel55.SuspendLayout()
        Me.CsPanel54.SuspendLayout()
        Me.CsPanel77.SuspendLayout()
        Me.CsPanel53.SuspendLayout()
        Me.CsPanel52.SuspendLayout()
        Me.CsPanel76.SuspendLayout()
        Me.CsPanel51.SuspendLayout()
        Me.CsPanel50.SuspendLayout()
        Me.CsPanel75.SuspendLayout()
        Me.CsPanel49.SuspendLayout()
        Me.CsPanel74.SuspendLayout()
        Me.CsPanel48.SuspendLayout()
        Me.CsPanel47.SuspendLayout()
        Me.CsPanel46.SuspendLayout()
        Me.CsPanel45.SuspendLayout()
        Me.CsPanel44.SuspendLayout()
        Me.CsPanel40.SuspendLayout()
        Me.CsPanel103.SuspendLayout()
        Me.CsPanel99.SuspendLayout()
        Me.cpTeikyuYm.SuspendLayout()
        Me.CsPanel21.SuspendLayout()
        Me.CsPanel17.SuspendLayout()
        Me.CsPanel89.SuspendLayout()
        Me.CsPanel91.SuspendLayout()
        Me.CsPanel90.SuspendLayout()
        Me.CsPanel41.SuspendLayout()
        Me.CsPanel39.SuspendLayout()
        Me.CsPanel38.SuspendLayout()
        Me.CsPanel36.SuspendLayout()
        Me.CsPanel37.SuspendLayout()
        Me.CsPanel35.SuspendLayout()
        Me.CsPanel34.SuspendLayout()
        Me.CsPanel33.SuspendLayout()
        Me.CsPanel32.SuspendLayout()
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
        Me.CsPanel20.SuspendLayout()
        Me.CsPanel7.SuspendLayout()
        Me.CsPanel8.SuspendLayout()
        Me.CsPanel5.SuspendLayout()
        Me.CsPanel4.SuspendLayout()
        Me.cpJyukyuNum.SuspendLayout()
        Me.CsPanel3.SuspendLayout()
        Me.cpKohihutNum.SuspendLayout()
        Me.CsPanel12.SuspendLayout()
        Me.CsPanel11.SuspendLayout()
        Me.CsPanel9.SuspendLayout()
        Me.CsPanel14.SuspendLayout()
        Me.CsPanel18.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSex
        '
        Me.lblSex.BackColor = System.Drawing.Color.White
        Me.lblSex.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblSex.ForeColor = System.Drawing.Color.Navy
        Me.lblSex.Location = New System.Drawing.Point(343, 119)
        Me.lblSex.Name = "lblSex"
        Me.lblSex.Size = New System.Drawing.Size(33, 30)
        Me.lblSex.TabIndex = 31
        Me.lblSex.Text = "性別"
        Me.lblSex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvKyuhu
        '
        Me.dgvKyuhu.AllowUserToAddRows = False
        Me.dgvKyuhu.AllowUserToResizeColumns = False
        Me.dgvKyuhu.AllowUserToResizeRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Azure
        Me.dgvKyuhu.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvKyuhu.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvKyuhu.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvKyuhu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvKyuhu.ColumnHeadersVisible = False
        Me.dgvKyuhu.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Service, Me.ServiceCode, Me.UnitNum, Me.Count, Me.ServiceUnit, Me.KohiCount, Me.KohiUnit, Me.Summary})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.Format = """#,##0"" "
        DataGridViewCellStyle6.NullValue = Nothing
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvKyuhu.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvKyuhu.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvKyuhu.EnableHeadersVisualStyles = False
        Me.dgvKyuhu.GridColor = System.Drawing.Color.Gray
        Me.dgvKyuhu.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.dgvKyuhu.Location = New System.Drawing.Point(44, 337)
        Me.dgvKyuhu.Name = "dgvKyuhu"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvKyuhu.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvKyuhu.RowHeadersVisible = False
        Me.dgvKyuhu.RowTemplate.Height = 21
        Me.dgvKyuhu.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvKyuhu.Size = New System.Drawing.Size(834, 253)
        Me.dgvKyuhu.TabIndex = 102
        '
        'Service
        '
        DataGridViewCellStyle3a.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Service.DefaultCellStyle = DataGridViewCellStyle3a
        Me.Service.HeaderText = " サービス内容"
        Me.Service.MaxInputLength = 64
        Me.Service.Name = "Service"
        Me.Service.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Service.Width = 390
        '
        'ServiceCode
        '
        DataGridViewCellStyle4a.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.ServiceCode.DefaultCellStyle = DataGridViewCellStyle4a
        Me.ServiceCode.HeaderText = "サービスコード"
        Me.ServiceCode.MaxInputLength = 6
        Me.ServiceCode.Name = "ServiceCode"
        Me.ServiceCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ServiceCode.Width = 58
        '
        'UnitNum
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.UnitNum.DefaultCellStyle = DataGridViewCellStyle5
        Me.UnitNum.HeaderText = "単位数"
        Me.UnitNum.MaxInputLength = 4
        Me.UnitNum.Name = "UnitNum"
        Me.UnitNum.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.UnitNum.Width = 48
        '
        'Count
        '
        DataGridViewCellStyle6a.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        DataGridViewCellStyle6a.Format = "N2"
        DataGridViewCellStyle6a.NullValue = Nothing
        Me.Count.DefaultCellStyle = DataGridViewCellStyle6a
        Me.Count.HeaderText = "回数"
        Me.Count.MaxInputLength = 2
        Me.Count.Name = "Count"
        Me.Count.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Count.Width = 23
        '
        'ServiceUnit
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        DataGridViewCellStyle7.Format = "N0"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.ServiceUnit.DefaultCellStyle = DataGridViewCellStyle7
        Me.ServiceUnit.HeaderText = "サービス単位数"
        Me.ServiceUnit.MaxInputLength = 6
        Me.ServiceUnit.Name = "ServiceUnit"
        Me.ServiceUnit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ServiceUnit.Width = 59
        '
        'KohiCount
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.KohiCount.DefaultCellStyle = DataGridViewCellStyle8
        Me.KohiCount.HeaderText = "公費分回数"
        Me.KohiCount.MaxInputLength = 2
        Me.KohiCount.Name = "KohiCount"
        Me.KohiCount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.KohiCount.Width = 47
        '
        'KohiUnit
        '
        DataGridViewCellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        DataGridViewCellStyle10.Format = "N0"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.KohiUnit.DefaultCellStyle = DataGridViewCellStyle10
        Me.KohiUnit.HeaderText = "公費対象単位数"
        Me.KohiUnit.MaxInputLength = 6
        Me.KohiUnit.Name = "KohiUnit"
        Me.KohiUnit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.KohiUnit.Width = 59
        '
        'Summary
        '
        DataGridViewCellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Summary.DefaultCellStyle = DataGridViewCellStyle11
        Me.Summary.HeaderText = "摘要"
        Me.Summary.MaxInputLength = 20
        Me.Summary.Name = "Summary"
        Me.Summary.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Summary.Width = 129
        '
        'TabCkeck
        '
        Me.TabCkeck.BackColor = System.Drawing.SystemColors.Control
        Me.TabCkeck.Location = New System.Drawing.Point(242, 13)
        Me.TabCkeck.Name = "TabCkeck"
        Me.TabCkeck.Size = New System.Drawing.Size(108, 19)
        Me.TabCkeck.TabIndex = 138
        Me.TabCkeck.Visible = False
        '
        'TabToolTip
        '
        Me.TabToolTip.AutomaticDelay = 1000
        Me.TabToolTip.AutoPopDelay = 10000
        Me.TabToolTip.InitialDelay = 500
        Me.TabToolTip.ReshowDelay = 100
        '
        'CsPanel56
        '
        Me.CsPanel56.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel56.Controls.Add(Me.lblKohiSeikyu)
        Me.CsPanel56.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel56.Location = New System.Drawing.Point(43, 777)
        Me.CsPanel56.Name = "CsPanel56"
        Me.CsPanel56.Size = New System.Drawing.Size(180, 19)
        Me.CsPanel56.TabIndex = 125
        Me.TabToolTip.SetToolTip(Me.CsPanel56, "公費分本人負担から以下を差し引いた残りの額を、入力してください。公費分単位数×単位数単価×（公費給付率－保険給付率）。なお、小数" &
                "点以下は切り捨てる。")
        '
        'lblKohiSeikyu
        '
        Me.lblKohiSeikyu.BackColor = System.Drawing.Color.White
        Me.lblKohiSeikyu.ForeColor = System.Drawing.Color.Black
        Me.lblKohiSeikyu.Location = New System.Drawing.Point(2, 3)
        Me.lblKohiSeikyu.Name = "lblKohiSeikyu"
        Me.lblKohiSeikyu.Size = New System.Drawing.Size(153, 15)
        Me.lblKohiSeikyu.TabIndex = 125
        Me.lblKohiSeikyu.Text = "⑫公費請求額"
        Me.lblKohiSeikyu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblKohiSeikyu, "以下の計算式で求めた額を入力してください。なお、小数点以下は切り捨てます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[公費分単位" &
                "数×単位数単価×（公費給付率－保険給付率）]－公費分本人負担")
        '
        'LblToolTip
        '
        Me.LblToolTip.AutomaticDelay = 3000
        Me.LblToolTip.AutoPopDelay = 30000
        Me.LblToolTip.InitialDelay = 500
        Me.LblToolTip.ReshowDelay = 100
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(45, 308)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(391, 30)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "サービス内容"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.Label1, "請求対象サービスの内容を識別するための名称として介護給付費単位数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "サービスコード表のサービスコード内容略称を入" &
                "力してください。")
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(435, 308)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 30)
        Me.Label2.TabIndex = 139
        Me.Label2.Text = "サービス" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "コード"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.Label2, "請求対象サービスに対応するサービスコード（６桁）を介護給付費単位数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "サービスコード表で確認して入力してください。")
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(493, 308)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 30)
        Me.Label3.TabIndex = 140
        Me.Label3.Text = "単位" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "数"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.Label3, "請求対象サービスに対応する１回（１日）あたりの介護給付費の単位数を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "介護給付費単位数サービスコード表で確認してを入力してください。")
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(541, 308)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 30)
        Me.Label4.TabIndex = 141
        Me.Label4.Text = "回" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "数"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.Label4, "サービスの提供回数、または提供日数を入力してください。")
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(564, 308)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 30)
        Me.Label5.TabIndex = 142
        Me.Label5.Text = "サービス" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "単位数"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.Label5, "単位数に回数・日数を乗じて算出した単位数を入力してください。")
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(623, 308)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 30)
        Me.Label6.TabIndex = 143
        Me.Label6.Text = "公費分" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "回数"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.Label6, "回数・日数のうち、公費負担の対象となる回数・日数を入力してください。")
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(670, 308)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 30)
        Me.Label7.TabIndex = 144
        Me.Label7.Text = "公費対象" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "単位数"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.Label7, "単位数に公費分回数等を乗じて算出した単位数を入力してください。")
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(729, 308)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 30)
        Me.Label8.TabIndex = 145
        Me.Label8.Text = "摘要"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.Label8, "サービス内容に応じて所定の内容を入力してください。")
        '
        'lblKohiHutan
        '
        Me.lblKohiHutan.BackColor = System.Drawing.Color.White
        Me.lblKohiHutan.ForeColor = System.Drawing.Color.Black
        Me.lblKohiHutan.Location = New System.Drawing.Point(2, 3)
        Me.lblKohiHutan.Name = "lblKohiHutan"
        Me.lblKohiHutan.Size = New System.Drawing.Size(153, 15)
        Me.lblKohiHutan.TabIndex = 127
        Me.lblKohiHutan.Text = "⑬公費分本人負担"
        Me.lblKohiHutan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblKohiHutan, "介護扶助等において、本人支払額がある場合に、その額を入力してください。")
        '
        'lblHutan
        '
        Me.lblHutan.BackColor = System.Drawing.Color.White
        Me.lblHutan.ForeColor = System.Drawing.Color.Black
        Me.lblHutan.Location = New System.Drawing.Point(2, 3)
        Me.lblHutan.Name = "lblHutan"
        Me.lblHutan.Size = New System.Drawing.Size(153, 15)
        Me.lblHutan.TabIndex = 123
        Me.lblHutan.Text = "⑪利用者負担額"
        Me.lblHutan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblHutan, "給付単位数に単位数単価を乗じた結果（小数点以下切り捨て）から保険請求" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "額、公費請求額、公費分本人負担を差し引い" &
                "た残りの額を入力してください。")
        '
        'lblSekyu
        '
        Me.lblSekyu.BackColor = System.Drawing.Color.White
        Me.lblSekyu.ForeColor = System.Drawing.Color.Black
        Me.lblSekyu.Location = New System.Drawing.Point(2, 3)
        Me.lblSekyu.Name = "lblSekyu"
        Me.lblSekyu.Size = New System.Drawing.Size(153, 15)
        Me.lblSekyu.TabIndex = 121
        Me.lblSekyu.Text = "⑩保険請求額"
        Me.lblSekyu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblSekyu, "給付単位数に単位数単価を乗じた結果（小数点以下切り捨て）に、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "保険の給付率を乗じた結果の金額（" &
                "小数点以下切り捨て）を入力してください。")
        '
        'lblHoken
        '
        Me.lblHoken.AutoSize = True
        Me.lblHoken.ForeColor = System.Drawing.Color.Black
        Me.lblHoken.Location = New System.Drawing.Point(12, 3)
        Me.lblHoken.Name = "lblHoken"
        Me.lblHoken.Size = New System.Drawing.Size(29, 12)
        Me.lblHoken.TabIndex = 131
        Me.lblHoken.Text = "保険"
        Me.LblToolTip.SetToolTip(Me.lblHoken, "被保険者証等を参考にして、介護給付費の基準額に対し" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "保険給付を行う率を百分率で入力してください。")
        '
        'lblUnitApiece
        '
        Me.lblUnitApiece.BackColor = System.Drawing.Color.White
        Me.lblUnitApiece.ForeColor = System.Drawing.Color.Black
        Me.lblUnitApiece.Location = New System.Drawing.Point(2, 3)
        Me.lblUnitApiece.Name = "lblUnitApiece"
        Me.lblUnitApiece.Size = New System.Drawing.Size(153, 15)
        Me.lblUnitApiece.TabIndex = 119
        Me.lblUnitApiece.Text = "⑨単位数単価"
        Me.lblUnitApiece.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblUnitApiece, "事業所所在地における当該サービス種類の単位数あたり単価を入力してください。")
        '
        'lblKohuUnit
        '
        Me.lblKohuUnit.BackColor = System.Drawing.Color.White
        Me.lblKohuUnit.ForeColor = System.Drawing.Color.Black
        Me.lblKohuUnit.Location = New System.Drawing.Point(2, 3)
        Me.lblKohuUnit.Name = "lblKohuUnit"
        Me.lblKohuUnit.Size = New System.Drawing.Size(153, 15)
        Me.lblKohuUnit.TabIndex = 117
        Me.lblKohuUnit.Text = "⑧公費分単位数"
        Me.lblKohuUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblKohuUnit, "当該サービス種類の公費対象単位数の合計と給付単位数の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "いずれか低い方の単位数を入力してください。")
        '
        'lblKohi
        '
        Me.lblKohi.AutoSize = True
        Me.lblKohi.ForeColor = System.Drawing.Color.Black
        Me.lblKohi.Location = New System.Drawing.Point(12, 4)
        Me.lblKohi.Name = "lblKohi"
        Me.lblKohi.Size = New System.Drawing.Size(29, 12)
        Me.lblKohi.TabIndex = 133
        Me.lblKohi.Text = "公費"
        Me.LblToolTip.SetToolTip(Me.lblKohi, "公費負担の給付を行う率を百分率で入力してください。")
        '
        'lblKyuhuUnit
        '
        Me.lblKyuhuUnit.BackColor = System.Drawing.Color.White
        Me.lblKyuhuUnit.ForeColor = System.Drawing.Color.Black
        Me.lblKyuhuUnit.Location = New System.Drawing.Point(2, 3)
        Me.lblKyuhuUnit.Name = "lblKyuhuUnit"
        Me.lblKyuhuUnit.Size = New System.Drawing.Size(170, 15)
        Me.lblKyuhuUnit.TabIndex = 115
        Me.lblKyuhuUnit.Text = "⑦給付単位数"
        Me.lblKyuhuUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblKyuhuUnit, "計画単位数と限度額管理対象単位数のいずれか低い方の単位数に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "限度額管理対象外単位数を加えた単位数を" &
                "入力してください。")
        '
        'lblTaisyogaiUnit
        '
        Me.lblTaisyogaiUnit.BackColor = System.Drawing.Color.White
        Me.lblTaisyogaiUnit.ForeColor = System.Drawing.Color.Black
        Me.lblTaisyogaiUnit.Location = New System.Drawing.Point(2, 3)
        Me.lblTaisyogaiUnit.Name = "lblTaisyogaiUnit"
        Me.lblTaisyogaiUnit.Size = New System.Drawing.Size(169, 15)
        Me.lblTaisyogaiUnit.TabIndex = 113
        Me.lblTaisyogaiUnit.Text = "⑥限度額管理対象外単位数"
        Me.lblTaisyogaiUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblTaisyogaiUnit, "当該サービス種類のうち、支給限度管理対象外のサービス単位数を合計して" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "入力してください。")
        '
        'lblTaisyoUnit
        '
        Me.lblTaisyoUnit.BackColor = System.Drawing.Color.White
        Me.lblTaisyoUnit.ForeColor = System.Drawing.Color.Black
        Me.lblTaisyoUnit.Location = New System.Drawing.Point(2, 3)
        Me.lblTaisyoUnit.Name = "lblTaisyoUnit"
        Me.lblTaisyoUnit.Size = New System.Drawing.Size(169, 15)
        Me.lblTaisyoUnit.TabIndex = 111
        Me.lblTaisyoUnit.Text = "⑤限度額管理対象単位数"
        Me.lblTaisyoUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblTaisyoUnit, "当該サービス種類のうち、支給限度管理対象部分のサービス単位数を合計" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "して入力して" &
                "ください。")
        '
        'lblServiceUnit
        '
        Me.lblServiceUnit.BackColor = System.Drawing.Color.White
        Me.lblServiceUnit.ForeColor = System.Drawing.Color.Black
        Me.lblServiceUnit.Location = New System.Drawing.Point(2, 3)
        Me.lblServiceUnit.Name = "lblServiceUnit"
        Me.lblServiceUnit.Size = New System.Drawing.Size(169, 15)
        Me.lblServiceUnit.TabIndex = 109
        Me.lblServiceUnit.Text = "④計画単位数"
        Me.lblServiceUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblServiceUnit, "居宅介護支援・介護予防支援事業者または被保険者が作成したサービス提供票" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "の別表に記載された、当該月中に当該事" &
                "業所から提供する当該サービス種類に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "おける区分支給限度基準内単位数を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(居宅療養管理指導の場合については、記載不要です。)")
        '
        'lblServiceDays
        '
        Me.lblServiceDays.BackColor = System.Drawing.Color.White
        Me.lblServiceDays.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblServiceDays.ForeColor = System.Drawing.Color.Navy
        Me.lblServiceDays.Location = New System.Drawing.Point(2, 3)
        Me.lblServiceDays.Name = "lblServiceDays"
        Me.lblServiceDays.Size = New System.Drawing.Size(169, 15)
        Me.lblServiceDays.TabIndex = 107
        Me.lblServiceDays.Text = "③サービス実日数"
        Me.lblServiceDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblServiceDays, "当該対象サービス種類のサービスを行った実日数として入力してください。")
        '
        'lblServiceName
        '
        Me.lblServiceName.AutoSize = True
        Me.lblServiceName.ForeColor = System.Drawing.Color.Black
        Me.lblServiceName.Location = New System.Drawing.Point(140, 3)
        Me.lblServiceName.Name = "lblServiceName"
        Me.lblServiceName.Size = New System.Drawing.Size(41, 12)
        Me.lblServiceName.TabIndex = 105
        Me.lblServiceName.Text = "②名称"
        Me.LblToolTip.SetToolTip(Me.lblServiceName, "当該対象サービス種類の名称を入力してください。")
        '
        'lblServiceCode
        '
        Me.lblServiceCode.BackColor = System.Drawing.Color.White
        Me.lblServiceCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblServiceCode.ForeColor = System.Drawing.Color.Navy
        Me.lblServiceCode.Location = New System.Drawing.Point(2, 3)
        Me.lblServiceCode.Name = "lblServiceCode"
        Me.lblServiceCode.Size = New System.Drawing.Size(142, 11)
        Me.lblServiceCode.TabIndex = 104
        Me.lblServiceCode.Text = "①サービス種類コード/"
        Me.lblServiceCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblServiceCode, "当該サービス種類のコード（サービスコードの上２桁）を入力してください。")
        '
        'lblYear1
        '
        Me.lblYear1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblYear1.BackColor = System.Drawing.Color.White
        Me.lblYear1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblYear1.ForeColor = System.Drawing.Color.Navy
        Me.lblYear1.Location = New System.Drawing.Point(86, 3)
        Me.lblYear1.Name = "lblYear1"
        Me.lblYear1.Size = New System.Drawing.Size(17, 12)
        Me.lblYear1.TabIndex = 6
        Me.lblYear1.Text = "年"
        Me.LblToolTip.SetToolTip(Me.lblYear1, "請求対象となるサービスを提供した年を入力してください。")
        '
        'lblMonth
        '
        Me.lblMonth.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblMonth.BackColor = System.Drawing.Color.White
        Me.lblMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMonth.ForeColor = System.Drawing.Color.Navy
        Me.lblMonth.Location = New System.Drawing.Point(152, 3)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(32, 12)
        Me.lblMonth.TabIndex = 8
        Me.lblMonth.Text = "月分"
        Me.LblToolTip.SetToolTip(Me.lblMonth, "請求対象となるサービスを提供した月を入力してください。")
        '
        'lblEnd
        '
        Me.lblEnd.BackColor = System.Drawing.Color.White
        Me.lblEnd.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEnd.ForeColor = System.Drawing.Color.Black
        Me.lblEnd.Location = New System.Drawing.Point(2, 2)
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.Size = New System.Drawing.Size(65, 16)
        Me.lblEnd.TabIndex = 90
        Me.lblEnd.Text = "中止年月日"
        Me.lblEnd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.lblEnd, "月の途中にサービスの提供を中止した場合に、最後にサービスを提供した日付を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "入" &
                "力してください。翌月以降サービスを継続している場合は入力しません。")
        '
        'lblEndReason
        '
        Me.lblEndReason.BackColor = System.Drawing.Color.White
        Me.lblEndReason.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEndReason.ForeColor = System.Drawing.Color.Black
        Me.lblEndReason.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEndReason.Location = New System.Drawing.Point(7, 2)
        Me.lblEndReason.Name = "lblEndReason"
        Me.lblEndReason.Size = New System.Drawing.Size(55, 16)
        Me.lblEndReason.TabIndex = 98
        Me.lblEndReason.Text = "中止理由"
        Me.lblEndReason.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.lblEndReason, "月の途中にサービスの提供を中止した場合の理由について、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "該当する中止理由を選択してください。")
        '
        'lblStart
        '
        Me.lblStart.BackColor = System.Drawing.Color.White
        Me.lblStart.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStart.ForeColor = System.Drawing.Color.Black
        Me.lblStart.Location = New System.Drawing.Point(4, 2)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(65, 16)
        Me.lblStart.TabIndex = 82
        Me.lblStart.Text = "開始年月日"
        Me.lblStart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.lblStart, "被保険者に対し、サービスの提供を開始した月に、最初にサービスを提供した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "日付を入力します。前月" &
                "以前から継続している場合は入力しません。")
        '
        'lblMakeJigyoName
        '
        Me.lblMakeJigyoName.BackColor = System.Drawing.Color.White
        Me.lblMakeJigyoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMakeJigyoName.ForeColor = System.Drawing.Color.Black
        Me.lblMakeJigyoName.Location = New System.Drawing.Point(10, 1)
        Me.lblMakeJigyoName.Name = "lblMakeJigyoName"
        Me.lblMakeJigyoName.Size = New System.Drawing.Size(85, 16)
        Me.lblMakeJigyoName.TabIndex = 80
        Me.lblMakeJigyoName.Text = "事業所名称"
        Me.lblMakeJigyoName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblMakeJigyoName, "居宅（予防）サービス計画の事業所名称を入力してください。")
        '
        'lblMakeJigyoNum
        '
        Me.lblMakeJigyoNum.BackColor = System.Drawing.Color.White
        Me.lblMakeJigyoNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMakeJigyoNum.ForeColor = System.Drawing.Color.Black
        Me.lblMakeJigyoNum.Location = New System.Drawing.Point(7, 1)
        Me.lblMakeJigyoNum.Name = "lblMakeJigyoNum"
        Me.lblMakeJigyoNum.Size = New System.Drawing.Size(85, 16)
        Me.lblMakeJigyoNum.TabIndex = 78
        Me.lblMakeJigyoNum.Text = "事業所番号"
        Me.lblMakeJigyoNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblMakeJigyoNum, "居宅（予防）サービス計画の事業所番号を入力してください。")
        '
        'lblMake
        '
        Me.lblMake.BackColor = System.Drawing.Color.White
        Me.lblMake.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMake.ForeColor = System.Drawing.Color.Black
        Me.lblMake.Location = New System.Drawing.Point(7, 2)
        Me.lblMake.Name = "lblMake"
        Me.lblMake.Size = New System.Drawing.Size(95, 30)
        Me.lblMake.TabIndex = 74
        Me.lblMake.Text = "居宅(介護予防）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "サービス計画"
        Me.lblMake.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblMake, "居宅サービス計画、及び介護予防サービス計画の作成方法について該当するものを選択してください。")
        '
        'lblTel
        '
        Me.lblTel.AutoSize = True
        Me.lblTel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTel.ForeColor = System.Drawing.Color.Black
        Me.lblTel.Location = New System.Drawing.Point(7, 4)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(53, 12)
        Me.lblTel.TabIndex = 72
        Me.lblTel.Text = "電話番号"
        Me.LblToolTip.SetToolTip(Me.lblTel, "審査支払機関、保険者からの問い合わせ用" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "連絡先電話番号を入力してください。")
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.White
        Me.lblAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAddress.ForeColor = System.Drawing.Color.Black
        Me.lblAddress.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAddress.Location = New System.Drawing.Point(7, 37)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(100, 20)
        Me.lblAddress.TabIndex = 65
        Me.lblAddress.Text = "所在地"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblAddress, "指定等を受けた際に届け出た事業所の所在地と" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "その郵便番号を入力してください。")
        '
        'lblJigyoName
        '
        Me.lblJigyoName.BackColor = System.Drawing.Color.White
        Me.lblJigyoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJigyoName.ForeColor = System.Drawing.Color.Black
        Me.lblJigyoName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblJigyoName.Location = New System.Drawing.Point(6, 1)
        Me.lblJigyoName.Name = "lblJigyoName"
        Me.lblJigyoName.Size = New System.Drawing.Size(100, 16)
        Me.lblJigyoName.TabIndex = 63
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
        Me.lblJigyoNum.TabIndex = 61
        Me.lblJigyoNum.Text = "事業所番号"
        Me.lblJigyoNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblJigyoNum, "指定事業所番号又は基準該当事業所の登録番号を入力してください。")
        '
        'lblHokenNum
        '
        Me.lblHokenNum.BackColor = System.Drawing.Color.White
        Me.lblHokenNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblHokenNum.ForeColor = System.Drawing.Color.Navy
        Me.lblHokenNum.Location = New System.Drawing.Point(8, 1)
        Me.lblHokenNum.Name = "lblHokenNum"
        Me.lblHokenNum.Size = New System.Drawing.Size(80, 16)
        Me.lblHokenNum.TabIndex = 10
        Me.lblHokenNum.Text = "保険者番号"
        Me.lblHokenNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblHokenNum, "被保険者証等に記載された保険者番号を入力してください。")
        '
        'lblJukyuNum
        '
        Me.lblJukyuNum.BackColor = System.Drawing.Color.White
        Me.lblJukyuNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJukyuNum.ForeColor = System.Drawing.Color.Black
        Me.lblJukyuNum.Location = New System.Drawing.Point(2, 1)
        Me.lblJukyuNum.Name = "lblJukyuNum"
        Me.lblJukyuNum.Size = New System.Drawing.Size(89, 16)
        Me.lblJukyuNum.TabIndex = 2
        Me.lblJukyuNum.Text = "公費受給者番号"
        Me.lblJukyuNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.lblJukyuNum, "公費単独請求、公費と保険の併用請求の場合に、公費受給者番号を入力してください。")
        '
        'lblHutanNum
        '
        Me.lblHutanNum.BackColor = System.Drawing.Color.White
        Me.lblHutanNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHutanNum.ForeColor = System.Drawing.Color.Black
        Me.lblHutanNum.Location = New System.Drawing.Point(3, 1)
        Me.lblHutanNum.Name = "lblHutanNum"
        Me.lblHutanNum.Size = New System.Drawing.Size(89, 16)
        Me.lblHutanNum.TabIndex = 0
        Me.lblHutanNum.Text = "公費負担者番号"
        Me.lblHutanNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblToolTip.SetToolTip(Me.lblHutanNum, "公費単独請求、公費と保険の併用請求の場合に、公費負担者番号を入力してください。")
        '
        'lblnintei
        '
        Me.lblnintei.BackColor = System.Drawing.Color.White
        Me.lblnintei.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblnintei.ForeColor = System.Drawing.Color.Navy
        Me.lblnintei.Location = New System.Drawing.Point(3, 7)
        Me.lblnintei.Name = "lblnintei"
        Me.lblnintei.Size = New System.Drawing.Size(85, 25)
        Me.lblnintei.TabIndex = 18
        Me.lblnintei.Text = "認定有効期間"
        Me.lblnintei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblnintei, "サービス提供月の末日において被保険者が受けている要介護認定" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "及び要支援認定の有効期間を入力してください。")
        '
        'lblKaigodo
        '
        Me.lblKaigodo.BackColor = System.Drawing.Color.White
        Me.lblKaigodo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblKaigodo.ForeColor = System.Drawing.Color.Navy
        Me.lblKaigodo.Location = New System.Drawing.Point(2, 6)
        Me.lblKaigodo.Name = "lblKaigodo"
        Me.lblKaigodo.Size = New System.Drawing.Size(89, 25)
        Me.lblKaigodo.TabIndex = 18
        Me.lblKaigodo.Text = "要介護(支援)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "状態区分"
        Me.lblKaigodo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblKaigodo, "請求対象となる期間における被保険者の要介護(支援)状態区分を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "被保険者証等をもとに入力してください。")
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(7, 4)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(66, 25)
        Me.lblName.TabIndex = 17
        Me.lblName.Text = "(ﾌﾘｶﾞﾅ)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "氏名"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblName, "被保険者証等に記載された氏名、及びフリガナを入力してください。")
        '
        'lblBirth
        '
        Me.lblBirth.BackColor = System.Drawing.Color.White
        Me.lblBirth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblBirth.ForeColor = System.Drawing.Color.Navy
        Me.lblBirth.Location = New System.Drawing.Point(4, 11)
        Me.lblBirth.Name = "lblBirth"
        Me.lblBirth.Size = New System.Drawing.Size(85, 25)
        Me.lblBirth.TabIndex = 18
        Me.lblBirth.Text = "生年月日" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288)
        Me.lblBirth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblBirth, "被保険者証等に記載された生年月日を入力してください。")
        '
        'lblHihokenNum
        '
        Me.lblHihokenNum.BackColor = System.Drawing.Color.White
        Me.lblHihokenNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblHihokenNum.ForeColor = System.Drawing.Color.Navy
        Me.lblHihokenNum.Location = New System.Drawing.Point(3, 1)
        Me.lblHihokenNum.Name = "lblHihokenNum"
        Me.lblHihokenNum.Size = New System.Drawing.Size(85, 16)
        Me.lblHihokenNum.TabIndex = 15
        Me.lblHihokenNum.Text = "被保険者番号"
        Me.lblHihokenNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblToolTip.SetToolTip(Me.lblHihokenNum, "被保険者証等の被保険者番号欄に記載された番号を入力してください。")
        '
        'CsPanel83
        '
        Me.CsPanel83.BackColor = System.Drawing.Color.Transparent
        Me.CsPanel83.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel83.Location = New System.Drawing.Point(15, 588)
        Me.CsPanel83.Name = "CsPanel83"
        Me.CsPanel83.Size = New System.Drawing.Size(843, 2)
        Me.CsPanel83.TabIndex = 102
        '
        'CsPanel58
        '
        Me.CsPanel58.BackColor = System.Drawing.Color.Azure
        Me.CsPanel58.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel58.Controls.Add(Me.txtKohiHutan)
        Me.CsPanel58.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel58.Location = New System.Drawing.Point(222, 795)
        Me.CsPanel58.Name = "CsPanel58"
        Me.CsPanel58.Size = New System.Drawing.Size(124, 19)
        Me.CsPanel58.TabIndex = 128
        '
        'txtKohiHutan
        '
        Me.txtKohiHutan.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtKohiHutan.BackColor = System.Drawing.Color.Azure
        Me.txtKohiHutan.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKohiHutan.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKohiHutan.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKohiHutan.Location = New System.Drawing.Point(15, 3)
        Me.txtKohiHutan.MaxLength = 6
        Me.txtKohiHutan.Name = "txtKohiHutan"
        Me.txtKohiHutan.Size = New System.Drawing.Size(100, 12)
        Me.txtKohiHutan.TabIndex = 128
        Me.txtKohiHutan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel59
        '
        Me.CsPanel59.BackColor = System.Drawing.Color.Azure
        Me.CsPanel59.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel59.Controls.Add(Me.txtKohiSeikyu)
        Me.CsPanel59.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel59.Location = New System.Drawing.Point(222, 777)
        Me.CsPanel59.Name = "CsPanel59"
        Me.CsPanel59.Size = New System.Drawing.Size(124, 19)
        Me.CsPanel59.TabIndex = 126
        '
        'txtKohiSeikyu
        '
        Me.txtKohiSeikyu.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtKohiSeikyu.BackColor = System.Drawing.Color.Azure
        Me.txtKohiSeikyu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKohiSeikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKohiSeikyu.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKohiSeikyu.Location = New System.Drawing.Point(15, 4)
        Me.txtKohiSeikyu.MaxLength = 9
        Me.txtKohiSeikyu.Name = "txtKohiSeikyu"
        Me.txtKohiSeikyu.Size = New System.Drawing.Size(100, 12)
        Me.txtKohiSeikyu.TabIndex = 126
        Me.txtKohiSeikyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel60
        '
        Me.CsPanel60.BackColor = System.Drawing.Color.Azure
        Me.CsPanel60.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel60.Controls.Add(Me.txtHutan)
        Me.CsPanel60.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel60.Location = New System.Drawing.Point(222, 759)
        Me.CsPanel60.Name = "CsPanel60"
        Me.CsPanel60.Size = New System.Drawing.Size(124, 19)
        Me.CsPanel60.TabIndex = 124
        '
        'txtHutan
        '
        Me.txtHutan.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtHutan.BackColor = System.Drawing.Color.Azure
        Me.txtHutan.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHutan.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHutan.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHutan.Location = New System.Drawing.Point(15, 4)
        Me.txtHutan.MaxLength = 8
        Me.txtHutan.Name = "txtHutan"
        Me.txtHutan.Size = New System.Drawing.Size(100, 12)
        Me.txtHutan.TabIndex = 124
        Me.txtHutan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel64
        '
        Me.CsPanel64.BackColor = System.Drawing.Color.Azure
        Me.CsPanel64.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel64.Controls.Add(Me.txtKyuhuUnit)
        Me.CsPanel64.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel64.Location = New System.Drawing.Point(222, 687)
        Me.CsPanel64.Name = "CsPanel64"
        Me.CsPanel64.Size = New System.Drawing.Size(124, 19)
        Me.CsPanel64.TabIndex = 116
        '
        'txtKyuhuUnit
        '
        Me.txtKyuhuUnit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtKyuhuUnit.BackColor = System.Drawing.Color.Azure
        Me.txtKyuhuUnit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKyuhuUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKyuhuUnit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKyuhuUnit.Location = New System.Drawing.Point(35, 4)
        Me.txtKyuhuUnit.MaxLength = 8
        Me.txtKyuhuUnit.Name = "txtKyuhuUnit"
        Me.txtKyuhuUnit.Size = New System.Drawing.Size(80, 12)
        Me.txtKyuhuUnit.TabIndex = 116
        Me.txtKyuhuUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel67
        '
        Me.CsPanel67.BackColor = System.Drawing.Color.Azure
        Me.CsPanel67.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel67.Controls.Add(Me.txtTaisyoUnit)
        Me.CsPanel67.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel67.Location = New System.Drawing.Point(222, 651)
        Me.CsPanel67.Name = "CsPanel67"
        Me.CsPanel67.Size = New System.Drawing.Size(124, 19)
        Me.CsPanel67.TabIndex = 112
        '
        'txtTaisyoUnit
        '
        Me.txtTaisyoUnit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtTaisyoUnit.BackColor = System.Drawing.Color.Azure
        Me.txtTaisyoUnit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTaisyoUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTaisyoUnit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTaisyoUnit.Location = New System.Drawing.Point(35, 4)
        Me.txtTaisyoUnit.MaxLength = 6
        Me.txtTaisyoUnit.Name = "txtTaisyoUnit"
        Me.txtTaisyoUnit.Size = New System.Drawing.Size(80, 12)
        Me.txtTaisyoUnit.TabIndex = 112
        Me.txtTaisyoUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboChusiRiyu
        '
        Me.cboChusiRiyu.BorderColor = System.Drawing.Color.Gray
        Me.cboChusiRiyu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChusiRiyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboChusiRiyu.FormattingEnabled = True
        Me.cboChusiRiyu.Items.AddRange(New Object() {"", "1．非該当", "3．医療機関入院", "4．死亡", "5．その他", "6．介護老人福祉施設入所", "7．介護老人保健施設入所", "8．介護療養型医療施設入所"})
        Me.cboChusiRiyu.Location = New System.Drawing.Point(678, 279)
        Me.cboChusiRiyu.Name = "cboChusiRiyu"
        Me.cboChusiRiyu.Size = New System.Drawing.Size(180, 20)
        Me.cboChusiRiyu.TabIndex = 99
        '
        'CsPanel68
        '
        Me.CsPanel68.BackColor = System.Drawing.Color.Azure
        Me.CsPanel68.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel68.Controls.Add(Me.txtServiceDays)
        Me.CsPanel68.Controls.Add(Me.lblday7)
        Me.CsPanel68.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel68.Location = New System.Drawing.Point(222, 615)
        Me.CsPanel68.Name = "CsPanel68"
        Me.CsPanel68.Size = New System.Drawing.Size(124, 19)
        Me.CsPanel68.TabIndex = 108
        '
        'txtServiceDays
        '
        Me.txtServiceDays.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtServiceDays.BackColor = System.Drawing.Color.Azure
        Me.txtServiceDays.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtServiceDays.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtServiceDays.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtServiceDays.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtServiceDays.Location = New System.Drawing.Point(43, 4)
        Me.txtServiceDays.MaxLength = 2
        Me.txtServiceDays.Name = "txtServiceDays"
        Me.txtServiceDays.Size = New System.Drawing.Size(54, 12)
        Me.txtServiceDays.TabIndex = 108
        Me.txtServiceDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblday7
        '
        Me.lblday7.AutoSize = True
        Me.lblday7.BackColor = System.Drawing.Color.Azure
        Me.lblday7.ForeColor = System.Drawing.Color.Black
        Me.lblday7.Location = New System.Drawing.Point(103, 4)
        Me.lblday7.Name = "lblday7"
        Me.lblday7.Size = New System.Drawing.Size(17, 12)
        Me.lblday7.TabIndex = 108
        Me.lblday7.Text = "日"
        '
        'CsPanel66
        '
        Me.CsPanel66.BackColor = System.Drawing.Color.Azure
        Me.CsPanel66.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel66.Controls.Add(Me.txtServiceUnit)
        Me.CsPanel66.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel66.Location = New System.Drawing.Point(222, 633)
        Me.CsPanel66.Name = "CsPanel66"
        Me.CsPanel66.Size = New System.Drawing.Size(124, 19)
        Me.CsPanel66.TabIndex = 110
        '
        'txtServiceUnit
        '
        Me.txtServiceUnit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtServiceUnit.BackColor = System.Drawing.Color.Azure
        Me.txtServiceUnit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtServiceUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtServiceUnit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtServiceUnit.Location = New System.Drawing.Point(35, 4)
        Me.txtServiceUnit.MaxLength = 6
        Me.txtServiceUnit.Name = "txtServiceUnit"
        Me.txtServiceUnit.Size = New System.Drawing.Size(80, 12)
        Me.txtServiceUnit.TabIndex = 110
        Me.txtServiceUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel65
        '
        Me.CsPanel65.BackColor = System.Drawing.Color.Azure
        Me.CsPanel65.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel65.Controls.Add(Me.txtTaisyogaiUnit)
        Me.CsPanel65.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel65.Location = New System.Drawing.Point(222, 669)
        Me.CsPanel65.Name = "CsPanel65"
        Me.CsPanel65.Size = New System.Drawing.Size(124, 19)
        Me.CsPanel65.TabIndex = 114
        '
        'txtTaisyogaiUnit
        '
        Me.txtTaisyogaiUnit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtTaisyogaiUnit.BackColor = System.Drawing.Color.Azure
        Me.txtTaisyogaiUnit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTaisyogaiUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTaisyogaiUnit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTaisyogaiUnit.Location = New System.Drawing.Point(35, 4)
        Me.txtTaisyogaiUnit.MaxLength = 6
        Me.txtTaisyogaiUnit.Name = "txtTaisyogaiUnit"
        Me.txtTaisyogaiUnit.Size = New System.Drawing.Size(80, 12)
        Me.txtTaisyogaiUnit.TabIndex = 114
        Me.txtTaisyogaiUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel87
        '
        Me.CsPanel87.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel87.Location = New System.Drawing.Point(858, 307)
        Me.CsPanel87.Name = "CsPanel87"
        Me.CsPanel87.Size = New System.Drawing.Size(2, 283)
        Me.CsPanel87.TabIndex = 102
        '
        'CsPanel81
        '
        Me.CsPanel81.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel81.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel81.Location = New System.Drawing.Point(344, 615)
        Me.CsPanel81.Name = "CsPanel81"
        Me.CsPanel81.Size = New System.Drawing.Size(109, 55)
        Me.CsPanel81.TabIndex = 129
        '
        'CsPanel86
        '
        Me.CsPanel86.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel86.Location = New System.Drawing.Point(13, 307)
        Me.CsPanel86.Name = "CsPanel86"
        Me.CsPanel86.Size = New System.Drawing.Size(2, 283)
        Me.CsPanel86.TabIndex = 100
        '
        'CsPanel63
        '
        Me.CsPanel63.BackColor = System.Drawing.Color.Azure
        Me.CsPanel63.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel63.Controls.Add(Me.txtKohuUnit)
        Me.CsPanel63.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel63.Location = New System.Drawing.Point(222, 705)
        Me.CsPanel63.Name = "CsPanel63"
        Me.CsPanel63.Size = New System.Drawing.Size(124, 19)
        Me.CsPanel63.TabIndex = 118
        '
        'txtKohuUnit
        '
        Me.txtKohuUnit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtKohuUnit.BackColor = System.Drawing.Color.Azure
        Me.txtKohuUnit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKohuUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKohuUnit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKohuUnit.Location = New System.Drawing.Point(35, 4)
        Me.txtKohuUnit.MaxLength = 6
        Me.txtKohuUnit.Name = "txtKohuUnit"
        Me.txtKohuUnit.Size = New System.Drawing.Size(80, 12)
        Me.txtKohuUnit.TabIndex = 118
        Me.txtKohuUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel80
        '
        Me.CsPanel80.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel80.Controls.Add(Me.lblKyufuRitu)
        Me.CsPanel80.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel80.Location = New System.Drawing.Point(345, 669)
        Me.CsPanel80.Name = "CsPanel80"
        Me.CsPanel80.Size = New System.Drawing.Size(108, 19)
        Me.CsPanel80.TabIndex = 130
        '
        'lblKyufuRitu
        '
        Me.lblKyufuRitu.BackColor = System.Drawing.Color.White
        Me.lblKyufuRitu.ForeColor = System.Drawing.Color.Black
        Me.lblKyufuRitu.Location = New System.Drawing.Point(7, 2)
        Me.lblKyufuRitu.Name = "lblKyufuRitu"
        Me.lblKyufuRitu.Size = New System.Drawing.Size(100, 15)
        Me.lblKyufuRitu.TabIndex = 130
        Me.lblKyufuRitu.Text = "給付率（/100）"
        Me.lblKyufuRitu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CsPanel82
        '
        Me.CsPanel82.BackColor = System.Drawing.Color.Transparent
        Me.CsPanel82.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel82.Location = New System.Drawing.Point(15, 307)
        Me.CsPanel82.Name = "CsPanel82"
        Me.CsPanel82.Size = New System.Drawing.Size(843, 2)
        Me.CsPanel82.TabIndex = 102
        '
        'CsPanel62
        '
        Me.CsPanel62.BackColor = System.Drawing.Color.Azure
        Me.CsPanel62.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel62.Controls.Add(Me.lblYentani)
        Me.CsPanel62.Controls.Add(Me.txtUnitApiece)
        Me.CsPanel62.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel62.Location = New System.Drawing.Point(222, 723)
        Me.CsPanel62.Name = "CsPanel62"
        Me.CsPanel62.Size = New System.Drawing.Size(124, 19)
        Me.CsPanel62.TabIndex = 120
        '
        'lblYentani
        '
        Me.lblYentani.AutoSize = True
        Me.lblYentani.BackColor = System.Drawing.Color.Azure
        Me.lblYentani.ForeColor = System.Drawing.Color.Black
        Me.lblYentani.Location = New System.Drawing.Point(73, 4)
        Me.lblYentani.Name = "lblYentani"
        Me.lblYentani.Size = New System.Drawing.Size(47, 12)
        Me.lblYentani.TabIndex = 120
        Me.lblYentani.Text = "円/単位"
        '
        'txtUnitApiece
        '
        Me.txtUnitApiece.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtUnitApiece.BackColor = System.Drawing.Color.Azure
        Me.txtUnitApiece.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUnitApiece.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUnitApiece.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUnitApiece.Location = New System.Drawing.Point(15, 4)
        Me.txtUnitApiece.MaxLength = 4
        Me.txtUnitApiece.Name = "txtUnitApiece"
        Me.txtUnitApiece.Size = New System.Drawing.Size(53, 12)
        Me.txtUnitApiece.TabIndex = 120
        Me.txtUnitApiece.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel79
        '
        Me.CsPanel79.BackColor = System.Drawing.Color.Azure
        Me.CsPanel79.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel79.Controls.Add(Me.txtHokenPer)
        Me.CsPanel79.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel79.Location = New System.Drawing.Point(402, 687)
        Me.CsPanel79.Name = "CsPanel79"
        Me.CsPanel79.Size = New System.Drawing.Size(51, 19)
        Me.CsPanel79.TabIndex = 132
        '
        'txtHokenPer
        '
        Me.txtHokenPer.BackColor = System.Drawing.Color.Azure
        Me.txtHokenPer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHokenPer.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHokenPer.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHokenPer.Location = New System.Drawing.Point(3, 4)
        Me.txtHokenPer.MaxLength = 3
        Me.txtHokenPer.Name = "txtHokenPer"
        Me.txtHokenPer.Size = New System.Drawing.Size(42, 12)
        Me.txtHokenPer.TabIndex = 132
        Me.txtHokenPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel57
        '
        Me.CsPanel57.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel57.Controls.Add(Me.lblKohiHutan)
        Me.CsPanel57.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel57.Location = New System.Drawing.Point(43, 795)
        Me.CsPanel57.Name = "CsPanel57"
        Me.CsPanel57.Size = New System.Drawing.Size(180, 19)
        Me.CsPanel57.TabIndex = 127
        '
        'CsPanel61
        '
        Me.CsPanel61.BackColor = System.Drawing.Color.Azure
        Me.CsPanel61.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel61.Controls.Add(Me.txtSekyu)
        Me.CsPanel61.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel61.Location = New System.Drawing.Point(222, 741)
        Me.CsPanel61.Name = "CsPanel61"
        Me.CsPanel61.Size = New System.Drawing.Size(124, 19)
        Me.CsPanel61.TabIndex = 122
        '
        'txtSekyu
        '
        Me.txtSekyu.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtSekyu.BackColor = System.Drawing.Color.Azure
        Me.txtSekyu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSekyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSekyu.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSekyu.Location = New System.Drawing.Point(15, 3)
        Me.txtSekyu.MaxLength = 9
        Me.txtSekyu.Name = "txtSekyu"
        Me.txtSekyu.Size = New System.Drawing.Size(100, 12)
        Me.txtSekyu.TabIndex = 122
        Me.txtSekyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel78
        '
        Me.CsPanel78.BackColor = System.Drawing.Color.Azure
        Me.CsPanel78.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel78.Controls.Add(Me.txtKohiPer)
        Me.CsPanel78.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel78.Location = New System.Drawing.Point(402, 705)
        Me.CsPanel78.Name = "CsPanel78"
        Me.CsPanel78.Size = New System.Drawing.Size(51, 19)
        Me.CsPanel78.TabIndex = 134
        '
        'txtKohiPer
        '
        Me.txtKohiPer.BackColor = System.Drawing.Color.Azure
        Me.txtKohiPer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKohiPer.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKohiPer.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKohiPer.Location = New System.Drawing.Point(3, 4)
        Me.txtKohiPer.MaxLength = 3
        Me.txtKohiPer.Name = "txtKohiPer"
        Me.txtKohiPer.Size = New System.Drawing.Size(42, 12)
        Me.txtKohiPer.TabIndex = 134
        Me.txtKohiPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CsPanel55
        '
        Me.CsPanel55.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel55.Controls.Add(Me.lblHutan)
        Me.CsPanel55.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel55.Location = New System.Drawing.Point(43, 759)
        Me.CsPanel55.Name = "CsPanel55"
        Me.CsPanel55.Size = New System.Drawing.Size(180, 19)
        Me.CsPanel55.TabIndex = 123
        '
        'CsPanel54
        '
        Me.CsPanel54.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel54.Controls.Add(Me.lblSekyu)
        Me.CsPanel54.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel54.Location = New System.Drawing.Point(43, 741)
        Me.CsPanel54.Name = "CsPanel54"
        Me.CsPanel54.Size = New System.Drawing.Size(180, 19)
        Me.CsPanel54.TabIndex = 121
        '
        'CsPanel77
        '
        Me.CsPanel77.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel77.Controls.Add(Me.lblHoken)
        Me.CsPanel77.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel77.Location = New System.Drawing.Point(345, 687)
        Me.CsPanel77.Name = "CsPanel77"
        Me.CsPanel77.Size = New System.Drawing.Size(58, 19)
        Me.CsPanel77.TabIndex = 131
        '
        'CsPanel53
        '
        Me.CsPanel53.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel53.Controls.Add(Me.lblUnitApiece)
        Me.CsPanel53.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel53.Location = New System.Drawing.Point(43, 723)
        Me.CsPanel53.Name = "CsPanel53"
        Me.CsPanel53.Size = New System.Drawing.Size(180, 19)
        Me.CsPanel53.TabIndex = 119
        '
        'CsPanel52
        '
        Me.CsPanel52.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel52.Controls.Add(Me.lblKohuUnit)
        Me.CsPanel52.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel52.Location = New System.Drawing.Point(43, 705)
        Me.CsPanel52.Name = "CsPanel52"
        Me.CsPanel52.Size = New System.Drawing.Size(180, 19)
        Me.CsPanel52.TabIndex = 117
        '
        'CsPanel76
        '
        Me.CsPanel76.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel76.Controls.Add(Me.lblKohi)
        Me.CsPanel76.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel76.Location = New System.Drawing.Point(345, 705)
        Me.CsPanel76.Name = "CsPanel76"
        Me.CsPanel76.Size = New System.Drawing.Size(58, 19)
        Me.CsPanel76.TabIndex = 133
        '
        'CsPanel51
        '
        Me.CsPanel51.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel51.Controls.Add(Me.lblKyuhuUnit)
        Me.CsPanel51.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel51.Location = New System.Drawing.Point(43, 687)
        Me.CsPanel51.Name = "CsPanel51"
        Me.CsPanel51.Size = New System.Drawing.Size(180, 19)
        Me.CsPanel51.TabIndex = 115
        '
        'CsPanel50
        '
        Me.CsPanel50.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel50.Controls.Add(Me.lblTaisyogaiUnit)
        Me.CsPanel50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel50.Location = New System.Drawing.Point(43, 669)
        Me.CsPanel50.Name = "CsPanel50"
        Me.CsPanel50.Size = New System.Drawing.Size(180, 19)
        Me.CsPanel50.TabIndex = 113
        '
        'CsPanel75
        '
        Me.CsPanel75.BackColor = System.Drawing.Color.Azure
        Me.CsPanel75.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel75.Controls.Add(Me.txtServiceName)
        Me.CsPanel75.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel75.Location = New System.Drawing.Point(245, 597)
        Me.CsPanel75.Name = "CsPanel75"
        Me.CsPanel75.Size = New System.Drawing.Size(414, 19)
        Me.CsPanel75.TabIndex = 106
        '
        'txtServiceName
        '
        Me.txtServiceName.BackColor = System.Drawing.Color.Azure
        Me.txtServiceName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtServiceName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtServiceName.ForeColor = System.Drawing.Color.Black
        Me.txtServiceName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtServiceName.Location = New System.Drawing.Point(5, 3)
        Me.txtServiceName.MaxLength = 64
        Me.txtServiceName.Name = "txtServiceName"
        Me.txtServiceName.Size = New System.Drawing.Size(406, 12)
        Me.txtServiceName.TabIndex = 106
        '
        'CsPanel49
        '
        Me.CsPanel49.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel49.Controls.Add(Me.lblTaisyoUnit)
        Me.CsPanel49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel49.Location = New System.Drawing.Point(43, 651)
        Me.CsPanel49.Name = "CsPanel49"
        Me.CsPanel49.Size = New System.Drawing.Size(180, 19)
        Me.CsPanel49.TabIndex = 111
        '
        'CsPanel74
        '
        Me.CsPanel74.BackColor = System.Drawing.Color.Azure
        Me.CsPanel74.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel74.Controls.Add(Me.txtServiceCode)
        Me.CsPanel74.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel74.Location = New System.Drawing.Point(222, 597)
        Me.CsPanel74.Name = "CsPanel74"
        Me.CsPanel74.Size = New System.Drawing.Size(25, 19)
        Me.CsPanel74.TabIndex = 105
        '
        'txtServiceCode
        '
        Me.txtServiceCode.BackColor = System.Drawing.Color.Azure
        Me.txtServiceCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtServiceCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtServiceCode.ForeColor = System.Drawing.Color.Black
        Me.txtServiceCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtServiceCode.Location = New System.Drawing.Point(3, 4)
        Me.txtServiceCode.MaxLength = 2
        Me.txtServiceCode.Name = "txtServiceCode"
        Me.txtServiceCode.Size = New System.Drawing.Size(18, 12)
        Me.txtServiceCode.TabIndex = 105
        Me.txtServiceCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CsPanel48
        '
        Me.CsPanel48.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel48.Controls.Add(Me.lblServiceUnit)
        Me.CsPanel48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel48.Location = New System.Drawing.Point(43, 633)
        Me.CsPanel48.Name = "CsPanel48"
        Me.CsPanel48.Size = New System.Drawing.Size(180, 19)
        Me.CsPanel48.TabIndex = 109
        '
        'CsPanel47
        '
        Me.CsPanel47.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel47.Controls.Add(Me.lblServiceDays)
        Me.CsPanel47.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel47.Location = New System.Drawing.Point(43, 615)
        Me.CsPanel47.Name = "CsPanel47"
        Me.CsPanel47.Size = New System.Drawing.Size(180, 19)
        Me.CsPanel47.TabIndex = 107
        '
        'CsPanel46
        '
        Me.CsPanel46.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel46.Controls.Add(Me.lblServiceName)
        Me.CsPanel46.Controls.Add(Me.lblServiceCode)
        Me.CsPanel46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel46.Location = New System.Drawing.Point(43, 597)
        Me.CsPanel46.Name = "CsPanel46"
        Me.CsPanel46.Size = New System.Drawing.Size(180, 19)
        Me.CsPanel46.TabIndex = 104
        '
        'CsPanel45
        '
        Me.CsPanel45.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel45.Controls.Add(Me.lblSeikyusum)
        Me.CsPanel45.Location = New System.Drawing.Point(13, 597)
        Me.CsPanel45.Name = "CsPanel45"
        Me.CsPanel45.Size = New System.Drawing.Size(31, 217)
        Me.CsPanel45.TabIndex = 103
        '
        'lblSeikyusum
        '
        Me.lblSeikyusum.BackColor = System.Drawing.Color.White
        Me.lblSeikyusum.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSeikyusum.ForeColor = System.Drawing.Color.Black
        Me.lblSeikyusum.Location = New System.Drawing.Point(2, 30)
        Me.lblSeikyusum.Name = "lblSeikyusum"
        Me.lblSeikyusum.Size = New System.Drawing.Size(28, 150)
        Me.lblSeikyusum.TabIndex = 103
        Me.lblSeikyusum.Text = "請求額集計欄"
        Me.lblSeikyusum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CsPanel44
        '
        Me.CsPanel44.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel44.Controls.Add(Me.lblMeisai)
        Me.CsPanel44.Location = New System.Drawing.Point(14, 307)
        Me.CsPanel44.Name = "CsPanel44"
        Me.CsPanel44.Size = New System.Drawing.Size(31, 283)
        Me.CsPanel44.TabIndex = 101
        '
        'lblMeisai
        '
        Me.lblMeisai.BackColor = System.Drawing.Color.White
        Me.lblMeisai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeisai.ForeColor = System.Drawing.Color.Black
        Me.lblMeisai.Location = New System.Drawing.Point(4, 56)
        Me.lblMeisai.Name = "lblMeisai"
        Me.lblMeisai.Size = New System.Drawing.Size(25, 150)
        Me.lblMeisai.TabIndex = 101
        Me.lblMeisai.Text = "給付費明細欄"
        Me.lblMeisai.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CsPanel40
        '
        Me.CsPanel40.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel40.Controls.Add(Me.txtEndDay)
        Me.CsPanel40.Controls.Add(Me.txtEndMonth)
        Me.CsPanel40.Controls.Add(Me.txtEndYear)
        Me.CsPanel40.Controls.Add(Me.lblYear6)
        Me.CsPanel40.Controls.Add(Me.lblDay6)
        Me.CsPanel40.Controls.Add(Me.lblMonth6)
        Me.CsPanel40.Controls.Add(Me.CsPanel85)
        Me.CsPanel40.Controls.Add(Me.CsPanel107)
        Me.CsPanel40.Controls.Add(Me.CsPanel108)
        Me.CsPanel40.Location = New System.Drawing.Point(380, 279)
        Me.CsPanel40.Name = "CsPanel40"
        Me.CsPanel40.Size = New System.Drawing.Size(230, 20)
        Me.CsPanel40.TabIndex = 91
        '
        'txtEndDay
        '
        Me.txtEndDay.BackColor = System.Drawing.Color.Azure
        Me.txtEndDay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEndDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEndDay.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEndDay.Location = New System.Drawing.Point(172, 4)
        Me.txtEndDay.MaxLength = 2
        Me.txtEndDay.Name = "txtEndDay"
        Me.txtEndDay.Size = New System.Drawing.Size(25, 12)
        Me.txtEndDay.TabIndex = 96
        Me.txtEndDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEndMonth
        '
        Me.txtEndMonth.BackColor = System.Drawing.Color.Azure
        Me.txtEndMonth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEndMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEndMonth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEndMonth.Location = New System.Drawing.Point(107, 4)
        Me.txtEndMonth.MaxLength = 2
        Me.txtEndMonth.Name = "txtEndMonth"
        Me.txtEndMonth.Size = New System.Drawing.Size(25, 12)
        Me.txtEndMonth.TabIndex = 94
        Me.txtEndMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEndYear
        '
        Me.txtEndYear.BackColor = System.Drawing.Color.Azure
        Me.txtEndYear.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEndYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEndYear.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEndYear.Location = New System.Drawing.Point(3, 4)
        Me.txtEndYear.MaxLength = 4
        Me.txtEndYear.Name = "txtEndYear"
        Me.txtEndYear.Size = New System.Drawing.Size(64, 12)
        Me.txtEndYear.TabIndex = 92
        Me.txtEndYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblYear6
        '
        Me.lblYear6.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblYear6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYear6.ForeColor = System.Drawing.Color.Black
        Me.lblYear6.Location = New System.Drawing.Point(80, 4)
        Me.lblYear6.Name = "lblYear6"
        Me.lblYear6.Size = New System.Drawing.Size(15, 12)
        Me.lblYear6.TabIndex = 93
        Me.lblYear6.Text = "年"
        '
        'lblDay6
        '
        Me.lblDay6.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblDay6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDay6.ForeColor = System.Drawing.Color.Black
        Me.lblDay6.Location = New System.Drawing.Point(210, 4)
        Me.lblDay6.Name = "lblDay6"
        Me.lblDay6.Size = New System.Drawing.Size(15, 12)
        Me.lblDay6.TabIndex = 97
        Me.lblDay6.Text = "日"
        '
        'lblMonth6
        '
        Me.lblMonth6.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblMonth6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMonth6.ForeColor = System.Drawing.Color.Black
        Me.lblMonth6.Location = New System.Drawing.Point(145, 4)
        Me.lblMonth6.Name = "lblMonth6"
        Me.lblMonth6.Size = New System.Drawing.Size(15, 12)
        Me.lblMonth6.TabIndex = 95
        Me.lblMonth6.Text = "月"
        '
        'CsPanel85
        '
        Me.CsPanel85.BackColor = System.Drawing.Color.Azure
        Me.CsPanel85.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel85.Location = New System.Drawing.Point(167, 0)
        Me.CsPanel85.Name = "CsPanel85"
        Me.CsPanel85.Size = New System.Drawing.Size(37, 20)
        Me.CsPanel85.TabIndex = 96
        '
        'CsPanel107
        '
        Me.CsPanel107.BackColor = System.Drawing.Color.Azure
        Me.CsPanel107.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel107.Location = New System.Drawing.Point(0, 0)
        Me.CsPanel107.Name = "CsPanel107"
        Me.CsPanel107.Size = New System.Drawing.Size(74, 20)
        Me.CsPanel107.TabIndex = 92
        '
        'CsPanel108
        '
        Me.CsPanel108.BackColor = System.Drawing.Color.Azure
        Me.CsPanel108.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel108.Location = New System.Drawing.Point(102, 0)
        Me.CsPanel108.Name = "CsPanel108"
        Me.CsPanel108.Size = New System.Drawing.Size(37, 20)
        Me.CsPanel108.TabIndex = 94
        '
        'CsPanel103
        '
        Me.CsPanel103.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel103.Controls.Add(Me.txtStrDay)
        Me.CsPanel103.Controls.Add(Me.lblMonth5)
        Me.CsPanel103.Controls.Add(Me.txtStrYear)
        Me.CsPanel103.Controls.Add(Me.txtStrMonth)
        Me.CsPanel103.Controls.Add(Me.lblYear5)
        Me.CsPanel103.Controls.Add(Me.lblDay5)
        Me.CsPanel103.Controls.Add(Me.CsPanel104)
        Me.CsPanel103.Controls.Add(Me.CsPanel105)
        Me.CsPanel103.Controls.Add(Me.CsPanel106)
        Me.CsPanel103.Location = New System.Drawing.Point(82, 279)
        Me.CsPanel103.Name = "CsPanel103"
        Me.CsPanel103.Size = New System.Drawing.Size(230, 20)
        Me.CsPanel103.TabIndex = 83
        '
        'txtStrDay
        '
        Me.txtStrDay.BackColor = System.Drawing.Color.Azure
        Me.txtStrDay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStrDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtStrDay.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtStrDay.Location = New System.Drawing.Point(172, 4)
        Me.txtStrDay.MaxLength = 2
        Me.txtStrDay.Name = "txtStrDay"
        Me.txtStrDay.Size = New System.Drawing.Size(25, 12)
        Me.txtStrDay.TabIndex = 88
        Me.txtStrDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMonth5
        '
        Me.lblMonth5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblMonth5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMonth5.ForeColor = System.Drawing.Color.Black
        Me.lblMonth5.Location = New System.Drawing.Point(145, 4)
        Me.lblMonth5.Name = "lblMonth5"
        Me.lblMonth5.Size = New System.Drawing.Size(15, 12)
        Me.lblMonth5.TabIndex = 87
        Me.lblMonth5.Text = "月"
        '
        'txtStrYear
        '
        Me.txtStrYear.BackColor = System.Drawing.Color.Azure
        Me.txtStrYear.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStrYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtStrYear.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtStrYear.Location = New System.Drawing.Point(3, 4)
        Me.txtStrYear.MaxLength = 4
        Me.txtStrYear.Name = "txtStrYear"
        Me.txtStrYear.Size = New System.Drawing.Size(64, 12)
        Me.txtStrYear.TabIndex = 84
        Me.txtStrYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStrMonth
        '
        Me.txtStrMonth.BackColor = System.Drawing.Color.Azure
        Me.txtStrMonth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStrMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtStrMonth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtStrMonth.Location = New System.Drawing.Point(107, 4)
        Me.txtStrMonth.MaxLength = 2
        Me.txtStrMonth.Name = "txtStrMonth"
        Me.txtStrMonth.Size = New System.Drawing.Size(25, 12)
        Me.txtStrMonth.TabIndex = 86
        Me.txtStrMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblYear5
        '
        Me.lblYear5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblYear5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYear5.ForeColor = System.Drawing.Color.Black
        Me.lblYear5.Location = New System.Drawing.Point(80, 4)
        Me.lblYear5.Name = "lblYear5"
        Me.lblYear5.Size = New System.Drawing.Size(15, 12)
        Me.lblYear5.TabIndex = 85
        Me.lblYear5.Text = "年"
        '
        'lblDay5
        '
        Me.lblDay5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblDay5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDay5.ForeColor = System.Drawing.Color.Black
        Me.lblDay5.Location = New System.Drawing.Point(210, 4)
        Me.lblDay5.Name = "lblDay5"
        Me.lblDay5.Size = New System.Drawing.Size(15, 12)
        Me.lblDay5.TabIndex = 89
        Me.lblDay5.Text = "日"
        '
        'CsPanel104
        '
        Me.CsPanel104.BackColor = System.Drawing.Color.Azure
        Me.CsPanel104.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel104.Location = New System.Drawing.Point(167, 0)
        Me.CsPanel104.Name = "CsPanel104"
        Me.CsPanel104.Size = New System.Drawing.Size(37, 20)
        Me.CsPanel104.TabIndex = 88
        '
        'CsPanel105
        '
        Me.CsPanel105.BackColor = System.Drawing.Color.Azure
        Me.CsPanel105.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel105.Location = New System.Drawing.Point(0, 0)
        Me.CsPanel105.Name = "CsPanel105"
        Me.CsPanel105.Size = New System.Drawing.Size(74, 20)
        Me.CsPanel105.TabIndex = 84
        '
        'CsPanel106
        '
        Me.CsPanel106.BackColor = System.Drawing.Color.Azure
        Me.CsPanel106.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel106.Location = New System.Drawing.Point(102, 0)
        Me.CsPanel106.Name = "CsPanel106"
        Me.CsPanel106.Size = New System.Drawing.Size(37, 20)
        Me.CsPanel106.TabIndex = 86
        '
        'CsPanel99
        '
        Me.CsPanel99.BackColor = System.Drawing.Color.White
        Me.CsPanel99.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel99.Controls.Add(Me.txtNinteiEndMonth)
        Me.CsPanel99.Controls.Add(Me.lblDay4)
        Me.CsPanel99.Controls.Add(Me.lblMonth4)
        Me.CsPanel99.Controls.Add(Me.txtNinteiEndYear)
        Me.CsPanel99.Controls.Add(Me.lblyear4)
        Me.CsPanel99.Controls.Add(Me.txtNinteiEndDay)
        Me.CsPanel99.Controls.Add(Me.CsPanel100)
        Me.CsPanel99.Controls.Add(Me.CsPanel101)
        Me.CsPanel99.Controls.Add(Me.CsPanel102)
        Me.CsPanel99.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel99.Location = New System.Drawing.Point(134, 206)
        Me.CsPanel99.Name = "CsPanel99"
        Me.CsPanel99.Size = New System.Drawing.Size(306, 20)
        Me.CsPanel99.TabIndex = 53
        '
        'txtNinteiEndMonth
        '
        Me.txtNinteiEndMonth.BackColor = System.Drawing.Color.Azure
        Me.txtNinteiEndMonth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNinteiEndMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNinteiEndMonth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNinteiEndMonth.Location = New System.Drawing.Point(108, 5)
        Me.txtNinteiEndMonth.MaxLength = 2
        Me.txtNinteiEndMonth.Name = "txtNinteiEndMonth"
        Me.txtNinteiEndMonth.Size = New System.Drawing.Size(25, 12)
        Me.txtNinteiEndMonth.TabIndex = 56
        Me.txtNinteiEndMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDay4
        '
        Me.lblDay4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblDay4.AutoSize = True
        Me.lblDay4.BackColor = System.Drawing.Color.White
        Me.lblDay4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDay4.ForeColor = System.Drawing.Color.Navy
        Me.lblDay4.Location = New System.Drawing.Point(209, 4)
        Me.lblDay4.Name = "lblDay4"
        Me.lblDay4.Size = New System.Drawing.Size(44, 12)
        Me.lblDay4.TabIndex = 59
        Me.lblDay4.Text = "日まで"
        '
        'lblMonth4
        '
        Me.lblMonth4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblMonth4.AutoSize = True
        Me.lblMonth4.BackColor = System.Drawing.Color.White
        Me.lblMonth4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMonth4.ForeColor = System.Drawing.Color.Navy
        Me.lblMonth4.Location = New System.Drawing.Point(144, 4)
        Me.lblMonth4.Name = "lblMonth4"
        Me.lblMonth4.Size = New System.Drawing.Size(18, 12)
        Me.lblMonth4.TabIndex = 57
        Me.lblMonth4.Text = "月"
        '
        'txtNinteiEndYear
        '
        Me.txtNinteiEndYear.BackColor = System.Drawing.Color.Azure
        Me.txtNinteiEndYear.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNinteiEndYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNinteiEndYear.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNinteiEndYear.Location = New System.Drawing.Point(4, 5)
        Me.txtNinteiEndYear.MaxLength = 4
        Me.txtNinteiEndYear.Name = "txtNinteiEndYear"
        Me.txtNinteiEndYear.Size = New System.Drawing.Size(64, 12)
        Me.txtNinteiEndYear.TabIndex = 54
        Me.txtNinteiEndYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblyear4
        '
        Me.lblyear4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblyear4.AutoSize = True
        Me.lblyear4.BackColor = System.Drawing.Color.White
        Me.lblyear4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblyear4.ForeColor = System.Drawing.Color.Navy
        Me.lblyear4.Location = New System.Drawing.Point(79, 4)
        Me.lblyear4.Name = "lblyear4"
        Me.lblyear4.Size = New System.Drawing.Size(18, 12)
        Me.lblyear4.TabIndex = 55
        Me.lblyear4.Text = "年"
        '
        'txtNinteiEndDay
        '
        Me.txtNinteiEndDay.BackColor = System.Drawing.Color.Azure
        Me.txtNinteiEndDay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNinteiEndDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNinteiEndDay.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNinteiEndDay.Location = New System.Drawing.Point(173, 4)
        Me.txtNinteiEndDay.MaxLength = 2
        Me.txtNinteiEndDay.Name = "txtNinteiEndDay"
        Me.txtNinteiEndDay.Size = New System.Drawing.Size(25, 12)
        Me.txtNinteiEndDay.TabIndex = 58
        Me.txtNinteiEndDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CsPanel100
        '
        Me.CsPanel100.BackColor = System.Drawing.Color.Azure
        Me.CsPanel100.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel100.Location = New System.Drawing.Point(167, 0)
        Me.CsPanel100.Name = "CsPanel100"
        Me.CsPanel100.Size = New System.Drawing.Size(37, 20)
        Me.CsPanel100.TabIndex = 58
        '
        'CsPanel101
        '
        Me.CsPanel101.BackColor = System.Drawing.Color.Azure
        Me.CsPanel101.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel101.Location = New System.Drawing.Point(0, 0)
        Me.CsPanel101.Name = "CsPanel101"
        Me.CsPanel101.Size = New System.Drawing.Size(74, 20)
        Me.CsPanel101.TabIndex = 54
        '
        'CsPanel102
        '
        Me.CsPanel102.BackColor = System.Drawing.Color.Azure
        Me.CsPanel102.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel102.Location = New System.Drawing.Point(102, 0)
        Me.CsPanel102.Name = "CsPanel102"
        Me.CsPanel102.Size = New System.Drawing.Size(37, 20)
        Me.CsPanel102.TabIndex = 56
        '
        'cpTeikyuYm
        '
        Me.cpTeikyuYm.BackColor = System.Drawing.Color.White
        Me.cpTeikyuYm.BorderColor = System.Drawing.Color.Gray
        Me.cpTeikyuYm.Controls.Add(Me.lblYear1)
        Me.cpTeikyuYm.Controls.Add(Me.txtYear)
        Me.cpTeikyuYm.Controls.Add(Me.txtMonth)
        Me.cpTeikyuYm.Controls.Add(Me.lblMonth)
        Me.cpTeikyuYm.Controls.Add(Me.cpYear1)
        Me.cpTeikyuYm.Controls.Add(Me.cpMonth1)
        Me.cpTeikyuYm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cpTeikyuYm.Location = New System.Drawing.Point(649, 8)
        Me.cpTeikyuYm.Name = "cpTeikyuYm"
        Me.cpTeikyuYm.Size = New System.Drawing.Size(208, 19)
        Me.cpTeikyuYm.TabIndex = 4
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
        Me.txtYear.Size = New System.Drawing.Size(71, 12)
        Me.txtYear.TabIndex = 5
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
        Me.txtMonth.TabIndex = 7
        Me.txtMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cpYear1
        '
        Me.cpYear1.BackColor = System.Drawing.Color.Azure
        Me.cpYear1.BorderColor = System.Drawing.Color.Gray
        Me.cpYear1.Location = New System.Drawing.Point(0, 0)
        Me.cpYear1.Name = "cpYear1"
        Me.cpYear1.Size = New System.Drawing.Size(80, 19)
        Me.cpYear1.TabIndex = 5
        '
        'cpMonth1
        '
        Me.cpMonth1.BackColor = System.Drawing.Color.Azure
        Me.cpMonth1.BorderColor = System.Drawing.Color.Gray
        Me.cpMonth1.Location = New System.Drawing.Point(110, 0)
        Me.cpMonth1.Name = "cpMonth1"
        Me.cpMonth1.Size = New System.Drawing.Size(37, 19)
        Me.cpMonth1.TabIndex = 7
        '
        'CsPanel21
        '
        Me.CsPanel21.BackColor = System.Drawing.Color.White
        Me.CsPanel21.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel21.Controls.Add(Me.txtNinteiStrMonth)
        Me.CsPanel21.Controls.Add(Me.lblDay3)
        Me.CsPanel21.Controls.Add(Me.txtNinteiStrDay)
        Me.CsPanel21.Controls.Add(Me.lblYear3)
        Me.CsPanel21.Controls.Add(Me.lblMonth3)
        Me.CsPanel21.Controls.Add(Me.txtNinteiStrYear)
        Me.CsPanel21.Controls.Add(Me.CsPanel95)
        Me.CsPanel21.Controls.Add(Me.CsPanel93)
        Me.CsPanel21.Controls.Add(Me.CsPanel94)
        Me.CsPanel21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel21.Location = New System.Drawing.Point(134, 188)
        Me.CsPanel21.Name = "CsPanel21"
        Me.CsPanel21.Size = New System.Drawing.Size(306, 20)
        Me.CsPanel21.TabIndex = 45
        '
        'txtNinteiStrMonth
        '
        Me.txtNinteiStrMonth.BackColor = System.Drawing.Color.Azure
        Me.txtNinteiStrMonth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNinteiStrMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNinteiStrMonth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNinteiStrMonth.Location = New System.Drawing.Point(108, 4)
        Me.txtNinteiStrMonth.MaxLength = 2
        Me.txtNinteiStrMonth.Name = "txtNinteiStrMonth"
        Me.txtNinteiStrMonth.Size = New System.Drawing.Size(25, 12)
        Me.txtNinteiStrMonth.TabIndex = 49
        Me.txtNinteiStrMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDay3
        '
        Me.lblDay3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblDay3.AutoSize = True
        Me.lblDay3.BackColor = System.Drawing.Color.White
        Me.lblDay3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDay3.ForeColor = System.Drawing.Color.Navy
        Me.lblDay3.Location = New System.Drawing.Point(209, 4)
        Me.lblDay3.Name = "lblDay3"
        Me.lblDay3.Size = New System.Drawing.Size(44, 12)
        Me.lblDay3.TabIndex = 52
        Me.lblDay3.Text = "日から"
        '
        'txtNinteiStrDay
        '
        Me.txtNinteiStrDay.BackColor = System.Drawing.Color.Azure
        Me.txtNinteiStrDay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNinteiStrDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNinteiStrDay.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNinteiStrDay.Location = New System.Drawing.Point(173, 4)
        Me.txtNinteiStrDay.MaxLength = 2
        Me.txtNinteiStrDay.Name = "txtNinteiStrDay"
        Me.txtNinteiStrDay.Size = New System.Drawing.Size(25, 12)
        Me.txtNinteiStrDay.TabIndex = 51
        Me.txtNinteiStrDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblYear3
        '
        Me.lblYear3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblYear3.AutoSize = True
        Me.lblYear3.BackColor = System.Drawing.Color.White
        Me.lblYear3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblYear3.ForeColor = System.Drawing.Color.Navy
        Me.lblYear3.Location = New System.Drawing.Point(79, 5)
        Me.lblYear3.Name = "lblYear3"
        Me.lblYear3.Size = New System.Drawing.Size(18, 12)
        Me.lblYear3.TabIndex = 48
        Me.lblYear3.Text = "年"
        '
        'lblMonth3
        '
        Me.lblMonth3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblMonth3.AutoSize = True
        Me.lblMonth3.BackColor = System.Drawing.Color.White
        Me.lblMonth3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMonth3.ForeColor = System.Drawing.Color.Navy
        Me.lblMonth3.Location = New System.Drawing.Point(144, 4)
        Me.lblMonth3.Name = "lblMonth3"
        Me.lblMonth3.Size = New System.Drawing.Size(18, 12)
        Me.lblMonth3.TabIndex = 50
        Me.lblMonth3.Text = "月"
        '
        'txtNinteiStrYear
        '
        Me.txtNinteiStrYear.BackColor = System.Drawing.Color.Azure
        Me.txtNinteiStrYear.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNinteiStrYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNinteiStrYear.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNinteiStrYear.Location = New System.Drawing.Point(3, 4)
        Me.txtNinteiStrYear.MaxLength = 4
        Me.txtNinteiStrYear.Name = "txtNinteiStrYear"
        Me.txtNinteiStrYear.Size = New System.Drawing.Size(65, 12)
        Me.txtNinteiStrYear.TabIndex = 47
        Me.txtNinteiStrYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CsPanel95
        '
        Me.CsPanel95.BackColor = System.Drawing.Color.Azure
        Me.CsPanel95.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel95.Location = New System.Drawing.Point(167, 0)
        Me.CsPanel95.Name = "CsPanel95"
        Me.CsPanel95.Size = New System.Drawing.Size(37, 20)
        Me.CsPanel95.TabIndex = 51
        '
        'CsPanel93
        '
        Me.CsPanel93.BackColor = System.Drawing.Color.Azure
        Me.CsPanel93.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel93.Location = New System.Drawing.Point(0, 0)
        Me.CsPanel93.Name = "CsPanel93"
        Me.CsPanel93.Size = New System.Drawing.Size(74, 20)
        Me.CsPanel93.TabIndex = 47
        '
        'CsPanel94
        '
        Me.CsPanel94.BackColor = System.Drawing.Color.Azure
        Me.CsPanel94.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel94.Location = New System.Drawing.Point(102, 0)
        Me.CsPanel94.Name = "CsPanel94"
        Me.CsPanel94.Size = New System.Drawing.Size(37, 20)
        Me.CsPanel94.TabIndex = 49
        '
        'CsPanel17
        '
        Me.CsPanel17.BackColor = System.Drawing.Color.White
        Me.CsPanel17.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel17.Controls.Add(Me.lblMonth2)
        Me.CsPanel17.Controls.Add(Me.lblDay2)
        Me.CsPanel17.Controls.Add(Me.lblYear2)
        Me.CsPanel17.Controls.Add(Me.CsPanel89)
        Me.CsPanel17.Controls.Add(Me.CsPanel91)
        Me.CsPanel17.Controls.Add(Me.CsPanel90)
        Me.CsPanel17.ForeColor = System.Drawing.Color.Black
        Me.CsPanel17.Location = New System.Drawing.Point(134, 115)
        Me.CsPanel17.Name = "CsPanel17"
        Me.CsPanel17.Size = New System.Drawing.Size(204, 38)
        Me.CsPanel17.TabIndex = 25
        '
        'txtBirthDay
        '
        Me.txtBirthDay.BackColor = System.Drawing.Color.Azure
        Me.txtBirthDay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBirthDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBirthDay.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBirthDay.Location = New System.Drawing.Point(3, 13)
        Me.txtBirthDay.MaxLength = 2
        Me.txtBirthDay.Name = "txtBirthDay"
        Me.txtBirthDay.Size = New System.Drawing.Size(25, 12)
        Me.txtBirthDay.TabIndex = 29
        Me.txtBirthDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBirthMonth
        '
        Me.txtBirthMonth.BackColor = System.Drawing.Color.Azure
        Me.txtBirthMonth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBirthMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBirthMonth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBirthMonth.Location = New System.Drawing.Point(4, 13)
        Me.txtBirthMonth.MaxLength = 2
        Me.txtBirthMonth.Name = "txtBirthMonth"
        Me.txtBirthMonth.Size = New System.Drawing.Size(25, 12)
        Me.txtBirthMonth.TabIndex = 27
        Me.txtBirthMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMonth2
        '
        Me.lblMonth2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblMonth2.BackColor = System.Drawing.Color.White
        Me.lblMonth2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMonth2.ForeColor = System.Drawing.Color.Navy
        Me.lblMonth2.Location = New System.Drawing.Point(119, 13)
        Me.lblMonth2.Name = "lblMonth2"
        Me.lblMonth2.Size = New System.Drawing.Size(16, 12)
        Me.lblMonth2.TabIndex = 28
        Me.lblMonth2.Text = "月"
        '
        'lblDay2
        '
        Me.lblDay2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblDay2.AutoSize = True
        Me.lblDay2.BackColor = System.Drawing.Color.White
        Me.lblDay2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDay2.ForeColor = System.Drawing.Color.Navy
        Me.lblDay2.Location = New System.Drawing.Point(179, 13)
        Me.lblDay2.Name = "lblDay2"
        Me.lblDay2.Size = New System.Drawing.Size(18, 12)
        Me.lblDay2.TabIndex = 30
        Me.lblDay2.Text = "日"
        '
        'txtBirthYear
        '
        Me.txtBirthYear.BackColor = System.Drawing.Color.Azure
        Me.txtBirthYear.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBirthYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBirthYear.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBirthYear.Location = New System.Drawing.Point(3, 13)
        Me.txtBirthYear.MaxLength = 4
        Me.txtBirthYear.Name = "txtBirthYear"
        Me.txtBirthYear.Size = New System.Drawing.Size(47, 12)
        Me.txtBirthYear.TabIndex = 25
        Me.txtBirthYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblYear2
        '
        Me.lblYear2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblYear2.AutoSize = True
        Me.lblYear2.BackColor = System.Drawing.Color.White
        Me.lblYear2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblYear2.ForeColor = System.Drawing.Color.Navy
        Me.lblYear2.Location = New System.Drawing.Point(57, 13)
        Me.lblYear2.Name = "lblYear2"
        Me.lblYear2.Size = New System.Drawing.Size(18, 12)
        Me.lblYear2.TabIndex = 26
        Me.lblYear2.Text = "年"
        '
        'CsPanel89
        '
        Me.CsPanel89.BackColor = System.Drawing.Color.Azure
        Me.CsPanel89.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel89.Controls.Add(Me.txtBirthYear)
        Me.CsPanel89.Location = New System.Drawing.Point(0, 0)
        Me.CsPanel89.Name = "CsPanel89"
        Me.CsPanel89.Size = New System.Drawing.Size(53, 38)
        Me.CsPanel89.TabIndex = 25
        '
        'CsPanel91
        '
        Me.CsPanel91.BackColor = System.Drawing.Color.Azure
        Me.CsPanel91.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel91.Controls.Add(Me.txtBirthDay)
        Me.CsPanel91.Location = New System.Drawing.Point(141, 0)
        Me.CsPanel91.Name = "CsPanel91"
        Me.CsPanel91.Size = New System.Drawing.Size(32, 38)
        Me.CsPanel91.TabIndex = 29
        '
        'CsPanel90
        '
        Me.CsPanel90.BackColor = System.Drawing.Color.Azure
        Me.CsPanel90.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel90.Controls.Add(Me.txtBirthMonth)
        Me.CsPanel90.Location = New System.Drawing.Point(81, 0)
        Me.CsPanel90.Name = "CsPanel90"
        Me.CsPanel90.Size = New System.Drawing.Size(32, 38)
        Me.CsPanel90.TabIndex = 27
        '
        'CsPanel41
        '
        Me.CsPanel41.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel41.Controls.Add(Me.lblEnd)
        Me.CsPanel41.Location = New System.Drawing.Point(311, 279)
        Me.CsPanel41.Name = "CsPanel41"
        Me.CsPanel41.Size = New System.Drawing.Size(70, 20)
        Me.CsPanel41.TabIndex = 90
        '
        'CsPanel39
        '
        Me.CsPanel39.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel39.Controls.Add(Me.lblEndReason)
        Me.CsPanel39.Location = New System.Drawing.Point(609, 279)
        Me.CsPanel39.Name = "CsPanel39"
        Me.CsPanel39.Size = New System.Drawing.Size(70, 20)
        Me.CsPanel39.TabIndex = 98
        '
        'CsPanel38
        '
        Me.CsPanel38.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel38.Controls.Add(Me.lblStart)
        Me.CsPanel38.Location = New System.Drawing.Point(13, 279)
        Me.CsPanel38.Name = "CsPanel38"
        Me.CsPanel38.Size = New System.Drawing.Size(70, 20)
        Me.CsPanel38.TabIndex = 82
        '
        'CsPanel36
        '
        Me.CsPanel36.BackColor = System.Drawing.Color.Azure
        Me.CsPanel36.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel36.Controls.Add(Me.txtMakeJigyoName)
        Me.CsPanel36.Location = New System.Drawing.Point(539, 254)
        Me.CsPanel36.Name = "CsPanel36"
        Me.CsPanel36.Size = New System.Drawing.Size(320, 19)
        Me.CsPanel36.TabIndex = 81
        '
        'txtMakeJigyoName
        '
        Me.txtMakeJigyoName.BackColor = System.Drawing.Color.Azure
        Me.txtMakeJigyoName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMakeJigyoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMakeJigyoName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMakeJigyoName.Location = New System.Drawing.Point(5, 4)
        Me.txtMakeJigyoName.MaxLength = 40
        Me.txtMakeJigyoName.Name = "txtMakeJigyoName"
        Me.txtMakeJigyoName.Size = New System.Drawing.Size(300, 12)
        Me.txtMakeJigyoName.TabIndex = 81
        '
        'CsPanel37
        '
        Me.CsPanel37.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel37.Controls.Add(Me.lblMakeJigyoName)
        Me.CsPanel37.Location = New System.Drawing.Point(436, 254)
        Me.CsPanel37.Name = "CsPanel37"
        Me.CsPanel37.Size = New System.Drawing.Size(104, 19)
        Me.CsPanel37.TabIndex = 80
        '
        'CsPanel35
        '
        Me.CsPanel35.BackColor = System.Drawing.Color.Azure
        Me.CsPanel35.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel35.Controls.Add(Me.txtMakeJigyoNum)
        Me.CsPanel35.Location = New System.Drawing.Point(209, 254)
        Me.CsPanel35.Name = "CsPanel35"
        Me.CsPanel35.Size = New System.Drawing.Size(231, 19)
        Me.CsPanel35.TabIndex = 79
        '
        'txtMakeJigyoNum
        '
        Me.txtMakeJigyoNum.BackColor = System.Drawing.Color.Azure
        Me.txtMakeJigyoNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMakeJigyoNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMakeJigyoNum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMakeJigyoNum.Location = New System.Drawing.Point(5, 4)
        Me.txtMakeJigyoNum.MaxLength = 10
        Me.txtMakeJigyoNum.Name = "txtMakeJigyoNum"
        Me.txtMakeJigyoNum.Size = New System.Drawing.Size(220, 12)
        Me.txtMakeJigyoNum.TabIndex = 79
        '
        'CsPanel34
        '
        Me.CsPanel34.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel34.Controls.Add(Me.lblMakeJigyoNum)
        Me.CsPanel34.Location = New System.Drawing.Point(115, 254)
        Me.CsPanel34.Name = "CsPanel34"
        Me.CsPanel34.Size = New System.Drawing.Size(95, 19)
        Me.CsPanel34.TabIndex = 78
        '
        'CsPanel33
        '
        Me.CsPanel33.BackColor = System.Drawing.Color.Azure
        Me.CsPanel33.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel33.Controls.Add(Me.cboServicePlan)
        Me.CsPanel33.Location = New System.Drawing.Point(115, 236)
        Me.CsPanel33.Name = "CsPanel33"
        Me.CsPanel33.Size = New System.Drawing.Size(744, 19)
        Me.CsPanel33.TabIndex = 74
        '
        'cboServicePlan
        '
        Me.cboServicePlan.BorderColor = System.Drawing.Color.Gray
        Me.cboServicePlan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboServicePlan.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboServicePlan.FormattingEnabled = True
        Me.cboServicePlan.Items.AddRange(New Object() {"", "1.居宅介護支援事業者作成", "2.被保険者自己作成", "3.介護予防支援事業者作成"})
        Me.cboServicePlan.Location = New System.Drawing.Point(0, 0)
        Me.cboServicePlan.Name = "cboServicePlan"
        Me.cboServicePlan.Size = New System.Drawing.Size(180, 20)
        Me.cboServicePlan.TabIndex = 74
        '
        'CsPanel32
        '
        Me.CsPanel32.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel32.Controls.Add(Me.lblMake)
        Me.CsPanel32.Location = New System.Drawing.Point(14, 236)
        Me.CsPanel32.Name = "CsPanel32"
        Me.CsPanel32.Size = New System.Drawing.Size(102, 37)
        Me.CsPanel32.TabIndex = 74
        '
        'CsPanel31
        '
        Me.CsPanel31.BackColor = System.Drawing.Color.Azure
        Me.CsPanel31.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel31.Controls.Add(Me.lblTel)
        Me.CsPanel31.Controls.Add(Me.txtTelNum)
        Me.CsPanel31.Location = New System.Drawing.Point(595, 207)
        Me.CsPanel31.Name = "CsPanel31"
        Me.CsPanel31.Size = New System.Drawing.Size(263, 19)
        Me.CsPanel31.TabIndex = 72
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
        Me.txtTelNum.TabIndex = 73
        '
        'CsPanel30
        '
        Me.CsPanel30.BackColor = System.Drawing.Color.Azure
        Me.CsPanel30.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel30.Controls.Add(Me.txtAddress)
        Me.CsPanel30.Location = New System.Drawing.Point(595, 115)
        Me.CsPanel30.Name = "CsPanel30"
        Me.CsPanel30.Size = New System.Drawing.Size(263, 93)
        Me.CsPanel30.TabIndex = 70
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.Azure
        Me.txtAddress.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAddress.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress.Location = New System.Drawing.Point(8, 4)
        Me.txtAddress.MaxLength = 128
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(251, 85)
        Me.txtAddress.TabIndex = 70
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
        Me.CsPanel29.TabIndex = 66
        '
        'lblPostCode
        '
        Me.lblPostCode.AutoSize = True
        Me.lblPostCode.ForeColor = System.Drawing.Color.Black
        Me.lblPostCode.Location = New System.Drawing.Point(54, 4)
        Me.lblPostCode.Name = "lblPostCode"
        Me.lblPostCode.Size = New System.Drawing.Size(11, 12)
        Me.lblPostCode.TabIndex = 68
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
        Me.txtPostCode2.TabIndex = 69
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
        Me.txtPostCode1.TabIndex = 67
        '
        'lblPostCodeSign
        '
        Me.lblPostCodeSign.AutoSize = True
        Me.lblPostCodeSign.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPostCodeSign.ForeColor = System.Drawing.Color.Black
        Me.lblPostCodeSign.Location = New System.Drawing.Point(6, 3)
        Me.lblPostCodeSign.Name = "lblPostCodeSign"
        Me.lblPostCodeSign.Size = New System.Drawing.Size(17, 12)
        Me.lblPostCodeSign.TabIndex = 66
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
        Me.CsPanel28.TabIndex = 64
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
        Me.txtJigyoName.TabIndex = 64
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
        Me.CsPanel27.TabIndex = 62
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
        Me.txtJigyoNum.TabIndex = 62
        '
        'CsPanel26
        '
        Me.CsPanel26.BackColor = System.Drawing.Color.White
        Me.CsPanel26.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel26.Controls.Add(Me.lblTelNum)
        Me.CsPanel26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel26.Location = New System.Drawing.Point(481, 207)
        Me.CsPanel26.Name = "CsPanel26"
        Me.CsPanel26.Size = New System.Drawing.Size(115, 19)
        Me.CsPanel26.TabIndex = 71
        '
        'lblTelNum
        '
        Me.lblTelNum.BackColor = System.Drawing.Color.White
        Me.lblTelNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTelNum.ForeColor = System.Drawing.Color.Black
        Me.lblTelNum.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTelNum.Location = New System.Drawing.Point(8, 2)
        Me.lblTelNum.Name = "lblTelNum"
        Me.lblTelNum.Size = New System.Drawing.Size(100, 16)
        Me.lblTelNum.TabIndex = 71
        Me.lblTelNum.Text = "連絡先"
        Me.lblTelNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.CsPanel25.TabIndex = 65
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
        Me.CsPanel15.TabIndex = 63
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
        Me.CsPanel13.TabIndex = 61
        '
        'CsPanel10
        '
        Me.CsPanel10.BackColor = System.Drawing.Color.White
        Me.CsPanel10.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel10.Controls.Add(Me.lblSeikyuJH)
        Me.CsPanel10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel10.Location = New System.Drawing.Point(451, 61)
        Me.CsPanel10.Name = "CsPanel10"
        Me.CsPanel10.Size = New System.Drawing.Size(31, 165)
        Me.CsPanel10.TabIndex = 60
        '
        'lblSeikyuJH
        '
        Me.lblSeikyuJH.BackColor = System.Drawing.Color.White
        Me.lblSeikyuJH.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSeikyuJH.ForeColor = System.Drawing.Color.Black
        Me.lblSeikyuJH.Location = New System.Drawing.Point(3, 28)
        Me.lblSeikyuJH.Name = "lblSeikyuJH"
        Me.lblSeikyuJH.Size = New System.Drawing.Size(25, 100)
        Me.lblSeikyuJH.TabIndex = 60
        Me.lblSeikyuJH.Text = "請求事業者"
        Me.lblSeikyuJH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.CsPanel24.TabIndex = 19
        '
        'txtHihokenNum
        '
        Me.txtHihokenNum.BackColor = System.Drawing.Color.Azure
        Me.txtHihokenNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHihokenNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHihokenNum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHihokenNum.Location = New System.Drawing.Point(7, 3)
        Me.txtHihokenNum.MaxLength = 10
        Me.txtHihokenNum.Name = "txtHihokenNum"
        Me.txtHihokenNum.Size = New System.Drawing.Size(106, 12)
        Me.txtHihokenNum.TabIndex = 19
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
        Me.CsPanel23.TabIndex = 20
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
        Me.txtNameKana.TabIndex = 20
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
        Me.CsPanel16.TabIndex = 21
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
        Me.txtName.TabIndex = 21
        '
        'CsPanel19
        '
        Me.CsPanel19.BackColor = System.Drawing.Color.Azure
        Me.CsPanel19.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel19.Controls.Add(Me.rbtGender1)
        Me.CsPanel19.Controls.Add(Me.rbtGender2)
        Me.CsPanel19.ForeColor = System.Drawing.Color.Black
        Me.CsPanel19.Location = New System.Drawing.Point(380, 115)
        Me.CsPanel19.Name = "CsPanel19"
        Me.CsPanel19.Size = New System.Drawing.Size(60, 38)
        Me.CsPanel19.TabIndex = 32
        '
        'rbtGender1
        '
        Me.rbtGender1.BackColor = System.Drawing.Color.Azure
        Me.rbtGender1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rbtGender1.ForeColor = System.Drawing.Color.Navy
        Me.rbtGender1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtGender1.Location = New System.Drawing.Point(7, 2)
        Me.rbtGender1.Name = "rbtGender1"
        Me.rbtGender1.Size = New System.Drawing.Size(50, 19)
        Me.rbtGender1.TabIndex = 32
        Me.rbtGender1.TabStop = True
        Me.rbtGender1.Text = "1.男"
        Me.rbtGender1.UseVisualStyleBackColor = False
        '
        'rbtGender2
        '
        Me.rbtGender2.BackColor = System.Drawing.Color.Azure
        Me.rbtGender2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rbtGender2.ForeColor = System.Drawing.Color.Navy
        Me.rbtGender2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtGender2.Location = New System.Drawing.Point(7, 18)
        Me.rbtGender2.Name = "rbtGender2"
        Me.rbtGender2.Size = New System.Drawing.Size(50, 19)
        Me.rbtGender2.TabIndex = 33
        Me.rbtGender2.TabStop = True
        Me.rbtGender2.Text = "2.女"
        Me.rbtGender2.UseVisualStyleBackColor = False
        '
        'CsPanel20
        '
        Me.CsPanel20.BackColor = System.Drawing.Color.Azure
        Me.CsPanel20.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel20.Controls.Add(Me.rbtKaigodo6)
        Me.CsPanel20.Controls.Add(Me.lblYkaigo)
        Me.CsPanel20.Controls.Add(Me.rbtKaigodo3)
        Me.CsPanel20.Controls.Add(Me.rbtKaigodo7)
        Me.CsPanel20.Controls.Add(Me.rbtKaigodo4)
        Me.CsPanel20.Controls.Add(Me.rbtKaigodo5)
        Me.CsPanel20.Controls.Add(Me.rbtKaigodo2)
        Me.CsPanel20.Controls.Add(Me.rbtKaigodo1)
        Me.CsPanel20.Controls.Add(Me.lblYsien)
        Me.CsPanel20.ForeColor = System.Drawing.Color.Black
        Me.CsPanel20.Location = New System.Drawing.Point(134, 152)
        Me.CsPanel20.Name = "CsPanel20"
        Me.CsPanel20.Size = New System.Drawing.Size(306, 37)
        Me.CsPanel20.TabIndex = 35
        '
        'rbtKaigodo6
        '
        Me.rbtKaigodo6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rbtKaigodo6.ForeColor = System.Drawing.Color.Navy
        Me.rbtKaigodo6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtKaigodo6.Location = New System.Drawing.Point(56, 19)
        Me.rbtKaigodo6.Name = "rbtKaigodo6"
        Me.rbtKaigodo6.Size = New System.Drawing.Size(44, 15)
        Me.rbtKaigodo6.TabIndex = 42
        Me.rbtKaigodo6.TabStop = True
        Me.rbtKaigodo6.Text = "1"
        Me.rbtKaigodo6.UseVisualStyleBackColor = True
        '
        'lblYkaigo
        '
        Me.lblYkaigo.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblYkaigo.AutoSize = True
        Me.lblYkaigo.BackColor = System.Drawing.Color.Azure
        Me.lblYkaigo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblYkaigo.ForeColor = System.Drawing.Color.Navy
        Me.lblYkaigo.Location = New System.Drawing.Point(11, 4)
        Me.lblYkaigo.Name = "lblYkaigo"
        Me.lblYkaigo.Size = New System.Drawing.Size(44, 12)
        Me.lblYkaigo.TabIndex = 35
        Me.lblYkaigo.Text = "要介護"
        '
        'rbtKaigodo3
        '
        Me.rbtKaigodo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rbtKaigodo3.ForeColor = System.Drawing.Color.Navy
        Me.rbtKaigodo3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtKaigodo3.Location = New System.Drawing.Point(144, 3)
        Me.rbtKaigodo3.Name = "rbtKaigodo3"
        Me.rbtKaigodo3.Size = New System.Drawing.Size(44, 15)
        Me.rbtKaigodo3.TabIndex = 38
        Me.rbtKaigodo3.TabStop = True
        Me.rbtKaigodo3.Text = "3"
        Me.rbtKaigodo3.UseVisualStyleBackColor = True
        '
        'rbtKaigodo7
        '
        Me.rbtKaigodo7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rbtKaigodo7.ForeColor = System.Drawing.Color.Navy
        Me.rbtKaigodo7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtKaigodo7.Location = New System.Drawing.Point(100, 19)
        Me.rbtKaigodo7.Name = "rbtKaigodo7"
        Me.rbtKaigodo7.Size = New System.Drawing.Size(44, 15)
        Me.rbtKaigodo7.TabIndex = 43
        Me.rbtKaigodo7.TabStop = True
        Me.rbtKaigodo7.Text = "2"
        Me.rbtKaigodo7.UseVisualStyleBackColor = True
        '
        'rbtKaigodo4
        '
        Me.rbtKaigodo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rbtKaigodo4.ForeColor = System.Drawing.Color.Navy
        Me.rbtKaigodo4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtKaigodo4.Location = New System.Drawing.Point(188, 3)
        Me.rbtKaigodo4.Name = "rbtKaigodo4"
        Me.rbtKaigodo4.Size = New System.Drawing.Size(44, 15)
        Me.rbtKaigodo4.TabIndex = 39
        Me.rbtKaigodo4.TabStop = True
        Me.rbtKaigodo4.Text = "4"
        Me.rbtKaigodo4.UseVisualStyleBackColor = True
        '
        'rbtKaigodo5
        '
        Me.rbtKaigodo5.BackColor = System.Drawing.Color.Transparent
        Me.rbtKaigodo5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rbtKaigodo5.ForeColor = System.Drawing.Color.Navy
        Me.rbtKaigodo5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtKaigodo5.Location = New System.Drawing.Point(232, 3)
        Me.rbtKaigodo5.Name = "rbtKaigodo5"
        Me.rbtKaigodo5.Size = New System.Drawing.Size(44, 15)
        Me.rbtKaigodo5.TabIndex = 40
        Me.rbtKaigodo5.TabStop = True
        Me.rbtKaigodo5.Text = "5"
        Me.rbtKaigodo5.UseVisualStyleBackColor = False
        '
        'rbtKaigodo2
        '
        Me.rbtKaigodo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rbtKaigodo2.ForeColor = System.Drawing.Color.Navy
        Me.rbtKaigodo2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtKaigodo2.Location = New System.Drawing.Point(100, 3)
        Me.rbtKaigodo2.Name = "rbtKaigodo2"
        Me.rbtKaigodo2.Size = New System.Drawing.Size(44, 15)
        Me.rbtKaigodo2.TabIndex = 37
        Me.rbtKaigodo2.TabStop = True
        Me.rbtKaigodo2.Text = "2"
        Me.rbtKaigodo2.UseVisualStyleBackColor = True
        '
        'rbtKaigodo1
        '
        Me.rbtKaigodo1.BackColor = System.Drawing.Color.Azure
        Me.rbtKaigodo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rbtKaigodo1.ForeColor = System.Drawing.Color.Navy
        Me.rbtKaigodo1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtKaigodo1.Location = New System.Drawing.Point(56, 3)
        Me.rbtKaigodo1.Name = "rbtKaigodo1"
        Me.rbtKaigodo1.Size = New System.Drawing.Size(44, 15)
        Me.rbtKaigodo1.TabIndex = 36
        Me.rbtKaigodo1.TabStop = True
        Me.rbtKaigodo1.Text = "1"
        Me.rbtKaigodo1.UseVisualStyleBackColor = False
        '
        'lblYsien
        '
        Me.lblYsien.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblYsien.AutoSize = True
        Me.lblYsien.BackColor = System.Drawing.Color.Azure
        Me.lblYsien.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblYsien.ForeColor = System.Drawing.Color.Navy
        Me.lblYsien.Location = New System.Drawing.Point(11, 20)
        Me.lblYsien.Name = "lblYsien"
        Me.lblYsien.Size = New System.Drawing.Size(44, 12)
        Me.lblYsien.TabIndex = 41
        Me.lblYsien.Text = "要支援"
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
        Me.CsPanel7.TabIndex = 10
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
        Me.CsPanel8.TabIndex = 11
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
        Me.txtHokenNum.TabIndex = 11
        '
        'CsPanel5
        '
        Me.CsPanel5.BackColor = System.Drawing.Color.White
        Me.CsPanel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CsPanel5.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel5.Controls.Add(Me.lblJukyuNum)
        Me.CsPanel5.ForeColor = System.Drawing.Color.Black
        Me.CsPanel5.Location = New System.Drawing.Point(12, 31)
        Me.CsPanel5.Name = "CsPanel5"
        Me.CsPanel5.Size = New System.Drawing.Size(93, 19)
        Me.CsPanel5.TabIndex = 8
        '
        'CsPanel4
        '
        Me.CsPanel4.BackColor = System.Drawing.Color.White
        Me.CsPanel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CsPanel4.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel4.Controls.Add(Me.lblHutanNum)
        Me.CsPanel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel4.Location = New System.Drawing.Point(12, 13)
        Me.CsPanel4.Name = "CsPanel4"
        Me.CsPanel4.Size = New System.Drawing.Size(93, 19)
        Me.CsPanel4.TabIndex = 0
        '
        'cpJyukyuNum
        '
        Me.cpJyukyuNum.BackColor = System.Drawing.Color.Azure
        Me.cpJyukyuNum.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cpJyukyuNum.BorderColor = System.Drawing.Color.Gray
        Me.cpJyukyuNum.Controls.Add(Me.txtJukyuNum)
        Me.cpJyukyuNum.ForeColor = System.Drawing.Color.Black
        Me.cpJyukyuNum.Location = New System.Drawing.Point(104, 31)
        Me.cpJyukyuNum.Name = "cpJyukyuNum"
        Me.cpJyukyuNum.Size = New System.Drawing.Size(128, 19)
        Me.cpJyukyuNum.TabIndex = 3
        '
        'txtJukyuNum
        '
        Me.txtJukyuNum.BackColor = System.Drawing.Color.Azure
        Me.txtJukyuNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtJukyuNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJukyuNum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJukyuNum.Location = New System.Drawing.Point(6, 4)
        Me.txtJukyuNum.MaxLength = 7
        Me.txtJukyuNum.Name = "txtJukyuNum"
        Me.txtJukyuNum.Size = New System.Drawing.Size(120, 12)
        Me.txtJukyuNum.TabIndex = 3
        '
        'CsPanel3
        '
        Me.CsPanel3.BackColor = System.Drawing.Color.White
        Me.CsPanel3.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel3.Controls.Add(Me.lblnintei)
        Me.CsPanel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel3.Location = New System.Drawing.Point(44, 188)
        Me.CsPanel3.Name = "CsPanel3"
        Me.CsPanel3.Size = New System.Drawing.Size(91, 38)
        Me.CsPanel3.TabIndex = 18
        '
        'cpKohihutNum
        '
        Me.cpKohihutNum.BackColor = System.Drawing.Color.Azure
        Me.cpKohihutNum.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cpKohihutNum.BorderColor = System.Drawing.Color.Gray
        Me.cpKohihutNum.Controls.Add(Me.txtHutanNum)
        Me.cpKohihutNum.ForeColor = System.Drawing.Color.Black
        Me.cpKohihutNum.Location = New System.Drawing.Point(104, 13)
        Me.cpKohihutNum.Name = "cpKohihutNum"
        Me.cpKohihutNum.Size = New System.Drawing.Size(128, 19)
        Me.cpKohihutNum.TabIndex = 1
        '
        'txtHutanNum
        '
        Me.txtHutanNum.BackColor = System.Drawing.Color.Azure
        Me.txtHutanNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHutanNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHutanNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtHutanNum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHutanNum.Location = New System.Drawing.Point(6, 4)
        Me.txtHutanNum.MaxLength = 8
        Me.txtHutanNum.Name = "txtHutanNum"
        Me.txtHutanNum.Size = New System.Drawing.Size(120, 12)
        Me.txtHutanNum.TabIndex = 1
        '
        'CsPanel12
        '
        Me.CsPanel12.BackColor = System.Drawing.Color.White
        Me.CsPanel12.BorderColor = System.Drawing.Color.DimGray
        Me.CsPanel12.Controls.Add(Me.lblKaigodo)
        Me.CsPanel12.ForeColor = System.Drawing.Color.Black
        Me.CsPanel12.Location = New System.Drawing.Point(44, 152)
        Me.CsPanel12.Name = "CsPanel12"
        Me.CsPanel12.Size = New System.Drawing.Size(91, 38)
        Me.CsPanel12.TabIndex = 18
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
        Me.CsPanel11.TabIndex = 17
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
        Me.CsPanel9.TabIndex = 18
        '
        'CsPanel14
        '
        Me.CsPanel14.BackColor = System.Drawing.Color.White
        Me.CsPanel14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CsPanel14.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel14.Controls.Add(Me.lblHihoken)
        Me.CsPanel14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CsPanel14.Location = New System.Drawing.Point(14, 61)
        Me.CsPanel14.Name = "CsPanel14"
        Me.CsPanel14.Size = New System.Drawing.Size(31, 165)
        Me.CsPanel14.TabIndex = 12
        '
        'lblHihoken
        '
        Me.lblHihoken.BackColor = System.Drawing.Color.White
        Me.lblHihoken.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHihoken.ForeColor = System.Drawing.Color.Black
        Me.lblHihoken.Location = New System.Drawing.Point(3, 25)
        Me.lblHihoken.Name = "lblHihoken"
        Me.lblHihoken.Size = New System.Drawing.Size(25, 100)
        Me.lblHihoken.TabIndex = 13
        Me.lblHihoken.Text = " 被保険者" & Global.Microsoft.VisualBasic.ChrW(12288)
        Me.lblHihoken.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.CsPanel18.TabIndex = 15
        '
        'CsPanel43
        '
        Me.CsPanel43.BorderColor = System.Drawing.Color.Gray
        Me.CsPanel43.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CsPanel43.Location = New System.Drawing.Point(345, 723)
        Me.CsPanel43.Name = "CsPanel43"
        Me.CsPanel43.Size = New System.Drawing.Size(108, 91)
        Me.CsPanel43.TabIndex = 135
        '
        'Tab
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.CsPanel83)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabCkeck)
        Me.Controls.Add(Me.CsPanel58)
        Me.Controls.Add(Me.CsPanel59)
        Me.Controls.Add(Me.CsPanel60)
        Me.Controls.Add(Me.CsPanel64)
        Me.Controls.Add(Me.CsPanel67)
        Me.Controls.Add(Me.cboChusiRiyu)
        Me.Controls.Add(Me.CsPanel68)
        Me.Controls.Add(Me.CsPanel66)
        Me.Controls.Add(Me.CsPanel65)
        Me.Controls.Add(Me.CsPanel87)
        Me.Controls.Add(Me.CsPanel81)
        Me.Controls.Add(Me.CsPanel86)
        Me.Controls.Add(Me.CsPanel63)
        Me.Controls.Add(Me.CsPanel80)
        Me.Controls.Add(Me.CsPanel82)
        Me.Controls.Add(Me.CsPanel62)
        Me.Controls.Add(Me.CsPanel79)
        Me.Controls.Add(Me.CsPanel57)
        Me.Controls.Add(Me.CsPanel61)
        Me.Controls.Add(Me.CsPanel56)
        Me.Controls.Add(Me.CsPanel78)
        Me.Controls.Add(Me.CsPanel55)
        Me.Controls.Add(Me.CsPanel54)
        Me.Controls.Add(Me.CsPanel77)
        Me.Controls.Add(Me.CsPanel53)
        Me.Controls.Add(Me.CsPanel52)
        Me.Controls.Add(Me.CsPanel76)
        Me.Controls.Add(Me.CsPanel51)
        Me.Controls.Add(Me.CsPanel50)
        Me.Controls.Add(Me.CsPanel75)
        Me.Controls.Add(Me.CsPanel49)
        Me.Controls.Add(Me.CsPanel74)
        Me.Controls.Add(Me.CsPanel48)
        Me.Controls.Add(Me.CsPanel47)
        Me.Controls.Add(Me.CsPanel46)
        Me.Controls.Add(Me.CsPanel45)
        Me.Controls.Add(Me.CsPanel44)
        Me.Controls.Add(Me.dgvKyuhu)
        Me.Controls.Add(Me.CsPanel40)
        Me.Controls.Add(Me.CsPanel103)
        Me.Controls.Add(Me.CsPanel99)
        Me.Controls.Add(Me.cpTeikyuYm)
        Me.Controls.Add(Me.CsPanel21)
        Me.Controls.Add(Me.CsPanel17)
        Me.Controls.Add(Me.CsPanel41)
        Me.Controls.Add(Me.CsPanel39)
        Me.Controls.Add(Me.CsPanel38)
        Me.Controls.Add(Me.CsPanel36)
        Me.Controls.Add(Me.CsPanel37)
        Me.Controls.Add(Me.CsPanel35)
        Me.Controls.Add(Me.CsPanel34)
        Me.Controls.Add(Me.CsPanel33)
        Me.Controls.Add(Me.CsPanel32)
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
        Me.Controls.Add(Me.CsPanel20)
        Me.Controls.Add(Me.lblSex)
        Me.Controls.Add(Me.CsPanel7)
        Me.Controls.Add(Me.CsPanel8)
        Me.Controls.Add(Me.CsPanel5)
        Me.Controls.Add(Me.CsPanel4)
        Me.Controls.Add(Me.cpJyukyuNum)
        Me.Controls.Add(Me.CsPanel3)
        Me.Controls.Add(Me.cpKohihutNum)
        Me.Controls.Add(Me.CsPanel12)
        Me.Controls.Add(Me.CsPanel11)
        Me.Controls.Add(Me.CsPanel9)
        Me.Controls.Add(Me.CsPanel14)
        Me.Controls.Add(Me.CsPanel18)
        Me.Controls.Add(Me.CsPanel43)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Name = "Tab"
        Me.Size = New System.Drawing.Size(889, 826)
        Me.CsPanel58.ResumeLayout(False)
        Me.CsPanel58.PerformLayout()
        Me.CsPanel59.ResumeLayout(False)
        Me.CsPanel59.PerformLayout()
        Me.CsPanel60.ResumeLayout(False)
        Me.CsPanel60.PerformLayout()
        Me.CsPanel64.ResumeLayout(False)
        Me.CsPanel64.PerformLayout()
        Me.CsPanel67.ResumeLayout(False)
        Me.CsPanel67.PerformLayout()
        Me.CsPanel68.ResumeLayout(False)
        Me.CsPanel68.PerformLayout()
        Me.CsPanel66.ResumeLayout(False)
        Me.CsPanel66.PerformLayout()
        Me.CsPanel65.ResumeLayout(False)
        Me.CsPanel65.PerformLayout()
        Me.CsPanel63.ResumeLayout(False)
        Me.CsPanel63.PerformLayout()
        Me.CsPanel80.ResumeLayout(False)
        Me.CsPanel62.ResumeLayout(False)
        Me.CsPanel62.PerformLayout()
        Me.CsPanel79.ResumeLayout(False)
        Me.CsPanel79.PerformLayout()
        Me.CsPanel57.ResumeLayout(False)
        Me.CsPanel61.ResumeLayout(False)
        Me.CsPanel61.PerformLayout()
        Me.CsPanel56.ResumeLayout(False)
        Me.CsPanel78.ResumeLayout(False)
        Me.CsPanel78.PerformLayout()
        Me.CsPanel55.ResumeLayout(False)
        Me.CsPanel54.ResumeLayout(False)
        Me.CsPanel77.ResumeLayout(False)
        Me.CsPanel77.PerformLayout()
        Me.CsPanel53.ResumeLayout(False)
        Me.CsPanel52.ResumeLayout(False)
        Me.CsPanel76.ResumeLayout(False)
        Me.CsPanel76.PerformLayout()
        Me.CsPanel51.ResumeLayout(False)
        Me.CsPanel50.ResumeLayout(False)
        Me.CsPanel75.ResumeLayout(False)
        Me.CsPanel75.PerformLayout()
        Me.CsPanel49.ResumeLayout(False)
        Me.CsPanel74.ResumeLayout(False)
        Me.CsPanel74.PerformLayout()
        Me.CsPanel48.ResumeLayout(False)
        Me.CsPanel47.ResumeLayout(False)
        Me.CsPanel46.ResumeLayout(False)
        Me.CsPanel46.PerformLayout()
        Me.CsPanel45.ResumeLayout(False)
        Me.CsPanel44.ResumeLayout(False)
        CType(Me.dgvKyuhu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CsPanel40.ResumeLayout(False)
        Me.CsPanel40.PerformLayout()
        Me.CsPanel103.ResumeLayout(False)
        Me.CsPanel103.PerformLayout()
        Me.CsPanel99.ResumeLayout(False)
        Me.CsPanel99.PerformLayout()
        Me.cpTeikyuYm.ResumeLayout(False)
        Me.cpTeikyuYm.PerformLayout()
        Me.CsPanel21.ResumeLayout(False)
        Me.CsPanel21.PerformLayout()
        Me.CsPanel17.ResumeLayout(False)
        Me.CsPanel17.PerformLayout()
        Me.CsPanel89.ResumeLayout(False)
        Me.CsPanel89.PerformLayout()
        Me.CsPanel91.ResumeLayout(False)
        Me.CsPanel91.PerformLayout()
        Me.CsPanel90.ResumeLayout(False)
        Me.CsPanel90.PerformLayout()
        Me.CsPanel41.ResumeLayout(False)
        Me.CsPanel39.ResumeLayout(False)
        Me.CsPanel38.ResumeLayout(False)
        Me.CsPanel36.ResumeLayout(False)
        Me.CsPanel36.PerformLayout()
        Me.CsPanel37.ResumeLayout(False)
        Me.CsPanel35.ResumeLayout(False)
        Me.CsPanel35.PerformLayout()
        Me.CsPanel34.ResumeLayout(False)
        Me.CsPanel33.ResumeLayout(False)
        Me.CsPanel32.ResumeLayout(False)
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
        Me.CsPanel20.ResumeLayout(False)
        Me.CsPanel20.PerformLayout()
        Me.CsPanel7.ResumeLayout(False)
        Me.CsPanel8.ResumeLayout(False)
        Me.CsPanel8.PerformLayout()
        Me.CsPanel5.ResumeLayout(False)
        Me.CsPanel4.ResumeLayout(False)
        Me.cpJyukyuNum.ResumeLayout(False)
        Me.cpJyukyuNum.PerformLayout()
        Me.CsPanel3.ResumeLayout(False)
        Me.cpKohihutNum.ResumeLayout(False)
        Me.cpKohihutNum.PerformLayout()
        Me.CsPanel12.ResumeLayout(False)
        Me.CsPanel11.ResumeLayout(False)
        Me.CsPanel9.ResumeLayout(False)
        Me.CsPanel14.ResumeLayout(False)
        Me.CsPanel18.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
