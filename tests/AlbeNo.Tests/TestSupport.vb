Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test body runs on one UI thread (VB default form instances are per thread). That thread
''' starts the program once through EntryPoint.main with no arguments and stays in the program's
''' message loop, where a timer takes each test body in turn. The main window is never closed: its
''' closing ends the process.
''' </summary>
Public Module TestSupport

    Private ReadOnly _Work As New BlockingCollection(Of Action)
    Private _UiThread As Thread
    Private _Busy As Boolean
    Private _Shown As Boolean

    ''' <summary>Runs body on the UI thread with the program started and waits for it; its exception fails the test.</summary>
    Public Sub OnUi(ByVal body As Action)
        If _UiThread Is Nothing Then
            _UiThread = New Thread(AddressOf RunProgram) With {.IsBackground = True}
            _UiThread.SetApartmentState(ApartmentState.STA)
            _UiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            _Work.Add(Sub()
                          Try
                              body()
                          Catch ex As Exception
                              failure = ex
                          Finally
                              done.Set()
                          End Try
                      End Sub)
            If Not done.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("The UI thread did not finish the test")
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub RunProgram()
        FreshData()
        AddHandler AlbeNo.EntryPoint._mainForm.Shown, Sub() _Shown = True
        Dim take As New Windows.Forms.Timer With {.Interval = 20}
        AddHandler take.Tick, Sub()
                                  Dim item As Action = Nothing
                                  If _Busy OrElse Not _Shown OrElse Not _Work.TryTake(item) Then Return
                                  _Busy = True
                                  item()
                                  _Busy = False
                              End Sub
        take.Start()
        Dialogs.Start()
        AlbeNo.EntryPoint.main(New String() {})
    End Sub

    ''' <summary>A fresh copy of stubs/data for this test, with TELTANOR_DATA pointing at it.</summary>
    Public Function FreshData() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "albeno-tests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        For Each f As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
            File.Copy(f, Path.Combine(folder, Path.GetFileName(f)))
        Next
        Environment.SetEnvironmentVariable("TELTANOR_DATA", folder)
        Return folder
    End Function

    ''' <summary>Sets KEY=value in a pair file (user, usersec) of the current data folder.</summary>
    Public Sub SetPair(ByVal file As String, ByVal key As String, ByVal value As String)
        Dim pairs As Dictionary(Of String, String) = TELTANORSystem.TELTANORNetBase.StandInData.ReadPairs(file)
        pairs(key) = value
        TELTANORSystem.TELTANORNetBase.StandInData.WritePairs(file, pairs)
    End Sub

    ''' <summary>Pumps the UI thread's messages for a moment.</summary>
    Public Sub Pump(Optional ByVal milliseconds As Integer = 100)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While Now < until
    End Sub

End Module

''' <summary>
''' Closes each message box the program shows, recording its text, with the next queued answer (Yes,
''' or OK, when none is queued). Start clears what was recorded and queues a test's answers.
''' </summary>
Public Module Dialogs

    Public ReadOnly Shown As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Private WithEvents _Watch As Windows.Forms.Timer

    Public Sub Start(ParamArray answers() As DialogResult)
        Shown.Clear()
        Dialogs.Answers.Clear()
        For Each a As DialogResult In answers
            Dialogs.Answers.Enqueue(a)
        Next
        If _Watch Is Nothing Then _Watch = New Windows.Forms.Timer With {.Interval = 30}
        _Watch.Start()
    End Sub

    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _Watch.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name <> "MessageBoxForm" OrElse Not f.Visible Then Continue For
            Shown.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
            f.DialogResult = If(Answers.Count > 0, Answers.Dequeue, DialogResult.Yes)
        Next
    End Sub

End Module

Public Module Events

    ''' <summary>Raises an event of a control as Windows Forms does, through its protected On… method.</summary>
    Public Sub Fire(ByVal target As Object, ByVal onMethod As String, ByVal e As EventArgs)
        target.GetType.GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {e.GetType}, Nothing).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>Presses Enter on a node of the main window's tree.</summary>
    Public Sub OpenNode(ByVal text As String)
        Dim tree As TreeView = AlbeNo.EntryPoint._mainForm.treeMain
        tree.SelectedNode = AllNodes(tree.Nodes).First(Function(n) n.Text = text)
        Fire(tree, "OnKeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
    End Sub

    Public Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        Return nodes.Cast(Of TreeNode).SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

End Module
