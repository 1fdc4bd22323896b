' Stand-in for explorer.exe (a host program, not here): Frm_UpDate runs
' Shell("explorer.exe  " & url) for Upgrade (the release file) and for the vendor link. On Windows
' Explorer hands the URL to the browser, which downloads or shows it. This stand-in fetches the
' URL into a folder instead: $OBLARIX_DOWNLOADS, else Downloads next to this file. Only URLs on
' 127.0.0.1 (or localhost) are fetched; anything else is refused.
'
'   mono explorer.exe URL        exit code 0 when the file was saved

Option Strict On
Option Explicit On

Imports System.IO
Imports System.Net

Module Program

    Function Main(args As String()) As Integer
        Dim text As String = String.Join(" ", args).Trim()
        Dim uri As Uri = Nothing
        If Not Uri.TryCreate(text, UriKind.Absolute, uri) OrElse (uri.Scheme <> "http" AndAlso uri.Scheme <> "https") Then
            Console.Error.WriteLine("explorer stand-in: not a URL: " & text)
            Return 2
        End If
        If uri.Host <> "127.0.0.1" AndAlso uri.Host <> "localhost" Then
            Console.Error.WriteLine("explorer stand-in: only 127.0.0.1 is fetched, not " & uri.Host)
            Return 2
        End If
        Dim folder As String = Environment.GetEnvironmentVariable("OBLARIX_DOWNLOADS")
        If String.IsNullOrEmpty(folder) Then
            folder = Path.Combine(Path.GetDirectoryName(GetType(Program).Assembly.Location), "Downloads")
        End If
        Dim name As String = Path.GetFileName(uri.LocalPath)
        If name = "" Then name = "index.html"
        Dim target As String = Path.Combine(folder, name)
        Try
            Directory.CreateDirectory(folder)
            Using client As New WebClient()
                client.DownloadFile(uri, target)
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("explorer stand-in: " & uri.ToString() & ": " & ex.Message)
            Return 1
        End Try
        Console.WriteLine("Saved " & uri.ToString() & " to " & target)
        Return 0
    End Function

End Module
