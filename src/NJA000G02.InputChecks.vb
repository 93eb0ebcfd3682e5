' Validates the input fields on one tab page of TabControl1, together with the first 20 rows of
' the dgvKyuhu grid on that page's Tab control. Each field or cell that fails turns Magenta and
' gets a tooltip; each one that passes turns Azure and its tooltip is cleared. Four checks share
' one pattern: half-width digits, half-width alphanumerics, dates and fixed digit counts. Each
' rebuilds a form-level DataTable whose column names are control names, has "1" written into row 0
' for failed fields (by a routine in common, or directly for dates), then walks the columns and
' styles the control found by that name. Each returns 0 when nothing failed and -1 when anything
' failed or an exception was caught.
Partial Public Class NJA000G02
    Inherits System.Windows.Forms.Form

    '半角数字のみの文字を入力できるバリデートデータテーブル声明
    '半角英数字を入力できるバリデートデータテーブル声明
    '上限桁数重複チェックを行うためのデータテーブル
    '上限桁数重複チェックを行うための桁数設定
    'バリデートデータテーブル声明

#Region "バリデートチェック"
    ''' <summary>
    ''' バリデートチェック[半角数字検証]
    ''' </summary>
    ''' <param name="CurrentTabIndex"></param>
    ''' <remarks></remarks>
    Private Function HankakuSujiCheck_Proc(ByVal CurrentTabIndex As Integer) As Integer
        ' Stays 0 until the first failure. The "returnInt = 0" tests below use it as a flag, so
        ' focus and BeginEdit go only to the first bad field or cell in column order, while later
        ' failures are still coloured.
        Dim returnInt As Integer = 0
        ' This is the index of txtServiceDays among the columns added below. The grid pass runs in
        ' that loop iteration, just before the column's own control is styled. So header errors in
        ' columns 0 to 5 take focus ahead of grid errors, and grid errors take it ahead of columns
        ' 6 onward.
        Dim BiKyotakuIndex As Integer = 6
        Dim objControl As Control
        Dim i As Integer
        Dim j As Integer
        Try
            '★★★　STEP 1. テーブルの初期化　START　★★★
            Me.checkHankakuSujiTable.Columns.Clear()

            ' Each column name must equal the Name of a control on the tab page, because the loop
            ' below finds the control by that name. A name with no match leaves objControl as
            ' Nothing, and the resulting exception ends in the Catch with -1.
            Me.checkHankakuSujiTable.Columns.Add("txtHutanNum", Type.GetType("System.String"))      '負担者番号
            Me.checkHankakuSujiTable.Columns.Add("txtJukyuNum", Type.GetType("System.String"))      '受給者番号
            Me.checkHankakuSujiTable.Columns.Add("txtHokenNum", Type.GetType("System.String"))      '保険者番号
            Me.checkHankakuSujiTable.Columns.Add("txtPostCode1", Type.GetType("System.String"))     '郵便番号１
            Me.checkHankakuSujiTable.Columns.Add("txtPostCode2", Type.GetType("System.String"))     '郵便番号２
            Me.checkHankakuSujiTable.Columns.Add("txtTelNum", Type.GetType("System.String"))        '電話番号
            Me.checkHankakuSujiTable.Columns.Add("txtServiceDays", Type.GetType("System.String"))    'サービス提供回数
            Me.checkHankakuSujiTable.Columns.Add("txtServiceUnit", Type.GetType("System.String"))    '利用単位数
            Me.checkHankakuSujiTable.Columns.Add("txtTaisyoUnit", Type.GetType("System.String"))     '対象単位数
            Me.checkHankakuSujiTable.Columns.Add("txtTaisyogaiUnit", Type.GetType("System.String"))  '対象外単位数
            Me.checkHankakuSujiTable.Columns.Add("txtKyuhuUnit", Type.GetType("System.String"))      '給付単位数
            Me.checkHankakuSujiTable.Columns.Add("txtKohuUnit", Type.GetType("System.String"))       '公費単位数
            Me.checkHankakuSujiTable.Columns.Add("txtUnitApiece", Type.GetType("System.String"))     '単位単価
            Me.checkHankakuSujiTable.Columns.Add("txtSekyu", Type.GetType("System.String"))          '請求額
            Me.checkHankakuSujiTable.Columns.Add("txtHutan", Type.GetType("System.String"))          '利用者負担額
            Me.checkHankakuSujiTable.Columns.Add("txtKohiSeikyu", Type.GetType("System.String"))     '公費請求額
            Me.checkHankakuSujiTable.Columns.Add("txtKohiHutan", Type.GetType("System.String"))      '公費負担額
            Me.checkHankakuSujiTable.Columns.Add("txtHokenPer", Type.GetType("System.String"))       '保険分（円）
            Me.checkHankakuSujiTable.Columns.Add("txtKohiPer", Type.GetType("System.String"))        '公費（円）
            '初期値設定
            '関連レコードを追加
            Me.checkHankakuSujiTable.Rows.Add()
            ' Every column in row 0 starts at "0". After common.HankakuSujiCheck runs, a "1" in
            ' this row is the only value the loop below treats as a failed field.
            Me.checkHankakuSujiTable.Rows(0)("txtHutanNum") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtJukyuNum") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtHokenNum") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtPostCode1") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtPostCode2") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtTelNum") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtServiceDays") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtServiceUnit") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtTaisyoUnit") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtTaisyogaiUnit") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtKyuhuUnit") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtKohuUnit") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtUnitApiece") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtSekyu") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtHutan") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtKohiSeikyu") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtKohiHutan") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtHokenPer") = "0"
            Me.checkHankakuSujiTable.Rows(0)("txtKohiPer") = "0"

            '関連レコードを追加
            Me.checkHankakuSujiTable.Rows.Add()
            ' Row 1 holds a per-column setting ("0", "1" or "2") that is handed to
            ' common.HankakuSujiCheck with the table. Its meaning is decided there; the loop below
            ' never reads this row.
            Me.checkHankakuSujiTable.Rows(1)("txtHutanNum") = "0"
            Me.checkHankakuSujiTable.Rows(1)("txtJukyuNum") = "0"
            Me.checkHankakuSujiTable.Rows(1)("txtHokenNum") = "0"
            Me.checkHankakuSujiTable.Rows(1)("txtPostCode1") = "0"
            Me.checkHankakuSujiTable.Rows(1)("txtPostCode2") = "0"
            Me.checkHankakuSujiTable.Rows(1)("txtTelNum") = "0"
            Me.checkHankakuSujiTable.Rows(1)("txtServiceDays") = "0"
            Me.checkHankakuSujiTable.Rows(1)("txtServiceUnit") = "2"
            Me.checkHankakuSujiTable.Rows(1)("txtTaisyoUnit") = "2"
            Me.checkHankakuSujiTable.Rows(1)("txtTaisyogaiUnit") = "2"
            Me.checkHankakuSujiTable.Rows(1)("txtKyuhuUnit") = "2"
            Me.checkHankakuSujiTable.Rows(1)("txtKohuUnit") = "2"
            Me.checkHankakuSujiTable.Rows(1)("txtUnitApiece") = "0"
            Me.checkHankakuSujiTable.Rows(1)("txtSekyu") = "2"
            Me.checkHankakuSujiTable.Rows(1)("txtHutan") = "1"
            Me.checkHankakuSujiTable.Rows(1)("txtKohiSeikyu") = "2"
            Me.checkHankakuSujiTable.Rows(1)("txtKohiHutan") = "2"
            Me.checkHankakuSujiTable.Rows(1)("txtHokenPer") = "0"
            Me.checkHankakuSujiTable.Rows(1)("txtKohiPer") = "0"

            '★★★　STEP 1. テーブルの初期化　END　★★★

            '★★★　STEP 2. 半角数字どうかを検証　START　★★★
            '・引数をTabControl1に引き渡す
            '・文字と記入欄の一致検証
            Call common.HankakuSujiCheck(Me.checkHankakuSujiTable, Me.TabControl1, CurrentTabIndex)
            '★★★　STEP 2. 半角数字どうかを検証　END　★★★

            '★★★　STEP 3. 半角数字出なかったらエラーメッセージを出す　START　★★★
            '・チェック失敗な欄だけエラーメッセージを出す
            Dim objData As Tab = common.FindControl(Me.TabControl1.TabPages(CurrentTabIndex), "Tab")

            ' The columns are visited in the order they were added, so this order also decides
            ' which failed field receives focus.
            For i = 0 To Me.checkHankakuSujiTable.Columns.Count - 1

                '半角チェックがあっている場合（一覧だけ）
                If i = BiKyotakuIndex Then
                    ' Rows 0 to 19 are read unconditionally. The grid must therefore have at least
                    ' 20 rows whose checked cells hold non-Nothing values; otherwise the row index
                    ' or ToString throws and the Catch returns -1.
                    For j = 0 To 19
                        ' Five grid columns are checked. UnitNum, ServiceUnit and KohiUnit go
                        ' through MeisaiHankakuSujiCheckM, while Count and KohiCount go through
                        ' MeisaiHankakuSujiCheck.
                        Dim unitStr As String = objData.dgvKyuhu.Rows(j).Cells("UnitNum").Value.ToString
                        Dim countStr As String = objData.dgvKyuhu.Rows(j).Cells("Count").Value.ToString
                        Dim tanisuStr As String = objData.dgvKyuhu.Rows(j).Cells("ServiceUnit").Value.ToString
                        Dim kohiCountStr As String = objData.dgvKyuhu.Rows(j).Cells("KohiCount").Value.ToString
                        Dim kohiTanisuStr As String = objData.dgvKyuhu.Rows(j).Cells("KohiUnit").Value.ToString

                        ' An empty cell always passes. Because OrElse short-circuits, the common
                        ' routine sees only non-empty text.
                        If (String.IsNullOrEmpty(unitStr) OrElse common.MeisaiHankakuSujiCheckM(unitStr)) Then
                            objData.dgvKyuhu.Rows(j).Cells("UnitNum").Style.BackColor = Color.Azure
                            objData.dgvKyuhu.Rows(j).Cells("UnitNum").ToolTipText = ""
                        Else
                            objData.dgvKyuhu.Rows(j).Cells("UnitNum").Style.BackColor = Color.Magenta
                            objData.dgvKyuhu.Rows(j).Cells("UnitNum").Style.SelectionBackColor = Color.Magenta
                            objData.dgvKyuhu.Rows(j).Cells("UnitNum").ToolTipText = "半角数字以外の文字が入力されています。"
                            If returnInt = 0 Then
                                ' Focus goes to a numeric cell index paired with each named
                                ' column: 2 for UnitNum, 3 for Count, 4 for ServiceUnit, 5 for
                                ' KohiCount and 6 for KohiUnit. These indices must stay in step
                                ' with the grid's column layout.
                                objData.dgvKyuhu.CurrentCell = objData.dgvKyuhu.Rows(j).Cells(2)
                                objData.dgvKyuhu.BeginEdit(True)
                                returnInt = -1
                            End If
                        End If
                        ' Count uses the variant without the M suffix, as KohiCount does below.
                        If (String.IsNullOrEmpty(countStr) OrElse common.MeisaiHankakuSujiCheck(countStr)) Then
                            objData.dgvKyuhu.Rows(j).Cells("Count").Style.BackColor = Color.Azure
                            objData.dgvKyuhu.Rows(j).Cells("Count").ToolTipText = ""
                        Else
                            objData.dgvKyuhu.Rows(j).Cells("Count").Style.BackColor = Color.Magenta
                            objData.dgvKyuhu.Rows(j).Cells("Count").Style.SelectionBackColor = Color.Magenta
                            objData.dgvKyuhu.Rows(j).Cells("Count").ToolTipText = "半角数字以外の文字が入力されています。"
                            If returnInt = 0 Then
                                objData.dgvKyuhu.CurrentCell = objData.dgvKyuhu.Rows(j).Cells(3)
                                objData.dgvKyuhu.BeginEdit(True)
                                returnInt = -1
                            End If
                        End If
                        ' ServiceUnit goes back to the M variant, the same as UnitNum.
                        If (String.IsNullOrEmpty(tanisuStr) OrElse common.MeisaiHankakuSujiCheckM(tanisuStr)) Then
                            objData.dgvKyuhu.Rows(j).Cells("ServiceUnit").Style.BackColor = Color.Azure
                            objData.dgvKyuhu.Rows(j).Cells("ServiceUnit").ToolTipText = ""
                        Else
                            objData.dgvKyuhu.Rows(j).Cells("ServiceUnit").Style.BackColor = Color.Magenta
                            objData.dgvKyuhu.Rows(j).Cells("ServiceUnit").Style.SelectionBackColor = Color.Magenta
                            objData.dgvKyuhu.Rows(j).Cells("ServiceUnit").ToolTipText = "半角数字以外の文字が入力されています。"
                            If returnInt = 0 Then
                                objData.dgvKyuhu.CurrentCell = objData.dgvKyuhu.Rows(j).Cells(4)
                                objData.dgvKyuhu.BeginEdit(True)
                                returnInt = -1
                            End If
                        End If

                        If (String.IsNullOrEmpty(kohiCountStr) OrElse common.MeisaiHankakuSujiCheck(kohiCountStr)) Then
                            objData.dgvKyuhu.Rows(j).Cells("KohiCount").Style.BackColor = Color.Azure
                            objData.dgvKyuhu.Rows(j).Cells("KohiCount").ToolTipText = ""
                        Else
                            objData.dgvKyuhu.Rows(j).Cells("KohiCount").Style.BackColor = Color.Magenta
                            objData.dgvKyuhu.Rows(j).Cells("KohiCount").Style.SelectionBackColor = Color.Magenta
                            objData.dgvKyuhu.Rows(j).Cells("KohiCount").ToolTipText = "半角数字以外の文字が入力されています。"
                            If returnInt = 0 Then
                                objData.dgvKyuhu.CurrentCell = objData.dgvKyuhu.Rows(j).Cells(5)
                                objData.dgvKyuhu.BeginEdit(True)
                                returnInt = -1
                            End If
                        End If

                        ' KohiUnit is the last grid column checked, so it can take focus only if
                        ' no earlier cell or header field failed.
                        If (String.IsNullOrEmpty(kohiTanisuStr) OrElse common.MeisaiHankakuSujiCheckM(kohiTanisuStr)) Then
                            objData.dgvKyuhu.Rows(j).Cells("KohiUnit").Style.BackColor = Color.Azure
                            objData.dgvKyuhu.Rows(j).Cells("KohiUnit").ToolTipText = ""
                        Else
                            objData.dgvKyuhu.Rows(j).Cells("KohiUnit").Style.BackColor = Color.Magenta
                            objData.dgvKyuhu.Rows(j).Cells("KohiUnit").Style.SelectionBackColor = Color.Magenta
                            objData.dgvKyuhu.Rows(j).Cells("KohiUnit").ToolTipText = "半角数字以外の文字が入力されています。"
                            If returnInt = 0 Then
                                objData.dgvKyuhu.CurrentCell = objData.dgvKyuhu.Rows(j).Cells(6)
                                objData.dgvKyuhu.BeginEdit(True)
                                returnInt = -1
                            End If
                        End If
                    Next

                End If

                ' DataColumn.ToString gives the column name here, since the columns were added
                ' with names and no expression.
                Dim columnName As String = Me.checkHankakuSujiTable.Columns(i).ToString

                objControl = common.FindControl(Me.TabControl1.TabPages(CurrentTabIndex), columnName)

                ' Equals on the boxed string compares text. Only an exact "1" written by the
                ' common routine counts as failed; "0" or DBNull pass.
                If Me.checkHankakuSujiTable.Rows(0)(columnName).Equals("1") Then
                    objControl.BackColor = Color.Magenta
                    '利用者負担額（マイナス値）の場合
                    If String.Equals(columnName, "txtHutan") AndAlso objControl.Text.ToString.IndexOf("-") >= 0 Then
                        ' For txtHutan, a minus sign anywhere in the text selects a different
                        ' message. For example, "-500" marked "1" shows the negative-amount
                        ' tooltip, while "5a00" shows the half-width-digit tooltip.
                        objData.TabToolTip.SetToolTip(objControl, "利用者負担額がマイナスになっています。")
                    Else
                        objData.TabToolTip.SetToolTip(objControl, "半角数字以外の文字が入力されています。")
                    End If

                    '横軸エラーのための
                    If returnInt = 0 Then
                        ' Only the first failure takes focus. Later failed fields are still
                        ' coloured and their tooltips set.
                        objControl.Focus()
                        returnInt = -1
                    End If
                Else
                    ' Passing fields are reset on every run, so a field corrected since the last
                    ' check loses its Magenta colour and tooltip.
                    objControl.BackColor = Color.Azure
                    objData.TabToolTip.SetToolTip(objControl, "")
                End If

            Next

            '★★★　STEP 3. 半角数字出なかったらエラーメッセージを出す　END　★★★
            Return returnInt
        Catch ex As Exception
            ' Any exception, from a missing control, a short grid or the common routine, gives the
            ' same result as a validation failure.
            Return -1
        End Try
    End Function


    ''' <summary>
    ''' バリデートチェック[半角英数検証]
    ''' </summary>
    ''' <param name="CurrentTabIndex"></param>
    ''' <remarks></remarks>
    Private Function HankakuEisuCheck_Proc(ByVal CurrentTabIndex As Integer) As Integer
        Dim returnInt As Integer = 0
        ' This is the index of txtServiceCode, the last of the four columns. The grid pass
        ' therefore runs after the three other header fields and before the txtServiceCode control
        ' itself.
        Dim ServiceCodeEisu As Integer = 3
        Dim objControl As Control
        Dim i As Integer

        'サービス種類
        Dim ServiceCode As String
        Dim ServiceSummary As String
        Dim j As Integer
        Try
            '★★★　STEP 1. テーブルの初期化　START　★★★
            Me.checkHankakuEisuTable.Columns.Clear()

            ' The same rule applies as in the digit check: each column name must match a control
            ' name on the page.
            Me.checkHankakuEisuTable.Columns.Add("txtHihokenNum", Type.GetType("System.String"))      '被保険者番号
            Me.checkHankakuEisuTable.Columns.Add("txtJigyoNum", Type.GetType("System.String"))        '事業所番号
            Me.checkHankakuEisuTable.Columns.Add("txtMakeJigyoNum", Type.GetType("System.String"))    '作成区分事業所番号
            Me.checkHankakuEisuTable.Columns.Add("txtServiceCode", Type.GetType("System.String"))     'サービス種類

            '初期値設定
            '関連レコードを追加
            Me.checkHankakuEisuTable.Rows.Add()
            ' Only row 0 exists here, with no settings row. common.HankakuEiSuCheck marks a failed
            ' field with "1".
            Me.checkHankakuEisuTable.Rows(0)("txtHihokenNum") = "0"
            Me.checkHankakuEisuTable.Rows(0)("txtJigyoNum") = "0"
            Me.checkHankakuEisuTable.Rows(0)("txtMakeJigyoNum") = "0"
            Me.checkHankakuEisuTable.Rows(0)("txtServiceCode") = "0"
            '★★★　STEP 1. テーブルの初期化　END　★★★

            '★★★　STEP 2. 半角英数かどうかを検証　START　★★★
            '・引数をTabControl1に引き渡す
            '・文字と記入欄の一致検証
            Call common.HankakuEiSuCheck(Me.checkHankakuEisuTable, Me.TabControl1, CurrentTabIndex)
            '★★★　STEP 2. 半角英数かどうかを検証　END　★★★

            '★★★　STEP 3. 半角英数出なかったらエラーメッセージを出す　START　★★★
            '・チェック失敗な欄だけエラーメッセージを出す
            Dim objData As Tab = common.FindControl(Me.TabControl1.TabPages(CurrentTabIndex), "Tab")

            ' The structure matches the digit check, but with four columns, and the grid pass is
            ' tied to index 3.
            For i = 0 To Me.checkHankakuEisuTable.Columns.Count - 1

                '半角チェックがあっている場合（一覧だけ）
                If i = ServiceCodeEisu Then
                    ' The same 20-row precondition applies. Each row checks ServiceCode for
                    ' half-width alphanumerics and Summary by its own rule.
                    For j = 0 To 19

                        ServiceCode = objData.dgvKyuhu.Rows(j).Cells("ServiceCode").Value.ToString

                        ServiceSummary = objData.dgvKyuhu.Rows(j).Cells("Summary").Value.ToString
                        ' HankakuEiSuCheck is called here with a single string, a different
                        ' overload from the table call above, and its Boolean result decides the
                        ' cell. Empty cells pass.
                        If (String.IsNullOrEmpty(ServiceCode) OrElse common.HankakuEiSuCheck(ServiceCode)) Then
                            objData.dgvKyuhu.Rows(j).Cells("ServiceCode").Style.BackColor = Color.Azure
                            objData.dgvKyuhu.Rows(j).Cells("ServiceCode").ToolTipText = ""
                        Else
                            objData.dgvKyuhu.Rows(j).Cells("ServiceCode").Style.BackColor = Color.Magenta
                            objData.dgvKyuhu.Rows(j).Cells("ServiceCode").Style.SelectionBackColor = Color.Magenta
                            objData.dgvKyuhu.Rows(j).Cells("ServiceCode").ToolTipText = "半角英数字以外の文字が入力されています。"
                            If returnInt = 0 Then
                                objData.dgvKyuhu.CurrentCell = objData.dgvKyuhu.Rows(j).Cells(1)
                                objData.dgvKyuhu.BeginEdit(True)
                                returnInt = -1
                            End If
                        End If
                        ' Summary fails only when it is non-empty and either Asc of its first
                        ' character is negative, or it contains a single or double quote anywhere.
                        ' Asc looks at the first character only. For example, "ab'c" fails on the
                        ' quote, while characters after the first are tested only for quotes.
                        If Not String.IsNullOrEmpty(ServiceSummary) AndAlso (Not Asc(ServiceSummary) >= 0 OrElse ServiceSummary.Contains("'") OrElse ServiceSummary.Contains("""")) Then
                            objData.dgvKyuhu.Rows(j).Cells("Summary").Style.BackColor = Color.Magenta
                            objData.dgvKyuhu.Rows(j).Cells("Summary").Style.SelectionBackColor = Color.Magenta
                            objData.dgvKyuhu.Rows(j).Cells("Summary").ToolTipText = "半角以外の文字が入力されています。"
                            If returnInt = 0 Then
                                ' Cells(7) is the focus target paired with Summary, just as
                                ' Cells(1) is paired with ServiceCode above.
                                objData.dgvKyuhu.CurrentCell = objData.dgvKyuhu.Rows(j).Cells(7)
                                objData.dgvKyuhu.BeginEdit(True)
                                returnInt = -1
                            End If
                        Else
                            objData.dgvKyuhu.Rows(j).Cells("Summary").Style.BackColor = Color.Azure
                            objData.dgvKyuhu.Rows(j).Cells("Summary").ToolTipText = ""
                        End If

                    Next
                End If

                Dim columnName As String = Me.checkHankakuEisuTable.Columns(i).ToString

                ' The control is found by column name, so a renamed control breaks this lookup and
                ' sends the method to the Catch.
                objControl = common.FindControl(Me.TabControl1.TabPages(CurrentTabIndex), columnName)

                If Me.checkHankakuEisuTable.Rows(0)(columnName).Equals("1") Then
                    objControl.BackColor = Color.Magenta
                    ' Unlike the digit check, every failed header field here gets the same
                    ' alphanumeric tooltip, with no per-field special case.
                    objData.TabToolTip.SetToolTip(objControl, "半角英数字以外の文字が入力されています。")
                    '横軸エラーのための
                    If returnInt = 0 Then
                        objControl.Focus()
                        returnInt = -1
                    End If
                Else
                    objControl.BackColor = Color.Azure
                    objData.TabToolTip.SetToolTip(objControl, "")
                End If

            Next
            '★★★　STEP 3. 半角英数出なかったらエラーメッセージを出す　END　★★★
            Return returnInt
        Catch ex As Exception
            ' An exception is reported as -1, indistinguishable from an ordinary failure.
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' バリデートチェック[年月日検証]
    ''' </summary>
    ''' <param name="CurrentTabIndex"></param>
    ''' <remarks></remarks>
    Private Function DateCheck_Proc(ByVal CurrentTabIndex As Integer) As Integer
        ' Starts as a placeholder. It is replaced by the Day control only for columns other than
        ' "txt", and it is styled only when DayFlag is 1.
        Dim objControl As New Control
        Dim YearControl As Control
        Dim MonthControl As Control
        Dim i As Integer
        Dim returnInt As Integer = 0
        ' Set to 1 when the field has a Day text box and to 0 for the "txt" field, which has only
        ' year and month. It is passed to common.CheckYmd together with the three texts.
        Dim DayFlag As Integer
        Dim DayText As String
        Dim objDatecheck As Boolean
        Dim objTabControl As Control
        Dim objTab As Tab
        Try
            '★★★　STEP 1. テーブルの初期化　START　★★★
            Me.checkDataTable.Columns.Clear()
            ' Column names act as prefixes that expand to controls by suffix. For example,
            ' txtBirth finds txtBirthYear, txtBirthMonth and txtBirthDay, while "txt" finds only
            ' txtYear and txtMonth.
            Me.checkDataTable.Columns.Add("txt", Type.GetType("System.String"))                 '負担者負担月
            Me.checkDataTable.Columns.Add("txtBirth", Type.GetType("System.String"))            '負担者生年月日
            Me.checkDataTable.Columns.Add("txtNinteiStr", Type.GetType("System.String"))        '認定期間（開始）
            Me.checkDataTable.Columns.Add("txtNinteiEnd", Type.GetType("System.String"))        '認定期間（終了）
            Me.checkDataTable.Columns.Add("txtStr", Type.GetType("System.String"))              '適応期間（開始）
            Me.checkDataTable.Columns.Add("txtEnd", Type.GetType("System.String"))              '適応期間（終了）

            ' Row 0 starts at "0" for every field. No common routine fills it here; the loop
            ' writes "1" itself for each date that fails.
            Me.checkDataTable.Rows.Add()
            Me.checkDataTable.Rows(0)("txt") = "0"
            Me.checkDataTable.Rows(0)("txtBirth") = "0"
            Me.checkDataTable.Rows(0)("txtNinteiStr") = "0"
            Me.checkDataTable.Rows(0)("txtNinteiEnd") = "0"
            Me.checkDataTable.Rows(0)("txtStr") = "0"
            Me.checkDataTable.Rows(0)("txtEnd") = "0"
            '★★★　STEP 1. テーブルの初期化　END　★★★

            objTabControl = common.FindControl(Me.TabControl1.TabPages(CurrentTabIndex), "Tab")
            ' The Tab control is used only for its TabToolTip. If the page has no such control,
            ' the first SetToolTip call throws and the method returns -1.
            objTab = CType(objTabControl, Tab)

            For i = 0 To Me.checkDataTable.Columns.Count - 1
                ' Reset for every column, so the flag from one field never carries over to the
                ' next.
                DayFlag = 0
                '年月日付きかを定義
                Dim columnName As String = Me.checkDataTable.Columns(i).ToString

                '年月テキストボックスを定義
                YearControl = common.FindControl(Me.TabControl1.TabPages(CurrentTabIndex), columnName & "Year")
                MonthControl = common.FindControl(Me.TabControl1.TabPages(CurrentTabIndex), columnName & "Month")
                ' Cleared on each pass, so "txt", which has no Day box, counts as having an empty
                ' day in the blank test below.
                DayText = ""

                ' Every field except "txt" must have a matching Day control; if the lookup fails,
                ' reading its Text throws and ends in the Catch.
                If Not columnName.Equals("txt") Then
                    DayFlag = 1
                    '日を定義
                    objControl = common.FindControl(Me.TabControl1.TabPages(CurrentTabIndex), columnName & "Day")
                    DayText = objControl.Text
                End If

                '年月日に入力がまったくない（デフォルト）
                If (String.IsNullOrEmpty(YearControl.Text.ToString())) AndAlso (String.IsNullOrEmpty(MonthControl.Text.ToString())) AndAlso _
                   (String.IsNullOrEmpty(MonthControl.Text.ToString())) AndAlso (String.IsNullOrEmpty(DayText)) Then

                    ' A date with all parts blank is treated as not entered and passes. A partly
                    ' filled date, such as a year with no month, goes to CheckYmd instead.
                    YearControl.BackColor = Color.Azure
                    objTab.TabToolTip.SetToolTip(YearControl, "")

                    MonthControl.BackColor = Color.Azure
                    objTab.TabToolTip.SetToolTip(MonthControl, "")

                    If DayFlag = 1 Then
                        objControl.BackColor = Color.Azure
                        objTab.TabToolTip.SetToolTip(objControl, "")
                    End If

                Else
                    '全書き込み年月日検証
                    objDatecheck = common.CheckYmd(DayFlag, YearControl.Text, MonthControl.Text, DayText)

                    ' CheckYmd returns one Boolean for all parts, so year, month and day are
                    ' coloured together as one unit.
                    If objDatecheck Then
                        YearControl.BackColor = Color.Azure
                        objTab.TabToolTip.SetToolTip(YearControl, "")
                        MonthControl.BackColor = Color.Azure
                        objTab.TabToolTip.SetToolTip(MonthControl, "")
                        If DayFlag = 1 Then
                            objControl.BackColor = Color.Azure
                            objTab.TabToolTip.SetToolTip(objControl, "")
                        End If
                    Else
                        ' A failed date colours every part Magenta with the same message. Unlike
                        ' the other checks, no control receives focus here.
                        YearControl.BackColor = Color.Magenta
                        objTab.TabToolTip.SetToolTip(YearControl, "日付の入力が不正です。")
                        MonthControl.BackColor = Color.Magenta
                        objTab.TabToolTip.SetToolTip(MonthControl, "日付の入力が不正です。")
                        If DayFlag = 1 Then
                            objControl.BackColor = Color.Magenta
                            objTab.TabToolTip.SetToolTip(objControl, "日付の入力が不正です。")
                        End If
                        '横軸エラーのための
                        Me.checkDataTable.Rows(0)(columnName) = "1"
                        ' Only the first failure changes the result; later failed dates still get
                        ' their "1" in row 0.
                        If returnInt = 0 Then
                            '縦軸エラーのための
                            returnInt = -1
                        End If
                    End If
                End If

            Next
            ' Returns 0 when every date is either blank or accepted by CheckYmd, and -1 when any
            ' date failed.
            Return returnInt
        Catch ex As Exception
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' バリデートチェック[上限桁数重複検証]
    ''' </summary>
    ''' <param name="CurrentTabIndex"></param>
    ''' <remarks></remarks>
    Private Function HuruCheck_Proc(ByVal CurrentTabIndex As Integer) As Integer
        Dim returnInt As Integer = 0
        Dim objControl As Control
        Dim i As Integer
        Dim ColumnName As String
        Dim TextName As String
        Dim j As Integer
        Try


            '★★★　STEP 1. テーブルの初期化　START　★★★
            Me.checkHuruHashTable.Clear()
            ' The hashtable must be empty before the Add calls below, because Hashtable.Add throws
            ' on an existing key and a second run would otherwise end in the Catch. The column set
            ' is rebuilt for the same reason.
            Me.checkHuruTable.Columns.Clear()

            '桁数を設定
            Me.checkHuruHashTable.Add("txtHutanNum", "8")     '負担者番号
            ' The values are required digit counts, stored as strings. They are passed to
            ' common.HuruCheck and shown verbatim in the tooltip; for example, a failed
            ' txtJukyuNum reads 入力内容は7桁ではありません。
            Me.checkHuruHashTable.Add("txtJukyuNum", "7")     '受給者番号
            Me.checkHuruHashTable.Add("txtHokenNum", "6")     '保険者番号
            Me.checkHuruHashTable.Add("txtHihokenNum", "10")  '被保険者番号
            Me.checkHuruHashTable.Add("txtJigyoNum", "10")  '事業所番号
            Me.checkHuruHashTable.Add("txtMakeJigyoNum", "10")  '作成区分事業所番号
            Me.checkHuruHashTable.Add("txtServiceCode", "2")  'サービス種類
            ' The columns use the same keys as the hashtable and the same names as the controls.
            ' One name therefore finds the column, its required length and its control.
            Me.checkHuruTable.Columns.Add("txtHutanNum", Type.GetType("System.String"))     '負担者番号
            Me.checkHuruTable.Columns.Add("txtJukyuNum", Type.GetType("System.String"))     '受給者番号
            Me.checkHuruTable.Columns.Add("txtHokenNum", Type.GetType("System.String"))     '保険者番号
            Me.checkHuruTable.Columns.Add("txtHihokenNum", Type.GetType("System.String"))   '被保険者番号
            Me.checkHuruTable.Columns.Add("txtJigyoNum", Type.GetType("System.String"))     '事業所番号
            Me.checkHuruTable.Columns.Add("txtMakeJigyoNum", Type.GetType("System.String"))     '作成区分事業所番号
            Me.checkHuruTable.Columns.Add("txtServiceCode", Type.GetType("System.String"))   'サービス種類
            '初期値設定
            '関連レコードを追加
            Me.checkHuruTable.Rows.Add()
            ' Row 0 starts at "0", and the loop below treats a "1" left by common.HuruCheck as a
            ' failed field.
            Me.checkHuruTable.Rows(0)("txtHutanNum") = "0"
            Me.checkHuruTable.Rows(0)("txtJukyuNum") = "0"
            Me.checkHuruTable.Rows(0)("txtHokenNum") = "0"
            Me.checkHuruTable.Rows(0)("txtHihokenNum") = "0"
            Me.checkHuruTable.Rows(0)("txtJigyoNum") = "0"
            Me.checkHuruTable.Rows(0)("txtMakeJigyoNum") = "0"
            Me.checkHuruTable.Rows(0)("txtServiceCode") = "0"
            '★★★　STEP 1. テーブルの初期化　END　★★★

            '★★★　STEP 2. 指定桁数と一致かどうかを検証　START　★★★
            '・引数をTabControl1に引き渡す
            '・文字と記入欄の一致検証
            Call common.HuruCheck(Me.checkHuruHashTable, Me.checkHuruTable, Me.TabControl1, CurrentTabIndex)
            '★★★　STEP 2. 指定桁数と一致かどうかを検証　END　★★★

            '★★★　STEP 3. 指定桁出なかったらエラーメッセージを出す　START　★★★
            '・チェック失敗な欄だけエラーメッセージを出す
            Dim objData As Tab = common.FindControl(Me.TabControl1.TabPages(CurrentTabIndex), "Tab")

            For i = 0 To Me.checkHuruTable.Columns.Count - 1
                ColumnName = Me.checkHuruTable.Columns(i).ToString

                ' The grid check is selected by name rather than by index. txtServiceCode is the
                ' last column, so grid cells are checked after the six other header fields and
                ' before the txtServiceCode control.
                If String.Equals("txtServiceCode", ColumnName) Then
                    For j = 0 To 19
                        TextName = objData.dgvKyuhu.Rows(j).Cells("ServiceCode").Value.ToString
                        ' Grid service codes are compared against a fixed 6 from common.LenB, not
                        ' against the hashtable's "2" for txtServiceCode. Empty cells pass, and a
                        ' cell for which LenB returns 5 fails.
                        If Not String.IsNullOrEmpty(TextName) AndAlso common.LenB(TextName) <> 6 Then
                            objData.dgvKyuhu.Rows(j).Cells("ServiceCode").Style.BackColor = Color.Magenta
                            objData.dgvKyuhu.Rows(j).Cells("ServiceCode").Style.SelectionBackColor = Color.Magenta
                            ' The message hard-codes 6 so that it matches the comparison above.
                            objData.dgvKyuhu.Rows(j).Cells("ServiceCode").ToolTipText = String.Format("入力内容は{0}桁ではありません。", "6")
                            If returnInt = 0 Then
                                ' The failing ServiceCode cell takes focus through Cells(1), the
                                ' same index the alphanumeric check uses for this column.
                                objData.dgvKyuhu.CurrentCell = objData.dgvKyuhu.Rows(j).Cells(1)
                                objData.dgvKyuhu.BeginEdit(True)
                                returnInt = -1
                            End If
                        Else
                            objData.dgvKyuhu.Rows(j).Cells("ServiceCode").Style.BackColor = Color.Azure
                            objData.dgvKyuhu.Rows(j).Cells("ServiceCode").ToolTipText = ""
                        End If
                    Next
                End If
                objControl = common.FindControl(Me.TabControl1.TabPages(CurrentTabIndex), ColumnName)

                If Me.checkHuruTable.Rows(0)(ColumnName).Equals("1") Then
                    objControl.BackColor = Color.Magenta
                    ' Header tooltips take the count from the hashtable; for example, txtHokenNum
                    ' shows 6 and txtServiceCode shows 2.
                    objData.TabToolTip.SetToolTip(objControl, String.Format("入力内容は{0}桁ではありません。", Me.checkHuruHashTable.Item(ColumnName)))
                    '横軸エラーのための
                    If returnInt = 0 Then
                        objControl.Focus()
                        returnInt = -1
                    End If
                Else
                    objControl.BackColor = Color.Azure
                    objData.TabToolTip.SetToolTip(objControl, "")
                End If

            Next
            '★★★　STEP 3. 指定桁出なかったらエラーメッセージを出す　END　★★★

            Return returnInt
        Catch ex As Exception
            ' As in the other checks, an exception anywhere in the method returns -1.
            Return -1
        End Try
    End Function
#End Region

End Class
