Imports System.IO

' One test a job of the updater, through Main and Modulo as the program joins them.
Public Class Trabajos
    <Fact>
    Public Sub Arranque_TraeLaConfiguracionCentralYMuestraElPrograma()
        Instalar("1", "Propuestas.exe")
        ' The central copy differs only in the package name, so the assertion at the end can tell
        ' that the local file was replaced.
        Dim central As String = File.ReadAllText("configP.txt").Replace("Propuestas.zip", "Central.zip")
        File.WriteAllText(Servidor & "/configP.txt", central)
        Using ventana As New Main()
            ' Showing the window fetches the central configuration from the server folder by GET.
            ' The label then shows the program name.
            ventana.Show()
            Assert.Equal("Propuestas", ventana.Label2.Text)
        End Using
        Assert.Equal(central, File.ReadAllText("configP.txt"))
    End Sub

    <Fact>
    Public Sub Actualizacion_InstalaLoQueFaltaYReemplazaLoMasNuevoConCopia()
        Instalar("0", "Propuestas.exe", "datos\Datos.txt", "Local.txt")
        ' The module state is loaded directly, because proceso runs below without the window being
        ' shown.
        leerconfig()
        Dim paquete As String = NuevaCarpeta()
        CopiarPrograma(paquete)
        ' The packaged Datos.txt (1 Dec 2026 10:00) is newer than the local one (1 Nov 2026), so
        ' it replaces it. The packaged Local.txt (1 Jan 2026) is older than the local one (1 Jun
        ' 2026), so it is kept.
        Escribir(paquete & "/Datos.txt", "nuevo", #12/1/2026 10:00#)
        Escribir(paquete & "/Local.txt", "publicado", #1/1/2026#)
        Publicar(paquete)
        Escribir("datos\Datos.txt", "anterior", #11/1/2026#)
        Escribir("Local.txt", "local", #6/1/2026#)
        ' Publishing the current time makes the server version later than any local package. A
        ' missing package gives "", which also compares lower, and that comparison is what
        ' triggers the download.
        PublicarVersion(CLng(Now.ToString("yyyyMMddHHmm")))
        ' Emptying the log means the count of 1 proves something: only the replacement writes a
        ' row, while installing the missing Propuestas.exe and skipping Local.txt write none.
        Consultar("delete from logupdater")
        Using ventana As New Main()
            Assert.True(ObtenerVersion("temp\Propuestas.zip") < ventana.ConsultaDato("select FECHAPROPUESTAS from version"))
            ventana.proceso()
        End Using
        Assert.True(File.Exists("Propuestas.exe"))
        Assert.Equal("nuevo", File.ReadAllText("datos\Datos.txt"))
        ' Before a file is overwritten, its replaced version is kept under backup.
        Assert.Equal("anterior", File.ReadAllText("backup\Datos.txt"))
        Assert.Equal("local", File.ReadAllText("Local.txt"))
        Assert.Equal(1L, Consultar("select count(*) from logupdater"))
        Assert.Equal("Actualizacion de Datos.txt desde la version 202611010000 a la versión 202612011000", Consultar("select evento from logupdater"))
    End Sub

    <Fact>
    Public Sub AlDia_NoDescargaYAbreElPrograma()
        Instalar("0", "Propuestas.exe")
        leerconfig()
        CopiarPrograma(".")
        ' A local package dated now against a published version from 2020 means no download. The
        ' package's text is unchanged at the end.
        Escribir("temp\Propuestas.zip", "paquete local", Now)
        PublicarVersion(202001010000)
        Using ventana As New Main()
            ventana.BotonActualizar()
        End Using
        ' Abierto polls up to 100 times at 100 ms intervals, that is 10 seconds, for the trace
        ' file.
        Assert.True(Abierto())
        Assert.Equal("paquete local", File.ReadAllText("temp\Propuestas.zip"))
    End Sub

    <Fact>
    Public Sub Reparacion_RestauraLasCopiasYBorraElPaquete()
        Instalar("1", "Propuestas.exe", "datos\Datos.txt")
        leerconfig()
        Directory.CreateDirectory("backup")
        Escribir("backup\Datos.txt", "anterior", #11/1/2026#)
        Escribir("datos\Datos.txt", "nuevo", #12/1/2026#)
        ' Propuestas.exe has no backup, so the rollback leaves it as it is.
        Escribir("Propuestas.exe", "sin copia", #12/1/2026#)
        Escribir("temp\Propuestas.zip", "paquete", Now)
        Consultar("delete from logupdater")
        Using ventana As New Main()
            ventana.rollback()
        End Using
        Assert.Equal("anterior", File.ReadAllText("datos\Datos.txt"))
        Assert.Equal("sin copia", File.ReadAllText("Propuestas.exe"))
        Assert.False(File.Exists("temp\Propuestas.zip"))
        ' group_concat equal to the single event means exactly one log row was written.
        Assert.Equal("Rollback realizado", Consultar("select group_concat(evento) from logupdater"))
    End Sub

    <Fact>
    Public Sub Continuar_AbreElProgramaYCierra()
        Instalar("1", "Propuestas.exe")
        CopiarPrograma(".")
        Using ventana As New Main()
            ventana.Show()
            ' Continuar opens the program and disposes the window.
            ventana.Continuar.PerformClick()
            Assert.True(Abierto())
            Assert.True(ventana.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub Log_EscribeUnaFilaEnLogupdater()
        Instalar("1")
        leerconfig()
        Consultar("delete from logupdater")
        escribelog("Prueba de log")
        Assert.Equal("Prueba de log", Consultar("select group_concat(evento) from logupdater"))
    End Sub

    <Fact>
    Public Sub Servicio_ConsultaDatoDevuelveLaVersionPublicada()
        Instalar("1")
        leerconfig()
        PublicarVersion(202611301015)
        Using ventana As New Main()
            Assert.Equal("202611301015", ventana.ConsultaDato("select FECHAPROPUESTAS from version"))
        End Using
    End Sub

    <Fact>
    Public Sub Servicio_SinVersionOSinServicio_ConsultaDatoDevuelveVacio()
        Instalar("1")
        leerconfig()
        ' With an empty version table, ConsultaDato gives "" instead of failing.
        Consultar("delete from version")
        Dim ajustes As Global.UpdaterEnvioUnico.My.MySettings = Global.UpdaterEnvioUnico.My.MySettings.Default
        Dim url As String = ajustes.UpdaterPropuestas_com_lorlalia_enviounico_WebService1
        Using ventana As New Main()
            Assert.Equal("", ventana.ConsultaDato("select FECHAPROPUESTAS from version"))
            PublicarVersion(202611301015)
            ' Nothing listens on port 9, so an unreachable service must also give "". The setting
            ' is restored in Finally because the default settings object is shared by later tests.
            ajustes("UpdaterPropuestas_com_lorlalia_enviounico_WebService1") = "http://127.0.0.1:9/WebService1.asmx"
            Try
                Assert.Equal("", ventana.ConsultaDato("select FECHAPROPUESTAS from version"))
            Finally
                ajustes("UpdaterPropuestas_com_lorlalia_enviounico_WebService1") = url
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Clave_DesEncriptaDevuelveLoQueEncripta()
        ' Instalar stores the password encrypted, so the round trip must give back the exact text.
        Assert.Equal("Propuestas#2026", DesEncripta(Encripta("Propuestas#2026")))
    End Sub
End Class
