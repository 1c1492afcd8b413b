Imports System.Runtime.ExceptionServices
Imports System.Threading

' Runs the tests on one UI thread, where the program's default instance of Main lives, and answers
' the modal dialogs that the program opens.
Friend Module Ui

    Private context As SynchronizationContext
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private ReadOnly answered As New List(Of Form)
    Private watcher As Windows.Forms.Timer

    ''' <summary>The texts of each dialog answered, in order.</summary>
    Friend ReadOnly Seen As New List(Of String)

    ''' <summary>The program's main window, shown once and again after it was closed.</summary>
    Friend ReadOnly Property Main As Global.Pickoff.Main
        Get
            Dim window As Global.Pickoff.Main = Global.Pickoff.My.MyProject.Forms.Main
            If Not window.Visible Then
                window.Show()
                Application.DoEvents()
            End If
            Return window
        End Get
    End Property

    ''' <summary>Closes the window without the exit question and starts it again.</summary>
    Sub Restart()
        ConfirmExit = False
        Main.Close()
        Application.DoEvents()
    End Sub

    Sub Run(action As Action)
        If context Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim thread As New Thread(Sub()
                                         Dim anchor As New Control()
                                         anchor.CreateControl()
                                         context = New WindowsFormsSynchronizationContext()
                                         watcher = New Windows.Forms.Timer With {.Interval = 100}
                                         AddHandler watcher.Tick, AddressOf AnswerDialogs
                                         watcher.Start()
                                         ready.Set()
                                         Application.Run()
                                     End Sub)
            thread.SetApartmentState(ApartmentState.STA)
            thread.IsBackground = True
            thread.Start()
            ready.WaitOne()
        End If
        Try
            context.Send(Sub(state)
                             answers.Clear()
                             Seen.Clear()
                             action()
                         End Sub, Nothing)
        Catch ex As Reflection.TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    ''' <summary>The next dialogs to open are answered by these, one each, in turn.</summary>
    Sub Answer(ParamArray handlers() As Action(Of Form))
        For Each handler In handlers
            answers.Enqueue(handler)
        Next
    End Sub

    ''' <summary>Presses the button with this text, after the timer's tick has returned.</summary>
    Function Press(text As String) As Action(Of Form)
        Return Sub(dialog) dialog.BeginInvoke(New Action(Sub() DirectCast(FindButton(dialog, text), IButtonControl).PerformClick()))
    End Function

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

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        answered.RemoveAll(Function(dialog) Not dialog.Visible)
        If answers.Count = 0 Then Return
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
            If dialog.Visible AndAlso Not TypeOf dialog Is Global.Pickoff.Main AndAlso Not answered.Contains(dialog) Then
                answered.Add(dialog)
                Seen.Add(dialog.Text & " " & TextsOf(dialog))
                answers.Dequeue()(dialog)
                Return
            End If
        Next
    End Sub

    Private Function TextsOf(parent As Control) As String
        Dim message = parent.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim texts As String = If(message IsNot Nothing, CStr(message.GetValue(parent)), "")
        For Each child As Control In parent.Controls
            texts &= " " & child.Text & TextsOf(child)
        Next
        Return texts
    End Function

End Module
