' Handles the copy, clear and total buttons of a multi-tab entry form, plus the required-field
' validation behind them. Each tab page holds one Tab control. The form keeps dsYosiki.DtList in
' the same order as TabControl1.TabPages, so a tab index is also an index into the list of
' DataTable names, and btnCopy inserts at position 0 in both to keep them aligned. btnCopy and
' btnSum run Check_Common, which stops at the first failing check group, writes "1" or "0" into
' the tab's TabCkeck box and returns -1 or 0. HisuCheck_Proc, the first of those groups, colours
' missing required fields and grid cells magenta, resets passing ones to azure and moves focus to
' the first -1 failure.
Partial Public Class NJA000G02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves a backup, then opens a new tab at position 0 whose table starts as a copy of the
    ''' current tab's table. A validation error blocks the copy only if the user chooses to fix it.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim iRtn As Integer
        Dim tabCopy As New Tab
        Dim tdtCopy As DataTable
        Dim objDtbase As Object
        Dim ca As Control
        Dim cb As Control
        Try
            'タブインデックスを設定
            g_iCurrentTab = Me.TabControl1.SelectedIndex
            '項目チェックを行う
            iRtn = Check_Common(g_iCurrentTab)
            ' Any non-zero result from Check_Common counts as an error; answering No continues the
            ' copy with the errors still marked on the tab.
            If iRtn <> 0 Then              '項目エラーがある場合
                iRtn = MsgBox("入力内容にエラーがあります。修正しますか？" & vbCrLf & "(「いいえ」を選択した場合、エラーを修正しなくても入力内容は保存されます。)", _
                                vbQuestion + vbYesNo, "確認")
                If iRtn = vbYes Then
                    Me.TabControl1.Refresh()
                    Exit Sub
                End If
            End If
            'バックファイルを残す
            iRtn = FileBackUp(IO.Path.Combine(DataSavePath, "YosikiData\YosikiData.dat"), IO.Path.Combine(DataSavePath, "YosikiData\YosikiData_bak.dat"), dsYosiki)
            ' A non-zero return from FileBackUp stops the copy before any tab or table has been
            ' touched, so a failed backup leaves the form as it was.
            If iRtn <> 0 Then
                MsgBox(String.Format("画面情報ファイルの書込みに失敗しました。[{0}]", IO.Path.Combine(DataSavePath, "YosikiData\YosikiData.dat")), _
                            MsgBoxStyle.Critical, "エラー")
                Exit Sub
            End If
            '新規タブにコピー
            ca = FindControl(Me.TabControl1.TabPages.Item(g_iCurrentTab), "txtHihokenNum")
            cb = FindControl(Me.TabControl1.TabPages.Item(g_iCurrentTab), "txtName")
            '現在のタブのテキストを更新
            Me.TabControl1.TabPages.Item(g_iCurrentTab).Text = ca.Text & vbCrLf & cb.Text
            ' bCheckFlg is True while the new page is built and bound, and is set back to False
            ' only after the new table is registered in dsYosiki.
            bCheckFlg = True
            '新規タブに内容クリア
            Me.TabControl1.TabPages.Insert(0, "")
            Me.TabControl1.TabPages.Item(0).Controls.Add(tabCopy)
            Me.TabControl1.TabPages.Item(0).Text = "作成中"

            tdtCopy = CreateYosikiDataTable()

            ' The source table is still found with the old g_iCurrentTab because DtList has not
            ' shifted yet; it shifts only at the DtList.Insert below, after the copy is made.
            objDtbase = dsYosiki.DdataSet.Tables(dsYosiki.DtList(g_iCurrentTab))

            '直近データコピー
            YosikiDataTableCopy(CType(objDtbase, DataTable), tdtCopy)

            'アタッチ
            TabDataBinding(tdtCopy, tabCopy, NotNewFlg)
            LoadFromTabInit(tdtCopy, tabCopy)

            ' AcceptChanges marks the copied and bound values as the table's unchanged baseline,
            ' so they do not show up as pending row changes.
            tdtCopy.AcceptChanges()

            ' Under Mono the page inserted at the selected index 0 is shown only after the selection moves.
            Me.TabControl1.SelectedIndex = 1
            Me.TabControl1.SelectedTab = Me.TabControl1.TabPages.Item(0)

            'テーブル名称セット
            '取り敢えず
            tdtCopy.TableName = "TableName" & Now.ToString("yyyyMMddHHmmssfff")
            ' Inserting at 0 mirrors the page inserted at 0, so DtList(0) names the new tab's
            ' table and every older entry stays at the same index as its page.
            dsYosiki.DtList.Insert(0, tdtCopy.TableName)
            dsYosiki.DdataSet.Tables.Add(tdtCopy)

            dsYosiki.SelectedTableIndex = 0

            bCheckFlg = False
            Me.ScrollControlIntoView(btnNew)
            ' g_iCurrentTab ends on the new tab, matching SelectedTableIndex.
            g_iCurrentTab = 0

        Catch ex As Exception
            ' An exception ends the copy with the VB error number and message; steps already done,
            ' such as the inserted page, stay in place.
            MsgBox(String.Format("被保険者コピーに失敗しました。" & vbCrLf & "エラーコード：{0}　エラー内容：{1}", Err.Number.ToString(), ex.Message), MsgBoxStyle.Critical, "エラー")
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, resets the selected tab's controls, clears error colouring and the error
    ''' flag, and blanks the twenty detail lines stored in row 0 of that tab's table.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim tabCtrl As Tab
        Dim ctrl As Control
        Dim arrList As New ArrayList()
        Dim strTableName As String

        Dim iRtn As Integer = MsgBox("入力情報をクリアしてよろしいですか？", _
                             vbExclamation + vbYesNo, "確認")
        If iRtn = vbYes Then
            ' InitControl is given the selected page directly, so it does not depend on
            ' g_iCurrentTab, which is refreshed only on the next line.
            InitControl(Me.TabControl1.SelectedTab)

            '現在タブインデックスを設定
            g_iCurrentTab = Me.TabControl1.SelectedIndex

            'コントロールの色をクリア
            ctrl = FindControl(Me.TabControl1.TabPages.Item(g_iCurrentTab), "Tab")
            tabCtrl = CType(ctrl, Tab)
            ' YosikiCheckListCreat fills arrList with control names; each name must resolve inside
            ' tabCtrl, since the result of FindControl is used without a Nothing test.
            YosikiCheckListCreat(arrList)
            For i As Integer = 0 To arrList.Count - 1
                ctrl = FindControl(tabCtrl, arrList(i).ToString())
                ctrl.BackColor = Color.Azure
                'ToolTip重複チェック
                tabCtrl.TabToolTip.SetToolTip(ctrl, "")
            Next

            'エラーフラグをクリア
            tabCtrl.TabCkeck.Text = "0"

            'テーブルデータクリア
            strTableName = CStr(dsYosiki.DtList(g_iCurrentTab))

            ' The twenty grid lines are stored as eight columns per line in row 0 of the table,
            ' with a 1-based suffix: i = 0 clears "サービス内容1" through "摘要1", and i = 19 clears the
            ' columns ending in 20.
            For i As Integer = 0 To 19
                dsYosiki.DdataSet.Tables(strTableName).Rows(0).Item("サービス内容" & (i + 1)) = ""
                dsYosiki.DdataSet.Tables(strTableName).Rows(0).Item("サービスコード" & (i + 1)) = ""
                dsYosiki.DdataSet.Tables(strTableName).Rows(0).Item("単位数" & (i + 1)) = ""
                dsYosiki.DdataSet.Tables(strTableName).Rows(0).Item("回数" & (i + 1)) = ""
                dsYosiki.DdataSet.Tables(strTableName).Rows(0).Item("サービス単位数" & (i + 1)) = ""
                dsYosiki.DdataSet.Tables(strTableName).Rows(0).Item("公費分回数" & (i + 1)) = ""
                dsYosiki.DdataSet.Tables(strTableName).Rows(0).Item("公費対象単位数" & (i + 1)) = ""
                dsYosiki.DdataSet.Tables(strTableName).Rows(0).Item("摘要" & (i + 1)) = ""
            Next

            'タブテキストクリア
            Me.TabControl1.TabPages.Item(g_iCurrentTab).Text = "作成中"
            ' Clearing does not re-run Check_Common, so the tab keeps TabCkeck "0" until the next
            ' check.
            Me.ScrollControlIntoView(btnNew)
        End If
    End Sub

    ''' <summary>
    ''' Recomputes each detail line's units, totals them, and derives the claim, the public-funding
    ''' claim and the user charge, writing each result to the tab before re-running Check_Common.
    ''' </summary>
    Private Sub btnSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSum.Click
        Dim ctrl As Control
        Dim tabCtrl As Tab
        Dim iRtn As Integer
        Dim strTableName As String
        Dim iHokenPer As Integer      '保険率
        Dim dblUnitApiece, dblSekyu, dblHutan As Double   '単価、請求額、負担額
        Dim iKohiHutan As Integer               '公費負担額
        Dim dblKohiSeikyu As Double                             '公費請求額
        Dim strDgvKyuhuServiceCode As String
        Dim De_strServiceUnit, strUnitNum As String
        Dim strKohiCount, strKohuUnit As String
        Dim intSUAll, intKUAll As Integer
        Dim strHowPer, strAnok, strUnitApiece, strKohiHutan, strKohiPer As String
        intSUAll = 0
        intKUAll = 0
        g_iCurrentTab = Me.TabControl1.SelectedIndex
        ctrl = FindControl(Me.TabControl1.TabPages.Item(g_iCurrentTab), "Tab")
        tabCtrl = CType(ctrl, Tab)

        strTableName = dsYosiki.DtList(g_iCurrentTab)

        strDgvKyuhuServiceCode = tabCtrl.txtServiceCode.Text
        ' Only the service-type codes "17", "31", "34" and "67" are accepted; any other value,
        ' including an empty box, stops before any cell or amount is changed.
        If Not String.Equals(strDgvKyuhuServiceCode, "17") _
        AndAlso Not String.Equals(strDgvKyuhuServiceCode, "31") _
        AndAlso Not String.Equals(strDgvKyuhuServiceCode, "34") _
        AndAlso Not String.Equals(strDgvKyuhuServiceCode, "67") Then
            MsgBox("作成対象外のサービス種類コードです。", vbCritical, "エラー")
            Me.TabControl1.Refresh()
            Exit Sub
        End If

        De_strServiceUnit = String.Empty
        strUnitNum = String.Empty
        strKohiCount = String.Empty
        strAnok = String.Empty
        strKohuUnit = String.Empty

        '給付単位計算
        For i As Integer = 0 To tabCtrl.dgvKyuhu.RowCount - 1

            ' Grid cells are read by position: 2 is the unit number, 3 the count, 4 the service
            ' units, 5 the public-funding count and 6 the public-funding units.
            De_strServiceUnit = tabCtrl.dgvKyuhu.Rows(i).Cells(2).Value
            If Not String.IsNullOrEmpty(De_strServiceUnit) AndAlso MeisaiHankakuSujiCheckM(De_strServiceUnit) Then
                strUnitNum = tabCtrl.dgvKyuhu.Rows(i).Cells(3).Value
                If Not String.IsNullOrEmpty(strUnitNum) AndAlso MeisaiHankakuSujiCheck(strUnitNum) Then

                    ' Service units are unit number times count, e.g. 250 × 4 = 1000. The product
                    ' goes to cell 4 and to "サービス単位数" in row 0 with suffix i + 1, so grid row 0
                    ' maps to suffix 1.
                    tabCtrl.dgvKyuhu.Rows(i).Cells(4).Value = CInt(De_strServiceUnit) * CInt(strUnitNum)
                    '更新 start
                    dsYosiki.DdataSet.Tables(strTableName).Rows(0).Item("サービス単位数" & (i + 1)) = tabCtrl.dgvKyuhu.Rows(i).Cells(4).Value
                    '更新 end
                End If

                strKohiCount = tabCtrl.dgvKyuhu.Rows(i).Cells(5).Value
                If Not String.IsNullOrEmpty(strKohiCount) AndAlso MeisaiHankakuSujiCheck(strKohiCount) Then
                    ' Public-funding units use the same unit number times the public-funding
                    ' count, e.g. 250 × 2 = 500, mirrored to "公費対象単位数" with the same suffix; a
                    ' count that fails its check leaves cell 6 as it was.
                    tabCtrl.dgvKyuhu.Rows(i).Cells(6).Value = CInt(De_strServiceUnit) * CInt(strKohiCount)
                    '更新 start
                    dsYosiki.DdataSet.Tables(strTableName).Rows(0).Item("公費対象単位数" & (i + 1)) = tabCtrl.dgvKyuhu.Rows(i).Cells(6).Value
                    '更新 end
                End If
            End If
            ' The totals read cells 4 and 6 whether or not they were recomputed above, so a value
            ' left from earlier or typed in directly still counts if it passes
            ' MeisaiHankakuSujiCheckM.
            strAnok = tabCtrl.dgvKyuhu.Rows(i).Cells(4).Value.ToString
            If Not String.IsNullOrEmpty(strAnok) AndAlso MeisaiHankakuSujiCheckM(strAnok) Then
                intSUAll = intSUAll + CInt(strAnok)

            End If
            strKohuUnit = tabCtrl.dgvKyuhu.Rows(i).Cells(6).Value.ToString
            If Not String.IsNullOrEmpty(strKohuUnit) AndAlso MeisaiHankakuSujiCheckM(strKohuUnit) Then
                intKUAll = intKUAll + CInt(strKohuUnit)
            End If

        Next

        '給付単位表示
        tabCtrl.txtKyuhuUnit.Focus()
        tabCtrl.txtKyuhuUnit.Text = intSUAll.ToString
        '公費単位表示
        tabCtrl.txtKohuUnit.Focus()
        tabCtrl.txtKohuUnit.Text = intKUAll.ToString

        '保険率設定
        strHowPer = tabCtrl.txtHokenPer.Text.ToString
        ' An empty insurance rate is filled in as 90; a non-numeric one leaves iHokenPer at its
        ' initial 0, which makes the claim 0.
        If String.IsNullOrEmpty(strHowPer) Then
            tabCtrl.txtHokenPer.Focus()
            tabCtrl.txtHokenPer.Text = "90"
            iHokenPer = 90
        ElseIf IsNumeric(strHowPer) Then
            iHokenPer = CInt(strHowPer)
        End If
        '単価
        strUnitApiece = tabCtrl.txtUnitApiece.Text.ToString
        ' An empty unit price becomes 10; a non-numeric one leaves dblUnitApiece at 0, so the
        ' gross amount and every amount derived from it become 0.
        If String.IsNullOrEmpty(strUnitApiece) Then
            tabCtrl.txtUnitApiece.Focus()
            tabCtrl.txtUnitApiece.Text = 10
            dblUnitApiece = 10
        ElseIf IsNumeric(strUnitApiece) Then
            dblUnitApiece = CDbl(strUnitApiece)
        End If

        '【請求額】 ＝Roundup（【給付単位】　×　【単価】　×　【保険率】　／　100）

        dblSekyu = Math.Floor(intSUAll * dblUnitApiece) * iHokenPer / 100
        dblSekyu = Math.Floor(dblSekyu)

        tabCtrl.txtSekyu.Focus()
        tabCtrl.txtSekyu.Text = CStr(dblSekyu)

        '公費関連===========================================================================

        '公費率
        strKohiPer = tabCtrl.txtKohiPer.Text.ToString
        '公費負担額
        strKohiHutan = tabCtrl.txtKohiHutan.Text.ToString

        ' An empty public-funding charge counts as 0; a non-numeric one also stays 0, because
        ' iKohiHutan is then never assigned.
        If String.IsNullOrEmpty(strKohiHutan) Then
            iKohiHutan = 0
        ElseIf IsNumeric(strKohiHutan) Then
            iKohiHutan = CInt(strKohiHutan)
        End If

        ' Without a numeric public-funding rate, both public-funding boxes are blanked and both
        ' amounts zeroed, so the user charge reduces to gross amount minus claim.
        If String.IsNullOrEmpty(strKohiPer) OrElse Not IsNumeric(strKohiPer) Then
            tabCtrl.txtKohiSeikyu.Focus()
            tabCtrl.txtKohiSeikyu.Text = ""
            tabCtrl.txtKohiHutan.Focus()
            tabCtrl.txtKohiHutan.Text = ""
            dblKohiSeikyu = 0
            iKohiHutan = 0
        End If

        If Not String.IsNullOrEmpty(strKohiPer) AndAlso IsNumeric(strKohiPer) Then
            ' strKohiPer is compared as text, so only the exact string "100" with equal totals
            ' takes this branch. Example: gross 12957, claim 11661 and charge 200 give 12957 -
            ' 11661 - 200 = 1096, which leaves a user charge of 0.
            If strKohiPer = "100" AndAlso intKUAll = intSUAll Then ' If 【公費対象介護単位数】＝【介護給付費単位数】　かつ 【公費対象率】が100％ 
                dblKohiSeikyu = Math.Floor(intSUAll * dblUnitApiece) - dblSekyu - iKohiHutan ' Then 【公費請求額】=Roundup（【給付単位】　×　【単価】）-【請求額】- 【公費負担額】
                tabCtrl.txtKohiSeikyu.Focus()
                tabCtrl.txtKohiSeikyu.Text = CStr(dblKohiSeikyu)

            Else                                                      ' Else 【公費請求額】=Roundup（Roundup（【公費単位】　×　【単価】）　× ｛【公費率】-【保険者負担率】｝　／　100）　-【公費負担額】
                ' Example: 1000 public-funding units at 10.5 give 10500; with rate 100 and
                ' insurance 90 the factor is (100 - 90) / 100 = 0.1, because VB's / returns a
                ' Double. The claim is 1050 before the public-funding charge is subtracted.
                dblKohiSeikyu = Math.Floor(Math.Floor(intKUAll * dblUnitApiece) * ((CInt(strKohiPer) - iHokenPer) / 100)) - iKohiHutan
                tabCtrl.txtKohiSeikyu.Focus()
                tabCtrl.txtKohiSeikyu.Text = CStr(dblKohiSeikyu)
            End If


        End If

        '負担額
        dblHutan = Math.Floor(intSUAll * dblUnitApiece) - dblSekyu - dblKohiSeikyu - iKohiHutan
        ' The user charge is what remains of the floored gross amount after the claim, the
        ' public-funding claim and the public-funding charge, e.g. 12957 - 11661 - 1050 - 0 = 246.
        tabCtrl.txtHutan.Focus()
        tabCtrl.txtHutan.Text = CStr(dblHutan)

        ' Validation runs after the results are written, so it sees the computed totals; both
        ' answers to the prompt end with a TabControl1 refresh.
        iRtn = Check_Common(g_iCurrentTab)

        If iRtn <> 0 Then               '項目エラーがある場合
            iRtn = MsgBox("入力内容にエラーがあります。修正しますか？" & vbCrLf & "(「いいえ」を選択した場合、エラーを修正しなくても入力内容は保存されます。)", _
                            vbQuestion + vbYesNo, "確認")
            If iRtn = vbYes Then
                Me.TabControl1.Refresh()
                Exit Sub
            End If
        End If

        Me.TabControl1.Refresh()

    End Sub
    ''' <summary>
    ''' Runs the check groups in a fixed order and returns at the first non-zero result, so the
    ''' groups after a failing one do not run on that call. A failure sets TabCkeck to "1" and
    ''' returns -1; passing every group sets "0" and returns 0.
    ''' </summary>
    Public Function Check_Common(ByVal CurrentTabIndex As Integer) As Integer
        Dim ctrl As Control
        Dim tabCtrl As Tab
        Dim iRtn As Integer

        Check_Common = 0
        Try
            ' Any exception, including a page without a "Tab" control, lands in the Catch and
            ' returns -1 without touching TabCkeck.
            ctrl = FindControl(Me.TabControl1.TabPages.Item(CurrentTabIndex), "Tab")
            tabCtrl = CType(ctrl, Tab)
            '必須チェック
            iRtn = HisuCheck_Proc(CurrentTabIndex)
            If iRtn <> 0 Then
                tabCtrl.TabCkeck.Text = "1"
                Check_Common = -1
                Exit Function
            End If
            '半角数字チェック
            iRtn = HankakuSujiCheck_Proc(CurrentTabIndex)
            If iRtn <> 0 Then
                tabCtrl.TabCkeck.Text = "1"
                Check_Common = -1
                Exit Function
            End If
            '半角英数チェック
            iRtn = HankakuEisuCheck_Proc(CurrentTabIndex)
            If iRtn <> 0 Then
                tabCtrl.TabCkeck.Text = "1"
                Check_Common = -1
                Exit Function
            End If

            '日付チェック
            iRtn = DateCheck_Proc(CurrentTabIndex)
            ' On a date error, focus goes to the Year box of the first column in checkDataTable
            ' row 0 whose value is "1"; for a column named "txtBirth" that would be
            ' "txtBirthYear". If no column holds "1", focus stays where it was.
            If iRtn <> 0 Then
                Dim strFindColumnName As String
                Dim ctrlvar As Control
                For i As Integer = 0 To checkDataTable.Columns.Count - 1
                    strFindColumnName = checkDataTable.Columns(i).ToString
                    If checkDataTable.Rows(0).Item(strFindColumnName).Equals("1") Then
                        ctrlvar = FindControl(tabCtrl, strFindColumnName & "Year")
                        ctrlvar.Focus()
                        Exit For
                    End If
                Next

                tabCtrl.TabCkeck.Text = "1"
                Check_Common = -1
                Exit Function
            End If

            '古い年月日のチェック
            iRtn = HuruCheck_Proc(CurrentTabIndex)
            If iRtn <> 0 Then
                tabCtrl.TabCkeck.Text = "1"
                Check_Common = -1
                Exit Function
            End If

            '最大文字数チェック
            iRtn = MaxByteCheck_Proc(CurrentTabIndex)
            If iRtn <> 0 Then
                tabCtrl.TabCkeck.Text = "1"
                Check_Common = -1
                Exit Function
            End If

            '日付範囲チェック
            iRtn = DateDiffCheck_Proc(CurrentTabIndex)
            If iRtn <> 0 Then
                FindControl(Me.TabControl1.TabPages.Item(CurrentTabIndex), "txtYear").Focus()
                tabCtrl.TabCkeck.Text = "1"
                Check_Common = -1
                Exit Function
            End If

            '全チェックOK
            tabCtrl.TabCkeck.Text = "0"
            Check_Common = 0
        Catch ex As Exception
            Check_Common = -1
        End Try
    End Function
    ''' <summary>
    ''' Returns 0 when every required field is present, -2 when only the gender or care-level radio
    ''' groups are missing, and -1 for any other missing field or grid error. A -2 can be raised to
    ''' -1 but a -1 is never lowered, and only the first -1 failure takes focus or opens a grid cell
    ''' for editing.
    ''' </summary>
    Private Function HisuCheck_Proc(ByVal CurrentTabIndex As Integer) As Integer
        Dim ctrl As System.Windows.Forms.Control
        Dim ctrlF, ctrlM As Control
        Dim bF, bM, bNo As Boolean
        Dim tabCtrl As Tab
        Dim strColumnName As String
        Dim ctrlvar As Control
        Dim bCheck As Boolean
        Dim iNoColomn As Integer

        Dim Str1M, Str2M, Str3M, Str4M, Str5M, Str6M As String
        Dim Str7M, Str9M As String


        Dim sRowIndexM As Integer
        Dim sColumnIndexM As Integer


        HisuCheck_Proc = 0
        Try
            '必須チェック
            iNoColomn = 14
            ' The columns and row 0 are rebuilt with every value "0"; after HisuCheck, any column
            ' whose value is "1" is treated as a missing required field. The order of Columns.Add
            ' sets the loop order, which decides which missing field gets focus first.
            checkHisyuTable.Columns.Clear()
            checkHisyuTable.Columns.Add("txtYear", System.Type.GetType("System.String"))            'サービス提供年月
            checkHisyuTable.Columns.Add("txtMonth", System.Type.GetType("System.String"))           'サービス提供年月
            checkHisyuTable.Columns.Add("txtHokenNum", System.Type.GetType("System.String"))        ' 被保険者証番号
            checkHisyuTable.Columns.Add("txtHihokenNum", System.Type.GetType("System.String"))      'フリガナ

            checkHisyuTable.Columns.Add("txtBirthYear", System.Type.GetType("System.String"))       '生年月日
            checkHisyuTable.Columns.Add("txtBirthMonth", System.Type.GetType("System.String"))      '生年月日
            checkHisyuTable.Columns.Add("txtBirthDay", System.Type.GetType("System.String"))        '生年月日
            checkHisyuTable.Columns.Add("txtNinteiStrYear", System.Type.GetType("System.String"))   '  認定有効期間
            checkHisyuTable.Columns.Add("txtNinteiStrMonth", System.Type.GetType("System.String"))  '  認定有効期間
            checkHisyuTable.Columns.Add("txtNinteiStrDay", System.Type.GetType("System.String"))    ' 認定有効期間
            checkHisyuTable.Columns.Add("txtNinteiEndYear", System.Type.GetType("System.String"))   '  認定有効期間
            checkHisyuTable.Columns.Add("txtNinteiEndMonth", System.Type.GetType("System.String"))  '  認定有効期間
            checkHisyuTable.Columns.Add("txtNinteiEndDay", System.Type.GetType("System.String"))    ' 認定有効期間
            checkHisyuTable.Columns.Add("txtJigyoNum", System.Type.GetType("System.String"))          '事業所連番
            checkHisyuTable.Columns.Add("txtServiceCode", System.Type.GetType("System.String"))      'サービス種類コード
            checkHisyuTable.Columns.Add("txtServiceDays", System.Type.GetType("System.String"))      'サービス提供年数

            checkHisyuTable.Rows.Add()
            checkHisyuTable.Rows(0).Item("txtYear") = "0"                                           'サービス提供年月
            checkHisyuTable.Rows(0).Item("txtMonth") = "0"                                          'サービス提供年月
            checkHisyuTable.Rows(0).Item("txtHokenNum") = "0"                                       ' 被保険者証番号
            checkHisyuTable.Rows(0).Item("txtHihokenNum") = "0"                                     'フリガナ
            checkHisyuTable.Rows(0).Item("txtJigyoNum") = "0"                                     '事業所連番
            checkHisyuTable.Rows(0).Item("txtBirthYear") = "0"                                       '生年月日
            checkHisyuTable.Rows(0).Item("txtBirthMonth") = "0"                                      '生年月日
            checkHisyuTable.Rows(0).Item("txtBirthDay") = "0"                                        '生年月日

            checkHisyuTable.Rows(0).Item("txtNinteiStrYear") = "0"                                   '  認定有効期間
            checkHisyuTable.Rows(0).Item("txtNinteiStrMonth") = "0"                                  '  認定有効期間
            checkHisyuTable.Rows(0).Item("txtNinteiStrDay") = "0"                                    ' 認定有効期間
            checkHisyuTable.Rows(0).Item("txtNinteiEndYear") = "0"                                   '  認定有効期間
            checkHisyuTable.Rows(0).Item("txtNinteiEndMonth") = "0"                                  '  認定有効期間
            checkHisyuTable.Rows(0).Item("txtNinteiEndDay") = "0"                                    ' 認定有効期間
            checkHisyuTable.Rows(0).Item("txtServiceCode") = "0"                                     'サービス種類コード
            checkHisyuTable.Rows(0).Item("txtServiceDays") = "0"                                     'サービス提供年数

            '必須欄のコントロール色を着色して名称リストの該当行を消す
            HisuCheck(checkHisyuTable, Me.TabControl1, CurrentTabIndex)
            ' tabCtrl is looked up after HisuCheck; it is the same Tab control whose boxes are
            ' recoloured below.
            tabCtrl = CType(FindControl(Me.TabControl1.TabPages.Item(CurrentTabIndex), "Tab"), Tab)

            'DGVのチェック
            bCheck = False
            For i As Integer = 0 To checkHisyuTable.Columns.Count - 1
                ' Index 7 is txtNinteiStrYear, so the gender and care-level radio checks run after
                ' the birth date boxes and before the certification boxes.
                If i = 7 Then
                    ctrlM = FindControl(tabCtrl, "rbtGender1")
                    bM = CType(ctrlM, RadioButton).Checked
                    ctrlF = FindControl(tabCtrl, "rbtGender2")
                    bF = CType(ctrlF, RadioButton).Checked
                    ' A check on either gender button satisfies the pair; otherwise both are
                    ' marked and the result drops to -2 unless it is already -1.
                    If bM OrElse bF Then
                        ctrlM.BackColor = Color.Azure
                        'ToolTip重複チェック
                        tabCtrl.TabToolTip.SetToolTip(ctrlM, "")
                        ctrlF.BackColor = Color.Azure
                        'ToolTip重複チェック
                        tabCtrl.TabToolTip.SetToolTip(ctrlF, "")
                    Else
                        ctrlM.BackColor = Color.Magenta
                        'ToolTip重複チェック
                        tabCtrl.TabToolTip.SetToolTip(ctrlM, "必須項目が入力されていません。")
                        ctrlF.BackColor = Color.Magenta
                        'ToolTip重複チェック
                        tabCtrl.TabToolTip.SetToolTip(ctrlF, "必須項目が入力されていません。")
                        If HisuCheck_Proc = 0 Then
                            HisuCheck_Proc = -2
                        End If
                    End If
                    ' bF is reused as a "none checked" flag for the seven rbtKaigodo buttons: it
                    ' starts True and any checked button clears it. All seven are reset to azure
                    ' first and turned magenta only when none is checked.
                    bF = True

                    For j As Integer = 1 To 7
                        ctrl = FindControl(tabCtrl, "rbtKaigodo" & j)
                        bNo = CType(ctrl, RadioButton).Checked
                        ctrl.BackColor = Color.Azure
                        'ToolTip重複チェック
                        tabCtrl.TabToolTip.SetToolTip(ctrl, "")
                        If bNo Then
                            bF = False
                        End If
                    Next

                    If bF Then
                        For j As Integer = 1 To 7
                            ctrl = FindControl(tabCtrl, "rbtKaigodo" & j)
                            bNo = CType(ctrl, RadioButton).Checked
                            ctrl.BackColor = Color.Magenta
                            tabCtrl.TabToolTip.SetToolTip(ctrl, "必須項目が入力されていません。")
                        Next

                        If HisuCheck_Proc = 0 Then
                            HisuCheck_Proc = -2
                        End If
                    End If

                End If

                If i = iNoColomn Then
                    Str1M = String.Empty
                    Str2M = String.Empty
                    Str3M = String.Empty
                    Str4M = String.Empty
                    Str5M = String.Empty
                    Str6M = String.Empty
                    Str7M = String.Empty
                    Str9M = String.Empty

                    ' The grid must have at least 20 rows and 8 columns; all 160 cells are reset
                    ' to azure with an empty tooltip before they are examined.
                    For sRowIndexM = 0 To 19     '行数
                        For sColumnIndexM = 0 To 7  '列数
                            tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells(sColumnIndexM).Style.BackColor = Color.Azure
                            tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells(sColumnIndexM).Style.SelectionBackColor = Color.Azure
                            tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells(sColumnIndexM).ToolTipText = ""
                        Next
                    Next


                    ' Exit For leaves only the column loop, but bCheck stays True once any cell in
                    ' the 20 rows holds text.
                    For sRowIndexM = 0 To 19     '行数
                        For sColumnIndexM = 0 To 7  '列数
                            Str1M = tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells(sColumnIndexM).Value.ToString
                            If Str1M.Length > 0 Then
                                bCheck = True
                                Exit For
                            End If
                        Next
                    Next

                    If bCheck Then

                        For sRowIndexM = 0 To 19     '行数
                            Str1M = tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("Service").Value.ToString
                            Str2M = tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("ServiceCode").Value.ToString
                            Str3M = tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("UnitNum").Value.ToString
                            Str4M = tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("Count").Value.ToString
                            Str5M = tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("ServiceUnit").Value.ToString
                            Str6M = tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("KohiCount").Value.ToString
                            Str7M = tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("KohiUnit").Value.ToString
                            Str9M = tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("Summary").Value.ToString

                            ' When the grid holds data but its first row is entirely empty, the
                            ' whole first row is flagged, since entries must start from that row.
                            If sRowIndexM = 0 AndAlso Str1M.Length = 0 AndAlso Str2M.Length = 0 AndAlso Str3M.Length = 0 AndAlso Str4M.Length = 0 AndAlso Str5M.Length = 0 AndAlso Str6M.Length = 0 AndAlso Str7M.Length = 0 AndAlso Str9M.Length = 0 Then
                                For sColumnIndexM = 0 To 7   '列数
                                    tabCtrl.dgvKyuhu.Rows(0).Cells(sColumnIndexM).Style.BackColor = Color.Magenta
                                    tabCtrl.dgvKyuhu.Rows(0).Cells(sColumnIndexM).Style.SelectionBackColor = Color.Magenta
                                    tabCtrl.dgvKyuhu.Rows(0).Cells(sColumnIndexM).ToolTipText = "給付費明細欄を1行目から入力してください。"
                                Next
                                If (HisuCheck_Proc = 0 OrElse HisuCheck_Proc = -2) Then
                                    tabCtrl.dgvKyuhu.CurrentCell = tabCtrl.dgvKyuhu.Rows(0).Cells(0)
                                    tabCtrl.dgvKyuhu.BeginEdit(True)
                                    HisuCheck_Proc = -1
                                End If
                            End If

                            '	いずれかの項目が入っている場合、サービス種類コード、回数、サービス単位数、摘要の必須チェック
                            If Str1M.Length > 0 OrElse Str2M.Length > 0 OrElse Str3M.Length > 0 OrElse Str4M.Length > 0 OrElse Str5M.Length > 0 OrElse Str6M.Length > 0 OrElse Str7M.Length > 0 OrElse Str9M.Length > 0 Then
                                ' For any row with content, ServiceCode, Count, ServiceUnit and
                                ' Summary are required, while Service, UnitNum, KohiCount and
                                ' KohiUnit may stay empty. Editing starts in cell 1, 3, 4 or 7
                                ' respectively.
                                If Str2M.Length = 0 Then
                                    tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("ServiceCode").Style.BackColor = Color.Magenta
                                    tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("ServiceCode").Style.SelectionBackColor = Color.Magenta
                                    tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("ServiceCode").ToolTipText = "必須項目が入力されていません。"
                                    If (HisuCheck_Proc = 0 OrElse HisuCheck_Proc = -2) Then
                                        tabCtrl.dgvKyuhu.CurrentCell = tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells(1)
                                        tabCtrl.dgvKyuhu.BeginEdit(True)
                                        HisuCheck_Proc = -1
                                    End If
                                End If
                                If Str4M.Length = 0 Then
                                    tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("Count").Style.BackColor = Color.Magenta
                                    tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("Count").Style.SelectionBackColor = Color.Magenta
                                    tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("Count").ToolTipText = "必須項目が入力されていません。"
                                    If (HisuCheck_Proc = 0 OrElse HisuCheck_Proc = -2) Then
                                        tabCtrl.dgvKyuhu.CurrentCell = tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells(3)
                                        tabCtrl.dgvKyuhu.BeginEdit(True)
                                        HisuCheck_Proc = -1
                                    End If
                                End If
                                If Str5M.Length = 0 Then
                                    tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("ServiceUnit").Style.BackColor = Color.Magenta
                                    tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("ServiceUnit").Style.SelectionBackColor = Color.Magenta
                                    tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("ServiceUnit").ToolTipText = "必須項目が入力されていません。"
                                    If (HisuCheck_Proc = 0 OrElse HisuCheck_Proc = -2) Then
                                        tabCtrl.dgvKyuhu.CurrentCell = tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells(4)
                                        tabCtrl.dgvKyuhu.BeginEdit(True)
                                        HisuCheck_Proc = -1
                                    End If
                                End If
                                If Str9M.Length = 0 Then
                                    tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("Summary").Style.BackColor = Color.Magenta
                                    tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("Summary").Style.SelectionBackColor = Color.Magenta
                                    tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells("Summary").ToolTipText = "必須項目が入力されていません。"
                                    If (HisuCheck_Proc = 0 OrElse HisuCheck_Proc = -2) Then
                                        tabCtrl.dgvKyuhu.CurrentCell = tabCtrl.dgvKyuhu.Rows(sRowIndexM).Cells(7)
                                        tabCtrl.dgvKyuhu.BeginEdit(True)
                                        HisuCheck_Proc = -1
                                    End If
                                End If


                            End If
                        Next
                    Else

                        ' A completely empty grid flags the first row as a whole with a prompt to
                        ' fill in the detail section.
                        For sColumnIndexM = 0 To 7  '列数
                            tabCtrl.dgvKyuhu.Rows(0).Cells(sColumnIndexM).Style.BackColor = Color.Magenta
                            tabCtrl.dgvKyuhu.Rows(0).Cells(sColumnIndexM).Style.SelectionBackColor = Color.Magenta
                            tabCtrl.dgvKyuhu.Rows(0).Cells(sColumnIndexM).ToolTipText = "給付費明細欄を入力してください。"
                        Next
                        If (HisuCheck_Proc = 0 OrElse HisuCheck_Proc = -2) Then
                            tabCtrl.dgvKyuhu.CurrentCell = tabCtrl.dgvKyuhu.Rows(0).Cells(0)
                            tabCtrl.dgvKyuhu.BeginEdit(True)
                            HisuCheck_Proc = -1
                        End If

                    End If

                End If

                ' Each required box is found on the page by its column name; a name with no
                ' matching control makes the colour assignment throw, and the Catch returns -1.
                strColumnName = checkHisyuTable.Columns(i).ToString
                ctrlvar = FindControl(Me.TabControl1.TabPages.Item(CurrentTabIndex), strColumnName)
                If checkHisyuTable.Rows(0).Item(strColumnName).Equals("1") Then
                    ctrlvar.BackColor = Color.Magenta
                    'ToolTip重複チェック
                    tabCtrl.TabToolTip.SetToolTip(ctrlvar, "必須項目が入力されていません。")
                    ' Radio-group failures (-2) never take focus, so a later missing text box can
                    ' still claim it.
                    If HisuCheck_Proc = 0 OrElse HisuCheck_Proc = -2 Then
                        ctrlvar.Focus()
                        HisuCheck_Proc = -1
                    End If
                Else
                    ctrlvar.BackColor = Color.Azure
                    'ToolTip重複チェック
                    tabCtrl.TabToolTip.SetToolTip(ctrlvar, "")
                End If
            Next

            ' Leaves with whatever 0, -2 or -1 the checks above have set.
            Exit Function
        Catch ex As Exception
            HisuCheck_Proc = -1
        End Try
    End Function
End Class
