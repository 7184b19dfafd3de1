Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs the program's code on one thread with its message loop, as the program does: the My.Forms
''' default instances belong to the thread that makes them. Modal windows that the code opens are
''' answered in the order the test queues its replies.
''' </summary>
Public Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly replies As New Queue(Of Action(Of Form))
    Private ReadOnly answered As New HashSet(Of Form)
    Private failure As Exception
    Private ReadOnly owner As Thread = Begin()

    ''' <summary>The texts of the message boxes answered so far.</summary>
    Public ReadOnly Messages As New List(Of String)

    Private Function Begin() As Thread
        Dim loopThread As New Thread(
            Sub()
                Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                ' Mono still hands paint messages to a window that a test closed before; Windows drops them.
                AddHandler Application.ThreadException, Sub(s, e)
                                                             If Not TypeOf e.Exception Is ObjectDisposedException Then failure = e.Exception
                                                         End Sub
                Dim timer As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler timer.Tick, AddressOf Reply
                timer.Start()
                For Each action As Action In work.GetConsumingEnumerable()
                    action()
                Next
            End Sub) With {.IsBackground = True}
        loopThread.SetApartmentState(ApartmentState.STA)
        loopThread.Start()
        Return loopThread
    End Function

    ''' <summary>Runs the action on the program's thread and rethrows what failed there.</summary>
    Public Sub Run(ByVal action As Action)
        Using done As New ManualResetEventSlim
            work.Add(Sub()
                         Try
                             action()
                         Catch ex As Exception
                             If failure Is Nothing Then failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        Dim seen As Exception = failure
        failure = Nothing
        replies.Clear()
        If seen IsNot Nothing Then ExceptionDispatchInfo.Capture(seen).Throw()
    End Sub

    ''' <summary>Lets the program run until the condition holds.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > deadline Then Throw New TimeoutException("The program did not get there in time.")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>The next message box gets this answer; its text goes to Messages.</summary>
    Public Sub Answer(ByVal result As DialogResult)
        replies.Enqueue(Sub(box)
                            Messages.Add(box.Controls.Find("Message", True)(0).Text)
                            box.DialogResult = result
                        End Sub)
    End Sub

    ''' <summary>The next modal window is handed to this reply, which must close it.</summary>
    Public Sub WhenShown(ByVal reply As Action(Of Form))
        replies.Enqueue(reply)
    End Sub

    Private Sub Reply(ByVal sender As Object, ByVal e As EventArgs)
        answered.RemoveWhere(Function(f) f.IsDisposed OrElse Not f.Visible)
        For Each window As Form In Application.OpenForms.Cast(Of Form).ToList()
            If window.Modal AndAlso window.Visible AndAlso Not answered.Contains(window) Then
                answered.Add(window)
                Dim forget As EventHandler = Nothing
                forget = Sub()
                             If window.Visible Then Exit Sub
                             answered.Remove(window)
                             RemoveHandler window.VisibleChanged, forget
                         End Sub
                AddHandler window.VisibleChanged, forget
                If replies.Count = 0 Then
                    failure = New InvalidOperationException("Unexpected window: " & window.Text & " " & String.Join(" ", window.Controls.Find("Message", True).Select(Function(c) c.Text)))
                    window.BeginInvoke(Sub() window.Close())
                Else
                    Dim handler As Action(Of Form) = replies.Dequeue()
                    window.BeginInvoke(Sub()
                                           Try
                                               handler(window)
                                           Catch ex As Exception
                                               If failure Is Nothing Then failure = ex
                                               window.Close()
                                           End Try
                                       End Sub)
                End If
                Exit For
            End If
        Next
    End Sub
End Module
