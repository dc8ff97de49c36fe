''' <summary>
''' Runs every test on one UI thread, answers the modal dialogs a test expects, and finds the
''' screen's controls by name.
''' </summary>
Public Module UiHelper

    Private ReadOnly mQueue As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly mThread As Thread = fncStartThread()
    Private ReadOnly mAnswers As New Queue(Of Action(Of Form))
    Private mTimer As Windows.Forms.Timer
    Private ReadOnly mAnswered As New HashSet(Of Form)
    Private mErrAnswer As Exception

    Private Function fncStartThread() As Thread
        Dim thread As New Thread(Sub()
                                     For Each act As Action In mQueue.GetConsumingEnumerable()
                                         act()
                                     Next
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        Return thread
    End Function

    ''' <summary>Runs act on the UI thread and rethrows what it throws.</summary>
    Public Sub RunUi(ByVal act As Action)
        Dim errCaught As Exception = Nothing
        Using done As New ManualResetEventSlim()
            mQueue.Add(Sub()
                           Try
                               mErrAnswer = Nothing
                               act()
                               If mErrAnswer IsNot Nothing Then Throw mErrAnswer
                           Catch ex As Exception
                               errCaught = ex
                           Finally
                               done.Set()
                           End Try
                       End Sub)
            done.Wait()
        End Using
        If errCaught IsNot Nothing Then Throw New Exception(errCaught.ToString(), errCaught)
    End Sub

    ''' <summary>Forgets the answers a test left unused.</summary>
    Public Sub ClearAnswers()
        mAnswers.Clear()
    End Sub

    ''' <summary>The next modal window that opens is handed to answer (in the order given).</summary>
    Public Sub Answer(ByVal answerForm As Action(Of Form))
        mAnswers.Enqueue(answerForm)
        If mTimer Is Nothing Then
            mTimer = New Windows.Forms.Timer() With {.Interval = 50}
            AddHandler mTimer.Tick, AddressOf Timer_Tick
            mTimer.Start()
        End If
    End Sub

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs)
        If mAnswers.Count = 0 Then Exit Sub
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If frm.Modal AndAlso frm.Visible AndAlso Not mAnswered.Contains(frm) Then
                mAnswered.Add(frm)
                AddHandler frm.FormClosed, Sub() mAnswered.Remove(frm)
                Try
                    mAnswers.Dequeue()(frm)
                Catch ex As Exception
                    ' A failed answer closes the window, so that the test ends instead of waiting.
                    If mErrAnswer Is Nothing Then mErrAnswer = ex
                    frm.Close()
                End Try
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>Lets the UI work for ms milliseconds.</summary>
    Public Sub Pump(Optional ByVal ms As Integer = 300)
        Dim sw = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While sw.ElapsedMilliseconds < ms
    End Sub

    Public Function Ctl(Of T As Control)(ByVal frm As Form, ByVal strName As String) As T
        Return CType(frm.Controls.Find(strName, True).Single(), T)
    End Function

    Public Function AllControls(ByVal ctl As Control) As IEnumerable(Of Control)
        Return ctl.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

End Module
