' Runs the tests' form work on one UI thread with its own message loop, as the program runs its forms
' (the default form instances belong to the thread that makes them). Message boxes that a job shows
' are closed by a timer with the answer in Answer (No unless a test says otherwise), their texts kept in
' Messages.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module UiThread
    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.No
    Private host As Form

    Sub New()
        Environment.CurrentDirectory = IO.Path.GetDirectoryName(GetType(Main_Form).Assembly.Location)
        Dim ready As New Threading.ManualResetEventSlim(False)
        Dim h As Form = Nothing
        Dim t As New Threading.Thread(Sub()
                                          h = New Form()
                                          Dim handle = h.Handle
                                          Dim closer As New Timer With {.Interval = 100}
                                          AddHandler closer.Tick, AddressOf CloseMessageBoxes
                                          closer.Start()
                                          ready.Set()
                                          Application.Run()
                                      End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.Wait()
        host = h
    End Sub

    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name.Contains("MessageBox") Then
                Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                SyncLock Messages
                    Messages.Add(If(field?.GetValue(f), f.Text).ToString())
                End SyncLock
                f.DialogResult = Answer
            End If
        Next
    End Sub

    ' The program's default form instances (My.Forms of the UI thread).
    Public ReadOnly Property Forms As Global.ZENLENO.My.MyProject.MyForms
        Get
            Return Global.ZENLENO.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Clicks a control as a user does (its OnClick), also one that has no PerformClick.</summary>
    Public Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Shows the form that make gives (its Load runs) and hands it to the test on the UI thread; closes it after.</summary>
    Public Sub WithShown(Of T As Form)(make As Func(Of T), test As Action(Of T))
        Run(Sub()
                Dim f = make()
                f.Show()
                Try
                    test(f)
                Finally
                    f.Close()
                End Try
            End Sub)
    End Sub

    ''' <summary>The texts of one column of a grid, row by row.</summary>
    Public Function Column(grid As DataGridView, name As String) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(name).Value.ToString()).ToArray()
    End Function

    ''' <summary>Runs the action on the UI thread and rethrows what it throws.</summary>
    Public Sub Run(action As Action)
        Dim err As Exception = Nothing
        host.Invoke(Sub()
                        Try
                            action()
                        Catch ex As Exception
                            err = ex
                        End Try
                    End Sub)
        If err IsNot Nothing Then Throw New Exception(err.ToString(), err)
    End Sub

    Public Function Run(Of T)(func As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = func())
        Return result
    End Function

    ''' <summary>Lets the UI thread work (awaited handlers go on) until the condition holds on it.</summary>
    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim until = Now.AddSeconds(seconds)
        Do
            If Run(condition) Then Return True
            Threading.Thread.Sleep(100)
        Loop While Now < until
        Return False
    End Function

    ''' <summary>Runs the job with Yes as the answer to the questions it asks.</summary>
    Public Sub AnswerYes(job As Action)
        Answer = DialogResult.Yes
        Try
            job()
        Finally
            Answer = DialogResult.No
        End Try
    End Sub

    Public Function TakeMessages() As List(Of String)
        SyncLock Messages
            Dim copy = Messages.ToList()
            Messages.Clear()
            Return copy
        End SyncLock
    End Function
End Module
