Imports System.IO
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' What the tests share: the stand-ins that stubs/con-servidor.sh starts beside them (ServidorPropuestas
' on 127.0.0.1:8765 with the folder Servidor and its database, rar.exe on PATH), and a new working
' folder for the updater in each test.
Module Entorno
    Public Const Servidor As String = "/tmp/ServidorPropuestas"
    Public Const BaseDatos As String = Servidor & "/propuestas.db"

    ' Starts in a new working folder whose configP.txt names these components.
    Public Sub Instalar(ByVal opciones As String, ByVal ParamArray componentes() As String)
        Directory.SetCurrentDirectory(NuevaCarpeta())
        Dim lineas As New List(Of String) From {"# configuración de prueba", "Propuestas", "Propuestas.exe"}
        For Each componente As String In componentes
            lineas.Add("!!" & componente)
        Next
        lineas.AddRange({"configP.txt", opciones, "http://127.0.0.1:8765/", "Propuestas.zip", "1", "127.0.0.1", BaseDatos, "propuestas", Encripta("propuestas")})
        File.WriteAllLines("configP.txt", lineas)
        contadorlista = 0
    End Sub

    Public Function NuevaCarpeta() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "UpdaterEnvioUnico.Tests", Path.GetRandomFileName())).FullName
    End Function

    Public Sub Escribir(ByVal fichero As String, ByVal texto As String, ByVal fecha As Date)
        File.WriteAllText(fichero, texto)
        File.SetLastWriteTime(fichero, fecha)
    End Sub

    ' The program stand-in, runnable, in the folder given.
    Public Sub CopiarPrograma(ByVal carpeta As String)
        FileCopy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Propuestas.exe"), Path.Combine(carpeta, "Propuestas.exe"))
        Ejecutar("chmod", "+x " & Path.Combine(carpeta, "Propuestas.exe"))
    End Sub

    ' Publishes the files of the folder as the package Propuestas.zip.
    Public Sub Publicar(ByVal carpeta As String)
        Ejecutar("bsdtar", "-a -cf " & Servidor & "/Propuestas.zip -C " & carpeta & " " & String.Join(" ", Directory.GetFiles(carpeta).Select(AddressOf Path.GetFileName)))
    End Sub

    Private Sub Ejecutar(ByVal programa As String, ByVal argumentos As String)
        Process.Start(New ProcessStartInfo(programa, argumentos) With {.UseShellExecute = False}).WaitForExit()
    End Sub

    ' Waits for the trace that the program stand-in leaves when it is opened.
    Public Function Abierto() As Boolean
        For intento As Integer = 1 To 100
            If File.Exists("Propuestas.log") Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    Public Function Consultar(ByVal sql As String, ByVal ParamArray valores() As Object) As Object
        Using conexion As New SqliteConnection("Data Source=" & BaseDatos)
            conexion.Open()
            Using comando As New SqliteCommand(sql, conexion)
                For i As Integer = 0 To valores.Length - 1
                    comando.Parameters.AddWithValue("@p" & i, valores(i))
                Next
                Return comando.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Sub PublicarVersion(ByVal version As Long)
        Consultar("delete from version")
        Consultar("insert into version values (@p0)", version)
    End Sub
End Module
