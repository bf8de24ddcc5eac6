' Stand-in for gslist.exe, the master-list tool the browser runs in its own folder. It takes the
' arguments the browser passes (-N game, -o 1, -f "(filter)") and writes <game>.gsl into the
' working directory: one ip:port a line for each server of the master list (servers.txt beside
' this program) that passes the filter. Without -N it names no game, so it writes nothing.
Imports System.Collections.Generic
Imports System.IO

Module gslist

    Function Main(ByVal args() As String) As Integer
        Dim game As String = Nothing
        Dim filter As String = Nothing
        For i As Integer = 0 To args.Length - 2
            If args(i) = "-N" Then game = args(i + 1)
            If args(i) = "-f" Then filter = args(i + 1)
        Next
        If game Is Nothing Then
            Console.Error.WriteLine("usage: gslist -N <game> [-o 1] [-f ""(filter)""]")
            Return 1
        End If
        Dim master_list As String = Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location.Replace("\"c, "/"c)), "servers.txt")
        Dim lines As New List(Of String)
        For Each server As StubServer In ServerList.Load(master_list)
            If ServerList.Passes(server, filter) Then lines.Add(server.Address)
        Next
        File.WriteAllLines(game & ".gsl", lines.ToArray())
        Return 0
    End Function

End Module
