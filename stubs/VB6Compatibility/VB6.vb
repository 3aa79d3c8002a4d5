' Stand-in for Microsoft.VisualBasic.Compatibility (the VB6 compatibility library of the .NET
' Framework, which Mono and the reference packages do not ship). Holds only what AllaTo calls:
' VB6.Format, VB6.GetItemString, the ListBoxArray control array and FixedLengthString.
' VB6 is a class here, so that every form the callers write resolves: VB6.Format after
' "Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6" or "Imports Microsoft.VisualBasic.
' Compatibility", Microsoft.VisualBasic.Compatibility.VB6.ListBoxArray, and plain Format,
' GetItemString or FixedLengthString after "Imports Microsoft.VisualBasic.Compatibility.VB6"
' (also beside "Imports Microsoft.VisualBasic", without an ambiguity).
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Windows.Forms

Namespace Global.Microsoft.VisualBasic.Compatibility

    Public NotInheritable Class VB6

        ''' <summary>
        ''' Formats like the Format function of VB6: a string that holds a number or a date is
        ''' formatted as that number or date, Nothing and DBNull give "", and in a date style "m"
        ''' next to an hour or second means minutes, elsewhere months ("n" is minutes too), and
        ''' "h" counts 0-23 unless the style holds AM/PM.
        ''' </summary>
        Public Shared Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            If Expression Is Nothing OrElse IsDBNull(Expression) Then Return ""
            If Style Is Nothing Then Style = ""
            If TypeOf Expression Is String Then
                Dim s As String = CStr(Expression)
                If Style.Length = 0 Then Return s
                If IsNumeric(s) Then
                    Expression = CDbl(s)
                ElseIf IsDate(s) Then
                    Expression = CDate(s)
                Else
                    Return s
                End If
            End If
            If TypeOf Expression Is Date Then
                Return Strings.Format(Expression, DateStyle(Style))
            End If
            Return Strings.Format(Expression, Style)
        End Function

        ' Turns a VB6 date style (mm/dd/yyyy, hh:nn, am/pm) into a .NET custom date format.
        Private Shared Function DateStyle(ByVal Style As String) As String
            Select Case LCase(Style)
                Case "", "general date", "long date", "medium date", "short date", "long time", "medium time", "short time"
                    Return Style
            End Select
            Dim sb As New System.Text.StringBuilder
            Dim i As Integer = 0
            Dim lastWasHour As Boolean = False
            Dim twelveHour As Boolean = Style.ToLower().Contains("am/pm") OrElse Style.ToLower().Contains("a/p")
            While i < Style.Length
                Dim c As Char = Style(i)
                Dim n As Integer = 1
                While i + n < Style.Length AndAlso Char.ToLower(Style(i + n)) = Char.ToLower(c) AndAlso Char.IsLetter(c)
                    n += 1
                End While
                Dim run As String = Style.Substring(i, n)
                Select Case Char.ToLower(c)
                    Case "m"c
                        Dim nextIsSecond As Boolean = Style.Substring(i + n).TrimStart(":"c, " "c).ToLower().StartsWith("s")
                        If n <= 2 AndAlso (lastWasHour OrElse nextIsSecond) Then
                            sb.Append(New String("m"c, n))
                        Else
                            sb.Append(New String("M"c, n))
                        End If
                        lastWasHour = False
                    Case "n"c
                        sb.Append(New String("m"c, Math.Min(n, 2)))
                        lastWasHour = False
                    Case "h"c
                        ' Without AM/PM the hours run 0-23.
                        sb.Append(If(twelveHour, run.ToLower(), run.ToUpper()))
                        lastWasHour = True
                    Case "y"c, "d"c, "s"c
                        sb.Append(run.ToLower())
                        If Char.ToLower(c) <> "s"c Then lastWasHour = False
                    Case "a"c
                        If Style.Substring(i).ToLower().StartsWith("am/pm") Then
                            sb.Append("tt") : n = 5
                        ElseIf Style.Substring(i).ToLower().StartsWith("a/p") Then
                            sb.Append("t") : n = 3
                        Else
                            sb.Append("\a")
                        End If
                    Case Else
                        If Char.IsLetter(c) Then
                            For Each ch As Char In run
                                sb.Append("\").Append(ch)
                            Next
                        Else
                            sb.Append(run)
                        End If
                End Select
                i += n
            End While
            Return sb.ToString()
        End Function

        ''' <summary>Text of the item at Index of a ListBox or ComboBox, as the list shows it.</summary>
        Public Shared Function GetItemString(ByVal LB As Control, ByVal Index As Integer) As String
            If TypeOf LB Is ComboBox Then
                Dim cb As ComboBox = DirectCast(LB, ComboBox)
                Return cb.GetItemText(cb.Items(Index))
            End If
            Dim lst As ListBox = DirectCast(LB, ListBox)
            Return lst.GetItemText(lst.Items(Index))
        End Function

        ''' <summary>
        ''' Control array of ListBoxes: the designer code gives each box its index with SetIndex, and
        ''' the forms read a box back by index, as in LevelList(0).
        ''' </summary>
        Public Class ListBoxArray
            Inherits Component
            Implements ISupportInitialize

            Private ReadOnly m_Items As New Dictionary(Of Short, ListBox)

            Public Sub New()
            End Sub

            Public Sub New(ByVal Container As IContainer)
                If Container IsNot Nothing Then Container.Add(Me)
            End Sub

            Public Sub SetIndex(ByVal o As ListBox, ByVal Index As Short)
                m_Items(Index) = o
            End Sub

            Default Public ReadOnly Property Item(ByVal Index As Short) As ListBox
                Get
                    Dim lb As ListBox = Nothing
                    m_Items.TryGetValue(Index, lb)
                    Return lb
                End Get
            End Property

            Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            End Sub

            Public Sub EndInit() Implements ISupportInitialize.EndInit
            End Sub
        End Class

        ''' <summary>A string that always holds exactly Length characters, padded with spaces.</summary>
        Public Class FixedLengthString
            Private ReadOnly m_Length As Integer
            Private m_Value As String

            Public Sub New(ByVal MaxChars As Integer)
                m_Length = MaxChars
                m_Value = New String(" "c, MaxChars)
            End Sub

            Public Property Value() As String
                Get
                    Return m_Value
                End Get
                Set(ByVal v As String)
                    If v Is Nothing Then v = ""
                    m_Value = If(v.Length >= m_Length, v.Substring(0, m_Length), v.PadRight(m_Length))
                End Set
            End Property

            Public Overrides Function ToString() As String
                Return m_Value
            End Function
        End Class

    End Class

End Namespace
