Imports System.Reflection
Imports System.Threading

' Runs every test on one UI thread (the program's default form instances live per thread), in a
' fresh working folder, and answers each message box the program shows.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Ui

    ''' <summary>Every message box shown since the last New folder, as "caption|text".</summary>
    Public Seen As New List(Of String)
    ''' <summary>Buttons to press in the next message boxes, in order; OK (else Yes) when empty.</summary>
    Public Replies As New Queue(Of String)
    ''' <summary>Called with each other modal window (a file dialog, say) while it is open.</summary>
    Public OnModal As Action(Of Form)

    Private Work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private UiThread As Thread

    ''' <summary>Runs the test body on the UI thread and rethrows what it throws.</summary>
    Public Sub Run(ByVal body As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(AddressOf Loop_) With {.IsBackground = True}
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         Replies.Clear()
                         OnModal = Nothing
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("the UI thread is stuck")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Sub Loop_()
        Dim watch As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler watch.Tick, AddressOf Answer
        watch.Start()
        For Each job In Work.GetConsumingEnumerable()
            job()
        Next
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal Then Continue For
            If f.GetType().Name <> "MessageBoxForm" Then
                If OnModal IsNot Nothing Then OnModal(f)
                Continue For
            End If
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
            Seen.Add(f.Text & "|" & text)
            Dim buttons = f.Controls.OfType(Of Button)().ToList()
            Dim want = If(Replies.Count > 0, Replies.Dequeue(), If(buttons.Any(Function(b) b.Text.Replace("&", "") = "OK"), "OK", "Yes"))
            buttons.First(Function(b) b.Text.Replace("&", "") = want).PerformClick()
        Next
    End Sub

    ''' <summary>The program's default form instances (My.Forms of the program).</summary>
    Public ReadOnly Property Forms As LabImporterPro.My.MyProject.MyForms
        Get
            Return LabImporterPro.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Closes the open windows and moves into a new empty working folder.</summary>
    Public Function NewFolder() As String
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Dim dir = Path.Combine(Path.GetTempPath(), "lip-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Environment.CurrentDirectory = dir
        Seen.Clear()
        Return dir
    End Function

    ''' <summary>Raises an event of a control as the user's action does, for example Fire(ckbx5, "Click").</summary>
    Public Sub Fire(ByVal target As Object, ByVal name As String, Optional ByVal args As EventArgs = Nothing)
        target.GetType().GetMethod("On" & name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing,
            {If(args, EventArgs.Empty).GetType()}, Nothing).Invoke(target, {If(args, EventArgs.Empty)})
        Pump()
    End Sub

    ''' <summary>For OnModal: types a path into the open file dialog and clicks Open.</summary>
    Public Function ChooseFile(ByVal dialog As FileDialog, ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
                   DirectCast(field("fileNameComboBox"), ComboBox).Text = path
                   DirectCast(field("openSaveButton"), Button).PerformClick()
               End Sub
    End Function

    Public Sub Pump()
        For i = 1 To 3
            Application.DoEvents()
        Next
    End Sub

End Module
