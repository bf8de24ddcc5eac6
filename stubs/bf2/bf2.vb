' Stand-in for the game, bf2.exe. "/install" registers its folder as the game's installer does
' (HKEY_CURRENT_USER\SOFTWARE\Electronic Arts\EA Games\Battlefield 2, value InstallDir); any other
' run appends its command line to bf2.log beside it, so a run can read what the browser launched.
Imports System.IO
Imports Microsoft.Win32

Module bf2

    Sub Main(ByVal args() As String)
        Dim folder As String = Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location.Replace("\"c, "/"c))
        If args.Length = 1 AndAlso args(0) = "/install" Then
            Registry.CurrentUser.CreateSubKey("SOFTWARE\Electronic Arts\EA Games\Battlefield 2").SetValue("InstallDir", folder)
            Return
        End If
        File.AppendAllText(Path.Combine(folder, "bf2.log"), String.Join(" ", args) & Environment.NewLine)
    End Sub

End Module
