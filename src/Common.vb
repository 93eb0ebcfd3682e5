''' <summary>
''' Shared constants, global state and helper routines for a desktop tool that records two kinds of
''' care-insurance forms, 給付費明細 and 意見書, as DataTables. CreateYosikiDataTable and
''' CreateDoctDataTable define the column names that every other routine indexes by string, and each
''' record lives in Rows(0) of one table inside dsYosiki or dsDoct. The check helpers share one
''' convention: a DataTable whose column names equal control names, with row 0 receiving "1" flags
''' and row 1 holding per-field kind codes. SaveToBinaryFile and LoadFromBinaryFile persist the
''' datasets as XML, and the PrintFileCreate_* routines flatten them into H1/D1/T1 CSV print files.
''' </summary>
Module common
    ' 共通定数
    Public Const ProcName As String = "介護電子媒体化ソフト"
    ''' <summary>
    ''' Bare file names with no folder part; whoever writes these files decides the directory they
    ''' go in.
    ''' </summary>
    Public Const DATA_713 As String = "DATA_713.CSV"
    Public Const DATA_71C As String = "DATA_71C.CSV"

    'エラーメッセージ
    Public Const MsgE001 As String = "画面情報ファイルの読込みに失敗しました。[{0}]"
    Public Const MsgE002 As String = "画面情報ファイルの書込みに失敗しました。[{0}]"
    Public Const MsgE003 As String = "フォルダの作成に失敗しました。[{0}]"
    Public Const MsgE004 As String = "帳票印刷に失敗しました。" & vbCrLf & _
                                        "エラーコード：" & "{0}" & "　" & "エラー内容：" & "{1}"
    Public Const MsgE005 As String = "新規被保険者作成に失敗しました。" & vbCrLf & _
                                        "エラーコード：" & "{0}" & "　" & "エラー内容：" & "{1}"
    Public Const MsgE006 As String = "前回請求情報表示に失敗しました。" & vbCrLf & _
                                        "エラーコード：" & "{0}" & "　" & "エラー内容：" & "{1}"
    Public Const MsgE007 As String = "被保険者コピーに失敗しました。" & vbCrLf & _
                                        "エラーコード：" & "{0}" & "　" & "エラー内容：" & "{1}"
    Public Const MsgE008 As String = "被保険者削除に失敗しました。" & vbCrLf & _
                                        "エラーコード：" & "{0}" & "　" & "エラー内容：" & "{1}"
    Public Const MsgE009 As String = "帳票印刷情報ファイルの書込みに失敗しました。[{0}]"
    Public Const MsgE010 As String = "請求情報ファイルの作成に失敗しました。[{0}]"
    Public Const MsgE011 As String = "画面初期設定ファイルの読込みに失敗しました。[{0}]"
    ''' <summary>
    ''' E012 has no placeholder and is shown as is. It lists three separate conditions for the
    ''' office number: left empty, not exactly 10 digits, or not the same across all billing
    ''' records.
    ''' </summary>
    Public Const MsgE012 As String = "「事業所番号」に次のいずれかの誤りがあります。" & vbCrLf & _
                                     "正しく入力し直してください。" & vbCrLf & _
                                     "・事業所番号が未入力である" & vbCrLf & _
                                     "・事業所番号が10桁でない" & vbCrLf & _
                                     "・すべての請求情報が同一事業所番号でない"

    'ワーニングメッセージ
    Public Const MsgW001 As String = "前回請求情報がありません。"

    '確認メッセージ
    Public Const MsgC002 As String = "入力内容にエラーがあります。修正しますか？" & vbCrLf & _
                                     "(「いいえ」を選択した場合、エラーを修正しなくても入力内容は保存されます。)"
    Public Const MsgC003 As String = "入力の情報を廃棄し、前回請求情報を表示します。" & vbCrLf & _
                                     "よろしいですか？"
    Public Const MsgC004 As String = "入力情報をクリアしてよろしいですか？"
    Public Const MsgC005 As String = "被保険者の請求情報を削除してよろしいですか？"
    Public Const MsgC006 As String = "処理を終了します。よろしいですか？"
    Public Const MsgC007 As String = "入力内容にエラーがあります。このまま終了しますか？"
    Public Const MsgC008 As String = "画面表示に失敗しました。初期状態を表示しますか？"

    'Informationメッセージ
    Public Const MsgI001 As String = "帳票印刷が完了しました。"
    Public Const MsgI002 As String = "前回請求情報の表示が完了しました。"
    Public Const MsgI003 As String = "請求情報作成が完了しました。"
    Public Const MsgI004 As String = "必須項目が入力されていません。"
    Public Const MsgI005 As String = "半角数字以外の文字が入力されています。"
    Public Const MsgI006 As String = "半角英数字以外の文字が入力されています。"
    Public Const MsgI007 As String = "日付の入力が不正です。"
    Public Const MsgI008 As String = "サービス提供年月は、請求年月より過去月を入力してください。"
    ''' <summary>
    ''' I009 and I010 take a digit count in {0}. I014 takes two limits, a full-width character count
    ''' in {0} and a half-width count in {1}. This fits byte counting in LenB, where one full-width
    ''' character costs two Shift_JIS bytes and one half-width character costs one.
    ''' </summary>
    Public Const MsgI009 As String = "最大桁数{0}桁を超えています。"
    Public Const MsgI010 As String = "入力内容は{0}桁ではありません。"
    Public Const MsgI011 As String = "給付費明細欄を入力してください。"
    Public Const MsgI012 As String = "給付費明細欄を1行目から入力してください。"
    Public Const MsgI013 As String = "二重に処理が起動されました。" & vbCrLf & "処理を終了します。"
    Public Const MsgI014 As String = "制限文字数(全角{0}文字、半角{1}文字)を超えています。"
    Public Const MsgI015 As String = "利用者負担額がマイナスになっています。"
    Public Const MsgI016 As String = "半角以外の文字が入力されています。"

    Public Const MsgE013 As String = "作成対象外のサービス種類コードです。"

#Region "データ保存関連"
    'DATAファイル
    Public Const DoctListFileName As String = "DoctData\DoctList.csv"
    ''' <summary>
    ''' These are relative paths with a backslash separator and no root, so they only resolve once
    ''' joined to a base folder. Each .dat and _bak.dat pair has the shape FileBackUp takes: the
    ''' current file is moved to the _bak name, then rewritten in place.
    ''' </summary>
    Public Const DoctDataFileName As String = "DoctData\DoctData.dat"
    Public Const DoctDatabakFileName As String = "DoctData\DoctData_bak.dat"
    Public Const DoctSeikyuSavePath As String = "DoctSeikyu\DoctData.dat"

    ''' <summary>
    ''' Same layout as the 意見書 file set, kept under a separate folder so the two form kinds never
    ''' overwrite each other's list, data or backup files.
    ''' </summary>
    Public Const YosikiListFileName As String = "YosikiData\YosikiList.csv"
    Public Const YosikiDataFileName As String = "YosikiData\YosikiData.dat"
    Public Const YosikiDatabakFileName As String = "YosikiData\YosikiData_bak.dat"
    Public Const YosikiSeikyuSavePath As String = "YosikiSeikyu\YosikiData.dat"

    'DB処理フラグ
    Public Const YosikiFlg As Integer = 1
    ''' <summary>
    ''' These are two independent flag pairs: form kind (YosikiFlg 1, DoctFlg 2) and new versus
    ''' existing record (NewFlg 1, NotNewFlg 0). YosikiFlg and NewFlg share the value 1, so
    ''' comparing a variable against a constant from the wrong pair still compiles and can match by
    ''' accident.
    ''' </summary>
    Public Const DoctFlg As Integer = 2
    Public Const NewFlg As Integer = 1
    Public Const NotNewFlg As Integer = 0

    ''' <summary>
    ''' Environment.CurrentDirectory is read when the module's fields are first initialized, so the
    ''' XML path follows the working directory at that moment, not the executable's folder.
    ''' IntialFileSyori reads and rewrites this path.
    ''' </summary>
    Public InitialFile As String = System.IO.Path.Combine(Environment.CurrentDirectory, "NJA01.xml")

    ''' <summary>
    ''' This is the desktop folder plus a subfolder named after ProcName. It is only computed here;
    ''' nothing in this module creates the folder.
    ''' </summary>
    Public CSVFileSavePath = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory),
                                                            ProcName)

    'DataSavePath用
    Public DataSavePath As String = Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\NJA01\"

#End Region

#Region "共通変数定義"

    '作業用依頼年月
    Public RequestNengetu As String

    Public g_FilePath As String

    ''' <summary>
    ''' These tab indexes are global state; the check functions below do not read them and instead
    ''' take the selected tab index as a parameter.
    ''' </summary>
    Public g_iCurrentTab As Integer     'カレントTAB
    Public g_iCurrentDoctTab As Integer     'DOCTカレントTAB

    ''' <summary>
    ''' These hold every saved record of each form kind. Each DataTable in DdataSet.Tables is one
    ''' record, with its values in Rows(0), which is how PrintFileCreate_doc and
    ''' PrintFileCreate_Yousiki read them. While a field is still Nothing, those exports throw
    ''' inside their Try and return -1.
    ''' </summary>
    Public dsDoct As Tdataset
    Public dsYosiki As Tdataset

#End Region

#Region "構造体"

    ''' <summary>
    ''' Holds running totals for one 7111 data record: the office, the service month and the
    ''' public-fund payer, plus a record count and five money or unit sums. The sums are Long to
    ''' match the Long parameters of YosikiOneCSV, which writes these totals, so large monthly
    ''' totals do not overflow Integer.
    ''' </summary>
    Public Structure CSV7111
        Public strJigyoNum As String    '事業所番号
        Public strSerYm As String       '年月
        Public KohiNum As String        '公費負担者番号
        Public intRecNum As Integer     'レコード数
        Public intTaniSum As Long       '単位数計
        Public intHiyouSum As Long      '費用計
        Public intKohiSum As Long       '公費負担額計
        Public intHokenSum As Long      '保険給付計
        Public intRiyosyaSum As Long    '利用者負担金計
    End Structure

#End Region

#Region "共通メソッド"
    ''' <summary>
    ''' 意見書エラーチェックリスト登録
    ''' 【バグ№83】必須チェック追加対応 START 2014/05/13
    ''' </summary>
    ''' <param name="checkList"></param>
    ''' <remarks></remarks>
    Public Sub DoctCheckListCreat(ByRef checkList As ArrayList)
        ' Appends and never clears, so calling this twice on the same list adds every name twice.
        ' The entries are control Name values and must match them exactly, because FindControl
        ' compares names with = and a name with no control returns Nothing.
        checkList.Add("txtHokenNum")                '【保険者番号】
        checkList.Add("txtHihokenNum")              '【被保険者番号】
        checkList.Add("txtJigyoNum")                '【事業所番号】
        checkList.Add("TxtRequestNum")              '【依頼番号】
        checkList.Add("txtKingaku")                 '金額【000】
        checkList.Add("txtReportRyo")               '意見書料【00】
        checkList.Add("txtTax")                     '消費税
        checkList.Add("txtReqSum")                  '請求額合計
        checkList.Add("txtPostCode1")               '郵便【前】
        checkList.Add("txtPostCode2")               '郵便【後】
        checkList.Add("txtTelNum")                  '電話番号
        checkList.Add("txtSindanPoints")            '診断点数
        checkList.Add("txtXrayPoints")              '胸部点数
        checkList.Add("txtBNCheckPoints")
        checkList.Add("txtBCCheckPoints")
        checkList.Add("txtPCheckPoints")
        checkList.Add("txtSum")
        checkList.Add("txtPointSum")
        checkList.Add("txtSindanHi")
        checkList.Add("txtNameKana")                '被保険者名【フリガナ】
        checkList.Add("txtName")                    '被保険者名
        checkList.Add("txtJigyoName")               '事業所
        checkList.Add("txtAddress")
        checkList.Add("txtSindanComment")           '備考
        checkList.Add("txtXrayComment")
        checkList.Add("txtBNCheckComment")
        checkList.Add("txtBCCheckComment")
        checkList.Add("txtPCheckComment")           '備考
        checkList.Add("txtYear")                    '意見書作成日【年】
        checkList.Add("txtMonth")                   '意見書作成日【月】
        checkList.Add("txtBirthYear")               '【年】
        checkList.Add("txtBirthMonth")              '【月】
        checkList.Add("txtBirthDay")                '生年月日【日】
        checkList.Add("txtRequestYear")             '作成依頼日【年】
        checkList.Add("txtRequestMonth")            '【月】
        checkList.Add("txtRequestDay")              '作成依頼日【日】
        checkList.Add("txtCreateYear")              '意見書作成日【年】
        checkList.Add("txtCreateMonth")             '【月】
        checkList.Add("txtCreateDay")               '意見書作成日【日】
        checkList.Add("txtSendYear")                '意見書送付日【年】
        checkList.Add("txtSendMonth")               '【月】
        checkList.Add("txtSendDay")                 '意見書送付日【日】
        checkList.Add("rbtAtHome")                  '意見書種別
        checkList.Add("rbtService")                 '【施設】
        checkList.Add("rbtCreate")                  '【新規】
        checkList.Add("rbtContinue")                '【継続】
    End Sub
    ''' <summary>
    ''' 給付費明細チェックリスト登録
    ''' 【バグ№83】必須チェック追加対応 END 2014/05/13
    ''' </summary>
    ''' <param name="checkList"></param>
    ''' <remarks></remarks>
    Public Sub YosikiCheckListCreat(ByRef checkList As ArrayList)
        ' Same append-only behaviour as DoctCheckListCreat. txtJigyoNum and txtMakeJigyoNum are
        ' separate entries because the form has two office-number fields: the billing office and
        ' the care-plan office.
        checkList.Add("txtHutanNum")                '【負担者番号】
        checkList.Add("txtJukyuNum")                '【受給者番号】
        checkList.Add("txtHokenNum")                '【保険者番号】
        checkList.Add("txtHihokenNum")              '【被保険者番号】
        checkList.Add("txtJigyoNum")                '【事業所番号】
        checkList.Add("txtNameKana")                '被保険者名【フリガナ】
        checkList.Add("txtName")                    '被保険者名
        checkList.Add("txtJigyoName")               '事業所
        checkList.Add("txtAddress")                 '所在地
        checkList.Add("txtPostCode1")               '郵便【前】
        checkList.Add("txtPostCode2")               '郵便【後】
        checkList.Add("txtTelNum")                  '電話番号
        checkList.Add("txtMakeJigyoNum")            '【事業所番号】
        checkList.Add("txtMakeJigyoName")           '事業所名称
        checkList.Add("txtServiceCode")
        checkList.Add("txtServiceName")
        checkList.Add("txtServiceDays")
        checkList.Add("txtServiceUnit")
        checkList.Add("txtTaisyoUnit")
        checkList.Add("txtTaisyogaiUnit")
        checkList.Add("txtKyuhuUnit")
        checkList.Add("txtKohuUnit")
        checkList.Add("txtUnitApiece")              '【単位単価】
        checkList.Add("txtSekyu")                   '【請求】
        checkList.Add("txtHutan")                   '自己負担額
        checkList.Add("txtKohiSeikyu")
        checkList.Add("txtKohiHutan")
        checkList.Add("txtHokenPer")                '給付率【保険】
        checkList.Add("txtKohiPer")                 '給付率【公費】
        checkList.Add("txtYear")                    '【年】
        checkList.Add("txtMonth")                   '【月】
        checkList.Add("txtBirthYear")
        checkList.Add("txtBirthMonth")
        checkList.Add("txtBirthDay")                '生年月日【日】
        checkList.Add("txtNinteiStrYear")
        checkList.Add("txtNinteiStrMonth")
        checkList.Add("txtNinteiStrDay")            '認定有効期間(From)【日】
        checkList.Add("txtNinteiEndYear")
        checkList.Add("txtNinteiEndMonth")
        checkList.Add("txtNinteiEndDay")            '認定有効期間(To)【日】
        checkList.Add("txtStrYear")
        checkList.Add("txtStrMonth")
        checkList.Add("txtStrDay")                  '中止年月日【日】
        checkList.Add("txtEndYear")
        checkList.Add("txtEndMonth")
        checkList.Add("txtEndDay")                  '開始年月日日【日】
        checkList.Add("rbtGender1")
        checkList.Add("rbtGender2")
        checkList.Add("rbtKaigodo1")
        checkList.Add("rbtKaigodo2")
        checkList.Add("rbtKaigodo3")
        checkList.Add("rbtKaigodo4")
        checkList.Add("rbtKaigodo5")
        checkList.Add("rbtKaigodo6")
        checkList.Add("rbtKaigodo7")
    End Sub
    ''' <summary>
    ''' 意見書用データーテーブルコピー
    ''' </summary>
    ''' <param name="dtDoctFrom">コピー元</param>
    ''' <param name="dtDoct">コピー先</param>
    ''' <remarks></remarks>
    Public Sub DoctDataTableCopy(ByVal dtDoctFrom As DataTable, ByRef dtDoct As DataTable)
        ' Builds a template for the next insured person from an existing record. The office,
        ' address, fees, test points and request or creation dates are carried over. The insured
        ' number, names, birth date and sex are blanked. Only Rows(0) of the source is read, so
        ' the source needs at least one row and every column named below, or the exception leaves
        ' this method uncaught.
        Dim dataRow As DataRow
        ' The values are then written into Rows(0), which is this new row only when dtDoct starts
        ' empty. If dtDoct already has rows, the first existing row is overwritten and the added
        ' row stays blank.
        dtDoct.Rows.Add()                                                   '作成依頼書データーテーブルに行を追加

        Dim strWYR As String = ""           '和暦年
        Dim blnRet As Boolean = False
        Dim strYMD As String = ""

        ' This probes for the era column: indexing a DataRow by a name the table lacks throws, so
        ' blnRet ends True only for tables that carry 生年月日(元号)(明治). CreateDoctDataTable never adds
        ' that column, so tables built there skip every year conversion below.
        Try
            strWYR = dtDoctFrom.Rows(0)("生年月日(元号)(明治)").ToString
            blnRet = True
        Catch ex As Exception

        End Try

        dataRow = dtDoct.Rows(0)
        strYMD = dtDoctFrom.Rows(0)("作成年月(年)").ToString
        ' Year conversion applies when the era column exists and the year text is non-empty and
        ' not four characters long. VB's String + Integer then does numeric addition: "30" + 1988
        ' gives 2018, which is stored back as "2018". A four-character year such as "2018" passes
        ' unchanged. Non-numeric text throws InvalidCastException, which nothing here catches.
        If blnRet AndAlso strYMD.Length > 0 AndAlso strYMD.Length <> 4 Then strYMD = strYMD + 1988
        dataRow.Item("作成年月(年)") = strYMD     '作成年月（年月部分）
        dataRow.Item("作成年月(月)") = dtDoctFrom.Rows(0)("作成年月(月)")
        dataRow.Item("保険者番号") = dtDoctFrom.Rows(0)("保険者番号")
        ' The person-specific fields are emptied so the copy cannot be mistaken for the previous
        ' insured person's record. The sex flags below are set to False, not to empty, because
        ' those columns are Boolean.
        dataRow.Item("被保険者番号") = String.Empty
        dataRow.Item("被保険者氏名(ﾌﾘｶﾞﾅ)") = String.Empty
        dataRow.Item("被保険者氏名") = String.Empty
        dataRow.Item("生年月日(年)") = String.Empty
        dataRow.Item("生年月日(月)") = String.Empty
        dataRow.Item("生年月日(日)") = String.Empty
        dataRow.Item("性別(男)") = False
        dataRow.Item("性別(女)") = False
        strYMD = dtDoctFrom.Rows(0)("作成依頼日(年)").ToString
        ' The same conditional year conversion is repeated for each stored date (request, creation
        ' and sending dates); the month and day parts are copied unchanged.
        If blnRet AndAlso strYMD.Length > 0 AndAlso strYMD.Length <> 4 Then strYMD = strYMD + 1988
        dataRow.Item("作成依頼日(年)") = strYMD
        dataRow.Item("作成依頼日(月)") = dtDoctFrom.Rows(0)("作成依頼日(月)")
        dataRow.Item("作成依頼日(日)") = dtDoctFrom.Rows(0)("作成依頼日(日)")
        dataRow.Item("依頼番号") = dtDoctFrom.Rows(0)("依頼番号")
        strYMD = dtDoctFrom.Rows(0)("意見書作成日(年)").ToString
        If blnRet AndAlso strYMD.Length > 0 AndAlso strYMD.Length <> 4 Then strYMD = strYMD + 1988
        dataRow.Item("意見書作成日(年)") = strYMD
        dataRow.Item("意見書作成日(月)") = dtDoctFrom.Rows(0)("意見書作成日(月)")
        dataRow.Item("意見書作成日(日)") = dtDoctFrom.Rows(0)("意見書作成日(日)")
        strYMD = dtDoctFrom.Rows(0)("意見書送付日(年)").ToString
        If blnRet AndAlso strYMD.Length > 0 AndAlso strYMD.Length <> 4 Then strYMD = strYMD + 1988
        dataRow.Item("意見書送付日(年)") = strYMD
        dataRow.Item("意見書送付日(月)") = dtDoctFrom.Rows(0)("意見書送付日(月)")
        dataRow.Item("意見書送付日(日)") = dtDoctFrom.Rows(0)("意見書送付日(日)")
        dataRow.Item("事業所番号") = dtDoctFrom.Rows(0)("事業所番号")
        dataRow.Item("事業所名称") = dtDoctFrom.Rows(0)("事業所名称")
        dataRow.Item("郵便(前3桁)") = dtDoctFrom.Rows(0)("郵便(前3桁)")
        dataRow.Item("郵便(後4桁)") = dtDoctFrom.Rows(0)("郵便(後4桁)")
        dataRow.Item("請求医療機関所在地") = dtDoctFrom.Rows(0)("請求医療機関所在地")
        dataRow.Item("電話番号") = dtDoctFrom.Rows(0)("電話番号")
        ' The form-type and application-type flags are copied as stored. Nothing here enforces
        ' that exactly one flag of each pair is True.
        dataRow.Item("意見書種別(在宅)") = dtDoctFrom.Rows(0)("意見書種別(在宅)")
        dataRow.Item("意見書種別(施設)") = dtDoctFrom.Rows(0)("意見書種別(施設)")
        dataRow.Item("申請種別(新規)") = dtDoctFrom.Rows(0)("申請種別(新規)")
        dataRow.Item("申請種別(継続)") = dtDoctFrom.Rows(0)("申請種別(継続)")
        ' The amounts and points are copied as stored text and are not recalculated, so the totals
        ' stay consistent with the copied points only if they were consistent in the source.
        dataRow.Item("金額") = dtDoctFrom.Rows(0)("金額")
        dataRow.Item("診断(点数)") = dtDoctFrom.Rows(0)("診断(点数)")
        dataRow.Item("診断(摘要)") = dtDoctFrom.Rows(0)("診断(摘要)")
        dataRow.Item("胸部単純X線撮影(点数)") = dtDoctFrom.Rows(0)("胸部単純X線撮影(点数)")
        dataRow.Item("胸部単純X線撮影(摘要)") = dtDoctFrom.Rows(0)("胸部単純X線撮影(摘要)")
        dataRow.Item("血液一般検査(点数)") = dtDoctFrom.Rows(0)("血液一般検査(点数)")
        dataRow.Item("血液一般検査(摘要)") = dtDoctFrom.Rows(0)("血液一般検査(摘要)")
        dataRow.Item("血液化学検査(点数)") = dtDoctFrom.Rows(0)("血液化学検査(点数)")
        dataRow.Item("血液化学検査(摘要)") = dtDoctFrom.Rows(0)("血液化学検査(摘要)")
        dataRow.Item("尿中一般物質定性・半定量検査(点数)") = dtDoctFrom.Rows(0)("尿中一般物質定性・半定量検査(点数)")
        dataRow.Item("尿中一般物質定性・半定量検査(摘要)") = dtDoctFrom.Rows(0)("尿中一般物質定性・半定量検査(摘要)")
        dataRow.Item("合計(点数)") = dtDoctFrom.Rows(0)("合計(点数)")
        dataRow.Item("合計(点数)") = dtDoctFrom.Rows(0)("合計(点数)")
        dataRow.Item("点数合計*10円") = dtDoctFrom.Rows(0)("点数合計*10円")
        dataRow.Item("意見書料") = dtDoctFrom.Rows(0)("意見書料")
        dataRow.Item("診断・検査費用") = dtDoctFrom.Rows(0)("診断・検査費用")
        dataRow.Item("消費税") = dtDoctFrom.Rows(0)("消費税")
        dataRow.Item("請求額合計") = dtDoctFrom.Rows(0)("請求額合計")
    End Sub
    ''' <summary>
    ''' 給付費用データーテーブルコピー
    ''' </summary>
    ''' <param name="dtYosikiFrom">コピー元</param>
    ''' <param name="dtYosiki">コピー先</param>
    ''' <remarks></remarks>
    Public Sub YosikiDataTableCopy(ByVal dtYosikiFrom As DataTable, ByRef dtYosiki As DataTable)
        ' This is the 給付費明細 counterpart of DoctDataTableCopy, with the same precondition that
        ' dtYosiki starts empty so Rows(0) is the added row. Every value is turned into text with
        ' ToString, so a DBNull source value becomes an empty string. The office, care-plan
        ' office, service dates, all 20 detail rows and the summary items are carried over, while
        ' person, certification and care-level fields are reset.
        Dim dataRow As DataRow
        dtYosiki.Rows.Add()                                         '作成依頼書データーテーブルに行を追加
        dataRow = dtYosiki.Rows(0)

        ' The public-fund payer number is kept, but the recipient number is cleared, since a
        ' recipient number belongs to one person.
        dataRow.Item("公費負担者番号") = dtYosikiFrom.Rows(0)("公費負担者番号").ToString
        dataRow.Item("公費受給者番号") = ""

        Dim strWYR As String = ""           '和暦年
        Dim blnRet As Boolean = False
        Dim strYMD As String = ""

        Try
            ' This is the same era-column probe as in DoctDataTableCopy. Tables built by
            ' CreateYosikiDataTable lack this column, so for them blnRet stays False and no year
            ' is converted.
            strWYR = dtYosikiFrom.Rows(0)("生年月日(元号)(明治)").ToString
            blnRet = True
        Catch ex As Exception

        End Try

        strYMD = dtYosikiFrom.Rows(0)("サービス提供年月(年)").ToString
        If blnRet AndAlso strYMD.Length > 0 AndAlso strYMD.Length <> 4 Then strYMD = strYMD + 1988
        dataRow.Item("サービス提供年月(年)") = strYMD
        dataRow.Item("サービス提供年月(月)") = dtYosikiFrom.Rows(0)("サービス提供年月(月)").ToString
        dataRow.Item("保険者番号") = dtYosikiFrom.Rows(0)("保険者番号").ToString
        dataRow.Item("被保険者番号") = ""
        dataRow.Item("被保険者氏名(ﾌﾘｶﾞﾅ)") = ""
        dataRow.Item("被保険者氏名") = ""
        dataRow.Item("生年月日(年)") = ""
        dataRow.Item("生年月日(月)") = ""
        dataRow.Item("生年月日(日)") = ""
        dataRow.Item("性別(男)") = False
        dataRow.Item("性別(女)") = False
        ' All seven care-level flags are cleared, so no level is selected until one is entered for
        ' the new person.
        dataRow.Item("要介護(支援)状態区分(要介護1)") = False
        dataRow.Item("要介護(支援)状態区分(要介護2)") = False
        dataRow.Item("要介護(支援)状態区分(要介護3)") = False
        dataRow.Item("要介護(支援)状態区分(要介護4)") = False
        dataRow.Item("要介護(支援)状態区分(要介護5)") = False
        dataRow.Item("要介護(支援)状態区分(要支援1)") = False
        dataRow.Item("要介護(支援)状態区分(要支援2)") = False
        dataRow.Item("認定有効期間(From)(年)") = ""
        dataRow.Item("認定有効期間(From)(月)") = ""
        dataRow.Item("認定有効期間(From)(日)") = ""
        dataRow.Item("認定有効期間(To)(年)") = ""
        dataRow.Item("認定有効期間(To)(月)") = ""
        dataRow.Item("認定有効期間(To)(日)") = ""
        dataRow.Item("事業所番号") = dtYosikiFrom.Rows(0)("事業所番号").ToString
        dataRow.Item("事業所名称") = dtYosikiFrom.Rows(0)("事業所名称").ToString
        dataRow.Item("郵便(前3桁)") = dtYosikiFrom.Rows(0)("郵便(前3桁)").ToString
        dataRow.Item("郵便(後4桁)") = dtYosikiFrom.Rows(0)("郵便(後4桁)").ToString
        dataRow.Item("事業所所在地") = dtYosikiFrom.Rows(0)("事業所所在地").ToString
        dataRow.Item("電話番号") = dtYosikiFrom.Rows(0)("電話番号").ToString
        ' 作成区分 is copied as free text. PrintFileCreate_Yousiki later prints only three exact
        ' values of it and writes anything else as an empty field.
        dataRow.Item("作成区分") = dtYosikiFrom.Rows(0)("作成区分").ToString
        dataRow.Item("事業所番号(居宅介護支援事業所)") = dtYosikiFrom.Rows(0)("事業所番号(居宅介護支援事業所)").ToString
        dataRow.Item("事業所名称(居宅介護支援事業所)") = dtYosikiFrom.Rows(0)("事業所名称(居宅介護支援事業所)").ToString
        strYMD = dtYosikiFrom.Rows(0)("開始年月日(年)").ToString
        If blnRet AndAlso strYMD.Length > 0 AndAlso strYMD.Length <> 4 Then strYMD = strYMD + 1988
        dataRow.Item("開始年月日(年)") = strYMD
        dataRow.Item("開始年月日(月)") = dtYosikiFrom.Rows(0)("開始年月日(月)").ToString
        dataRow.Item("開始年月日(日)") = dtYosikiFrom.Rows(0)("開始年月日(日)").ToString
        strYMD = dtYosikiFrom.Rows(0)("中止年月日(年)").ToString
        If blnRet AndAlso strYMD.Length > 0 AndAlso strYMD.Length <> 4 Then strYMD = strYMD + 1988
        dataRow.Item("中止年月日(年)") = strYMD
        dataRow.Item("中止年月日(月)") = dtYosikiFrom.Rows(0)("中止年月日(月)").ToString
        dataRow.Item("中止年月日(日)") = dtYosikiFrom.Rows(0)("中止年月日(日)").ToString
        dataRow.Item("中止理由") = dtYosikiFrom.Rows(0)("中止理由").ToString
        '----------------------------------------- サービスの内容　１～２０行分
        For kyhuIndex As Integer = 0 To 19
            ' kyhuIndex + 1 is evaluated before the concatenation because arithmetic binds tighter
            ' than &, so kyhuIndex 0 reads and writes "サービス内容1" and kyhuIndex 19 reaches "…20".
            ' Both tables must have all 20 numbered column groups.
            dataRow.Item("サービス内容" & kyhuIndex + 1) = dtYosikiFrom.Rows(0)("サービス内容" & kyhuIndex + 1).ToString             'サービス内容
            dataRow.Item("サービスコード" & kyhuIndex + 1) = dtYosikiFrom.Rows(0)("サービスコード" & kyhuIndex + 1).ToString     'サービスコード
            dataRow.Item("回数" & kyhuIndex + 1) = dtYosikiFrom.Rows(0)("回数" & kyhuIndex + 1).ToString                         '回数
            dataRow.Item("単位数" & kyhuIndex + 1) = dtYosikiFrom.Rows(0)("単位数" & kyhuIndex + 1).ToString                     '単位数
            dataRow.Item("サービス単位数" & kyhuIndex + 1) = dtYosikiFrom.Rows(0)("サービス単位数" & kyhuIndex + 1).ToString     'サービス単位数
            dataRow.Item("公費分回数" & kyhuIndex + 1) = dtYosikiFrom.Rows(0)("公費分回数" & kyhuIndex + 1).ToString             '公費分回数
            dataRow.Item("公費対象単位数" & kyhuIndex + 1) = dtYosikiFrom.Rows(0)("公費対象単位数" & kyhuIndex + 1).ToString     '公費対象単位数
            dataRow.Item("摘要" & kyhuIndex + 1) = dtYosikiFrom.Rows(0)("摘要" & kyhuIndex + 1).ToString                         '摘要
        Next
        '-------------------------------------------- ２０行分終
        dataRow.Item("①サービス種類コード") = dtYosikiFrom.Rows(0)("①サービス種類コード").ToString    '①サービス種類コード
        ' The summary items ② to ⑬ and both benefit rates are copied as text exactly as stored,
        ' without recomputing them from the detail rows.
        dataRow.Item("②名称") = dtYosikiFrom.Rows(0)("②名称").ToString                                '②名称
        dataRow.Item("③サービス実日数") = dtYosikiFrom.Rows(0)("③サービス実日数").ToString            '③サービス実日数
        dataRow.Item("④計画単位数") = dtYosikiFrom.Rows(0)("④計画単位数").ToString                    '④計画単位数
        dataRow.Item("⑤限度額管理対象単位数") = dtYosikiFrom.Rows(0)("⑤限度額管理対象単位数").ToString    '⑤限度額管理対象単位数
        dataRow.Item("⑥限度額管理対象外単位数") = dtYosikiFrom.Rows(0)("⑥限度額管理対象外単位数").ToString  '⑥限度額管理対象外単位数
        dataRow.Item("⑦給付単位数") = dtYosikiFrom.Rows(0)("⑦給付単位数").ToString                        '⑦給付単位数
        dataRow.Item("⑧公費分単位数") = dtYosikiFrom.Rows(0)("⑧公費分単位数").ToString                    '⑧公費分単位数
        dataRow.Item("⑨単位数単価") = dtYosikiFrom.Rows(0)("⑨単位数単価").ToString                        '⑨単位数単価
        dataRow.Item("⑩保険請求額") = dtYosikiFrom.Rows(0)("⑩保険請求額").ToString                        '⑩保険請求額
        dataRow.Item("⑪利用者負担額") = dtYosikiFrom.Rows(0)("⑪利用者負担額").ToString                    '⑪利用者負担額
        dataRow.Item("⑫公費請求額") = dtYosikiFrom.Rows(0)("⑫公費請求額").ToString                        '⑫公費請求額
        dataRow.Item("⑬公費分本人負担") = dtYosikiFrom.Rows(0)("⑬公費分本人負担").ToString                '⑬公費分本人負担
        dataRow.Item("給付率(保険)") = dtYosikiFrom.Rows(0)("給付率(保険)").ToString                      '給付率(保険)
        dataRow.Item("給付率(公費)") = dtYosikiFrom.Rows(0)("給付率(公費)").ToString                      '給付率(公費)
    End Sub
    ''' <summary>
    ''' 給付費用データーテーブルの作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateYosikiDataTable() As DataTable
        ' Returns an empty table with no rows that defines the 給付費明細 schema. Every column is
        ' String except the sex and care-level flags, which are Boolean. If adding a column
        ' throws, for example on a duplicated name, the Catch returns the partly built table, so
        ' the caller gets fewer columns with no error signal.
        Dim dtYosikiList As New DataTable

        Try
            '公費負担者番号 
            dtYosikiList.Columns.Add("公費負担者番号", System.Type.GetType("System.String"))

            '公費受給者番号 
            dtYosikiList.Columns.Add("公費受給者番号", System.Type.GetType("System.String"))

            'サービス提供年月（年部分） 
            dtYosikiList.Columns.Add("サービス提供年月(年)", System.Type.GetType("System.String"))

            'サービス提供年月（月部分） 
            dtYosikiList.Columns.Add("サービス提供年月(月)", System.Type.GetType("System.String"))

            '保険者番号 
            dtYosikiList.Columns.Add("保険者番号", System.Type.GetType("System.String"))

            '被保険者番号 
            dtYosikiList.Columns.Add("被保険者番号", System.Type.GetType("System.String"))

            '被保険者氏名(ﾌﾘｶﾞﾅ) 
            dtYosikiList.Columns.Add("被保険者氏名(ﾌﾘｶﾞﾅ)", System.Type.GetType("System.String"))

            '被保険者氏名 
            dtYosikiList.Columns.Add("被保険者氏名", System.Type.GetType("System.String"))

            '生年月日（年部分） 
            dtYosikiList.Columns.Add("生年月日(年)", System.Type.GetType("System.String"))

            '生年月日（月部分） 
            dtYosikiList.Columns.Add("生年月日(月)", System.Type.GetType("System.String"))

            '生年月日（日部分） 
            dtYosikiList.Columns.Add("生年月日(日)", System.Type.GetType("System.String"))

            '性別（男） 
            dtYosikiList.Columns.Add("性別(男)", GetType(Boolean))

            '性別（女） 
            dtYosikiList.Columns.Add("性別(女)", GetType(Boolean))

            '要介護（支援）状態区分（要介護１） 
            dtYosikiList.Columns.Add("要介護(支援)状態区分(要介護1)", GetType(Boolean))

            '要介護（支援）状態区分（要介護２）
            dtYosikiList.Columns.Add("要介護(支援)状態区分(要介護2)", GetType(Boolean))

            '要介護（支援）状態区分（要介護３）
            dtYosikiList.Columns.Add("要介護(支援)状態区分(要介護3)", GetType(Boolean))

            '要介護（支援）状態区分（要介護４）
            dtYosikiList.Columns.Add("要介護(支援)状態区分(要介護4)", GetType(Boolean))

            '要介護（支援）状態区分（要介護５）
            dtYosikiList.Columns.Add("要介護(支援)状態区分(要介護5)", GetType(Boolean))

            '要介護（支援）状態区分（要支援１） 
            dtYosikiList.Columns.Add("要介護(支援)状態区分(要支援1)", GetType(Boolean))

            '要介護（支援）状態区分（要支援２） 
            dtYosikiList.Columns.Add("要介護(支援)状態区分(要支援2)", GetType(Boolean))

            '認定有効期間(From)（年部分） 
            dtYosikiList.Columns.Add("認定有効期間(From)(年)", System.Type.GetType("System.String"))

            '認定有効期間(From)（月部分） 
            dtYosikiList.Columns.Add("認定有効期間(From)(月)", System.Type.GetType("System.String"))

            '認定有効期間(From)（日部分） 
            dtYosikiList.Columns.Add("認定有効期間(From)(日)", System.Type.GetType("System.String"))

            '認定有効期間(To)（年部分） 
            dtYosikiList.Columns.Add("認定有効期間(To)(年)", System.Type.GetType("System.String"))

            '認定有効期間(To)（月部分） 
            dtYosikiList.Columns.Add("認定有効期間(To)(月)", System.Type.GetType("System.String"))

            '認定有効期間(To)（日部分） 
            dtYosikiList.Columns.Add("認定有効期間(To)(日)", System.Type.GetType("System.String"))

            '事業所番号 
            dtYosikiList.Columns.Add("事業所番号", System.Type.GetType("System.String"))

            '事業所名称 
            dtYosikiList.Columns.Add("事業所名称", System.Type.GetType("System.String"))

            '郵便(前3桁) 
            dtYosikiList.Columns.Add("郵便(前3桁)", System.Type.GetType("System.String"))

            '郵便(後4桁) 
            dtYosikiList.Columns.Add("郵便(後4桁)", System.Type.GetType("System.String"))

            '事業所所在地 
            dtYosikiList.Columns.Add("事業所所在地", System.Type.GetType("System.String"))

            '電話番号 
            dtYosikiList.Columns.Add("電話番号", System.Type.GetType("System.String"))

            '作成区分 
            dtYosikiList.Columns.Add("作成区分", System.Type.GetType("System.String"))

            ' 事業所番号(居宅介護支援事業所) 
            dtYosikiList.Columns.Add("事業所番号(居宅介護支援事業所)", System.Type.GetType("System.String"))

            ' 事業所名称(居宅介護支援事業所) 
            dtYosikiList.Columns.Add("事業所名称(居宅介護支援事業所)", System.Type.GetType("System.String"))

            '開始年月日（年部分） 
            dtYosikiList.Columns.Add("開始年月日(年)", System.Type.GetType("System.String"))

            '開始年月日（月部分） 
            dtYosikiList.Columns.Add("開始年月日(月)", System.Type.GetType("System.String"))

            '開始年月日（日部分） 
            dtYosikiList.Columns.Add("開始年月日(日)", System.Type.GetType("System.String"))

            '中止年月日（年部分） 
            dtYosikiList.Columns.Add("中止年月日(年)", System.Type.GetType("System.String"))

            '中止年月日（月部分） 
            dtYosikiList.Columns.Add("中止年月日(月)", System.Type.GetType("System.String"))

            '中止年月日（日部分） 
            dtYosikiList.Columns.Add("中止年月日(日)", System.Type.GetType("System.String"))

            '中止理由 
            dtYosikiList.Columns.Add("中止理由", System.Type.GetType("System.String"))

            'サービス内容1～20 
            For i As Integer = 1 To 20
                ' This loop creates 20 groups of 8 columns, each suffixed with the detail row
                ' number; i = 3 gives "サービスコード3". The copy, export and grid code rebuild the same
                ' names by concatenation, so renaming a column here means changing those strings
                ' too.
                dtYosikiList.Columns.Add("サービス内容" & i, System.Type.GetType("System.String"))
                dtYosikiList.Columns.Add("サービスコード" & i, System.Type.GetType("System.String"))
                dtYosikiList.Columns.Add("単位数" & i, System.Type.GetType("System.String"))
                dtYosikiList.Columns.Add("回数" & i, System.Type.GetType("System.String"))
                dtYosikiList.Columns.Add("サービス単位数" & i, System.Type.GetType("System.String"))
                dtYosikiList.Columns.Add("公費分回数" & i, System.Type.GetType("System.String"))
                dtYosikiList.Columns.Add("公費対象単位数" & i, System.Type.GetType("System.String"))
                dtYosikiList.Columns.Add("摘要" & i, System.Type.GetType("System.String"))
            Next

            '①サービス種類コード 
            dtYosikiList.Columns.Add("①サービス種類コード", System.Type.GetType("System.String"))

            '②名称 
            dtYosikiList.Columns.Add("②名称", System.Type.GetType("System.String"))

            '③サービス実日数 
            dtYosikiList.Columns.Add("③サービス実日数", System.Type.GetType("System.String"))

            '④計画単位数 
            dtYosikiList.Columns.Add("④計画単位数", System.Type.GetType("System.String"))

            '⑤限度額管理対象単位数 
            dtYosikiList.Columns.Add("⑤限度額管理対象単位数", System.Type.GetType("System.String"))

            '⑥限度額管理対象外単位数 
            dtYosikiList.Columns.Add("⑥限度額管理対象外単位数", System.Type.GetType("System.String"))

            '⑦給付単位数 
            dtYosikiList.Columns.Add("⑦給付単位数", System.Type.GetType("System.String"))

            '⑧公費分単位数 
            dtYosikiList.Columns.Add("⑧公費分単位数", System.Type.GetType("System.String"))

            '⑨単位数単価 
            dtYosikiList.Columns.Add("⑨単位数単価", System.Type.GetType("System.String"))

            '⑩保険請求額 
            dtYosikiList.Columns.Add("⑩保険請求額", System.Type.GetType("System.String"))

            '⑪利用者負担額 
            dtYosikiList.Columns.Add("⑪利用者負担額", System.Type.GetType("System.String"))

            '⑫公費請求額 
            dtYosikiList.Columns.Add("⑫公費請求額", System.Type.GetType("System.String"))

            '⑬公費分本人負担 
            dtYosikiList.Columns.Add("⑬公費分本人負担", System.Type.GetType("System.String"))

            '給付率(保険) 
            dtYosikiList.Columns.Add("給付率(保険)", System.Type.GetType("System.String"))

            '給付率(公費) 
            dtYosikiList.Columns.Add("給付率(公費)", System.Type.GetType("System.String"))

            Return dtYosikiList

        Catch ex As Exception
            Return dtYosikiList

        End Try

    End Function
    ''' <summary>
    ''' 意見書用データーテーブルの作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateDoctDataTable() As DataTable
        ' Returns the empty 意見書 schema. Dates are split into separate year, month and day text
        ' columns, and the form, application and sex choices are Boolean pairs. As in
        ' CreateYosikiDataTable, a failure part-way returns the columns added so far instead of
        ' raising.
        Dim dtDoctList As New DataTable

        Try
            '作成年月（年部分） 
            dtDoctList.Columns.Add("作成年月(年)", System.Type.GetType("System.String"))

            '作成年月（月部分） 
            dtDoctList.Columns.Add("作成年月(月)", System.Type.GetType("System.String"))

            '保険者番号 
            dtDoctList.Columns.Add("保険者番号", System.Type.GetType("System.String"))

            '被保険者番号 
            dtDoctList.Columns.Add("被保険者番号", System.Type.GetType("System.String"))

            '被保険者氏名(ﾌﾘｶﾞﾅ) 
            dtDoctList.Columns.Add("被保険者氏名(ﾌﾘｶﾞﾅ)", System.Type.GetType("System.String"))

            '被保険者氏名 
            dtDoctList.Columns.Add("被保険者氏名", System.Type.GetType("System.String"))

            '生年月日（年部分） 
            dtDoctList.Columns.Add("生年月日(年)", System.Type.GetType("System.String"))

            '生年月日（月部分） 
            dtDoctList.Columns.Add("生年月日(月)", System.Type.GetType("System.String"))

            '生年月日（日部分） 
            dtDoctList.Columns.Add("生年月日(日)", System.Type.GetType("System.String"))

            '性別（男） 
            dtDoctList.Columns.Add("性別(男)", GetType(Boolean))

            '性別（女） 
            dtDoctList.Columns.Add("性別(女)", GetType(Boolean))

            '事業所番号 
            dtDoctList.Columns.Add("事業所番号", System.Type.GetType("System.String"))

            '事業所名称 
            dtDoctList.Columns.Add("事業所名称", System.Type.GetType("System.String"))

            '郵便(前3桁) 
            dtDoctList.Columns.Add("郵便(前3桁)", System.Type.GetType("System.String"))

            '郵便(後4桁) 
            dtDoctList.Columns.Add("郵便(後4桁)", System.Type.GetType("System.String"))

            '請求医療機関所在地 
            dtDoctList.Columns.Add("請求医療機関所在地", System.Type.GetType("System.String"))

            '電話番号 
            dtDoctList.Columns.Add("電話番号", System.Type.GetType("System.String"))

            '作成依頼日（年部分） 
            dtDoctList.Columns.Add("作成依頼日(年)", System.Type.GetType("System.String"))

            '作成依頼日（月部分） 
            dtDoctList.Columns.Add("作成依頼日(月)", System.Type.GetType("System.String"))

            '作成依頼日（日部分） 
            dtDoctList.Columns.Add("作成依頼日(日)", System.Type.GetType("System.String"))

            '依頼番号 
            dtDoctList.Columns.Add("依頼番号", System.Type.GetType("System.String"))

            '意見書作成年月日 (年)
            dtDoctList.Columns.Add("意見書作成日(年)", System.Type.GetType("System.String"))

            '意見書作成年月日 (月)
            dtDoctList.Columns.Add("意見書作成日(月)", System.Type.GetType("System.String"))

            '意見書作成年月日 (日)
            dtDoctList.Columns.Add("意見書作成日(日)", System.Type.GetType("System.String"))

            '意見書送付年月日 (年)
            dtDoctList.Columns.Add("意見書送付日(年)", System.Type.GetType("System.String"))

            '意見書送付年月日 (月)
            dtDoctList.Columns.Add("意見書送付日(月)", System.Type.GetType("System.String"))

            '意見書送付年月日 (日)
            dtDoctList.Columns.Add("意見書送付日(日)", System.Type.GetType("System.String"))

            '意見書種別(在宅) 
            dtDoctList.Columns.Add("意見書種別(在宅)", GetType(Boolean))

            '意見書種別(施設) 
            dtDoctList.Columns.Add("意見書種別(施設)", GetType(Boolean))

            '申請種別(新規) 
            dtDoctList.Columns.Add("申請種別(新規)", GetType(Boolean))

            '申請種別(継続) 
            dtDoctList.Columns.Add("申請種別(継続)", GetType(Boolean))

            '金額 
            dtDoctList.Columns.Add("金額", System.Type.GetType("System.String"))

            '診断(点数) 
            dtDoctList.Columns.Add("診断(点数)", System.Type.GetType("System.String"))

            '診断(摘要) 
            dtDoctList.Columns.Add("診断(摘要)", System.Type.GetType("System.String"))


            '胸部単純X線撮影(点数) 
            dtDoctList.Columns.Add("胸部単純X線撮影(点数)", System.Type.GetType("System.String"))

            '胸部単純X線撮影(摘要) 
            dtDoctList.Columns.Add("胸部単純X線撮影(摘要)", System.Type.GetType("System.String"))

            '血液一般検査(点数) 
            dtDoctList.Columns.Add("血液一般検査(点数)", System.Type.GetType("System.String"))

            '血液一般検査(摘要) 
            dtDoctList.Columns.Add("血液一般検査(摘要)", System.Type.GetType("System.String"))


            '血液化学検査(点数) 
            dtDoctList.Columns.Add("血液化学検査(点数)", System.Type.GetType("System.String"))

            '血液化学検査(摘要) 
            dtDoctList.Columns.Add("血液化学検査(摘要)", System.Type.GetType("System.String"))


            '尿中一般物質定性・半定量検査(点数) 
            dtDoctList.Columns.Add("尿中一般物質定性・半定量検査(点数)", System.Type.GetType("System.String"))

            '尿中一般物質定性・半定量検査(摘要) 
            dtDoctList.Columns.Add("尿中一般物質定性・半定量検査(摘要)", System.Type.GetType("System.String"))

            '合計(点数) 
            dtDoctList.Columns.Add("合計(点数)", System.Type.GetType("System.String"))

            '点数合計*10円 
            dtDoctList.Columns.Add("点数合計*10円", System.Type.GetType("System.String"))

            '意見書料 
            dtDoctList.Columns.Add("意見書料", System.Type.GetType("System.String"))

            '診断・検査費用 
            dtDoctList.Columns.Add("診断・検査費用", System.Type.GetType("System.String"))

            '消費税 
            dtDoctList.Columns.Add("消費税", System.Type.GetType("System.String"))

            '請求額合計 
            dtDoctList.Columns.Add("請求額合計", System.Type.GetType("System.String"))

            Return dtDoctList

        Catch ex As Exception
            Return dtDoctList

        End Try

    End Function

    ''' <summary>
    ''' 給付費明細票(71①)のヘッダーレコード（制御情報）の作成
    ''' </summary>
    ''' <param name="strDataSyubetu">データ種別</param>
    ''' <param name="strJigyosyoNo">サービス提供事業所番号</param>
    ''' <param name="TempStringBuilder">StringBuilderオブジェクト</param>
    ''' <remarks></remarks>
    Public Sub CSVContolReCord(ByVal intkensu As Integer, ByVal strDataSyubetu As String, ByVal strJigyosyoNo As String, ByRef TempStringBuilder As System.Text.StringBuilder)
        ' Appends one unquoted control record of 12 comma-separated fields with no trailing comma
        ' or line break, so the caller must end the line. The fixed values (submission date "0",
        ' return code "000000" and so on) are written literally. The extraction month comes from
        ' GetSeikyuYm, so the output depends on the day it runs.
        TempStringBuilder.Append("1").Append(",") ' レコード種別(1)
        TempStringBuilder.Append("1").Append(",") ' 行番号(1)
        TempStringBuilder.Append("0").Append(",") ' 提出年月日(8)yyyymmdd形式 0 固定
        TempStringBuilder.Append(intkensu.ToString).Append(",") ' 記録件数(9)
        TempStringBuilder.Append(strDataSyubetu).Append(",") ' データ種別コード(2)
        TempStringBuilder.Append("0").Append(",") ' 返戻区分(1)
        TempStringBuilder.Append("000000").Append(",") ' 返戻理由コード(6)
        TempStringBuilder.Append(strJigyosyoNo).Append(",") ' サービス提供事業者番号(10)
        TempStringBuilder.Append("00").Append(",") ' 資格確認内容(2)
        TempStringBuilder.Append("4").Append(",") ' 審査年月(1)  4:入原連は 固定
        ' For example, a run on the 20th yields the current month as yyyyMM, while a run on the
        ' 21st or later yields the next month.
        TempStringBuilder.Append(GetSeikyuYm).Append(",") ' 抽出年月(6)  歴年月  請求年月をセット
        TempStringBuilder.Append("0") ' 保険者名(40)
    End Sub
    ''' <summary>
    ''' 給付費明細票(71①)データレコードの作成
    ''' </summary>
    ''' <param name="strSeq">連番</param>
    ''' <param name="strServeceYM">サービス提供年月</param>
    ''' <param name="strJigyosyoNo">事業所名</param>
    ''' <param name="strKubetu">様式種別</param>
    ''' <param name="strHobetu">レコード種別</param>
    ''' <param name="strSeikyuKubun">請求区分</param>
    ''' <param name="intkensu">記録件数</param>
    ''' <param name="intDanisu">単位数計</param>
    ''' <param name="intHiyo">費用計</param>
    ''' <param name="intHokenSeikyu">保険給付計</param>
    ''' <param name="intKohiSeikyu">公費負担額計</param>
    ''' <param name="intRiyosya">利用者負担金計</param>
    ''' <param name="TempStringBuilder">StringBuilderオブジェクト</param>
    ''' <remarks></remarks>
    Public Sub YosikiOneCSV(ByVal strSeq As String, _
                                    ByVal strServeceYM As String, _
                                    ByVal strJigyosyoNo As String, _
                                    ByVal strKubetu As String, _
                                    ByVal strHobetu As String, _
                                    ByVal strSeikyuKubun As String, _
                                    ByVal intkensu As Integer, _
                                    ByVal intDanisu As Long, _
                                    ByVal intHiyo As Long, _
                                    ByVal intHokenSeikyu As Long, _
                                    ByVal intKohiSeikyu As Long, _
                                    ByVal intRiyosya As Long, _
                                    ByRef TempStringBuilder As System.Text.StringBuilder)
        ' Appends one 7111 data record. The first two fields are unquoted and every later field is
        ' wrapped in double quotes exactly as passed, with no trailing comma or line break. The
        ' Long totals are written with ToString and no digit grouping, so intHiyo 123456 becomes
        ' "123456".
        TempStringBuilder.Append("2").Append(",") ' レコード番号(1)  2:固定
        TempStringBuilder.Append(strSeq).Append(",") ' 連番(9)　1から始まるシーケンシャルナンバー
        TempStringBuilder.Append("""").Append("7111").Append("""").Append(",") ' 様式種別(4) 固定7111
        TempStringBuilder.Append("""").Append(strServeceYM).Append("""").Append(",") ' サービス提供年月(6)　歴年月
        TempStringBuilder.Append("""").Append(strJigyosyoNo).Append("""").Append(",") ' 事業所名(10)
        TempStringBuilder.Append("""").Append(strKubetu).Append("""").Append(",") ' レコード種別(1)  1伝送  　2原本
        TempStringBuilder.Append("""").Append(strHobetu).Append("""").Append(",") ' 様式種別(1)  1伝送  　2原本
        TempStringBuilder.Append("""").Append(strSeikyuKubun).Append("""").Append(",") ' 請求区分(1)　1新規 2原本(返戻再請求） 4月遅れ
        TempStringBuilder.Append("""").Append(intkensu.ToString).Append("""").Append(",") ' 記録件数 (9)
        TempStringBuilder.Append("""").Append(intDanisu.ToString).Append("""").Append(",") ' 単位数計 (10)
        TempStringBuilder.Append("""").Append(intHiyo.ToString).Append("""").Append(",") ' 費用計 (10)
        TempStringBuilder.Append("""").Append(intHokenSeikyu.ToString).Append("""").Append(",") ' 保険給付計 (10)
        TempStringBuilder.Append("""").Append(intKohiSeikyu.ToString).Append("""").Append(",") ' 公費負担額計 (10)
        TempStringBuilder.Append("""").Append(intRiyosya.ToString).Append("""").Append(",") ' 利用者負担金計 (10)
        ' The remaining fields are fixed: total points "0", an empty receipt number, and "0" for
        ' each of the four service-type unit totals. Only the caller-supplied totals above vary
        ' between records.
        TempStringBuilder.Append("""").Append("0").Append("""").Append(",") ' 介護保険給付総点数 (10)  固定 0 
        TempStringBuilder.Append("""").Append("").Append("""").Append(",") ' レセプト番号 (10)
        TempStringBuilder.Append("""").Append("0").Append("""").Append(",") ' サービス種類別単位数計（在宅）　（10）  左寄せ 0 
        TempStringBuilder.Append("""").Append("0").Append("""").Append(",") ' サービス種類別単位数計（在宅　保険）　（10）左寄せ 0 
        TempStringBuilder.Append("""").Append("0").Append("""").Append(",") ' サービス種類別単位数計（在宅　公費）　（10）左寄せ 0 
        TempStringBuilder.Append("""").Append("0").Append("""") ' サービス種類別単位数計（施設）　（10）左寄せ 0 
    End Sub
#End Region


#Region "コントロール関連"
    ''' <summary>
    ''' コントロール初期化
    ''' </summary>
    ''' <param name="Ctrl">親コントロール</param>
    ''' <remarks></remarks>
    Public Sub InitControl(ByVal Ctrl As Control)
        ' Resets every control under Ctrl, depth first, to an empty state: text cleared, check
        ' boxes and radio buttons unchecked, list selections removed and combo boxes set back to
        ' their first item. There is no Try, so the first exception, such as from an empty combo
        ' box, stops the reset part-way.
        Dim TempControl As Control
        For Each TempControl In Ctrl.Controls
            'Label、CsPanelなどの初期化
            If (TypeOf TempControl Is Label) OrElse (TypeOf TempControl Is CsPanel) Then
                ' Labels and CsPanel controls only have TabStop switched on; their text is left as
                ' is.
                TempControl.TabStop = True
            End If

            'TextBoxの場合
            If (TypeOf TempControl Is TextBox) Then
                ' RichTextBox is tested in a separate branch because it is not a TextBox subclass.
                ' Focus() is called on text boxes, combo boxes and grids before they are reset,
                ' and WinForms ignores Focus() on controls that are hidden or disabled.
                TempControl.Focus()
                TempControl.Text = ""

                'RichTextBoxの場合
            ElseIf (TypeOf TempControl Is RichTextBox) Then
                CType(TempControl, RichTextBox).Clear()

                'ComboBoxの場合
            ElseIf (TypeOf TempControl Is ComboBox) Then
                TempControl.Focus()
                ' SelectedIndex = 0 needs at least one item; an empty combo box throws
                ' ArgumentOutOfRangeException here.
                CType(TempControl, ComboBox).SelectedIndex = 0

                'CheckBoxの場合
            ElseIf (TypeOf TempControl Is CheckBox) Then
                CType(TempControl, CheckBox).Checked = False

                'RadioButtonの場合
            ElseIf (TypeOf TempControl Is RadioButton) Then
                CType(TempControl, RadioButton).Checked = False

                'ListBoxの場合
            ElseIf (TypeOf TempControl Is ListBox) Then
                CType(TempControl, ListBox).ClearSelected()

                'DataGridViewの場合
            ElseIf (TypeOf TempControl Is DataGridView) Then
                TempControl.Focus()
                ' The grid is rebuilt as exactly 20 blank rows, with cell indexes 0 to 7 in the
                ' order service content, code, units, count, service units, public-fund count,
                ' public-fund units and notes. The grid needs at least 8 columns, and Rows.Clear
                ' and Rows.Add throw on a data-bound grid.
                CType(TempControl, DataGridView).Rows.Clear()
                For i As Integer = 0 To 19
                    CType(TempControl, DataGridView).Rows.Add()                                      '明細グリッドに行を追加
                    CType(TempControl, DataGridView).Rows(i).Cells(0).Value = String.Empty          'サービス内容
                    CType(TempControl, DataGridView).Rows(i).Cells(1).Value = String.Empty          'サービスコード
                    CType(TempControl, DataGridView).Rows(i).Cells(2).Value = String.Empty          '単位数
                    CType(TempControl, DataGridView).Rows(i).Cells(3).Value = String.Empty          '回数
                    CType(TempControl, DataGridView).Rows(i).Cells(4).Value = String.Empty          'サービス単位数
                    CType(TempControl, DataGridView).Rows(i).Cells(5).Value = String.Empty          '公費分回数
                    CType(TempControl, DataGridView).Rows(i).Cells(6).Value = String.Empty          '公費対象単位数
                    CType(TempControl, DataGridView).Rows(i).Cells(7).Value = String.Empty          '摘要
                Next
            End If

            '子コントロールがある場合
            If TempControl.Controls.Count > 0 Then
                ' Any control with children is recursed into after its own type branch, so panels,
                ' group boxes and tab pages are walked to any depth.
                InitControl(TempControl)
            End If
        Next

    End Sub

    ''' <summary>
    ''' コントロールを検索する
    ''' </summary>
    ''' <param name="hParent">親コントロール</param>
    ''' <param name="stName">検索対象コントロール名</param>
    ''' <returns>該当コントロール</returns>
    ''' <remarks></remarks>
    Public Function FindControl(ByVal hParent As Control, ByVal stName As String) As Control
        ' Performs a depth-first search that checks a control's descendants before the control
        ' itself. The first match in that order is returned, and Nothing when nothing matches.
        ' WinForms does not enforce unique names, so when a nested control and a later top-level
        ' control share a name, the nested one is returned.
        Dim ctrlFind As Control

        For Each ctrlFind In hParent.Controls
            '子コントロールがある場合は再帰的に検索する
            If (ctrlFind.HasChildren) Then
                Dim ctrlChildFind As Control = FindControl(ctrlFind, stName)

                '再帰呼び出しで見つかった場合は、その時点でそのコントールを返す
                If Not ctrlChildFind Is Nothing Then
                    Return ctrlChildFind
                End If
            End If

            '現在のコントロールと一致するか調べる
            If ctrlFind.Name = stName Then
                Return ctrlFind
            End If
        Next

        'メソッドの最後に達した場合(見つからない場合)は、Nothingを返す
        Return Nothing
    End Function

    ''' <summary>
    ''' メッセージ編集メソッド
    ''' </summary>
    ''' <param name="strItem">表示する項目名</param>
    ''' <param name="strMsg">メッセージ内容</param>
    ''' <returns>編集後文字列</returns>
    ''' <remarks></remarks>
    Public Function ConvMsg(ByVal strItem As String, ByVal strMsg As String) As String
        ' Only the literal "%1" token is replaced, and every occurrence of it is; text without
        ' "%1", including the {0}-style constants above, comes back unchanged.
        strMsg = strMsg.Replace("%1", strItem)
        Return strMsg
    End Function
    ''' <summary>
    ''' 必須チェック
    ''' </summary>
    ''' <param name="ChekHisuTable">項目チェック用データテーブル</param>
    ''' <returns>0：OK、-1：例外</returns>
    ''' <remarks></remarks>
    Public Function HisuCheck(ByRef ChekHisuTable As DataTable, ByVal TabControl As TabControl, ByVal intSelectedTab As Integer) As Integer
        ' Each column name of ChekHisuTable is taken as a control name on the selected tab page.
        ' Row 0 of that column is set to "1" when the control's text is empty or only spaces, and
        ' filled controls leave row 0 untouched. A return of 0 therefore means "checked", not "all
        ' filled"; callers read the flags. A missing control or a missing row 0 throws, and the
        ' result is -1.
        Dim intNumKoumoku As Integer = 0
        Dim strKoumokuMei As String
        Dim TempControl As Control

        Try
            For intNumKoumoku = 0 To ChekHisuTable.Columns.Count - 1
                strKoumokuMei = ChekHisuTable.Columns.Item(intNumKoumoku).ToString
                TempControl = FindControl(TabControl.TabPages.Item(intSelectedTab), strKoumokuMei)
                ' Trim makes a field holding only spaces count as empty, so "   " is flagged.
                If String.IsNullOrEmpty(Trim(TempControl.Text)) Then
                    ChekHisuTable.Rows(0).Item(strKoumokuMei) = "1"
                End If
            Next
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' 半角数字チェックメソッド
    ''' </summary>
    ''' <param name="ChekHankakuSujiTable">項目チェック用データテーブル</param>
    ''' <param name="TabControl">TABコントロール</param>
    ''' <param name="iSelectedTab">選択されているTabページ</param>
    ''' <returns>0：OK、-1：例外</returns>
    ''' <remarks></remarks>
    Public Function HankakuSujiCheck(ByRef ChekHankakuSujiTable As DataTable, ByVal TabControl As TabControl, ByVal iSelectedTab As Integer) As Integer
        ' This is a per-field digit check, driven by the kind code in row 1 of each column, with
        ' failures flagged as "1" in row 0. Empty controls are skipped, so this never flags a
        ' blank field; requiredness is HisuCheck's job. The return is 0 after the loop and -1 on
        ' any exception, such as a control name not on the tab.
        Dim intNumKoumoku As Integer                                    '項目の数
        Dim strKoumokuMei As String                                     '項目名称
        Dim strKoumokuLei As String                                     '項目性質
        Dim strTempStr As String                                        '文字列
        Dim blnTemp As Boolean                                          '戻り値
        Dim TempControl As Control                                      'コントロール

        Try
            For intNumKoumoku = 0 To ChekHankakuSujiTable.Columns.Count - 1
                strKoumokuMei = ChekHankakuSujiTable.Columns.Item(intNumKoumoku).ToString           '項目名称を取得
                strKoumokuLei = ChekHankakuSujiTable.Rows(1).Item(strKoumokuMei).ToString           '項目性質を取得
                TempControl = FindControl(TabControl.TabPages.Item(iSelectedTab), strKoumokuMei)       '項目名称
                strTempStr = TempControl.Text.ToString                                              '項目内容を取得
                If String.IsNullOrEmpty(strTempStr) Then
                    Continue For
                End If
                ' The rules are chosen by code: "1" means digits only after removing commas, so
                ' "1,234" passes and "-5" fails. "2" also allows one leading minus, so "-1,200"
                ' passes. Any other code means plain digits, with dots removed first for
                ' txtUnitApiece alone.
                If String.Equals(strKoumokuLei, "1") Then
                    strTempStr = strTempStr.Replace(",", "")
                    blnTemp = System.Text.RegularExpressions.Regex.Match(strTempStr, "^[0-9]+$").Success
                    If blnTemp = False Then
                        ChekHankakuSujiTable.Rows(0).Item(strKoumokuMei) = "1"
                    End If
                ElseIf String.Equals(strKoumokuLei, "2") Then
                    strTempStr = strTempStr.Replace(",", "")
                    blnTemp = System.Text.RegularExpressions.Regex.Match(strTempStr, "^-?[0-9]+$").Success
                    If blnTemp = False Then
                        ChekHankakuSujiTable.Rows(0).Item(strKoumokuMei) = "1"
                    End If
                Else
                    '文字列に"."があれば外す
                    If String.Equals(TempControl.Name, "txtUnitApiece") Then
                        ' For example, a unit price "11.40" becomes "1140" and passes, while the
                        ' same text in any other control fails because the dot remains.
                        strTempStr = strTempStr.Replace(".", "")
                    End If
                    blnTemp = System.Text.RegularExpressions.Regex.Match(strTempStr, "^[0-9]+$").Success
                    If blnTemp = False Then
                        ChekHankakuSujiTable.Rows(0).Item(strKoumokuMei) = "1"
                    End If
                End If
            Next
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' 半角英数字チェックメソッド
    ''' </summary>
    ''' <param name="ChekHankakuEiSuTable">項目チェック用データテーブル</param>
    ''' <returns>0：OK、-1：例外</returns>
    ''' <remarks></remarks>
    Public Function HankakuEiSuCheck(ByRef ChekHankakuEiSuTable As DataTable, ByVal TabControl As TabControl, ByVal iSelectedTab As Integer) As Integer
        ' Same flag-in-row-0 pattern as HankakuSujiCheck, but without kind codes. After commas are
        ' removed, the text must be ASCII letters or digits only, so "AB,12" passes and full-width
        ' digits such as "１２" fail. Empty controls are skipped.
        Dim intNumKoumoku As Integer
        Dim strKoumokuMei As String
        Dim strTempStr As String
        Dim blnTemp As Boolean
        Dim TempControl As Control

        Try
            For intNumKoumoku = 0 To ChekHankakuEiSuTable.Columns.Count - 1
                strKoumokuMei = ChekHankakuEiSuTable.Columns.Item(intNumKoumoku).ToString
                TempControl = FindControl(TabControl.TabPages.Item(iSelectedTab), strKoumokuMei)
                strTempStr = TempControl.Text.ToString
                If String.IsNullOrEmpty(strTempStr) Then
                    Continue For
                End If
                strTempStr = strTempStr.Replace(",", "")
                blnTemp = System.Text.RegularExpressions.Regex.Match(strTempStr, "^[0-9a-zA-Z]+$").Success
                If blnTemp = False Then
                    ChekHankakuEiSuTable.Rows(0).Item(strKoumokuMei) = "1"
                End If
            Next
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' 半角数字チェックメソッド(メソッド内で使用、入力ONLYは前方チェックチェック)
    ''' </summary>
    ''' <param name="strTemp">コントロールのText値</param>
    ''' <returns>False：半角数字でない、True：半角数字</returns>
    ''' <remarks></remarks>
    Public Function MeisaiHankakuSujiCheck(ByVal strTemp As String) As Boolean
        ' Returns True for an empty string, so a blank cell is never reported by this check.
        ' Otherwise commas are removed and only ASCII digits may remain: "1,500" is True, while
        ' "-1" and "1.5" are False.
        Dim blnTemp As Boolean
        Try
            If String.IsNullOrEmpty(strTemp) Then
                Return True
            End If
            strTemp = strTemp.Replace(",", "")
            blnTemp = System.Text.RegularExpressions.Regex.Match(strTemp, "^[0-9]+$").Success
            If blnTemp = True Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' 半角数字チェックメソッド(メソッド内で使用、入力ONLYは前方チェックチェック)　マイナス値有り
    ''' </summary>
    ''' <param name="strTemp">コントロールのText値</param>
    ''' <returns>False：半角数字でない、True：半角数字</returns>
    ''' <remarks></remarks>
    Public Function MeisaiHankakuSujiCheckM(ByVal strTemp As String) As Boolean
        ' Same as MeisaiHankakuSujiCheck but allows one leading minus: "-1,200" is True, while
        ' "+5" and "--1" are False. The PrintFileCreate_Yousiki export uses it to decide whether a
        ' unit value can be reformatted with CInt.
        Dim blnTemp As Boolean
        Try
            If String.IsNullOrEmpty(strTemp) Then
                Return True
            End If
            strTemp = strTemp.Replace(",", "")
            blnTemp = System.Text.RegularExpressions.Regex.Match(strTemp, "^-?[0-9]+$").Success
            If blnTemp = True Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 半角英数字チェックメソッド(メソッド内で使用、入力ONLYは前方チェックチェック)
    ''' </summary>
    ''' <param name="strTemp">コントロールのText値</param>
    ''' <returns>False：半角英数字でない、True：半角英数字</returns>
    ''' <remarks></remarks>
    Public Function HankakuEiSuCheck(ByVal strTemp As String) As Boolean
        ' This overload checks one string instead of a table: empty is True, and otherwise commas
        ' are removed and only ASCII letters and digits may remain.
        Dim blnTemp As Boolean
        Try
            If String.IsNullOrEmpty(strTemp) Then
                Return True
            End If
            strTemp = strTemp.Replace(",", "")
            blnTemp = System.Text.RegularExpressions.Regex.Match(strTemp, "^[0-9a-zA-Z]+$").Success
            If blnTemp = True Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' バイト数をカウント
    ''' </summary>
    ''' <param name="stTarget">対象文字</param>
    ''' <returns>対象文字のバイト数</returns>
    ''' <remarks></remarks>
    Public Function LenB(ByVal stTarget As String) As Integer
        ' Returns the size in Shift_JIS bytes, not the character count: an ASCII or half-width
        ' kana character counts 1 and a full-width character counts 2, so "山田" counts 4 and "AB"
        ' counts 2.
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(stTarget)
    End Function

    ''' <summary>
    ''' 項目制限のチェックメソッド
    ''' </summary>
    ''' <param name="TempHashTable">各項目バイト数</param>
    ''' <param name="TempDataTable">項目チェック用データテーブル</param>
    ''' <returns>True：正常、False：例外</returns>
    ''' <remarks></remarks>
    Public Function HuruCheck(ByVal TempHashTable As Hashtable, ByRef TempDataTable As DataTable, ByVal TempTabControl As TabControl, ByVal intSelectedTab As Integer) As Boolean
        ' This is a minimum-length check in bytes. A field is flagged "1" in row 0 only when it is
        ' non-empty and shorter than the byte count stored under its name in TempHashTable.
        ' Flagged fields still give True; only an exception gives False, so callers must read the
        ' flags.
        HuruCheck = True
        Dim intNumKoumoku As Integer
        Dim intLenB As Integer
        Dim intMinByte As Integer
        Dim TempControl As Control

        Try
            Dim koumokuMei As String
            For intNumKoumoku = 0 To TempDataTable.Columns.Count - 1
                koumokuMei = TempDataTable.Columns.Item(intNumKoumoku).ToString
                TempControl = FindControl(TempTabControl.TabPages.Item(intSelectedTab), koumokuMei)
                intLenB = LenB(TempControl.Text.ToString)
                intMinByte = CInt(TempHashTable.Item(koumokuMei))
                ' For example, with a minimum of 10, "12345" (5 bytes) is flagged, while an empty
                ' field and a 10-byte value are not. A name absent from the Hashtable gives
                ' CInt(Nothing) = 0, so that field is never flagged.
                If (intLenB > 0 AndAlso intLenB < intMinByte) Then
                    TempDataTable.Rows(0).Item(koumokuMei) = "1"
                End If
            Next
        Catch ex As Exception
            HuruCheck = False
        End Try
    End Function

    ''' <summary>
    ''' 項目制限のチェックメソッド
    ''' </summary>
    ''' <param name="haslist">各項目バイト数</param>
    ''' <param name="maxByteTable">項目チェック用データテーブル</param>
    ''' <returns>True：正常、False：超過あり・例外</returns>
    ''' <remarks></remarks>
    Public Function MaxCheck(ByVal haslist As Hashtable, ByRef maxByteTable As DataTable, ByVal tempTabControl As TabControl, ByVal intSelectedTab As Integer) As Boolean
        ' This is a maximum-length check in bytes that, unlike HuruCheck, also reports through its
        ' return value: False if any field is over its limit or an exception occurs. Over-limit
        ' fields are flagged "1" in row 0, and row 1 decides which separators are ignored when
        ' measuring.
        MaxCheck = True
        Dim intNumKoumoku As Integer
        Dim intLenB As Integer
        Dim intMaxByte As Integer
        Dim strTempStr As String
        Dim strKoumokuMei As String
        Dim TempControl As Control

        Try
            For intNumKoumoku = 0 To maxByteTable.Columns.Count - 1
                strKoumokuMei = maxByteTable.Columns.Item(intNumKoumoku).ToString
                strTempStr = maxByteTable.Rows(1).Item(strKoumokuMei).ToString
                TempControl = FindControl(tempTabControl.TabPages.Item(intSelectedTab), strKoumokuMei)
                ' If row 1 holds "1", commas are removed before counting, so with a limit of 7
                ' "1,234,567" counts 7 and passes. Otherwise, for txtUnitApiece only, dots are
                ' removed. A txtUnitApiece column whose row-1 code is "1" therefore has commas
                ' removed, not dots.
                If String.Equals(strTempStr, "1") Then
                    intLenB = LenB(TempControl.Text.ToString.Replace(",", ""))
                ElseIf String.Equals(strKoumokuMei, "txtUnitApiece") Then
                    intLenB = LenB(TempControl.Text.ToString.Replace(".", ""))
                Else
                    intLenB = LenB(TempControl.Text.ToString)
                End If
                ' A name with no entry in haslist gives a limit of 0, so any non-empty text in
                ' that control is flagged.
                intMaxByte = CInt(haslist.Item(strKoumokuMei))

                If intLenB > intMaxByte Then
                    maxByteTable.Rows(0).Item(strKoumokuMei) = "1"
                    MaxCheck = False
                End If
            Next
        Catch ex As Exception
            MaxCheck = False
        End Try
    End Function

    ''' <summary>
    ''' 日付入力内容のチェックメソッド
    ''' </summary>
    ''' <param name="sYear">年</param>
    ''' <param name="sMonth">月</param>
    ''' <param name="sDay">日</param>
    ''' <returns>true：OK、false：NG</returns>
    ''' <remarks></remarks>
    Public Function CheckYmd(ByVal iFlag As Integer, _
                                 ByVal sYear As String, _
                                 ByVal sMonth As String, _
                                 ByVal sDay As String) As Boolean

        ' Validates a year, month and optional day given as separate strings. The tests run in
        ' order: empty year, empty month, then a numeric year below 1867, each returning False.
        ' CDbl on a non-numeric year throws InvalidCastException, and with no Try here it reaches
        ' the caller. Only then is the date assembled and parsed.
        Dim blnRet As Boolean = True
        Dim newDate As DateTime

        '文字列編集
        Dim strDate As String = sYear & "/" & sMonth

        '入力が空白の場合
        If String.IsNullOrEmpty(sYear) Then
            Return False
        ElseIf String.IsNullOrEmpty(sMonth) Then
            Return False

            '1867年より小さい数字が入力されていた場合
        ElseIf 1867 > CDbl(sYear) Then
            Return False
        End If

        ' With iFlag 1 the day is required and the full date is validated; any other value appends
        ' day "1", so only the year and month are checked. Month "13" fails either way, and month
        ' "4" with day "31" fails only when iFlag is 1.
        If iFlag = 1 Then
            If String.IsNullOrEmpty(sDay) Then
                Return False
            Else
                strDate = strDate & "/" & sDay
            End If
        Else
            strDate = strDate & "/1"
        End If

        '日付が存在するかどうか
        If Not DateTime.TryParse(strDate, newDate) Then
            Return False
        End If

        Return blnRet
    End Function

    ''' <summary>
    ''' 請求年月の取得
    ''' </summary>
    ''' <returns>請求年月(yyyyMM)</returns>
    ''' <remarks></remarks>
    Public Function GetSeikyuYm() As String
        ' Day 21 is the cut-over: days 1 to 20 give the current month and day 21 onward gives the
        ' next month. AddMonths rolls the year over, so a run late in December returns January of
        ' the next year.
        Dim sSeikyuYM As String
        If Now.Day < 21 Then
            sSeikyuYM = Now.ToString("yyyyMM")
        Else
            sSeikyuYM = Now.AddMonths(1).ToString("yyyyMM")
        End If
        Return sSeikyuYM

    End Function
#End Region

#Region "Wareki"
    ''' <summary>
    ''' 西暦変換
    ''' </summary>
    ''' <param name="strTempWareki">和暦の文字列</param>
    ''' <returns>文字列</returns>
    ''' <remarks>正常-0　異常-1</remarks>
    Public Function SeirekiYYYYMM(ByRef strTempWareki As String) As Integer
        ' Rewrites the ByRef argument from "yyyy年M月" to "yyyyMM" on success, so "2018年4月" becomes
        ' "201804". On a parse failure the string is left as it was and -1 is returned. The
        ' Gregorian calendar is set explicitly so "yyyy" is read as a Western year.
        Try
            Dim ci As New System.Globalization.CultureInfo("ja-JP")
            ci.DateTimeFormat.Calendar = New System.Globalization.GregorianCalendar
            strTempWareki = DateTime.ParseExact(strTempWareki, "yyyy年M月", ci).ToString("yyyyMM")
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' 日付チェックメソッド
    ''' </summary>
    ''' <param name="strTempWareki">和暦の文字列</param>
    ''' <returns>正常-0　異常-1</returns>
    ''' <remarks></remarks>
    Public Function PrintDateTimeCheck(ByVal strTempWareki As String, Optional ByVal checkFlg As Integer = 0) As Integer
        ' Only tests parseability; the converted string is discarded. The Japanese calendar is
        ' used so "gg" matches an era name and "yy" the year within that era. checkFlg 1 expects
        ' era, year and month; any other value also requires a day. Text in the other shape
        ' returns -1.
        Try
            Dim ci As New System.Globalization.CultureInfo("ja-JP")
            ci.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar

            If checkFlg = 1 Then
                DateTime.ParseExact(strTempWareki, "ggyy年M月", ci).ToString("yyyyMM")
            Else
                DateTime.ParseExact(strTempWareki, "ggyy年M月d日", ci).ToString("yyyyMMdd")
            End If
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' 西暦変換
    ''' </summary>
    ''' <param name="strTempSeireki">西暦の文字列</param>
    ''' <returns>文字列</returns>
    ''' <remarks></remarks>
    Public Function SeirekiYYYYMMDD(ByRef strTempSeireki As String) As Integer
        ' Works like SeirekiYYYYMM but with a day: text of the form "yyyy年M月d日" is replaced by
        ' "yyyyMMdd" in place, and on failure the argument keeps its original value and -1 is
        ' returned.
        Try
            Dim ci As New System.Globalization.CultureInfo("ja-JP")
            ci.DateTimeFormat.Calendar = New System.Globalization.GregorianCalendar
            strTempSeireki = DateTime.ParseExact(strTempSeireki, "yyyy年M月d日", ci).ToString("yyyyMMdd")
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function
#End Region

#Region "ファイル操作"


    ''' <summary>
    ''' データファイルの保存
    ''' </summary>
    ''' <param name="obj">ファイルデータオブジェクト</param>
    ''' <param name="path">保存パス(ファイル名含む)</param>
    ''' <returns>False:成功　True:失敗</returns>
    ''' <remarks></remarks>
    Public Function SaveToBinaryFile(ByVal obj As Object, _
                                     ByVal path As String) As Boolean

        ' Writes XML, not binary, through an XmlSerializer built for Tdataset with String as an
        ' extra known type, so obj must be a Tdataset. The return is inverted: False means success
        ' and True means any failure. FileMode.Create truncates an existing file first, so a
        ' failure during Serialize can leave it partly written.
        Try

            'XML形式ファイルのシリアライズクラスのインスタンス化
            Dim obSerial As New System.Xml.Serialization.XmlSerializer(GetType(Tdataset), _
                                                    New Type(0) {GetType(String)})

            'ファイル書き込み用のstream生成
            Using filewriter As New IO.FileStream(path, IO.FileMode.Create)

                'serialize実行
                obSerial.Serialize(filewriter, obj)

                'stream ファイル閉じる
            End Using

        Catch ex As Exception
            Return True
        End Try

        Return False

    End Function

    ''' <summary>
    ''' データファイルの読み込み
    ''' </summary>
    ''' <param name="FilePath">読み込みファイルパス</param>
    ''' <param name="tempTdataSet">生成データオブジェクト</param>
    ''' <returns>0：正常、-1：異常</returns>
    ''' <remarks></remarks>
    Public Function LoadFromBinaryFile(ByVal FilePath As String, _
                               ByRef tempTdataSet As Tdataset) As Integer
        ' A missing file returns -1 without touching tempTdataSet, so the caller keeps whatever
        ' object it passed in. On success the ByRef argument is replaced by the deserialized
        ' instance. A malformed file throws inside Deserialize and also returns -1.
        Try

            '　読み込みファイルが存在する場合
            If IO.File.Exists(FilePath) Then

                'XML形式ファイルのシリアライズクラスのインスタンス化
                Dim obSerial As New System.Xml.Serialization.XmlSerializer(GetType(Tdataset))
                'ファイル読み込み用のstreamインスタンス生成
                Using fileStream As New IO.FileStream(FilePath, _
                                                    IO.FileMode.Open)

                    'tdataseを生成データオブジェクトに入れる
                    tempTdataSet = DirectCast(obSerial.Deserialize(fileStream), Tdataset)

                    'stream ファイル閉じる
                End Using

            Else
                'ファイルが存在しない場合
                Return -1

            End If

        Catch ex As Exception
            Return -1

        End Try

        Return 0

    End Function

    ''' <summary>
    ''' DATAバックアップ
    ''' </summary>
    ''' <param name="fileFrom">ファイルのパス(コピー元)</param>
    ''' <param name="fileTo">コピー先のパス</param>
    ''' <param name="dsTemp">セットするデータオブジェクト</param>
    ''' <returns>0：正常、-1：異常</returns>
    ''' <remarks></remarks>
    Public Function FileBackUp(ByVal fileFrom As String, _
                                       ByVal fileTo As String, _
                                       ByVal dsTemp As Tdataset) As Integer
        ' Moves the current file to the backup name, then saves dsTemp under the original name.
        ' The old backup is deleted first because File.Move throws when the destination exists. If
        ' fileFrom does not exist yet, nothing is moved and the save simply creates it.
        Try
            If System.IO.File.Exists(fileFrom) Then             ' ファイルが存在する場合
                If System.IO.File.Exists(fileTo) Then           ' 退避先ファイルが存在する場合
                    System.IO.File.Delete(fileTo)               'ファイルを削除する
                End If

                System.IO.File.Move(fileFrom, fileTo)
            End If

            ' A failed save is reported as -1, even after the move has gone through.
            If SaveToBinaryFile(dsTemp, fileFrom) Then Return -1

            Return 0

        Catch ex As Exception
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' ファイルコピー
    ''' </summary>
    ''' <param name="fileFrom">コピー元ファイルパス</param>
    ''' <param name="fileTo">コピー先ファイルパス</param>
    ''' <returns>0：正常、-1：異常</returns>
    ''' <remarks></remarks>
    Public Function FileCopy(ByVal fileFrom As String, _
                             ByVal fileTo As String, _
                             ByVal nowFilePath As String) As Integer
        ' After this runs, fileFrom no longer exists: its content sits at fileTo and a copy at
        ' nowFilePath. File.Copy without overwrite throws if nowFilePath already exists, which
        ' returns -1 after the move has already happened.
        Try
            If System.IO.File.Exists(fileTo) Then           ' コピー先ファイルが存在する場合
                System.IO.File.Delete(fileTo)               'ファイルを削除する
            End If

            'ファイルを移動
            System.IO.File.Move(fileFrom, fileTo)

            '完了した帳票を現在帳票の位置にコピーする
            System.IO.File.Copy(fileTo, nowFilePath)

            Return 0

        Catch ex As Exception
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' ファイル削除
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FileDelete(ByVal fileName As String) As Integer
        ' File.Delete does not throw when the file is absent, so a missing file still returns 0. A
        ' missing directory, a file in use or a denied delete throws and returns -1.
        Try

            '指定のファイルを削除する
            IO.File.Delete(fileName)

            Return 0

        Catch ex As Exception
            Return -1

        End Try

    End Function

    ''' <summary>
    ''' 初期ファイルの更新処理
    ''' </summary>
    ''' <param name="GamenFlag">画面フラグ</param>
    ''' <returns>0：正常、-1：異常</returns>
    ''' <remarks></remarks>
    Public Function IntialFileSyori(ByVal GamenFlag As String) As Integer
        ' Stores GamenFlag as the text of the root element StartWindow in InitialFile. The file is
        ' updated when it exists and created otherwise.
        Try

            If IO.File.Exists(InitialFile) = True Then
                Dim xdoc As System.Xml.Linq.XDocument

                'Xmlファイルの変更
                xdoc = XDocument.Load(InitialFile)
                ' XDocument.Element finds only a root element with this exact name. A file whose
                ' root has a different name gives Nothing here, and the resulting exception
                ' returns -1. Only the root element is saved back, so anything outside it is not
                ' written again.
                xdoc.Element("StartWindow").Value = GamenFlag
                xdoc.Element("StartWindow").Save(InitialFile)

            Else
                ' Failures while creating the new file are swallowed by this inner Try, so the
                ' function still returns 0 even when the file was not written.
                Try
                    'ファイルもない場合

                    'XMLファイルの作成
                    Dim xdoc As System.Xml.Linq.XDocument
                    xdoc = New System.Xml.Linq.XDocument(
                        New System.Xml.Linq.XDeclaration(
                            "1.0",
                            "shift-jis",
                            Nothing
                            )
                    )

                    Dim Root As New System.Xml.Linq.XElement("StartWindow")
                    xdoc.Add(Root)

                    Root.Value = GamenFlag

                    'ファイルの保存
                    xdoc.Save(InitialFile)
                Catch ex As Exception

                End Try
            End If


            Return 0

        Catch ex As Exception
            Return -1

        End Try

    End Function

#End Region

#Region "帳票印刷について"
    ''' <summary>
    ''' プロファイル文字列の取得
    ''' </summary>
    Public Declare Ansi Function GetProfileString Lib "kernel32" Alias "GetProfileStringA" (ByVal lpAppName As String, _
                                                                                          ByVal lpKeyName As String, _
                                                                                          ByVal lpDefault As String, _
                                                                                          ByVal lpReturnedString As String, _
                                                                                          ByVal nSize As Integer) As Integer

    ''' <summary>
    ''' 帳票印刷
    ''' </summary>
    Public Declare Ansi Function ReportPrint Lib "ReportPrinter.dll" (ByVal XMLFile As String, _
                                                                     ByVal CsvFile As String, _
                                                                     ByVal PrintMode As Integer, _
                                                                     ByVal PrintName As String, _
                                                                     ByRef ErrCode As Integer, _
                                                                     ByVal ErrMassage As System.Text.StringBuilder) As Integer

    ''' <summary>
    ''' デフォルトプリンター名を取得
    ''' </summary>
    ''' <param name="lngErrCD">[out]エラーコード</param>
    ''' <param name="strErrMsg">[out]エラーメッセージ</param>
    ''' <returns>デフォルトプリンター名</returns>
    ''' <remarks></remarks>
    Public Function GetPrinter(ByRef lngErrCD As Integer, _
                               ByRef strErrMsg As System.Text.StringBuilder) As String
        ' Reads the default printer from the "device" key of the "windows" profile section. The
        ' value is expected to hold comma-separated parts, and the text before the first comma is
        ' returned as the printer name. The result is also signalled through the out parameters:
        ' code 0 with an empty message on success, and the VB Err number and description with an
        ' empty return on failure.
        Try
            Dim lngRet As Integer
            Dim lngSize As Integer
            Dim strBuf As String
            Dim intLen As Short
            Dim strRet As String

            ' The buffer is 50 characters, so a longer value is cut short. If the returned text
            ' has no comma (for example the default "未定義" when the key is absent), InStr gives 0
            ' and Left with length -1 throws, which leads to the error path.
            lngSize = 50
            strBuf = New String(CChar(vbNullChar), lngSize)
            lngRet = GetProfileString("windows", "device", "未定義", strBuf, lngSize)
            intLen = CShort(InStr(strBuf, ","))
            strRet = Left(strBuf, intLen - 1)


            lngErrCD = 0
            strErrMsg.Append("")
            Return strRet

        Catch ex As Exception
            lngErrCD = Err.Number
            strErrMsg.Append(Err.Description)
            Return ""

        End Try
    End Function

    ''' <summary>
    ''' 給付費明細票(71①)印刷ファイルの作成
    ''' </summary>
    ''' <param name="FilePath">CSVファイル保存先パス</param>
    ''' <returns>-1：エラー発生、0：正常終了</returns>
    ''' <remarks></remarks>
    Public Function PrintFileCreate_Yousiki(ByVal FilePath As String) As Integer

        ' Writes every 給付費明細 record in dsYosiki to one UTF-16 CSV file. Each record produces one
        ' H1 header line, twenty D1 detail lines and one T1 trailer line. Dates are written as
        ' "年月日" text only when they parse as real dates, and anything that fails to parse becomes
        ' an empty quoted field. Any exception, including a missing column or dsYosiki being
        ' Nothing, returns -1 and writes no file.
        Dim strHeaderType As String 'ヘッダータイプ
        Dim strDataType As String   'データタイプ
        Dim strTrailType As String  'トレーラータイプ

        '総数
        Dim intLoopNum As Integer = 0
        Dim intUnitNum As Integer = 0
        Dim intTotalNum As Integer = 0
        Dim Seq As Integer = 1

        'DSサービスの全項目
        Dim strDSHead As New System.Text.StringBuilder
        Dim strSGHead As New System.Text.StringBuilder
        Dim strSGDataAST As New System.Text.StringBuilder
        Dim strSGDataST As New System.Text.StringBuilder
        Dim strSGDataSB As New System.Text.StringBuilder
        Dim strSGTrail As New System.Text.StringBuilder
        Dim strSGTrailST As New System.Text.StringBuilder
        Dim strSGTrailSB As New System.Text.StringBuilder
        Dim strDSTrail As New System.Text.StringBuilder

        '総金額
        Dim reseiritu As Integer = 0
        Dim hokenSeikyu As Integer = 0
        Dim kouhiSeikyu As Integer = 0    'サービス種類別給付率算定用

        'サービス数
        Dim serviceST As Integer = 0
        Dim serviceSB As Integer = 0
        Dim hokeniryouST As Integer = 0
        Dim rouken1ST As Integer = 0
        Dim rouken2ST As Integer = 0
        Dim hokeniryouSB As Integer = 0
        Dim roukens1SB As Integer = 0
        Dim roukens2SB As Integer = 0

        ' These tags begin each line and tell the lines apart: H1 is the per-record header, D1 is
        ' one detail row and T1 is the per-record summary.
        strHeaderType = "H1"
        strDataType = "D1"
        strTrailType = "T1"

        Dim blnRet As Boolean

        Dim strOneLine As New System.Text.StringBuilder
        Dim rowIndex As Integer

        Dim drSourceDS As DataTable
        Dim rowCnt As Integer
        Dim strTemp As String
        Dim strTemp_2 As String

        Try
            If dsYosiki.DdataSet.Tables.Count > 0 Then

                ' Tables are visited newest first: with 3 tables, rowIndex 0, 1, 2 reads tables 2,
                ' 1, 0, so the last-added record is printed first.
                For rowIndex = 0 To dsYosiki.DdataSet.Tables.Count - 1
                    'SourceData
                    rowCnt = dsYosiki.DdataSet.Tables.Count - 1 - rowIndex
                    drSourceDS = dsYosiki.DdataSet.Tables(rowCnt)
                    strTemp = ""
                    blnRet = False
                    strTemp_2 = ""

                    ' This is the same era-column probe as in the copy helpers; only tables that
                    ' have 生年月日(元号)(明治) get their two- or three-digit years converted below.
                    Try
                        strTemp = drSourceDS.Rows(0)("生年月日(元号)(明治)").ToString
                        blnRet = True
                    Catch ex As Exception

                    End Try

                    'Write Head Data
                    'Below:Service
                    ' --- 共通ヘッダ ---
                    strOneLine.Append("""").Append(strHeaderType).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("公費負担者番号").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("公費受給者番号").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    Dim strYMD As String
                    Dim dtDateTime As DateTime
                    strTemp_2 = drSourceDS.Rows(0)("サービス提供年月(年)").ToString
                    ' The year-month is checked by parsing it with day 1 appended: year "2018" and
                    ' month "4" give "2018/4/1", which parses, so "2018年4月" is written. Month "13"
                    ' fails the parse and an empty field is written instead.
                    If blnRet AndAlso strTemp_2.Length > 0 AndAlso strTemp_2.Length <> 4 Then
                        strTemp_2 = strTemp_2 + 1988
                    End If
                    strYMD = strTemp_2 & "年" & drSourceDS.Rows(0)("サービス提供年月(月)").ToString & "月"
                    If DateTime.TryParse(strYMD.Replace("年", "/").Replace("月", "/") & "1", dtDateTime) Then
                        strOneLine.Append("""").Append(strYMD).Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("").Append("""")
                        strOneLine.Append(",")
                    End If


                    strTemp = drSourceDS.Rows(0)("保険者番号").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("事業所番号").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("被保険者番号").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("被保険者氏名").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("被保険者氏名(ﾌﾘｶﾞﾅ)").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    Dim strYear As String = drSourceDS.Rows(0)("生年月日(年)").ToString
                    Dim strMonth As String = drSourceDS.Rows(0)("生年月日(月)").ToString
                    Dim strDay As String = drSourceDS.Rows(0)("生年月日(日)").ToString
                    Dim birthdayyyyMMdd As String = String.Empty
                    ' The birth year uses the era flag instead of the fixed 1988 offset: 明治 adds
                    ' 1867, 大正 1911 and 昭和 1925, so "50" with 昭和 set becomes 1975. If none of
                    ' these flags is True, the year is left as typed.
                    If blnRet AndAlso strYear.Length > 0 AndAlso strYear.Length <> 4 Then

                        If String.Equals(drSourceDS.Rows(0)("生年月日(元号)(明治)").ToString, "True") Then
                            strYear = strYear + 1867
                        ElseIf String.Equals(drSourceDS.Rows(0)("生年月日(元号)(大正)").ToString, "True") Then
                            strYear = strYear + 1911
                        ElseIf String.Equals(drSourceDS.Rows(0)("生年月日(元号)(昭和)").ToString, "True") Then
                            strYear = strYear + 1925
                        End If

                    End If
                    birthdayyyyMMdd = strYear & "年" & strMonth & "月" & strDay & "日"
                    If DateTime.TryParse(birthdayyyyMMdd.Replace("年", "/").Replace("月", "/").Replace("日", ""), dtDateTime) Then
                        strOneLine.Append("""").Append(birthdayyyyMMdd).Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("").Append("""")
                        strOneLine.Append(",")
                    End If

                    Dim strMan As String = drSourceDS.Rows(0)("性別(男)").ToString
                    Dim strWoman As String = drSourceDS.Rows(0)("性別(女)").ToString
                    ' When both flags are True, "男" is written because it is tested first; when
                    ' neither is True, the field is empty.
                    If String.Equals(strMan, "True") Then
                        strOneLine.Append("""").Append("男").Append("""")
                        strOneLine.Append(",")
                    ElseIf String.Equals(strWoman, "True") Then
                        strOneLine.Append("""").Append("女").Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("").Append("""")
                        strOneLine.Append(",")
                    End If

                    Dim KaigodoLv1 As String = drSourceDS.Rows(0)("要介護(支援)状態区分(要介護1)").ToString
                    Dim KaigodoLv2 As String = drSourceDS.Rows(0)("要介護(支援)状態区分(要介護2)").ToString
                    Dim KaigodoLv3 As String = drSourceDS.Rows(0)("要介護(支援)状態区分(要介護3)").ToString
                    Dim KaigodoLv4 As String = drSourceDS.Rows(0)("要介護(支援)状態区分(要介護4)").ToString
                    Dim KaigodoLv5 As String = drSourceDS.Rows(0)("要介護(支援)状態区分(要介護5)").ToString
                    Dim ShienLv1 As String = drSourceDS.Rows(0)("要介護(支援)状態区分(要支援1)").ToString
                    Dim ShienLv2 As String = drSourceDS.Rows(0)("要介護(支援)状態区分(要支援2)").ToString
                    ' Exactly one level is printed: the first flag that is True in the order 要介護1
                    ' to 5, then 要支援1 to 2, and an empty field when none is set.
                    If String.Equals(KaigodoLv1, "True") Then
                        strOneLine.Append("""").Append("要介護1").Append("""")
                        strOneLine.Append(",")
                    ElseIf String.Equals(KaigodoLv2, "True") Then
                        strOneLine.Append("""").Append("要介護2").Append("""")
                        strOneLine.Append(",")
                    ElseIf String.Equals(KaigodoLv3, "True") Then
                        strOneLine.Append("""").Append("要介護3").Append("""")
                        strOneLine.Append(",")
                    ElseIf String.Equals(KaigodoLv4, "True") Then
                        strOneLine.Append("""").Append("要介護4").Append("""")
                        strOneLine.Append(",")
                    ElseIf String.Equals(KaigodoLv5, "True") Then
                        strOneLine.Append("""").Append("要介護5").Append("""")
                        strOneLine.Append(",")
                    ElseIf String.Equals(ShienLv1, "True") Then
                        strOneLine.Append("""").Append("要支援1").Append("""")
                        strOneLine.Append(",")
                    ElseIf String.Equals(ShienLv2, "True") Then
                        strOneLine.Append("""").Append("要支援2").Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("").Append("""")
                        strOneLine.Append(",")
                    End If

                    Dim strMonthF As String = drSourceDS.Rows(0)("認定有効期間(From)(月)").ToString
                    Dim strDayF As String = drSourceDS.Rows(0)("認定有効期間(From)(日)").ToString

                    strTemp_2 = drSourceDS.Rows(0)("認定有効期間(From)(年)").ToString
                    If blnRet AndAlso strTemp_2.Length > 0 AndAlso strTemp_2.Length <> 4 Then
                        strTemp_2 = strTemp_2 + 1988
                    End If
                    strYMD = strTemp_2 & "年" & strMonthF & "月" & strDayF & "日"
                    If DateTime.TryParse(strYMD.Replace("年", "/").Replace("月", "/").Replace("日", ""), dtDateTime) Then
                        strOneLine.Append("""").Append(strYMD).Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("").Append("""")
                        strOneLine.Append(",")
                    End If

                    Dim strMonthT As String = drSourceDS.Rows(0)("認定有効期間(To)(月)").ToString
                    Dim strDayT As String = drSourceDS.Rows(0)("認定有効期間(To)(日)").ToString
                    strTemp_2 = drSourceDS.Rows(0)("認定有効期間(To)(年)").ToString
                    If blnRet AndAlso strTemp_2.Length > 0 AndAlso strTemp_2.Length <> 4 Then
                        strTemp_2 = strTemp_2 + 1988
                    End If
                    strYMD = strTemp_2 & "年" & strMonthT & "月" & strDayT & "日"
                    If DateTime.TryParse(strYMD.Replace("年", "/").Replace("月", "/").Replace("日", ""), dtDateTime) Then
                        strOneLine.Append("""").Append(strYMD).Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("").Append("""")
                        strOneLine.Append(",")
                    End If

                    ' Only these three exact strings are printed; any other value, including one
                    ' with different spacing or punctuation, becomes an empty field.
                    Dim sakuseiKBN As String = drSourceDS.Rows(0)("作成区分").ToString
                    If String.Equals(sakuseiKBN, "1.居宅介護支援事業者作成") Then
                        strOneLine.Append("""").Append("1.居宅介護支援事業者作成").Append("""")
                        strOneLine.Append(",")
                    ElseIf String.Equals(sakuseiKBN, "2.被保険者自己作成") Then
                        strOneLine.Append("""").Append("2.被保険者自己作成").Append("""")
                        strOneLine.Append(",")
                    ElseIf String.Equals(sakuseiKBN, "3.介護予防支援事業者作成") Then
                        strOneLine.Append("""").Append("3.介護予防支援事業者作成").Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("""")
                        strOneLine.Append(",")
                    End If

                    strTemp = drSourceDS.Rows(0)("事業所番号(居宅介護支援事業所)").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    Dim strMonthS As String = drSourceDS.Rows(0)("開始年月日(月)").ToString
                    Dim strDayS As String = drSourceDS.Rows(0)("開始年月日(日)").ToString
                    strTemp_2 = drSourceDS.Rows(0)("開始年月日(年)").ToString
                    If blnRet AndAlso strTemp_2.Length > 0 AndAlso strTemp_2.Length <> 4 Then
                        strTemp_2 = strTemp_2 + 1988
                    End If
                    strYMD = strTemp_2 & "年" & strMonthS & "月" & strDayS & "日"
                    If DateTime.TryParse(strYMD.Replace("年", "/").Replace("月", "/").Replace("日", ""), dtDateTime) Then
                        strOneLine.Append("""").Append(strYMD).Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("").Append("""")
                        strOneLine.Append(",")
                    End If

                    Dim strMonthE As String = drSourceDS.Rows(0)("中止年月日(月)").ToString
                    Dim strDayE As String = drSourceDS.Rows(0)("中止年月日(日)").ToString
                    strTemp_2 = drSourceDS.Rows(0)("中止年月日(年)").ToString
                    If blnRet AndAlso strTemp_2.Length > 0 AndAlso strTemp_2.Length <> 4 Then
                        strTemp_2 = strTemp_2 + 1988
                    End If
                    strYMD = strTemp_2 & "年" & strMonthE & "月" & strDayE & "日"
                    If DateTime.TryParse(strYMD.Replace("年", "/").Replace("月", "/").Replace("日", ""), dtDateTime) Then
                        strOneLine.Append("""").Append(strYMD).Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("").Append("""")
                        strOneLine.Append(",")
                    End If

                    ' This field ends the H1 line. Empty text and the seven listed reasons, which
                    ' use the full-width period, are written verbatim, followed by the line break.
                    strTemp = drSourceDS.Rows(0)("中止理由").ToString
                    If String.IsNullOrEmpty(strTemp) Then
                        strTemp = ""
                        strOneLine.Append("""").Append(strTemp).Append("""").Append(Environment.NewLine)
                    ElseIf String.Equals(strTemp, "1．非該当") Then
                        strOneLine.Append("""").Append("1．非該当").Append("""").Append(Environment.NewLine)
                    ElseIf String.Equals(strTemp, "3．医療機関入院") Then
                        strOneLine.Append("""").Append("3．医療機関入院").Append("""").Append(Environment.NewLine)
                    ElseIf String.Equals(strTemp, "4．死亡") Then
                        strOneLine.Append("""").Append("4．死亡").Append("""").Append(Environment.NewLine)
                    ElseIf String.Equals(strTemp, "5．その他") Then
                        strOneLine.Append("""").Append("5．その他").Append("""").Append(Environment.NewLine)
                    ElseIf String.Equals(strTemp, "6．介護老人福祉施設入所") Then
                        strOneLine.Append("""").Append("6．介護老人福祉施設入所").Append("""").Append(Environment.NewLine)
                    ElseIf String.Equals(strTemp, "7．介護老人保健施設入所") Then
                        strOneLine.Append("""").Append("7．介護老人保健施設入所").Append("""").Append(Environment.NewLine)
                    ElseIf String.Equals(strTemp, "8．介護療養型医療施設入所") Then
                        strOneLine.Append("""").Append("8．介護療養型医療施設入所").Append("""").Append(Environment.NewLine)
                    End If
                    'Write Detail Data
                    'Below:DetailA
                    Dim strTempA As String = String.Empty
                    ' All 20 D1 lines are always written, so blank detail rows still print as
                    ' lines of empty quoted fields.
                    For rowIndexA As Integer = 1 To 20 Step 1
                        ' --- 共通ヘッダ ---
                        strOneLine.Append("""").Append(strDataType).Append("""")
                        strOneLine.Append(",")

                        strTempA = drSourceDS.Rows(0)("サービス内容" & rowIndexA).ToString
                        strOneLine.Append("""").Append(strTempA).Append("""")
                        strOneLine.Append(",")

                        strTempA = drSourceDS.Rows(0)("サービスコード" & rowIndexA).ToString
                        strOneLine.Append("""").Append(strTempA).Append("""")
                        strOneLine.Append(",")

                        strTempA = drSourceDS.Rows(0)("回数" & rowIndexA).ToString
                        strOneLine.Append("""").Append(strTempA).Append("""")
                        strOneLine.Append(",")

                        strTempA = drSourceDS.Rows(0)("単位数" & rowIndexA).ToString
                        ' Numeric unit values are regrouped for printing: "12345" becomes "12,345"
                        ' and "-300" stays "-300". Text that fails MeisaiHankakuSujiCheckM is
                        ' printed as typed. A digit string beyond Integer range makes CInt throw,
                        ' which ends the whole export with -1.
                        If Not String.IsNullOrEmpty(strTempA) AndAlso MeisaiHankakuSujiCheckM(strTempA) Then
                            strTempA = Format(CInt(strTempA), "#,##0")
                        End If
                        strOneLine.Append("""").Append(strTempA).Append("""")
                        strOneLine.Append(",")

                        strTempA = drSourceDS.Rows(0)("サービス単位数" & rowIndexA).ToString
                        If Not String.IsNullOrEmpty(strTempA) AndAlso MeisaiHankakuSujiCheckM(strTempA) Then
                            strTempA = Format(CInt(strTempA), "#,##0")
                        End If
                        strOneLine.Append("""").Append(strTempA).Append("""")
                        strOneLine.Append(",")

                        strTempA = drSourceDS.Rows(0)("公費分回数" & rowIndexA).ToString
                        strOneLine.Append("""").Append(strTempA).Append("""")
                        strOneLine.Append(",")

                        strTempA = drSourceDS.Rows(0)("公費対象単位数" & rowIndexA).ToString
                        If Not String.IsNullOrEmpty(strTempA) AndAlso MeisaiHankakuSujiCheckM(strTempA) Then
                            strTempA = Format(CInt(strTempA), "#,##0")
                        End If
                        strOneLine.Append("""").Append(strTempA).Append("""")
                        strOneLine.Append(",")

                        strTempA = drSourceDS.Rows(0)("摘要" & rowIndexA).ToString
                        strOneLine.Append("""").Append(strTempA).Append("""").Append(Environment.NewLine)
                    Next

                    'Write Detail Data
                    'Below:DetailB
                    ' --- 共通ヘッダ ---
                    strOneLine.Append("""").Append(strTrailType).Append("""")
                    strOneLine.Append(",")

                    ' The T1 summary values from ① to the benefit rates are printed exactly as
                    ' stored, without the digit grouping applied to the detail units.
                    strTemp = drSourceDS.Rows(0)("①サービス種類コード").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("②名称").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("③サービス実日数").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("④計画単位数").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("⑤限度額管理対象単位数").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("⑥限度額管理対象外単位数").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("⑦給付単位数").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("⑧公費分単位数").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("⑨単位数単価").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("⑩保険請求額").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("⑪利用者負担額").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("⑫公費請求額").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("⑬公費分本人負担").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("給付率(保険)").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("給付率(公費)").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""").Append(Environment.NewLine)

                Next
            End If

            '出力
            Using objCSV As New System.IO.StreamWriter(FilePath, False, System.Text.Encoding.Unicode)
                ' The file is opened with append set to False, so it is overwritten, and
                ' Encoding.Unicode writes UTF-16 little-endian with a byte-order mark. WriteLine
                ' adds one more line break after content that already ends with one, and an empty
                ' dataset produces a file with just that line break.
                objCSV.WriteLine(strOneLine)
                objCSV.Flush()
            End Using

            Return 0

        Catch ex As Exception
            Return -1

        End Try


    End Function

    ''' <summary>
    ''' 意見書(71C)印刷ファイルの作成
    ''' </summary>
    ''' <param name="FilePath">CSVファイル保存先パス</param>
    ''' <returns>-1：エラー発生、0：正常終了</returns>
    ''' <remarks></remarks>
    Public Function PrintFileCreate_doc(ByVal FilePath As String) As Integer

        ' Writes every 意見書 record in dsDoct to one UTF-16 CSV file, with one H1 line of person,
        ' office, date and test-point fields and one T1 line of fee totals per record. Records are
        ' taken newest first, dates are validated before printing, and any exception returns -1
        ' without writing the file.
        Dim strHeaderType As String 'ヘッダータイプ
        Dim strTrailType As String  'トレーラータイプ
        Dim Seq As Integer = 1

        Dim strOneLine As System.Text.StringBuilder
        Dim rowIndex As Integer

        Dim drSourceDS As DataTable
        Dim rowCnt As Integer
        Dim strTemp As String
        Dim strTemp_2 As String

        strHeaderType = "H1"
        strTrailType = "T1"

        Try
            ' The builder is created inside the Try, so a failure at any point, including dsDoct
            ' being Nothing, leads to the -1 return.
            strOneLine = New System.Text.StringBuilder

            If dsDoct.DdataSet.Tables.Count > 0 Then
                'SourceData
                For rowIndex = 0 To dsDoct.DdataSet.Tables.Count - 1
                    ' The table index is counted down from the last one, so the newest record
                    ' appears first in the file.
                    rowCnt = dsDoct.DdataSet.Tables.Count - 1 - rowIndex
                    drSourceDS = dsDoct.DdataSet.Tables(rowCnt)

                    Dim blnRet As Boolean
                    Dim strBirthday As String
                    'Write Head Data
                    'Below:DetailA
                    strBirthday = ""
                    blnRet = False
                    strTemp_2 = ""

                    ' Era-column probe, as in PrintFileCreate_Yousiki; blnRet gates every year
                    ' conversion for this record.
                    Try
                        strBirthday = drSourceDS.Rows(0)("生年月日(元号)(明治)").ToString
                        blnRet = True
                    Catch ex As Exception

                    End Try

                    ' --- 共通ヘッダ ---

                    '印刷ファイル変換を超えて出力
                    strOneLine.Append("""").Append(strHeaderType).Append("""")
                    strOneLine.Append(",")

                    Dim strYMD As String
                    Dim dtDateTime As DateTime
                    strTemp_2 = drSourceDS.Rows(0)("作成年月(年)").ToString
                    ' The creation year-month is converted and then validated with day 1 appended;
                    ' an invalid combination prints an empty field.
                    If blnRet AndAlso strTemp_2.Length > 0 AndAlso strTemp_2.Length <> 4 Then
                        strTemp_2 = strTemp_2 + 1988
                    End If
                    strYMD = strTemp_2 & "年" & drSourceDS.Rows(0)("作成年月(月)").ToString & "月"
                    If DateTime.TryParse(strYMD.Replace("年", "/").Replace("月", "/") & "1", dtDateTime) Then
                        strOneLine.Append("""").Append(strYMD).Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("").Append("""")
                        strOneLine.Append(",")
                    End If

                    strTemp = drSourceDS.Rows(0)("保険者番号").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("被保険者番号").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("被保険者氏名(ﾌﾘｶﾞﾅ)").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("被保険者氏名").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    Dim strYear As String = drSourceDS.Rows(0)("生年月日(年)").ToString
                    Dim strMonth As String = drSourceDS.Rows(0)("生年月日(月)").ToString
                    Dim strDay As String = drSourceDS.Rows(0)("生年月日(日)").ToString
                    Dim birthdayyyyMMdd As String = String.Empty

                    ' Birth years use the era-specific offsets, for example 大正 "10" + 1911 gives
                    ' 1921; years without a matching era flag stay as typed.
                    If blnRet AndAlso strYear.Length > 0 AndAlso strYear.Length <> 4 Then

                        If String.Equals(drSourceDS.Rows(0)("生年月日(元号)(明治)").ToString, "True") Then
                            strYear = strYear + 1867
                        ElseIf String.Equals(drSourceDS.Rows(0)("生年月日(元号)(大正)").ToString, "True") Then
                            strYear = strYear + 1911
                        ElseIf String.Equals(drSourceDS.Rows(0)("生年月日(元号)(昭和)").ToString, "True") Then
                            strYear = strYear + 1925
                        End If

                    End If
                    birthdayyyyMMdd = strYear & "年" & strMonth & "月" & strDay & "日"
                    If DateTime.TryParse(birthdayyyyMMdd.Replace("年", "/").Replace("月", "/").Replace("日", ""), dtDateTime) Then
                        strOneLine.Append("""").Append(birthdayyyyMMdd).Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("").Append("""")
                        strOneLine.Append(",")
                    End If

                    Dim strMan As String = drSourceDS.Rows(0)("性別(男)").ToString
                    Dim strWoman As String = drSourceDS.Rows(0)("性別(女)").ToString

                    If String.Equals(strMan, "True") Then
                        strOneLine.Append("""").Append("男").Append("""")
                        strOneLine.Append(",")
                    ElseIf String.Equals(strWoman, "True") Then
                        strOneLine.Append("""").Append("女").Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("").Append("""")
                        strOneLine.Append(",")
                    End If

                    strTemp = drSourceDS.Rows(0)("事業所番号").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("事業所名称").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("郵便(前3桁)").ToString
                    Dim strTemp_3 As String = drSourceDS.Rows(0)("郵便(後4桁)").ToString
                    ' The two postal parts are joined with a hyphen: "123" and "4567" print as
                    ' "123-4567", and two empty parts print as "-".
                    strOneLine.Append("""").Append(strTemp).Append("-").Append(strTemp_3).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("請求医療機関所在地").ToString
                    ' CRLF pairs from a multi-line address are removed so the address stays on one
                    ' CSV line; a lone LF is not removed.
                    If Not String.IsNullOrEmpty(strTemp) Then
                        strTemp = strTemp.Replace(vbCrLf, "")
                    End If
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("電話番号").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    Dim strDayK As String = drSourceDS.Rows(0)("作成依頼日(月)").ToString
                    Dim strDayN As String = drSourceDS.Rows(0)("作成依頼日(日)").ToString
                    strTemp_2 = drSourceDS.Rows(0)("作成依頼日(年)").ToString
                    If blnRet AndAlso strTemp_2.Length > 0 AndAlso strTemp_2.Length <> 4 Then
                        strTemp_2 = strTemp_2 + 1988
                    End If
                    strYMD = strTemp_2 & "年" & strDayK & "月" & strDayN & "日"
                    If DateTime.TryParse(strYMD.Replace("年", "/").Replace("月", "/").Replace("日", ""), dtDateTime) Then
                        strOneLine.Append("""").Append(strYMD).Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("").Append("""")
                        strOneLine.Append(",")
                    End If

                    strTemp = drSourceDS.Rows(0)("依頼番号").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    Dim strDayI2 As String = drSourceDS.Rows(0)("意見書作成日(月)").ToString
                    Dim strDayI3 As String = drSourceDS.Rows(0)("意見書作成日(日)").ToString
                    strTemp_2 = drSourceDS.Rows(0)("意見書作成日(年)").ToString
                    If blnRet AndAlso strTemp_2.Length > 0 AndAlso strTemp_2.Length <> 4 Then
                        strTemp_2 = strTemp_2 + 1988
                    End If
                    strYMD = strTemp_2 & "年" & strDayI2 & "月" & strDayI3 & "日"
                    If DateTime.TryParse(strYMD.Replace("年", "/").Replace("月", "/").Replace("日", ""), dtDateTime) Then
                        strOneLine.Append("""").Append(strYMD).Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("").Append("""")
                        strOneLine.Append(",")
                    End If

                    Dim strDayI4 As String = drSourceDS.Rows(0)("意見書送付日(月)").ToString
                    Dim strDayI5 As String = drSourceDS.Rows(0)("意見書送付日(日)").ToString
                    strTemp_2 = drSourceDS.Rows(0)("意見書送付日(年)").ToString
                    If blnRet AndAlso strTemp_2.Length > 0 AndAlso strTemp_2.Length <> 4 Then
                        strTemp_2 = strTemp_2 + 1988
                    End If
                    strYMD = strTemp_2 & "年" & strDayI4 & "月" & strDayI5 & "日"
                    If DateTime.TryParse(strYMD.Replace("年", "/").Replace("月", "/").Replace("日", ""), dtDateTime) Then
                        strOneLine.Append("""").Append(strYMD).Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("").Append("""")
                        strOneLine.Append(",")
                    End If

                    Dim strTakuData As String = drSourceDS.Rows(0)("意見書種別(在宅)").ToString
                    Dim strSisetu As String = drSourceDS.Rows(0)("意見書種別(施設)").ToString
                    ' If both flags are True, in-home is printed because it is tested first; if
                    ' neither is, the field is empty.
                    If String.Equals(strTakuData, "True") Then
                        strOneLine.Append("""").Append("1．在宅").Append("""")
                        strOneLine.Append(",")
                    ElseIf String.Equals(strSisetu, "True") Then
                        strOneLine.Append("""").Append("2．施設").Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("").Append("""")
                        strOneLine.Append(",")
                    End If

                    Dim strNewData As String = drSourceDS.Rows(0)("申請種別(新規)").ToString
                    Dim strKeizokuData As String = drSourceDS.Rows(0)("申請種別(継続)").ToString
                    ' Same precedence as the form type: "1．新規" wins when both flags are True.
                    If String.Equals(strNewData, "True") Then
                        strOneLine.Append("""").Append("1．新規").Append("""")
                        strOneLine.Append(",")
                    ElseIf String.Equals(strKeizokuData, "True") Then
                        strOneLine.Append("""").Append("2．継続").Append("""")
                        strOneLine.Append(",")
                    Else
                        strOneLine.Append("""").Append("").Append("""")
                        strOneLine.Append(",")
                    End If

                    strTemp = drSourceDS.Rows(0)("金額").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("診断(点数)").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("診断(摘要)").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")


                    strTemp = drSourceDS.Rows(0)("胸部単純Ｘ線撮影(点数)").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("胸部単純Ｘ線撮影(摘要)").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("血液一般検査(点数)").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("血液一般検査(摘要)").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")


                    strTemp = drSourceDS.Rows(0)("血液化学検査(点数)").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("血液化学検査(摘要)").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")


                    strTemp = drSourceDS.Rows(0)("尿中一般物質定性・半定量検査(点数)").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("尿中一般物質定性・半定量検査（摘要）").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")


                    strTemp = drSourceDS.Rows(0)("合計(点数)").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("点数合計*10円").ToString
                    ' The point total times 10 is the last field of the H1 line, so the line break
                    ' is appended here.
                    strOneLine.Append("""").Append(strTemp).Append("""").Append(Environment.NewLine)


                    'Write Detail Data
                    'Below:DetailB
                    ' --- 共通ヘッダ ---
                    strOneLine.Append("""").Append(strTrailType).Append("""")
                    strOneLine.Append(",")

                    ' The T1 line carries the four fee values: opinion fee, diagnosis and test
                    ' cost, tax and billed total, each printed as stored.
                    strTemp = drSourceDS.Rows(0)("意見書料").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("診断・検査費用").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("消費税").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""")
                    strOneLine.Append(",")

                    strTemp = drSourceDS.Rows(0)("請求額合計").ToString
                    strOneLine.Append("""").Append(strTemp).Append("""").Append(Environment.NewLine)


                Next
            End If

            '出力
            Using objCSV As New System.IO.StreamWriter(FilePath, False, System.Text.Encoding.Unicode)
                ' Same output rules as PrintFileCreate_Yousiki: the file is overwritten, written
                ' as UTF-16 with a byte-order mark, and gets one extra trailing line break.
                objCSV.WriteLine(strOneLine)
                objCSV.Flush()
            End Using

            Return 0

        Catch ex As Exception
            Return -1

        End Try

    End Function

#End Region

#Region "入力チェック"
    ''' <summary>
    ''' 新規作成時の１項目も入力なしかチェック
    ''' </summary>
    ''' <param name="tempDT">データテーブル(0行のみのデータテーブルであること)</param>
    ''' <returns>True:すべて未入力　その他：入力があるとFalse</returns>
    ''' <remarks></remarks>
    Public Function AllInputCheck(ByVal tempDT As DataTable) As Boolean

        ' Returns True only when every column of row 0 is empty or "False". That includes DBNull,
        ' whose ToString is "", and unchecked Boolean flags. The loop stops at the first filled
        ' column and returns False. A table with no columns never assigns the result, so the
        ' default False is returned, and a table with no rows throws.
        Dim tmpData As String = String.Empty

        '全項目（全列）のcheck 
        For cnt As Integer = 0 To tempDT.Columns.Count - 1
            tmpData = tempDT.Rows(0)(cnt).ToString
            If String.Equals(tmpData, "") Or String.Equals(tmpData, "False") Then
                AllInputCheck = True
            Else
                AllInputCheck = False
                Exit For
            End If
        Next

    End Function
#End Region

End Module
