' Builds a comma-separated claim file from the tables in dsYosiki.DdataSet and writes it to disk
' in Shift_JIS. Only the first row of each table is read. A first pass over the tables totals
' amounts into hedR2, keyed by service month, and into hedR3, keyed by a two-character prefix of
' the 公費負担者番号 plus service month. Those totals become header lines. A second pass emits, per
' table, one "01" record, up to twenty "02" line records and one "10" summary record. A control
' record goes before all of these and a "3" count record after them, and the running counter
' lngcolCount1 numbers every record in between.
Partial Public Class NJA000G02
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Returns 0 once the file is written and -1 if anything inside throws, so callers must check
    ''' the result rather than expect an exception. The file at FilePath is replaced, not appended
    ''' to. Both passes depend on the same column names being present in every table: a missing
    ''' column, an empty table or a non-numeric amount all end in -1.
    ''' </summary>
    Public Function OutFileCreate(ByVal FilePath As String) As Integer
        ' This outer Try turns every failure into the -1 return, including conversion errors from
        ' Convert and CDbl, missing columns, and an error opening the file.
        Try
            '明細行
            Dim StringLine8, StringLine, OutStrDtl, OutStrDtl2 As System.Text.StringBuilder
            'コントロールレコード
            Dim OutStrCtl, SW_OutStr As System.Text.StringBuilder
            '封筒レコード
            Dim StringLine9 As System.Text.StringBuilder
            ' Shared loop index for both passes over the tables. The table actually read is chosen
            ' through intGaitoRec, not by this index directly.
            Dim lngDtlCount As Integer 'データセットテーブルカウント
            ' Filled from hedR2 and hedR3 when the header lines are written out, after both totals
            ' lists are complete.
            Dim CSVREC1, CSVREC2 As CSV7111
            'ヘッダーレコード
            Dim hedR2 As New System.Collections.ArrayList
            'ヘッダーレコード
            Dim hedR3 As New System.Collections.ArrayList
            ' lngcolCount1 is the single record number shared by headers, "01", "02" and "10"
            ' records; lngcolCount3 walks the twenty numbered line-item column groups of a table.
            Dim lngcolCount1, lngcolCount3 As Integer
            ' Count written in the closing "3" record; it is one more than the last record number.
            Dim lngRecCountGB As Integer
            ' Number of records between the control record and the closing record, passed to
            ' CSVContolReCord.
            Dim lngRecCountGB2 As Integer
            Dim Writer As System.IO.StreamWriter
            Dim strKohinum As String
            Dim Count_Col As Integer
            ' Table index after reversal, so the last table in the set is processed first.
            Dim intGaitoRec As Integer
            ' Working copies used while searching and updating the totals lists; a new CSV7111 is
            ' built for every update instead of changing an entry in place.
            Dim CSVREC1_1, CSVREC2_2 As CSV7111
            Dim CsvHead3 As CSV7111
            Dim strWarekiCheck As String '和暦チェックテキスト
            ' Set only when the probe column exists; it turns on the short-year to four-digit-year
            ' conversions further down.
            Dim BlnOutputChk As Boolean '和暦取得OKフラグ
            Dim strService As String
            Dim strHoken, strKoukin As String
            Dim intTotalCost_ As Integer
            Dim strServUnit, strServPrice, strHokenskgak, strTotalCost, strRiyouFutan As String
            Dim strKohiFutan As String
            Dim strUnderEval As String
            Dim strStaymonth As String
            Dim strKohiMark As String

            lngcolCount1 = 1

            '変数初期化
            StringLine8 = New Text.StringBuilder
            StringLine = New Text.StringBuilder
            StringLine9 = New Text.StringBuilder
            OutStrCtl = New Text.StringBuilder
            OutStrDtl = New Text.StringBuilder
            OutStrDtl2 = New Text.StringBuilder
            SW_OutStr = New Text.StringBuilder

            'データセットテーブルループ
            If dsYosiki.DdataSet.Tables.Count > 0 Then
                ' First pass: gathers totals only and writes nothing yet, because the header lines
                ' must come out ahead of all receipt records.
                For lngDtlCount = 0 To dsYosiki.DdataSet.Tables.Count - 1

                    '作成データを一旦逆転
                    intGaitoRec = dsYosiki.DdataSet.Tables.Count - 1 - lngDtlCount

                    ' Only Rows(0) is used from here on. A table with no rows makes Rows(0) throw,
                    ' which ends the whole method with -1.
                    Dim dttable As DataTable = dsYosiki.DdataSet.Tables(intGaitoRec)

                    'タイトル行識別文字列
                    strWarekiCheck = ""
                    BlnOutputChk = False
                    strStaymonth = ""

                    ' Probes whether the column exists. Reading a missing column throws, the empty
                    ' Catch swallows it, and BlnOutputChk stays False, so all years are then used
                    ' exactly as stored.
                    Try
                        strWarekiCheck = dttable.Rows(0)("生年月日(元号)(明治)").ToString
                        BlnOutputChk = True
                    Catch ex As Exception

                    End Try

                    '被保険者番号
                    strKohinum = dttable.Rows(0)("被保険者番号").ToString

                    '1レコード目項目チェック・レセプト印字項目設定

                    '給付単位数
                    strServUnit = dttable.Rows(0)("⑦給付単位数").ToString.Replace(",", "")
                    ' Commas are removed before the value reaches Convert.ToInt32, and an empty
                    ' cell becomes "0" so the conversion does not throw. Example: "1,234" becomes
                    ' "1234".
                    If String.IsNullOrEmpty(strServUnit) = True Then
                        strServUnit = "0"
                    End If

                    '単位単価
                    strServPrice = dttable.Rows(0)("⑨単位数単価").ToString
                    If String.IsNullOrEmpty(strServPrice) = True Then
                        strServPrice = "0"
                    End If

                    Dim pTotalCost As Double

                    ' Cost is units times unit price, rounded down. Example: 1234 units at "10.84"
                    ' gives 13376.56, which floors to 13376.
                    pTotalCost = Math.Floor(Convert.ToInt32(strServUnit) * Convert.ToDouble(strServPrice))
                    intTotalCost_ = CInt(pTotalCost)

                    '保険分請求額（単位の請求額）計
                    strHokenskgak = dttable.Rows(0)("⑩保険請求額").ToString.Replace(",", "")
                    If String.IsNullOrEmpty(strHokenskgak) = True Then
                        strHokenskgak = "0"
                    End If
                    '公費分請求額（単位の請求額）計
                    strTotalCost = dttable.Rows(0)("⑫公費請求額").ToString.Replace(",", "")
                    If String.IsNullOrEmpty(strTotalCost) = True Then
                        strTotalCost = "0"
                    End If

                    '利用者負担額(保険)
                    strRiyouFutan = dttable.Rows(0)("⑪利用者負担額").ToString.Replace(",", "")
                    If String.IsNullOrEmpty(strRiyouFutan) = True Then
                        strRiyouFutan = "0"
                    End If
                    '公費分本人負担額
                    strKohiFutan = dttable.Rows(0)("⑬公費分本人負担").ToString.Replace(",", "")
                    If String.IsNullOrEmpty(strKohiFutan) = True Then
                        strKohiFutan = "0"
                    End If

                    ' Rebuilt for every table and used as the grouping key for both totals lists.
                    strUnderEval = String.Empty

                    '西暦変換
                    strStaymonth = dttable.Rows(0)("サービス提供年月(年)").ToString
                    ' A year is converted only when the probe column was found and the year is
                    ' non-empty and not already four characters long.
                    If BlnOutputChk = True Then

                        If strStaymonth.Length > 0 Then
                            If strStaymonth.Length <> 4 Then
                                ' Adds 1988 to a short year. Example: "5" becomes 1993, while
                                ' "2019" is left alone. A non-numeric short year makes CDbl throw,
                                ' and the method returns -1.
                                strStaymonth = CDbl(strStaymonth) + 1988
                            End If
                        End If

                    End If
                    ' Forms the text "YYYY年M月". When SeirekiYYYYMM returns anything other than 0
                    ' the text is blanked, and all such tables then share the empty key in the
                    ' totals.
                    strUnderEval = strStaymonth & "年" & dttable.Rows(0)("サービス提供年月(月)").ToString & "月"
                    If SeirekiYYYYMM(strUnderEval) <> 0 Then
                        strUnderEval = ""
                    End If

                    '事業所番号
                    strKoukin = dsYosiki.DdataSet.Tables(0).Rows(0)("事業所番号").ToString
                    strHoken = String.Empty

                    ' Only the first character of the 被保険者番号 matters. An empty number gives an
                    ' empty prefix.
                    If strKohinum.Length > 0 Then
                        strHoken = strKohinum.Substring(0, 1)
                    Else
                        strHoken = ""
                    End If

                    ' Tables whose 被保険者番号 starts with "H" are left out of the insurance totals.
                    ' Any other first character, or an empty number, is counted.
                    If Not strHoken.Equals("H") Then            '保険請求
                        '初期化
                        CSVREC1_1 = New CSV7111
                        '集計
                        If hedR2.Count > 0 Then
                            ' Linear search of the existing totals for one with the same service
                            ' month.
                            For Count_Col = 0 To hedR2.Count - 1
                                CSVREC1_1 = hedR2(Count_Col)
                                If CSVREC1_1.strSerYm.Equals(strUnderEval) Then
                                    '集計処理
                                    Dim strHeader2 As New CSV7111
                                    ' Keeps a stored office number and falls back to strKoukin
                                    ' only when the entry holds none.
                                    If String.IsNullOrEmpty(CSVREC1_1.strJigyoNum) = True Then
                                        strHeader2.strJigyoNum = strKoukin
                                        '保持項目がない場合事業所番号の保持にデータセットのものを設定する？
                                    Else
                                        strHeader2.strJigyoNum = CSVREC1_1.strJigyoNum
                                    End If
                                    strHeader2.strSerYm = CSVREC1_1.strSerYm
                                    ' Record count grows by one per table; each sum adds this
                                    ' table's value to the stored one.
                                    strHeader2.intRecNum = CSVREC1_1.intRecNum + 1
                                    strHeader2.intTaniSum = CSVREC1_1.intTaniSum + Convert.ToInt32(strServUnit)       '単位数集計
                                    strHeader2.intHiyouSum = CSVREC1_1.intHiyouSum + intTotalCost_ '費用額集計
                                    strHeader2.intHokenSum = CSVREC1_1.intHokenSum + Convert.ToInt64(strHokenskgak)       '保険請求額集計
                                    strHeader2.intKohiSum = CSVREC1_1.intKohiSum + Convert.ToInt64(strTotalCost) '総額合計集計
                                    ' The user total adds both the insurance-side and the
                                    ' public-side burden. Example: 500 plus 200 adds 700.
                                    strHeader2.intRiyosyaSum = CSVREC1_1.intRiyosyaSum + Convert.ToInt64(strRiyouFutan) + Convert.ToInt64(strKohiFutan)  '利用者負担額(保険分）
                                    ' Removing the old entry and appending the new one moves it to
                                    ' the end of the list. Example: [A, B] updated at A becomes
                                    ' [B, A'], so header lines come out in order of last update.
                                    ' Exit For is required because the list has just changed under
                                    ' the loop.
                                    hedR2.RemoveAt(Count_Col)
                                    hedR2.Add(strHeader2)
                                    Exit For  '集計処理

                                Else
                                    '同一キーマッチングでない場合
                                    If Count_Col = hedR2.Count - 1 Then
                                        '新規作成
                                        Dim strHeader2 As New CSV7111
                                        strHeader2.strJigyoNum = strKoukin
                                        strHeader2.strSerYm = strUnderEval        'サービス年月
                                        strHeader2.intRecNum = 1     'レコード件数
                                        strHeader2.intTaniSum = Convert.ToInt32(strServUnit)       '単位数集計
                                        strHeader2.intHiyouSum = intTotalCost_ '費用額集計
                                        strHeader2.intHokenSum = Convert.ToInt64(strHokenskgak)       '保険請求額集計
                                        strHeader2.intKohiSum = Convert.ToInt64(strTotalCost) '総額合計集計
                                        strHeader2.intRiyosyaSum = Convert.ToInt64(strRiyouFutan) + Convert.ToInt32(strKohiFutan) '利用者負担額(保険分）
                                        hedR2.Add(strHeader2)
                                    End If
                                End If
                            Next
                        Else
                            '初データ
                            CSVREC1_1.strJigyoNum = strKoukin

                            CSVREC1_1.strSerYm = strUnderEval        'サービス年月
                            CSVREC1_1.intRecNum = 1     'レコード件数
                            CSVREC1_1.intTaniSum = Convert.ToInt32(strServUnit)       '単位数集計
                            CSVREC1_1.intHiyouSum = intTotalCost_ '費用額集計
                            CSVREC1_1.intHokenSum = Convert.ToInt64(strHokenskgak)       '保険請求額集計
                            CSVREC1_1.intKohiSum = Convert.ToInt64(strTotalCost) '総額合計集計
                            CSVREC1_1.intRiyosyaSum = Convert.ToInt64(strRiyouFutan) + Convert.ToInt32(strKohiFutan) '利用者負担額
                            hedR2.Add(CSVREC1_1)
                        End If
                    End If

                    '公費負担者番号
                    strKohinum = dttable.Rows(0)("公費負担者番号").ToString
                    strKohiMark = String.Empty

                    ' The grouping key is the first two characters. Example: a number beginning
                    ' "12" groups under "12". Numbers shorter than two characters give no key.
                    If strKohinum.Length >= 2 Then
                        strKohiMark = strKohinum.Substring(0, 2)
                    Else
                        strKohiMark = ""
                    End If

                    ' Only tables with a two-character key are added to the public totals; all
                    ' others are skipped in this list.
                    If Not String.IsNullOrEmpty(strKohiMark) Then             '公費請求
                        '初期化
                        CSVREC2_2 = New CSV7111
                        '集計
                        If hedR3.Count > 0 Then
                            ' Same search, replace and append pattern as the insurance list, with
                            ' the key now made of both the two-character prefix and the service
                            ' month.
                            For Count_Col = 0 To hedR3.Count - 1
                                CSVREC2_2 = hedR3(Count_Col)
                                ' Both parts must match. The same prefix in a different month
                                ' starts its own entry.
                                If CSVREC2_2.KohiNum.Equals(strKohiMark) AndAlso CSVREC2_2.strSerYm.Equals(strUnderEval) Then

                                    '集計処理
                                    Dim strHeader3 As New CSV7111
                                    If String.IsNullOrEmpty(CSVREC2_2.strJigyoNum) = True Then
                                        strHeader3.strJigyoNum = strKoukin
                                    Else
                                        strHeader3.strJigyoNum = CSVREC2_2.strJigyoNum
                                    End If
                                    strHeader3.KohiNum = CSVREC2_2.KohiNum
                                    strHeader3.strSerYm = CSVREC2_2.strSerYm
                                    ' Public entries keep units, cost and public amount only.
                                    ' Insurance amount and user burden are left unset and are
                                    ' later written as 0.
                                    strHeader3.intRecNum = CSVREC2_2.intRecNum + 1
                                    strHeader3.intTaniSum = CSVREC2_2.intTaniSum + Convert.ToInt64(strServUnit)       '単位数集計
                                    strHeader3.intHiyouSum = CSVREC2_2.intHiyouSum + intTotalCost_ '費用額集計
                                    strHeader3.intKohiSum = CSVREC2_2.intKohiSum + Convert.ToInt64(strTotalCost) '総額合計集計

                                    ' Moves the updated entry to the end. Exit For guards the
                                    ' changed list, as in the insurance list.
                                    hedR3.RemoveAt(Count_Col)
                                    hedR3.Add(strHeader3)
                                    Exit For  '集計処理

                                Else

                                    ' Appends a new prefix and month pair only after no existing
                                    ' entry matched.
                                    If Count_Col = hedR3.Count - 1 Then
                                        CsvHead3 = New CSV7111
                                        CsvHead3.strJigyoNum = strKoukin
                                        CsvHead3.KohiNum = strKohiMark
                                        CsvHead3.strSerYm = strUnderEval         'サービス年月
                                        CsvHead3.intRecNum = 1      'レコード件数
                                        CsvHead3.intTaniSum = Convert.ToInt64(strServUnit)        '単位数集計
                                        CsvHead3.intHiyouSum = intTotalCost_ '費用額集計
                                        CsvHead3.intKohiSum = Convert.ToInt64(strTotalCost)  '公費請求額集計
                                        hedR3.Add(CsvHead3)
                                    End If
                                End If
                            Next
                        Else
                            '初データ
                            CSVREC2_2.strJigyoNum = strKoukin
                            CSVREC2_2.KohiNum = strKohiMark
                            CSVREC2_2.strSerYm = strUnderEval         'サービス年月
                            CSVREC2_2.intRecNum = 1      'レコード件数
                            CSVREC2_2.intTaniSum = Convert.ToInt64(strServUnit)        '単位数集計
                            CSVREC2_2.intHiyouSum = intTotalCost_ '費用額集計
                            CSVREC2_2.intKohiSum = Convert.ToInt64(strTotalCost)  '公費請求額集計
                            hedR3.Add(CSVREC2_2)

                        End If
                    End If
                Next
            End If

            '共通ヘッダーレコード作成
            '一件ずつ計算
            If hedR2.Count > 0 Then
                'レセプト保険請求共通ヘッダー
                Dim c_in As Integer

                ' Each insurance totals entry becomes one header line and takes the next record
                ' number.
                For c_in = 0 To hedR2.Count - 1

                    ' SW_OutStr is reused for every header, so it must be cleared before
                    ' YosikiOneCSV fills it again.
                    SW_OutStr.Clear()
                    CSVREC1 = hedR2(c_in)

                    lngcolCount1 = lngcolCount1 + 1

                    'レセプトデータ出力&バッファ書き込み
                    YosikiOneCSV(lngcolCount1, CSVREC1.strSerYm, CSVREC1.strJigyoNum, "1", "00", "01", CSVREC1.intRecNum, CSVREC1.intTaniSum, CSVREC1.intHiyouSum, CSVREC1.intHokenSum, CSVREC1.intKohiSum, CSVREC1.intRiyosyaSum, SW_OutStr)
                    OutStrDtl2.Append(SW_OutStr)
                    OutStrDtl2.Append(System.Environment.NewLine)
                Next
            End If

            ' Public headers are written after all insurance headers, so their record numbers
            ' always follow the insurance ones.
            If hedR3.Count > 0 Then
                'レセプト公費共通ヘッダー
                Dim c_in As Integer
                Dim strKohiState2 As String = String.Empty
                For c_in = 0 To hedR3.Count - 1

                    SW_OutStr.Clear()
                    CSVREC2 = hedR3(c_in)

                    lngcolCount1 = lngcolCount1 + 1

                    'レセプトデータ出力&バッファ書き込み
                    If CSVREC2.KohiNum.Equals("12") Then
                        strKohiState2 = "01"
                    Else
                        strKohiState2 = "00"
                    End If

                    ' Passes "2" and the prefix, with 0 for the insurance amount and user burden,
                    ' which this list does not total.
                    YosikiOneCSV(lngcolCount1, CSVREC2.strSerYm, CSVREC2.strJigyoNum, "2", CSVREC2.KohiNum, strKohiState2, CSVREC2.intRecNum, CSVREC2.intTaniSum, CSVREC2.intHiyouSum, 0, CSVREC2.intKohiSum, 0, SW_OutStr)

                    OutStrDtl2.Append(SW_OutStr)
                    OutStrDtl2.Append(System.Environment.NewLine)

                Next
            End If

            '予定管理からのデータをバインドする。
            '明細行（レセプトレコード）作成開始。

            'データセットテーブルループ
            If dsYosiki.DdataSet.Tables.Count > 0 Then
                ' Second pass over the same reversed order, producing the receipt records.
                For lngDtlCount = 0 To dsYosiki.DdataSet.Tables.Count - 1

                    '作成データを一旦逆転
                    intGaitoRec = dsYosiki.DdataSet.Tables.Count - 1 - lngDtlCount


                    Dim dttable As DataTable = dsYosiki.DdataSet.Tables(intGaitoRec)

                    'タイトル行識別文字列
                    strWarekiCheck = ""
                    BlnOutputChk = False
                    strStaymonth = ""

                    Try
                        strWarekiCheck = dttable.Rows(0)("生年月日(元号)(明治)").ToString
                        BlnOutputChk = True
                    Catch ex As Exception

                    End Try

                    ' OutStrDtl is reused for each table, so it is cleared before the new "01"
                    ' record is built.
                    OutStrDtl.Clear()

                    ' The "01" record takes the next number after all headers and after the
                    ' previous table's records.
                    lngcolCount1 = lngcolCount1 + 1

                    OutStrDtl.Append("2").Append(",")              'レコード識別情報
                    OutStrDtl.Append(lngcolCount1.ToString).Append(",")    'レセプト番号

                    ' Service type code; it picks the form code here and again for every "02" and
                    ' "10" record of this table.
                    strService = dttable.Rows(0)("①サービス種類コード").ToString

                    ' Ten specific service type codes select "7132" and every other code selects
                    ' "7131". The same list appears in the "02" and "10" blocks, so all three must
                    ' be changed together.
                    If Not strService.Equals("67") AndAlso Not strService.Equals("34") _
                         AndAlso Not strService.Equals("61") AndAlso Not strService.Equals("62") _
                         AndAlso Not strService.Equals("63") AndAlso Not strService.Equals("64") _
                         AndAlso Not strService.Equals("65") AndAlso Not strService.Equals("66") _
                         AndAlso Not strService.Equals("74") AndAlso Not strService.Equals("75") Then
                        OutStrDtl.Append("""").Append("7131").Append("""").Append(",")
                    Else
                        OutStrDtl.Append("""").Append("7132").Append("""").Append(",")
                    End If

                    ' Record kind "01"; the line records use "02" and the summary record uses
                    ' "10".
                    OutStrDtl.Append("""").Append("01").Append("""").Append(",")

                    ' Recomputed the same way as in the first pass, so the month here matches the
                    ' month the header totals were grouped under.
                    strUnderEval = ""
                    '西暦変換
                    strStaymonth = dttable.Rows(0)("サービス提供年月(年)").ToString
                    If BlnOutputChk = True Then

                        If strStaymonth.Length > 0 Then
                            If strStaymonth.Length <> 4 Then
                                strStaymonth = CDbl(strStaymonth) + 1988
                            End If
                        End If

                    End If
                    strUnderEval = strStaymonth & "年" & dttable.Rows(0)("サービス提供年月(月)").ToString & "月"
                    If SeirekiYYYYMM(strUnderEval) <> 0 Then
                        strUnderEval = ""
                    End If
                    OutStrDtl.Append("""").Append(strUnderEval).Append("""").Append(",")

                    '事業所コード
                    strKoukin = dttable.Rows(0)("事業所番号").ToString
                    OutStrDtl.Append("""").Append(strKoukin).Append("""").Append(",")

                    '保険者番号
                    strHoken = dttable.Rows(0)("保険者番号").ToString

                    ' A non-empty insurer number gets "00" put in front. Example: "131234" becomes
                    ' "00131234". An empty number stays empty.
                    If Not String.IsNullOrEmpty(strHoken) Then
                        strHoken = "00" & strHoken  '共通インポートの場合：頭に"00"必要
                    End If

                    OutStrDtl.Append("""").Append(strHoken).Append("""").Append(",")

                    '被保険者番号
                    strKohinum = dttable.Rows(0)("被保険者番号").ToString
                    OutStrDtl.Append("""").Append(strKohinum).Append("""").Append(",")

                    '公費負担者番号
                    OutStrDtl.Append("""").Append(dttable.Rows(0)("公費負担者番号").ToString).Append("""").Append(",")

                    '公費受給者番号
                    OutStrDtl.Append("""").Append(dttable.Rows(0)("公費受給者番号").ToString).Append("""").Append(",")

                    ' Empty quoted fields keep the column positions fixed even though no data is
                    ' written to them.
                    OutStrDtl.Append("""").Append("").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("").Append("""").Append(",")

                    OutStrDtl.Append("""").Append("").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("").Append("""").Append(",")

                    '生年月日
                    Dim strBirYea, strBirMon, strBirDay As String
                    Dim strBirthday As String

                    strBirYea = dttable.Rows(0)("生年月日(年)").ToString
                    strBirMon = dttable.Rows(0)("生年月日(月)").ToString
                    strBirDay = dttable.Rows(0)("生年月日(日)").ToString
                    strBirthday = String.Empty

                    ' Birth years use era offsets, not the fixed 1988 used for other dates, and
                    ' only when the year is short and the probe column exists.
                    If BlnOutputChk = True Then

                        If strBirYea.Length > 0 Then

                            If strBirYea.Length <> 4 Then

                                ' Era flags are compared with the text "True", which is how a
                                ' Boolean cell renders through ToString. Examples: 明治 45 gives
                                ' 1912, 大正 10 gives 1921, 昭和 50 gives 1975. With no flag set, the
                                ' short year is kept as it is.
                                If dttable.Rows(0)("生年月日(元号)(明治)").ToString = "True" Then
                                    '和暦から西暦へ変換
                                    strBirYea = CDbl(strBirYea) + 1867
                                ElseIf dttable.Rows(0)("生年月日(元号)(大正)").ToString = "True" Then
                                    '和暦から西暦へ変換
                                    strBirYea = CDbl(strBirYea) + 1911
                                ElseIf dttable.Rows(0)("生年月日(元号)(昭和)").ToString = "True" Then
                                    '和暦から西暦へ変換
                                    strBirYea = CDbl(strBirYea) + 1925
                                End If

                            End If

                        End If

                    End If

                    strBirthday = strBirYea & "年" & strBirMon & "月" & strBirDay & "日"
                    ' If SeirekiYYYYMMDD returns anything other than 0, the birthday field is left
                    ' empty.
                    If SeirekiYYYYMMDD(strBirthday) <> 0 Then
                        strBirthday = ""
                    End If

                    OutStrDtl.Append("""").Append(strBirthday).Append("""").Append(",")

                    '性別
                    Dim strSei_Male, strSei_Fml As String

                    strSei_Male = dttable.Rows(0)("性別(男)").ToString
                    strSei_Fml = dttable.Rows(0)("性別(女)").ToString

                    ' Male is checked first, so if both flags are "True" the code written is "1".
                    ' Neither flag gives an empty field.
                    If strSei_Male = "True" Then
                        OutStrDtl.Append("""").Append("1").Append("""").Append(",")
                    ElseIf strSei_Fml = "True" Then
                        OutStrDtl.Append("""").Append("2").Append("""").Append(",")
                    Else
                        OutStrDtl.Append("""").Append("").Append("""").Append(",")
                    End If

                    '要介護状態
                    Dim strChk1, strChk2, strChk3, strChk4, strChk5, strChk6, strChk7 As String

                    strChk1 = dttable.Rows(0)("要介護(支援)状態区分(要介護1)").ToString
                    strChk2 = dttable.Rows(0)("要介護(支援)状態区分(要介護2)").ToString
                    strChk3 = dttable.Rows(0)("要介護(支援)状態区分(要介護3)").ToString
                    strChk4 = dttable.Rows(0)("要介護(支援)状態区分(要介護4)").ToString
                    strChk5 = dttable.Rows(0)("要介護(支援)状態区分(要介護5)").ToString
                    strChk6 = dttable.Rows(0)("要介護(支援)状態区分(要支援1)").ToString
                    strChk7 = dttable.Rows(0)("要介護(支援)状態区分(要支援2)").ToString

                    ' Checked in this order and the first "True" flag wins: 要介護1 to 5 map to 21 to
                    ' 25, 要支援1 to 12 and 要支援2 to 13. No flag gives an empty field.
                    If strChk1 = "True" Then
                        OutStrDtl.Append("""").Append("21").Append("""").Append(",")
                    ElseIf strChk2 = "True" Then
                        OutStrDtl.Append("""").Append("22").Append("""").Append(",")
                    ElseIf strChk3 = "True" Then
                        OutStrDtl.Append("""").Append("23").Append("""").Append(",")
                    ElseIf strChk4 = "True" Then
                        OutStrDtl.Append("""").Append("24").Append("""").Append(",")
                    ElseIf strChk5 = "True" Then
                        OutStrDtl.Append("""").Append("25").Append("""").Append(",")
                    ElseIf strChk6 = "True" Then
                        OutStrDtl.Append("""").Append("12").Append("""").Append(",")
                    ElseIf strChk7 = "True" Then
                        OutStrDtl.Append("""").Append("13").Append("""").Append(",")
                    Else
                        OutStrDtl.Append("""").Append("").Append("""").Append(",")
                    End If


                    OutStrDtl.Append("""").Append("").Append("""").Append(",")

                    '有効期間(自）
                    Dim strStartMm, strStartD, strTmp, strStart_G As String

                    strTmp = ""

                    strStartMm = dttable.Rows(0)("認定有効期間(From)(月)").ToString
                    strStartD = dttable.Rows(0)("認定有効期間(From)(日)").ToString

                    strStart_G = dttable.Rows(0)("認定有効期間(From)(年)").ToString

                    ' Validity start year, short form plus 1988. Example: "2" becomes 1990. The
                    ' end, start and stop dates below follow the same pattern.
                    If BlnOutputChk = True Then

                        If strStart_G.Length > 0 Then
                            If strStart_G.Length <> 4 Then
                                strStart_G = CDbl(strStart_G) + 1988
                            End If
                        End If

                    End If

                    ' A date that SeirekiYYYYMMDD does not return 0 for is written as an empty
                    ' field rather than failing the file.
                    strTmp = strStart_G & "年" & strStartMm & "月" & strStartD & "日"
                    If SeirekiYYYYMMDD(strTmp) <> 0 Then
                        strTmp = ""
                    End If

                    OutStrDtl.Append("""").Append(strTmp).Append("""").Append(",")

                    '有効期間(至）

                    Dim strEndMm, strEndD, strEnd_G, strEnd As String

                    strEnd = ""
                    strEndMm = dttable.Rows(0)("認定有効期間(To)(月)").ToString
                    strEndD = dttable.Rows(0)("認定有効期間(To)(日)").ToString
                    strEnd_G = dttable.Rows(0)("認定有効期間(To)(年)").ToString

                    If BlnOutputChk = True Then

                        If strEnd_G.Length > 0 Then
                            If strEnd_G.Length <> 4 Then
                                strEnd_G = CDbl(strEnd_G) + 1988
                            End If
                        End If

                    End If

                    strEnd = strEnd_G & "年" & strEndMm & "月" & strEndD & "日"
                    If SeirekiYYYYMMDD(strEnd) <> 0 Then
                        strEnd = ""
                    End If

                    OutStrDtl.Append("""").Append(strEnd).Append("""").Append(",")

                    '作成区分
                    Dim strSakei As String
                    ' Only the first character of the creation category is written. Example:
                    ' "1:..." gives "1". An empty cell stays empty.
                    strSakei = dttable.Rows(0)("作成区分").ToString
                    If Not String.IsNullOrEmpty(strSakei) Then
                        strSakei = strSakei.Substring(0, 1)
                    Else
                        strSakei = ""
                    End If

                    OutStrDtl.Append("""").Append(strSakei).Append("""").Append(",")


                    '事業所番号(居宅介護支援事業所)
                    OutStrDtl.Append("""").Append(dttable.Rows(0)("事業所番号(居宅介護支援事業所)").ToString).Append("""").Append(",")

                    '開始年月日
                    Dim strKaiMm, strKaiD, strKai_G, strKaisiDate As String
                    strKaisiDate = ""
                    strKaiMm = dttable.Rows(0)("開始年月日(月)").ToString
                    strKaiD = dttable.Rows(0)("開始年月日(日)").ToString
                    strKai_G = dttable.Rows(0)("開始年月日(年)").ToString

                    If BlnOutputChk = True Then

                        If strKai_G.Length > 0 Then
                            If strKai_G.Length <> 4 Then
                                strKai_G = CDbl(strKai_G) + 1988
                            End If
                        End If

                    End If

                    strKaisiDate = strKai_G & "年" & strKaiMm & "月" & strKaiD & "日"
                    If SeirekiYYYYMMDD(strKaisiDate) <> 0 Then
                        strKaisiDate = ""
                    End If

                    OutStrDtl.Append("""").Append(strKaisiDate).Append("""").Append(",")

                    '中止年月日
                    Dim strChuMM, strChuD, strChu_G, strTyuDate As String
                    strTyuDate = ""

                    strChuMM = dttable.Rows(0)("中止年月日(月)").ToString
                    strChuD = dttable.Rows(0)("中止年月日(日)").ToString
                    strChu_G = dttable.Rows(0)("中止年月日(年)").ToString

                    If BlnOutputChk = True Then

                        If strChu_G.Length > 0 Then
                            If strChu_G.Length <> 4 Then
                                strChu_G = CDbl(strChu_G) + 1988
                            End If
                        End If

                    End If

                    strTyuDate = strChu_G & "年" & strChuMM & "月" & strChuD & "日"
                    If SeirekiYYYYMMDD(strTyuDate) <> 0 Then
                        strTyuDate = ""
                    End If

                    OutStrDtl.Append("""").Append(strTyuDate).Append("""").Append(",")

                    '中止理由
                    Dim strChuRiyuu As String

                    ' Same first-character rule as the creation category.
                    strChuRiyuu = dttable.Rows(0)("中止理由").ToString

                    If Not String.IsNullOrEmpty(strChuRiyuu) Then
                        strChuRiyuu = strChuRiyuu.Substring(0, 1)
                    Else
                        strChuRiyuu = ""
                    End If

                    OutStrDtl.Append("""").Append(strChuRiyuu).Append("""").Append(",")

                    OutStrDtl.Append("""").Append("").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("").Append("""").Append(",")

                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")

                    OutStrDtl.Append("""").Append("").Append("""").Append(",")

                    '給付率(保険)
                    Dim strKyuhuRateHoken As String
                    ' An empty benefit rate is written as "0".
                    strKyuhuRateHoken = dttable.Rows(0)("給付率(保険)").ToString
                    If String.IsNullOrEmpty(strKyuhuRateHoken) Then
                        strKyuhuRateHoken = "0"
                    End If
                    OutStrDtl.Append("""").Append(strKyuhuRateHoken).Append("""").Append(",")


                    '給付率(公費)
                    Dim strKyuhuRateKohi As String
                    strKyuhuRateKohi = dttable.Rows(0)("給付率(公費)").ToString
                    If String.IsNullOrEmpty(strKyuhuRateKohi) Then
                        ' Assigning the number 0 to a String stores the text "0", the same result
                        ' as the insurance rate default.
                        strKyuhuRateKohi = 0
                    End If
                    OutStrDtl.Append("""").Append(strKyuhuRateKohi).Append("""").Append(",")

                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")

                    '給付単位数
                    Dim strKyuhu As String
                    ' strKyuhu is kept for this table's "10" record, which repeats it.
                    strKyuhu = dttable.Rows(0)("⑦給付単位数").ToString.Replace(",", "")
                    If String.IsNullOrEmpty(strKyuhu) Then
                        strKyuhu = "0"
                    End If
                    OutStrDtl.Append("""").Append(strKyuhu).Append("""").Append(",")

                    '保険請求額
                    Dim strHokenskgak2 As String

                    ' This amount and the four after it are reused unchanged in the "10" record,
                    ' so any change to their cleanup affects both records.
                    strHokenskgak2 = dttable.Rows(0)("⑩保険請求額").ToString.Replace(",", "")

                    If String.IsNullOrEmpty(strHokenskgak2) = True Then
                        strHokenskgak2 = "0"
                    End If
                    OutStrDtl.Append("""").Append(strHokenskgak2).Append("""").Append(",")

                    '利用者負担額(保険)
                    Dim strRiyouFutan2 As String

                    strRiyouFutan2 = dttable.Rows(0)("⑪利用者負担額").ToString.Replace(",", "")

                    If String.IsNullOrEmpty(strRiyouFutan2) = True Then
                        strRiyouFutan2 = "0"
                    End If
                    OutStrDtl.Append("""").Append(strRiyouFutan2).Append("""").Append(",")

                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")

                    '公費負担単位数
                    Dim strKohitani As String

                    strKohitani = dttable.Rows(0)("⑧公費分単位数").ToString.Replace(",", "")
                    If String.IsNullOrEmpty(strKohitani) = True Then
                        strKohitani = "0"
                    End If
                    OutStrDtl.Append("""").Append(strKohitani).Append("""").Append(",")

                    '公費請求額
                    Dim strKouhikskstnk2 As String
                    strKouhikskstnk2 = dttable.Rows(0)("⑫公費請求額").ToString.Replace(",", "")
                    If String.IsNullOrEmpty(strKouhikskstnk2) Then
                        strKouhikskstnk2 = "0"
                    End If
                    OutStrDtl.Append("""").Append(strKouhikskstnk2).Append("""").Append(",")

                    '公費負担額(本人一部負担額)
                    Dim strKohifutnnga As String
                    strKohifutnnga = dttable.Rows(0)("⑬公費分本人負担").ToString.Replace(",", "")

                    If String.IsNullOrEmpty(strKohifutnnga) Then
                        strKohifutnnga = "0"
                    End If
                    OutStrDtl.Append("""").Append(strKohifutnnga).Append("""").Append(",")

                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")

                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    OutStrDtl.Append("""").Append("0").Append("""").Append(",")
                    ' The last field has no trailing comma; the record's line break is added when
                    ' it is appended to OutStrDtl2.
                    OutStrDtl.Append("""").Append("0").Append("""")

                    '明細行（レセプトレコード）作成終了。

                    '明細行書き込み
                    OutStrDtl2.Append(OutStrDtl)
                    ' Every "01" record ends with a line break, because the "10" record always
                    ' follows it.
                    OutStrDtl2.Append(System.Environment.NewLine)

                    ' Each table carries twenty numbered groups of line-item columns; a missing
                    ' column in any group makes the read throw and the method return -1.
                    For lngcolCount3 = 1 To 20

                        Dim strServ As String
                        Dim strUnitCount As String
                        Dim strServUnit2 As String
                        Dim strServCount As String
                        Dim strKohidv As String
                        Dim strKohicount As String
                        Dim kohiUnit As String
                        Dim strTekiyou As String

                        '実績の確認（項目が20個のため）
                        strServ = dttable.Rows(0)("サービス内容" & lngcolCount3).ToString
                        ' Every column is read with the slot number appended. Example: slot 3
                        ' reads "サービスコード3".
                        strServCount = dttable.Rows(0)("サービスコード" & lngcolCount3).ToString
                        strUnitCount = dttable.Rows(0)("単位数" & lngcolCount3).ToString.Replace(",", "")
                        strServUnit2 = dttable.Rows(0)("回数" & lngcolCount3).ToString
                        strKohidv = dttable.Rows(0)("サービス単位数" & lngcolCount3).ToString.Replace(",", "")
                        strKohicount = dttable.Rows(0)("公費分回数" & lngcolCount3).ToString
                        kohiUnit = dttable.Rows(0)("公費対象単位数" & lngcolCount3).ToString.Replace(",", "")
                        strTekiyou = dttable.Rows(0)("摘要" & lngcolCount3).ToString

                        '実績がある場合帳票出力
                        If (strServ.Length > 0 OrElse strServCount.Length > 0 OrElse strUnitCount.Length > 0 _
                            OrElse strServUnit2.Length > 0 OrElse strKohidv.Length > 0 OrElse strKohicount.Length > 0 _
                            OrElse kohiUnit.Length > 0 OrElse strTekiyou.Length > 0) Then

                            ' A line record is emitted when any of the eight fields has text. A
                            ' slot that is entirely empty takes no record number, so numbers stay
                            ' consecutive.
                            StringLine8.Clear()
                            StringLine8.Append("2").Append(",")
                            lngcolCount1 = lngcolCount1 + 1
                            StringLine8.Append(lngcolCount1.ToString).Append(",")

                            ' Same ten codes as the "01" record, with the branches in the opposite
                            ' order; the results are identical.
                            If (strService.Equals("67") OrElse strService.Equals("34") _
                                    OrElse strService.Equals("61") OrElse strService.Equals("62") _
                                    OrElse strService.Equals("63") OrElse strService.Equals("64") _
                                    OrElse strService.Equals("65") OrElse strService.Equals("66") _
                                    OrElse strService.Equals("74") OrElse strService.Equals("75")) Then

                                StringLine8.Append("""").Append("7132").Append("""").Append(",")
                            Else

                                StringLine8.Append("""").Append("7131").Append("""").Append(",")
                            End If

                            ' Record kind "02". Month, office, insurer and insured values are
                            ' copied from the "01" record just built.
                            StringLine8.Append("""").Append("02").Append("""").Append(",")
                            StringLine8.Append("""").Append(strUnderEval).Append("""").Append(",")
                            StringLine8.Append("""").Append(strKoukin).Append("""").Append(",")
                            StringLine8.Append("""").Append(strHoken).Append("""").Append(",")
                            StringLine8.Append("""").Append(strKohinum).Append("""").Append(",")

                            ' Splits the service code by length. Up to 2 characters are written
                            ' whole with an empty second field; 3 to 6 characters are split after
                            ' the second. Example: "111211" becomes "11" and "1211".
                            Select Case strServCount.Length
                                Case 0, 1, 2
                                    StringLine8.Append("""").Append(strServCount).Append("""").Append(",")
                                    StringLine8.Append("""").Append("").Append("""").Append(",")
                                Case 3, 4, 5, 6
                                    StringLine8.Append("""").Append(strServCount.Substring(0, 2)).Append("""").Append(",")
                                    StringLine8.Append("""").Append(strServCount.Substring(2, strServCount.Length - 2)).Append("""").Append(",")
                            End Select

                            StringLine8.Append("""").Append(strUnitCount).Append("""").Append(",")

                            ' Count fields default to "0" when empty. The unit fields strUnitCount
                            ' and strKohidv have no default and are written empty.
                            If String.IsNullOrEmpty(strServUnit2) = True Then
                                strServUnit2 = "0"
                            End If
                            StringLine8.Append("""").Append(strServUnit2).Append("""").Append(",")

                            If String.IsNullOrEmpty(strKohicount) = True Then
                                strKohicount = "0"
                            End If

                            StringLine8.Append("""").Append(strKohicount).Append("""").Append(",")

                            StringLine8.Append("""").Append("0").Append("""").Append(",")
                            StringLine8.Append("""").Append("0").Append("""").Append(",")
                            StringLine8.Append("""").Append(strKohidv).Append("""").Append(",")
                            If String.IsNullOrEmpty(kohiUnit) = True Then
                                kohiUnit = "0"
                            End If
                            StringLine8.Append("""").Append(kohiUnit).Append("""").Append(",")
                            StringLine8.Append("""").Append("0").Append("""").Append(",")
                            StringLine8.Append("""").Append("0").Append("""").Append(",")
                            ' strTekiyou is written as it is and closes the record without a
                            ' trailing comma.
                            StringLine8.Append("""").Append(strTekiyou).Append("""")

                            OutStrDtl2.Append(StringLine8).Append(System.Environment.NewLine)

                        End If
                    Next

                    '追加レコード作成開始。

                    StringLine.Clear()
                    ' Summary record, one per table, always written after that table's line
                    ' records.
                    StringLine.Append("2").Append(",")          'レコード識別情報
                    lngcolCount1 = lngcolCount1 + 1
                    StringLine.Append(lngcolCount1.ToString).Append(",")   'レセプト番号

                    If (strService.Equals("67") OrElse strService.Equals("34") _
                        OrElse strService.Equals("61") OrElse strService.Equals("62") _
                        OrElse strService.Equals("63") OrElse strService.Equals("64") _
                        OrElse strService.Equals("65") OrElse strService.Equals("66") _
                        OrElse strService.Equals("74") OrElse strService.Equals("75")) Then

                        StringLine.Append("""").Append("7132").Append("""").Append(",")
                    Else

                        StringLine.Append("""").Append("7131").Append("""").Append(",")
                    End If

                    ' Record kind "10".
                    StringLine.Append("""").Append("10").Append("""").Append(",")     'レコード種別
                    StringLine.Append("""").Append(strUnderEval).Append("""").Append(",")     'サービス年月
                    StringLine.Append("""").Append(strKoukin).Append("""").Append(",")      '事業所番号
                    StringLine.Append("""").Append(strHoken).Append("""").Append(",")       '保険者番号
                    StringLine.Append("""").Append(strKohinum).Append("""").Append(",")     '被保険者番号
                    ' The service type code itself is written only in this record.
                    StringLine.Append("""").Append(strService).Append("""").Append(",")     'サービス種類コード
                    'サービス実日数
                    Dim strNisu, strPlan, strKiseiFrom, strKiseiGai As String

                    strNisu = dttable.Rows(0)("③サービス実日数").ToString
                    StringLine.Append("""").Append(strNisu).Append("""").Append(",")

                    ' Commas are stripped from the unit counts here, but empty values are not
                    ' replaced with "0".
                    strPlan = dttable.Rows(0)("④計画単位数").ToString.Replace(",", "")
                    StringLine.Append("""").Append(strPlan).Append("""").Append(",")

                    strKiseiFrom = dttable.Rows(0)("⑤限度額管理対象単位数").ToString.Replace(",", "")
                    StringLine.Append("""").Append(strKiseiFrom).Append("""").Append(",")

                    strKiseiGai = dttable.Rows(0)("⑥限度額管理対象外単位数").ToString.Replace(",", "")
                    StringLine.Append("""").Append(strKiseiGai).Append("""").Append(",")

                    'サービス単位数合計
                    StringLine.Append("""").Append("").Append("""").Append(",")

                    '公費分回数
                    StringLine.Append("""").Append("").Append("""").Append(",")

                    '給付単位数
                    StringLine.Append("""").Append(strKyuhu).Append("""").Append(",")

                    Dim s_UnitPrice As String

                    ' Here the decimal point is removed rather than the commas. Example: "10.84"
                    ' becomes "1084", while the first pass multiplied 10.84 as a decimal.
                    s_UnitPrice = dttable.Rows(0)("⑨単位数単価").ToString.Replace(".", "")
                    If String.IsNullOrEmpty(s_UnitPrice) = True Then
                        s_UnitPrice = "0"
                    End If

                    StringLine.Append("""").Append(s_UnitPrice).Append("""").Append(",")     '単位数単価

                    ' Values prepared for the "01" record are repeated so the two records carry
                    ' the same amounts.
                    StringLine.Append("""").Append(strHokenskgak2).Append("""").Append(",")    '保険請求額

                    StringLine.Append("""").Append(strRiyouFutan2).Append("""").Append(",")    '利用者負担額

                    StringLine.Append("""").Append(strKohitani).Append("""").Append(",")

                    StringLine.Append("""").Append(strKouhikskstnk2).Append("""").Append(",")  '公費請求額

                    StringLine.Append("""").Append(strKohifutnnga).Append("""").Append(",")  '公費負担額(本人一部負担額)

                    StringLine.Append("""").Append("0").Append("""").Append(",")
                    StringLine.Append("""").Append("0").Append("""").Append(",")
                    StringLine.Append("""").Append("0").Append("""").Append(",")

                    '国保面積
                    StringLine.Append("""").Append("0").Append("""").Append(",")
                    StringLine.Append("""").Append("0").Append("""").Append(",")
                    StringLine.Append("""").Append("0").Append("""").Append(",")
                    StringLine.Append("""").Append("0").Append("""").Append(",")
                    StringLine.Append("""").Append("0").Append("""").Append(",")
                    StringLine.Append("""").Append("0").Append("""").Append(",")

                    StringLine.Append("""").Append("0").Append("""").Append(",")
                    StringLine.Append("""").Append("0").Append("""").Append(",")
                    StringLine.Append("""").Append("0").Append("""").Append(",")
                    StringLine.Append("""").Append("0").Append("""").Append(",")

                    StringLine.Append("""").Append("0").Append("""").Append(",")
                    StringLine.Append("""").Append("0").Append("""").Append(",")

                    StringLine.Append("""").Append("0").Append("""").Append(",")
                    StringLine.Append("""").Append("0").Append("""").Append(",")

                    StringLine.Append("""").Append("0").Append("""")

                    '追加レコード作成終了。

                    '明細行書き込み
                    If intGaitoRec = 0 Then

                        ' The "10" record of the table processed last (index 0) gets no line
                        ' break, because WriteLine adds one after OutStrDtl2. Every other "10"
                        ' record needs one so the next table starts on a new line.
                        OutStrDtl2.Append(StringLine)
                    Else
                        OutStrDtl2.Append(StringLine)
                        OutStrDtl2.Append(System.Environment.NewLine)
                    End If

                Next


            End If

            ' Example: one header plus one table with two line items gives numbers 2 to 6, so
            ' lngcolCount1 is 6, this count is 5 records and the closing count is 7, which is the
            ' closing record's line number.
            lngRecCountGB2 = lngcolCount1 - 1          '総レセプト件数
            lngRecCountGB = lngcolCount1 + 1           'レコードカウント

            'コントロールレコード作成開始。
            strKohinum = String.Empty
            ' The control record uses the office number of Tables(0), the same source the header
            ' totals use.
            strKohinum = dsYosiki.DdataSet.Tables(0).Rows(0)("事業所番号").ToString

            ' CSVContolReCord fills OutStrCtl; it receives the record count and the fixed value
            ' "711".
            Call CSVContolReCord(lngRecCountGB2, "711", strKohinum, OutStrCtl)


            '封筒レコード作成開始。
            StringLine9.Append("3").Append(",")          'レコード識別情報
            ' The closing record is "3," followed by the total line count, including the control
            ' line and the closing line itself.
            StringLine9.Append(lngRecCountGB.ToString)

            'ファイルポインタオープン
            Writer = New System.IO.StreamWriter(FilePath, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
            ' The inner Try makes sure the writer is disposed and the file handle released even if
            ' a write fails; the outer Catch then returns -1.
            Try
                'バッファ書き込み
                Writer.WriteLine(OutStrCtl)
                ' The writer was opened with append False, so an existing file is overwritten.
                ' Shift_JIS, with no byte order mark, is the encoding whose bytes LenB measures. The
                ' order is fixed: control record, then headers and receipts, then the closing count
                ' record.
                Writer.WriteLine(OutStrDtl2)
                ' WriteLine ends each buffer with a line break, so the closing record ends the
                ' file with one.
                Writer.WriteLine(StringLine9)
                ' Flush pushes buffered text to the file before Dispose runs in the Finally.
                Writer.Flush()
            Finally
                'ファイルポインタクローズ
                Writer.Dispose()
            End Try
            ' Reached only after the file has been written completely.
            Return 0

        Catch ex As Exception
            ' Every failure gives the same -1, so the caller cannot tell a data error from a file
            ' error.
            Return -1

        End Try


    End Function


End Class
