' Checks the input on a billing tab for length limits and for the service month, and writes the
' billing output when the create button is clicked. MaxByteCheck_Proc builds checkMaxByteTable
' with one column per text box and YosikiHashByteList with each box's byte limit. It passes both
' to common.MaxCheck, then reads row 0 of each column, where "1" means the control is over its
' limit. It colours the offending boxes and the cells of the dgvKyuhu grid, and moves focus to the
' first one found. DateDiffCheck_Proc compares the tab's service year and month with
' common.RequestNengetu. btnOut_Click requires one ten-byte office number on every tab and reads
' the TabCkeck flag that such checks leave; it then backs up common.dsYosiki, writes the CSV,
' copies the data file and replaces all tabs with one fresh page.
Imports System.IO

Partial Public Class NJA000G02
    Inherits System.Windows.Forms.Form

    '最大桁数チェック処理
    Private Function MaxByteCheck_Proc(ByVal CurrentTabIndex As Integer) As Integer

        ' The result is 0 when nothing is over its limit. It is -1 when any text box or grid cell
        ' is over its limit, in which case the first one found takes focus. It is also -1 when an
        ' exception is caught, so a caller cannot tell faulty input apart from a failure of the
        ' check itself.
        MaxByteCheck_Proc = 0
        Try
            'フォーカス設定済フラグを初期化
            '-1:設定済・0:未設定
            Dim focusFlg As Integer = 0

            ' The limit list is emptied so each call rebuilds the key and limit pairs below from
            ' nothing. Limits are stored as strings such as "8" and become numbers only where the
            ' full-width tooltip halves them.
            Me.YosikiHashByteList.Clear()

            'テーブルを初期化して
            Call Me.checkMaxByteTable.Columns.Clear()


            '2行分のデータを追加する、ColumnsにRowを追加するために、１行は存在必要。
            Call Me.checkMaxByteTable.Rows.Add()
            ' After common.MaxCheck, row 0 of each column is read back, and a "1" there marks that
            ' control as over its limit. Row 1 carries a second per-column flag that only
            ' common.MaxCheck reads in this method.
            Call Me.checkMaxByteTable.Rows.Add()

            '個別項目
            'txtHutanNum'保険者番号
            Me.checkMaxByteTable.Columns.Add("txtHutanNum", Type.GetType("System.String"))
            ' Each block repeats three steps. It adds a string column named exactly like the
            ' control, so FindControl can locate the control by the column name; it seeds both
            ' rows with "0"; and it registers the byte limit under the same key. A new field needs
            ' all three steps with matching names, and its position matters because the grid check
            ' is tied to column index 14.
            Me.checkMaxByteTable.Rows(0)("txtHutanNum") = "0"
            Me.checkMaxByteTable.Rows(1)("txtHutanNum") = "0"
            Me.YosikiHashByteList.Add("txtHutanNum", "8")

            'txtJukyuNum 受給者番号
            Me.checkMaxByteTable.Columns.Add("txtJukyuNum", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtJukyuNum") = "0"
            Me.checkMaxByteTable.Rows(1)("txtJukyuNum") = "0"
            Me.YosikiHashByteList.Add("txtJukyuNum", "7")

            'txtHokenNum 被保険者番号①②
            Me.checkMaxByteTable.Columns.Add("txtHokenNum", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtHokenNum") = "0"
            Me.checkMaxByteTable.Rows(1)("txtHokenNum") = "0"
            Me.YosikiHashByteList.Add("txtHokenNum", "6")

            'txtHihokenNum 被保険者番号
            Me.checkMaxByteTable.Columns.Add("txtHihokenNum", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtHihokenNum") = "0"
            Me.checkMaxByteTable.Rows(1)("txtHihokenNum") = "0"
            Me.YosikiHashByteList.Add("txtHihokenNum", "10")

            'txtNameKana
            Me.checkMaxByteTable.Columns.Add("txtNameKana", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtNameKana") = "0"
            Me.checkMaxByteTable.Rows(1)("txtNameKana") = "0"
            Me.YosikiHashByteList.Add("txtNameKana", "20")

            'txtName
            Me.checkMaxByteTable.Columns.Add("txtName", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtName") = "0"
            Me.checkMaxByteTable.Rows(1)("txtName") = "0"
            Me.YosikiHashByteList.Add("txtName", "20")

            'txtJigyoNum 事業所番号
            Me.checkMaxByteTable.Columns.Add("txtJigyoNum", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtJigyoNum") = "0"
            Me.checkMaxByteTable.Rows(1)("txtJigyoNum") = "0"
            Me.YosikiHashByteList.Add("txtJigyoNum", "10")

            'txtJigyoName 事業所名
            Me.checkMaxByteTable.Columns.Add("txtJigyoName", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtJigyoName") = "0"
            Me.checkMaxByteTable.Rows(1)("txtJigyoName") = "0"
            Me.YosikiHashByteList.Add("txtJigyoName", "40")

            'txtPostCode1 郵便番号
            Me.checkMaxByteTable.Columns.Add("txtPostCode1", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtPostCode1") = "0"
            Me.checkMaxByteTable.Rows(1)("txtPostCode1") = "0"
            Me.YosikiHashByteList.Add("txtPostCode1", "3")

            'txtPostCode2 郵便番号
            Me.checkMaxByteTable.Columns.Add("txtPostCode2", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtPostCode2") = "0"
            Me.checkMaxByteTable.Rows(1)("txtPostCode2") = "0"
            Me.YosikiHashByteList.Add("txtPostCode2", "4")

            'txtAddress 住所
            Me.checkMaxByteTable.Columns.Add("txtAddress", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtAddress") = "0"
            Me.checkMaxByteTable.Rows(1)("txtAddress") = "0"
            Me.YosikiHashByteList.Add("txtAddress", "128")

            'txtTelNum 電話番号
            Me.checkMaxByteTable.Columns.Add("txtTelNum", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtTelNum") = "0"
            Me.checkMaxByteTable.Rows(1)("txtTelNum") = "0"
            Me.YosikiHashByteList.Add("txtTelNum", "12")

            '1枚目_2サービス
            'txtMakeJigyoNum 作成指定事業所番号
            Me.checkMaxByteTable.Columns.Add("txtMakeJigyoNum", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtMakeJigyoNum") = "0"
            Me.checkMaxByteTable.Rows(1)("txtMakeJigyoNum") = "0"
            Me.YosikiHashByteList.Add("txtMakeJigyoNum", "10")

            'txtMakeJigyoName 作成指定事業所名
            Me.checkMaxByteTable.Columns.Add("txtMakeJigyoName", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtMakeJigyoName") = "0"
            Me.checkMaxByteTable.Rows(1)("txtMakeJigyoName") = "0"
            Me.YosikiHashByteList.Add("txtMakeJigyoName", "40")

            'txtServiceCode サービスコード
            Me.checkMaxByteTable.Columns.Add("txtServiceCode", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtServiceCode") = "0"
            Me.checkMaxByteTable.Rows(1)("txtServiceCode") = "0"
            Me.YosikiHashByteList.Add("txtServiceCode", "2")

            'txtServiceName サービス種類名
            Me.checkMaxByteTable.Columns.Add("txtServiceName", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtServiceName") = "0"
            Me.checkMaxByteTable.Rows(1)("txtServiceName") = "0"
            Me.YosikiHashByteList.Add("txtServiceName", "64")

            'txtServiceDays サービス日数
            Me.checkMaxByteTable.Columns.Add("txtServiceDays", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtServiceDays") = "0"
            Me.checkMaxByteTable.Rows(1)("txtServiceDays") = "0"
            Me.YosikiHashByteList.Add("txtServiceDays", "2")

            'txtServiceUnit サービス単位数
            Me.checkMaxByteTable.Columns.Add("txtServiceUnit", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtServiceUnit") = "0"
            ' Row 1 is "1" for the unit and amount fields, txtServiceUnit through txtKohuUnit and
            ' txtSekyu through txtKohiHutan, and "0" for every other field; its effect lies inside
            ' common.MaxCheck.
            Me.checkMaxByteTable.Rows(1)("txtServiceUnit") = "1"
            Me.YosikiHashByteList.Add("txtServiceUnit", "6")

            'txtTaisyoUnit 対象単位数
            Me.checkMaxByteTable.Columns.Add("txtTaisyoUnit", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtTaisyoUnit") = "0"
            Me.checkMaxByteTable.Rows(1)("txtTaisyoUnit") = "1"
            Me.YosikiHashByteList.Add("txtTaisyoUnit", "6")

            'txtTaisyogaiUnit 対象外単位数
            Me.checkMaxByteTable.Columns.Add("txtTaisyogaiUnit", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtTaisyogaiUnit") = "0"
            Me.checkMaxByteTable.Rows(1)("txtTaisyogaiUnit") = "1"
            Me.YosikiHashByteList.Add("txtTaisyogaiUnit", "6")

            'txtKyuhuUnit 給付率
            Me.checkMaxByteTable.Columns.Add("txtKyuhuUnit", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtKyuhuUnit") = "0"
            Me.checkMaxByteTable.Rows(1)("txtKyuhuUnit") = "1"
            Me.YosikiHashByteList.Add("txtKyuhuUnit", "8")

            'txtKohuUnit 公費請求単位数
            Me.checkMaxByteTable.Columns.Add("txtKohuUnit", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtKohuUnit") = "0"
            Me.checkMaxByteTable.Rows(1)("txtKohuUnit") = "1"
            Me.YosikiHashByteList.Add("txtKohuUnit", "6")

            'txtUnitApiece 給付対象単位数/単位
            Me.checkMaxByteTable.Columns.Add("txtUnitApiece", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtUnitApiece") = "0"
            Me.checkMaxByteTable.Rows(1)("txtUnitApiece") = "0"
            Me.YosikiHashByteList.Add("txtUnitApiece", "4")

            'txtSekyu 請求額集計欄(請求額)
            Me.checkMaxByteTable.Columns.Add("txtSekyu", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtSekyu") = "0"
            Me.checkMaxByteTable.Rows(1)("txtSekyu") = "1"
            Me.YosikiHashByteList.Add("txtSekyu", "9")

            'txtHutan 請求額集計欄(負担額)
            Me.checkMaxByteTable.Columns.Add("txtHutan", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtHutan") = "0"
            Me.checkMaxByteTable.Rows(1)("txtHutan") = "1"
            Me.YosikiHashByteList.Add("txtHutan", "8")

            'txtKohiSeikyu 公費請求額(請求額)
            Me.checkMaxByteTable.Columns.Add("txtKohiSeikyu", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtKohiSeikyu") = "0"
            Me.checkMaxByteTable.Rows(1)("txtKohiSeikyu") = "1"
            Me.YosikiHashByteList.Add("txtKohiSeikyu", "9")

            'txtKohiHutan 公費請求額(負担額)
            Me.checkMaxByteTable.Columns.Add("txtKohiHutan", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtKohiHutan") = "0"
            Me.checkMaxByteTable.Rows(1)("txtKohiHutan") = "1"
            Me.YosikiHashByteList.Add("txtKohiHutan", "6")

            'txtHokenPer 保険者負担分(%算定)
            Me.checkMaxByteTable.Columns.Add("txtHokenPer", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtHokenPer") = "0"
            Me.checkMaxByteTable.Rows(1)("txtHokenPer") = "0"
            ' The two percentage fields allow 3 bytes, so a three-digit value fits and a fourth
            ' character is flagged.
            Me.YosikiHashByteList.Add("txtHokenPer", "3")

            'txtKohiPer 公費(%算定)
            Me.checkMaxByteTable.Columns.Add("txtKohiPer", Type.GetType("System.String"))
            Me.checkMaxByteTable.Rows(0)("txtKohiPer") = "0"
            Me.checkMaxByteTable.Rows(1)("txtKohiPer") = "0"
            Me.YosikiHashByteList.Add("txtKohiPer", "3")

            ' common.MaxCheck receives the limits, the flag table, the tab control and the tab
            ' index. The loop below relies on it writing "1" into row 0 for every control whose
            ' content exceeds its limit.
            Call common.MaxCheck(Me.YosikiHashByteList, Me.checkMaxByteTable, TabControl1, CurrentTabIndex)
            ' The user control on the current page is found under the name "Tab" and cast. It owns
            ' the dgvKyuhu grid, the shared TabToolTip and the TabCkeck marker used below, and any
            ' failure in reaching them ends in the Catch with -1.
            Dim objParent As Control = common.FindControl(TabControl1.TabPages(CurrentTabIndex), "Tab")
            Dim wuc As Tab = objParent
            ' Counting from txtHutanNum at 0 in the order the columns are added, index 14 is
            ' txtServiceCode. The grid rows are therefore checked once, just before that control,
            ' so a grid fault takes focus ahead of txtServiceCode and later boxes but after
            ' earlier ones. Inserting or removing a column before it moves this point.
            Dim iColCt As Integer = 14
            For i As Integer = 0 To checkMaxByteTable.Columns.Count - 1
                If i = iColCt Then
                    Dim strService As String = String.Empty
                    Dim strServiceCode As String = String.Empty
                    Dim strUnitNum As String = String.Empty
                    Dim strCount As String = String.Empty
                    Dim strServiceUnit As String = String.Empty
                    Dim strKohiCount As String = String.Empty
                    Dim strKohiUnit As String = String.Empty
                    Dim strSummary As String = String.Empty
                    ' Rows 0 to 19 are read unconditionally. The grid must hold at least 20 rows,
                    ' and each of the eight cells must have a non-Nothing Value; otherwise
                    ' indexing or ToString throws and the whole check returns -1 through the
                    ' Catch.
                    For iRowCt As Integer = 0 To 19
                        'サービス内容
                        'サービス
                        strService = wuc.dgvKyuhu.Rows(iRowCt).Cells("Service").Value.ToString()
                        'サービスコード
                        strServiceCode = wuc.dgvKyuhu.Rows(iRowCt).Cells("ServiceCode").Value.ToString()
                        '単位数
                        strUnitNum = wuc.dgvKyuhu.Rows(iRowCt).Cells("UnitNum").Value.ToString()
                        '回数
                        strCount = wuc.dgvKyuhu.Rows(iRowCt).Cells("Count").Value.ToString()
                        'サービス単位数
                        strServiceUnit = wuc.dgvKyuhu.Rows(iRowCt).Cells("ServiceUnit").Value.ToString()
                        '公費回数
                        strKohiCount = wuc.dgvKyuhu.Rows(iRowCt).Cells("KohiCount").Value.ToString()
                        '公費単位数
                        strKohiUnit = wuc.dgvKyuhu.Rows(iRowCt).Cells("KohiUnit").Value.ToString()
                        '摘要
                        strSummary = wuc.dgvKyuhu.Rows(iRowCt).Cells("Summary").Value.ToString()
                        ' A row whose eight cells are all empty is skipped entirely, so its
                        ' colours and tooltips stay as an earlier check left them.
                        If strService.Length > 0 OrElse
                           strServiceCode.Length > 0 OrElse
                           strUnitNum.Length > 0 OrElse
                           strCount.Length > 0 OrElse
                           strServiceUnit.Length > 0 OrElse
                           strKohiCount.Length > 0 OrElse
                           strKohiUnit.Length > 0 OrElse
                           strSummary.Length > 0 Then

                            'サービス
                            If LenB(strService) > 64 Then
                                'Viewの「サービス」セルを背景色めマジェンダにする
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("Service").Style.BackColor = Color.Magenta
                                ' SelectionBackColor is set too, so the magenta stays visible
                                ' while the cell is selected.
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("Service").Style.SelectionBackColor = Color.Magenta
                                '値の入っていたセル上にツールチップを表示
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("Service").ToolTipText = String.Format("制限文字数(全角{0}文字、半角{1}文字)を超えています。", "32", "64")
                                'フォーカス設定済でない場合
                                If focusFlg = 0 Then
                                    '値の入っていたセル上にフォーカスを設定
                                    wuc.dgvKyuhu.CurrentCell = wuc.dgvKyuhu.Rows(iRowCt).Cells(0)
                                    ' Cells(0) is taken to be the Service column by position. Each
                                    ' check targets its cell by index 0 to 7 in the same order as
                                    ' the names, so the grid's column order must match that order.
                                    ' BeginEdit(True) opens the cell for editing with its text
                                    ' selected.
                                    wuc.dgvKyuhu.BeginEdit(True)
                                    'フォーカス設定済フラグを設定済にする
                                    focusFlg = -1
                                End If
                            Else
                                'Viewの「サービス」セルの背景色を標準色に戻す
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("Service").Style.BackColor = Color.Azure
                                ''値の入っていたセル上のツールチップを非表示にする
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("Service").ToolTipText = ""
                            End If

                            'サービスコード
                            If LenB(strServiceCode) > 6 Then
                                'Viewの「サービスコード」セルを背景色めマジェンダにする
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("ServiceCode").Style.BackColor = Color.Magenta
                                ' The service code allows 6 bytes, so a seventh character turns
                                ' the cell magenta.
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("ServiceCode").Style.SelectionBackColor = Color.Magenta
                                '値の入っていたセル上にツールチップを表示
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("ServiceCode").ToolTipText = String.Format("最大桁数{0}桁を超えています。", "6")
                                'フォーカス設定済でない場合
                                If focusFlg = 0 Then
                                    '値の入っていたセル上にフォーカスを設定
                                    wuc.dgvKyuhu.CurrentCell = wuc.dgvKyuhu.Rows(iRowCt).Cells(1)
                                    wuc.dgvKyuhu.BeginEdit(True)
                                    'フォーカス設定済フラグを設定済にする
                                    focusFlg = -1
                                End If
                            Else
                                'Viewの「サービスコード」セルの背景色を標準色に戻す
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("ServiceCode").Style.BackColor = Color.Azure
                                ''値の入っていたセル上のツールチップを非表示にする
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("ServiceCode").ToolTipText = ""
                            End If
                            '単位数
                            If LenB(strUnitNum) > 5 Then
                                'Viewの「単位数」セルを背景色めマジェンダにする
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("UnitNum").Style.BackColor = Color.Magenta
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("UnitNum").Style.SelectionBackColor = Color.Magenta
                                '値の入っていたセル上にツールチップを表示
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("UnitNum").ToolTipText = String.Format("最大桁数{0}桁を超えています。", "4")
                                'フォーカス設定済でない場合
                                If focusFlg = 0 Then
                                    '値の入っていたセル上にフォーカスを設定
                                    wuc.dgvKyuhu.CurrentCell = wuc.dgvKyuhu.Rows(iRowCt).Cells(2)
                                    ' Only the first offending cell in the scan, row by row and
                                    ' then left to right, takes focus. Later faults are only
                                    ' coloured and given a tooltip, because focusFlg is already
                                    ' -1.
                                    wuc.dgvKyuhu.BeginEdit(True)
                                    'フォーカス設定済フラグを設定済にする
                                    focusFlg = -1
                                End If
                            Else
                                'Viewの「単位数」セルの背景色を標準色に戻す
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("UnitNum").Style.BackColor = Color.Azure
                                ''値の入っていたセル上のツールチップを非表示にする
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("UnitNum").ToolTipText = ""
                            End If
                            '回数
                            If LenB(strCount) > 2 Then
                                'Viewの「回数」セルを背景色めマジェンダにする
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("Count").Style.BackColor = Color.Magenta
                                ' A count of 100 or more has three characters, giving LenB 3, and
                                ' is flagged.
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("Count").Style.SelectionBackColor = Color.Magenta

                                '値の入っていたセル上にツールチップを表示
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("Count").ToolTipText = String.Format("最大桁数{0}桁を超えています。", "2")
                                'フォーカス設定済でない場合
                                If focusFlg = 0 Then
                                    '値の入っていたセル上にフォーカスを設定
                                    wuc.dgvKyuhu.CurrentCell = wuc.dgvKyuhu.Rows(iRowCt).Cells(3)
                                    wuc.dgvKyuhu.BeginEdit(True)
                                    'フォーカス設定済フラグを設定済にする
                                    focusFlg = -1
                                End If
                            Else
                                'Viewの「回数」セルの背景色を標準色に戻す
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("Count").Style.BackColor = Color.Azure
                                ''値の入っていたセル上のツールチップを非表示にする
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("Count").ToolTipText = ""
                            End If
                            'サービス単位数
                            If LenB(strServiceUnit) > 7 Then
                                'Viewの「サービス単位数」セルを背景色めマジェンダにする
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("ServiceUnit").Style.BackColor = Color.Magenta
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("ServiceUnit").Style.SelectionBackColor = Color.Magenta
                                '値の入っていたセル上にツールチップを表示
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("ServiceUnit").ToolTipText = String.Format("最大桁数{0}桁を超えています。", "6")
                                'フォーカス設定済でない場合
                                If focusFlg = 0 Then
                                    '値の入っていたセル上にフォーカスを設定
                                    wuc.dgvKyuhu.CurrentCell = wuc.dgvKyuhu.Rows(iRowCt).Cells(4)
                                    wuc.dgvKyuhu.BeginEdit(True)
                                    'フォーカス設定済フラグを設定済にする
                                    focusFlg = -1
                                End If
                            Else
                                'Viewの「サービス単位数」セルの背景色を標準色に戻す
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("ServiceUnit").Style.BackColor = Color.Azure
                                ''値の入っていたセル上のツールチップを非表示にする
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("ServiceUnit").ToolTipText = ""
                            End If
                            '公費回数
                            If LenB(strKohiCount) > 2 Then
                                'Viewの「公費回数」セルを背景色めマジェンダにする
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("KohiCount").Style.BackColor = Color.Magenta
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("KohiCount").Style.SelectionBackColor = Color.Magenta
                                '値の入っていたセル上にツールチップを表示
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("KohiCount").ToolTipText = String.Format("最大桁数{0}桁を超えています。", "2")
                                'フォーカス設定済でない場合
                                If focusFlg = 0 Then
                                    '値の入っていたセル上にフォーカスを設定
                                    wuc.dgvKyuhu.CurrentCell = wuc.dgvKyuhu.Rows(iRowCt).Cells(5)
                                    wuc.dgvKyuhu.BeginEdit(True)
                                    'フォーカス設定済フラグを設定済にする
                                    focusFlg = -1
                                End If
                            Else
                                'Viewの「公費回数」セルの背景色を標準色に戻す
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("KohiCount").Style.BackColor = Color.Azure
                                ''値の入っていたセル上のツールチップを非表示にする
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("KohiCount").ToolTipText = ""
                            End If
                            '公費単位数
                            If LenB(strKohiUnit) > 7 Then
                                'Viewの「公費単位数」セルを背景色めマジェンダにする
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("KohiUnit").Style.BackColor = Color.Magenta
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("KohiUnit").Style.SelectionBackColor = Color.Magenta
                                '値の入っていたセル上にツールチップを表示
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("KohiUnit").ToolTipText = String.Format("最大桁数{0}桁を超えています。", "6")
                                'フォーカス設定済でない場合
                                If focusFlg = 0 Then
                                    '値の入っていたセル上にフォーカスを設定
                                    wuc.dgvKyuhu.CurrentCell = wuc.dgvKyuhu.Rows(iRowCt).Cells(6)
                                    wuc.dgvKyuhu.BeginEdit(True)
                                    'フォーカス設定済フラグを設定済にする
                                    focusFlg = -1
                                End If
                            Else
                                'Viewの「公費単位数」セルの背景色を標準色に戻す
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("KohiUnit").Style.BackColor = Color.Azure
                                ''値の入っていたセル上のツールチップを非表示にする
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("KohiUnit").ToolTipText = ""
                            End If
                            '摘要
                            If LenB(strSummary) > 20 Then
                                'Viewの「摘要」セルを背景色めマジェンダにする
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("Summary").Style.BackColor = Color.Magenta
                                ' Summary allows 20 bytes, which is 10 full-width or 20 half-width
                                ' characters, as the tooltip states.
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("Summary").Style.SelectionBackColor = Color.Magenta
                                '値の入っていたセル上にツールチップを表示
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("Summary").ToolTipText = String.Format("制限文字数(全角{0}文字、半角{1}文字)を超えています。", "10", "20")
                                'フォーカス設定済でない場合
                                If focusFlg = 0 Then
                                    '値の入っていたセル上にフォーカスを設定
                                    wuc.dgvKyuhu.CurrentCell = wuc.dgvKyuhu.Rows(iRowCt).Cells(7)
                                    wuc.dgvKyuhu.BeginEdit(True)
                                    'フォーカス設定済フラグを設定済にする
                                    focusFlg = -1
                                End If
                            Else
                                'Viewの「摘要」セルの背景色を標準色に戻す
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("Summary").Style.BackColor = Color.Azure
                                ''値の入っていたセル上のツールチップを非表示にする
                                wuc.dgvKyuhu.Rows(iRowCt).Cells("Summary").ToolTipText = ""
                            End If
                        End If
                    Next
                End If

                ' Column names double as control names, so the control on the current page is
                ' looked up by the column's name. A column with no matching control leaves Nothing
                ' here, and the colour assignment then throws into the Catch.
                Dim tarCtlName As String = Me.checkMaxByteTable.Columns(i).ToString
                Dim objTarControl As Control = common.FindControl(TabControl1.TabPages(CurrentTabIndex), tarCtlName)

                ' Equals compares the stored object with the string "1", so only an exact "1"
                ' marks the control as over its limit; "0" or anything else goes to the reset
                ' branch.
                If checkMaxByteTable.Rows(0)(tarCtlName).Equals("1") Then

                    objTarControl.BackColor = Color.Magenta

                    ' These six fields hold free text, so their tooltip states the limit in
                    ' characters; every other field states it in digits.
                    If String.Equals(tarCtlName, "txtNameKana") OrElse
                        String.Equals(tarCtlName, "txtName") OrElse
                        String.Equals(tarCtlName, "txtJigyoName") OrElse
                        String.Equals(tarCtlName, "txtAddress") OrElse
                        String.Equals(tarCtlName, "txtMakeJigyoName") OrElse
                        String.Equals(tarCtlName, "txtServiceName") Then

                        ' The byte limit is halved and floored for the full-width count. For
                        ' example, txtJigyoName's "40" gives 20 full-width or 40 half-width
                        ' characters, and txtAddress's "128" gives 64 or 128.
                        wuc.TabToolTip.SetToolTip(objTarControl, String.Format("制限文字数(全角{0}文字、半角{1}文字)を超えています。", Math.Floor(YosikiHashByteList(tarCtlName) / 2), YosikiHashByteList(tarCtlName)))
                    Else
                        ' For digit fields the stored limit is shown unchanged, for example 8 for
                        ' txtHutanNum.
                        wuc.TabToolTip.SetToolTip(objTarControl, String.Format("最大桁数{0}桁を超えています。", YosikiHashByteList(tarCtlName)))
                    End If

                    ' btnOut_Click reads this "1" on each page to ask whether to fix the errors
                    ' before saving. It is set here when a text box exceeds its limit.
                    wuc.TabCkeck.Text = "1"

                    'フォーカス設定済でない場合
                    If focusFlg = 0 Then
                        'フォーカス設定
                        objTarControl.Focus()

                        'フォーカス設定済フラグを設定済にする
                        focusFlg = -1
                    End If
                Else
                    ' A control within its limit goes back to the Azure base colour and loses its
                    ' tooltip, so a corrected field drops its earlier marking on the next check.
                    objTarControl.BackColor = Color.Azure
                    wuc.TabToolTip.SetToolTip(objTarControl, "")

                End If
            Next

            ' focusFlg doubles as the result: it is -1 exactly when some box or cell took focus
            ' because it was over its limit.
            MaxByteCheck_Proc = focusFlg

        Catch ex As Exception
            MaxByteCheck_Proc = -1
        End Try

    End Function

    'サービス提供年月チェック処理
    Private Function DateDiffCheck_Proc(ByVal CurrentTabIndex As Integer) As Integer
        ' The result is -1 when the service year and month are not before the billing month, or
        ' when an exception occurs inside the Try; it is 0 otherwise.
        DateDiffCheck_Proc = 0

        ' This lookup and cast sit outside the Try, so an exception from the page index or the
        ' lookup reaches the caller instead of producing -1.
        Dim objParent As Control = common.FindControl(TabControl1.TabPages(CurrentTabIndex), "Tab")
        Dim wuc As Tab = objParent

        Try
            'フラグを初期化
            Dim ngFlg As Integer = 0

            ' txtYear and txtMonth are searched inside the user control rather than the whole
            ' page. Their texts are then joined with "/" to form the service year and month.
            Dim objYear As Control = common.FindControl(wuc, "txtYear")
            Dim objMonth As Control = common.FindControl(wuc, "txtMonth")

            'サービス年月
            Dim serviceNengetu As String = objYear.Text.ToString + "/" + objMonth.Text.ToString

            'サービス請求年月
            '請求始め年月
            Dim requestYear As String = common.RequestNengetu.Substring(0, 4) + "/" + common.RequestNengetu.Substring(4, 2)

            ' DateDiff counts whole months from the service month to the billing month. A service
            ' month one month before the billing month gives 1 and passes; the same month gives 0
            ' and a later month gives a negative number, and both are rejected. The billing value
            ' is split as four year digits and two month digits, so text shorter than six
            ' characters makes Substring throw, and the Catch returns -1.
            If DateDiff("m", serviceNengetu, requestYear) <= 0 Then
                ' Both boxes are marked because the fault lies in the pair, and the function then
                ' leaves at once with -1.
                objYear.BackColor = Color.Magenta
                wuc.TabToolTip.SetToolTip(objYear, "サービス提供年月は、請求年月より過去月を入力してください。")
                objMonth.BackColor = Color.Magenta
                wuc.TabToolTip.SetToolTip(objMonth, "サービス提供年月は、請求年月より過去月を入力してください。")
                ngFlg = -1
                DateDiffCheck_Proc = ngFlg
                Exit Function
            Else
                ' On success both boxes return to Azure and their tooltips are cleared, which
                ' undoes any marking from an earlier failed check.
                objYear.BackColor = Color.Azure
                wuc.TabToolTip.SetToolTip(objYear, "")
                objMonth.BackColor = Color.Azure
                wuc.TabToolTip.SetToolTip(objMonth, "")
            End If

            DateDiffCheck_Proc = ngFlg

        Catch ex As Exception
            DateDiffCheck_Proc = -1
        End Try

    End Function

    '書式用紙出力→請求書面作成
    '******************************************************************************
    '機能　：作成ボタンクリック時処理
    '包括　：なし
    '関数名：btnOut_Click
    '引数　：なし
    '戻り値：なし
    '機能説明：同一の事業所番号毎に、同じ利用者の請求分を集計後
    '          ファイルを出力
    '補足説明：なし
    '******************************************************************************
    Private Sub btnOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut.Click

        Dim newTab As New Tab

        '現在のタブの数を取得
        Dim tabCt As Integer = Me.TabControl1.TabCount

        ' The selected index is stored in the shared common.g_iCurrentTab before validation;
        ' Check_Common and the caption update further down both use it.
        common.g_iCurrentTab = Me.TabControl1.SelectedIndex

        Dim iRet As Integer

        ' The timestamped copy name is fixed at the moment of the click, with second precision,
        ' and is used only when the data file is copied after the CSV is written.
        Dim priFileName As String = "YosikiSeikyu\" + "YosikiData_" + Now.ToString("yyyyMMddHHmmss") + ".dat"

        Dim tmpJigyoNum As String = String.Empty
        Dim txtJigyoNum As Control

        ' Every tab must carry the same office number, exactly ten bytes after trimming. The first
        ' valid number becomes the reference and each later tab is compared with it. Any empty,
        ' wrong-length or differing number stops the whole output with one combined message.
        For i As Integer = 0 To tabCt - 1
            Dim objParent As Control = common.FindControl(TabControl1.TabPages(i), "txtJigyoNum")

            txtJigyoNum = objParent

            ' An empty box gives LenB 0 and falls into the Else branch, so a blank office number
            ' is rejected the same way as a short one.
            If common.LenB(txtJigyoNum.Text.ToString.Trim) = 10 Then
                If String.IsNullOrEmpty(tmpJigyoNum) Then
                    tmpJigyoNum = txtJigyoNum.Text.ToString.Trim
                ElseIf Not String.Equals(tmpJigyoNum, txtJigyoNum.Text.ToString.Trim) Then

                    MsgBox("「事業所番号」に次のいずれかの誤りがあります。" + vbCrLf + "正しく入力し直してください。" + vbCrLf + "・事業所番号が未入力である" + vbCrLf + "・事業所番号が10桁でない" + vbCrLf + "・すべての請求情報が同一事業所番号でない", MsgBoxStyle.Critical, "エラー")
                    Me.TabControl1.Refresh()
                    Exit Sub

                End If
            Else

                MsgBox("「事業所番号」に次のいずれかの誤りがあります。" + vbCrLf + "正しく入力し直してください。" + vbCrLf + "・事業所番号が未入力である" + vbCrLf + "・事業所番号が10桁でない" + vbCrLf + "・すべての請求情報が同一事業所番号でない", MsgBoxStyle.Critical, "エラー")
                Me.TabControl1.Refresh()
                Exit Sub

            End If

        Next

        'エラーチェック
        Call Check_Common(common.g_iCurrentTab)

        ' Check_Common runs only on the selected tab, but the marker is read on every tab, so
        ' markings left on other tabs by earlier checks also count here.
        Dim TabCkeck As Control
        For i As Integer = 0 To tabCt - 1
            Dim objParent As Control = common.FindControl(TabControl1.TabPages(i), "TabCkeck")

            TabCkeck = objParent

            If String.Equals(TabCkeck.Text.ToString, "1") Then
                ' Only the first page with an error triggers the question. Yes returns the user to
                ' editing. No leaves the loop and saves despite the errors, so later pages are not
                ' asked about.
                iRet = MsgBox("入力内容にエラーがあります。修正しますか？" + vbCrLf + "(「いいえ」を選択した場合、エラーを修正しなくても入力内容は保存されます。)", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "確認")
                If iRet = MsgBoxResult.Yes Then
                    Me.TabControl1.Refresh()
                    Exit Sub
                Else
                    Exit For
                End If
            End If
        Next

        'BackUpファイル作成処理
        iRet = common.FileBackUp(Path.Combine(common.DataSavePath, "YosikiData\YosikiData.dat"), Path.Combine(common.DataSavePath, "YosikiData\YosikiData_bak.dat"), common.dsYosiki)
        ' The backup of common.dsYosiki must succeed before anything else is written; on failure
        ' no CSV is produced.
        If iRet <> 0 Then
            MsgBox(String.Concat("画面情報ファイルの書込みに失敗しました。", "[", Path.Combine(common.DataSavePath, "YosikiData\YosikiData.dat"), "]"), MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        ' Before saving, the current page's caption becomes the texts of txtHihokenNum and txtName
        ' on two lines.
        Dim JigyoNum As Control = common.FindControl(TabControl1.TabPages(common.g_iCurrentTab), "txtHihokenNum")
        Dim JigyoName As Control = common.FindControl(TabControl1.TabPages(common.g_iCurrentTab), "txtName")
        TabControl1.TabPages(common.g_iCurrentTab).Text = JigyoNum.Text + vbCrLf + JigyoName.Text

        '保存先ファイルの選択
        Dim saveDialog As New SaveFileDialog()
        ' The dialog opens in common.g_FilePath with a fixed default file name and offers only
        ' .csv files.
        saveDialog.InitialDirectory = common.g_FilePath
        saveDialog.FileName = "DATA_713.CSV"
        saveDialog.Filter = "Csvファイル|*.csv"

        Dim sCsvFileName As String

        Dim dlgResult As Integer = saveDialog.ShowDialog()

        ' Cancelling disposes the dialog and returns without writing the CSV, while the backup
        ' written above stays in place.
        If dlgResult = DialogResult.OK Then
            'ファイル名を取得する
            sCsvFileName = saveDialog.FileName
            saveDialog.Dispose()
        Else
            saveDialog.Dispose()
            Me.TabControl1.Refresh()
            Exit Sub
        End If

        ' OutFileCreate must return 0. Any other value stops the method before the data file is
        ' copied and the tabs are reset, so the entered data stay on screen.
        iRet = OutFileCreate(sCsvFileName)
        If iRet <> 0 Then
            iRet = MsgBox(String.Concat("請求情報ファイルの作成に失敗しました。", "[", sCsvFileName, "]"), MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        'バックアップファイルのコピー
        iRet = common.FileCopy(Path.Combine(common.DataSavePath, "YosikiData\YosikiData.dat"),
                               Path.Combine(common.DataSavePath, "YosikiSeikyu\YosikiData.dat"),
                               Path.Combine(common.DataSavePath, priFileName))
        ' common.FileCopy receives the working data file and two paths under YosikiSeikyu, one of
        ' them the timestamped name built at the click. A non-zero result stops the method before
        ' the form is reset.
        If iRet <> 0 Then
            iRet = MsgBox(String.Concat("画面情報ファイルの書込みに失敗しました。", "[", Path.Combine(common.DataSavePath, "YosikiData\YosikiData.dat"), "]"), MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        ' bCheckFlg stays True while the pages are disposed and the fresh page is built, and it
        ' returns to False once the new page is initialised.
        Me.bCheckFlg = True

        ' Disposing a page removes it from TabPages, so index 0 always refers to the next
        ' remaining page, and the loop runs once for each page counted at the start.
        For i As Integer = 0 To tabCt - 1
            Me.TabControl1.TabPages(0).Dispose()
        Next

        ' The list of table names and the tables of the DataSet are both emptied so they stay in
        ' step. The new table is then added to both, at position 0 in the name list.
        common.dsYosiki.DtList.Clear()
        common.dsYosiki.DdataSet.Tables.Clear()

        Dim YosikiTable As DataTable
        YosikiTable = common.CreateYosikiDataTable()
        newTab = New Tab
        ' TabDataBinding receives the empty table, the new user control and NewFlg.
        Call TabDataBinding(YosikiTable, newTab, NewFlg)

        ' AcceptChanges marks whatever binding placed in the table as unchanged, so the new page
        ' starts with no pending edits.
        YosikiTable.AcceptChanges()

        ' The table name carries a timestamp to the millisecond, which keeps it apart from names
        ' made by earlier outputs.
        YosikiTable.TableName = "TableName" + Now.ToString("yyyyMMddHHmmssfff")
        common.dsYosiki.DtList.Insert(0, YosikiTable.TableName)
        common.dsYosiki.DdataSet.Tables.Add(YosikiTable)
        common.dsYosiki.SelectedTableIndex = 0

        '【追加】タブコントロールにタブを追加
        TabControl1.TabPages.Add(CInt(0))

        '【追加】追加したタブページにユーザーコントロールを貼り付ける
        TabControl1.TabPages(0).Controls.Add(newTab)

        ' The page added above gets its caption here.
        TabControl1.TabPages(0).Text = "作成中"

        ' The current tab index is reset to 0 to match the only page left.
        common.g_iCurrentTab = 0

        Call common.InitControl(newTab)

        Me.bCheckFlg = False

        ' Focus moves to btnKirikae and the form scrolls btnNew into view before the completion
        ' message appears.
        Me.btnKirikae.Focus()
        Me.ScrollControlIntoView(Me.btnNew)

        MsgBox("請求情報作成が完了しました。", MsgBoxStyle.Information, "注意")

        Me.TabControl1.Refresh()

    End Sub

End Class
