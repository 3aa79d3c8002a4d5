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
        AddHandler timer.Tick,
            Sub()
                If (DateTime.Now - started).TotalSeconds > timeoutSeconds Then
                    timer.Stop()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                        f.Close()
                    Next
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
            End Sub
        timer.Start()
        Application.Run(main)
        timer.Stop()
        timer.Dispose()
        ' A window left open by a failed step would stand in the way of the next run.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        Assert.True((DateTime.Now - started).TotalSeconds <= timeoutSeconds, "the form did not close in time")
    End Sub
End Class
