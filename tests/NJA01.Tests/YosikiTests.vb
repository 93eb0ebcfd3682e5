Imports System.IO

''' <summary>Screen NJA000G02 (介護給付費明細書), through its own handlers.</summary>
Public Class YosikiTests
    Inherits ProgramTest

    ''' <summary>
    ''' Each access returns NJA000G02.DefInstance rather than a new form, so every handler a test
    ''' invokes and every control it reads belong to the same form instance.
    ''' </summary>
    Private ReadOnly Property Form As NJA000G02
        Get
            Return NJA000G02.DefInstance
        End Get
    End Property

    ''' <summary>
    ''' The expected strings in the tests show tab captions joined by "|" in tab order, front tab
    ''' first, for example "作成中|0000000001/介護一郎".
    ''' </summary>
    Private Function Captions() As String
        Return Ui.Run(Function() Input.Captions(Form.TabControl1))
    End Function

    ''' <summary>Person A on a tab, then 新規被保険者作成 and person B on the new tab.</summary>
    Private Sub TwoPeople()
        Ui.Run(Sub() YosikiPerson("0000000001", "介護一郎"))
        Ui.Run(Sub() Form.btnNew.PerformClick())
        Ui.Run(Sub() YosikiPerson("0000000002", "介護二郎"))
    End Sub

    <Fact>
    Public Sub Open_WithNoSavedData_ShowsOneBlankTab()
        ' A start with no saved data gives exactly one tab, captioned 作成中, with an empty
        ' insured-number box.
        Assert.Equal("作成中", Captions())
        Assert.Equal("", Ui.Run(Function() Yosiki().txtHihokenNum.Text))
    End Sub

    <Fact>
    Public Sub New_SavesAndPutsABlankTabInFront()
        TwoPeople()
        Assert.Equal("作成中|0000000001/介護一郎", Captions())
        ' PagesShown reports each page's visibility in tab order, so "True/False" means only the
        ' new front page is shown.
        Assert.Equal("True/False", Ui.Run(Function() PagesShown(Form.TabControl1)))
        ' btnNew writes the data set to data/YosikiData/YosikiData.dat under Ui.Home without
        ' showing any message box.
        Assert.True(File.Exists(Path.Combine(Ui.Home, "data", "YosikiData", "YosikiData.dat")))
        Assert.Empty(Ui.Shown)
    End Sub

    <Fact>
    Public Sub New_WhenTheDataCannotBeWritten_SaysSoAndAddsNoTab()
        Ui.Run(Sub() YosikiPerson("0000000001", "介護一郎"))
        ' Deleting the data folder makes the save inside btnNew fail. The queued OK closes the
        ' error box, whose text is MsgE002 with the path under common.DataSavePath, and no second
        ' tab is added.
        Directory.Delete(Path.Combine(Ui.Home, "data", "YosikiData"), True)
        Ui.Answer(DialogResult.OK)
        Ui.Run(Sub() Form.btnNew.PerformClick())
        Assert.Equal(String.Format(common.MsgE002, Path.Combine(common.DataSavePath, "YosikiData\YosikiData.dat")), Ui.Shown.Single())
        Assert.Equal(1, Ui.Run(Function() Form.TabControl1.TabCount))
    End Sub

    <Fact>
    Public Sub SwitchTab_ChecksSavesAndCaptions_RestartShowsTheSelectedPage()
        TwoPeople()
        Ui.Run(Sub() Form.btnNew.PerformClick())
        Ui.Run(Sub() YosikiPerson("0000000003", "介護三郎"))
        Ui.Run(Sub() Form.TabControl1.SelectedIndex = 1)
        Assert.Equal("0000000003/介護三郎|0000000002/介護二郎|0000000001/介護一郎", Captions())
        ' The data set is saved explicitly, then Ui.Start(keepHome:=True) restarts over the same
        ' home folder. The reloaded form must show the same captions and only page 1 (person 2)
        ' visible.
        Ui.Run(Sub() common.SaveToBinaryFile(common.dsYosiki, Path.Combine(Ui.Home, "data", "YosikiData", "YosikiData.dat")))
        Ui.Start(keepHome:=True)
        Assert.Equal("0000000003/介護三郎|0000000002/介護二郎|0000000001/介護一郎", Captions())
        Assert.Equal("False/True/False", Ui.Run(Function() PagesShown(Form.TabControl1)))
        Assert.Equal("0000000002/介護二郎", Ui.Run(Function() Yosiki().txtHihokenNum.Text & "/" & Yosiki().txtName.Text))
        ' After the reload, the grid still holds 250 in column 2 of row 0.
        Assert.Equal("250", Ui.Run(Function() Yosiki().dgvKyuhu.Rows(0).Cells(2).Value.ToString))
        ' DtList maps a tab position to its table name, and tab 0 holds the newest person, so the
        ' expected suffix is 3 - tab: tab 0 gives 福祉用具貸与3 and tab 2 gives 福祉用具貸与1.
        For tab As Integer = 0 To 2
            Assert.Equal("福祉用具貸与" & (3 - tab), Ui.Run(Function() common.dsYosiki.DdataSet.Tables(common.dsYosiki.DtList(tab)).Rows(0)("サービス内容1").ToString))
        Next
    End Sub

    <Fact>
    Public Sub SwitchTab_FromAFaultyTab_AsksAndStaysOnYes()
        Ui.Run(Sub() YosikiPerson("0000000001", "介護一郎"))
        Ui.Run(Sub() Form.btnNew.PerformClick())
        Ui.Answer(DialogResult.Yes)
        Ui.Run(Sub() Form.TabControl1.SelectedIndex = 1)
        Assert.Equal(0, Ui.Run(Function() Form.TabControl1.SelectedIndex))
        Assert.Equal(common.MsgC002, Ui.Shown.Single())
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheTab_TheLastOneIsCleared()
        TwoPeople()
        Ui.Answer(DialogResult.Yes)
        Ui.Run(Sub() Form.btnDel.PerformClick())
        Assert.Equal("0000000001/介護一郎", Captions())
        Ui.Answer(DialogResult.Yes)
        Ui.Run(Sub() Form.btnDel.PerformClick())
        Assert.Equal("作成中", Captions())
        Assert.Equal("", Ui.Run(Function() Yosiki().txtHihokenNum.Text & Yosiki().dgvKyuhu.Rows(0).Cells(2).Value.ToString))
        Assert.Equal("", Ui.Run(Function() common.dsYosiki.DdataSet.Tables(0).Rows(0)("単位数1").ToString))
    End Sub

    <Fact>
    Public Sub Copy_PutsACopyWithoutThePersonInFront()
        Ui.Run(Sub() YosikiPerson("0000000001", "介護一郎"))
        Ui.Run(Sub() Form.btnCopy.PerformClick())
        Assert.Equal("作成中|0000000001/介護一郎", Captions())
        Assert.True(Ui.Run(Function() Form.TabControl1.TabPages(0).Visible))
        Assert.Equal("1312345678/", Ui.Run(Function() Yosiki().txtJigyoNum.Text & "/" & Yosiki().txtHihokenNum.Text))
        Ui.Run(Sub() Form.TabControl1.SelectedIndex = 1)
        For tab As Integer = 0 To 1
            Assert.Equal("福祉用具貸与1", Ui.Run(Function() common.dsYosiki.DdataSet.Tables(common.dsYosiki.DtList(tab)).Rows(0)("サービス内容1").ToString))
        Next
    End Sub

    <Fact>
    Public Sub Clear_AfterYes_EmptiesTheTab()
        Ui.Run(Sub() YosikiPerson("0000000001", "介護一郎"))
        Ui.Answer(DialogResult.Yes)
        Ui.Run(Sub() Form.btnClear.PerformClick())
        Assert.Equal("", Ui.Run(Function() Yosiki().txtHihokenNum.Text & Yosiki().dgvKyuhu.Rows(0).Cells(3).Value.ToString))
        Assert.Equal("", Ui.Run(Function() common.dsYosiki.DdataSet.Tables(0).Rows(0)("回数1").ToString))
    End Sub

    <Fact>
    Public Sub Sum_TotalsTheLinesAndTheAmounts()
        Ui.Run(Sub()
                   YosikiPerson("0000000001", "介護一郎")
                   Cell(Yosiki().dgvKyuhu, 1, 0, "福祉用具貸与")
                   Cell(Yosiki().dgvKyuhu, 1, 1, "171002")
                   Cell(Yosiki().dgvKyuhu, 1, 2, "120")
                   Cell(Yosiki().dgvKyuhu, 1, 3, "2")
                   Cell(Yosiki().dgvKyuhu, 1, 7, "B")
                   Form.btnSum.PerformClick()
               End Sub)
        Dim t As Tab = Ui.Run(Function() Yosiki())
        ' Replace strips the thousands separators that the text boxes add on Leave.
        Assert.Equal("240", Ui.Run(Function() common.dsYosiki.DdataSet.Tables(0).Rows(0)("サービス単位数2").ToString))
        Assert.Equal("1240/11160/1240", Ui.Run(Function() t.txtKyuhuUnit.Text & "/" & t.txtSekyu.Text & "/" & t.txtHutan.Text).Replace(",", ""))
        Assert.Empty(Ui.Shown)
    End Sub

    <Fact>
    Public Sub Checks_MarkTheFaultyFieldMagentaWithItsTooltip()
        Dim t As Tab = Ui.Run(Function() Yosiki())
        Ui.Run(Sub()
                   YosikiPerson("0000000001", "介護一郎")
                   Type(t.txtJigyoNum, "")
               End Sub)
        ' An empty provider number fails with MsgI004.
        Assert.Equal(-1, Ui.Run(Function() Form.Check_Common(0)))
        Assert.Equal("txtJigyoNum", Ui.Run(Function() Faults(t)))
        Assert.Equal(common.MsgI004, Ui.Run(Function() t.TabToolTip.GetToolTip(t.txtJigyoNum)))
        Assert.Equal("1", Ui.Run(Function() t.TabCkeck.Text))

        Ui.Run(Sub()
                   Type(t.txtJigyoNum, "1312345678")
                   Type(t.txtHihokenNum, "12345")
               End Sub)
        ' A five-digit insured number fails with MsgI010 formatted with 10, the number of digits
        ' expected.
        Assert.Equal(-1, Ui.Run(Function() Form.Check_Common(0)))
        Assert.Equal("txtHihokenNum", Ui.Run(Function() Faults(t)))
        Assert.Equal(String.Format(common.MsgI010, 10), Ui.Run(Function() t.TabToolTip.GetToolTip(t.txtHihokenNum)))

        Ui.Run(Sub()
                   Type(t.txtHihokenNum, "0000000001")
                   Type(t.txtYear, common.RequestNengetu.Substring(0, 4))
                   Type(t.txtMonth, CInt(common.RequestNengetu.Substring(4)).ToString)
               End Sub)
        Assert.Equal(-1, Ui.Run(Function() Form.Check_Common(0)))
        Assert.Equal("txtYear,txtMonth", Ui.Run(Function() Faults(t)))
        Assert.Equal(common.MsgI008, Ui.Run(Function() t.TabToolTip.GetToolTip(t.txtMonth)))

        Ui.Run(Sub()
                   Type(t.txtYear, Now.AddMonths(-1).Year.ToString)
                   Type(t.txtMonth, Now.AddMonths(-1).Month.ToString)
               End Sub)
        Assert.Equal(0, Ui.Run(Function() Form.Check_Common(0)))
        Assert.Equal("0", Ui.Run(Function() t.TabCkeck.Text))

        ' Full-width kana in grid column 7 fail, and the message is set as that cell's
        ' ToolTipText. Half-width ｱｲｳ passes.
        Ui.Run(Sub() Cell(t.dgvKyuhu, 0, 7, "あいう"))
        Assert.Equal(-1, Ui.Run(Function() Form.Check_Common(0)))
        Assert.Equal("dgvKyuhu(0,7)", Ui.Run(Function() Faults(t)))
        Assert.Equal("半角以外の文字が入力されています。", Ui.Run(Function() t.dgvKyuhu.Rows(0).Cells(7).ToolTipText))
        Ui.Run(Sub() Cell(t.dgvKyuhu, 0, 7, "ｱｲｳ"))
        Assert.Equal(0, Ui.Run(Function() Form.Check_Common(0)))
    End Sub

    ''' <summary>
    ''' The claim file lives under Ui.Home/out and is named by common.DATA_713.
    ''' </summary>
    Private Function ClaimFile() As String
        Return Path.Combine(Ui.Home, "out", common.DATA_713)
    End Function

    <Fact>
    Public Sub Out_WritesTheClaimFileKeepsACopyAndStartsAgain()
        TwoPeople()
        Ui.Run(Sub() Cell(Yosiki().dgvKyuhu, 0, 7, "ﾌｸｼ"))
        ' The queued answer supplies ClaimFile() and OK to the dialog that btnOut raises.
        Ui.Answer(ClaimFile(), DialogResult.OK)
        Ui.Run(Sub() Form.btnOut.PerformClick())
        Assert.Equal(common.MsgI003, Ui.Shown.Last())
        ' Code page 932 decodes the file. The column 7 entry ﾌｸｼ appears quoted, and each person's
        ' insured number appears on some line.
        Assert.Equal(CByte(&H31), File.ReadAllBytes(ClaimFile())(0))
        Assert.Contains("""ﾌｸｼ""", Text.Encoding.GetEncoding(932).GetString(File.ReadAllBytes(ClaimFile())))
        Dim lines As String() = File.ReadAllLines(ClaimFile(), Text.Encoding.GetEncoding(932))
        Assert.Contains(lines, Function(l) l.Contains("0000000001"))
        Assert.Contains(lines, Function(l) l.Contains("0000000002"))
        ' After the output, a copy is kept in data/YosikiSeikyu and the form starts again with a
        ' single 作成中 tab.
        Assert.True(File.Exists(Path.Combine(Ui.Home, "data", "YosikiSeikyu", "YosikiData.dat")))
        Assert.Equal("作成中", Captions())
    End Sub

    <Fact>
    Public Sub Read_ShowsThePeopleOfTheLastClaim_OnTheTabSelectedThen()
        TwoPeople()
        Ui.Run(Sub() Form.TabControl1.SelectedIndex = 1)
        Ui.Answer(ClaimFile(), DialogResult.OK)
        Ui.Run(Sub() Form.btnOut.PerformClick())
        Ui.Answer(DialogResult.Yes, DialogResult.OK)
        Ui.Run(Sub() Form.btnRead.PerformClick())
        Assert.Equal(common.MsgI002, Ui.Shown.Last())
        Assert.Equal("0000000002/介護二郎|0000000001/介護一郎", Captions())
        Assert.Equal("False/True", Ui.Run(Function() PagesShown(Form.TabControl1)))
        Assert.Equal("福祉用具貸与1", Ui.Run(Function() Yosiki().dgvKyuhu.Rows(0).Cells(0).Value.ToString))
        Assert.Equal("福祉用具貸与2", Ui.Run(Function() common.dsYosiki.DdataSet.Tables(common.dsYosiki.DtList(0)).Rows(0)("サービス内容1").ToString))
    End Sub

    <Fact>
    Public Sub Read_OfAnUnreadableClaimCopy_KeepsTheEntriesAndReleasesTheFile()
        Ui.Run(Sub() YosikiPerson("0000000001", "介護一郎"))
        File.WriteAllText(Path.Combine(Ui.Home, "data", "YosikiSeikyu", "YosikiData.dat"), "x")
        Ui.Answer(DialogResult.Yes, DialogResult.OK)
        Ui.Run(Sub() Form.btnRead.PerformClick())
        Assert.Equal(String.Format(common.MsgE001, common.DataSavePath & "YosikiSeikyu\YosikiData.dat"), Ui.Shown.Last())
        Ui.Run(Sub() Cell(Yosiki().dgvKyuhu, 1, 0, "福祉用具貸与"))
        Assert.Equal("0000000001/福祉用具貸与", Ui.Run(Function() common.dsYosiki.DdataSet.Tables(0).Rows(0)("被保険者番号").ToString & "/" & common.dsYosiki.DdataSet.Tables(0).Rows(0)("サービス内容2").ToString))
        ' The program holds the unreadable file no longer: it can be opened for writing alone.
        File.Open(Path.Combine(Ui.Home, "data", "YosikiSeikyu", "YosikiData.dat"), FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
    End Sub

    <Fact>
    Public Sub GridEdit_LandsInTheTableOfItsOwnTab()
        TwoPeople()
        Dim left As Tab = Ui.Run(Function() Yosiki())
        Ui.Run(Sub() Cell(left.dgvKyuhu, 0, 3, ""))
        Ui.Answer(DialogResult.No)
        Ui.Run(Sub() Form.TabControl1.SelectedIndex = 1)
        Assert.Equal(common.MsgC002, Ui.Shown.Single())
        Ui.Run(Sub()
                   left.dgvKyuhu.EndEdit()
                   Cell(left.dgvKyuhu, 1, 0, "福祉用具貸与")
                   left.cboServicePlan.SelectedIndex = 1
                   Raise(left.cboServicePlan, "LostFocus", EventArgs.Empty)
               End Sub)
        Dim person As Func(Of Integer, String) = Function(i) Ui.Run(Function() String.Join("/", From c In {"回数1", "サービス内容2", "作成区分"} Select v = common.dsYosiki.DdataSet.Tables(common.dsYosiki.DtList(i)).Rows(0)(c).ToString))
        Assert.Equal("/福祉用具貸与/1.居宅介護支援事業者作成", person(0))
        Assert.Equal("4//", person(1))
    End Sub

    <Fact>
    Public Sub InputRules_FilterKeysFormatNumbersAndKeepGridAndComboValues()
        Dim t As Tab = Ui.Run(Function() Yosiki())
        Ui.Run(Sub()
                   Assert.True(Key(t.txtHihokenNum, "A"c))
                   Assert.False(Key(t.txtHihokenNum, "-"c))
                   Assert.False(Key(t.txtBirthYear, "a"c))
                   Assert.True(Key(t.txtBirthYear, ChrW(&H7F)))
                   Assert.True(Key(t.txtSekyu, "-"c))

                   ' Leave adds thousands separators and Enter removes them again. txtUnitApiece
                   ' shows 1072 as 10.72.
                   t.txtSekyu.Text = "1234567"
                   Raise(t.txtSekyu, "Leave", EventArgs.Empty)
                   Assert.Equal("1,234,567", t.txtSekyu.Text)
                   Raise(t.txtSekyu, "Enter", EventArgs.Empty)
                   Assert.Equal("1234567", t.txtSekyu.Text)
                   t.txtUnitApiece.Text = "1072"
                   Raise(t.txtUnitApiece, "Leave", EventArgs.Empty)
                   Assert.Equal("10.72", t.txtUnitApiece.Text)

                   t.dgvKyuhu.CurrentCell = t.dgvKyuhu.Rows(0).Cells(3)
                   t.dgvKyuhu.BeginEdit(True)
                   Assert.False(Key(t.dgvKyuhu.EditingControl, "-"c))
                   Assert.True(Key(t.dgvKyuhu.EditingControl, "5"c))
                   t.dgvKyuhu.EndEdit()
                   t.dgvKyuhu.CurrentCell = t.dgvKyuhu.Rows(0).Cells(7)
                   t.dgvKyuhu.BeginEdit(True)
                   Assert.False(Key(t.dgvKyuhu.EditingControl, "あ"c))
                   Assert.True(Key(t.dgvKyuhu.EditingControl, "ｱ"c))
                   t.dgvKyuhu.EndEdit()
                   ' A grid edit writes straight to table 0's 単位数1, and column 0 is left-aligned.
                   Cell(t.dgvKyuhu, 0, 2, "1234")
                   Assert.Equal("1234", common.dsYosiki.DdataSet.Tables(0).Rows(0)("単位数1").ToString)
                   Assert.Equal(DataGridViewContentAlignment.MiddleLeft, t.dgvKyuhu.Columns(0).DefaultCellStyle.Alignment)

                   ' On LostFocus, the combo writes the text of its item at index 3, "4．死亡", into
                   ' 中止理由.
                   t.cboChusiRiyu.SelectedIndex = 3
                   Raise(t.cboChusiRiyu, "LostFocus", EventArgs.Empty)
                   Assert.Equal("4．死亡", common.dsYosiki.DdataSet.Tables(0).Rows(0)("中止理由").ToString)
               End Sub)
    End Sub
End Class
