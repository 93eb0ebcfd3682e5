' Runs the tab workflow of a form in which each tab page holds a Tab control bound to one
' DataTable of the dsYosiki data set, and g_iCurrentTab tracks the page being edited. Leaving a
' tab and closing the form run Check_Common on that page; these paths and btnKirikae then save the
' data set through FileBackUp and cancel when the save reports failure. btnRead replaces
' common.dsYosiki from a saved file through the local LoadFromBinaryFile, which converts older
' era-based year fields. It then rebuilds every page while bCheckFlg suppresses the Selecting
' checks. TabControl1_DrawItem colors each header from a hidden error flag, and btnPrint writes a
' CSV and passes it with an XML layout to ReportPrint.
Imports System.IO

Partial Public Class NJA000G02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 印刷ボタンクリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Dim strTempError As String
        Dim iCharMaxNum As Integer
        iCharMaxNum = 50
        strTempError = New String(ControlChars.NullChar, iCharMaxNum)
        lngPrintMode = 1
        ' The layout path is resolved against the process's current working directory at click
        ' time, not the executable's folder, so anything that changes the working directory moves
        ' where it is looked for.
        sXmlFile = System.IO.Path.Combine(Environment.CurrentDirectory, "xml\YosikiList.xml")
        sCsvFile = System.IO.Path.Combine(common.DataSavePath, "YosikiData\YosikiList.csv")
        ' Removes the CSV from any earlier print before it is regenerated, so a leftover file
        ' cannot stand in for this run's data.
        If File.Exists(sCsvFile) Then
            File.Delete(sCsvFile)
        End If
        Dim lngRet As Integer

        lngRet = common.PrintFileCreate_Yousiki(sCsvFile)

        ' Only -1 counts as failure here; any other return value goes on to printing.
        If lngRet = -1 Then
            MsgBox(String.Format("帳票印刷情報ファイルの書込みに失敗しました。[{0}]", sCsvFile), MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        Try
            ' GetPrinter and ReportPrint share the iErrCode and strErrMessage fields, but neither
            ' value is checked afterwards, so only an exception leads to an error message.
            strPrintName = GetPrinter(iErrCode, strErrMessage)
            ReportPrint(sXmlFile, sCsvFile, lngPrintMode, strPrintName, iErrCode, strErrMessage)

            ' Repaints the tab headers, which are drawn in TabControl1_DrawItem.
            TabControl1.Refresh()

        Catch ex As Exception
            ' Err.Number is set by Visual Basic from the caught exception.
            MsgBox(String.Format("帳票印刷に失敗しました。" & vbCrLf & "エラーコード：{0}　エラー内容：{1}", Err.Number.ToString(), ex.Message), MsgBoxStyle.Critical, "エラー")

        End Try

    End Sub


    ''' <summary>
    ''' 前回請求情報表示ボタンクリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click


        ' A fresh Tab replaces this one for every table in the rebuild loop.
        Dim wk_Tabpage As New Tab
        Dim wk_result As Integer
        Dim wk_count As Integer
        Dim intSelectTab As Integer
        Dim TempdsYosiki As Tdataset
        Dim i As Integer
        Dim View_encFile As String                                  '前回請求情報読込み

        ' The page count is taken before any page is removed, so the removal loop below runs once
        ' per original page.
        wk_count = Me.TabControl1.TabCount
        ' Built by plain concatenation, so DataSavePath must end with a path separator for this to
        ' point inside its YosikiSeikyu folder.
        View_encFile = common.DataSavePath & "YosikiSeikyu\YosikiData.dat"


        Try
            ' wk_result holds the dialog answer here and is reused for the load result below.
            wk_result = MsgBox("入力の情報を廃棄し、前回請求情報を表示します。" & vbCrLf & "よろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "確認")

            If wk_result = MsgBoxResult.Yes Then

                '前回内容チェック
                If System.IO.File.Exists(View_encFile) Then
                    '画面情報読込み
                    TempdsYosiki = New Tdataset
                    ' Calls this form's LoadFromBinaryFile, which also converts old-layout year
                    ' columns before the data is used.
                    wk_result = LoadFromBinaryFile(View_encFile, TempdsYosiki)

                    ' The tab that was selected when the data was saved; it is reselected after
                    ' the rebuild.
                    intSelectTab = TempdsYosiki.SelectedTableIndex


                    ' Any nonzero result aborts before common.dsYosiki is replaced, so the current
                    ' input stays in place.
                    If wk_result <> 0 Then
                        MsgBox(String.Format("画面情報ファイルの読込みに失敗しました。[{0}]", View_encFile), MsgBoxStyle.Critical, "エラー")
                        Exit Sub
                    Else
                        common.dsYosiki = TempdsYosiki
                        ' While this is True, TabControl1_Selecting returns at once, so removing,
                        ' inserting and selecting pages below triggers no validation prompts or
                        ' saves.
                        bCheckFlg = True
                        '前回情報読込
                        'タブページ数分削除

                        For i = 0 To wk_count - 1
                            ' Disposing a page removes it from the control and the rest shift
                            ' down, so index 0 is always the next page; with 3 pages the loop
                            ' disposes index 0 three times and leaves none.
                            TabControl1.TabPages(0).Dispose()
                        Next

                        Dim ii As Integer
                        ' One page is built per table, in the order given by DtList, which names
                        ' the table for each position ii.
                        For ii = 0 To dsYosiki.DdataSet.Tables.Count - 1

                            'クラス作成
                            wk_Tabpage = New Tab

                            'タブページに情報追加
                            TabDataBinding(dsYosiki.DdataSet.Tables.Item(dsYosiki.DtList.Item(ii)), wk_Tabpage, NotNewFlg)

                            'タブページ追加
                            TabControl1.TabPages.Insert(ii, "")
                            ' All pages were removed above, so the page just inserted at ii is the
                            ' last one and its index matches the table's position in DtList.
                            TabControl1.TabPages.Item(ii).Controls.Add(wk_Tabpage)

                            'コントロール再設定()
                            LoadFromTabInit(dsYosiki.DdataSet.Tables.Item(dsYosiki.DtList.Item(ii)), wk_Tabpage)
                            ' The caption is read after LoadFromTabInit so it reflects what that
                            ' call left in the boxes; CR LF puts the txtHihokenNum text on the
                            ' first line of the header and the txtName text on the second.
                            TabControl1.TabPages.Item(ii).Text = wk_Tabpage.txtHihokenNum.Text & Chr(13) & Chr(10) & wk_Tabpage.txtName.Text

                            ' The result is ignored, so tabs with errors are still loaded.
                            Check_Common(ii)                        '予報情報のエラーチェック処理として巡回させる

                        Next

                        '画面情報読込
                        TabControl1.SelectedTab = TabControl1.TabPages(intSelectTab)
                        ' The data set, the selected page and g_iCurrentTab are set to the same
                        ' index because the next tab switch validates and saves the page that
                        ' g_iCurrentTab names.
                        dsYosiki.SelectedTableIndex = intSelectTab
                        g_iCurrentTab = intSelectTab

                        ' Re-enables the checks in TabControl1_Selecting.
                        bCheckFlg = False
                    End If
                Else
                    MsgBox("前回請求情報がありません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "警告")
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            ' TabControl1_Selecting skips its checks while btnRead has focus.
            Me.btnRead.Focus()
            MsgBox("前回請求情報の表示が完了しました。", MsgBoxStyle.Information, "注意")


        Catch ex As Exception
            MsgBox(String.Format("前回請求情報表示に失敗しました。" & vbCrLf & "エラーコード：{0}　エラー内容：{1}", Err.Number.ToString(), ex.Message), MsgBoxStyle.Critical, "エラー")
        End Try
    End Sub

    ''' <summary>
    ''' 切替ボタンクリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnKirikae_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKirikae.Click
        Dim iRecordNum As Integer       '処理対象件数
        Dim objTmpChildControl01 As System.Windows.Forms.Control
        Dim objTmpChildControl02 As System.Windows.Forms.Control

        ' Saves the data set before switching forms; only -1 stops here, while the tab-change and
        ' closing paths stop on any nonzero result.
        iRecordNum = FileBackUp(System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData.dat"),
                                System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData_bak.dat"),
                                dsYosiki)

        If iRecordNum = -1 Then
            MsgBox(String.Format("画面情報ファイルの書込みに失敗しました。[{0}]", System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData.dat")), MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        g_iCurrentTab = TabControl1.SelectedIndex

        ' Here 01 is txtName and 02 is txtHihokenNum, the reverse of TabControl1_Selecting; the
        ' caption still comes out number first and name second.
        objTmpChildControl01 = FindControl(TabControl1.TabPages(g_iCurrentTab), "txtName")
        objTmpChildControl02 = FindControl(TabControl1.TabPages(g_iCurrentTab), "txtHihokenNum")

        TabControl1.TabPages(g_iCurrentTab).Text = objTmpChildControl02.Text & Chr(13) & Chr(10) & objTmpChildControl01.Text

        ' Reached only after the save and the caption update.
        NJA000G01.DefInstance.FrmDoct_Show()

    End Sub

    ''' <summary>
    ''' タブコントロールの選択時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TabControl1_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl1.Selecting
        Dim iRecordNum As Integer       '処理対象件数

        Dim objTmpChildControl01 As System.Windows.Forms.Control
        Dim objTmpChildControl02 As System.Windows.Forms.Control

        ' Tab changes made while any of these four buttons has focus go through with no check and
        ' no save.
        If btnNew.Focused = True OrElse btnOut.Focused = True OrElse btnPrint.Focused = True OrElse btnRead.Focused = True Then
            Exit Sub
        End If

        'ボタン押下後のチェック処理からのコールの為、ここの処理は除外
        If bCheckFlg = True Then
            ' Set by btnRead while it rebuilds the pages.
            Exit Sub
        End If


        '---------------------------------------------------------------------------------------------
        '★キー情報チェック処理
        '---------------------------------------------------------------------------------------------

        iRecordNum = Check_Common(g_iCurrentTab)

        ' Check_Common ran on g_iCurrentTab, the page being left; a nonzero result means it has
        ' errors.
        If iRecordNum <> 0 Then
            ' iRecordNum now holds the dialog answer. Yes cancels the switch, so the user stays on
            ' the page with errors; No continues and saves anyway.
            iRecordNum = MsgBox("入力内容にエラーがあります。修正しますか？" & vbCrLf & "(「いいえ」を選択した場合、エラーを修正しなくても入力内容は保存されます。)", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "確認")

            If iRecordNum = vbYes Then
                Me.ScrollControlIntoView(btnNew)
                TabControl1.Refresh()
                ' Cancelling keeps the old page selected and skips the save below.
                e.Cancel = True
                Exit Sub
            End If
        End If

        ' Every switch that gets this far saves the whole data set first.
        iRecordNum = FileBackUp(System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData.dat"),
                                System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData_bak.dat"),
                                dsYosiki)

        '---------------------------------------------------------------------------------------------
        '★ファイル書き込み処理
        '---------------------------------------------------------------------------------------------

        If Not iRecordNum = 0 Then
            ' A nonzero save result cancels the switch, so the user stays on the current page
            ' rather than leave it unsaved.
            TabControl1.Refresh()
            e.Cancel = True
            MsgBox(String.Format("画面情報ファイルの書込みに失敗しました。[{0}]", System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData.dat")), MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If
        '---------------------------------------------------------------------------------------------
        '★現在のタブの受給者名・被保険者番号を退避
        '---------------------------------------------------------------------------------------------

        objTmpChildControl01 = FindControl(TabControl1.TabPages(g_iCurrentTab), "txtHihokenNum")
        objTmpChildControl02 = FindControl(TabControl1.TabPages(g_iCurrentTab), "txtName")

        ' Refreshes the header of the page being left from its current text boxes.
        TabControl1.TabPages(g_iCurrentTab).Text = objTmpChildControl01.Text & Chr(13) & Chr(10) & objTmpChildControl02.Text
        '---------------------------------------------------------------------------------------------
        '★画面情報書込
        '---------------------------------------------------------------------------------------------
        g_iCurrentTab = TabControl1.SelectedIndex
        ' g_iCurrentTab was just set from SelectedIndex, which during Selecting already reports
        ' the page being switched to, so the next switch validates that page.
        ScrollControlIntoView(btnNew)
        TabControl1.Refresh()
    End Sub

    ''' <summary>
    ''' タブコントロールのページに情報を描画する処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TabControl1_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem


        ' Any exception while drawing leaves that header undrawn and shows no message.
        Try

            Dim Tg As Graphics = e.Graphics
            ' e.Index is the header being drawn, which need not be the selected page.
            Dim Tx As TabPage = Me.TabControl1.TabPages.Item(e.Index)
            Dim Tb As Brush = Nothing
            ' A regular-style copy of the control's font, created for each header and disposed at
            ' the end.
            Dim Fo As Font = New Font(Me.TabControl1.Font.Name, Me.TabControl1.Font.Size, FontStyle.Regular)
            Dim sf As StringFormat = New StringFormat()
            Dim ST As String = Tx.Text
            Dim objTmpChildControl As System.Windows.Forms.Control


            ' Centering both ways keeps the two-line caption, split by its CR LF, in the middle of
            ' the header.
            sf.LineAlignment = StringAlignment.Center
            sf.Alignment = StringAlignment.Center

            ' The hidden TabCkeck control on each page carries the error flag as text; "1" gives a
            ' magenta header and any other value a plain one.
            objTmpChildControl = FindControl(Tx, "TabCkeck")                'エラーフラグテキストボックスインスタンスを取得

            '-----    必須チェックNGのページ色付け処理を行います  ----------
            If objTmpChildControl.Text = "1" Then                           'エラーフラグが1の場合（必須チェックNGの場合）
                Tb = New SolidBrush(Color.Magenta)                          'タブ背景部分をピンク色にする（タブページの文字背景色）
                Tg.FillRectangle(Tb, e.Bounds)                              '背景色を描画
                Tb.Dispose()

                Tb = New SolidBrush(Color.Black)                            'タブ文字を黒色に設定
                Tg.DrawString(ST, Fo, Tb, e.Bounds, sf)                     '文字色再設定（背景色に隠れてしまうので再度処理）

            Else                                                            'エラーフラグが0の場合（必須チェックOKの場合）
                ' A transparent brush paints nothing visible, so pages without errors keep the
                ' header background that is already there.
                Tb = New SolidBrush(Color.Transparent)
                Tg.FillRectangle(Tb, e.Bounds)                              'タブ背景を透過
                Tb.Dispose()

                Tb = New SolidBrush(Color.Black)                            'タブ文字を黒色に設定
                Tg.DrawString(ST, Fo, Tb, e.Bounds, sf)                     '文字色再設定（背景色に隠れてしまうので再度処理）

            End If
            ' Disposes the text brush; each fill brush was disposed right after its use.
            Tb.Dispose()
            Fo.Dispose()
            sf.Dispose()


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' タブコントロールページ選択時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        Dim currentIndex As Integer

        currentIndex = TabControl1.SelectedIndex

        ' SelectedIndex is -1 when no page is selected, for example after btnRead has disposed
        ' every page; 0 is stored then, so this handler never stores a negative index.
        If currentIndex >= 0 Then
            dsYosiki.SelectedTableIndex = Me.TabControl1.SelectedIndex
        Else
            dsYosiki.SelectedTableIndex = 0
        End If

    End Sub

#Region " フォーム終了処理"
    ''' <summary>
    ''' フォーム終了時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub NJA000G02_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim bytRet As Integer
        Dim iRecordNum As Integer

        '★Yes→画面情報を更新する処理を行う／No→処理を行わない
        g_iCurrentTab = TabControl1.SelectedIndex

        ' Validates the page on screen; bytRet is later reused for the dialog answer.
        bytRet = Check_Common(g_iCurrentTab)

        If bytRet <> 0 Then
            ' Yes closes despite the errors but still saves first; No keeps the form open.
            bytRet = MsgBox("入力内容にエラーがあります。このまま終了しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "確認")

            If bytRet = vbYes Then

                iRecordNum = FileBackUp(System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData.dat"),
                                        System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData_bak.dat"),
                                        dsYosiki)

                ' A failed save cancels the close, so nothing typed is lost.
                If iRecordNum <> 0 Then
                    e.Cancel = True
                    MsgBox(String.Format("画面情報ファイルの書込みに失敗しました。[{0}]", System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData.dat")), MsgBoxStyle.Critical, "エラー")
                    TabControl1.Refresh()
                    Exit Sub
                Else
                    ' Runs only after a successful save.
                    Call IntialFileSyori("1")
                    ' Ends the whole process at once with exit code 0, so this handler never
                    ' returns and the normal close sequence does not go on.
                    System.Environment.Exit(0)
                End If
            Else
                e.Cancel = True
                TabControl1.Refresh()
            End If
        Else
            ' Without errors the user still has to confirm; the save-and-exit steps below mirror
            ' the branch above step for step.
            bytRet = MsgBox("処理を終了します。よろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "確認")

            If bytRet = vbYes Then
                iRecordNum = FileBackUp(System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData.dat"),
                                        System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData_bak.dat"),
                                        dsYosiki)

                If iRecordNum <> 0 Then
                    e.Cancel = True
                    MsgBox(String.Format("画面情報ファイルの書込みに失敗しました。[{0}]", System.IO.Path.Combine(DataSavePath, "YosikiData\YosikiData.dat")), MsgBoxStyle.Critical, "エラー")
                    TabControl1.Refresh()
                    Exit Sub
                Else
                    Call IntialFileSyori("1")
                    System.Environment.Exit(0)
                End If
            Else
                e.Cancel = True
                TabControl1.Refresh()
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' TR028　生年月日の和暦表示用検証処理
    ''' </summary>
    ''' <param name="fileName"></param>
    ''' <param name="tempDstaSet"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function LoadFromBinaryFile(ByVal fileName As String, ByRef tempDstaSet As Tdataset) As Integer



        Dim intRet As Integer
        ' The load result is returned unchanged at the end, and the conversion below runs whatever
        ' that result is.
        intRet = common.LoadFromBinaryFile(fileName, tempDstaSet)

        For Each dt As DataTable In tempDstaSet.DdataSet.Tables

            '必要な項目があるか確認 (生年月日(元号)(明治))を判断基準としています。
            '元号項目が有る場合→旧画面レイアウトの為、正規化が必要
            Dim chkFld As Boolean
            ' A table that has this Meiji-era checkbox column is in the older layout, whose year
            ' fields may hold era years.
            chkFld = dt.Columns.Contains("生年月日(元号)(明治)")

            If chkFld = True Then

                ' Five names, indexes 0 to 4.
                Dim dateFlds(4) As String
                dateFlds(0) = "サービス提供年月(年)"
                dateFlds(1) = "認定有効期間(From)(年)"
                dateFlds(2) = "認定有効期間(To)(年)"
                dateFlds(3) = "開始年月日(年)"
                dateFlds(4) = "中止年月日(年)"

                Dim tmpDateValue As Integer
                tmpDateValue = 0

                Dim intWk As Integer

                Dim tmpUpdate As String
                tmpUpdate = ""

                Dim dateValue As String

                intWk = 0

                For intWk = 0 To 4

                    '西暦or和暦取得
                    tmpUpdate = dt.Rows(0).Item(dateFlds(intWk)).ToString()
                    ' Only row 0 is converted, so each table is expected to hold its record in its
                    ' first row; a table with no rows makes Rows(0) throw.
                    tmpDateValue = Len(tmpUpdate)

                    '和暦から西暦への置き換えを行います (1988年基準）
                    'データが無い場合には置き換えを行わない
                    If tmpDateValue > 0 AndAlso tmpDateValue <> 4 Then
                        ' Empty values and four-character values, which are already western years,
                        ' are left alone. Any other length is taken as a Heisei year, so "29"
                        ' becomes 2017 and "1" becomes 1989. A non-numeric value makes CDbl throw.
                        dt.Rows(0).Item(dateFlds(intWk)) = CDbl(tmpUpdate) + 1988
                    End If

                Next

                '和暦から西暦への置き替え＊2017年11月より(生年月日)に関しては西暦に統一
                dateValue = dt.Rows(0).Item("生年月日(年)").ToString()
                tmpUpdate = dateValue
                '西暦or和暦取得
                tmpDateValue = tmpUpdate.Length

                If tmpDateValue > 0 AndAlso tmpDateValue <> 4 Then

                    ' Meiji 1 is 1868, Taisho 1 is 1912 and Showa 1 is 1926, hence the offsets;
                    ' Showa "50" becomes 1975. If no era flag is "True", the year is written back
                    ' unchanged.
                    If "True".Equals(dt.Rows(0).Item("生年月日(元号)(明治)").ToString()) Then
                        tmpUpdate = CDbl(tmpUpdate) + 1867
                    ElseIf "True".Equals(dt.Rows(0).Item("生年月日(元号)(大正)").ToString()) Then
                        tmpUpdate = CDbl(tmpUpdate) + 1911
                    ElseIf "True".Equals(dt.Rows(0).Item("生年月日(元号)(昭和)").ToString()) Then
                        tmpUpdate = CDbl(tmpUpdate) + 1925
                    End If

                    dt.Rows(0).Item("生年月日(年)") = tmpUpdate

                    ' The three era columns are dropped only inside this branch, so a table whose
                    ' birth year is empty or four characters long keeps them.
                    dt.Columns.Remove("生年月日(元号)(明治)")
                    dt.Columns.Remove("生年月日(元号)(大正)")
                    dt.Columns.Remove("生年月日(元号)(昭和)")
                End If
            End If
        Next
        Return intRet

    End Function

End Class
