Imports System.IO

''' <summary>Screen NJA000G03 (主治医意見書料請求書), through its own handlers.</summary>
Public Class DoctTests
    Inherits ProgramTest

    ''' <summary>
    ''' The base constructor has already started the program in a fresh folder on NJA000G02, so
    ''' pressing its btnKirikae here makes every test in this class begin on NJA000G03 with a single
    ''' tab captioned 作成中.
    ''' </summary>
    Public Sub New()
        Ui.Run(Sub() NJA000G02.DefInstance.btnKirikae.PerformClick())
    End Sub

    ''' <summary>
    ''' Read through DefInstance on every use instead of being kept in a field, so code after
    ''' Ui.Start(keepHome:=True) reaches whatever instance the restarted run has.
    ''' </summary>
    Private ReadOnly Property Form As NJA000G03
        Get
            Return NJA000G03.DefInstance
        End Get
    End Property

    Private Function Captions() As String
        Return Ui.Run(Function() Input.Captions(Form.TabControl1))
    End Function

    ''' <summary>
    ''' The tab argument indexes DtList, which holds the table names in tab order, so Row(0, ...)
    ''' reads the front tab's data; only the table's first row is read.
    ''' </summary>
    Private Function Row(ByVal tab As Integer, ByVal column As String) As String
        Return Ui.Run(Function() common.dsDoct.DdataSet.Tables(common.dsDoct.DtList(tab)).Rows(0)(column).ToString)
    End Function

    ''' <summary>Person A, 新規被保険者作成, person B on the new tab.</summary>
    Private Sub TwoPeople()
        Ui.Run(Sub() DoctPerson("0000000001", "医師一郎"))
        ' btnNew saves and puts a blank tab in front, selected, so the next line fills that new
        ' tab.
        Ui.Run(Sub() Form.btnNew.PerformClick())
        ' Person B's tab keeps the caption 作成中: captions are only filled in when another tab is
        ' selected or made, as the asserts below show.
        Ui.Run(Sub() DoctPerson("0000000002", "医師二郎"))
    End Sub

    <Fact>
    Public Sub New_SavesAndPutsABlankTabInFront()
        Assert.Equal("作成中", Captions())
        TwoPeople()
        Assert.Equal("作成中|0000000001/医師一郎", Captions())
        ' Only the front page is visible; person A's page stays hidden behind it.
        Assert.Equal("True/False", Ui.Run(Function() PagesShown(Form.TabControl1)))
        ' Ui.Start pointed common.DataSavePath at Home/data, so this is the file btnNew saved.
        Assert.True(File.Exists(Path.Combine(Ui.Home, "data", "DoctData", "DoctData.dat")))
        Assert.Empty(Ui.Shown)
    End Sub

    <Fact>
    Public Sub SwitchTab_SavesAndCaptions_RestartShowsTheSelectedPage()
        TwoPeople()
        ' A third person in front gives the order C, B, A.
        Ui.Run(Sub() Form.btnNew.PerformClick())
        Ui.Run(Sub() DoctPerson("0000000003", "医師三郎"))
        ' Leaving C's tab for B's gives C's tab its caption.
        Ui.Run(Sub() Form.TabControl1.SelectedIndex = 1)
        Assert.Equal("0000000003/医師三郎|0000000002/医師二郎|0000000001/医師一郎", Captions())
        ' Saved by hand here, because Ui.Start first calls Quit, which disposes the forms without
        ' their closing save.
        Ui.Run(Sub() common.SaveToBinaryFile(common.dsDoct, Path.Combine(Ui.Home, "data", "DoctData", "DoctData.dat")))
        Ui.Start(keepHome:=True)
        Ui.Run(Sub() NJA000G02.DefInstance.btnKirikae.PerformClick())
        Assert.Equal("0000000003/医師三郎|0000000002/医師二郎|0000000001/医師一郎", Captions())
        ' After the restart, the tab order comes from DtList and the selection from the saved
        ' data: B's page, the middle one.
        Assert.Equal("False/True/False", Ui.Run(Function() PagesShown(Form.TabControl1)))
        Assert.Equal("0000000002/医師二郎", Ui.Run(Function() Doct().txtHihokenNum.Text & "/" & Doct().txtName.Text))
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheTab_TheLastOneIsCleared()
        TwoPeople()
        ' Queued for the confirmation box that btnDel shows.
        Ui.Answer(DialogResult.Yes)
        Ui.Run(Sub() Form.btnDel.PerformClick())
        Assert.Equal("0000000001/医師一郎", Captions())
        Ui.Answer(DialogResult.Yes)
        Ui.Run(Sub() Form.btnDel.PerformClick())
        ' Deleting the last tab leaves a blank 作成中 tab rather than no tab at all.
        Assert.Equal("作成中", Captions())
        Assert.Equal("", Ui.Run(Function() Doct().txtHihokenNum.Text))
    End Sub

    <Fact>
    Public Sub Copy_PutsACopyWithoutThePersonInFront()
        Ui.Run(Sub() DoctPerson("0000000001", "医師一郎"))
        Ui.Run(Sub() Form.btnCopy.PerformClick())
        Assert.Equal("作成中|0000000001/医師一郎", Captions())
        Assert.True(Ui.Run(Function() Form.TabControl1.TabPages(0).Visible))
        ' The copy keeps 事業所番号 but drops 被保険者番号, on screen and, at the next line, in the table.
        Assert.Equal("1312345678/", Ui.Run(Function() Doct().txtJigyoNum.Text & "/" & Doct().txtHihokenNum.Text))
        Assert.Equal("1312345678/", Row(0, "事業所番号") & "/" & Row(0, "被保険者番号"))
    End Sub

    <Fact>
    Public Sub Clear_AfterYes_EmptiesTheTab()
        Ui.Run(Sub() DoctPerson("0000000001", "医師一郎"))
        Ui.Answer(DialogResult.Yes)
        Ui.Run(Sub() Form.btnClear.PerformClick())
        ' Both fields are concatenated, so an empty result means both are empty.
        Assert.Equal("", Ui.Run(Function() Doct().txtHihokenNum.Text & Doct().txtKingaku.Text))
        Assert.Equal("", Row(0, "被保険者番号"))
    End Sub

    <Fact>
    Public Sub Count_TotalsThePointsFeeTaxAndTheClaimedSum()
        Ui.Run(Sub() DoctPerson("0000000001", "医師一郎"))
        Dim t As TabD = Ui.Run(Function() Doct())
        ' From DoctPerson's inputs: points 100 + 50 = 150; their sum is 1500, ten times the
        ' points; the 5000 fee stays; 1500 is carried over; and 5000 + 1500 + 650 = 7150. Commas
        ' are stripped because amounts are shown with thousand separators.
        Assert.Equal("150/1500/5000/1500/7150", Ui.Run(Function() String.Join("/", t.txtSum.Text, t.txtPointSum.Text, t.txtReportRyo.Text, t.txtSindanHi.Text, t.txtReqSum.Text)).Replace(",", ""))
        Assert.Empty(Ui.Shown)
    End Sub

    <Fact>
    Public Sub Checks_MarkTheFaultyFieldAndTheTab()
        Dim t As TabD = Ui.Run(Function() Doct())
        Ui.Run(Sub()
                   DoctPerson("0000000001", "医師一郎")
                   ' Five digits where the check wants ten, as the tooltip text below shows.
                   Type(t.txtHihokenNum, "12345")
               End Sub)
        ' Typing shows no message; checks run only when btnCount is pressed.
        Assert.Empty(Ui.Shown)
        Ui.Answer(DialogResult.Yes)
        Ui.Run(Sub() Form.btnCount.PerformClick())
        ' Exactly one box appears, and the queued Yes answers it.
        Assert.Equal(common.MsgC002, Ui.Shown.Single())
        Assert.Equal("txtHihokenNum", Ui.Run(Function() Faults(t)))
        Assert.Equal(String.Format(common.MsgI010, 10), Ui.Run(Function() t.ErrToolTip.GetToolTip(t.txtHihokenNum)))
        ' TabCkeck carries the tab's fault mark: "1" while a field is faulty, "0" once the checks
        ' pass again.
        Assert.Equal("1", Ui.Run(Function() t.TabCkeck.Text))

        Ui.Run(Sub() Type(t.txtHihokenNum, "0000000001"))
        Ui.Run(Sub() Form.btnCount.PerformClick())
        Assert.Equal("0", Ui.Run(Function() t.TabCkeck.Text))
    End Sub

    ''' <summary>
    ''' The path given to the save dialog: Home/out with the file name that common.DATA_71C holds.
    ''' </summary>
    Private Function ClaimFile() As String
        Return Path.Combine(Ui.Home, "out", common.DATA_71C)
    End Function

    <Fact>
    Public Sub Out_WritesTheClaimFileKeepsACopyAndStartsAgain()
        TwoPeople()
        ' The path fills the save dialog's file name box; OK then answers the message box that
        ' follows.
        Ui.Answer(ClaimFile(), DialogResult.OK)
        Ui.Run(Sub() Form.btnOut.PerformClick())
        Assert.Equal(common.MsgI003, Ui.Shown.Last())
        Assert.Equal(CByte(&H31), File.ReadAllBytes(ClaimFile())(0))
        ' The claim file is read in code page 932, the same encoding as the CodePage932 module.
        Dim lines As String() = File.ReadAllLines(ClaimFile(), Text.Encoding.GetEncoding(932))
        Assert.Contains(lines, Function(l) l.Contains("0000000001"))
        Assert.Contains(lines, Function(l) l.Contains("0000000002"))
        ' A copy of the output is kept under DoctSeikyu; the screen then starts again with one
        ' blank tab.
        Assert.True(File.Exists(Path.Combine(Ui.Home, "data", "DoctSeikyu", "DoctData.dat")))
        Assert.Equal("作成中", Captions())
    End Sub

    <Fact>
    Public Sub Out_RefusesDifferingJigyoNumbers()
        TwoPeople()
        ' Only the front tab (B) changes, so the two people's 事業所番号 differ.
        Ui.Run(Sub() Type(Doct().txtJigyoNum, "1399999999"))
        Ui.Run(Sub() Form.btnOut.PerformClick())
        Assert.Equal(common.MsgE012, Ui.Shown.Single())
        ' The refusal comes before any file is written; no path was queued for a dialog.
        Assert.False(File.Exists(ClaimFile()))
    End Sub

    <Fact>
    Public Sub Read_ShowsThePeopleOfTheLastClaim_OnTheTabSelectedThen()
        TwoPeople()
        ' A's tab is selected before output; that selection is what 読込 restores later.
        Ui.Run(Sub() Form.TabControl1.SelectedIndex = 1)
        Ui.Answer(ClaimFile(), DialogResult.OK)
        Ui.Run(Sub() Form.btnOut.PerformClick())
        ' One answer for each of the two boxes btnRead shows, in order.
        Ui.Answer(DialogResult.Yes, DialogResult.OK)
        Ui.Run(Sub() Form.btnRead.PerformClick())
        Assert.Equal(common.MsgI002, Ui.Shown.Last())
        Assert.Equal("0000000002/医師二郎|0000000001/医師一郎", Captions())
        Assert.Equal("False/True", Ui.Run(Function() PagesShown(Form.TabControl1)))
        Assert.Equal("0000000001", Ui.Run(Function() Doct().txtHihokenNum.Text))
    End Sub

    <Fact>
    Public Sub Open_OfTheOlderLayout_ConvertsTheYears()
        Dim saved As New Tdataset
        ' Person "25" has era years under the 昭和 flag, with a sending year of 31; person "1950"
        ' has a full year and no sending year.
        For Each person As String() In {New String() {"25", "31"}, New String() {"1950", ""}}
            Dim dt As DataTable = common.CreateDoctDataTable()
            dt.TableName = "TableName" & person(0)
            For Each era As String In {"明治", "大正", "昭和"}
                dt.Columns.Add("生年月日(元号)(" & era & ")")
            Next
            dt.Rows.Add()
            dt.Rows(0)("生年月日(元号)(昭和)") = "True"
            dt.Rows(0)("生年月日(年)") = person(0)
            dt.Rows(0)("意見書送付日(年)") = person(1)
            saved.DdataSet.Tables.Add(dt)
            saved.DtList.Add(dt.TableName)
        Next
        ' Written in the old layout, with its three era flag columns, before the program starts
        ' and reads it.
        common.SaveToBinaryFile(saved, Path.Combine(Ui.Home, "data", "DoctData", "DoctData.dat"))
        Ui.Start(keepHome:=True)
        Ui.Run(Sub() NJA000G02.DefInstance.btnKirikae.PerformClick())
        ' 25 under 昭和 becomes 1950, and the sending year 31 becomes 2019.
        Assert.Equal("1950/2019", Row(0, "生年月日(年)") & "/" & Row(0, "意見書送付日(年)"))
        ' The year that is already full, and the empty sending year, are left as they are.
        Assert.Equal("1950/", Row(1, "生年月日(年)") & "/" & Row(1, "意見書送付日(年)"))
        ' After conversion, the era flag columns are gone from the table.
        Assert.False(Ui.Run(Function() common.dsDoct.DdataSet.Tables(0).Columns.Contains("生年月日(元号)(昭和)")))
        Assert.Equal("1950", Ui.Run(Function() Doct().txtBirthYear.Text))
    End Sub

    <Fact>
    Public Sub InputRules_FilterKeysAndFormatAmounts()
        Dim t As TabD = Ui.Run(Function() Doct())
        ' Key and Raise touch controls, so every step runs on the UI thread.
        Ui.Run(Sub()
                   Assert.True(Key(t.txtJigyoNum, "A"c))
                   Assert.False(Key(t.txtJigyoNum, "-"c))
                   Assert.False(Key(t.txtKingaku, "a"c))
                   Assert.True(Key(t.txtKingaku, "5"c))
                   t.txtKingaku.Text = "12345"
                   ' Leaving the amount field formats it with thousand separators; entering it
                   ' again strips them, ready for editing.
                   Raise(t.txtKingaku, "Leave", EventArgs.Empty)
                   Assert.Equal("12,345", t.txtKingaku.Text)
                   Raise(t.txtKingaku, "Enter", EventArgs.Empty)
                   Assert.Equal("12345", t.txtKingaku.Text)
               End Sub)
    End Sub
End Class
