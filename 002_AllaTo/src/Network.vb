''' <summary>
''' The end marker of each message sent between ServerSocket and the wireless scanner
''' ("&lt;data_end&gt;", the same bytes SendData and SendImage append).
''' </summary>
Public Class Network
    Public Shared ReadOnly Terminator() As Byte = System.Text.Encoding.ASCII.GetBytes("<data_end>")

    ''' <summary>
    ''' True once the bytes received so far end with the terminator.
    ''' </summary>
    Public Shared Function CheckForTerminator(ByVal data() As Byte) As Boolean
        Dim Counter As Integer
        If data Is Nothing OrElse data.Length < Terminator.Length Then
            Return False
        End If
        For Counter = 0 To Terminator.Length - 1
            If data(data.Length - Terminator.Length + Counter) <> Terminator(Counter) Then
                Return False
            End If
        Next Counter
        Return True
    End Function
End Class
