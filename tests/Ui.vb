<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests run one after another on one thread, the program's UI thread, which owns the
''' form's default instance; under Mono, replies posted to a UI thread all reach the first one.
''' The config file points the program at this machine only.
''' </summary>
Module Ui
    Public Const Local As String = "ServerIPNames=127.0.0.1|Local" & vbLf & "Main_ComboBox_Server=Local" & vbLf & "UpdateURL=http://127.0.0.1:9/" & vbLf

    Private ReadOnly Tests As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly UiThread As New Thread(Sub()
                                                For Each test In Tests.GetConsumingEnumerable
                                                    test()
                                                Next
                                            End Sub) With {.IsBackground = True}

    Public Sub Run(test As Action)
        If Not UiThread.IsAlive Then UiThread.Start()
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        Tests.Add(Sub()
                      Try
                          test()
                      Catch ex As Exception
                          failure = ex
                      Finally
                          Application.DoEvents()
                          For Each form In Application.OpenForms.Cast(Of Form).ToArray
                              form.Dispose()
                          Next
                          done.Set()
                      End Try
                  End Sub)
        If Not done.Wait(60000) Then Throw New TimeoutException("The window stopped answering.")
        If failure IsNot Nothing Then Throw New Exception(failure.ToString)
    End Sub

    ''' <summary>
    ''' Writes the config file, then makes and shows the main form as the program does.
    ''' </summary>
    Public Function Start(Optional settings As String = "") As Pinger
        File.WriteAllText(Resources.GetObject.FileConfig, Local & settings)
        Return StartAgain()
    End Function

    Public Function StartAgain() As Pinger
        Dim form = New App().Create()
        form.Show()
        Return form
    End Function

    Friend Class App : Inherits My.MyApplication
        Function Create() As Pinger
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    Public Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline = Date.Now.AddSeconds(15)
        Do Until condition()
            If Date.Now > deadline Then Throw New TimeoutException("The condition never held.")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    Public Sub Pump(milliseconds As Integer)
        Dim deadline = Date.Now.AddMilliseconds(milliseconds)
        WaitFor(Function() Date.Now > deadline)
    End Sub

    ''' <summary>
    ''' Calls a control's own On... method, as a press, click or tick of the real thing does.
    ''' </summary>
    Public Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType.GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, {e})
    End Sub

    Public Sub Press(control As Control, x As Integer, y As Integer)
        Raise(control, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        Raise(control, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Presses the number box's up or down arrow until it shows the number.
    ''' </summary>
    Public Sub SetNumber(box As InfluenceNumericUpDown, number As Integer)
        Do Until box.Value = number
            Press(box, box.Width - 4, If(box.Value < number, 1, box.Height - 1))
        Loop
    End Sub

    ''' <summary>
    ''' Acts on the next modal window once its ShowDialog has opened it.
    ''' </summary>
    Public Sub OnDialog(action As Action(Of Form))
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                                   If dialog IsNot Nothing Then
                                       timer.Dispose()
                                       action(dialog)
                                   End If
                               End Sub
        timer.Start()
    End Sub

    Public Function Graph(form As Pinger) As Bitmap
        Return form.PictureBox_PingArea.Image
    End Function
End Module
