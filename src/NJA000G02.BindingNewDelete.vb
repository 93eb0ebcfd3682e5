' Keeps the form's record tab pages in step with the DataTables held in dsYosiki. TabDataBinding
' wires a Tab control's fields to a one-row table, and LoadFromTabInit copies a stored row into
' the controls and the 20-row grid. The new and delete button handlers add or remove a page
' together with its table. The order of names in dsYosiki.DtList is kept equal to the order of tab
' pages, so a page index also indexes DtList and sets dsYosiki.SelectedTableIndex. Both handlers
' back up YosikiData.dat first and stop if that fails, and they set bCheckFlg while pages are
' inserted, selected or disposed.
Partial Public Class NJA000G02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TabInit(システム情報表示)
    ''' </summary>
    ''' <param name="dtYosiki">システム情報</param>
    ''' <param name="obj">TabPageコントロール</param>
    ''' <returns>0: 正常終了、-1: 異常終了</returns>
    Public Function TabDataBinding(ByRef dtYosiki As DataTable, ByRef obj As Tab, ByVal Newflg As Integer) As Integer
        ' Binds every field of the Tab to the table, so afterwards editing a control updates the
        ' table's current row (the first row right after binding) with no separate copy step. Any
        ' exception, such as a column name missing from dtYosiki or a control property already
        ' bound, is swallowed and reported only as -1; btnNew_Click does not look at the result.
        Try

            ' Appends an empty row, while everything below reads and binds row 0, so this relies
            ' on dtYosiki having no rows before the call.
            dtYosiki.Rows.Add()
            ' For a new record the radio buttons' current states are copied into the row first,
            ' because adding a binding pushes the row's value into the control; without this the
            ' buttons would be driven from the new row's empty columns instead of keeping their
            ' states.
            If Newflg = common.NewFlg Then
                dtYosiki.Rows(0)("性別(男)") = obj.rbtGender1.Checked
                dtYosiki.Rows(0)("性別(女)") = obj.rbtGender2.Checked
                dtYosiki.Rows(0)("要介護(支援)状態区分(要介護1)") = obj.rbtKaigodo1.Checked
                dtYosiki.Rows(0)("要介護(支援)状態区分(要介護2)") = obj.rbtKaigodo2.Checked
                dtYosiki.Rows(0)("要介護(支援)状態区分(要介護3)") = obj.rbtKaigodo3.Checked
                dtYosiki.Rows(0)("要介護(支援)状態区分(要介護4)") = obj.rbtKaigodo4.Checked
                dtYosiki.Rows(0)("要介護(支援)状態区分(要介護5)") = obj.rbtKaigodo5.Checked
                dtYosiki.Rows(0)("要介護(支援)状態区分(要支援1)") = obj.rbtKaigodo6.Checked
                dtYosiki.Rows(0)("要介護(支援)状態区分(要支援2)") = obj.rbtKaigodo7.Checked
            End If
            ' Text bindings use the default update mode, so a typed value reaches the row when the
            ' control is validated, not on each keystroke.
            obj.txtHutanNum.DataBindings.Add("Text", dtYosiki, "公費負担者番号")
            obj.txtJukyuNum.DataBindings.Add("Text", dtYosiki, "公費受給者番号")
            obj.txtYear.DataBindings.Add("Text", dtYosiki, "サービス提供年月(年)")
            obj.txtMonth.DataBindings.Add("Text", dtYosiki, "サービス提供年月(月)")
            obj.txtHokenNum.DataBindings.Add("Text", dtYosiki, "保険者番号")
            obj.txtHihokenNum.DataBindings.Add("Text", dtYosiki, "被保険者番号")
            obj.txtNameKana.DataBindings.Add("Text", dtYosiki, "被保険者氏名(ﾌﾘｶﾞﾅ)")
            obj.txtName.DataBindings.Add("Text", dtYosiki, "被保険者氏名")
            obj.txtBirthYear.DataBindings.Add("Text", dtYosiki, "生年月日(年)")
            obj.txtBirthMonth.DataBindings.Add("Text", dtYosiki, "生年月日(月)")
            obj.txtBirthDay.DataBindings.Add("Text", dtYosiki, "生年月日(日)")
            ' Radio buttons are bound with formatting off and OnPropertyChanged, so each check or
            ' uncheck is written to its Boolean column at once; every button has its own column,
            ' so the seven-button care-level group is stored as seven separate True/False values.
            obj.rbtGender1.DataBindings.Add("Checked", dtYosiki, "性別(男)", False, DataSourceUpdateMode.OnPropertyChanged)
            obj.rbtGender2.DataBindings.Add("Checked", dtYosiki, "性別(女)", False, DataSourceUpdateMode.OnPropertyChanged)
            obj.rbtKaigodo1.DataBindings.Add("Checked", dtYosiki, "要介護(支援)状態区分(要介護1)", False, DataSourceUpdateMode.OnPropertyChanged)
            obj.rbtKaigodo2.DataBindings.Add("Checked", dtYosiki, "要介護(支援)状態区分(要介護2)", False, DataSourceUpdateMode.OnPropertyChanged)
            obj.rbtKaigodo3.DataBindings.Add("Checked", dtYosiki, "要介護(支援)状態区分(要介護3)", False, DataSourceUpdateMode.OnPropertyChanged)
            obj.rbtKaigodo4.DataBindings.Add("Checked", dtYosiki, "要介護(支援)状態区分(要介護4)", False, DataSourceUpdateMode.OnPropertyChanged)
            obj.rbtKaigodo5.DataBindings.Add("Checked", dtYosiki, "要介護(支援)状態区分(要介護5)", False, DataSourceUpdateMode.OnPropertyChanged)
            obj.rbtKaigodo6.DataBindings.Add("Checked", dtYosiki, "要介護(支援)状態区分(要支援1)", False, DataSourceUpdateMode.OnPropertyChanged)
            obj.rbtKaigodo7.DataBindings.Add("Checked", dtYosiki, "要介護(支援)状態区分(要支援2)", False, DataSourceUpdateMode.OnPropertyChanged)
            obj.txtNinteiStrYear.DataBindings.Add("Text", dtYosiki, "認定有効期間(From)(年)")
            obj.txtNinteiStrMonth.DataBindings.Add("Text", dtYosiki, "認定有効期間(From)(月)")
            obj.txtNinteiStrDay.DataBindings.Add("Text", dtYosiki, "認定有効期間(From)(日)")
            obj.txtNinteiEndYear.DataBindings.Add("Text", dtYosiki, "認定有効期間(To)(年)")
            obj.txtNinteiEndMonth.DataBindings.Add("Text", dtYosiki, "認定有効期間(To)(月)")
            obj.txtNinteiEndDay.DataBindings.Add("Text", dtYosiki, "認定有効期間(To)(日)")
            obj.txtJigyoNum.DataBindings.Add("Text", dtYosiki, "事業所番号")
            obj.txtJigyoName.DataBindings.Add("Text", dtYosiki, "事業所名称")
            obj.txtPostCode1.DataBindings.Add("Text", dtYosiki, "郵便(前3桁)")
            obj.txtPostCode2.DataBindings.Add("Text", dtYosiki, "郵便(後4桁)")
            obj.txtAddress.DataBindings.Add("Text", dtYosiki, "事業所所在地")
            obj.txtTelNum.DataBindings.Add("Text", dtYosiki, "電話番号")
            ' The combo boxes bind their Text, so the row holds the shown text rather than a
            ' selected index.
            obj.cboServicePlan.DataBindings.Add("Text", dtYosiki, "作成区分")
            obj.txtMakeJigyoNum.DataBindings.Add("Text", dtYosiki, "事業所番号(居宅介護支援事業所)")
            obj.txtMakeJigyoName.DataBindings.Add("Text", dtYosiki, "事業所名称(居宅介護支援事業所)")
            obj.txtStrYear.DataBindings.Add("Text", dtYosiki, "開始年月日(年)")
            obj.txtStrMonth.DataBindings.Add("Text", dtYosiki, "開始年月日(月)")
            obj.txtStrDay.DataBindings.Add("Text", dtYosiki, "開始年月日(日)")
            obj.txtEndYear.DataBindings.Add("Text", dtYosiki, "中止年月日(年)")
            obj.txtEndMonth.DataBindings.Add("Text", dtYosiki, "中止年月日(月)")
            obj.txtEndDay.DataBindings.Add("Text", dtYosiki, "中止年月日(日)")
            obj.cboChusiRiyu.DataBindings.Add("Text", dtYosiki, "中止理由")
            obj.txtServiceCode.DataBindings.Add("Text", dtYosiki, "①サービス種類コード")
            obj.txtServiceName.DataBindings.Add("Text", dtYosiki, "②名称")
            obj.txtServiceDays.DataBindings.Add("Text", dtYosiki, "③サービス実日数")
            obj.txtServiceUnit.DataBindings.Add("Text", dtYosiki, "④計画単位数")
            obj.txtTaisyoUnit.DataBindings.Add("Text", dtYosiki, "⑤限度額管理対象単位数")
            obj.txtTaisyogaiUnit.DataBindings.Add("Text", dtYosiki, "⑥限度額管理対象外単位数")
            obj.txtKyuhuUnit.DataBindings.Add("Text", dtYosiki, "⑦給付単位数")
            obj.txtKohuUnit.DataBindings.Add("Text", dtYosiki, "⑧公費分単位数")
            obj.txtUnitApiece.DataBindings.Add("Text", dtYosiki, "⑨単位数単価")
            obj.txtSekyu.DataBindings.Add("Text", dtYosiki, "⑩保険請求額")
            obj.txtHutan.DataBindings.Add("Text", dtYosiki, "⑪利用者負担額")
            obj.txtKohiSeikyu.DataBindings.Add("Text", dtYosiki, "⑫公費請求額")
            obj.txtKohiHutan.DataBindings.Add("Text", dtYosiki, "⑬公費分本人負担")
            obj.txtHokenPer.DataBindings.Add("Text", dtYosiki, "給付率(保険)")
            obj.txtKohiPer.DataBindings.Add("Text", dtYosiki, "給付率(公費)")

            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Fills the Tab's controls from row 0 by direct assignment instead of binding. Every value
    ''' goes through ToString, so DBNull shows as an empty string. The row must contain every column
    ''' read here, including the twenty numbered sets used for the grid, or the indexer throws;
    ''' nothing is caught in this method.
    ''' </summary>
    Public Sub LoadFromTabInit(ByVal dtYosiki As DataTable, ByRef obj As Tab)

        obj.txtHutanNum.Text = dtYosiki.Rows(0)("公費負担者番号").ToString
        obj.txtJukyuNum.Text = dtYosiki.Rows(0)("公費受給者番号").ToString
        obj.txtYear.Text = dtYosiki.Rows(0)("サービス提供年月(年)").ToString
        obj.txtMonth.Text = dtYosiki.Rows(0)("サービス提供年月(月)").ToString
        obj.txtHokenNum.Text = dtYosiki.Rows(0)("保険者番号").ToString
        obj.txtHihokenNum.Text = dtYosiki.Rows(0)("被保険者番号").ToString
        obj.txtNameKana.Text = dtYosiki.Rows(0)("被保険者氏名(ﾌﾘｶﾞﾅ)").ToString
        obj.txtName.Text = dtYosiki.Rows(0)("被保険者氏名").ToString
        obj.txtBirthYear.Text = dtYosiki.Rows(0)("生年月日(年)").ToString
        obj.txtBirthMonth.Text = dtYosiki.Rows(0)("生年月日(月)").ToString
        obj.txtBirthDay.Text = dtYosiki.Rows(0)("生年月日(日)").ToString
        ' A button is checked only when the stored value prints as "True"; False, DBNull or any
        ' other text leaves it unchecked, so a record with neither gender column set shows neither
        ' button selected.
        If dtYosiki.Rows(0)("性別(男)").ToString = "True" Then
            obj.rbtGender1.Checked = True
        Else
            obj.rbtGender1.Checked = False
        End If
        ' TabStop is set back to True after each Checked assignment so every radio button stays
        ' reachable with the Tab key whatever its checked state.
        obj.rbtGender1.TabStop = True
        If dtYosiki.Rows(0)("性別(女)").ToString = "True" Then
            obj.rbtGender2.Checked = True
        Else
            obj.rbtGender2.Checked = False
        End If
        obj.rbtGender2.TabStop = True
        If dtYosiki.Rows(0)("要介護(支援)状態区分(要介護1)").ToString = "True" Then
            obj.rbtKaigodo1.Checked = True
        Else
            obj.rbtKaigodo1.Checked = False
        End If
        obj.rbtKaigodo1.TabStop = True
        If dtYosiki.Rows(0)("要介護(支援)状態区分(要介護2)").ToString = "True" Then
            obj.rbtKaigodo2.Checked = True
        Else
            obj.rbtKaigodo2.Checked = False
        End If
        obj.rbtKaigodo2.TabStop = True
        If dtYosiki.Rows(0)("要介護(支援)状態区分(要介護3)").ToString = "True" Then
            obj.rbtKaigodo3.Checked = True
        Else
            obj.rbtKaigodo3.Checked = False
        End If
        obj.rbtKaigodo3.TabStop = True
        If dtYosiki.Rows(0)("要介護(支援)状態区分(要介護4)").ToString = "True" Then
            obj.rbtKaigodo4.Checked = True
        Else
            obj.rbtKaigodo4.Checked = False
        End If
        obj.rbtKaigodo4.TabStop = True
        If dtYosiki.Rows(0)("要介護(支援)状態区分(要介護5)").ToString = "True" Then
            obj.rbtKaigodo5.Checked = True
        Else
            obj.rbtKaigodo5.Checked = False
        End If
        obj.rbtKaigodo5.TabStop = True
        If dtYosiki.Rows(0)("要介護(支援)状態区分(要支援1)").ToString = "True" Then
            obj.rbtKaigodo6.Checked = True
        Else
            obj.rbtKaigodo6.Checked = False
        End If
        obj.rbtKaigodo6.TabStop = True
        If dtYosiki.Rows(0)("要介護(支援)状態区分(要支援2)").ToString = "True" Then
            obj.rbtKaigodo7.Checked = True
        Else
            obj.rbtKaigodo7.Checked = False
        End If
        obj.rbtKaigodo7.TabStop = True
        obj.txtNinteiStrYear.Text = dtYosiki.Rows(0)("認定有効期間(From)(年)").ToString
        obj.txtNinteiStrMonth.Text = dtYosiki.Rows(0)("認定有効期間(From)(月)").ToString
        obj.txtNinteiStrDay.Text = dtYosiki.Rows(0)("認定有効期間(From)(日)").ToString
        obj.txtNinteiEndYear.Text = dtYosiki.Rows(0)("認定有効期間(To)(年)").ToString
        obj.txtNinteiEndMonth.Text = dtYosiki.Rows(0)("認定有効期間(To)(月)").ToString
        obj.txtNinteiEndDay.Text = dtYosiki.Rows(0)("認定有効期間(To)(日)").ToString
        obj.txtJigyoNum.Text = dtYosiki.Rows(0)("事業所番号").ToString
        obj.txtJigyoName.Text = dtYosiki.Rows(0)("事業所名称").ToString
        obj.txtPostCode1.Text = dtYosiki.Rows(0)("郵便(前3桁)").ToString
        obj.txtPostCode2.Text = dtYosiki.Rows(0)("郵便(後4桁)").ToString
        obj.txtAddress.Text = dtYosiki.Rows(0)("事業所所在地").ToString
        obj.txtTelNum.Text = dtYosiki.Rows(0)("電話番号").ToString
        obj.cboServicePlan.Text = dtYosiki.Rows(0)("作成区分").ToString
        obj.txtMakeJigyoNum.Text = dtYosiki.Rows(0)("事業所番号(居宅介護支援事業所)").ToString
        obj.txtMakeJigyoName.Text = dtYosiki.Rows(0)("事業所名称(居宅介護支援事業所)").ToString
        obj.txtStrYear.Text = dtYosiki.Rows(0)("開始年月日(年)").ToString
        obj.txtStrMonth.Text = dtYosiki.Rows(0)("開始年月日(月)").ToString
        obj.txtStrDay.Text = dtYosiki.Rows(0)("開始年月日(日)").ToString
        obj.txtEndYear.Text = dtYosiki.Rows(0)("中止年月日(年)").ToString
        obj.txtEndMonth.Text = dtYosiki.Rows(0)("中止年月日(月)").ToString
        obj.txtEndDay.Text = dtYosiki.Rows(0)("中止年月日(日)").ToString
        obj.cboChusiRiyu.Text = dtYosiki.Rows(0)("中止理由").ToString


        ' Builds 20 grid rows from the numbered column sets; since + binds tighter than &, i = 0
        ' reads "サービス内容1" and i = 19 reads "サービス内容20". Rows are addressed by i right after each
        ' Add, so the grid is expected to be empty on entry, and cells 0 to 7 take the eight
        ' fields of one set in the same order on every row.
        For i As Integer = 0 To 19
            obj.dgvKyuhu.Rows.Add()
            obj.dgvKyuhu.Rows(i).Cells(0).Value = dtYosiki.Rows(0)("サービス内容" & i + 1).ToString
            obj.dgvKyuhu.Rows(i).Cells(1).Value = dtYosiki.Rows(0)("サービスコード" & i + 1).ToString
            obj.dgvKyuhu.Rows(i).Cells(2).Value = dtYosiki.Rows(0)("単位数" & i + 1).ToString
            obj.dgvKyuhu.Rows(i).Cells(3).Value = dtYosiki.Rows(0)("回数" & i + 1).ToString
            obj.dgvKyuhu.Rows(i).Cells(4).Value = dtYosiki.Rows(0)("サービス単位数" & i + 1).ToString
            obj.dgvKyuhu.Rows(i).Cells(5).Value = dtYosiki.Rows(0)("公費分回数" & i + 1).ToString
            obj.dgvKyuhu.Rows(i).Cells(6).Value = dtYosiki.Rows(0)("公費対象単位数" & i + 1).ToString
            obj.dgvKyuhu.Rows(i).Cells(7).Value = dtYosiki.Rows(0)("摘要" & i + 1).ToString
        Next
        ' Under Mono a cell edit may already be open here: it must show the loaded value, not write back its old text.
        obj.dgvKyuhu.RefreshEdit()

        ' The totals ① to ⑬ and the two benefit rates are loaded last and copied as stored text,
        ' with no recalculation here.
        obj.txtServiceCode.Text = dtYosiki.Rows(0)("①サービス種類コード").ToString
        obj.txtServiceName.Text = dtYosiki.Rows(0)("②名称").ToString
        obj.txtServiceDays.Text = dtYosiki.Rows(0)("③サービス実日数").ToString
        obj.txtServiceUnit.Text = dtYosiki.Rows(0)("④計画単位数").ToString
        obj.txtTaisyoUnit.Text = dtYosiki.Rows(0)("⑤限度額管理対象単位数").ToString
        obj.txtTaisyogaiUnit.Text = dtYosiki.Rows(0)("⑥限度額管理対象外単位数").ToString
        obj.txtKyuhuUnit.Text = dtYosiki.Rows(0)("⑦給付単位数").ToString
        obj.txtKohuUnit.Text = dtYosiki.Rows(0)("⑧公費分単位数").ToString
        obj.txtUnitApiece.Text = dtYosiki.Rows(0)("⑨単位数単価").ToString
        obj.txtSekyu.Text = dtYosiki.Rows(0)("⑩保険請求額").ToString
        obj.txtHutan.Text = dtYosiki.Rows(0)("⑪利用者負担額").ToString
        obj.txtKohiSeikyu.Text = dtYosiki.Rows(0)("⑫公費請求額").ToString
        obj.txtKohiHutan.Text = dtYosiki.Rows(0)("⑬公費分本人負担").ToString
        obj.txtHokenPer.Text = dtYosiki.Rows(0)("給付率(保険)").ToString
        obj.txtKohiPer.Text = dtYosiki.Rows(0)("給付率(公費)").ToString
    End Sub

    ''' <summary>
    ''' 新規作成処理
    ''' </summary>
    Private Sub btnNew_Click(sender As System.Object, e As System.EventArgs) Handles btnNew.Click
        ' Creates a new record as a new first tab. The table is built first, but nothing is added
        ' to dsYosiki or the TabControl until both the check and the backup have passed, so either
        ' refusal leaves the form unchanged.
        Try
            Dim responce As Integer
            Dim obj As Tab
            Dim dtYosiki As DataTable
            Dim txtName As Control
            Dim txtHihokenNum As Control
            dtYosiki = CreateYosikiDataTable()
            ' g_iCurrentTab is refreshed from the selection before checking, so Check_Common
            ' validates the page the user is leaving.
            g_iCurrentTab = TabControl1.SelectedIndex
            responce = Check_Common(g_iCurrentTab)
            ' A non-zero check result only warns: Yes returns so the user can fix the page, No
            ' carries on and the new record is created anyway, keeping the entries with their
            ' errors.
            If Not responce = 0 Then
                responce = MsgBox("入力内容にエラーがあります。修正しますか？" & vbCrLf & "(「いいえ」を選択した場合、エラーを修正しなくても入力内容は保存されます。)", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "確認")
                If responce = MsgBoxResult.Yes Then
                    TabControl1.Refresh()
                    Return
                End If
            End If
            'バックアップ
            responce = FileBackUp(System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData.dat"), System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData_bak.dat"), dsYosiki)    'YosikiData.datのバックアップ
            If Not responce = 0 Then
                MsgBox(String.Format("画面情報ファイルの書込みに失敗しました。[{0}]", System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData.dat")), MsgBoxStyle.Critical, "エラー")
                Return
            End If
            ' The page being left gets a two-line caption, insured number over name, read while
            ' g_iCurrentTab still indexes that page, before the new page shifts the indexes.
            txtHihokenNum = FindControl(TabControl1.TabPages(g_iCurrentTab), "txtHihokenNum")
            txtName = FindControl(TabControl1.TabPages(g_iCurrentTab), "txtName")
            TabControl1.TabPages(g_iCurrentTab).Text = txtHihokenNum.Text & vbCrLf & txtName.Text

            ' bCheckFlg stays True while the new page is inserted and selected, and is cleared at
            ' the end of this block.
            bCheckFlg = True
            obj = New Tab
            ' NewFlg makes TabDataBinding store the new Tab's default radio states in the row
            ' before binding; AcceptChanges then marks that row as unchanged.
            TabDataBinding(dtYosiki, obj, NewFlg)
            dtYosiki.AcceptChanges()
            ' The time-based name is the table's key both in DtList and in the DataSet's table
            ' collection, and btnDel_Click later removes the table by it.
            dtYosiki.TableName = "TableName" + Now.ToString("yyyyMMddHHmmssfff")
            ' The name goes to index 0 of DtList to match the page inserted at index 0 below, and
            ' SelectedTableIndex points to it; the DataSet simply appends the table, so only
            ' DtList follows tab order.
            dsYosiki.SelectedTableIndex = 0
            dsYosiki.DtList.Insert(0, dtYosiki.TableName)
            dsYosiki.DdataSet.Tables.Add(dtYosiki)
            ' Inserting at 0 moves every existing page one place right, so the page that was
            ' selected is now at index 1.
            TabControl1.TabPages.Insert(0, "")
            TabControl1.TabPages(0).Controls.Add(obj)
            TabControl1.TabPages(0).Text = "作成中"
            ' Under Mono the page inserted at the selected index 0 is shown only after the selection moves.
            TabControl1.SelectedIndex = 1
            TabControl1.SelectedTab = TabControl1.TabPages(0)
            ' InitControl runs on the page once it is selected, and g_iCurrentTab is then set to 0
            ' to match.
            InitControl(TabControl1.TabPages(0))
            g_iCurrentTab = 0
            bCheckFlg = False

            ScrollControlIntoView(btnNew)
        Catch ex As Exception
            MsgBox(String.Format("新規被保険者作成に失敗しました。" & vbCrLf & "エラーコード：{0}　エラー内容：{1}", Err.Number.ToString(), ex.Message), MsgBoxStyle.Critical, "エラー")

        End Try

    End Sub
    ''' <summary>
    ''' 削除処理
    ''' </summary>
    Private Sub btnDel_Click(sender As System.Object, e As System.EventArgs) Handles btnDel.Click
        ' Removes the selected record, or, when it is the only tab, empties it in place, so the
        ' form keeps at least one page.
        Try
            Dim responce As Integer
            Dim iTabcount As Integer
            Dim iCurrenttabindex As Integer
            Dim chkObj As Control
            Dim tabObj As Tab
            Dim ChilePage As New ArrayList
            Dim i As Integer
            Dim ii As Integer
            Dim dtkey As Object
            responce = MsgBox("被保険者の請求情報を削除してよろしいですか？", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "確認")
            If Not responce = MsgBoxResult.Yes Then
                Return
            End If
            ' Tab count and selected index are read before the backup, and the rest of the handler
            ' works from these saved values.
            iTabcount = TabControl1.TabCount
            iCurrenttabindex = TabControl1.SelectedIndex
            ' As for a new record, nothing is removed unless FileBackUp returns 0.
            responce = FileBackUp(System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData.dat"), System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData_bak.dat"), dsYosiki)    'YosikiData.datのバックアップ
            If Not responce = 0 Then
                MsgBox(String.Format("画面情報ファイルの書込みに失敗しました。[{0}]", System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData.dat")), MsgBoxStyle.Critical, "エラー")
                Return
            End If

            ' With a single tab the page is reset instead of removed: controls are reinitialised,
            ' the caption returns to "作成中", every control named by YosikiCheckListCreat loses its
            ' error marking (Azure background, empty tooltip), and TabCkeck is set to "0".
            If iTabcount = 1 Then
                InitControl(TabControl1.TabPages(0))
                TabControl1.TabPages(0).Text = "作成中"
                g_iCurrentTab = 0
                ' The result of looking up the name "Tab" is used as a Tab, so the page must hold
                ' a control of that name and type.
                chkObj = FindControl(TabControl1.TabPages(g_iCurrentTab), "Tab")
                tabObj = chkObj
                YosikiCheckListCreat(ChilePage)

                For i = 0 To ChilePage.Count - 1
                    chkObj = FindControl(tabObj, ChilePage(i).ToString)
                    chkObj.BackColor = Color.Azure
                    tabObj.TabToolTip.SetToolTip(chkObj, "")
                Next
                tabObj.TabCkeck.Text = "0"

                ' The twenty numbered grid sets in the only remaining table are blanked; ii = 0,
                ' for example, clears サービス内容1 through 摘要1.
                For ii = 0 To 19
                    dsYosiki.DdataSet.Tables(0).Rows(0)("サービス内容" & ii + 1) = ""
                    dsYosiki.DdataSet.Tables(0).Rows(0)("サービスコード" & ii + 1) = ""
                    dsYosiki.DdataSet.Tables(0).Rows(0)("単位数" & ii + 1) = ""
                    dsYosiki.DdataSet.Tables(0).Rows(0)("回数" & ii + 1) = ""
                    dsYosiki.DdataSet.Tables(0).Rows(0)("サービス単位数" & ii + 1) = ""
                    dsYosiki.DdataSet.Tables(0).Rows(0)("公費分回数" & ii + 1) = ""
                    dsYosiki.DdataSet.Tables(0).Rows(0)("公費対象単位数" & ii + 1) = ""
                    dsYosiki.DdataSet.Tables(0).Rows(0)("摘要" & ii + 1) = ""

                Next
            Else

                ' The key is taken by tab index, which works because DtList is kept in tab order;
                ' the same name then removes the table from the DataSet.
                dtkey = dsYosiki.DtList(iCurrenttabindex)

                dsYosiki.DtList.Remove(dtkey)
                dsYosiki.DdataSet.Tables.Remove(dtkey)


                bCheckFlg = True
                ' Another page is selected before the current one is disposed, which also takes it
                ' out of the TabControl. Deleting page 0 selects page 1, which becomes page 0 once
                ' the old one is gone, hence SelectedTableIndex 0; deleting page 2 of 3 selects
                ' page 1 and sets SelectedTableIndex 1, matching DtList after the removal.
                If iCurrenttabindex = 0 Then
                    TabControl1.SelectedTab = TabControl1.TabPages(1)
                    dsYosiki.SelectedTableIndex = 0
                    TabControl1.TabPages(0).Dispose()

                Else
                    TabControl1.SelectedTab = TabControl1.TabPages(iCurrenttabindex - 1)
                    dsYosiki.SelectedTableIndex = iCurrenttabindex - 1
                    TabControl1.TabPages(iCurrenttabindex).Dispose()

                End If
                ' Read after disposal, so g_iCurrentTab holds the selected page's index in the
                ' shortened tab list.
                g_iCurrentTab = TabControl1.SelectedIndex
                bCheckFlg = False
            End If
            ' Both paths end by scrolling the new-record button into view and repainting the tabs.
            ScrollControlIntoView(btnNew)
            TabControl1.Refresh()
        Catch ex As Exception
            MsgBox(String.Format("被保険者削除に失敗しました。" & vbCrLf & "エラーコード：{0}　エラー内容：{1}", Err.Number.ToString(), ex.Message), MsgBoxStyle.Critical, "エラー")


        End Try
    End Sub
End Class
