Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test bodies on one long-lived UI thread, because the program reaches Form1 through its
''' default instance, which belongs to the thread that made it. Message boxes that a path shows
''' are answered with Answer and their captions and texts kept in Shown; a dialog named in
''' WhenShown is handed to its action once it shows.
''' </summary>
Public Module Ui
    Private host As Control
    Public Shown As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private pending As New Dictionary(Of String, Action(Of Form))

    Public Sub Run(ByVal body As Action)
        If host Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    host = New Control()
                                    host.CreateControl()
                                    Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
                                    AddHandler closer.Tick, AddressOf CloseMessageBoxes
                                    closer.Start()
                                    ready.Set()
                                    Application.Run()
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            ready.WaitOne()
        End If
        Dim failure As Exception = Nothing
        host.Invoke(New MethodInvoker(Sub()
                                          Try
                                              body()
                                          Catch ex As Exception
                                              failure = ex
                                          Finally
                                              ' Windows left open keep the runner from finishing.
                                              For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                                  f.Close()
                                              Next
                                          End Try
                                      End Sub))
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Clears what earlier message boxes left and sets the answer for the next ones.</summary>
    Public Sub Expect(ByVal result As DialogResult)
        Shown.Clear()
        Answer = result
    End Sub

    '''<summary>Runs act on the form named formName the next time it is shown (e.g. a modal dialog).</summary>
    Public Sub WhenShown(ByVal formName As String, ByVal act As Action(Of Form))
        pending(formName) = act
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                Shown.Add(f.Text & ": " & CStr(text))
                f.DialogResult = Answer
            ElseIf pending.ContainsKey(f.Name) AndAlso f.Visible Then
                Dim act = pending(f.Name)
                Dim dialog = f
                pending.Remove(f.Name)
                ' Run outside this tick, so that the timer can answer message boxes the action shows.
                host.BeginInvoke(New MethodInvoker(Sub() act(dialog)))
            End If
        Next
    End Sub
End Module
