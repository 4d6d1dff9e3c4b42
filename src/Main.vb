Imports System
Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.IO
Imports System.Math
Imports System.Data.Sql
Imports System.Data.SqlClient

''' <summary>
''' Splash form that keeps a program current: it refreshes the configuration, compares the local
''' package version with one queried from a web service, and runs update or rollback on
''' BackgroundWorker1 before launching the program.
''' </summary>
Public Class Main
    ''' <summary>
    ''' Chosen before RunWorkerAsync and read by DoWork and RunWorkerCompleted: 1 means rollback, 0
    ''' means update.
    ''' </summary>
    Dim accion As Integer
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If the configuration cannot be read, the message is shown and End stops the process,
            ' so nothing below runs without configuration values.
            leerconfig()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            End
        End Try

        'obtengo fichero de configuracion central
        ObtenerFichero(ip + origenconfig, ficheroconfig)

        ' The temp folder must exist before a file is downloaded into it.
        If IO.Directory.Exists("temp") = False Then MkDir("temp")

        'si existe la copio
        ObtenerFichero(ip + origenconfig, "temp\" + ficheroconfig)
        ' The local configuration is replaced only when the download actually produced a file in
        ' temp.
        If File.Exists("temp\" + ficheroconfig) Then
            Kill(ficheroconfig)
            FileCopy("temp\" + ficheroconfig, ficheroconfig)
        End If

        Label2.Text = nomprog

        ' An opciones value of "0" starts the update check at once. Any other value leaves the
        ' form waiting for the user's buttons.
        If opciones = "0" Then
            BotonActualizar()
        Else

        End If

    End Sub

    ''' <summary>
    ''' Returns the first column of the first row as text, converted through CDbl. It returns an
    ''' empty string when there are no rows or when the call or conversion fails.
    ''' </summary>
    Function ConsultaDato(ByVal consulta As String) As String
        Dim dato As String
        Dim tabladatos As DataTable
        Dim webService As New com.lorlalia.enviounico.WebService1
        dato = ""
        Try
            tabladatos = webService.ObtenerTabla(consulta, DesEncripta(pass))
            If tabladatos.Rows.Count > 0 Then
                dato = CDbl(tabladatos.Rows(0).Item(0))
            End If
        Catch
        End Try
        Return dato
    End Function

    Private Sub Continuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Continuar.Click
        ' The program is launched before the form closes.
        Ejecutar(ejecutable)

        Me.Close()

    End Sub


    Private Sub Reparar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reparar.Click

        Try
            ' Both buttons stay disabled so a second worker run cannot start while one is busy.
            Reparar.Enabled = False
            Continuar.Enabled = False

            lblInfo.Text = "Restaurando el programa. Espere por favor..."
            barProgreso.Value = 0
            panelProgreso.Visible = True
            panelProgreso.Refresh()


            accion = 1

            BackgroundWorker1.RunWorkerAsync()
        Catch
            ' If the worker cannot start, the program is launched anyway and End terminates this
            ' process.
            Me.WindowState = FormWindowState.Minimized
            Me.Close()
            Ejecutar(ejecutable)
            End
        End Try

    End Sub

    Sub rollback()
        Dim Contador As Integer

        ' Each listed file that has a copy under backup is restored. Files without a backup copy
        ' keep their current version.
        For Contador = 0 To contadorlista - 1
            'aplica un rollback sobre los ficheros que hay en el listado de conponentes a Actualizar
            If File.Exists("backup\" + eliminarruta(obtenerficherolista(Contador))) Then
                Restaurar("backup\" + eliminarruta(obtenerficherolista(Contador)), obtenerficherolista(Contador))
            End If

            'actualizo barra de progreso.
            BackgroundWorker1.ReportProgress(Contador)
        Next


        If logactivo = "1" Then
            escribelog("Rollback realizado")
        End If

        ' The downloaded archive is removed from temp after restoring.
        If File.Exists("temp\" + comprimido) Then
            Kill("temp\" + comprimido)
        End If

    End Sub

    Sub BotonActualizar()

        Try
            Reparar.Enabled = False
            Continuar.Enabled = False

            If IO.Directory.Exists("temp") = False Then MkDir("temp")

            'si existe la copio
            ObtenerFichero(ip + origenconfig, "temp\" + ficheroconfig)
            If File.Exists("temp\" + ficheroconfig) Then
                Kill(ficheroconfig)
                FileCopy("temp\" + ficheroconfig, ficheroconfig)
            End If


            'obtengo versiones
            Dim versionpaq As String = ObtenerVersion("temp\" + comprimido)
            ' If the query fails, this is an empty string. Any package version is then >= it, so
            ' the program is launched without updating.
            Dim versionweb As String = ConsultaDato("select FECHAPROPUESTAS from version")

            ' Versions are compared as strings. The archive in temp is downloaded only later, by
            ' proceso, so here it reflects whatever copy is already in temp.
            If versionpaq >= versionweb Then

                Me.WindowState = FormWindowState.Minimized
                Me.Close()
                Ejecutar(ejecutable)

            Else
                'actualizador
                lblInfo.Text = "Actualizando Envío Único. Espere por favor..."
                barProgreso.Value = 0
                panelProgreso.Visible = True
                panelProgreso.Refresh()

                accion = 0

                BackgroundWorker1.RunWorkerAsync()

            End If

        Catch
            Me.WindowState = FormWindowState.Minimized
            Me.Close()
            Ejecutar(ejecutable)
        End Try

    End Sub

    Sub proceso()

        Dim programa As String
        Dim fichero As String

        Dim Contador As Integer

        ' Se selecciona el lugar de obtención del fichero produciendo la descarga del cmp
        ObtenerFichero(ip + comprimido, "temp\" + comprimido)

        ' Extracts the archive into temp, overwriting without prompting, with a hidden window. The
        ' call waits up to 10000 ms.
        programa = "rar.exe x -y"
        programa = programa + " temp\" + comprimido
        programa = programa + " temp"
        Shell(programa, AppWinStyle.Hide, True, 10000)

        For Contador = 0 To contadorlista - 1
            'recorro el listado de componentes a Actualizar
            Dim versionfinal As String
            Dim versioninicial As String
            fichero = eliminarruta(obtenerficherolista(Contador))

            ' A missing file is first copied from the package, so that the version comparison
            ' below has a local file to read.
            If Not File.Exists(obtenerficherolista(Contador)) Then
                Actualizar("temp\" + fichero, obtenerficherolista(Contador))
            End If

            ' obtengo versiones para saber si es necesario actualizar
            versionfinal = ObtenerVersion("temp\" + fichero)
            versioninicial = ObtenerVersion(obtenerficherolista(Contador))

            ' si la versión publicada es superior a la actual, aplico la actualización del componente
            If versionfinal > versioninicial Then
                Actualizar("temp\" + fichero, obtenerficherolista(Contador))
                If logactivo = "1" Then
                    ' Actualizo el log con la versiones anterior y la nueva.
                    escribelog("Actualizacion de " + fichero + " desde la version " + versioninicial + " a la versión " + versionfinal)
                End If
            End If


            'actualizo barra de progreso.
            BackgroundWorker1.ReportProgress(Contador)

        Next

    End Sub


    ''' <summary>
    ''' Runs on the worker thread. accion decides which loop runs, and both loops report progress
    ''' once per listed file.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        If accion = 1 Then
            rollback()
        Else
            proceso()
        End If

    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged

        ' The bar advances by Maximum / contadorlista per file, stopping one step short. For
        ' example, with Maximum 100 and 4 files, each step adds 25 while Value < 75, so the bar
        ' stops at 75.
        If barProgreso.Value < barProgreso.Maximum - barProgreso.Maximum / contadorlista Then
            barProgreso.Value = CInt(barProgreso.Value + barProgreso.Maximum / contadorlista)
        End If

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        ' The bar is filled here because the progress handler never reaches Maximum.
        barProgreso.Value = barProgreso.Maximum

        If e.Error IsNot Nothing Then
            MessageBox.Show("Error: " + e.Error.Message)
        ElseIf accion = 1 Then
            MessageBox.Show("Restauración completada")
        Else
            MessageBox.Show("Actualización completada")
        End If

        ' After the result message, the form hides, the program is launched, and End terminates
        ' the updater.
        Me.Hide()
        Ejecutar(ejecutable)

        End

    End Sub
End Class
