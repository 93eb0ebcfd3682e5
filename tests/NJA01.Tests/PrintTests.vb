Imports System.IO

''' <summary>印刷 on both screens, through the stand-ins for ReportPrinter.dll and the printer setting (stubs/).</summary>
Public Class PrintTests
    Inherits ProgramTest

    ''' <summary>
    ''' The csv argument is a folder and list name under Home/data, with .prn added; the output is
    ''' read as UTF-8.
    ''' </summary>
    Private Function PrintOut(ByVal csv As String) As String
        Return File.ReadAllText(Path.Combine(Ui.Home, "data", csv & ".prn"), Text.Encoding.UTF8)
    End Function

    <Fact>
    Public Sub Print_OfNJA000G02_PrintsEveryPersonOnTheDefaultPrinter()
        ' All steps run in one UI-thread call, so they happen without other work in between.
        Ui.Run(Sub()
                   YosikiPerson("0000000001", "介護一郎")
                   NJA000G02.DefInstance.btnNew.PerformClick()
                   YosikiPerson("0000000002", "介護二郎")
                   NJA000G02.DefInstance.btnPrint.PerformClick()
               End Sub)
        ' No message box appears, so printing asks nothing.
        Assert.Empty(Ui.Shown)
        Dim printed As String = PrintOut("YosikiData/YosikiList")
        Assert.Contains("介護一郎", printed)
        Assert.Contains("介護二郎", printed)
        ' The output names the printer it went to, so this checks that the default printer was
        ' used.
        Assert.Contains("NJA01 Printer", printed)
    End Sub

    <Fact>
    Public Sub Print_OfNJA000G03_PrintsEveryPersonOnTheDefaultPrinter()
        Ui.Run(Sub()
                   ' Switch to NJA000G03 first; the program starts on NJA000G02.
                   NJA000G02.DefInstance.btnKirikae.PerformClick()
                   DoctPerson("0000000001", "医師一郎")
                   NJA000G03.DefInstance.btnNew.PerformClick()
                   DoctPerson("0000000002", "医師二郎")
                   NJA000G03.DefInstance.btnPrint.PerformClick()
               End Sub)
        Assert.Empty(Ui.Shown)
        Dim printed As String = PrintOut("DoctData/DoctList")
        Assert.Contains("医師一郎", printed)
        Assert.Contains("医師二郎", printed)
        Assert.Contains("NJA01 Printer", printed)
    End Sub
End Class
