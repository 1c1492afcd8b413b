Imports System.Runtime.ExceptionServices
Imports System.Threading

' Runs the tests on one UI thread, where the program's default instance of Main lives, and answers
' the modal dialogs that the program opens.
Friend Module Ui

    Private context As SynchronizationContext
    Private uiThread As Thread
    Private anchor As Control
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private ReadOnly answered As New List(Of Form)
    Private watcher As Windows.Forms.Timer

    ''' <summary>The texts of each dialog answered, in order.</summary>
    Friend ReadOnly Seen As New List(Of String)

    ''' <summary>
    ''' The program's main window, shown once and again after it was closed; a new window starts with
    ''' the style unset, as in a new process, since its layout raises its handlers.
    ''' </summary>
    Friend ReadOnly Property Main As Global.Pickoff.Main
        Get
            If Not Application.OpenForms.OfType(Of Global.Pickoff.Main).Any() Then style = 0
            Dim window As Global.Pickoff.Main = Global.Pickoff.My.MyProject.Forms.Main
            If Not window.Visible Then
                window.Show()
                Application.DoEvents()
            End If
            Return window
        End Get
    End Property

    ''' <summary>Closes the window without the exit question; the next use starts it again.</summary>
    Sub Restart()
        ConfirmExit = False
        Main.Close()
        Application.DoEvents()
    End Sub

    Sub Run(action As Action)
        If context Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            uiThread = New Thread(Sub()
                                         anchor = New Control()
                                         anchor.CreateControl()
                                         context = New WindowsFormsSynchronizationContext()
                                         watcher = New Windows.Forms.Timer With {.Interval = 100}
                                         AddHandler watcher.Tick, AddressOf AnswerDialogs
                                         watcher.Start()
                                         ready.Set()
                                         Application.Run()
                                     End Sub)
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
            ready.WaitOne()
        End If
        Try
            context.Send(Sub(state)
                             answers.Clear()
                             Seen.Clear()
                             unanswered = Nothing
                             action()
                             If unanswered IsNot Nothing Then Throw New Xunit.Sdk.XunitException("Unanswered dialog: " & unanswered)
                         End Sub, Nothing)
        Catch ex As Reflection.TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    ''' <summary>
    ''' Disposes every window while the display is still there, and ends the UI thread, so that no
    ''' control is left to be finalized when the test domain unloads.
    ''' </summary>
    Sub Finish()
        If context Is Nothing Then Return
        context.Send(Sub(state)
                         watcher.Dispose()
                         For Each window As Form In Application.OpenForms.Cast(Of Form).ToList()
                             window.Dispose()
                         Next
                         anchor.Dispose()
                         Application.ExitThread()
                     End Sub, Nothing)
        uiThread.Join()
    End Sub

    ''' <summary>The next dialogs to open are answered by these, one each, in turn.</summary>
    Sub Answer(ParamArray handlers() As Action(Of Form))
        ' Mono shows some dialog windows again, so those closed since the last tick count as new.
        answered.RemoveAll(Function(dialog) Not dialog.Visible)
        For Each handler In handlers
            answers.Enqueue(handler)
        Next
    End Sub

    ''' <summary>Presses the button with this text, after the timer's tick has returned.</summary>
    Function Press(text As String) As Action(Of Form)
        Return Sub(dialog) dialog.BeginInvoke(New Action(Sub() DirectCast(FindButton(dialog, text), IButtonControl).PerformClick()))
    End Function

    ''' <summary>Runs an action on the UI thread after a while, outside the current tick.</summary>
    Sub Later(milliseconds As Integer, action As Action)
        Dim delay As New Windows.Forms.Timer With {.Interval = milliseconds}
        AddHandler delay.Tick, Sub()
                                   delay.Dispose()
                                   action()
                               End Sub
        delay.Start()
    End Sub

    Function FindButton(parent As Control, text As String) As ButtonBase
        For Each child As Control In parent.Controls
            If TypeOf child Is ButtonBase AndAlso child.Text = text Then Return DirectCast(child, ButtonBase)
            Dim found As ButtonBase = FindButton(child, text)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>Lets the window's queued work and timers run for a while.</summary>
    Sub Pump(milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ' A dialog that no answer was queued for, or that its answer did not close, is closed after a
    ' few seconds, and the test fails.
    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        answered.RemoveAll(Function(dialog) Not dialog.Visible)
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
            If dialog.Visible AndAlso Not TypeOf dialog Is Global.Pickoff.Main Then
                If Not waiting.ContainsKey(dialog) Then waiting(dialog) = Date.Now
                If answers.Count > 0 AndAlso Not answered.Contains(dialog) Then
                    answered.Add(dialog)
                    waiting(dialog) = Date.Now
                    Seen.Add(dialog.Text & " " & TextsOf(dialog))
                    Try
                        answers.Dequeue()(dialog)
                    Catch ex As Exception
                        unanswered = dialog.Text & ": " & ex.Message
                        dialog.Close()
                    End Try
                    Return
                ElseIf Date.Now - waiting(dialog) > TimeSpan.FromSeconds(5) Then
                    unanswered = dialog.Text & " " & TextsOf(dialog)
                    waiting.Remove(dialog)
                    dialog.Close()
                    Return
                End If
            End If
        Next
    End Sub

    Private ReadOnly waiting As New Dictionary(Of Form, Date)
    Private unanswered As String

    Private Function TextsOf(parent As Control) As String
        Dim message = parent.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim texts As String = If(message IsNot Nothing, CStr(message.GetValue(parent)), "")
        For Each child As Control In parent.Controls
            texts &= " " & child.Text & TextsOf(child)
        Next
        Return texts
    End Function

End Module
