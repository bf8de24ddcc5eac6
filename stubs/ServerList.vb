' Stand-in code, not the browser's: reads the stand-in game servers' data file (servers.txt) for
' StandIns (the game servers and the list web server) and gslist.exe (the master list), and
' decides whether a server passes a master-list filter.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text.RegularExpressions

Public Class StubServer
    Public Port As Integer
    Public Keys As New List(Of String)
    Public Values As New List(Of String)

    Public Function Value(ByVal key As String) As String
        Dim index As Integer = Keys.IndexOf(key)
        If index < 0 Then Return Nothing
        Return Values(index)
    End Function

    Public ReadOnly Property Address() As String
        Get
            Return "127.0.0.1:" & Port
        End Get
    End Property
End Class

Public Module ServerList

    ''' <summary>One server a line: query port, then \key\value pairs; # starts a comment.</summary>
    Public Function Load(ByVal path As String) As List(Of StubServer)
        Dim servers As New List(Of StubServer)
        For Each line As String In File.ReadAllLines(path)
            If line.Trim() = "" OrElse line.StartsWith("#") Then Continue For
            Dim parts() As String = line.Split("\"c)
            Dim server As New StubServer
            server.Port = CInt(parts(0))
            For i As Integer = 1 To parts.Length - 2 Step 2
                server.Keys.Add(parts(i))
                server.Values.Add(parts(i + 1))
            Next
            servers.Add(server)
        Next
        Return servers
    End Function

    ''' <summary>
    ''' The filters the browser sends: (key > number), (key = key) and (hostname LIKE '%text%');
    ''' Nothing or "" passes every server.
    ''' </summary>
    Public Function Passes(ByVal server As StubServer, ByVal filter As String) As Boolean
        If filter Is Nothing OrElse filter.Trim() = "" Then Return True
        Dim condition As String = filter.Trim().TrimStart("("c).TrimEnd(")"c)
        Dim like_match As Match = Regex.Match(condition, "^(\w+)\s+LIKE\s+'(.*)'$", RegexOptions.IgnoreCase)
        If like_match.Success Then
            Dim pattern As String = like_match.Groups(2).Value.Replace("''", "'")
            pattern = "^" & Regex.Escape(pattern).Replace("%", ".*") & "$"
            Return Regex.IsMatch(If(server.Value(like_match.Groups(1).Value), ""), pattern, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        End If
        Dim compare_match As Match = Regex.Match(condition, "^(\w+)\s*(>|=)\s*(\w+)$")
        If Not compare_match.Success Then Throw New ArgumentException("Unsupported filter: " & filter)
        Dim left As Double = Operand(server, compare_match.Groups(1).Value)
        Dim right As Double = Operand(server, compare_match.Groups(3).Value)
        If compare_match.Groups(2).Value = ">" Then Return left > right
        Return left = right
    End Function

    Private Function Operand(ByVal server As StubServer, ByVal word As String) As Double
        Dim value As String = server.Value(word)
        If value Is Nothing Then value = word
        Return Double.Parse(value, Globalization.CultureInfo.InvariantCulture)
    End Function

End Module
