<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class NJA000G03
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NJA000G03))
        Me.lblType = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.btnOut = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnKirikae = New System.Windows.Forms.Button()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.btnCount = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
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
        Me.lblType.Text = "介護保険" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "主治医意見書料請求書"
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
        Me.ToolTip1.SetToolTip(Me.btnPrint, "主治医意見書料請求書を印刷します。")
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
        Me.ToolTip1.SetToolTip(Me.btnOut, "すべての被保険者の主治医意見書料請求書を入力した後、請求情報を作成します。")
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
        Me.ToolTip1.SetToolTip(Me.btnNew, "新しい被保険者の主治医意見書料請求書を作成します。")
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
        Me.TabControl1.Size = New System.Drawing.Size(891, 791)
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
        Me.btnKirikae.Text = "画面切替え" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "様式第二／様式第二の二へ"
        Me.ToolTip1.SetToolTip(Me.btnKirikae, "様式第二/様式第二の二　介護給付費明細書画面へ遷移します。")
        Me.btnKirikae.UseVisualStyleBackColor = True
        '
        'btnCopy
        '
        Me.btnCopy.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCopy.Location = New System.Drawing.Point(585, 35)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(114, 37)
        Me.btnCopy.TabIndex = 123
        Me.btnCopy.Text = "被保険者コピー"
        Me.ToolTip1.SetToolTip(Me.btnCopy, "被保険者の主治医意見書料請求書をコピーします。")
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'btnCount
        '
        Me.btnCount.BackColor = System.Drawing.SystemColors.Control
        Me.btnCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCount.Location = New System.Drawing.Point(585, -1)
        Me.btnCount.Name = "btnCount"
        Me.btnCount.Size = New System.Drawing.Size(114, 37)
        Me.btnCount.TabIndex = 122
        Me.btnCount.Text = "集計"
        Me.ToolTip1.SetToolTip(Me.btnCount, "被保険者の主治医意見書料請求書を集計します。")
        Me.btnCount.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClear.Location = New System.Drawing.Point(272, -1)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(114, 37)
        Me.btnClear.TabIndex = 121
        Me.btnClear.Text = "クリア"
        Me.ToolTip1.SetToolTip(Me.btnClear, "選択されている入力画面欄の入力内容を全部クリアします。")
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDel.Location = New System.Drawing.Point(272, 35)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(114, 37)
        Me.btnDel.TabIndex = 124
        Me.btnDel.Text = "被保険者削除"
        Me.ToolTip1.SetToolTip(Me.btnDel, "被保険者の請求情報を削除します。")
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'NJA000G03
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(919, 670)
        Me.Controls.Add(Me.btnCount)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnKirikae)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnOut)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(935, 1000)
        Me.MinimumSize = New System.Drawing.Size(935, 500)
        Me.Name = "NJA000G03"
        Me.Text = "介護保険　主治医意見書料請求書"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnOut As System.Windows.Forms.Button
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnKirikae As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnCount As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
End Class
