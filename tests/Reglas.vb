Imports System.IO

' The rules that the jobs rest on.
Public Class Reglas
    <Fact>
    Public Sub LeerConfig_SaltaComentariosYLeeLosComponentesHastaElOrigen()
        Directory.SetCurrentDirectory(NuevaCarpeta())
        ' Lines starting with # are skipped and the !! prefix is removed from each component. The
        ' components end at the origin line. The URL line and the "bd" line are read, but this
        ' test asserts neither of them.
        File.WriteAllLines("configP.txt", {"# nombre", "Propuestas", "Propuestas.exe", "!!C:\Propuestas\a.dll", "!!b.dll", "central/configP.txt", "# opciones", "1", "http://127.0.0.1:8765/", "p.zip", "0", "bd", "base", "usuario", "558E"})
        ' The test resets contadorlista, which is shared module state, so that the count of 2 it
        ' checks does not depend on an earlier test.
        contadorlista = 0
        leerconfig()
        Assert.Equal(New Object() {"Propuestas", "Propuestas.exe", 2, "C:\Propuestas\a.dll", "b.dll", "central/configP.txt", "1", "p.zip", "0", "base", "usuario", "558E"},
                     New Object() {nomprog, ejecutable, contadorlista, obtenerficherolista(0), obtenerficherolista(1), origenconfig, opciones, comprimido, logactivo, Modulo.basedatos, usuario, pass})
    End Sub

    <Fact>
    Public Sub ObtenerVersion_FechaConCerosOVaciaSiNoExiste()
        Directory.SetCurrentDirectory(NuevaCarpeta())
        Escribir("f.txt", "x", #3/4/2026 5:06:00 AM#)
        ' The version is the file's last-write time written as yyyyMMddHHmm with leading zeros: 4
        ' March 2026 at 05:06 gives 202603040506.
        Assert.Equal("202603040506", ObtenerVersion("f.txt"))
        Assert.Equal("", ObtenerVersion("no.txt"))
    End Sub

    <Fact>
    Public Sub Descarga_FallidaConservaElFicheroLocal()
        Directory.SetCurrentDirectory(NuevaCarpeta())
        File.WriteAllText("configP.txt", "local")
        ' The server answers a missing path with 404. A failed download must leave the existing
        ' local file as it was.
        descargarurl("http://127.0.0.1:8765/no-existe.txt", "configP.txt")
        Assert.Equal("local", File.ReadAllText("configP.txt"))
    End Sub

    <Fact>
    Public Sub Copia_QueFallaTrasBorrar_DejaElFicheroAnteriorYFalla()
        Directory.SetCurrentDirectory(NuevaCarpeta())
        ' A name with a backslash is a single file in the working folder, which is the name under
        ' which the updater finds its Windows paths.
        Escribir("temp\Datos.txt", "nuevo", #12/1/2026#)
        Escribir("Datos.txt", "anterior", #11/1/2026#)
        ' A source locked with FileShare.None makes the copy fail after the target has been
        ' deleted. The earlier contents must still be in place afterwards.
        Using bloqueo As New FileStream("temp\Datos.txt", FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            Assert.ThrowsAny(Of IOException)(Sub() Actualizar("temp\Datos.txt", "Datos.txt"))
        End Using
        Assert.Equal("anterior", File.ReadAllText("Datos.txt"))

        Escribir("backup\Datos.txt", "copia", #10/1/2026#)
        ' The same rule holds for Restaurar when the backup copy cannot be read.
        Using bloqueo As New FileStream("backup\Datos.txt", FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            Assert.ThrowsAny(Of IOException)(Sub() Restaurar("backup\Datos.txt", "Datos.txt"))
        End Using
        Assert.Equal("anterior", File.ReadAllText("Datos.txt"))
    End Sub
End Class
