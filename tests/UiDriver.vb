''' <summary>
''' Runs a form as the program runs it (Application.Run) and plays the user's part from a timer:
''' each tick hands the open forms to the test's step, which answers dialogs and message boxes.
''' </summary>
Public Class UiDriver
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The button each message box is answered with, from its text.</summary>
    Public Reply As Func(Of String, DialogResult) = Function(text) DialogResult.OK
    Private ReadOnly busy As New HashSet(Of Form)

    ''' <summary>Text of a message box form, else Nothing.</summary>
    Public Shared Function MessageText(ByVal f As Form) As String
        Dim fld = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If fld Is Nothing Then Return Nothing
        Return CStr(fld.GetValue(f))
    End Function

    ''' <summary>
    ''' Runs main until it closes. Message boxes are recorded in Messages and closed; every other open form goes to
    ''' answer, which returns True once it has dealt with that form. Gives up after timeoutSeconds.
    ''' </summary>
    Public Sub Run(ByVal main As Form, ByVal answer As Func(Of Form, Boolean), Optional ByVal timeoutSeconds As Integer = 30)
        Dim started = DateTime.Now
        Dim timer As New Timer With {.Interval = 100}
        Dim fault As Exception = Nothing
        Dim closedAt As DateTime? = Nothing
        AddHandler timer.Tick, Guarded(
            Sub()
                If Closed(main, closedAt) Then Return
                If (DateTime.Now - started).TotalSeconds > timeoutSeconds Then
                    CloseAll()
                    Return
                End If
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If busy.Contains(f) OrElse Not f.Visible OrElse Not f.IsHandleCreated Then Continue For
                    Dim text = MessageText(f)
                    If text IsNot Nothing Then
                        Messages.Add(text)
                        busy.Add(f)
                        f.DialogResult = Reply(text)
                        f.Close()
                    ElseIf answer IsNot Nothing Then
                        busy.Add(f)
                        If Not answer(f) Then busy.Remove(f)
                    End If
                Next
            End Sub,
            Sub(ex)
                If fault Is Nothing Then fault = ex
                CloseAll()
            End Sub)
        timer.Start()
        Application.Run(main)
        timer.Stop()
        timer.Dispose()
        ' A window left open by a failed step would stand in the way of the next run.
        CloseAll()
        If fault IsNot Nothing Then Throw New Exception("answering " & main.GetType().Name & "'s windows failed", fault)
        Assert.True((DateTime.Now - started).TotalSeconds <= timeoutSeconds, "the form did not close in time")
    End Sub

    ''' <summary>
    ''' Whether main is closed, though Application.Run still runs. That happens when a dialog's loop that an exception
    ''' left kept Mono's current context, so the quit went to the dialog's closed window. After 2 s the context is
    ''' cleared here and the quit posted again, once.
    ''' </summary>
    Public Shared Function Closed(ByVal main As Form, ByRef closedAt As DateTime?) As Boolean
        If Not main.IsDisposed Then Return False
        If closedAt Is Nothing Then closedAt = DateTime.Now
        If (DateTime.Now - closedAt.Value).TotalSeconds < 2 Then Return True
        closedAt = DateTime.MaxValue
        Console.WriteLine("UiDriver: Application.Run did not end when " & main.GetType().Name & " closed; ended here")
        Dim flags = Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic
        Dim thread = GetType(Application).GetNestedType("MWFThread", flags)
        thread.GetProperty("Context", flags Or Reflection.BindingFlags.Instance).SetValue(thread.GetProperty("Current", flags Or Reflection.BindingFlags.Static).GetValue(Nothing), Nothing)
        Application.ExitThread()
        Return True
    End Function

    Private Shared Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>
    ''' Whether f is the topmost form: no window but MainForm shows beside it. Mono orders Application.OpenForms by
    ''' activation, which can come late, so its last form need not be the one on top.
    ''' </summary>
    Public Shared Function OnTop(ByVal f As Form) As Boolean
        Return Application.OpenForms.Cast(Of Form).All(Function(o) o Is f OrElse Not o.Visible OrElse TypeOf o Is AllaTo.MainForm)
    End Function

    ''' <summary>
    ''' A timer's Tick handler that keeps what step throws in the tick and hands it to fault. Under Mono an exception that
    ''' leaves a tick ends the modal loop it ticked in without restoring the loop before it, and then closing the main form
    ''' no longer ends Application.Run.
    ''' </summary>
    Public Shared Function Guarded(ByVal [step] As Action, ByVal fault As Action(Of Exception)) As EventHandler
        Return Sub(s, e)
                   Try
                       [step]()
                   Catch ex As Exception
                       fault(ex)
                   End Try
               End Sub
    End Function
End Class
