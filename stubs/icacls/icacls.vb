' Stand-in for Windows' icacls.exe: "icacls <path> /grant Everyone:(F)... [/T]" gives everyone read,
' write and (for folders) search rights on the path, and with /T on everything under it.
Imports System.IO

Module icacls
    Function Main(args As String()) As Integer
        If args.Length < 3 OrElse args(1).ToLower() <> "/grant" Then
            Console.Error.WriteLine("usage: icacls <path> /grant Everyone:(F) [/T]")
            Return 87
        End If
        Dim target As String = args(0).Replace("\", "/").TrimEnd("/"c)
        Dim all As Boolean = args.Any(Function(a) a.ToUpper() = "/T")
        If Not File.Exists(target) AndAlso Not Directory.Exists(target) Then
            Console.Error.WriteLine(target & ": The system cannot find the file specified.")
            Return 2
        End If
        Dim paths As New List(Of String) From {target}
        If all AndAlso Directory.Exists(target) Then paths.AddRange(Directory.GetFileSystemEntries(target, "*", SearchOption.AllDirectories))
        Dim chmod As Process = Process.Start(New ProcessStartInfo("chmod", "a+rwX " & String.Join(" ", paths.Select(Function(p) """" & p & """"))) With {.UseShellExecute = False})
        chmod.WaitForExit()
        Console.WriteLine("processed file: " & target)
        Console.WriteLine("Successfully processed " & paths.Count & " files; Failed processing 0 files")
        Return chmod.ExitCode
    End Function
End Module
