Imports System.IO
Imports System.Net
Imports ADODB
Imports System.Runtime.InteropServices
Imports System.Net.Dns
Imports System.Net.NetworkInformation
''' <summary>
''' Keeps the settings of a program updater and the file operations it needs. leerconfig must run
''' first: it fills the public fields and the "!!" file list from the config file, and the later
''' calls read those fields. Files are fetched from a URL or copied into place, and each step first
''' saves the current file so it can be put back if the step fails. escribelog records events in a
''' database table, using the connection settings and the encrypted password that leerconfig loaded,
''' and tags each row with the machine's addresses and name.
''' </summary>
Module Modulo
    Public ficheroconfig As String = "configP.txt"
    Public origenconfig As String = ""
    Public ejecutable = ""
    Public nomprog = ""
    Public opciones = ""
    Public logactivo = ""
    Public ip As String = ""
    Public ipbd As String = ""
    Public basedatos As String = ""
    Public comprimido As String = ""
    Public usuario As String = ""
    Public pass As String = ""
    Public cadconexion = ""
    ''' <summary>
    ''' Holds indices 0 to 100, so at most 101 "!!" entries can be stored; contadorlista counts how
    ''' many are filled.
    ''' </summary>
    Private Listaficheros(100) As String
    Public contadorlista As Integer = 0


    Private Listaficheros2(100) As String
    Public contadorlista2 As Integer = 0
    Public Sub descargarurl(ByVal url As String, ByVal destino As String)
        Dim existefichero As Boolean = False
        ' The old file is copied to destino_copia before it is deleted, so a failed download can
        ' be undone. The copy is left on disk whether or not the download succeeds.
        If IO.File.Exists(destino) Then
            existefichero = True
            My.Computer.FileSystem.CopyFile(destino, destino + "_copia", True)
            Kill(destino)
        End If
        Try
            My.Computer.Network.DownloadFile(url, destino)
        Catch ex As Exception
            ' Download errors are swallowed, and the caller only sees that the previous file is
            ' back in place.
            If existefichero Then
                My.Computer.FileSystem.CopyFile(destino + "_copia", destino, True)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' numlinea counts only the lines that are not comments, so case N means the Nth setting line.
    ''' Lines starting with "#" are skipped before each setting is matched.
    ''' </summary>
    Public Sub leerconfig()
        Dim fich As New StreamReader(ficheroconfig)
        Dim numlinea As Integer = 0
        Dim s As String = ""
        While Not fich.EndOfStream
            s = Trim(fich.ReadLine)
            While Mid(s, 1, 1) = "#"
                ' Lines read here are not trimmed, unlike the first read above.
                s = fich.ReadLine
            End While

            Select Case numlinea
                Case 0
                    nomprog = s
                Case 1
                    ejecutable = s
                Case 2
                    ' Every line starting with "!!" is added to the list without its prefix, and
                    ' the first line after them becomes origenconfig. For example, "!!a.dll",
                    ' "!!b.dll", then "cfg" gives two entries and origenconfig = "cfg". Comment
                    ' lines are not skipped inside this run.
                    While Mid(s, 1, 2) = "!!"

                        Listaficheros(contadorlista) = Mid(s, 3, Len(s))
                        contadorlista = contadorlista + 1
                        s = fich.ReadLine
                    End While
                    origenconfig = s
                Case 3
                    opciones = s
                Case 4
                    ip = s
                Case 5
                    comprimido = s
                Case 6
                    logactivo = s
                Case 7
                    ipbd = s
                Case 8
                    basedatos = s
                Case 9
                    usuario = s
                Case 10
                    pass = s
            End Select
            numlinea = numlinea + 1
        End While
        fich.Close()
    End Sub
    Public Function obtenerficherolista(ByVal i As Integer) As String
        Return Listaficheros(i)

    End Function
    Public Function obtenerficherolista2(ByVal i As Integer) As String
        Return Listaficheros2(i)
    End Function
    ''' <summary>
    ''' Builds a yyyyMMddHHmm stamp from the file's last write time, padding each part to two
    ''' digits; hour 9 and minute 7 become "0907". A missing file gives "".
    ''' </summary>
    Public Function ObtenerVersion(ByVal s As String) As String

        Dim f As New System.IO.FileInfo(s)
        Dim valor As String = ""
        If f.Exists Then
            Dim mes As String = CStr(f.LastWriteTime.Month)
            Dim dia As String = CStr(f.LastWriteTime.Day)
            Dim hora As String = CStr(f.LastWriteTime.Hour)
            Dim minuto As String = CStr(f.LastWriteTime.Minute)
            If Len(mes) = 1 Then
                mes = "0" & mes
            End If
            If Len(dia) = 1 Then
                dia = "0" & dia
            End If
            If Len(hora) = 1 Then
                hora = "0" & hora
            End If
            If Len(minuto) = 1 Then
                minuto = "0" & minuto
            End If


            valor = CStr(f.LastWriteTime.Year) & mes & dia & hora & minuto
        End If
        Return valor
    End Function
    Public Sub Ejecutar(ByVal programa As String)
        ' Shell starts the program minimized with focus and returns at once without waiting for it
        ' to finish.
        Shell(programa, AppWinStyle.MinimizedFocus, False)
    End Sub
    Public Sub ObtenerFichero(ByVal origen As String, ByVal destino As String)
        descargarurl(origen, destino)
    End Sub
    ''' <summary>
    ''' Before overwriting, the current file is saved under backup\ with only its file name,
    ''' relative to the working directory. On any error the backup is copied back and the exception
    ''' is rethrown. The backup is kept after a successful run.
    ''' </summary>
    Public Sub Actualizar(ByVal origen As String, ByVal destino As String)
        Dim existefichero As Boolean = False

        Try
            If Not IO.Directory.Exists("backup") Then
                MkDir("backup")
            End If

            If IO.File.Exists(destino) Then
                FileCopy(destino, "backup\" + eliminarruta(destino))
                Kill(destino)
                existefichero = True
            End If
            FileCopy(origen, destino)
        Catch ex As Exception
            If existefichero Then
                FileCopy("backup\" + eliminarruta(destino), destino)
            End If
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Works like Actualizar, but the safety copy is destino_copia next to the target and is
    ''' deleted once the copy succeeds.
    ''' </summary>
    Public Sub Restaurar(ByVal origen As String, ByVal destino As String)
        Dim existefichero As Boolean = False

        Try

            If IO.File.Exists(destino) Then
                My.Computer.FileSystem.CopyFile(destino, destino + "_copia", True)
                Kill(destino)
                existefichero = True
            End If
            FileCopy(origen, destino)
        Catch ex As Exception
            If existefichero Then
                My.Computer.FileSystem.CopyFile(destino + "_copia", destino, True)
            End If
            Throw
        End Try
        If existefichero Then Kill(destino + "_copia")
    End Sub
    Public Function eliminarruta(ByVal s As String) As String
        ' Repeatedly cuts up to and including the first backslash, so only the text after the last
        ' one remains, for example "a\b\c.exe" becomes "c.exe". Each pass keeps at most 200
        ' characters.
        Do While InStr(s, "\") > 0
            s = Mid(s, InStr(s, "\") + 1, 200)
        Loop
        Return s
    End Function
    Public Function obtenermac() As String
        Dim ni As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()
        Dim n As NetworkInterface
        Dim resultado As String = ""
        ' Takes the physical address of the first interface in the enumeration only. The result is
        ' "" when there are no interfaces.
        For Each n In ni
            resultado = n.GetPhysicalAddress.ToString
            Exit For
        Next
        Return resultado
    End Function
    Public Function obtenerip() As String
        Dim miHost As String = System.Net.Dns.GetHostName
        Dim ipEntry As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(miHost)
        Dim s As String = ""
        For Each i As System.Net.IPAddress In ipEntry.AddressList
            ' Keeps only addresses containing "192.168.". Each match is put in front with " || ",
            ' so A then B gives "B || A || ".
            If InStr(i.ToString, "192.168.", CompareMethod.Binary) <> 0 Then
                s = i.ToString & " || " & s
            End If
        Next
        Return s


    End Function
    Public Function obtenerequipo() As String
        Return SystemInformation.ComputerName
    End Function
    Public Sub escribelog(ByVal evento As String)

        ' Single quotes are doubled in every value so that each one stays inside its SQL string
        ' literal.
        ConsultaSimple("insert into logupdater (ip, mac, equipo,evento) values ('" & Replace(obtenerip(), "'", "''") & "', '" & Replace(obtenermac(), "'", "''") & "','" & Replace(obtenerequipo(), "'", "''") & "', '" & Replace(evento, "'", "''") & "')")


    End Sub

    Public Sub ConsultaSimple(ByVal consulta As String)
        Dim myconn As ADODB.Connection = Nothing
        Try

            Dim myComm As ADODB.Command
            ' Opens a new connection for every call and closes it in Finally. Any exception during
            ' open or execute is discarded, so the caller is not told the statement failed.
            myconn = New ADODB.ConnectionClass
            ' The password is stored encrypted in the config and decrypted with DesEncripta before
            ' the connection opens.
            Dim strConexion As String = "Provider=OraOLEDB.Oracle.1;Password=" + DesEncripta(pass) + ";Persist Security Info=True;User ID=" + usuario + ";Data Source=" + basedatos
            With myconn
                .ConnectionString = strConexion
                .Mode = ADODB.ConnectModeEnum.adModeShareExclusive
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                .ConnectionTimeout = 15
                .Open(strConexion)
            End With
            myComm = New ADODB.Command
            myComm.ActiveConnection = myconn
            myComm.CommandText = consulta
            myComm.CommandType = ADODB.CommandTypeEnum.adCmdText
            myComm.Execute()
        Catch ex As Exception

        Finally
            If myconn IsNot Nothing AndAlso myconn.State = ADODB.ObjectStateEnum.adStateOpen Then myconn.Close()
        End Try

    End Sub

    Public Function Encripta(ByVal Pass As String) As String
        Dim Clave As String = "%ü&/@#$A"
        Dim I As Integer
        Dim Key As String
        Dim CAsc As String
        Dim result As String = ""
        For I = 1 To Len(Pass)
            CAsc = Mid(Pass, I, 1)
            ' Each character is XORed with the key character at the same position, with the key
            ' repeating, so with an 8-character key the ninth character reuses the first key
            ' character. Each result is written as two hex digits.
            Key = Mid(Clave, ((I - 1) Mod Len(Clave)) + 1, 1)
            result = result & Right("0" & Hex(Asc(Key) Xor Asc(CAsc)), 2)
        Next
        Return result
    End Function
    Public Function DesEncripta(ByVal Pass As String) As String
        Dim Clave As String = "%ü&/@#$A"
        Dim Codigo As String
        Dim Key As String
        Dim I As Integer
        Dim J As Integer = 1
        Dim Texto As String = ""

        ' This reverses Encripta: it reads two hex digits per character and XORs them with the
        ' same repeating key position, J, counted per character rather than per hex digit.
        For I = 1 To Len(Pass) Step 2
            Codigo = Mid(Pass, I, 2)
            Key = Mid(Clave, ((J - 1) Mod Len(Clave)) + 1, 1)
            Texto = Texto & Chr(Asc(Key) Xor Val("&h" & Codigo))
            J = J + 1
        Next
        Return Texto
    End Function

End Module
