Imports System.Collections.Generic
Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program inside the test process as NJA000G01.Main starts it (on one UI thread, each start in
''' a fresh folder), and answers its modal dialogs (MsgBox, SaveFileDialog) from a queue.
''' </summary>
Public Module Ui
    Private marshal As Control
    Private ReadOnly answers As New Queue(Of Object)
    ''' <summary>The texts of the message boxes shown, in order.</summary>
    Public ReadOnly Shown As New List(Of String)
    ''' <summary>The folder of the current run: data under Home/data, claim files under Home/out.</summary>
    Public Home As String

    ''' <summary>Starts the program in a new folder, or again in the same one when keepHome is set.</summary>
    Public Sub Start(Optional ByVal keepHome As Boolean = False)
        Quit()
        If Not keepHome Then Home = NewHome()
        common.DataSavePath = Path.Combine(Home, "data") & "\"
        common.CSVFileSavePath = Path.Combine(Home, "out")
        common.InitialFile = Path.Combine(Home, "NJA01.xml")
        common.dsYosiki = Nothing
        common.dsDoct = Nothing
        answers.Clear()
        Shown.Clear()
        If marshal Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim uiThread As New Thread(Sub()
                                           marshal = New Control()
                                           Dim h As IntPtr = marshal.Handle
                                           Dim answerer As New Windows.Forms.Timer With {.Interval = 50}
                                           AddHandler answerer.Tick, AddressOf AnswerDialog
                                           answerer.Start()
                                           ready.Set()
                                           Application.Run()
                                       End Sub)
            uiThread.IsBackground = True
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
            ready.WaitOne()
        End If
        marshal.BeginInvoke(New MethodInvoker(AddressOf NJA000G01.Main))
        Run(Sub() Application.DoEvents())
    End Sub

    ''' <summary>Ends the run without the screens' closing questions (nothing is saved).</summary>
    Public Sub Quit()
        If marshal Is Nothing Then Return
        Run(Sub()
                For Each f As Form In New ArrayList(Application.OpenForms)
                    f.Dispose()
                Next
                Application.DoEvents()
            End Sub)
    End Sub

    ''' <summary>A new empty folder for one run.</summary>
    Public Function NewHome() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "nja01-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Queues the answers to the next dialogs: a DialogResult for a message box, a path for a file dialog.</summary>
    Public Sub Answer(ByVal ParamArray items As Object())
        SyncLock answers
            For Each item As Object In items
                answers.Enqueue(item)
            Next
        End SyncLock
    End Sub

    Public Sub Run(ByVal action As Action)
        Dim err As Exception = Nothing
        marshal.Invoke(New MethodInvoker(Sub()
                                             Try
                                                 action()
                                             Catch ex As Exception
                                                 err = ex
                                             End Try
                                         End Sub))
        If err IsNot Nothing Then Throw New Exception(err.ToString(), err)
    End Sub

    Public Function Run(Of T)(ByVal fn As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = fn())
        Return result
    End Function

    Private Sub AnswerDialog(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms
            If Not f.Modal OrElse f.DialogResult <> DialogResult.None Then Continue For
            Dim answer As Object = Nothing
            SyncLock answers
                If answers.Count > 0 Then answer = answers.Dequeue()
            End SyncLock
            Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then
                Shown.Add(CStr(text.GetValue(f)))
                f.DialogResult = If(answer Is Nothing, DialogResult.Cancel, CType(answer, DialogResult))
            ElseIf answer Is Nothing Then
                f.DialogResult = DialogResult.Cancel
            Else
                FileNameBox(f).Text = CStr(answer)
                CType(f.AcceptButton, Button).PerformClick()
            End If
            Exit For
        Next
    End Sub

    Private Function FileNameBox(ByVal parent As Control) As Control
        For Each c As Control In parent.Controls
            If TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then Return c
            Dim found As Control = FileNameBox(c)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

End Module

''' <summary>A test that runs the program in this process: started fresh before the test, ended after it.</summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected Sub New()
        Ui.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Quit()
    End Sub
End Class
