Imports System.IO

''' <summary>Screen NJA000G02 (介護給付費明細書), through its own handlers.</summary>
Public Class YosikiTests
    Inherits ProgramTest

    Private ReadOnly Property Form As NJA000G02
        Get
            Return NJA000G02.DefInstance
        End Get
    End Property

    Private Function Captions() As String
        Return Ui.Run(Function() String.Join("|", From p As TabPage In Form.TabControl1.TabPages Select p.Text.Replace(vbCr, "").Replace(vbLf, "/")))
    End Function

    ''' <summary>Person A on a tab, then 新規被保険者作成 and person B on the new tab.</summary>
    Private Sub TwoPeople()
        Ui.Run(Sub() YosikiPerson("0000000001", "介護一郎"))
        Ui.Run(Sub() Form.btnNew.PerformClick())
        Ui.Run(Sub() YosikiPerson("0000000002", "介護二郎"))
    End Sub

    <Fact>
    Public Sub Open_WithNoSavedData_ShowsOneBlankTab()
        Assert.Equal("作成中", Captions())
        Assert.Equal("", Ui.Run(Function() Yosiki().txtHihokenNum.Text))
    End Sub

    <Fact>
    Public Sub New_SavesAndPutsABlankTabInFront()
        TwoPeople()
        Assert.Equal("作成中|0000000001/介護一郎", Captions())
        Assert.True(Ui.Run(Function() Form.TabControl1.TabPages(0).Visible AndAlso Not Form.TabControl1.TabPages(1).Visible))
        Assert.True(File.Exists(Path.Combine(Ui.Home, "data", "YosikiData", "YosikiData.dat")))
        Assert.Empty(Ui.Shown)
    End Sub

    <Fact>
    Public Sub SwitchTab_ChecksSavesAndCaptions_RestartRestores()
        TwoPeople()
        Ui.Run(Sub() Form.TabControl1.SelectedIndex = 1)
        Assert.Equal("0000000002/介護二郎|0000000001/介護一郎", Captions())
        Ui.Start(keepHome:=True)
        Assert.Equal("0000000002/介護二郎|0000000001/介護一郎", Captions())
        Assert.Equal("介護二郎", Ui.Run(Function() Yosiki().txtName.Text))
        Assert.Equal("250", Ui.Run(Function() Yosiki().dgvKyuhu.Rows(0).Cells(2).Value.ToString))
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
        Assert.Equal(2, Ui.Run(Function() common.dsYosiki.DtList.Count))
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
        Assert.Equal("240", Ui.Run(Function() common.dsYosiki.DdataSet.Tables(0).Rows(0)("サービス単位数2").ToString))
        Assert.Equal("1240/11160/1240", Ui.Run(Function() t.txtKyuhuUnit.Text & "/" & t.txtSekyu.Text & "/" & t.txtHutan.Text).Replace(",", ""))
        Assert.Empty(Ui.Shown)
    End Sub
End Class
