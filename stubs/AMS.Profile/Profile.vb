' Stand-in for the AMS.Profile library (Config and Ini), which no package registry serves.
' Written from the calls that both programs make: Name, GroupName, GetValue with and without a
' default, SetValue. Config keeps its sections in an XML .config file, <configuration><section>
' <add key="..." value="..." /></section></configuration>, under a group element when GroupName
' is set; Ini keeps [section] and entry=value lines. Every call reads or writes the file itself.
Imports System.IO
Imports System.Xml

Namespace Global.AMS.Profile

    Public MustInherit Class Profile
        Private m_Name As String

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                m_Name = value
            End Set
        End Property

        Protected ReadOnly Property FilePath() As String
            Get
                Return m_Name.Replace("\"c, Path.DirectorySeparatorChar)
            End Get
        End Property

        Public MustOverride Function GetValue(ByVal section As String, ByVal entry As String) As Object
        Public MustOverride Sub SetValue(ByVal section As String, ByVal entry As String, ByVal value As Object)

        Public Function GetValue(ByVal section As String, ByVal entry As String, ByVal defaultValue As String) As String
            Dim value As Object = GetValue(section, entry)
            If value Is Nothing Then Return defaultValue
            Return CStr(value)
        End Function

        Public Function GetValue(ByVal section As String, ByVal entry As String, ByVal defaultValue As Integer) As Integer
            Dim value As Object = GetValue(section, entry)
            If value Is Nothing Then Return defaultValue
            Try
                Return CInt(value)
            Catch ex As InvalidCastException
                Return defaultValue
            End Try
        End Function
    End Class

    Public Class Config
        Inherits Profile

        Private m_GroupName As String = "profile"

        Public Property GroupName() As String
            Get
                Return m_GroupName
            End Get
            Set(ByVal value As String)
                m_GroupName = value
            End Set
        End Property

        Private Function SectionPath(ByVal section As String) As String
            If m_GroupName Is Nothing OrElse m_GroupName.Length = 0 Then Return "/configuration/" & section
            Return "/configuration/" & m_GroupName & "/" & section
        End Function

        Public Overrides Function GetValue(ByVal section As String, ByVal entry As String) As Object
            If Not File.Exists(FilePath) Then Return Nothing
            Dim doc As New XmlDocument
            doc.Load(FilePath)
            For Each node As XmlElement In doc.SelectNodes(SectionPath(section) & "/add")
                If node.GetAttribute("key") = entry Then Return node.GetAttribute("value")
            Next
            Return Nothing
        End Function

        Public Overrides Sub SetValue(ByVal section As String, ByVal entry As String, ByVal value As Object)
            Dim doc As New XmlDocument
            If File.Exists(FilePath) Then
                doc.Load(FilePath)
            Else
                doc.AppendChild(doc.CreateXmlDeclaration("1.0", "utf-8", Nothing))
                doc.AppendChild(doc.CreateElement("configuration"))
            End If
            Dim parent As XmlElement = doc.DocumentElement
            For Each part As String In SectionPath(section).Substring("/configuration/".Length).Split("/"c)
                Dim child As XmlElement = CType(parent.SelectSingleNode(part), XmlElement)
                If child Is Nothing Then child = CType(parent.AppendChild(doc.CreateElement(part)), XmlElement)
                parent = child
            Next
            Dim add As XmlElement = Nothing
            For Each node As XmlElement In parent.SelectNodes("add")
                If node.GetAttribute("key") = entry Then add = node
            Next
            If add Is Nothing Then
                add = CType(parent.AppendChild(doc.CreateElement("add")), XmlElement)
                add.SetAttribute("key", entry)
            End If
            add.SetAttribute("value", If(value Is Nothing, "", value.ToString()))
            doc.Save(FilePath)
        End Sub
    End Class

    Public Class Ini
        Inherits Profile

        Public Overrides Function GetValue(ByVal section As String, ByVal entry As String) As Object
            If Not File.Exists(FilePath) Then Return Nothing
            Dim current As String = Nothing
            For Each line As String In File.ReadAllLines(FilePath)
                Dim t As String = line.Trim()
                If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                    current = t.Substring(1, t.Length - 2).Trim()
                ElseIf String.Equals(current, section, StringComparison.OrdinalIgnoreCase) AndAlso t.Contains("=") Then
                    Dim eq As Integer = t.IndexOf("="c)
                    If String.Equals(t.Substring(0, eq).Trim(), entry, StringComparison.OrdinalIgnoreCase) Then Return t.Substring(eq + 1).Trim()
                End If
            Next
            Return Nothing
        End Function

        Public Overrides Sub SetValue(ByVal section As String, ByVal entry As String, ByVal value As Object)
            Dim lines As New List(Of String)
            If File.Exists(FilePath) Then lines.AddRange(File.ReadAllLines(FilePath))
            Dim current As String = Nothing
            Dim sectionEnd As Integer = -1
            Dim text As String = entry & "=" & If(value Is Nothing, "", value.ToString())
            For i As Integer = 0 To lines.Count - 1
                Dim t As String = lines(i).Trim()
                If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                    current = t.Substring(1, t.Length - 2).Trim()
                    If String.Equals(current, section, StringComparison.OrdinalIgnoreCase) Then sectionEnd = i + 1
                ElseIf String.Equals(current, section, StringComparison.OrdinalIgnoreCase) AndAlso t.Contains("=") Then
                    If String.Equals(t.Substring(0, t.IndexOf("="c)).Trim(), entry, StringComparison.OrdinalIgnoreCase) Then
                        lines(i) = text
                        File.WriteAllLines(FilePath, lines.ToArray())
                        Return
                    End If
                    sectionEnd = i + 1
                End If
            Next
            If sectionEnd < 0 Then
                lines.Add("[" & section & "]")
                lines.Add(text)
            Else
                lines.Insert(sectionEnd, text)
            End If
            File.WriteAllLines(FilePath, lines.ToArray())
        End Sub
    End Class

End Namespace
