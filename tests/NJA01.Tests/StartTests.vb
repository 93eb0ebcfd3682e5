Imports System.IO

''' <summary>
''' Unlike the other test classes, these tests run NJA01.exe as a separate process through Desktop
''' and work its windows over X.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_MakesTheFoldersAndOpensTheScreenThatNJA01xmlNames_CloseRemembersIt()
        Dim home As String = Ui.NewHome()
        ' StartWindow 2 makes the program open NJA000G03, whose title is waited for below.
        File.WriteAllText(Path.Combine(home, "NJA01.xml"), "<StartWindow>2</StartWindow>")
        Dim program As Process = Desktop.Launch(home)
        Try
            Dim screen As IntPtr = Desktop.WaitWindow("介護保険　主治医意見書料請求書")
            ' Launch sets XDG_DATA_HOME to home/share, so the data folders are made under
            ' share/NJA01.
            For Each folder As String In {"YosikiData", "YosikiSeikyu", "DoctData", "DoctSeikyu"}
                Assert.True(Directory.Exists(Path.Combine(home, "share", "NJA01", folder)), folder)
            Next
            Assert.True(Directory.Exists(Path.Combine(home, "Desktop", common.ProcName)))

            ' Closing asks a question in a box titled 確認; Enter answers it with the box's first
            ' button, and the program then saves and exits.
            Desktop.CloseWindow(screen)
            Desktop.PressEnter("確認")
            Assert.True(program.WaitForExit(30000))
            Assert.True(File.Exists(Path.Combine(home, "share", "NJA01", "DoctData", "DoctData.dat")))
            ' On close, the program writes the screen that was open back into NJA01.xml.
            Assert.Equal("2", XDocument.Load(Path.Combine(home, "NJA01.xml")).Root.Value)
        Finally
            ' Kill only runs when an assert failed before the program exited.
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Close_OfNJA000G02_SavesAndRemembersScreen1()
        Dim home As String = Ui.NewHome()
        Dim program As Process = Desktop.Launch(home)
        Try
            Desktop.CloseWindow(Desktop.WaitWindow("様式第二／様式第二の二　介護給付費明細書"))
            Desktop.PressEnter("確認")
            Assert.True(program.WaitForExit(30000))
            Assert.True(File.Exists(Path.Combine(home, "share", "NJA01", "YosikiData", "YosikiData.dat")))
            Assert.Equal("1", XDocument.Load(Path.Combine(home, "NJA01.xml")).Root.Value)
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Start_WhileRunning_TheSecondIsRefusedAndTheFirstGoesOn()
        Dim home As String = Ui.NewHome()
        Dim first As Process = Desktop.Launch(home)
        Dim second As Process = Nothing
        Try
            Dim screen As IntPtr = Desktop.WaitWindow("様式第二／様式第二の二　介護給付費明細書")
            second = Desktop.Launch(home)
            ' The second start shows a box titled with common.ProcName; Enter dismisses it, and
            ' that process ends.
            Desktop.PressEnter(common.ProcName)
            Assert.True(second.WaitForExit(30000))
            ' The refused start writes no NJA01.xml, and the first process has not written one yet
            ' because it is still running.
            Assert.False(File.Exists(Path.Combine(home, "NJA01.xml")))

            ' The first process still closes in the usual way.
            Desktop.CloseWindow(screen)
            Desktop.PressEnter("確認")
            Assert.True(first.WaitForExit(30000))
        Finally
            For Each program As Process In {first, second}
                If program IsNot Nothing AndAlso Not program.HasExited Then program.Kill()
            Next
        End Try
    End Sub
End Class

Public Class SwitchTests
    Inherits ProgramTest

    <Fact>
    Public Sub Kirikae_SwitchesBetweenTheScreens()
        Ui.Run(Sub() NJA000G02.DefInstance.btnKirikae.PerformClick())
        Assert.True(Ui.Run(Function() NJA000G03.DefInstance.Visible AndAlso Not NJA000G02.DefInstance.Visible))
        Ui.Run(Sub() NJA000G03.DefInstance.btnKirikae.PerformClick())
        Assert.True(Ui.Run(Function() NJA000G02.DefInstance.Visible AndAlso Not NJA000G03.DefInstance.Visible))
        Assert.Empty(Ui.Shown)
    End Sub
End Class
