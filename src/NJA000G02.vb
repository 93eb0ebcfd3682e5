Imports System.Xml.XPath
Imports System.Text
Imports System.IO

''' <summary>
''' 介護給付費明細書画面クラス
''' </summary>
''' <remarks></remarks>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NJA000G02
    Inherits System.Windows.Forms.Form

    '歴種マスタ格納用データテーブル
    Public checkHisyuTable As DataTable = New DataTable
    '半角数字
    Public checkHankakuSujiTable As DataTable = New DataTable
    '半角英数
    Public checkHankakuEisuTable As DataTable = New DataTable
    '可変項目
    Public checkHuruTable As DataTable = New DataTable
    '可変項目ハッシュテーブル
    Public checkHuruHashTable As Hashtable = New Hashtable
    '最大バイト数テーブル
    Public checkMaxByteTable As DataTable = New DataTable
    Dim YosikiHashByteList As Hashtable = New Hashtable
    '全てのチェックテーブルをまとめる
    Public checkDataTable As DataTable = New DataTable
    ''' <summary>
    ''' Set True when loading starts and back to False once a statement is on screen; if an
    ''' exception reaches the Catch it stays True, but the process ends there.
    ''' </summary>
    Dim bCheckFlg As Boolean
    Dim iErrCode As Integer 'エラーが発生した場合に返されるエラーコード
    Dim strErrMessage As StringBuilder = New StringBuilder 'エラーが発生した場合のエラーメッセージ
    Dim sXmlFile As String = String.Empty
    Dim sCsvFile As String = String.Empty
    Dim strPrintName As String = String.Empty
    Dim lngPrintMode As Integer

    ''' <summary>
    ''' Only the designer controls are built here; the statement tabs are created later, in the Load
    ''' handler.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントをクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components owns ToolTip1, so it is disposed only on an explicit Dispose, not during
        ' finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' Shared default instance, created lazily by the DefInstance getter.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As NJA000G02
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As NJA000G02
        Get
            ' A closed form is disposed, so the next access builds a fresh instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag is True only while the constructor runs from inside this getter.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New NJA000G02()
                m_InitializingDefInstance = False
            End If
            ' Assigning to the property name sets the value the getter returns.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As NJA000G02)
            ' Setting Nothing, or a disposed form, makes the next Get build a new instance.
            m_vb6FormDefInstance = value
        End Set
    End Property

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NJA000G02))
        Me.lblType = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.btnOut = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnKirikae = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.btnSum = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblType
        '
        Me.lblType.BackColor = System.Drawing.SystemColors.Control
        Me.lblType.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblType.ForeColor = System.Drawing.Color.Black
        Me.lblType.Location = New System.Drawing.Point(318, 18)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(319, 40)
        Me.lblType.TabIndex = 424
        Me.lblType.Text = "様式第二／様式第二の二" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "介護給付費明細書"
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrint.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPrint.Location = New System.Drawing.Point(124, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(63, 68)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "印刷" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " "
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnPrint, "介護給付費請求明細書を印刷します。")
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnRead
        '
        Me.btnRead.BackColor = System.Drawing.SystemColors.Control
        Me.btnRead.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRead.Image = CType(resources.GetObject("btnRead.Image"), System.Drawing.Image)
        Me.btnRead.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRead.Location = New System.Drawing.Point(187, 0)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(63, 68)
        Me.btnRead.TabIndex = 3
        Me.btnRead.Text = "前回請求" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "情報表示"
        Me.btnRead.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnRead, "前回請求情報作成時の被保険者情報を表示します。")
        Me.btnRead.UseVisualStyleBackColor = False
        '
        'btnOut
        '
        Me.btnOut.BackColor = System.Drawing.SystemColors.Control
        Me.btnOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOut.Image = CType(resources.GetObject("btnOut.Image"), System.Drawing.Image)
        Me.btnOut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOut.Location = New System.Drawing.Point(62, 0)
        Me.btnOut.Name = "btnOut"
        Me.btnOut.Size = New System.Drawing.Size(63, 68)
        Me.btnOut.TabIndex = 1
        Me.btnOut.Text = "請求情報" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "作成"
        Me.btnOut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnOut, "すべての被保険者の介護給付費請求明細書を入力した後、請求情報を作成します。")
        Me.btnOut.UseVisualStyleBackColor = False
        '
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.SystemColors.Control
        Me.btnNew.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNew.Image = CType(resources.GetObject("btnNew.Image"), System.Drawing.Image)
        Me.btnNew.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNew.Location = New System.Drawing.Point(0, 0)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(63, 68)
        Me.btnNew.TabIndex = 0
        Me.btnNew.Text = "新規" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "被保険者" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "作成"
        Me.btnNew.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnNew, "新しい被保険者の介護給付費請求明細書を作成します。")
        Me.btnNew.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.TabControl1.Location = New System.Drawing.Point(9, 70)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = True
        Me.TabControl1.Size = New System.Drawing.Size(891, 874)
        Me.TabControl1.TabIndex = 5
        Me.TabControl1.TabStop = False
        '
        'btnKirikae
        '
        Me.btnKirikae.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKirikae.Location = New System.Drawing.Point(711, 17)
        Me.btnKirikae.Name = "btnKirikae"
        Me.btnKirikae.Size = New System.Drawing.Size(158, 37)
        Me.btnKirikae.TabIndex = 4
        Me.btnKirikae.Text = "画面切替え" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "主治医意見書料請求書へ"
        Me.ToolTip1.SetToolTip(Me.btnKirikae, "主治医意見書料請求書画面へ遷移します。")
        Me.btnKirikae.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDel.Location = New System.Drawing.Point(256, 31)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(114, 37)
        Me.btnDel.TabIndex = 140
        Me.btnDel.Text = "被保険者削除"
        Me.ToolTip1.SetToolTip(Me.btnDel, "被保険者の請求情報を削除します。")
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'btnCopy
        '
        Me.btnCopy.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCopy.Location = New System.Drawing.Point(596, 31)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(114, 37)
        Me.btnCopy.TabIndex = 139
        Me.btnCopy.Text = "被保険者コピー"
        Me.ToolTip1.SetToolTip(Me.btnCopy, "被保険者の請求情報をコピーします。")
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'btnSum
        '
        Me.btnSum.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSum.Location = New System.Drawing.Point(596, 0)
        Me.btnSum.Name = "btnSum"
        Me.btnSum.Size = New System.Drawing.Size(114, 37)
        Me.btnSum.TabIndex = 138
        Me.btnSum.Text = "集計"
        Me.ToolTip1.SetToolTip(Me.btnSum, "被保険者の請求明細情報を集計します。")
        Me.btnSum.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClear.Location = New System.Drawing.Point(256, 0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(114, 37)
        Me.btnClear.TabIndex = 137
        Me.btnClear.Text = "クリア"
        Me.ToolTip1.SetToolTip(Me.btnClear, "選択されている入力画面欄の入力内容を全部クリアします。")
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'NJA000G02
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(919, 670)
        Me.Controls.Add(Me.btnSum)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnKirikae)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnOut)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblType)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(935, 1000)
        Me.MinimumSize = New System.Drawing.Size(935, 500)
        Me.Name = "NJA000G02"
        Me.Text = "様式第二／様式第二の二　介護給付費明細書"
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' WithEvents lets this form's Handles clauses attach to these controls, and replacing a
    ''' control's instance moves those handlers to the new one.
    ''' </summary>
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnOut As System.Windows.Forms.Button
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnKirikae As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnSum As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button

    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub NJA000G02_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '画面項目定義をロード
        Dim filePath As String = DataSavePath & "YosikiData\YosikiData.dat"
        ' MaximumSize is 935x1000, so the 1024 height is capped at 1000.
        Me.Size = New Size(931, 1024)
        ' These replace the designer positions. The three buttons at x 758 fall inside TabControl1
        ' (x 9 to 900, y 70 to 944) and stay visible because they were added to Controls before
        ' it, so they sit above it in z-order.
        Me.Location = New Point(175, 0)
        btnSum.Location = New Point(758, 745)
        btnClear.Location = New Point(600, 880)
        btnCopy.Location = New Point(758, 815)
        btnDel.Location = New Point(758, 880)
        Try
            ' OwnerDrawFixed gives every tab the fixed ItemSize and leaves painting the caption to
            ' a DrawItem handler.
            TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed
            ' 30 pixels of height leaves room for the two-line caption built from the insured
            ' number and the name.
            TabControl1.ItemSize = New Size(90, 30)
            bCheckFlg = True
            dsYosiki = New Tdataset()
            ' With no file, control skips straight to the blank-statement block below.
            If IO.File.Exists(filePath) Then
                ' Any nonzero return is treated as a failed load.
                Dim errNumber As Integer = LoadFromBinaryFile(filePath, dsYosiki)
                If errNumber <> 0 Then
                    ' errNumber now holds the dialog result. No ends the process at once, and Yes
                    ' falls through to a new blank statement.
                    errNumber = MsgBox("画面表示に失敗しました。初期状態を表示しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "確認")
                    If errNumber = vbNo Then
                        Environment.Exit(0)
                    End If
                Else
                    If dsYosiki.DtList.Count > 0 Then
                        Dim No As Integer
                        Dim Index As Integer
                        Dim oYosiki As Tab
                        ' Kept before the pages go in: under Mono the first page inserted raises
                        ' SelectedIndexChanged, which sets SelectedTableIndex to 0.
                        Dim Selected As Integer = dsYosiki.SelectedTableIndex
                        ' Tabs are inserted at position 0 from the last table back to the first,
                        ' so tab i ends up matching DtList(i). With 3 tables: table 2, then 1
                        ' ahead of it, then 0, giving [0,1,2]. The selection by SelectedTableIndex
                        ' below depends on this order.
                        For No = 0 To dsYosiki.DtList.Count - 1
                            oYosiki = New Tab()
                            ' Walks DtList backwards: with Count = 3, No 0, 1, 2 gives Index 2, 1,
                            ' 0.
                            Index = dsYosiki.DtList.Count - 1 - No
                            ' The caption is left empty here and set below, once the page's
                            ' controls are filled.
                            TabControl1.TabPages.Insert(0, "")
                            TabControl1.TabPages(0).Controls.Add(oYosiki)
                            ' Binding comes first; LoadFromTabInit then works on the already-bound
                            ' Tab for the same table.
                            TabDataBinding(dsYosiki.DdataSet.Tables.Item(dsYosiki.DtList.Item(Index)), oYosiki, NotNewFlg)
                            LoadFromTabInit(dsYosiki.DdataSet.Tables.Item(dsYosiki.DtList.Item(Index)), oYosiki)
                            ' Only the table that was selected when saved, and only when
                            ' AllInputCheck is True, is captioned 作成中 and skips Check_Common.
                            If Index = Selected Then
                                If AllInputCheck(dsYosiki.DdataSet.Tables.Item(dsYosiki.DtList.Item(Index))) Then
                                    TabControl1.TabPages(0).Text = "作成中"
                                    Continue For
                                End If
                            End If
                            ' The two-line caption is the insured number and the name read back
                            ' from the bound text boxes.
                            TabControl1.TabPages(0).Text = oYosiki.txtHihokenNum.Text _
                                                            & Environment.NewLine _
                                                            & oYosiki.txtName.Text
                            ' Tab 0 is always the page just inserted in this pass.
                            Call Check_Common(0)
                        Next
                        ' bCheckFlg is True only while the selected tab and g_iCurrentTab are
                        ' being set.
                        bCheckFlg = True
                        ' Under Mono the first page inserted stays shown, now at the end, and the selection
                        ' stays at 0; selecting the end first lets the selection below show its page.
                        TabControl1.SelectedIndex = TabControl1.TabCount - 1
                        ' A SelectedTableIndex at or past TabCount makes TabPages throw, so
                        ' loading ends in the Catch.
                        TabControl1.SelectedTab = TabControl1.TabPages(Selected)
                        'クリア後のフォーカス
                        btnKirikae.Focus()
                        ' g_iCurrentTab is kept equal to the index of the tab now selected.
                        g_iCurrentTab = Selected
                        bCheckFlg = False
                        ' btnNew sits at the form's top-left, so the auto-scrolled form returns to
                        ' its top.
                        Me.ScrollControlIntoView(btnNew)

                        ' Returning here keeps the blank statement below from being added on top
                        ' of the restored ones.
                        Exit Sub
                    End If
                End If

            End If

            ' Reached with no tabs when the file is missing, DtList is empty, or loading failed
            ' and the user chose Yes.
            If TabControl1.TabCount = 0 Then
                ' Restore and new-statement paths differ in the flag passed to TabDataBinding:
                ' NotNewFlg for stored tables, NewFlg here.
                Dim newTable As DataTable = CreateYosikiDataTable()
                Dim oYosiki As New Tab()
                TabDataBinding(newTable, oYosiki, NewFlg)
                ' Makes the bound initial row Unchanged, so it does not count as an edit.
                newTable.AcceptChanges()
                ' The name is "TableName" plus 17 digits (yyyyMMddHHmmssfff). A DataSet rejects
                ' two tables with the same name.
                newTable.TableName = String.Format("TableName{0}", DateAndTime.Now.ToString("yyyyMMddHHmmssfff"))
                ' With only this one statement, index 0 is both the selected table and the only
                ' tab.
                dsYosiki.SelectedTableIndex = 0
                ' DtList keeps table names in tab order, and the DataSet holds the tables. The
                ' restore loop looks a table up by name through both, so each new table must go
                ' into both.
                dsYosiki.DtList.Insert(0, newTable.TableName)
                dsYosiki.DdataSet.Tables.Add(newTable)
                ' The caption from this call is replaced three lines below.
                TabControl1.TabPages.Add(0)

                TabControl1.TabPages(0).Controls.Add(oYosiki)
                TabControl1.TabPages(0).Text = "作成中"
                ' Kept in step with dsYosiki.SelectedTableIndex, both 0 here.
                g_iCurrentTab = 0
                Call common.InitControl(oYosiki)
                bCheckFlg = False
                'クリア後のフォーカス
                btnKirikae.Focus()
                ' Same scroll to the top as on the restore path.
                Me.ScrollControlIntoView(btnNew)
            End If
        Catch ex As Exception
            ' The code shown is Err's number for the exception caught.
            MsgBox("エラーコード：" & Err.Number.ToString() & "　エラー内容：" & ex.Message, vbCritical, "エラー")
            ' Any failure while loading closes the application with exit code 0 once the message
            ' is dismissed.
            Environment.Exit(0)
        End Try

    End Sub

End Class
