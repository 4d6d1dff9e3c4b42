' Stand-in for rar.exe, which this machine lacks. "rar.exe x -y <archivo> <carpeta>" unpacks the
' archive for real through bsdtar (libarchive reads RAR and ZIP and keeps the files' dates) and,
' given Windows paths as rar.exe is, writes each entry as <carpeta>\<nombre>: Mono keeps the
' backslash as part of a file name, and that is the name under which the updater looks for it.
Imports System.IO

Module Rar
    Function Main(ByVal args() As String) As Integer
        Dim archivo As String = args(args.Length - 2)
        Dim carpeta As String = args(args.Length - 1)
        Dim extraccion As String = Directory.CreateDirectory(Path.GetRandomFileName()).FullName
        Dim bsdtar As Process = Process.Start(New ProcessStartInfo("bsdtar", "-xf """ & archivo & """ -C """ & extraccion & """") With {.UseShellExecute = False})
        bsdtar.WaitForExit()
        For Each fichero As String In Directory.GetFiles(extraccion, "*", SearchOption.AllDirectories)
            Dim nombre As String = carpeta & "\" & fichero.Substring(extraccion.Length + 1).Replace("/", "\")
            If File.Exists(nombre) Then File.Delete(nombre)
            File.Move(fichero, nombre)
        Next
        Directory.Delete(extraccion, True)
        Return bsdtar.ExitCode
    End Function
End Module
