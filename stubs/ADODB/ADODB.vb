' Stand-in for ADODB (ActiveX Data Objects): NuGet does not serve it and there is no COM here.
' It holds only what Modulo.ConsultaSimple uses, and runs each command for real through
' Mono.Data.Sqlite on the SQLite file named by the connection string's Data Source, which
' stands in for the Oracle database.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Public Enum ConnectModeEnum
    adModeShareExclusive = 12
End Enum

Public Enum CursorLocationEnum
    adUseClient = 3
End Enum

Public Enum CommandTypeEnum
    adCmdText = 1
End Enum

Public Enum ObjectStateEnum
    adStateClosed = 0
    adStateOpen = 1
End Enum

Public Class Connection
    Public Property ConnectionString As String
    Public Property Mode As ConnectModeEnum
    Public Property CursorLocation As CursorLocationEnum
    Public Property ConnectionTimeout As Integer
    Friend Conexion As SqliteConnection

    Public Sub Open(Optional ByVal ConnectionString As String = "")
        If ConnectionString <> "" Then Me.ConnectionString = ConnectionString
        Dim cadena As New DbConnectionStringBuilder()
        cadena.ConnectionString = Me.ConnectionString
        Conexion = New SqliteConnection("Data Source=" & CStr(cadena("Data Source")) & ";FailIfMissing=True")
        Conexion.Open()
    End Sub

    Public ReadOnly Property State As ObjectStateEnum
        Get
            Return If(Conexion IsNot Nothing AndAlso Conexion.State = System.Data.ConnectionState.Open, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
        End Get
    End Property

    Public Sub Close()
        Conexion.Close()
    End Sub
End Class

Public Class ConnectionClass
    Inherits Connection
End Class

Public Class Command
    Public Property ActiveConnection As Connection
    Public Property CommandText As String
    Public Property CommandType As CommandTypeEnum

    Public Sub Execute()
        Using comando As New SqliteCommand(CommandText, ActiveConnection.Conexion)
            comando.ExecuteNonQuery()
        End Using
    End Sub
End Class
