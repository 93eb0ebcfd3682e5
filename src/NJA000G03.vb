' Windows Forms screen for a list of billing records, with one record per tab. Each tab page holds
' a TabD panel whose controls are data-bound to row 0 of its own DataTable in the shared dsDoct.
' Load rebuilds the tabs from the saved screen file. The New, Copy, Delete, Clear and Count
' buttons edit the tabs, and Check_Common runs a fixed chain of field checks that colours controls
' and flags the tab. Before most changes, the handlers call FileBackUp on dsDoct and abort if it
' fails. btnOut writes every record to a CSV claim file, keeps a copy of the screen file for
' btnRead, and then resets the screen to one empty tab.
Imports System.IO
Imports System.Text

''' <summary>
''' The form shares state with the module members dsDoct, g_iCurrentDoctTab and DataSavePath. The
''' rule the handlers keep is that TabControl1.TabPages(i) shows the table named dsDoct.DtList(i) in
''' dsDoct.DdataSet. For that reason, pages and keys are always inserted at, or removed from, the
''' same index together. dsDoct.SelectedTableIndex follows the selected page.
''' </summary>
Public Class NJA000G03
    Private Shared m_vb6FormDefInstance As NJA000G03
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Hands out one shared form, built lazily. A new instance is made on first use, and again
    ''' whenever the stored one has been disposed, so a closed form is replaced rather than reused.
    ''' The setter stores whatever instance it is given.
    ''' </summary>
    Public Shared Property DefInstance() As NJA000G03
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' This flag is True only while the constructor on the next line runs, and it is
                ' reset straight after.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New NJA000G03()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As NJA000G03)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''医療機関チェック用データテーブル
    Public checkHisyuTable As New DataTable
    ''' <summary>
    ''' Each check table is rebuilt by its *_Proc method on every validation run. Each one has a
    ''' column per control name, and row 0 holds "0", or "1" for a flagged control after the helper
    ''' check has run. Check_Common reads row 0 back to pick the control to focus.
    ''' </summary>
    Public checkHankakuSujiTable As New DataTable
    ''' <summary>
    ''' Rebuilt by HankakuEiSuCheck_Proc. It has only the txtHihokenNum and txtJigyoNum columns.
    ''' </summary>
    Private checkHankakuEiSuTable As New DataTable
    ''' <summary>
    ''' Its columns are date-field prefixes (txt, txtBirth, txtRequest, txtCreate, txtSend), not
    ''' full control names. This is why Check_Common appends "Year" when it focuses a control from
    ''' this table.
    ''' </summary>
    Public checkDataTable As New DataTable
    ''' <summary>
    ''' Rebuilt by MaxCheck_Proc. Row 0 carries the result flags, and row 1 marks the numeric amount
    ''' and point columns with "1".
    ''' </summary>
    Public checkMaxHashByteTable As New DataTable
    ''' <summary>
    ''' Maps a control name to its maximum length, stored as a string (for example txtAddress →
    ''' "128"). It is cleared and refilled by MaxCheck_Proc, and the tooltip text is read from it.
    ''' </summary>
    Private DoctHashByreList As Hashtable = New Hashtable
    Public checkHuruTable As New DataTable
    ''' <summary>
    ''' Maps a control name to the exact length it must have (txtHokenNum → "6", txtHihokenNum and
    ''' txtJigyoNum → "10"). It is cleared and refilled by HuruCheck_Proc and read back for the
    ''' tooltip.
    ''' </summary>
    Private DoctHuruList As New Hashtable

    ''チェックフラグ
    Private bCheckFlg As Boolean

    ''' <summary>
    ''' iErrCode and strErrMessage are passed by btnPrint to GetPrinter and ReportPrint, which may
    ''' fill them. Nothing in this class reads them afterwards.
    ''' </summary>
    Private iErrCode As Integer
    Private strErrMessage As New StringBuilder()      ''エラーメッセージ
    ''出力帳票ID
    Private sXmlFile As String = String.Empty       ''帳票ﾌｧｲﾙ名
    ''' <summary>
    ''' sXmlFile and sCsvFile are set again on every print: the layout XML under the current
    ''' directory, and the data CSV under DataSavePath.
    ''' </summary>
    Private sCsvFile As String = String.Empty        ''データファイル名
    Private strPrintName As String = String.Empty    '' 決定用プリンタ名
    ''' <summary>
    ''' btnPrint sets this to 1 before each call to ReportPrint.
    ''' </summary>
    Private lngPrintMode As Integer         ''印刷モード(0:印刷後レイアウト保存,1:開発用)

    ''画面アクティブイベント
    Private Sub FrmDoct_Activated() Handles Me.Activated
        ' Runs on every activation. Focusing btnKirikae takes focus away from btnNew, btnOut,
        ' btnPrint and btnRead, which TabControl1_Selecting treats as a reason to skip validation.
        ' Tab changes made by the user afterwards are therefore checked.
        btnKirikae.Focus()
        Me.ScrollControlIntoView(btnNew)
    End Sub

    ''画面ロード関数
    Private Sub FrmDoct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Rebuilds the tabs from the saved screen file when it holds records. Otherwise, or after
        ' a failed load the user accepts, it creates a single empty "作成中" tab. Any exception shows
        ' the error number and message and ends the process.
        Dim iTabCount As Integer
        Dim intRet As Integer, intLoop As Integer
        ' The saved selection, kept before the pages go in: under Mono the first page inserted
        ' raises SelectedIndexChanged, which sets SelectedTableIndex to 0.
        Dim intSelectTab As Integer
        Dim strFilePath As String
        ' 画面サイズ設定
        Me.Size = New System.Drawing.Size(931, 900)
        Me.Location = New System.Drawing.Point(175, 0)
        btnCount.Location = New System.Drawing.Point(760, 690)
        btnCopy.Location = New System.Drawing.Point(760, 740)
        btnDel.Location = New System.Drawing.Point(760, 790)
        btnClear.Location = New System.Drawing.Point(600, 790)

        Dim newDoctTabD As TabD
        ' This is the same screen file that every other handler passes to FileBackUp, with
        ' DoctData_bak.dat beside it.
        strFilePath = DataSavePath & "DoctData\DoctData.dat"
        Try

            ' Owner drawing hands every tab header to TabControl1_DrawItem. That is how a tab
            ' whose TabCkeck flag is "1" gets a magenta header. The 30-pixel height leaves room
            ' for the two-line caption of number and name.
            TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed '設定を変更する
            TabControl1.ItemSize = New Size(90, 30)
            ' bCheckFlg stays True while pages are inserted and selected in code. This makes
            ' TabControl1_Selecting return at once instead of validating and backing up a page
            ' that is still being built. Each path resets it to False when done.
            bCheckFlg = True

            If dsDoct Is Nothing Then
                dsDoct = New Tdataset
            End If

            intRet = 0
            '登録ファイルが存在します。
            If File.Exists(strFilePath) = True Then

                ' Calls this class's overload, which also rewrites era-based years after the
                ' shared loader runs. A non-zero result means the shared loader failed.
                intRet = LoadFromBinaryFile(strFilePath, dsDoct)

                If intRet <> 0 Then
                    ' Answering No ends the process. Answering Yes skips the rebuild, and because
                    ' no page exists yet, the empty-state branch below creates one fresh tab in
                    ' whatever dsDoct now holds.
                    intRet = MsgBox("画面表示に失敗しました。" & "初期状態を表示しますか？", _
                                MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "確認")
                    If intRet = vbNo Then
                        Environment.Exit(0)
                    End If
                ElseIf dsDoct.DtList.Count > 0 Then
                    intSelectTab = dsDoct.SelectedTableIndex
                    ' Walks the tables back to front. iTabCount runs from Count-1 down to 0, and
                    ' each page is inserted at index 0. With three tables, the pages for
                    ' DtList(2), DtList(1) and DtList(0) go in in that order, so TabPages(i) ends
                    ' up paired with DtList(i).
                    For intLoop = 0 To dsDoct.DdataSet.Tables.Count - 1
                        iTabCount = dsDoct.DdataSet.Tables.Count - 1 - intLoop '資料数を取得する
                        newDoctTabD = New TabD '新しいタブ情報を作成する
                        TabControl1.TabPages.Insert(0, "")
                        TabControl1.TabPages(0).Controls.Add(newDoctTabD) '新しいタブにタブ情報を入れる。
                        ''新しいタブにタブ情報入力する。
                        DoctDataBinding(dsDoct.DdataSet.Tables.Item(dsDoct.DtList(iTabCount)), newDoctTabD, NotNewFlg)
                        ' The binding alone does not fill the controls at once, so the row values
                        ' are also copied into them explicitly.
                        LoadFromTabInit(dsDoct.DdataSet.Tables.Item(dsDoct.DtList(iTabCount)), newDoctTabD)
                        ' Only the tab that was selected when the file was saved gets this test.
                        ' If AllInputCheck reports it as fully empty, it is captioned "作成中" and
                        ' Continue For skips both the caption and Check_Common, so an untouched
                        ' draft is not painted as an error.
                        If iTabCount = intSelectTab Then
                            ''入力内容の全部が削除される場合
                            If (AllInputCheck(dsDoct.DdataSet.Tables.Item(dsDoct.DtList(iTabCount)))) Then
                                TabControl1.TabPages(0).Text = "作成中"
                                Continue For
                            End If
                        End If

                        ' The caption is the insured number and name on two lines. Check_Common(0)
                        ' validates the page just inserted at index 0 and sets its TabCkeck flag
                        ' before the next page pushes it right.
                        TabControl1.TabPages(0).Text = newDoctTabD.txtHihokenNum.Text & Chr(13) & Chr(10) & newDoctTabD.txtName.Text
                        ''入力内容のチェック
                        Check_Common(0)

                    Next intLoop
                    bCheckFlg = True
                    ' 選択中だったタブを設定する
                    ' Under Mono the first page inserted stays shown, now at the end, and the
                    ' selection stays at 0; selecting the end first lets the selection below show
                    ' its page.
                    TabControl1.SelectedIndex = TabControl1.TabCount - 1
                    ' intSelectTab is a DtList index, and since pages now line up with DtList, it
                    ' also selects the matching page. g_iCurrentDoctTab is then set to the same
                    ' index.
                    TabControl1.SelectedTab = TabControl1.TabPages(intSelectTab)

                    btnKirikae.Focus()
                    Me.ScrollControlIntoView(btnNew)
                    g_iCurrentDoctTab = intSelectTab
                    bCheckFlg = False
                    ' Leaving here keeps the empty-state branch below from adding a second, blank
                    ' tab.
                    Exit Sub
                End If
            End If

            '前回画面情報がない場合
            If TabControl1.TabCount = 0 Then
                ' Reached when no page was built: there is no saved file, the file held no keys,
                ' or the load failed and the user chose to continue.
                Dim doctTabDt As DataTable = CreateDoctDataTable() '登録用データテーブル作成
                newDoctTabD = New TabD
                DoctDataBinding(doctTabDt, newDoctTabD, NewFlg)
                ' AcceptChanges marks the row that DoctDataBinding added as unchanged in the new
                ' table.
                doctTabDt.AcceptChanges()
                ' The name, made from the current time to the millisecond, is also the key stored
                ' in DtList and the table's name inside DdataSet. Lookups by index go through it.
                doctTabDt.TableName = "TableName" & Now.ToString("yyyyMMddHHmmssfff")
                ' データセットにデータテーブルを追加する。
                dsDoct.SelectedTableIndex = 0
                dsDoct.DtList.Insert(0, doctTabDt.TableName)
                dsDoct.DdataSet.Tables.Add(doctTabDt)
                TabControl1.TabPages.Add(0)
                TabControl1.TabPages(0).Controls.Add(newDoctTabD)
                TabControl1.TabPages(0).Text = "作成中"
                g_iCurrentDoctTab = 0
                ' InitControl receives the fresh TabD here. Other handlers pass it a tab page
                ' instead.
                InitControl(newDoctTabD)
                bCheckFlg = False
                btnKirikae.Focus()
                Me.ScrollControlIntoView(btnNew)
            End If
        Catch ex As Exception
            ' Any failure during startup is reported with Err.Number and the exception message,
            ' and the process ends.
            MsgBox("エラーコード：" & Err.Number.ToString() & "　エラー内容：" & ex.Message, MsgBoxStyle.Critical, "エラー")
            Environment.Exit(0)
        End Try
    End Sub

    ''医療機関データタブへバインド関数(dtDoct:バインド元;BindTabD:バインド先;tempNewFlg:新しいタブバインドフラグ,1バインド,0読込)
    Public Function DoctDataBinding(ByRef dtDoct As DataTable, ByRef BindTabD As TabD, ByVal tempNewFlg As Integer) As Integer
        Try
            ' The added row holds no values. Every method in this class reads only Rows(0).
            dtDoct.Rows.Add()
            If tempNewFlg = NewFlg Then  '新しいタブの場合
                dtDoct.Rows(0)("性別(男)") = BindTabD.rbtGender1.Checked
                dtDoct.Rows(0)("性別(女)") = BindTabD.rbtGender2.Checked
                dtDoct.Rows(0)("意見書種別(在宅)") = BindTabD.rbtAtHome.Checked
                dtDoct.Rows(0)("意見書種別(施設)") = BindTabD.rbtService.Checked
                dtDoct.Rows(0)("申請種別(新規)") = BindTabD.rbtCreate.Checked
                dtDoct.Rows(0)("申請種別(継続)") = BindTabD.rbtContinue.Checked
            End If

            BindTabD.txtYear.DataBindings.Add("Text", dtDoct, "作成年月(年)")
            BindTabD.txtMonth.DataBindings.Add("Text", dtDoct, "作成年月(月)")
            BindTabD.txtHokenNum.DataBindings.Add("Text", dtDoct, "保険者番号")
            BindTabD.txtHihokenNum.DataBindings.Add("Text", dtDoct, "被保険者番号")
            BindTabD.txtNameKana.DataBindings.Add("Text", dtDoct, "被保険者氏名(ﾌﾘｶﾞﾅ)")
            BindTabD.txtName.DataBindings.Add("Text", dtDoct, "被保険者氏名")

            ' Radio buttons push to the row as soon as Checked changes. The text boxes use the
            ' default mode and update the row only when they are validated.
            BindTabD.rbtGender1.DataBindings.Add("Checked", dtDoct, "性別(男)", False, DataSourceUpdateMode.OnPropertyChanged)
            BindTabD.rbtGender2.DataBindings.Add("Checked", dtDoct, "性別(女)", False, DataSourceUpdateMode.OnPropertyChanged)

            BindTabD.txtBirthYear.DataBindings.Add("Text", dtDoct, "生年月日(年)")
            BindTabD.txtBirthMonth.DataBindings.Add("Text", dtDoct, "生年月日(月)")
            BindTabD.txtBirthDay.DataBindings.Add("Text", dtDoct, "生年月日(日)")
            BindTabD.txtJigyoNum.DataBindings.Add("Text", dtDoct, "事業所番号")
            BindTabD.txtJigyoName.DataBindings.Add("Text", dtDoct, "事業所名称")

            BindTabD.txtPostCode1.DataBindings.Add("Text", dtDoct, "郵便(前3桁)")
            BindTabD.txtPostCode2.DataBindings.Add("Text", dtDoct, "郵便(後4桁)")
            BindTabD.txtAddress.DataBindings.Add("Text", dtDoct, "請求医療機関所在地")
            BindTabD.txtTelNum.DataBindings.Add("Text", dtDoct, "電話番号")

            BindTabD.txtRequestYear.DataBindings.Add("Text", dtDoct, "作成依頼日(年)")
            BindTabD.txtRequestMonth.DataBindings.Add("Text", dtDoct, "作成依頼日(月)")
            BindTabD.txtRequestDay.DataBindings.Add("Text", dtDoct, "作成依頼日(日)")
            BindTabD.TxtRequestNum.DataBindings.Add("Text", dtDoct, "依頼番号")

            BindTabD.txtCreateYear.DataBindings.Add("Text", dtDoct, "意見書作成日(年)")
            BindTabD.txtCreateMonth.DataBindings.Add("Text", dtDoct, "意見書作成日(月)")
            BindTabD.txtCreateDay.DataBindings.Add("Text", dtDoct, "意見書作成日(日)")

            BindTabD.txtSendYear.DataBindings.Add("Text", dtDoct, "意見書送付日(年)")
            BindTabD.txtSendMonth.DataBindings.Add("Text", dtDoct, "意見書送付日(月)")
            BindTabD.txtSendDay.DataBindings.Add("Text", dtDoct, "意見書送付日(日)")

            BindTabD.rbtAtHome.DataBindings.Add("Checked", dtDoct, "意見書種別(在宅)", False, DataSourceUpdateMode.OnPropertyChanged)
            BindTabD.rbtService.DataBindings.Add("Checked", dtDoct, "意見書種別(施設)", False, DataSourceUpdateMode.OnPropertyChanged)

            BindTabD.rbtCreate.DataBindings.Add("Checked", dtDoct, "申請種別(新規)", False, DataSourceUpdateMode.OnPropertyChanged)
            BindTabD.rbtContinue.DataBindings.Add("Checked", dtDoct, "申請種別(継続)", False, DataSourceUpdateMode.OnPropertyChanged)

            BindTabD.txtKingaku.DataBindings.Add("Text", dtDoct, "金額")
            BindTabD.txtSindanPoints.DataBindings.Add("Text", dtDoct, "診断(点数)")
            BindTabD.txtSindanComment.DataBindings.Add("Text", dtDoct, "診断(摘要)")

            BindTabD.txtXrayPoints.DataBindings.Add("Text", dtDoct, "胸部単純X線撮影(点数)")
            BindTabD.txtXrayComment.DataBindings.Add("Text", dtDoct, "胸部単純X線撮影(摘要)")

            BindTabD.txtBNCheckPoints.DataBindings.Add("Text", dtDoct, "血液一般検査(点数)")
            BindTabD.txtBNCheckComment.DataBindings.Add("Text", dtDoct, "血液一般検査(摘要)")

            BindTabD.txtBCCheckPoints.DataBindings.Add("Text", dtDoct, "血液化学検査(点数)")
            BindTabD.txtBCCheckComment.DataBindings.Add("Text", dtDoct, "血液化学検査(摘要)")

            BindTabD.txtPCheckPoints.DataBindings.Add("Text", dtDoct, "尿中一般物質定性・半定量検査(点数)")
            BindTabD.txtPCheckComment.DataBindings.Add("Text", dtDoct, "尿中一般物質定性・半定量検査(摘要)")

            BindTabD.txtSum.DataBindings.Add("Text", dtDoct, "合計(点数)")
            BindTabD.txtPointSum.DataBindings.Add("Text", dtDoct, "点数合計*10円")
            BindTabD.txtReportRyo.DataBindings.Add("Text", dtDoct, "意見書料")
            BindTabD.txtSindanHi.DataBindings.Add("Text", dtDoct, "診断・検査費用")
            BindTabD.txtTax.DataBindings.Add("Text", dtDoct, "消費税")
            BindTabD.txtReqSum.DataBindings.Add("Text", dtDoct, "請求額合計")

            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''医療機関データ読込関数
    Public Sub LoadFromTabInit(ByVal dtDoct As DataTable, ByVal obj As TabD)
        ' Copies row 0 of dtDoct into the controls as text after the binding has been set up.
        ' Boolean columns are compared with the string "True", so False, DBNull or any other text
        ' leaves the radio button unchecked. For the detail items, only the point (点数) columns are
        ' copied. The comment (摘要) columns rely on the binding alone.
        obj.txtYear.Text = dtDoct.Rows(0)("作成年月(年)").ToString
        obj.txtMonth.Text = dtDoct.Rows(0)("作成年月(月)").ToString
        obj.txtHokenNum.Text = dtDoct.Rows(0)("保険者番号").ToString
        obj.txtHokenNum.Text = dtDoct.Rows(0)("保険者番号").ToString
        obj.txtHihokenNum.Text = dtDoct.Rows(0)("被保険者番号").ToString
        obj.txtNameKana.Text = dtDoct.Rows(0)("被保険者氏名(ﾌﾘｶﾞﾅ)").ToString
        obj.txtName.Text = dtDoct.Rows(0)("被保険者氏名").ToString

        obj.txtBirthYear.Text = dtDoct.Rows(0)("生年月日(年)").ToString
        obj.txtBirthMonth.Text = dtDoct.Rows(0)("生年月日(月)").ToString
        obj.txtBirthDay.Text = dtDoct.Rows(0)("生年月日(日)").ToString

        If String.Equals(dtDoct.Rows(0)("性別(男)").ToString, "True") Then
            obj.rbtGender1.Checked = True
        Else
            obj.rbtGender1.Checked = False
        End If
        ' Each radio button is set as a tab stop after its Checked value is assigned, so every
        ' button of a pair can be reached with the Tab key.
        obj.rbtGender1.TabStop = True
        If String.Equals(dtDoct.Rows(0)("性別(女)").ToString, "True") Then
            obj.rbtGender2.Checked = True
        Else
            obj.rbtGender2.Checked = False
        End If
        obj.rbtGender2.TabStop = True

        obj.txtRequestYear.Text = dtDoct.Rows(0)("作成依頼日(年)").ToString
        obj.txtRequestMonth.Text = dtDoct.Rows(0)("作成依頼日(月)").ToString
        obj.txtRequestDay.Text = dtDoct.Rows(0)("作成依頼日(日)").ToString
        obj.TxtRequestNum.Text = dtDoct.Rows(0)("依頼番号").ToString

        obj.txtCreateYear.Text = dtDoct.Rows(0)("意見書作成日(年)").ToString
        obj.txtCreateMonth.Text = dtDoct.Rows(0)("意見書作成日(月)").ToString
        obj.txtCreateDay.Text = dtDoct.Rows(0)("意見書作成日(日)").ToString

        obj.txtSendYear.Text = dtDoct.Rows(0)("意見書送付日(年)").ToString
        obj.txtSendMonth.Text = dtDoct.Rows(0)("意見書送付日(月)").ToString
        obj.txtSendDay.Text = dtDoct.Rows(0)("意見書送付日(日)").ToString

        obj.txtJigyoNum.Text = dtDoct.Rows(0)("事業所番号").ToString
        obj.txtJigyoName.Text = dtDoct.Rows(0)("事業所名称").ToString

        obj.txtPostCode1.Text = dtDoct.Rows(0)("郵便(前3桁)").ToString
        obj.txtPostCode2.Text = dtDoct.Rows(0)("郵便(後4桁)").ToString

        obj.txtAddress.Text = dtDoct.Rows(0)("請求医療機関所在地").ToString
        obj.txtTelNum.Text = dtDoct.Rows(0)("電話番号").ToString

        If String.Equals(dtDoct.Rows(0)("意見書種別(在宅)").ToString, "True") Then
            obj.rbtAtHome.Checked = True
        Else
            obj.rbtAtHome.Checked = False
        End If
        obj.rbtAtHome.TabStop = True

        If String.Equals(dtDoct.Rows(0)("意見書種別(施設)").ToString, "True") Then
            obj.rbtService.Checked = True
        Else
            obj.rbtService.Checked = False
        End If
        obj.rbtService.TabStop = True

        If String.Equals(dtDoct.Rows(0)("申請種別(新規)").ToString, "True") Then
            obj.rbtCreate.Checked = True
        Else
            obj.rbtCreate.Checked = False
        End If
        obj.rbtCreate.TabStop = True

        If String.Equals(dtDoct.Rows(0)("申請種別(継続)").ToString, "True") Then
            obj.rbtContinue.Checked = True
        Else
            obj.rbtContinue.Checked = False
        End If
        obj.rbtContinue.TabStop = True

        ' The amount and total columns are copied as stored. No arithmetic is redone here;
        ' btnCount_Click computes the totals.
        obj.txtKingaku.Text = dtDoct.Rows(0)("金額").ToString
        obj.txtSindanPoints.Text = dtDoct.Rows(0)("診断(点数)").ToString

        obj.txtXrayPoints.Text = dtDoct.Rows(0)("胸部単純X線撮影(点数)").ToString

        obj.txtBNCheckPoints.Text = dtDoct.Rows(0)("血液一般検査(点数)").ToString

        obj.txtBCCheckPoints.Text = dtDoct.Rows(0)("血液化学検査(点数)").ToString

        obj.txtPCheckPoints.Text = dtDoct.Rows(0)("尿中一般物質定性・半定量検査(点数)").ToString

        obj.txtSum.Text = dtDoct.Rows(0)("合計(点数)").ToString
        obj.txtPointSum.Text = dtDoct.Rows(0)("点数合計*10円").ToString
        obj.txtReportRyo.Text = dtDoct.Rows(0)("意見書料").ToString
        obj.txtSindanHi.Text = dtDoct.Rows(0)("診断・検査費用").ToString
        obj.txtTax.Text = dtDoct.Rows(0)("消費税").ToString
        obj.txtReqSum.Text = dtDoct.Rows(0)("請求額合計").ToString

    End Sub

    ''新規被保険者作成クリックイベント
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            ' Flow: validate the current tab, optionally stop, back up, update the old tab's
            ' caption, then create the new table and its page at index 0 and select it. The new
            ' table is created before the checks, but it is only added to dsDoct once the checks
            ' and the backup have passed.
            Dim doctTabDt As DataTable = CreateDoctDataTable() '登録用データテーブル作成
            Dim hnum As Control
            Dim nmake As Control
            Dim iCheckResult As Integer
            g_iCurrentDoctTab = TabControl1.SelectedIndex

            '入力内容のチェック
            iCheckResult = Check_Common(g_iCurrentDoctTab)
            ' A failing check asks whether to fix it. Yes returns to the tab unchanged. No carries
            ' on, and the invalid input is kept.
            If iCheckResult <> 0 Then
                iCheckResult = MsgBox("入力内容にエラーがあります。修正しますか？" & vbNewLine _
                                & "(「いいえ」を選択した場合、エラーを修正しなくても入力内容は保存されます。)", _
                                        MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "確認")
                If iCheckResult = vbYes Then
                    TabControl1.Refresh()
                    Exit Sub
                End If
            End If

            ' The backup runs before any change to dsDoct or the tabs. On failure nothing has been
            ' altered when the handler exits.
            iCheckResult = FileBackUp(Path.Combine(DataSavePath, "DoctData\DoctData.dat"), _
                                        Path.Combine(DataSavePath, "DoctData\DoctData_bak.dat"), dsDoct)
            If iCheckResult <> 0 Then
                MsgBox(String.Format("画面情報ファイルの書込みに失敗しました。[{0}]", Path.Combine(DataSavePath, "DoctData\DoctData.dat")), MsgBoxStyle.Critical, "エラー")
                Exit Sub
            End If
            hnum = FindControl(TabControl1.TabPages(g_iCurrentDoctTab), "txtHihokenNum")
            nmake = FindControl(TabControl1.TabPages(g_iCurrentDoctTab), "txtName")
            ' The tab being left gets the insured-number and name caption, replacing "作成中".
            TabControl1.TabPages(g_iCurrentDoctTab).Text = hnum.Text & Chr(13) & Chr(10) & nmake.Text

            ' Keeps TabControl1_Selecting from validating and backing up while the new page is
            ' inserted and selected in code.
            bCheckFlg = True
            Dim newDoctTabD As New TabD '新しいタブ情報を作成する
            DoctDataBinding(doctTabDt, newDoctTabD, NewFlg) '新しいタブにデータバインドする
            doctTabDt.AcceptChanges()
            doctTabDt.TableName = "TableName" & Now.ToString("yyyyMMddHHmmssfff")
            ' データセットにデータテーブルを追加する。
            dsDoct.SelectedTableIndex = 0
            ' Inserting at index 0 in both DtList and TabPages shifts every existing key and page
            ' by one together, so the page-to-key pairing still holds.
            dsDoct.DtList.Insert(0, doctTabDt.TableName)
            dsDoct.DdataSet.Tables.Add(doctTabDt)
            TabControl1.TabPages.Insert(0, "")
            TabControl1.TabPages(0).Controls.Add(newDoctTabD)
            TabControl1.TabPages(0).Text = "作成中"
            ' Under Mono the page inserted at the selected index 0 is shown only after the selection moves.
            TabControl1.SelectedIndex = 1
            TabControl1.SelectedTab = TabControl1.TabPages(0)
            ' Resets the controls on the new page, which is now at index 0.
            InitControl(TabControl1.TabPages(0))
            g_iCurrentDoctTab = 0
            bCheckFlg = False
            Me.ScrollControlIntoView(btnNew)

        Catch ex As Exception
            MsgBox(String.Format("新規被保険者作成に失敗しました。" & vbNewLine & "エラーコード：{0}　エラー内容：{1}", Err.Number.ToString(), ex.Message), MsgBoxStyle.Critical, "エラー")
        End Try
    End Sub

    ''タブの被保険者削除クリックイベント
    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDel.Click
        ' Deletes the selected record after confirmation and a successful backup. The last
        ' remaining tab is never removed; it is cleared instead.
        Dim errList As New ArrayList
        Dim result As Integer = 0
        Try
            result = MsgBox("被保険者の請求情報を削除してよろしいですか？", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "確認")
            If result = vbYes Then
                Dim index As Integer           ''削除のインデックス
                Dim intTabcount As Integer     ''タブ数
                Dim cntrl As Control
                Dim newDoctTabD As TabD                 ''新しいタブページへ表示パネル
                Dim i As Integer
                Dim del As Object              ''タブのキー
                intTabcount = TabControl1.TabCount
                ' The selected index is captured before anything changes. In the multi-tab branch
                ' it is the key index to remove, because pages and DtList line up.
                index = TabControl1.SelectedIndex

                ' 画面情報ファイルのバックアップを作成
                result = FileBackUp(Path.Combine(DataSavePath, "DoctData\DoctData.dat"), _
                                            Path.Combine(DataSavePath, "DoctData\DoctData_bak.dat"), dsDoct)
                If result <> 0 Then
                    MsgBox(String.Format("画面情報ファイルの書込みに失敗しました。[{0}]", Path.Combine(DataSavePath, "DoctData\DoctData.dat")), MsgBoxStyle.Critical, "エラー")
                    Exit Sub
                End If

                ' With a single tab the page and its table are kept, so the form always has at
                ' least one tab. Its controls are reset, the controls listed by DoctCheckListCreat
                ' lose their error colour and tooltip, and TabCkeck "0" clears the magenta header.
                If intTabcount = 1 Then    ' 一つのタブしかない場合
                    InitControl(TabControl1.TabPages(0))
                    TabControl1.TabPages(0).Text = "作成中"
                    g_iCurrentDoctTab = 0
                    cntrl = FindControl(TabControl1.TabPages(g_iCurrentDoctTab), "TabD")
                    newDoctTabD = CType(cntrl, TabD)
                    DoctCheckListCreat(errList)
                    For i = 0 To errList.Count - 1 '入力チェック用リストを操作する
                        cntrl = FindControl(newDoctTabD, errList(i).ToString)
                        cntrl.BackColor = System.Drawing.Color.Azure
                        newDoctTabD.ErrToolTip.SetToolTip(cntrl, "")
                    Next

                    newDoctTabD.TabCkeck.Text = "0"

                Else                    ' 複数のタブがある場合
                    ' del is the string key, so Tables.Remove(del) removes the table by name. The
                    ' key and the table are removed before the page is disposed, which keeps
                    ' DtList in step with the pages that will remain.
                    del = dsDoct.DtList(index)                          ''キーを取得する
                    dsDoct.DtList.Remove(del)
                    dsDoct.DdataSet.Tables.Remove(del)        ''データテーブルを削除する
                    bCheckFlg = True
                    '先頭のタブを削除する場合
                    If index = 0 Then
                        TabControl1.SelectedTab = TabControl1.TabPages(1)
                        dsDoct.SelectedTableIndex = 0
                        TabControl1.TabPages(0).Dispose()
                    Else
                        TabControl1.SelectedTab = TabControl1.TabPages(index - 1)
                        dsDoct.SelectedTableIndex = index - 1
                        TabControl1.TabPages(index).Dispose()
                    End If
                    ' Read after disposal, so g_iCurrentDoctTab matches the selection in the
                    ' shortened tab list.
                    g_iCurrentDoctTab = TabControl1.SelectedIndex
                    bCheckFlg = False
                End If
                Me.ScrollControlIntoView(btnNew)
                TabControl1.Refresh()
            End If

        Catch ex As Exception
            MsgBox(String.Format("被保険者削除に失敗しました。" & vbNewLine & "エラーコード：{0}　エラー内容：{1}", Err.Number.ToString(), ex.Message), MsgBoxStyle.Critical, "エラー")
        End Try
    End Sub

    ''コピークリックイベント
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click

        ' Copies the selected record into a new tab at index 0 after the same validate-and-backup
        ' steps as btnNew_Click. The page is created before the checks, but it is added to
        ' TabControl1 only once they pass.
        Dim newDoctTabD As New TabD    '新しいタブページへ表示パネル
        Dim newDoctDt As DataTable     '新しいタブへ表示データテーブル
        Dim hnum As Control
        Dim nmake As Control
        Dim iDataTable As Object = Nothing           'コピー元データテーブル
        Dim iCheckResult As Integer
        Try
            ''タブのインデックスを保存する(選択中のタブ)
            g_iCurrentDoctTab = TabControl1.SelectedIndex

            '入力内容のチェック
            iCheckResult = Check_Common(g_iCurrentDoctTab)
            ' Yes leaves the user on the tab to fix it. No continues and copies the record as it
            ' is.
            If iCheckResult <> 0 Then
                iCheckResult = MsgBox("入力内容にエラーがあります。修正しますか？" & vbNewLine _
                                & "(「いいえ」を選択した場合、エラーを修正しなくても入力内容は保存されます。)", _
                                        MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "確認")
                If iCheckResult = vbYes Then
                    TabControl1.Refresh()
                    Exit Sub
                End If
            End If

            ' 画面情報ファイルのバックアップを作成
            iCheckResult = FileBackUp(Path.Combine(DataSavePath, "DoctData\DoctData.dat"), _
                                Path.Combine(DataSavePath, "DoctData\DoctData_bak.dat"), dsDoct)
            If iCheckResult <> 0 Then
                MsgBox(String.Format("画面情報ファイルの書込みに失敗しました。[{0}]", Path.Combine(DataSavePath, "DoctData\DoctData.dat")), MsgBoxStyle.Critical, "エラー")
                Exit Sub
            End If
            hnum = FindControl(TabControl1.TabPages(g_iCurrentDoctTab), "txtHihokenNum")
            nmake = FindControl(TabControl1.TabPages(g_iCurrentDoctTab), "txtName")
            TabControl1.TabPages(g_iCurrentDoctTab).Text = hnum.Text & Chr(13) & Chr(10) & nmake.Text

            bCheckFlg = True
            ' After this insert the source page sits at g_iCurrentDoctTab + 1. DtList is not
            ' shifted until later, though, so the lookup below still finds the source table at
            ' DtList(g_iCurrentDoctTab). Moving the DtList.Insert above that lookup would copy the
            ' wrong record.
            TabControl1.TabPages.Insert(0, "")
            TabControl1.TabPages(0).Controls.Add(newDoctTabD)
            TabControl1.TabPages(0).Text = "作成中"

            ' コピーしたデータテーブルを作成する
            newDoctDt = CreateDoctDataTable()
            ' The source table is fetched from DdataSet by its key name, as an Object.
            iDataTable = dsDoct.DdataSet.Tables.Item(dsDoct.DtList(g_iCurrentDoctTab))
            '読込先データテーブルへバインド元データテーブルの内容をコピーする
            DoctDataTableCopy(iDataTable, newDoctDt)
            ' The copy is bound to the new panel, then the controls are filled from the source
            ' table, which should hold the same values as the copy.
            DoctDataBinding(newDoctDt, newDoctTabD, NotNewFlg)
            LoadFromTabInit(iDataTable, newDoctTabD)
            ' データセットにデータテーブルを追加する。
            newDoctDt.AcceptChanges()
            ' Under Mono the page inserted at the selected index 0 is shown only after the selection moves.
            TabControl1.SelectedIndex = 1
            TabControl1.SelectedTab = TabControl1.TabPages(0)
            ' The copy gets its own time-based name and is added at index 0 of DtList. This
            ' restores the pairing with the page inserted above.
            newDoctDt.TableName = "TableName" & Now.ToString("yyyyMMddHHmmssfff")
            dsDoct.DtList.Insert(0, newDoctDt.TableName)
            dsDoct.DdataSet.Tables.Add(newDoctDt)
            dsDoct.SelectedTableIndex = 0

            bCheckFlg = False
            Me.ScrollControlIntoView(btnNew)
            g_iCurrentDoctTab = 0
        Catch ex As Exception
            MsgBox(String.Format("被保険者コピーに失敗しました。" & vbNewLine & "エラーコード：{0}　エラー内容：{1}", Err.Number.ToString(), ex.Message), MsgBoxStyle.Critical, "エラー")
        End Try

    End Sub

    ''クリアのクリックイベント
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clears the selected tab after confirmation. The tab stays, and so does its table, and
        ' there is no backup step.
        Dim errList As New ArrayList
        Dim i As Integer
        Dim cntrl As Control

        Dim result As Integer = MsgBox("入力情報をクリアしてよろしいですか？" _
                 , MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "確認")

        If result = vbYes Then
            ' InitControl resets the fields on the selected tab page.
            InitControl(TabControl1.SelectedTab)
            g_iCurrentDoctTab = TabControl1.SelectedIndex
            cntrl = FindControl(TabControl1.TabPages(g_iCurrentDoctTab), "TabD")
            Dim newTabD As TabD = CType(cntrl, TabD)
            ' Every control that DoctCheckListCreat names has its error colour and tooltip
            ' removed. TabCkeck is set to "0" so DrawItem paints the header normally.
            DoctCheckListCreat(errList)
            For i = 0 To errList.Count - 1
                cntrl = FindControl(newTabD, errList(i).ToString)
                cntrl.BackColor = System.Drawing.Color.Azure
                newTabD.ErrToolTip.SetToolTip(cntrl, "")
            Next
            newTabD.TabCkeck.Text = "0"
            TabControl1.TabPages(g_iCurrentDoctTab).Text = "作成中"
            Me.ScrollControlIntoView(btnNew)
            TabControl1.Refresh()
        End If
    End Sub

    ''集計のクリックイベント
    Private Sub btnCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCount.Click
        Dim cntrl As Control
        Dim sum As Long = 0
        Dim totalBool As Boolean = False
        Dim strValue As String
        Dim iCheckResult As Integer
        ' Computes the totals on the selected tab. Point fields that are non-empty and pass
        ' MeisaiHankakuSujiCheck are added up, and the totals and the request sum are written
        ' back. Each target field is focused before its text is assigned. Validation runs at the
        ' end.
        g_iCurrentDoctTab = TabControl1.SelectedIndex

        cntrl = FindControl(TabControl1.TabPages(g_iCurrentDoctTab), "TabD")
        Dim setTabD As TabD = CType(cntrl, TabD)

        ''①診断()
        strValue = setTabD.txtSindanPoints.Text
        ' Worked example: 診断 100 and X-ray 50, other point fields empty. txtSum ends at 150 and
        ' txtPointSum at 1500, because each accepted field rewrites both with the running sum and
        ' the sum times 10.
        If (Not String.IsNullOrEmpty(strValue)) AndAlso MeisaiHankakuSujiCheck(strValue) Then
            sum = sum + CInt(strValue)
            setTabD.txtSum.Focus()
            setTabD.txtSum.Text = sum
            setTabD.txtPointSum.Focus()
            setTabD.txtPointSum.Text = sum * 10
            totalBool = True
        End If

        ''② 胸部単純X線撮影
        strValue = setTabD.txtXrayPoints.Text
        If (Not String.IsNullOrEmpty(strValue)) AndAlso MeisaiHankakuSujiCheck(strValue) Then
            sum = sum + CInt(strValue)
            setTabD.txtSum.Focus()
            setTabD.txtSum.Text = sum
            setTabD.txtPointSum.Focus()
            setTabD.txtPointSum.Text = sum * 10
            totalBool = True
        End If

        ''③(イ)血液一般
        strValue = setTabD.txtBNCheckPoints.Text
        If (Not String.IsNullOrEmpty(strValue)) AndAlso MeisaiHankakuSujiCheck(strValue) Then
            sum = sum + CInt(strValue)
            setTabD.txtSum.Focus()
            setTabD.txtSum.Text = sum
            setTabD.txtPointSum.Focus()
            setTabD.txtPointSum.Text = sum * 10
            totalBool = True
        End If

        ''③(ロ)血液化学検査
        strValue = setTabD.txtBCCheckPoints.Text
        If (Not String.IsNullOrEmpty(strValue)) AndAlso MeisaiHankakuSujiCheck(strValue) Then
            sum = sum + CInt(strValue)
            setTabD.txtSum.Focus()
            setTabD.txtSum.Text = sum
            setTabD.txtPointSum.Focus()
            setTabD.txtPointSum.Text = sum * 10
            totalBool = True
        End If

        ''③(ニ)尿中一般物質定性・半定量検査
        strValue = setTabD.txtPCheckPoints.Text
        If (Not String.IsNullOrEmpty(strValue)) AndAlso MeisaiHankakuSujiCheck(strValue) Then
            sum = sum + CInt(strValue)
            setTabD.txtSum.Focus()
            setTabD.txtSum.Text = sum
            setTabD.txtPointSum.Focus()
            setTabD.txtPointSum.Text = sum * 10
            totalBool = True
        End If

        ' txtPointSum is recomputed from whatever txtSum now shows, 150 → 1500 in the example.
        strValue = setTabD.txtSum.Text
        If (Not String.IsNullOrEmpty(strValue)) AndAlso MeisaiHankakuSujiCheck(strValue) Then
            setTabD.txtPointSum.Focus()
            setTabD.txtPointSum.Text = CType(strValue, Long) * 10
        End If

        ''計
        sum = sum * 10
        ''意見書料
        If (Not String.IsNullOrEmpty(setTabD.txtKingaku.Text)) AndAlso MeisaiHankakuSujiCheck(setTabD.txtKingaku.Text) Then
            setTabD.txtReportRyo.Focus()
            setTabD.txtReportRyo.Text = CType(setTabD.txtKingaku.Text, Long)
            sum = sum + CType(setTabD.txtKingaku.Text, Long)
        End If

        ''診断・検査費用
        If (Not String.IsNullOrEmpty(setTabD.txtPointSum.Text)) AndAlso MeisaiHankakuSujiCheck(setTabD.txtPointSum.Text) Then
            setTabD.txtSindanHi.Focus()
            setTabD.txtSindanHi.Text = CType(setTabD.txtPointSum.Text, Long)
        End If
        ' When no point field was accepted, txtSum, txtPointSum and txtSindanHi are blanked rather
        ' than left with old values.
        If totalBool = False Then
            setTabD.txtSum.Focus()
            setTabD.txtSum.Text = ""
            setTabD.txtPointSum.Focus()
            setTabD.txtPointSum.Text = ""
            setTabD.txtSindanHi.Focus()
            setTabD.txtSindanHi.Text = ""
        End If

        ''請求額合計
        sum = 0
        ' The request total is rebuilt from the displayed fields: report fee plus diagnosis cost
        ' plus tax. Continuing the example with tax 650, 5000 + 1500 + 650 = 7150. An empty or
        ' non-digit tax leaves txtReqSum blank, whatever the other values are.
        If (Not String.IsNullOrEmpty(setTabD.txtReportRyo.Text)) AndAlso MeisaiHankakuSujiCheck(setTabD.txtReportRyo.Text) Then

            sum = CType(setTabD.txtReportRyo.Text, Long)
        End If
        If (Not String.IsNullOrEmpty(setTabD.txtSindanHi.Text)) AndAlso MeisaiHankakuSujiCheck(setTabD.txtSindanHi.Text) Then
            sum = sum + setTabD.txtSindanHi.Text
        End If
        If (Not String.IsNullOrEmpty(setTabD.txtTax.Text)) AndAlso MeisaiHankakuSujiCheck(setTabD.txtTax.Text) Then
            setTabD.txtReqSum.Focus()
            setTabD.txtReqSum.Text = sum + CType(setTabD.txtTax.Text, Long)
        Else
            setTabD.txtReqSum.Focus()
            setTabD.txtReqSum.Text = ""
        End If

        '入力内容のチェック
        iCheckResult = Check_Common(g_iCurrentDoctTab)
        ' Unlike the other handlers, this check comes after the totals have been written. Choosing
        ' to fix the input keeps the new totals.
        If iCheckResult <> 0 Then
            iCheckResult = MsgBox("入力内容にエラーがあります。修正しますか？" & vbNewLine _
                            & "(「いいえ」を選択した場合、エラーを修正しなくても入力内容は保存されます。)", _
                                    MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "確認")
            If iCheckResult = vbYes Then
                TabControl1.Refresh()
                Exit Sub
            End If
        End If
        TabControl1.Refresh()
    End Sub

    '入力内容のチェック
    Private Function Check_Common(ByVal CurrentTabIndex As Integer) As Integer
        ' Runs the checks in a fixed order: required, half-width digits, half-width alphanumerics,
        ' dates, exact length, maximum length. It stops at the first check that fails, focuses the
        ' first control that check flagged, sets TabCkeck to "1" and returns -1. Checks after the
        ' failing one do not run, so their colours stay as last set. It returns 0 with TabCkeck
        ' "0" when all pass.
        Dim result As Integer = 0
        Dim ctrl As Control
        Dim strFuruTabName As String
        Dim tempControl As Control
        Dim newTabD As TabD

        ctrl = FindControl(TabControl1.TabPages(CurrentTabIndex), "TabD")
        newTabD = CType(ctrl, TabD)

        result = HisuCheck_Proc(CurrentTabIndex)
        If result <> 0 Then
            '必須チェック
            Dim i As Integer
            For i = 0 To checkHisyuTable.Columns.Count - 1
                strFuruTabName = checkHisyuTable.Columns(i).ToString
                ' The flags are stored as strings, so Equals("1") is a string comparison. A row
                ' with no "1" leaves focus where it was.
                If checkHisyuTable.Rows(0)(strFuruTabName).Equals("1") Then
                    tempControl = FindControl(newTabD, strFuruTabName)
                    tempControl.Focus()
                    Exit For
                End If
            Next
            newTabD.TabCkeck.Text = "1"
            Return -1
        End If
        result = HankakuSujiCheck_Proc(CurrentTabIndex)
        If result <> 0 Then
            '半角数字チェック
            Dim i As Integer
            For i = 0 To checkHankakuSujiTable.Columns.Count - 1
                strFuruTabName = checkHankakuSujiTable.Columns(i).ToString
                If checkHankakuSujiTable.Rows(0)(strFuruTabName).Equals("1") Then
                    tempControl = FindControl(newTabD, strFuruTabName)
                    tempControl.Focus()
                    Exit For
                End If
            Next
            newTabD.TabCkeck.Text = "1"
            Return -1
        End If
        result = HankakuEiSuCheck_Proc(CurrentTabIndex)
        If result <> 0 Then
            '半角英数チェック
            Dim i As Integer
            For i = 0 To checkHankakuEiSuTable.Columns.Count - 1
                strFuruTabName = checkHankakuEiSuTable.Columns(i).ToString
                If checkHankakuEiSuTable.Rows(0)(strFuruTabName).Equals("1") Then
                    tempControl = FindControl(newTabD, strFuruTabName)
                    tempControl.Focus()
                    Exit For
                End If
            Next
            newTabD.TabCkeck.Text = "1"
            Return -1
        End If
        result = DateCheck_Proc(CurrentTabIndex)
        If result <> 0 Then
            '日付チェック
            Dim i As Integer
            For i = 0 To checkDataTable.Columns.Count - 1
                strFuruTabName = checkDataTable.Columns(i).ToString
                If checkDataTable.Rows(0)(strFuruTabName).Equals("1") Then
                    ' Date columns are name prefixes, so the year box of the flagged date gets
                    ' focus (for example txtRequest → txtRequestYear).
                    tempControl = FindControl(newTabD, strFuruTabName & "Year")
                    tempControl.Focus()
                    Exit For
                End If
            Next
            newTabD.TabCkeck.Text = "1"
            Return -1
        End If
        result = HuruCheck_Proc(CurrentTabIndex)
        If result <> 0 Then
            '文字数チェック
            Dim i As Integer
            For i = 0 To checkHuruTable.Columns.Count - 1
                strFuruTabName = checkHuruTable.Columns(i).ToString
                If checkHuruTable.Rows(0)(strFuruTabName).Equals("1") Then
                    tempControl = FindControl(newTabD, strFuruTabName)
                    tempControl.Focus()
                    Exit For
                End If
            Next
            newTabD.TabCkeck.Text = "1"
            Return -1
        End If
        result = MaxCheck_Proc(CurrentTabIndex)
        If result <> 0 Then
            '桁数チェック
            Dim i As Integer
            For i = 0 To checkMaxHashByteTable.Columns.Count - 1
                strFuruTabName = checkMaxHashByteTable.Columns(i).ToString
                If checkMaxHashByteTable.Rows(0)(strFuruTabName).Equals("1") Then
                    tempControl = FindControl(newTabD, strFuruTabName)
                    tempControl.Focus()
                    Exit For
                End If
            Next
            newTabD.TabCkeck.Text = "1"
            Return -1
        End If
        newTabD.TabCkeck.Text = "0"
        Return 0
    End Function

    '@必須チェック
    Private Function HisuCheck_Proc(ByVal CurrentTabIndex As Integer) As Integer
        ' Builds the required-field table and lets HisuCheck fill row 0. It then paints each
        ' listed control magenta with a tooltip when flagged, or Azure when not. The two radio
        ' pairs are checked separately inside the loop. It returns -1 if anything is missing or
        ' any step throws.
        Dim result As Integer = 0
        Dim sex_men As Boolean
        Dim sex_women As Boolean
        Dim strName As String
        Dim tempControl As Control
        Dim strGender As Control

        Try

            Dim newTabD As TabD
            Dim i As Integer
            checkHisyuTable.Columns.Clear()
            ' The twelve columns from txtHokenNum to txtSendDay take indexes 0 to 11, so
            ' txtKingaku is column 12. The radio-pair check below depends on that position.
            checkHisyuTable.Columns.Add("txtHokenNum", Type.GetType("System.String"))
            checkHisyuTable.Columns.Add("txtHihokenNum", Type.GetType("System.String"))
            checkHisyuTable.Columns.Add("txtJigyoNum", Type.GetType("System.String"))
            checkHisyuTable.Columns.Add("txtRequestYear", Type.GetType("System.String"))
            checkHisyuTable.Columns.Add("txtRequestMonth", Type.GetType("System.String"))
            checkHisyuTable.Columns.Add("txtRequestDay", Type.GetType("System.String"))
            checkHisyuTable.Columns.Add("txtCreateYear", Type.GetType("System.String"))
            checkHisyuTable.Columns.Add("txtCreateMonth", Type.GetType("System.String"))
            checkHisyuTable.Columns.Add("txtCreateDay", Type.GetType("System.String"))
            checkHisyuTable.Columns.Add("txtSendYear", Type.GetType("System.String"))
            checkHisyuTable.Columns.Add("txtSendMonth", Type.GetType("System.String"))
            checkHisyuTable.Columns.Add("txtSendDay", Type.GetType("System.String"))

            checkHisyuTable.Columns.Add("txtKingaku", Type.GetType("System.String"))
            checkHisyuTable.Columns.Add("txtReportRyo", Type.GetType("System.String"))
            checkHisyuTable.Columns.Add("txtTax", Type.GetType("System.String"))
            checkHisyuTable.Columns.Add("txtReqSum", Type.GetType("System.String"))

            checkHisyuTable.Rows.Add()
            checkHisyuTable.Rows(0)("txtHokenNum") = "0"
            checkHisyuTable.Rows(0)("txtHihokenNum") = "0"
            checkHisyuTable.Rows(0)("txtJigyoNum") = "0"
            checkHisyuTable.Rows(0)("txtRequestYear") = "0"
            checkHisyuTable.Rows(0)("txtRequestMonth") = "0"
            checkHisyuTable.Rows(0)("txtRequestDay") = "0"
            checkHisyuTable.Rows(0)("txtCreateYear") = "0"
            checkHisyuTable.Rows(0)("txtCreateMonth") = "0"
            checkHisyuTable.Rows(0)("txtCreateDay") = "0"
            checkHisyuTable.Rows(0)("txtSendYear") = "0"
            checkHisyuTable.Rows(0)("txtSendMonth") = "0"
            checkHisyuTable.Rows(0)("txtSendDay") = "0"

            checkHisyuTable.Rows(0)("txtKingaku") = "0"
            checkHisyuTable.Rows(0)("txtReportRyo") = "0"
            checkHisyuTable.Rows(0)("txtTax") = "0"
            checkHisyuTable.Rows(0)("txtReqSum") = "0"

            '必須チェックのテーブルを作成する
            HisuCheck(checkHisyuTable, TabControl1, CurrentTabIndex)
            tempControl = FindControl(TabControl1.TabPages(CurrentTabIndex), "TabD")
            newTabD = CType(tempControl, TabD)

            '必須チェック
            For i = 0 To checkHisyuTable.Columns.Count - 1

                ' The radio pairs are checked once, when the loop reaches column 12. Inserting or
                ' removing a column before txtKingaku would move this check but not skip it.
                If i = 12 Then
                    tempControl = FindControl(newTabD, "rbtAtHome")
                    sex_men = CType(tempControl, RadioButton).Checked
                    strGender = FindControl(newTabD, "rbtService")
                    sex_women = CType(strGender, RadioButton).Checked
                    '入力内容がない場合、バックカラーが変化する
                    If sex_men OrElse sex_women Then
                        tempControl.BackColor = System.Drawing.Color.Azure
                        newTabD.ErrToolTip.SetToolTip(tempControl, "")
                        strGender.BackColor = System.Drawing.Color.Azure
                        newTabD.ErrToolTip.SetToolTip(strGender, "")
                    Else
                        tempControl.BackColor = System.Drawing.Color.Magenta
                        newTabD.ErrToolTip.SetToolTip(tempControl, "必須項目が入力されていません。")
                        strGender.BackColor = System.Drawing.Color.Magenta
                        newTabD.ErrToolTip.SetToolTip(strGender, "必須項目が入力されていません。")
                        ' result only ever moves from 0 to -1, so a later pass in the loop cannot
                        ' clear an earlier failure.
                        If result = 0 Then
                            result = -1
                        End If
                    End If

                    tempControl = FindControl(newTabD, "rbtCreate")
                    sex_men = CType(tempControl, RadioButton).Checked
                    strGender = FindControl(newTabD, "rbtContinue")
                    sex_women = CType(strGender, RadioButton).Checked
                    '入力内容がない場合、バックカラーが変化する
                    If sex_men OrElse sex_women Then
                        tempControl.BackColor = System.Drawing.Color.Azure
                        newTabD.ErrToolTip.SetToolTip(tempControl, "")
                        strGender.BackColor = System.Drawing.Color.Azure
                        newTabD.ErrToolTip.SetToolTip(strGender, "")
                    Else
                        tempControl.BackColor = System.Drawing.Color.Magenta
                        newTabD.ErrToolTip.SetToolTip(tempControl, "必須項目が入力されていません。")
                        strGender.BackColor = System.Drawing.Color.Magenta
                        newTabD.ErrToolTip.SetToolTip(strGender, "必須項目が入力されていません。")
                        If result = 0 Then
                            result = -1
                        End If
                    End If
                End If

                strName = checkHisyuTable.Columns(i).ToString
                tempControl = FindControl(newTabD, strName)

                '入力内容がない場合、バックカラーが変化する
                If checkHisyuTable.Rows(0)(strName).Equals("1") Then
                    ' The flagged control is coloured and given the required-field tooltip.
                    ' Unflagged controls are reset, which removes any mark left by an earlier run.
                    tempControl.BackColor = System.Drawing.Color.Magenta
                    newTabD.ErrToolTip.SetToolTip(tempControl, "必須項目が入力されていません。")
                    If result = 0 Then
                        result = -1
                    End If
                Else
                    tempControl.BackColor = System.Drawing.Color.Azure
                    newTabD.ErrToolTip.SetToolTip(tempControl, "")
                End If
            Next
            Return result
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''半角数字チェック
    Private Function HankakuSujiCheck_Proc(ByVal CurrentTabIndex As Integer) As Integer

        ' Checks that the amount, code and number fields hold only half-width digits, colouring
        ' each control by the row-0 flags that HankakuSujiCheck sets.
        Dim result As Integer = 0
        Dim strName As String
        Dim tempControl As Control
        Dim newTabD As TabD

        Try
            Dim i As Integer
            checkHankakuSujiTable.Columns.Clear()
            checkHankakuSujiTable.Columns.Add("txtHokenNum", Type.GetType("System.String"))
            checkHankakuSujiTable.Columns.Add("txtPostCode1", Type.GetType("System.String"))
            checkHankakuSujiTable.Columns.Add("txtPostCode2", Type.GetType("System.String"))
            checkHankakuSujiTable.Columns.Add("txtTelNum", Type.GetType("System.String"))
            checkHankakuSujiTable.Columns.Add("txtKingaku", Type.GetType("System.String"))

            checkHankakuSujiTable.Columns.Add("txtSindanPoints", Type.GetType("System.String"))
            checkHankakuSujiTable.Columns.Add("txtXrayPoints", Type.GetType("System.String"))

            checkHankakuSujiTable.Columns.Add("txtBNCheckPoints", Type.GetType("System.String"))
            checkHankakuSujiTable.Columns.Add("txtBCCheckPoints", Type.GetType("System.String"))
            checkHankakuSujiTable.Columns.Add("txtPCheckPoints", Type.GetType("System.String"))

            checkHankakuSujiTable.Columns.Add("txtSum", Type.GetType("System.String"))
            checkHankakuSujiTable.Columns.Add("txtPointSum", Type.GetType("System.String"))
            checkHankakuSujiTable.Columns.Add("txtReportRyo", Type.GetType("System.String"))
            checkHankakuSujiTable.Columns.Add("txtSindanHi", Type.GetType("System.String"))
            checkHankakuSujiTable.Columns.Add("txtTax", Type.GetType("System.String"))
            checkHankakuSujiTable.Columns.Add("txtReqSum", Type.GetType("System.String"))

            ' Row 0 starts all "0" and receives the results. Row 1 holds "1" for the amount and
            ' point columns and "0" for the insurer number, post codes and phone number. It is
            ' passed to HankakuSujiCheck, and only row 0 is read back here.
            checkHankakuSujiTable.Rows.Add()
            checkHankakuSujiTable.Rows(0)("txtHokenNum") = "0"
            checkHankakuSujiTable.Rows(0)("txtPostCode1") = "0"
            checkHankakuSujiTable.Rows(0)("txtPostCode2") = "0"
            checkHankakuSujiTable.Rows(0)("txtTelNum") = "0"

            checkHankakuSujiTable.Rows(0)("txtKingaku") = "0"
            checkHankakuSujiTable.Rows(0)("txtSindanPoints") = "0"
            checkHankakuSujiTable.Rows(0)("txtXrayPoints") = "0"

            checkHankakuSujiTable.Rows(0)("txtBNCheckPoints") = "0"
            checkHankakuSujiTable.Rows(0)("txtBCCheckPoints") = "0"
            checkHankakuSujiTable.Rows(0)("txtPCheckPoints") = "0"

            checkHankakuSujiTable.Rows(0)("txtSum") = "0"
            checkHankakuSujiTable.Rows(0)("txtPointSum") = "0"

            checkHankakuSujiTable.Rows(0)("txtReportRyo") = "0"
            checkHankakuSujiTable.Rows(0)("txtSindanHi") = "0"
            checkHankakuSujiTable.Rows(0)("txtTax") = "0"
            checkHankakuSujiTable.Rows(0)("txtReqSum") = "0"

            checkHankakuSujiTable.Rows.Add()
            checkHankakuSujiTable.Rows(1)("txtHokenNum") = "0"
            checkHankakuSujiTable.Rows(1)("txtPostCode1") = "0"
            checkHankakuSujiTable.Rows(1)("txtPostCode2") = "0"
            checkHankakuSujiTable.Rows(1)("txtTelNum") = "0"

            checkHankakuSujiTable.Rows(1)("txtKingaku") = "1"
            checkHankakuSujiTable.Rows(1)("txtSindanPoints") = "1"
            checkHankakuSujiTable.Rows(1)("txtXrayPoints") = "1"

            checkHankakuSujiTable.Rows(1)("txtBNCheckPoints") = "1"
            checkHankakuSujiTable.Rows(1)("txtBCCheckPoints") = "1"
            checkHankakuSujiTable.Rows(1)("txtPCheckPoints") = "1"

            checkHankakuSujiTable.Rows(1)("txtSum") = "1"
            checkHankakuSujiTable.Rows(1)("txtPointSum") = "1"

            checkHankakuSujiTable.Rows(1)("txtReportRyo") = "1"
            checkHankakuSujiTable.Rows(1)("txtSindanHi") = "1"
            checkHankakuSujiTable.Rows(1)("txtTax") = "1"
            checkHankakuSujiTable.Rows(1)("txtReqSum") = "1"

            '半角数字チェックのテーブルを作成する
            HankakuSujiCheck(checkHankakuSujiTable, TabControl1, CurrentTabIndex)

            ' The TabD panel of the checked page is found by name before the controls are
            ' coloured.
            tempControl = FindControl(TabControl1.TabPages(CurrentTabIndex), "TabD")
            newTabD = CType(tempControl, TabD)

            '半角数字チェック
            For i = 0 To checkHankakuSujiTable.Columns.Count - 1
                strName = checkHankakuSujiTable.Columns(i).ToString
                tempControl = FindControl(newTabD, strName)

                '入力内容が半角数字以外の場合、バックカラーが変化する
                If checkHankakuSujiTable.Rows(0)(strName).Equals("1") Then
                    tempControl.BackColor = System.Drawing.Color.Magenta
                    newTabD.ErrToolTip.SetToolTip(tempControl, "半角数字以外の文字が入力されています。")
                    If result = 0 Then
                        result = -1
                    End If
                Else
                    tempControl.BackColor = System.Drawing.Color.Azure
                    newTabD.ErrToolTip.SetToolTip(tempControl, "")
                End If
            Next
            Return result
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''半角英数チェック
    Private Function HankakuEiSuCheck_Proc(ByVal CurrentTabIndex As Integer) As Integer

        ' Same pattern for the two identifier fields, txtHihokenNum and txtJigyoNum, which must be
        ' half-width alphanumerics.
        Dim result As Integer = 0
        Dim strName As String
        Dim tempControl As Control
        Dim newTabD As TabD

        Try

            Dim i As Integer

            checkHankakuEiSuTable.Columns.Clear()
            checkHankakuEiSuTable.Columns.Add("txtHihokenNum", Type.GetType("System.String"))
            checkHankakuEiSuTable.Columns.Add("txtJigyoNum", Type.GetType("System.String"))
            checkHankakuEiSuTable.Rows.Add()
            checkHankakuEiSuTable.Rows(0)("txtHihokenNum") = "0"
            checkHankakuEiSuTable.Rows(0)("txtJigyoNum") = "0"

            '半角英数チェックのテーブルを作成する
            HankakuEiSuCheck(checkHankakuEiSuTable, TabControl1, CurrentTabIndex)

            ' The TabD of the checked page is found by name, and its two controls are coloured
            ' from row 0.
            tempControl = FindControl(TabControl1.TabPages(CurrentTabIndex), "TabD")
            newTabD = CType(tempControl, TabD)

            '半角英数チェック
            For i = 0 To checkHankakuEiSuTable.Columns.Count - 1
                strName = checkHankakuEiSuTable.Columns(i).ToString
                tempControl = FindControl(newTabD, strName)

                '入力内容が半角英数以外の場合、バックカラーが変化する
                If checkHankakuEiSuTable.Rows(0)(strName).Equals("1") Then
                    tempControl.BackColor = System.Drawing.Color.Magenta
                    newTabD.ErrToolTip.SetToolTip(tempControl, "半角英数字以外の文字が入力されています。")
                    If result = 0 Then
                        result = -1
                    End If
                Else
                    tempControl.BackColor = System.Drawing.Color.Azure
                    newTabD.ErrToolTip.SetToolTip(tempControl, "")
                End If
            Next
            Return result
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' 日付の有効チェック
    Private Function DateCheck_Proc(ByVal CurrentTabIndex As Integer) As Integer

        ' Validates each date group by the prefix names in checkDataTable. A group left completely
        ' empty is accepted. Any other group goes to CheckYmd, and a rejected date colours all its
        ' boxes magenta and sets its flag to "1" in row 0.
        Dim tempControl As New Control
        Dim strYear, strMonth As Control
        Dim ctrl As Control
        Dim result As Integer = 0
        Dim strDD As String
        Dim newTabD As TabD

        Try
            Dim i As Integer
            Dim flgDD As Integer
            Dim strName As String
            Dim strRet As String

            checkDataTable.Columns.Clear()
            ' The "txt" prefix gives txtYear and txtMonth, a year-and-month field with no day box.
            ' The other prefixes also have a Day control, for example txtBirth → txtBirthYear,
            ' txtBirthMonth, txtBirthDay.
            checkDataTable.Columns.Add("txt", Type.GetType("System.String"))
            checkDataTable.Columns.Add("txtBirth", Type.GetType("System.String"))
            checkDataTable.Columns.Add("txtRequest", Type.GetType("System.String"))
            checkDataTable.Columns.Add("txtCreate", Type.GetType("System.String"))
            checkDataTable.Columns.Add("txtSend", Type.GetType("System.String"))
            checkDataTable.Rows.Add()
            checkDataTable.Rows(0)("txt") = "0"
            checkDataTable.Rows(0)("txtBirth") = "0"
            checkDataTable.Rows(0)("txtRequest") = "0"
            checkDataTable.Rows(0)("txtCreate") = "0"
            checkDataTable.Rows(0)("txtSend") = "0"

            ctrl = FindControl(TabControl1.TabPages(CurrentTabIndex), "TabD")
            newTabD = CType(ctrl, TabD)

            For i = 0 To checkDataTable.Columns.Count - 1
                flgDD = 0
                '年対応　Start
                strName = checkDataTable.Columns(i).ToString
                strYear = FindControl(newTabD, strName & "Year")
                strMonth = FindControl(newTabD, strName & "Month")

                strDD = ""
                ' flgDD is 1 only for groups with a day box. tempControl is reassigned to that day
                ' box and only touched when flgDD is 1.
                If Not strName.Equals("txt") Then
                    flgDD = 1
                    '存在する場合入力された値
                    tempControl = FindControl(newTabD, strName & "Day")
                    strDD = tempControl.Text
                End If

                ' An empty date is not an error here; whether it is required is decided by
                ' HisuCheck_Proc. Any partly filled date, even a year alone, goes through
                ' CheckYmd.
                If String.IsNullOrEmpty(strYear.Text.ToString) AndAlso String.IsNullOrEmpty(strMonth.Text.ToString) AndAlso String.IsNullOrEmpty(strDD) Then
                    strYear.BackColor = System.Drawing.Color.Azure
                    newTabD.ErrToolTip.SetToolTip(strYear, "")
                    strMonth.BackColor = System.Drawing.Color.Azure
                    newTabD.ErrToolTip.SetToolTip(strMonth, "")
                    If flgDD = 1 Then
                        tempControl.BackColor = System.Drawing.Color.Azure
                        newTabD.ErrToolTip.SetToolTip(tempControl, "")
                    End If
                    Continue For
                Else
                    '日付の有効チェック
                    strRet = CheckYmd(flgDD, strYear.Text, strMonth.Text, strDD)
                End If

                ' CheckYmd returns text that CBool converts. Text that is not a Boolean makes
                ' CBool throw, and the Catch then returns -1.
                If CBool(strRet) Then   ''正確
                    strYear.BackColor = System.Drawing.Color.Azure
                    newTabD.ErrToolTip.SetToolTip(strYear, "")
                    strMonth.BackColor = System.Drawing.Color.Azure
                    newTabD.ErrToolTip.SetToolTip(strMonth, "")
                    If flgDD = 1 Then
                        tempControl.BackColor = System.Drawing.Color.Azure
                        newTabD.ErrToolTip.SetToolTip(tempControl, "")
                    End If

                Else                    ''不正確
                    strYear.BackColor = System.Drawing.Color.Magenta
                    newTabD.ErrToolTip.SetToolTip(strYear, "日付の入力が不正です。")
                    strMonth.BackColor = System.Drawing.Color.Magenta
                    newTabD.ErrToolTip.SetToolTip(strMonth, "日付の入力が不正です。")
                    If flgDD = 1 Then
                        tempControl.BackColor = System.Drawing.Color.Magenta
                        newTabD.ErrToolTip.SetToolTip(tempControl, "日付の入力が不正です。")
                    End If
                    'フラグを立てる
                    checkDataTable.Rows(0)(strName) = "1"
                    ' result only ever moves from 0 to -1, so later valid dates cannot undo it.
                    If result = 0 Then
                        result = -1
                    End If
                End If
                '年対応　End
            Next
            Return result

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''文字数チェック
    Private Function HuruCheck_Proc(ByVal CurrentTabIndex As Integer) As Integer
        ' Checks fields that must have an exact length, using lengths kept in DoctHuruList, and
        ' colours each control from the row-0 flags that HuruCheck sets.
        Dim result As Integer = 0
        Dim ctrl As Control
        Dim huruMoto As String
        Dim tempControl As Control
        Dim newTabD As TabD

        Try
            Dim i As Integer
            checkHuruTable.Columns.Clear()
            DoctHuruList.Clear()

            ' The row is added before any column. A DataTable extends existing rows when columns
            ' are added, so Rows(0) can be filled column by column below.
            checkHuruTable.Rows.Add()
            checkHuruTable.Columns.Add("txtHokenNum", Type.GetType("System.String"))
            checkHuruTable.Rows(0)("txtHokenNum") = "0"
            DoctHuruList.Add("txtHokenNum", "6")

            checkHuruTable.Columns.Add("txtHihokenNum", Type.GetType("System.String"))
            checkHuruTable.Rows(0)("txtHihokenNum") = "0"
            DoctHuruList.Add("txtHihokenNum", "10")

            checkHuruTable.Columns.Add("txtJigyoNum", Type.GetType("System.String"))
            checkHuruTable.Rows(0)("txtJigyoNum") = "0"
            DoctHuruList.Add("txtJigyoNum", "10")

            ' 文字数不足チェックのテーブルとハッシュテーブルを作成する
            HuruCheck(DoctHuruList, checkHuruTable, TabControl1, CurrentTabIndex)
            ctrl = FindControl(TabControl1.TabPages(CurrentTabIndex), "TabD")
            newTabD = CType(ctrl, TabD)

            For i = 0 To checkHuruTable.Columns.Count - 1
                huruMoto = checkHuruTable.Columns(i).ToString
                '入力内容が1の場合、バックカラーが変化する
                tempControl = FindControl(newTabD, huruMoto)

                If checkHuruTable.Rows(0)(huruMoto).Equals("1") Then
                    tempControl.BackColor = System.Drawing.Color.Magenta
                    ' The tooltip includes the required length, for example "入力内容は10桁ではありません。" for
                    ' txtHihokenNum.
                    newTabD.ErrToolTip.SetToolTip(tempControl, String.Format("入力内容は{0}桁ではありません。", DoctHuruList(huruMoto)))
                    If result = 0 Then
                        result = -1
                    End If
                Else
                    tempControl.BackColor = System.Drawing.Color.Azure
                    newTabD.ErrToolTip.SetToolTip(tempControl, "")
                End If
            Next
            Return result
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Checks fields against maximum lengths. It rebuilds the two-row flag table and the length
    ''' map, lets MaxCheck set row 0, then colours each control and writes a tooltip that depends on
    ''' the kind of field. It returns -1 on any overflow or exception.
    ''' </summary>
    Private Function MaxCheck_Proc(ByVal CurrentTabIndex As Integer) As Integer
        Dim result As Integer = 0
        Dim ctrl As Control
        Dim HashByteName As String
        Dim tempControl As Control
        Dim newTabD As TabD

        Try
            Dim i As Integer

            '桁数チェックのテーブルとハッシュテーブルを作成する。
            checkMaxHashByteTable.Columns.Clear()
            DoctHashByreList.Clear()

            ' Both rows exist before the first column is added, so each column added below appears
            ' in both rows.
            checkMaxHashByteTable.Rows.Add()
            checkMaxHashByteTable.Rows.Add()

            checkMaxHashByteTable.Columns.Add("txtHokenNum", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtHokenNum") = "0"
            checkMaxHashByteTable.Rows(1)("txtHokenNum") = "0"
            DoctHashByreList.Add("txtHokenNum", "6")

            checkMaxHashByteTable.Columns.Add("txtHihokenNum", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtHihokenNum") = "0"
            checkMaxHashByteTable.Rows(1)("txtHihokenNum") = "0"
            DoctHashByreList.Add("txtHihokenNum", "10")

            ' 被保険者氏名カナ
            checkMaxHashByteTable.Columns.Add("txtNameKana", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtNameKana") = "0"
            checkMaxHashByteTable.Rows(1)("txtNameKana") = "0"
            DoctHashByreList.Add("txtNameKana", "20")

            '被保険者氏名
            checkMaxHashByteTable.Columns.Add("txtName", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtName") = "0"
            checkMaxHashByteTable.Rows(1)("txtName") = "0"
            DoctHashByreList.Add("txtName", "20")

            checkMaxHashByteTable.Columns.Add("txtJigyoNum", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtJigyoNum") = "0"
            checkMaxHashByteTable.Rows(1)("txtJigyoNum") = "0"
            DoctHashByreList.Add("txtJigyoNum", "10")

            checkMaxHashByteTable.Columns.Add("txtJigyoName", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtJigyoName") = "0"
            checkMaxHashByteTable.Rows(1)("txtJigyoName") = "0"
            DoctHashByreList.Add("txtJigyoName", "40")

            checkMaxHashByteTable.Columns.Add("txtPostCode1", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtPostCode1") = "0"
            checkMaxHashByteTable.Rows(1)("txtPostCode1") = "0"
            DoctHashByreList.Add("txtPostCode1", "3")

            checkMaxHashByteTable.Columns.Add("txtPostCode2", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtPostCode2") = "0"
            checkMaxHashByteTable.Rows(1)("txtPostCode2") = "0"
            DoctHashByreList.Add("txtPostCode2", "4")

            checkMaxHashByteTable.Columns.Add("txtAddress", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtAddress") = "0"
            checkMaxHashByteTable.Rows(1)("txtAddress") = "0"
            DoctHashByreList.Add("txtAddress", "128")

            checkMaxHashByteTable.Columns.Add("txtTelNum", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtTelNum") = "0"
            checkMaxHashByteTable.Rows(1)("txtTelNum") = "0"
            DoctHashByreList.Add("txtTelNum", "12")

            checkMaxHashByteTable.Columns.Add("TxtRequestNum", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("TxtRequestNum") = "0"
            checkMaxHashByteTable.Rows(1)("TxtRequestNum") = "0"
            DoctHashByreList.Add("TxtRequestNum", "20")

            checkMaxHashByteTable.Columns.Add("txtKingaku", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtKingaku") = "0"
            ' Row 1 is "1" only for the numeric amount and point columns, and "0" for the text and
            ' code columns. It is passed to MaxCheck, and only row 0 is read back.
            checkMaxHashByteTable.Rows(1)("txtKingaku") = "1"
            DoctHashByreList.Add("txtKingaku", "8")

            checkMaxHashByteTable.Columns.Add("txtSindanPoints", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtSindanPoints") = "0"
            checkMaxHashByteTable.Rows(1)("txtSindanPoints") = "1"
            DoctHashByreList.Add("txtSindanPoints", "8")

            checkMaxHashByteTable.Columns.Add("txtSindanComment", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtSindanComment") = "0"
            checkMaxHashByteTable.Rows(1)("txtSindanComment") = "0"
            DoctHashByreList.Add("txtSindanComment", "75")

            checkMaxHashByteTable.Columns.Add("txtXrayPoints", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtXrayPoints") = "0"
            checkMaxHashByteTable.Rows(1)("txtXrayPoints") = "1"
            DoctHashByreList.Add("txtXrayPoints", "8")

            checkMaxHashByteTable.Columns.Add("txtXrayComment", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtXrayComment") = "0"
            checkMaxHashByteTable.Rows(1)("txtXrayComment") = "0"
            DoctHashByreList.Add("txtXrayComment", "75")

            checkMaxHashByteTable.Columns.Add("txtBNCheckPoints", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtBNCheckPoints") = "0"
            checkMaxHashByteTable.Rows(1)("txtBNCheckPoints") = "1"
            DoctHashByreList.Add("txtBNCheckPoints", "8")

            checkMaxHashByteTable.Columns.Add("txtBNCheckComment", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtBNCheckComment") = "0"
            checkMaxHashByteTable.Rows(1)("txtBNCheckComment") = "0"
            DoctHashByreList.Add("txtBNCheckComment", "75")

            checkMaxHashByteTable.Columns.Add("txtBCCheckPoints", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtBCCheckPoints") = "0"
            checkMaxHashByteTable.Rows(1)("txtBCCheckPoints") = "1"
            DoctHashByreList.Add("txtBCCheckPoints", "8")

            checkMaxHashByteTable.Columns.Add("txtBCCheckComment", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtBCCheckComment") = "0"
            checkMaxHashByteTable.Rows(1)("txtBCCheckComment") = "0"
            DoctHashByreList.Add("txtBCCheckComment", "75")

            checkMaxHashByteTable.Columns.Add("txtPCheckPoints", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtPCheckPoints") = "0"
            checkMaxHashByteTable.Rows(1)("txtPCheckPoints") = "1"
            DoctHashByreList.Add("txtPCheckPoints", "8")

            checkMaxHashByteTable.Columns.Add("txtPCheckComment", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtPCheckComment") = "0"
            checkMaxHashByteTable.Rows(1)("txtPCheckComment") = "0"
            DoctHashByreList.Add("txtPCheckComment", "75")

            checkMaxHashByteTable.Columns.Add("txtSum", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtSum") = "0"
            checkMaxHashByteTable.Rows(1)("txtSum") = "1"
            DoctHashByreList.Add("txtSum", "8")

            checkMaxHashByteTable.Columns.Add("txtPointSum", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtPointSum") = "0"
            checkMaxHashByteTable.Rows(1)("txtPointSum") = "1"
            DoctHashByreList.Add("txtPointSum", "8")

            checkMaxHashByteTable.Columns.Add("txtReportRyo", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtReportRyo") = "0"
            checkMaxHashByteTable.Rows(1)("txtReportRyo") = "1"
            DoctHashByreList.Add("txtReportRyo", "8")

            checkMaxHashByteTable.Columns.Add("txtSindanHi", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtSindanHi") = "0"
            checkMaxHashByteTable.Rows(1)("txtSindanHi") = "1"
            DoctHashByreList.Add("txtSindanHi", "8")

            checkMaxHashByteTable.Columns.Add("txtTax", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtTax") = "0"
            checkMaxHashByteTable.Rows(1)("txtTax") = "1"
            DoctHashByreList.Add("txtTax", "8")

            checkMaxHashByteTable.Columns.Add("txtReqSum", Type.GetType("System.String"))
            checkMaxHashByteTable.Rows(0)("txtReqSum") = "0"
            checkMaxHashByteTable.Rows(1)("txtReqSum") = "1"
            DoctHashByreList.Add("txtReqSum", "8")


            ' 文字数オーバーチェックのテーブルとハッシュテーブルを作成する
            MaxCheck(DoctHashByreList, checkMaxHashByteTable, TabControl1, CurrentTabIndex)
            ctrl = FindControl(TabControl1.TabPages(CurrentTabIndex), "TabD")
            newTabD = CType(ctrl, TabD)

            For i = 0 To checkMaxHashByteTable.Columns.Count - 1
                HashByteName = checkMaxHashByteTable.Columns(i).ToString
                '入力内容が制限を超える場合、バックカラーが変化する
                tempControl = FindControl(newTabD, HashByteName)

                If checkMaxHashByteTable.Rows(0)(HashByteName).Equals("1") Then
                    tempControl.BackColor = System.Drawing.Color.Magenta

                    ' Free-text fields get a tooltip giving both a full-width and a half-width
                    ' character limit. The other fields get a digit limit.
                    If String.Equals(HashByteName, "txtNameKana") _
                            OrElse String.Equals(HashByteName, "txtName") _
                            OrElse String.Equals(HashByteName, "txtJigyoName") _
                            OrElse String.Equals(HashByteName, "txtAddress") _
                            OrElse String.Equals(HashByteName, "TxtRequestNum") _
                            OrElse String.Equals(HashByteName, "txtSindanComment") _
                            OrElse String.Equals(HashByteName, "txtBNCheckComment") _
                            OrElse String.Equals(HashByteName, "txtXrayComment") _
                            OrElse String.Equals(HashByteName, "txtBCCheckComment") _
                            OrElse String.Equals(HashByteName, "txtPCheckComment") Then
                        ' The full-width limit is half the stored value, rounded down. txtAddress
                        ' at 128 shows 64 full-width or 128 half-width characters, and
                        ' txtSindanComment at 75 shows 37 or 75.
                        newTabD.ErrToolTip.SetToolTip(tempControl, String.Format("制限文字数(全角{0}文字、半角{1}文字)を超えています。", Math.Floor(DoctHashByreList(HashByteName) / 2), DoctHashByreList(HashByteName)))
                    Else
                        newTabD.ErrToolTip.SetToolTip(tempControl, String.Format("最大桁数{0}桁を超えています。", DoctHashByreList(HashByteName)))
                    End If

                    If result = 0 Then
                        result = -1
                    End If
                Else
                    tempControl.BackColor = System.Drawing.Color.Azure
                    newTabD.ErrToolTip.SetToolTip(tempControl, "")
                End If
            Next
            Return result
        Catch ex As Exception
            Return -1
        End Try

    End Function

    ''タブの請求情報作成クリックイベント
    Private Sub btnOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut.Click
        ' Creates the claim CSV for every tab. All tabs must share one 10-byte office number.
        ' After a warning for flagged tabs and a backup, it writes the file to a chosen path,
        ' copies the screen file for btnRead, and resets to a single empty tab.
        Dim nmake As Control
        Dim hnum As Control
        Dim jigyosyoNum As Control
        Dim jigyosyoNumStr As String
        Dim iCheckResult As Integer
        Dim tabCount As Integer = TabControl1.TabCount
        Dim i As Integer
        Dim newTabD As TabD    '新しいタブページへ表示パネル
        Dim lngDoctReqCnt As Integer
        Dim objFBD As SaveFileDialog
        Dim intDRes As Integer
        Dim strFileName As String
        Dim strBuf As String
        newTabD = New TabD
        g_iCurrentDoctTab = TabControl1.SelectedIndex
        ' The timestamped file name is fixed here, at the start, and used as the third path
        ' argument of common.FileCopy after a successful export.
        strBuf = "DoctSeikyu\" + "DoctData_" & Now.ToString("yyyyMMddHHmmss") & ".Dat"

        ' 事業所番号チェック
        jigyosyoNumStr = String.Empty
        ' Every tab's txtJigyoNum must be exactly 10 bytes long by LenB after trimming, and all
        ' must equal the first one. A tab with a wrong length or a different number aborts with
        ' the same message.
        For i = 0 To tabCount - 1
            jigyosyoNum = FindControl(TabControl1.TabPages(i), "txtJigyoNum")
            If LenB(jigyosyoNum.Text.ToString.Trim) = 10 Then
                If String.IsNullOrEmpty(jigyosyoNumStr) Then
                    jigyosyoNumStr = jigyosyoNum.Text.ToString.Trim
                Else
                    If Not String.Equals(jigyosyoNumStr, jigyosyoNum.Text.ToString.Trim) Then
                        MsgBox("「事業所番号」に次のいずれかの誤りがあります。" & vbNewLine & "正しく入力し直してください。" & vbNewLine _
                                & "・事業所番号が未入力である" & vbNewLine _
                                & "・事業所番号が10桁でない" & vbNewLine _
                                & "・すべての請求情報が同一事業所番号でない" _
                                , MsgBoxStyle.Critical, "エラー")
                        TabControl1.Refresh()
                        Exit Sub
                    End If
                End If
            Else
                MsgBox("「事業所番号」に次のいずれかの誤りがあります。" & vbNewLine & "正しく入力し直してください。" & vbNewLine _
                        & "・事業所番号が未入力である" & vbNewLine _
                        & "・事業所番号が10桁でない" & vbNewLine _
                        & "・すべての請求情報が同一事業所番号でない" _
                        , MsgBoxStyle.Critical, "エラー")
                TabControl1.Refresh()
                Exit Sub
            End If
        Next
        ' Only the current tab is revalidated. Other tabs are judged by the TabCkeck flag left by
        ' their last Check_Common run.
        Check_Common(g_iCurrentDoctTab)
        For i = 0 To tabCount - 1
            Dim chek As Control = FindControl(TabControl1.TabPages(i), "TabCkeck")

            If String.Equals(chek.Text.ToString(), "1") Then
                iCheckResult = MsgBox("入力内容にエラーがあります。修正しますか？" & vbNewLine _
                                & "(「いいえ」を選択した場合、エラーを修正しなくても入力内容は保存されます。)", _
                                        MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "確認")
                If iCheckResult = vbYes Then
                    TabControl1.Refresh()
                    Exit Sub
                End If
                ' A warning is shown only for the first flagged tab. No continues the export with
                ' the errors left in place.
                Exit For
            End If
        Next
        ' 画面情報ファイルのバックアップを作成
        iCheckResult = FileBackUp(Path.Combine(DataSavePath, "DoctData\DoctData.dat"), _
                                        Path.Combine(DataSavePath, "DoctData\DoctData_bak.dat"), dsDoct)
        If iCheckResult <> 0 Then
            MsgBox(String.Format("画面情報ファイルの書込みに失敗しました。[{0}]", Path.Combine(DataSavePath, "DoctData\DoctData.dat")), MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If
        hnum = FindControl(TabControl1.TabPages(g_iCurrentDoctTab), "txtHihokenNum")
        nmake = FindControl(TabControl1.TabPages(g_iCurrentDoctTab), "txtName")
        TabControl1.TabPages(g_iCurrentDoctTab).Text = hnum.Text & Chr(13) & Chr(10) & nmake.Text

        objFBD = New SaveFileDialog
        ' 保存先のフォルダを指定します。
        objFBD.InitialDirectory = g_FilePath
        ' デフォルトのファイル名を指定します。
        objFBD.FileName = "DATA_71C.CSV"
        ' 表示するファイルフィルタを指定します。
        objFBD.Filter = "Csvファイル" + "|*.csv"
        ' Cancelling the dialog only disposes it. Nothing is written and the tabs stay as they
        ' are.
        intDRes = objFBD.ShowDialog
        'OKの場合
        If intDRes = DialogResult.OK Then
            ' 選択されたファイル名を取得します。
            strFileName = objFBD.FileName
            objFBD.Dispose()
            ' 請求情報ファイルを作成する
            iCheckResult = CsvFile_Output(strFileName, jigyosyoNumStr)
            ' If the CSV cannot be written, the handler stops before the copy and the reset, so
            ' the input stays on screen.
            If iCheckResult <> 0 Then
                MsgBox(String.Format("請求情報ファイルの作成に失敗しました。[{0}]", strFileName), MsgBoxStyle.Critical, "エラー")
                Exit Sub
            End If
            ''請求情報ファイル作成後に画面情報ファイルのバックアップを作成
            iCheckResult = common.FileCopy(Path.Combine(DataSavePath, "DoctData\DoctData.dat"), _
                                     Path.Combine(DataSavePath, "DoctSeikyu\DoctData.dat"), Path.Combine(DataSavePath, strBuf))
            ' The second path, DoctSeikyu\DoctData.dat, is the file btnRead_Click later loads as
            ' the previous claim.
            If iCheckResult <> 0 Then
                MsgBox(String.Format("画面情報ファイルの書込みに失敗しました。[{0}]", Path.Combine(DataSavePath, "DoctData\DoctData.dat")), MsgBoxStyle.Critical, "エラー")
                Exit Sub
            End If

            bCheckFlg = True
            ' Disposing a page removes it from TabPages, so page 0 is disposed tabCount times to
            ' empty the control.
            For lngDoctReqCnt = 0 To tabCount - 1
                TabControl1.TabPages(0).Dispose()
            Next
            ' dsDoct is emptied and refilled with one new table and page, the same way the empty
            ' state is set up in FrmDoct_Load.
            dsDoct.DtList.Clear()
            dsDoct.DdataSet.Tables.Clear()
            ' 登録用データテーブルを作成する
            Dim doctTabDt As DataTable = CreateDoctDataTable()
            newTabD = New TabD
            DoctDataBinding(doctTabDt, newTabD, NewFlg)
            doctTabDt.AcceptChanges()
            doctTabDt.TableName = "TableName" & Now.ToString("yyyyMMddHHmmssfff")
            ' データセットにデータテーブルを追加する。
            dsDoct.DtList.Insert(0, doctTabDt.TableName)
            dsDoct.DdataSet.Tables.Add(doctTabDt)
            dsDoct.SelectedTableIndex = 0
            TabControl1.TabPages.Add(0)
            TabControl1.TabPages(0).Controls.Add(newTabD)
            TabControl1.TabPages(0).Text = "作成中"
            g_iCurrentDoctTab = 0
            InitControl(newTabD)
            bCheckFlg = False
            btnKirikae.Focus()
            Me.ScrollControlIntoView(btnNew)
            ' The completion message appears only after the export, the copy and the reset have
            ' all succeeded.
            MsgBox("請求情報作成が完了しました。", MsgBoxStyle.Information, "注意")
        Else
            objFBD.Dispose()
        End If
        TabControl1.Refresh()
    End Sub

    ''請求情報ファイル作成
    Public Function CsvFile_Output(ByVal fileName As String, ByVal strJigyosyoNum As String) As Integer
        ' Writes the claim file line by line: a control record from CSVContolReCord, one office
        ' record, one data record per DtList entry in tab order, and a trailer record. It returns
        ' 0, or -1 if anything throws, including opening the file.
        Dim ret As Integer = 0          ''戻り値
        Dim buf As New StringBuilder()  ''出力文字列保存領域
        Dim lngLoop As Integer
        Dim strSeiYyyymmdd As String    ''西暦年月日保存領域
        Dim line As Integer             ''行番号カウンタ
        Dim HokenTable As DataTable     ''ヘッダ存在行保存領域
        Dim strRepDoctoClosed As String
        Try
            '''制御記録
            Dim lngDataCnt As Integer
            ' The count passed to CSVContolReCord is the number of tables plus one, so 3 tables
            ' give 4.
            lngDataCnt = dsDoct.DdataSet.Tables.Count + 1
            CSVContolReCord(lngDataCnt, "71C", strJigyosyoNum, buf)

            ' The file is written in Shift_JIS, with no byte order mark, the encoding whose bytes LenB measures.
            Dim reportData As StreamWriter = New StreamWriter(fileName, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
            Try
                reportData.WriteLine(buf)
                '''事業所レコードを作成する
                buf.Clear()

                ' The office record is a fixed "2,2" prefix, then the quoted identifiers "71C1"
                ' and "1" and the quoted office number, for example 2,2,"71C1","1","1234567890".
                buf.Append("2").Append(",")
                buf.Append("2").Append(",")
                buf.Append("""").Append("71C1").Append("""").Append(",")
                buf.Append("""").Append("1").Append("""").Append(",")
                buf.Append("""").Append(strJigyosyoNum).Append("""")
                reportData.WriteLine(buf)
                ' レコードシーケンスに採番
                line = 2
                ' Records are written in DtList order, which is also the tab order.
                For lngLoop = 0 To dsDoct.DtList.Count - 1
                    HokenTable = dsDoct.DdataSet.Tables.Item(dsDoct.DtList(lngLoop))
                    ''年追加対応
                    Dim strGengou As String = ""   ''元号
                    Dim blnGengou As Boolean = False
                    Dim strYear As String
                    strYear = ""
                    ' Reading the 生年月日(元号)(明治) column throws when the column is absent. The empty
                    ' Catch leaves blnGengou False, and in that case years are used as stored.
                    Try
                        strGengou = HokenTable.Rows(0)("生年月日(元号)(明治)").ToString
                        blnGengou = True
                    Catch ex As Exception
                    End Try

                    buf.Clear()
                    buf.Append("2").Append(",")
                    ' line starts at 2, so the first data record carries sequence 3 and each
                    ' further record adds one.
                    line = line + 1   ' レコードシーケンス
                    buf.Append(line).Append(",")
                    buf.Append("""").Append("71C1").Append("""").Append(",") ' レコード識別番号
                    buf.Append("""").Append("2").Append("""").Append(",")     ' データレコード固有番号
                    buf.Append("""").Append(HokenTable.Rows(0)("保険者番号").ToString).Append("""").Append(",") ' 保険者番号
                    buf.Append("""").Append(HokenTable.Rows(0)("被保険者番号").ToString).Append("""").Append(",") ' 被保険者番号

                    ' 作成依頼日
                    If String.IsNullOrEmpty(HokenTable.Rows(0)("作成依頼日(年)").ToString) AndAlso String.IsNullOrEmpty(HokenTable.Rows(0)("作成依頼日(月)").ToString) _
                        AndAlso String.IsNullOrEmpty(HokenTable.Rows(0)("作成依頼日(日)").ToString) Then
                        ' A date with year, month and day all empty is written as an empty quoted
                        ' field.
                        buf.Append("""").Append("""").Append(",")
                    Else
                        strYear = HokenTable.Rows(0)("作成依頼日(年)").ToString
                        ' When the era column exists, a year that is not four characters long gets
                        ' 1988 added. "30" becomes "2018", and a four-digit year is left as it is.
                        If blnGengou = True AndAlso strYear.Length > 0 AndAlso strYear.Length <> 4 Then
                            strYear = CStr(CDbl(strYear) + 1988)
                        End If
                        ' The parts are joined as year年month月day日, for example "2018年4月1日".
                        ' SeirekiYYYYMMDD receives that string. A non-zero result writes an empty
                        ' field, and otherwise the string, as it stands after the call, is written
                        ' quoted.
                        strSeiYyyymmdd = String.Concat(strYear, "年", HokenTable.Rows(0)("作成依頼日(月)").ToString, "月", HokenTable.Rows(0)("作成依頼日(日)").ToString, "日")
                        ret = SeirekiYYYYMMDD(strSeiYyyymmdd)
                        If ret <> 0 Then
                            buf.Append("""").Append("""").Append(",")
                        Else
                            buf.Append("""").Append(strSeiYyyymmdd).Append("""").Append(",")
                        End If
                    End If
                    ' 意見書作成日
                    If String.IsNullOrEmpty(HokenTable.Rows(0)("意見書作成日(年)").ToString) AndAlso String.IsNullOrEmpty(HokenTable.Rows(0)("意見書作成日(月)").ToString) _
                        AndAlso String.IsNullOrEmpty(HokenTable.Rows(0)("意見書作成日(日)").ToString) Then
                        buf.Append("""").Append("""").Append(",")
                    Else
                        strYear = HokenTable.Rows(0)("意見書作成日(年)").ToString
                        If blnGengou = True AndAlso strYear.Length > 0 AndAlso strYear.Length <> 4 Then
                            strYear = CStr(CDbl(strYear) + 1988)
                        End If
                        strSeiYyyymmdd = String.Concat(strYear, "年", HokenTable.Rows(0)("意見書作成日(月)").ToString, "月", HokenTable.Rows(0)("意見書作成日(日)").ToString, "日")
                        ret = SeirekiYYYYMMDD(strSeiYyyymmdd)
                        If ret <> 0 Then
                            buf.Append("""").Append("""").Append(",")
                        Else
                            buf.Append("""").Append(strSeiYyyymmdd).Append("""").Append(",")
                        End If
                    End If
                    ' 意見書送付日
                    If String.IsNullOrEmpty(HokenTable.Rows(0)("意見書送付日(年)").ToString) AndAlso String.IsNullOrEmpty(HokenTable.Rows(0)("意見書送付日(月)").ToString) _
                        AndAlso String.IsNullOrEmpty(HokenTable.Rows(0)("意見書送付日(日)").ToString) Then
                        buf.Append("""").Append("""").Append(",")
                    Else
                        strYear = HokenTable.Rows(0)("意見書送付日(年)").ToString
                        If blnGengou = True AndAlso strYear.Length > 0 AndAlso strYear.Length <> 4 Then
                            strYear = CStr(CDbl(strYear) + 1988)
                        End If
                        strSeiYyyymmdd = String.Concat(strYear, "年", HokenTable.Rows(0)("意見書送付日(月)").ToString, "月", HokenTable.Rows(0)("意見書送付日(日)").ToString, "日")
                        ret = SeirekiYYYYMMDD(strSeiYyyymmdd)
                        If ret <> 0 Then
                            buf.Append("""").Append("""").Append(",")
                        Else
                            buf.Append("""").Append(strSeiYyyymmdd).Append("""").Append(",")
                        End If
                    End If

                    ' 意見書種別
                    If String.Equals(HokenTable.Rows(0)("意見書種別(在宅)").ToString, "True") Then
                        ' The opinion type is written as "1" when 在宅 is "True", "2" when 施設 is,
                        ' and empty when neither is. The application type below uses the same rule
                        ' with 新規 and 継続.
                        buf.Append("""").Append("1").Append("""").Append(",")
                    ElseIf String.Equals(HokenTable.Rows(0)("意見書種別(施設)").ToString, "True") Then
                        buf.Append("""").Append("2").Append("""").Append(",")
                    Else
                        buf.Append("""").Append("""").Append(",")
                    End If
                    ' 申請種別
                    If String.Equals(HokenTable.Rows(0)("申請種別(新規)").ToString, "True") Then
                        buf.Append("""").Append("1").Append("""").Append(",")
                    ElseIf String.Equals(HokenTable.Rows(0)("申請種別(継続)").ToString, "True") Then
                        buf.Append("""").Append("2").Append("""").Append(",")
                    Else
                        buf.Append("""").Append("""").Append(",")
                    End If

                    ' 意見書料
                    strRepDoctoClosed = HokenTable.Rows(0)("意見書料").ToString
                    ' Amount fields that are empty or fail the digit check are written as "0".
                    ' Valid ones pass through CInt or CLng, which drops leading zeros ("0500" →
                    ' 500).
                    If Not String.IsNullOrEmpty(strRepDoctoClosed) AndAlso MeisaiHankakuSujiCheck(strRepDoctoClosed) Then
                        buf.Append("""").Append(CInt(strRepDoctoClosed)).Append("""").Append(",")
                    Else
                        buf.Append("""").Append("0").Append("""").Append(",")
                    End If

                    ' 診断・検査費用
                    strRepDoctoClosed = HokenTable.Rows(0)("診断・検査費用").ToString
                    If Not String.IsNullOrEmpty(strRepDoctoClosed) AndAlso MeisaiHankakuSujiCheck(strRepDoctoClosed) Then
                        buf.Append("""").Append(CLng(strRepDoctoClosed)).Append("""").Append(",")
                    Else
                        buf.Append("""").Append("0").Append("""").Append(",")
                    End If
                    ' 消費税
                    strRepDoctoClosed = HokenTable.Rows(0)("消費税").ToString
                    If Not String.IsNullOrEmpty(strRepDoctoClosed) AndAlso MeisaiHankakuSujiCheck(strRepDoctoClosed) Then
                        buf.Append("""").Append(CInt(strRepDoctoClosed)).Append("""").Append(",")
                    Else
                        buf.Append("""").Append("0").Append("""").Append(",")
                    End If
                    ' 請求額合計
                    strRepDoctoClosed = HokenTable.Rows(0)("請求額合計").ToString
                    If Not String.IsNullOrEmpty(strRepDoctoClosed) AndAlso MeisaiHankakuSujiCheck(strRepDoctoClosed) Then
                        ' The request total is the last field of the record, so no comma follows
                        ' it.
                        buf.Append("""").Append(CLng(strRepDoctoClosed)).Append("""")
                    Else
                        buf.Append("""").Append("0").Append("""")
                    End If
                    reportData.WriteLine(buf)
                Next
                ' エンドレコード
                Dim strTrailValue As String = "3,"
                ' The trailer is "3," plus the next sequence number. With two data records, line
                ' ends at 4 and the trailer is "3,5".
                strTrailValue = strTrailValue & CInt(line + 1)

                reportData.WriteLine(strTrailValue)
                reportData.Flush()
            Finally
                ' The writer is disposed even when writing throws, and the outer Catch then turns
                ' the failure into -1.
                reportData.Dispose()
            End Try
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function


    ''' <summary>
    ''' Replaces every tab with the copy saved by the last successful export, after confirmation.
    ''' Nothing on screen changes until the file has loaded.
    ''' </summary>
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim strFilePath As String
        Dim result As Integer
        Dim newDoctTabD As New TabD    '新しいタブページへ表示パネル
        Dim new_tab_count As Integer
        new_tab_count = TabControl1.TabCount
        strFilePath = DataSavePath & "DoctSeikyu\DoctData.dat"

        Try
            result = MsgBox("入力の情報を廃棄し、前回請求情報を表示します。" & vbNewLine & "よろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "確認")
            If result = vbYes Then
                If File.Exists(strFilePath) = True Then
                    ' The file is loaded into a separate dataset, so a failed load leaves dsDoct
                    ' and the tabs untouched.
                    Dim tmpdsDoct As New Tdataset
                    result = LoadFromBinaryFile(strFilePath, tmpdsDoct)

                    Dim tmpdsDoctTabIndex As Integer = tmpdsDoct.SelectedTableIndex
                    If result <> 0 Then
                        MsgBox(String.Format("画面情報ファイルの読込みに失敗しました。[{0}]", strFilePath), MsgBoxStyle.Critical, "エラー")
                        Exit Sub
                    End If
                    ' From here the loaded dataset is the shared one. bCheckFlg keeps
                    ' TabControl1_Selecting quiet while the pages are rebuilt.
                    dsDoct = tmpdsDoct
                    bCheckFlg = True
                    Dim i As Integer
                    Dim intLoop As Integer
                    ' 現在のタブを削除する
                    For i = 0 To new_tab_count - 1
                        TabControl1.TabPages(0).Dispose()
                    Next

                    ' Pages are inserted at intLoop, in DtList order, so TabPages(i) matches
                    ' DtList(i). Each page is validated as it is built, which sets its header
                    ' colour.
                    For intLoop = 0 To dsDoct.DdataSet.Tables.Count - 1
                        newDoctTabD = New TabD
                        DoctDataBinding(dsDoct.DdataSet.Tables.Item(dsDoct.DtList(intLoop)), newDoctTabD, NotNewFlg)
                        TabControl1.TabPages.Insert(intLoop, "")
                        TabControl1.TabPages(intLoop).Controls.Add(newDoctTabD)
                        LoadFromTabInit(dsDoct.DdataSet.Tables.Item(dsDoct.DtList(intLoop)), newDoctTabD)
                        TabControl1.TabPages(intLoop).Text = newDoctTabD.txtHihokenNum.Text & Chr(13) & Chr(10) & newDoctTabD.txtName.Text
                        Check_Common(intLoop) ''入力チェック
                    Next intLoop

                    ' The selection saved in the file is restored, and SelectedTableIndex and
                    ' g_iCurrentDoctTab are set to it.
                    TabControl1.SelectedTab = TabControl1.TabPages(tmpdsDoctTabIndex)

                    dsDoct.SelectedTableIndex = tmpdsDoctTabIndex
                    g_iCurrentDoctTab = tmpdsDoctTabIndex
                    bCheckFlg = False
                Else
                    MsgBox("前回請求情報がありません。", MsgBoxStyle.Exclamation, "警告")
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            btnRead.Focus()
            MsgBox("前回請求情報の表示が完了しました。", MsgBoxStyle.Information, "注意")
        Catch ex As Exception
            MsgBox(String.Format("前回請求情報表示に失敗しました。" & vbNewLine & "エラーコード：{0}　エラー内容：{1}", Err.Number.ToString(), ex.Message), MsgBoxStyle.Critical, "エラー")
        End Try
    End Sub

    ''介護給付費明細書画面へ遷移します。
    Private Sub btnKirikae_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKirikae.Click
        ' Backs up the screen file, updates the current tab's caption, and then calls
        ' FrmYosiki_Show on NJA000G01's shared instance. A failed backup stops before that call.
        Dim hainsi As Control
        Dim hnum As Control
        Dim result As Integer = FileBackUp(Path.Combine(DataSavePath, "DoctData\DoctData.dat"), _
                                                Path.Combine(DataSavePath, "DoctData\DoctData_bak.dat"), dsDoct)
        If result <> 0 Then
            MsgBox(String.Format("画面情報ファイルの書込みに失敗しました。[{0}]", Path.Combine(DataSavePath, "DoctData\DoctData.dat")), MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If
        g_iCurrentDoctTab = TabControl1.SelectedIndex
        hainsi = FindControl(TabControl1.TabPages(g_iCurrentDoctTab), "txtName")
        hnum = FindControl(TabControl1.TabPages(g_iCurrentDoctTab), "txtHihokenNum")
        TabControl1.TabPages(g_iCurrentDoctTab).Text = hnum.Text & Chr(13) & Chr(10) & hainsi.Text
        NJA000G01.DefInstance.FrmYosiki_Show()
    End Sub

    ''特定のタブを選択しようとしている場 イベント
    Private Sub TabControl1_Selecting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl1.Selecting
        ' Validation is skipped while btnNew, btnOut, btnPrint or btnRead has focus, and whenever
        ' bCheckFlg marks a tab change made in code.
        If btnNew.Focused OrElse btnOut.Focused OrElse btnPrint.Focused OrElse btnRead.Focused OrElse bCheckFlg Then
            Exit Sub
        End If
        Dim result As Integer
        ' The page being left is validated, using the index saved as current, not the page being
        ' entered.
        result = Check_Common(g_iCurrentDoctTab)

        If result <> 0 Then
            result = MsgBox("入力内容にエラーがあります。修正しますか？" & vbNewLine _
                    & "(「いいえ」を選択した場合、エラーを修正しなくても入力内容は保存されます。)", _
                    MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "確認")
            If result = vbYes Then
                Me.ScrollControlIntoView(btnNew)
                TabControl1.Refresh()
                ' Cancelling keeps the user on the page with errors so they can be fixed.
                e.Cancel = True
                Exit Sub
            End If
        End If
        ' The backup also guards the tab switch: a failed write cancels the selection and reports
        ' the file path.
        result = FileBackUp(Path.Combine(DataSavePath, "DoctData\DoctData.dat"), _
                                Path.Combine(DataSavePath, "DoctData\DoctData_bak.dat"), dsDoct)
        If result <> 0 Then
            TabControl1.Refresh()
            e.Cancel = True
            MsgBox(String.Format("画面情報ファイルの書込みに失敗しました。[{0}]", Path.Combine(DataSavePath, "DoctData\DoctData.dat")), MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        Dim cntrl As Control
        Dim hinsimei As Control
        cntrl = FindControl(TabControl1.TabPages(g_iCurrentDoctTab), "txtHihokenNum")
        hinsimei = FindControl(TabControl1.TabPages(g_iCurrentDoctTab), "txtName")
        ' The page being left gets its number-and-name caption before g_iCurrentDoctTab is moved
        ' to TabControl1.SelectedIndex.
        TabControl1.TabPages(g_iCurrentDoctTab).Text = cntrl.Text & Chr(13) & Chr(10) & hinsimei.Text
        g_iCurrentDoctTab = TabControl1.SelectedIndex
        Me.ScrollControlIntoView(btnNew)
        TabControl1.Refresh()

    End Sub

    ''タブコントロール描写変化イベント
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles TabControl1.DrawItem
        ' Paints one tab header. It fills the header magenta when the page's TabCkeck is "1" and
        ' transparent otherwise, then draws the caption centred both ways. Any exception is
        ' swallowed, so a failed paint never raises.
        Try
            Dim newg As Graphics = e.Graphics
            Dim pg As TabPage = TabControl1.TabPages(e.Index)
            Dim brush As Brush = Nothing
            Dim newfont As New Font(TabControl1.Font.Name, TabControl1.Font.Size, FontStyle.Regular)
            Dim newstringformat As New StringFormat
            Dim tabname As String = pg.Text
            newstringformat.LineAlignment = StringAlignment.Center
            newstringformat.Alignment = StringAlignment.Center

            Dim chek As Control
            chek = FindControl(pg, "TabCkeck")
            ' TabCkeck is the text flag that Check_Common sets. It is the only link between
            ' validation and the header colour.
            If chek.Text = "1" Then
                brush = New SolidBrush(System.Drawing.Color.Magenta)
                newg.FillRectangle(brush, e.Bounds)
                brush.Dispose()
                brush = New SolidBrush(Drawing.Color.Black)
                newg.DrawString(tabname, newfont, brush, e.Bounds, newstringformat)
            Else
                brush = New SolidBrush(System.Drawing.Color.Transparent)
                newg.FillRectangle(brush, e.Bounds)
                brush.Dispose()
                brush = New SolidBrush(Drawing.Color.Black)
                newg.DrawString(tabname, newfont, brush, e.Bounds, newstringformat)
            End If
            ' Brushes, the font and the string format are created on every paint and disposed
            ' here.
            brush.Dispose()
            newfont.Dispose()
            newstringformat.Dispose()

        Catch ex As Exception
        End Try
    End Sub

    ''タブコントロールインデックス値変化イベント
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Keeps dsDoct.SelectedTableIndex equal to the selected page, which is also the DtList
        ' index. A value of -1, meaning no page is selected, is stored as 0.
        Dim TabControlindex As Integer
        TabControlindex = TabControl1.SelectedIndex
        If TabControlindex >= 0 Then
            dsDoct.SelectedTableIndex = TabControl1.SelectedIndex
        Else
            dsDoct.SelectedTableIndex = 0
        End If
    End Sub

    ''フォームが閉じようとしている場 イベント
    Private Sub FrmDoct_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing always ends the process or cancels. After validating the current tab it asks to
        ' confirm, backs up the screen file, calls IntialFileSyori("2") and calls
        ' Environment.Exit(0). A No answer or a failed backup cancels the close.
        Dim tabCount As Integer = TabControl1.TabCount
        Dim j As Integer = 0
        Dim newTabD As New TabD                          '新しいタブページへ表示パネル
        Dim result As Integer
        g_iCurrentDoctTab = TabControl1.SelectedIndex
        result = Check_Common(g_iCurrentDoctTab)

        If result <> 0 Then
            ' With errors present, Yes means close anyway, and the record is saved with its
            ' errors.
            result = MsgBox("入力内容にエラーがあります。このまま終了しますか？" _
                    , MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "確認")
            If result = vbYes Then
                ' 画面情報ファイルのバックアップを作成
                result = FileBackUp(Path.Combine(DataSavePath, "DoctData\DoctData.dat"), _
                                            Path.Combine(DataSavePath, "DoctData\DoctData_bak.dat"), dsDoct)
                If result <> 0 Then
                    e.Cancel = True
                    MsgBox(String.Format("画面情報ファイルの書込みに失敗しました。[{0}]", Path.Combine(DataSavePath, "DoctData\DoctData.dat")), MsgBoxStyle.Critical, "エラー")
                    TabControl1.Refresh()
                    Exit Sub
                End If
                ' Environment.Exit ends the process from inside the handler, so the rest of the
                ' close sequence does not run.
                IntialFileSyori("2")
                Environment.Exit(0)
            Else
                e.Cancel = True
                TabControl1.Refresh()
                Exit Sub
            End If
        Else
            ' Without errors, the user is still asked to confirm before the same backup-and-exit
            ' sequence.
            result = MsgBox("処理を終了します。よろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "確認")
            If result = vbYes Then
                ' 画面情報ファイルのバックアップを作成
                result = FileBackUp(Path.Combine(DataSavePath, "DoctData\DoctData.dat"), _
                                            Path.Combine(DataSavePath, "DoctData\DoctData_bak.dat"), dsDoct)
                If result <> 0 Then
                    e.Cancel = True
                    MsgBox(String.Format("画面情報ファイルの書込みに失敗しました。[{0}]", Path.Combine(DataSavePath, "DoctData\DoctData.dat")), MsgBoxStyle.Critical, "エラー")
                    TabControl1.Refresh()
                    Exit Sub
                End If
                IntialFileSyori("2")
                Environment.Exit(0)
            Else
                e.Cancel = True
                TabControl1.Refresh()
                Exit Sub
            End If
        End If

    End Sub
    ''帳票印刷
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim status As Integer = 50
        Dim errMessage As String = New String(Chr(0), status)   ''エラーメッセージ
        ' Mode 1 is set on every print.
        lngPrintMode = 1 '0:MODE_PROD,1:MODE_DEV
        ''印刷用XMLファイルを設定する
        sXmlFile = Path.Combine(Environment.CurrentDirectory, "xml\DoctList.xml")
        sCsvFile = Path.Combine(DataSavePath, "DoctData\DoctList.csv")

        ' Any old data CSV is deleted first, so ReportPrint sees only what PrintFileCreate_doc
        ' writes now.
        If File.Exists(sCsvFile) Then File.Delete(sCsvFile)

        ' Only a result of -1 is treated as failure. Other non-zero results continue to printing.
        Dim result As Integer = PrintFileCreate_doc(sCsvFile)
        If result = -1 Then
            MsgBox(String.Format("帳票印刷情報ファイルの書込みに失敗しました。[{0}]", sCsvFile), MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If
        Try
            ' The printer name is looked up each time and passed to ReportPrint with the layout
            ' and data files. Only exceptions are reported here.
            strPrintName = GetPrinter(iErrCode, strErrMessage)

            ReportPrint(sXmlFile, sCsvFile, lngPrintMode, strPrintName, iErrCode, strErrMessage)

            TabControl1.Refresh()
        Catch ex As Exception
            MsgBox(String.Format("帳票印刷に失敗しました。" & vbNewLine & "エラーコード：{0}　エラー内容：{1}", Err.Number.ToString(), ex.Message), MsgBoxStyle.Critical, "エラー")
        End Try

    End Sub

    ''データセットに読込処理(Overload)
    Public Function LoadFromBinaryFile(ByVal fileName As String, ByRef tempDstaSet As Tdataset) As Integer
        ' Loads through common.LoadFromBinaryFile, then converts era-based years in each table
        ' that still has the 生年月日(元号)(明治) column. It returns the shared loader's result, and the
        ' conversion loop runs whatever that result is.
        Dim RET As Integer = 0
        RET = common.LoadFromBinaryFile(fileName, tempDstaSet)
        Dim rowcount As Boolean
        Dim newDt As DataTable
        Dim results As Integer
        Dim strdata As String
        Dim intrusizu As Integer
        Dim str_rowscount As String
        For Each newDt In tempDstaSet.DdataSet.Tables
            rowcount = newDt.Columns.Contains("生年月日(元号)(明治)")
            If rowcount = True Then
                Dim DoctRows As String() = New String() {"作成年月(年)", "作成依頼日(年)", "意見書作成日(年)", "意見書送付日(年)"}
                intrusizu = 0
                results = 0
                str_rowscount = ""
                results = 0
                ' The four year columns in DoctRows are converted in turn. A year that is not four
                ' characters long gets 1988 added, so "30" becomes 2018. An empty or four-digit
                ' year is left as it is.
                Do
                    ''和暦の年を西暦に変換する
                    str_rowscount = newDt.Rows(0)(DoctRows(results)).ToString
                    intrusizu = Len(str_rowscount)
                    If intrusizu > 0 Then
                        If intrusizu <> 4 Then
                            newDt.Rows(0)(DoctRows(results)) = CDbl(str_rowscount) + 1988
                        End If
                    End If
                    results = results + 1
                Loop Until results > 3
                ''生年月日
                strdata = newDt.Rows(0)("生年月日(年)").ToString
                str_rowscount = strdata
                If str_rowscount.Length > 0 Then
                    If str_rowscount.Length <> 4 Then
                        ' The birth year is converted according to whichever era flag is "True":
                        ' 明治 adds 1867 ("45" → 1912), 大正 adds 1911 ("10" → 1921), 昭和 adds 1925
                        ' ("50" → 1975). With no flag set, the value is stored back unchanged.
                        If String.Equals(newDt.Rows(0)("生年月日(元号)(明治)").ToString, "True") Then
                            str_rowscount = CStr(CDbl(str_rowscount) + 1867)
                        ElseIf String.Equals(newDt.Rows(0)("生年月日(元号)(大正)").ToString, "True") Then
                            str_rowscount = CStr(CDbl(str_rowscount) + 1911)
                        ElseIf String.Equals(newDt.Rows(0)("生年月日(元号)(昭和)").ToString, "True") Then
                            str_rowscount = CStr(CDbl(str_rowscount) + 1925)
                        End If
                        newDt.Rows(0)("生年月日(年)") = str_rowscount
                        ' The three era columns are removed only in this branch, when the birth
                        ' year was non-empty and not four characters long. Otherwise they stay,
                        ' and CsvFile_Output later sees the 明治 column and adds 1988 to short
                        ' years.
                        newDt.Columns.Remove("生年月日(元号)(明治)")
                        newDt.Columns.Remove("生年月日(元号)(大正)")
                        newDt.Columns.Remove("生年月日(元号)(昭和)")
                    End If
                End If
            End If
        Next newDt
        ' The migration changes the tables in tempDstaSet, so the caller receives the converted
        ' data.
        Return RET

    End Function

End Class
