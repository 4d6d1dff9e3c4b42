Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.lorlalia.enviounico
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebService1Soap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class WebService1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds the completion delegate for asynchronous consultarUsuario calls. It stays Nothing
        ''' until the consultarUsuarioAsync overload that takes userState first runs, and that one
        ''' delegate is then reused for every later call on this instance.
        ''' </summary>
        Private consultarUsuarioOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same lazy delegate cache, here for CargarInstalacionesAsync. Because the delegate points
        ''' at an instance method, all completions report through this proxy's own events.
        ''' </summary>
        Private CargarInstalacionesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily created callback for ObtenerDatosEnvioUnicoAsync. It is built on first use
        ''' instead of in the constructor, so instances that only make synchronous calls never
        ''' allocate it.
        ''' </summary>
        Private ObtenerDatosEnvioUnicoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CrearTablaEnvioUnicoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback cache for InsercionUpdateAsync. That operation returns nothing, yet it still
        ''' needs a callback so callers can learn of errors or cancellation.
        ''' </summary>
        Private InsercionUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerIdPropuestaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActualizarDelGestorHorariosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CargarGridPactadosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerPerfilUsuarioOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback cache for CargarDiasTrabajadosAsync, filled on first use like every other field
        ''' in this group.
        ''' </summary>
        Private CargarDiasTrabajadosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CargarHorasExtraOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CargarHorasNocturnidadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActualizarNocturnidadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerVacacionesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerAltasOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback cache for ObtenerAltas1Async. It is kept apart from the ObtenerAltas field, so
        ''' each operation routes to its own completion handler and event.
        ''' </summary>
        Private ObtenerAltas1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerFechaBajaContratoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerBajasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private guardarDatosContratoVariacionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback cache for ObtenerTablaAsync, assigned the first time that overload runs.
        ''' </summary>
        Private ObtenerTablaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback cache for DevolverStringAsync, the last of the per-operation delegate fields.
        ''' </summary>
        Private DevolverStringOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials was chosen by a caller (True) or switched on
        ''' automatically because the endpoint is a local port (False). The Url setter may undo the
        ''' credential setting only while this flag is False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Builds the proxy with the endpoint address stored in application settings. It then
        ''' decides whether default Windows credentials should be on, based on whether that address
        ''' is a localhost port of 1024 or above.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url goes through the shadowing setter below, so the starting
            ' address passes the same credential check as any later change.
            Me.Url = My.MySettings.Default.UpdaterPropuestas_com_lorlalia_enviounico_WebService1
            ' Assigning a local endpoint goes through the shadowing UseDefaultCredentials setter,
            ' which marks the flag True. The next line must therefore run after it to put the flag
            ' back to False, recording that this choice was automatic. If the two lines were
            ' swapped, a later move to a remote Url would keep sending default credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other address, the flag is set True as though the caller had chosen.
                ' Later Url changes then never alter the credential setting this instance started
                ' with.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Hides the base Url so that moving away from a local endpoint can also turn off
        ''' credentials that were enabled only because of that endpoint. Reads pass straight through
        ''' to the base value.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' The reset needs three things: the current base address is local, the credential
                ' choice was automatic, and the new address is not local. Example: the constructor
                ' sets a localhost port 8080 address, so credentials are on and the flag is False.
                ' If a remote host is then assigned, all three tests hold and credentials are
                ' switched off. If the caller had set UseDefaultCredentials themselves, nothing
                ' changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly rather than Me.UseDefaultCredentials, so
                    ' the flag stays False and a later return to a local address behaves the same
                    ' way.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored only after the check, because the check reads the old
                ' address from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Hides the base property so that every assignment from outside also records that the
        ''' choice was explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment counts as explicit, including False or the value already in
                ' place. From then on the Url setter leaves credentials alone for the rest of this
                ' instance's life.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised when an asynchronous consultarUsuario call ends in success, failure or
        ''' cancellation. The event arguments carry the server's result array, the error, the
        ''' cancelled flag and the caller's userState.
        ''' </summary>
        Public Event consultarUsuarioCompleted As consultarUsuarioCompletedEventHandler
        
        Public Event CargarInstalacionesCompleted As CargarInstalacionesCompletedEventHandler
        
        Public Event ObtenerDatosEnvioUnicoCompleted As ObtenerDatosEnvioUnicoCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnCrearTablaEnvioUnicoOperationCompleted, and only if at least one handler is
        ''' attached when the call finishes.
        ''' </summary>
        Public Event CrearTablaEnvioUnicoCompleted As CrearTablaEnvioUnicoCompletedEventHandler
        
        ''' <summary>
        ''' Uses a handler type whose arguments come from AsyncCompletedEventArgs with no result,
        ''' because InsercionUpdate returns nothing.
        ''' </summary>
        Public Event InsercionUpdateCompleted As InsercionUpdateCompletedEventHandler
        
        Public Event ObtenerIdPropuestaCompleted As ObtenerIdPropuestaCompletedEventHandler
        
        ''' <summary>
        ''' Like InsercionUpdateCompleted, this event carries only error, cancelled and userState,
        ''' since the remote operation returns no value.
        ''' </summary>
        Public Event ActualizarDelGestorHorariosCompleted As ActualizarDelGestorHorariosCompletedEventHandler
        
        Public Event CargarGridPactadosCompleted As CargarGridPactadosCompletedEventHandler
        
        Public Event ObtenerPerfilUsuarioCompleted As ObtenerPerfilUsuarioCompletedEventHandler
        
        Public Event CargarDiasTrabajadosCompleted As CargarDiasTrabajadosCompletedEventHandler
        
        Public Event CargarHorasExtraCompleted As CargarHorasExtraCompletedEventHandler
        
        Public Event CargarHorasNocturnidadCompleted As CargarHorasNocturnidadCompletedEventHandler
        
        ''' <summary>
        ''' Third of the events that report completion without a result, matching the Sub
        ''' ActualizarNocturnidad.
        ''' </summary>
        Public Event ActualizarNocturnidadCompleted As ActualizarNocturnidadCompletedEventHandler
        
        Public Event ObtenerVacacionesCompleted As ObtenerVacacionesCompletedEventHandler
        
        Public Event ObtenerAltasCompleted As ObtenerAltasCompletedEventHandler
        
        Public Event ObtenerAltas1Completed As ObtenerAltas1CompletedEventHandler
        
        Public Event ObtenerFechaBajaContratoCompleted As ObtenerFechaBajaContratoCompletedEventHandler
        
        Public Event ObtenerBajasCompleted As ObtenerBajasCompletedEventHandler
        
        Public Event guardarDatosContratoVariacionCompleted As guardarDatosContratoVariacionCompletedEventHandler
        
        Public Event ObtenerTablaCompleted As ObtenerTablaCompletedEventHandler
        
        ''' <summary>
        ''' Last per-operation event. It reports the string that an asynchronous DevolverString call
        ''' returns.
        ''' </summary>
        Public Event DevolverStringCompleted As DevolverStringCompletedEventHandler
        
        ''' <summary>
        ''' Every remote method uses wrapped literal document style. The arguments become child
        ''' elements, named after the VB parameters, inside an element named after the method.
        ''' Renaming a parameter here therefore changes the XML the server receives, even though the
        ''' VB callers still compile.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/consultarUsuario", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function consultarUsuario(ByVal CodInstalacion As Integer, ByRef nombre As String, ByRef contraseña As String, ByRef Usuario As Integer, ByVal Pass As String) As Boolean
            ' Invoke finds this method's SOAP metadata by the name string and serializes the array
            ' in the order of the method signature. The current values of the ByRef arguments are
            ' sent as inputs too. The returned array holds the Boolean result at index 0 and the
            ' three ByRef outputs at indexes 1 to 3, in parameter order. A SOAP fault or transport
            ' error is thrown here and the ByRef variables stay as they were.
            Dim results() As Object = Me.Invoke("consultarUsuario", New Object() {CodInstalacion, nombre, contraseña, Usuario, Pass})
            ' Overwrites the caller's variables with the values the server sent back. This happens
            ' only after Invoke returned without throwing.
            nombre = CType(results(1),String)
            contraseña = CType(results(2),String)
            Usuario = CType(results(3),Integer)
            ' Under Option Strict Off, CType turns a missing (Nothing) result into False, so an
            ' empty response reads as a failed lookup.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState. The completed event then cannot
        ''' tell this call apart from others by its state object. The ByRef outputs of the
        ''' synchronous form are not written back to the caller here; they arrive only in the
        ''' event's result array.
        ''' </summary>
        Public Overloads Sub consultarUsuarioAsync(ByVal CodInstalacion As Integer, ByVal nombre As String, ByVal contraseña As String, ByVal Usuario As Integer, ByVal Pass As String)
            Me.consultarUsuarioAsync(CodInstalacion, nombre, contraseña, Usuario, Pass, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call and returns at once. The base class runs the request and later invokes
        ''' the cached callback through the synchronization context captured at this call, which in
        ''' a Windows Forms application is the UI thread.
        ''' </summary>
        Public Overloads Sub consultarUsuarioAsync(ByVal CodInstalacion As Integer, ByVal nombre As String, ByVal contraseña As String, ByVal Usuario As Integer, ByVal Pass As String, ByVal userState As Object)
            ' Creates the delegate once per instance and reuses it, so repeated calls do not
            ' allocate a new delegate each time.
            If (Me.consultarUsuarioOperationCompleted Is Nothing) Then
                Me.consultarUsuarioOperationCompleted = AddressOf Me.OnconsultarUsuarioOperationCompleted
            End If
            Me.InvokeAsync("consultarUsuario", New Object() {CodInstalacion, nombre, contraseña, Usuario, Pass}, Me.consultarUsuarioOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback handed to InvokeAsync. The base class passes it an
        ''' InvokeCompletedEventArgs boxed as Object.
        ''' </summary>
        Private Sub OnconsultarUsuarioOperationCompleted(ByVal arg As Object)
            ' consultarUsuarioCompletedEvent is the hidden field Visual Basic creates for the
            ' event. It is Nothing when no handler is attached, and in that case building the
            ' argument object is skipped and the outcome is dropped.
            If (Not (Me.consultarUsuarioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Repackages the untyped results into the operation-specific argument type,
                ' keeping the same error, cancelled flag and userState. Handlers should check
                ' Error and Cancelled before reading any result.
                RaiseEvent consultarUsuarioCompleted(Me, New consultarUsuarioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a string array from the server for the given user code. The element names follow
        ''' the parameter names CodUsuario and Pass.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CargarInstalaciones", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CargarInstalaciones(ByVal CodUsuario As Integer, ByVal Pass As String) As String()
            ' The single return value comes back at index 0. CargarInstalaciones has no ByRef
            ' parameters, so the result array carries nothing else.
            Dim results() As Object = Me.Invoke("CargarInstalaciones", New Object() {CodUsuario, Pass})
            ' If the response has no array element, the cast yields Nothing rather than an empty
            ' array, so callers must test for Nothing before looping.
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the state object; use the three-argument overload when several
        ''' CargarInstalaciones calls may run at once and must be told apart.
        ''' </summary>
        Public Overloads Sub CargarInstalacionesAsync(ByVal CodUsuario As Integer, ByVal Pass As String)
            Me.CargarInstalacionesAsync(CodUsuario, Pass, Nothing)
        End Sub
        
        Public Overloads Sub CargarInstalacionesAsync(ByVal CodUsuario As Integer, ByVal Pass As String, ByVal userState As Object)
            If (Me.CargarInstalacionesOperationCompleted Is Nothing) Then
                Me.CargarInstalacionesOperationCompleted = AddressOf Me.OnCargarInstalacionesOperationCompleted
            End If
            ' The state object goes back unchanged in the completed event, and it is also the key
            ' that CancelAsync uses to find this call.
            Me.InvokeAsync("CargarInstalaciones", New Object() {CodUsuario, Pass}, Me.CargarInstalacionesOperationCompleted, userState)
        End Sub
        
        Private Sub OnCargarInstalacionesOperationCompleted(ByVal arg As Object)
            If (Not (Me.CargarInstalacionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No Error check is made here, so a failed call still raises the event and the
                ' handler receives the exception in Error.
                RaiseEvent CargarInstalacionesCompleted(Me, New CargarInstalacionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a date filter and a department filter as strings along with an Integer
        ''' installation code. The server's answer is deserialized into a System.Data.DataTable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenerDatosEnvioUnico", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerDatosEnvioUnico(ByVal FiltroFecha As String, ByVal Instalacion As Integer, ByVal FiltroDepartamento As String, ByVal Pass As String) As System.Data.DataTable
            ' The argument order matches the signature: FiltroFecha, Instalacion,
            ' FiltroDepartamento, Pass. Reordering the array without reordering the parameters
            ' would put values into the wrong elements.
            Dim results() As Object = Me.Invoke("ObtenerDatosEnvioUnico", New Object() {FiltroFecha, Instalacion, FiltroDepartamento, Pass})
            ' A DataTable result comes back as a new table built from the response XML; it is
            ' Nothing if the response holds no table.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub ObtenerDatosEnvioUnicoAsync(ByVal FiltroFecha As String, ByVal Instalacion As Integer, ByVal FiltroDepartamento As String, ByVal Pass As String)
            Me.ObtenerDatosEnvioUnicoAsync(FiltroFecha, Instalacion, FiltroDepartamento, Pass, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerDatosEnvioUnicoAsync(ByVal FiltroFecha As String, ByVal Instalacion As Integer, ByVal FiltroDepartamento As String, ByVal Pass As String, ByVal userState As Object)
            If (Me.ObtenerDatosEnvioUnicoOperationCompleted Is Nothing) Then
                Me.ObtenerDatosEnvioUnicoOperationCompleted = AddressOf Me.OnObtenerDatosEnvioUnicoOperationCompleted
            End If
            ' The same four values as in the synchronous call are sent; only the way the result is
            ' delivered differs.
            Me.InvokeAsync("ObtenerDatosEnvioUnico", New Object() {FiltroFecha, Instalacion, FiltroDepartamento, Pass}, Me.ObtenerDatosEnvioUnicoOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerDatosEnvioUnicoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerDatosEnvioUnicoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The table reaches handlers inside the event arguments, not as a return value.
                RaiseEvent ObtenerDatosEnvioUnicoCompleted(Me, New ObtenerDatosEnvioUnicoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same date filter and installation code as ObtenerDatosEnvioUnico, but no
        ''' department filter, and also returns a DataTable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CrearTablaEnvioUnico", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CrearTablaEnvioUnico(ByVal FiltroFecha As String, ByVal Instalacion As Integer, ByVal Pass As String) As System.Data.DataTable
            ' Three arguments are sent, in signature order.
            Dim results() As Object = Me.Invoke("CrearTablaEnvioUnico", New Object() {FiltroFecha, Instalacion, Pass})
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub CrearTablaEnvioUnicoAsync(ByVal FiltroFecha As String, ByVal Instalacion As Integer, ByVal Pass As String)
            Me.CrearTablaEnvioUnicoAsync(FiltroFecha, Instalacion, Pass, Nothing)
        End Sub
        
        Public Overloads Sub CrearTablaEnvioUnicoAsync(ByVal FiltroFecha As String, ByVal Instalacion As Integer, ByVal Pass As String, ByVal userState As Object)
            If (Me.CrearTablaEnvioUnicoOperationCompleted Is Nothing) Then
                Me.CrearTablaEnvioUnicoOperationCompleted = AddressOf Me.OnCrearTablaEnvioUnicoOperationCompleted
            End If
            Me.InvokeAsync("CrearTablaEnvioUnico", New Object() {FiltroFecha, Instalacion, Pass}, Me.CrearTablaEnvioUnicoOperationCompleted, userState)
        End Sub
        
        Private Sub OnCrearTablaEnvioUnicoOperationCompleted(ByVal arg As Object)
            If (Not (Me.CrearTablaEnvioUnicoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CrearTablaEnvioUnicoCompleted(Me, New CrearTablaEnvioUnicoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the Consulta text and Pass to the server. The operation has no return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsercionUpdate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub InsercionUpdate(ByVal Consulta As String, ByVal Pass As String)
            ' The array that Invoke returns is discarded because the operation returns nothing.
            ' Server faults still surface as exceptions thrown from this call.
            Me.Invoke("InsercionUpdate", New Object() {Consulta, Pass})
        End Sub
        
        Public Overloads Sub InsercionUpdateAsync(ByVal Consulta As String, ByVal Pass As String)
            Me.InsercionUpdateAsync(Consulta, Pass, Nothing)
        End Sub
        
        ''' <summary>
        ''' Even with no result, the asynchronous form is the only way to learn of an error without
        ''' blocking. The completed event carries it.
        ''' </summary>
        Public Overloads Sub InsercionUpdateAsync(ByVal Consulta As String, ByVal Pass As String, ByVal userState As Object)
            If (Me.InsercionUpdateOperationCompleted Is Nothing) Then
                Me.InsercionUpdateOperationCompleted = AddressOf Me.OnInsercionUpdateOperationCompleted
            End If
            Me.InvokeAsync("InsercionUpdate", New Object() {Consulta, Pass}, Me.InsercionUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsercionUpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsercionUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses the general AsyncCompletedEventArgs because there are no results to wrap;
                ' Error is non-Nothing if the server or network failed.
                RaiseEvent InsercionUpdateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Asks the server for a Long, sending only Pass.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenerIdPropuesta", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerIdPropuesta(ByVal Pass As String) As Long
            Dim results() As Object = Me.Invoke("ObtenerIdPropuesta", New Object() {Pass})
            ' CType converts the deserialized value to Long. A missing value under Option Strict
            ' Off becomes 0, which callers cannot tell apart from a real 0.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub ObtenerIdPropuestaAsync(ByVal Pass As String)
            Me.ObtenerIdPropuestaAsync(Pass, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerIdPropuestaAsync(ByVal Pass As String, ByVal userState As Object)
            If (Me.ObtenerIdPropuestaOperationCompleted Is Nothing) Then
                Me.ObtenerIdPropuestaOperationCompleted = AddressOf Me.OnObtenerIdPropuestaOperationCompleted
            End If
            ' The one-element argument array still has to be an array, because InvokeAsync always
            ' takes the parameter list as Object().
            Me.InvokeAsync("ObtenerIdPropuesta", New Object() {Pass}, Me.ObtenerIdPropuestaOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerIdPropuestaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerIdPropuestaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerIdPropuestaCompleted(Me, New ObtenerIdPropuestaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends month and year as strings, installation and user as Integers. The declared VB
        ''' types decide the XML types in the request, so changing a String to an Integer here
        ''' changes the message format.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActualizarDelGestorHorarios", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ActualizarDelGestorHorarios(ByVal Mes As String, ByVal Ano As String, ByVal Instalacion As Integer, ByVal CodUsuario As Integer, ByVal Pass As String)
            ' Like InsercionUpdate, this is a call with no result; only errors come back, as
            ' exceptions.
            Me.Invoke("ActualizarDelGestorHorarios", New Object() {Mes, Ano, Instalacion, CodUsuario, Pass})
        End Sub
        
        Public Overloads Sub ActualizarDelGestorHorariosAsync(ByVal Mes As String, ByVal Ano As String, ByVal Instalacion As Integer, ByVal CodUsuario As Integer, ByVal Pass As String)
            Me.ActualizarDelGestorHorariosAsync(Mes, Ano, Instalacion, CodUsuario, Pass, Nothing)
        End Sub
        
        Public Overloads Sub ActualizarDelGestorHorariosAsync(ByVal Mes As String, ByVal Ano As String, ByVal Instalacion As Integer, ByVal CodUsuario As Integer, ByVal Pass As String, ByVal userState As Object)
            If (Me.ActualizarDelGestorHorariosOperationCompleted Is Nothing) Then
                Me.ActualizarDelGestorHorariosOperationCompleted = AddressOf Me.OnActualizarDelGestorHorariosOperationCompleted
            End If
            Me.InvokeAsync("ActualizarDelGestorHorarios", New Object() {Mes, Ano, Instalacion, CodUsuario, Pass}, Me.ActualizarDelGestorHorariosOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizarDelGestorHorariosOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizarDelGestorHorariosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Reports only success, failure or cancellation, since ActualizarDelGestorHorarios
                ' returns nothing.
                RaiseEvent ActualizarDelGestorHorariosCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a date filter and a centre filter as strings and returns a DataTable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CargarGridPactados", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CargarGridPactados(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String) As System.Data.DataTable
            ' FiltroFecha, FiltroCentro and Pass are sent in this order. CargarDiasTrabajados and
            ' CargarHorasExtra take the same three-argument shape.
            Dim results() As Object = Me.Invoke("CargarGridPactados", New Object() {FiltroFecha, FiltroCentro, Pass})
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub CargarGridPactadosAsync(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String)
            Me.CargarGridPactadosAsync(FiltroFecha, FiltroCentro, Pass, Nothing)
        End Sub
        
        Public Overloads Sub CargarGridPactadosAsync(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String, ByVal userState As Object)
            If (Me.CargarGridPactadosOperationCompleted Is Nothing) Then
                Me.CargarGridPactadosOperationCompleted = AddressOf Me.OnCargarGridPactadosOperationCompleted
            End If
            Me.InvokeAsync("CargarGridPactados", New Object() {FiltroFecha, FiltroCentro, Pass}, Me.CargarGridPactadosOperationCompleted, userState)
        End Sub
        
        Private Sub OnCargarGridPactadosOperationCompleted(ByVal arg As Object)
            If (Not (Me.CargarGridPactadosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CargarGridPactadosCompleted(Me, New CargarGridPactadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The user code is sent as a String here, unlike CargarInstalaciones where CodUsuario is
        ''' an Integer. The result comes back as an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenerPerfilUsuario", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerPerfilUsuario(ByVal Codusuario As String, ByVal Pass As String) As Integer
            Dim results() As Object = Me.Invoke("ObtenerPerfilUsuario", New Object() {Codusuario, Pass})
            ' An absent value converts to 0 under Option Strict Off.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub ObtenerPerfilUsuarioAsync(ByVal Codusuario As String, ByVal Pass As String)
            Me.ObtenerPerfilUsuarioAsync(Codusuario, Pass, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerPerfilUsuarioAsync(ByVal Codusuario As String, ByVal Pass As String, ByVal userState As Object)
            If (Me.ObtenerPerfilUsuarioOperationCompleted Is Nothing) Then
                Me.ObtenerPerfilUsuarioOperationCompleted = AddressOf Me.OnObtenerPerfilUsuarioOperationCompleted
            End If
            Me.InvokeAsync("ObtenerPerfilUsuario", New Object() {Codusuario, Pass}, Me.ObtenerPerfilUsuarioOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerPerfilUsuarioOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerPerfilUsuarioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerPerfilUsuarioCompleted(Me, New ObtenerPerfilUsuarioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataTable for a date filter and centre filter, with the same argument shape as
        ''' CargarGridPactados.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CargarDiasTrabajados", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CargarDiasTrabajados(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("CargarDiasTrabajados", New Object() {FiltroFecha, FiltroCentro, Pass})
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub CargarDiasTrabajadosAsync(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String)
            Me.CargarDiasTrabajadosAsync(FiltroFecha, FiltroCentro, Pass, Nothing)
        End Sub
        
        Public Overloads Sub CargarDiasTrabajadosAsync(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String, ByVal userState As Object)
            If (Me.CargarDiasTrabajadosOperationCompleted Is Nothing) Then
                Me.CargarDiasTrabajadosOperationCompleted = AddressOf Me.OnCargarDiasTrabajadosOperationCompleted
            End If
            ' Starts the request without blocking; the table arrives later through
            ' CargarDiasTrabajadosCompleted.
            Me.InvokeAsync("CargarDiasTrabajados", New Object() {FiltroFecha, FiltroCentro, Pass}, Me.CargarDiasTrabajadosOperationCompleted, userState)
        End Sub
        
        Private Sub OnCargarDiasTrabajadosOperationCompleted(ByVal arg As Object)
            If (Not (Me.CargarDiasTrabajadosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CargarDiasTrabajadosCompleted(Me, New CargarDiasTrabajadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same three string arguments as CargarDiasTrabajados; only the server operation named in
        ''' the call differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CargarHorasExtra", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CargarHorasExtra(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String) As System.Data.DataTable
            ' The operation name string must match this method's name for Invoke to find its SOAP
            ' metadata.
            Dim results() As Object = Me.Invoke("CargarHorasExtra", New Object() {FiltroFecha, FiltroCentro, Pass})
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub CargarHorasExtraAsync(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String)
            Me.CargarHorasExtraAsync(FiltroFecha, FiltroCentro, Pass, Nothing)
        End Sub
        
        Public Overloads Sub CargarHorasExtraAsync(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String, ByVal userState As Object)
            If (Me.CargarHorasExtraOperationCompleted Is Nothing) Then
                Me.CargarHorasExtraOperationCompleted = AddressOf Me.OnCargarHorasExtraOperationCompleted
            End If
            Me.InvokeAsync("CargarHorasExtra", New Object() {FiltroFecha, FiltroCentro, Pass}, Me.CargarHorasExtraOperationCompleted, userState)
        End Sub
        
        Private Sub OnCargarHorasExtraOperationCompleted(ByVal arg As Object)
            If (Not (Me.CargarHorasExtraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CargarHorasExtraCompleted(Me, New CargarHorasExtraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes month, year and installation code, all as Strings. ObtenerAltas, by contrast,
        ''' takes the installation code as an Integer; the type declared here sets how the value is
        ''' written in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CargarHorasNocturnidad", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CargarHorasNocturnidad(ByVal Mes As String, ByVal Ano As String, ByVal CodInstalacion As String, ByVal Pass As String) As System.Data.DataTable
            ' Arguments go in the order Mes, Ano, CodInstalacion, Pass.
            Dim results() As Object = Me.Invoke("CargarHorasNocturnidad", New Object() {Mes, Ano, CodInstalacion, Pass})
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub CargarHorasNocturnidadAsync(ByVal Mes As String, ByVal Ano As String, ByVal CodInstalacion As String, ByVal Pass As String)
            Me.CargarHorasNocturnidadAsync(Mes, Ano, CodInstalacion, Pass, Nothing)
        End Sub
        
        Public Overloads Sub CargarHorasNocturnidadAsync(ByVal Mes As String, ByVal Ano As String, ByVal CodInstalacion As String, ByVal Pass As String, ByVal userState As Object)
            If (Me.CargarHorasNocturnidadOperationCompleted Is Nothing) Then
                Me.CargarHorasNocturnidadOperationCompleted = AddressOf Me.OnCargarHorasNocturnidadOperationCompleted
            End If
            Me.InvokeAsync("CargarHorasNocturnidad", New Object() {Mes, Ano, CodInstalacion, Pass}, Me.CargarHorasNocturnidadOperationCompleted, userState)
        End Sub
        
        Private Sub OnCargarHorasNocturnidadOperationCompleted(ByVal arg As Object)
            If (Not (Me.CargarHorasNocturnidadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CargarHorasNocturnidadCompleted(Me, New CargarHorasNocturnidadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the same month, year and installation strings as CargarHorasNocturnidad, plus an
        ''' Integer user code. It returns nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActualizarNocturnidad", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ActualizarNocturnidad(ByVal Mes As String, ByVal Ano As String, ByVal Codinstalacion As String, ByVal CodUsuario As Integer, ByVal Pass As String)
            ' Any SOAP fault raised on the server is rethrown here as an exception.
            Me.Invoke("ActualizarNocturnidad", New Object() {Mes, Ano, Codinstalacion, CodUsuario, Pass})
        End Sub
        
        Public Overloads Sub ActualizarNocturnidadAsync(ByVal Mes As String, ByVal Ano As String, ByVal Codinstalacion As String, ByVal CodUsuario As Integer, ByVal Pass As String)
            Me.ActualizarNocturnidadAsync(Mes, Ano, Codinstalacion, CodUsuario, Pass, Nothing)
        End Sub
        
        Public Overloads Sub ActualizarNocturnidadAsync(ByVal Mes As String, ByVal Ano As String, ByVal Codinstalacion As String, ByVal CodUsuario As Integer, ByVal Pass As String, ByVal userState As Object)
            If (Me.ActualizarNocturnidadOperationCompleted Is Nothing) Then
                Me.ActualizarNocturnidadOperationCompleted = AddressOf Me.OnActualizarNocturnidadOperationCompleted
            End If
            Me.InvokeAsync("ActualizarNocturnidad", New Object() {Mes, Ano, Codinstalacion, CodUsuario, Pass}, Me.ActualizarNocturnidadOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizarNocturnidadOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizarNocturnidadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion carries no result because ActualizarNocturnidad is a Sub.
                RaiseEvent ActualizarNocturnidadCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataTable for a date filter and an installation code sent as a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenerVacaciones", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerVacaciones(ByVal FiltroFecha As String, ByVal Codinstalacion As String, ByVal Pass As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("ObtenerVacaciones", New Object() {FiltroFecha, Codinstalacion, Pass})
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub ObtenerVacacionesAsync(ByVal FiltroFecha As String, ByVal Codinstalacion As String, ByVal Pass As String)
            Me.ObtenerVacacionesAsync(FiltroFecha, Codinstalacion, Pass, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerVacacionesAsync(ByVal FiltroFecha As String, ByVal Codinstalacion As String, ByVal Pass As String, ByVal userState As Object)
            If (Me.ObtenerVacacionesOperationCompleted Is Nothing) Then
                Me.ObtenerVacacionesOperationCompleted = AddressOf Me.OnObtenerVacacionesOperationCompleted
            End If
            Me.InvokeAsync("ObtenerVacaciones", New Object() {FiltroFecha, Codinstalacion, Pass}, Me.ObtenerVacacionesOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerVacacionesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerVacacionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerVacacionesCompleted(Me, New ObtenerVacacionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The two Date parameters are written as XML date-time values, so the Kind of each
        ''' DateTime affects the time-zone part that is sent. Keep the Kind consistent between
        ''' calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenerAltas", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerAltas(ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date, ByVal CodInstalacion As Integer, ByVal Pass As String) As System.Data.DataTable
            ' The first two array slots hold the range start and end in that order; swapping them
            ' would send each value under the wrong element name.
            Dim results() As Object = Me.Invoke("ObtenerAltas", New Object() {PrimerDiaMes, UltimoDia, CodInstalacion, Pass})
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub ObtenerAltasAsync(ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date, ByVal CodInstalacion As Integer, ByVal Pass As String)
            Me.ObtenerAltasAsync(PrimerDiaMes, UltimoDia, CodInstalacion, Pass, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerAltasAsync(ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date, ByVal CodInstalacion As Integer, ByVal Pass As String, ByVal userState As Object)
            If (Me.ObtenerAltasOperationCompleted Is Nothing) Then
                Me.ObtenerAltasOperationCompleted = AddressOf Me.OnObtenerAltasOperationCompleted
            End If
            Me.InvokeAsync("ObtenerAltas", New Object() {PrimerDiaMes, UltimoDia, CodInstalacion, Pass}, Me.ObtenerAltasOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerAltasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerAltasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerAltasCompleted(Me, New ObtenerAltasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature and argument order as ObtenerAltas but a separate remote operation. Each
        ''' has its own callback field and event, so completions of the two are never mixed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenerAltas1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerAltas1(ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date, ByVal CodInstalacion As Integer, ByVal Pass As String) As System.Data.DataTable
            ' The string passed to Invoke differs from the ObtenerAltas call only by its suffix,
            ' and that string decides which server operation runs.
            Dim results() As Object = Me.Invoke("ObtenerAltas1", New Object() {PrimerDiaMes, UltimoDia, CodInstalacion, Pass})
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub ObtenerAltas1Async(ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date, ByVal CodInstalacion As Integer, ByVal Pass As String)
            Me.ObtenerAltas1Async(PrimerDiaMes, UltimoDia, CodInstalacion, Pass, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerAltas1Async(ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date, ByVal CodInstalacion As Integer, ByVal Pass As String, ByVal userState As Object)
            If (Me.ObtenerAltas1OperationCompleted Is Nothing) Then
                Me.ObtenerAltas1OperationCompleted = AddressOf Me.OnObtenerAltas1OperationCompleted
            End If
            Me.InvokeAsync("ObtenerAltas1", New Object() {PrimerDiaMes, UltimoDia, CodInstalacion, Pass}, Me.ObtenerAltas1OperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerAltas1OperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerAltas1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerAltas1Completed(Me, New ObtenerAltas1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike most operations here, this one sends no Pass value. It takes a producer code and
        ''' three dates and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenerFechaBajaContrato", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerFechaBajaContrato(ByVal CodProductor As String, ByVal FechaAlta As Date, ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date) As String
            ' The four values go in the order CodProductor, FechaAlta, PrimerDiaMes, UltimoDia.
            Dim results() As Object = Me.Invoke("ObtenerFechaBajaContrato", New Object() {CodProductor, FechaAlta, PrimerDiaMes, UltimoDia})
            ' The result is returned as text rather than a Date, so any parsing is left to the
            ' caller; it is Nothing if the response has no value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ObtenerFechaBajaContratoAsync(ByVal CodProductor As String, ByVal FechaAlta As Date, ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date)
            Me.ObtenerFechaBajaContratoAsync(CodProductor, FechaAlta, PrimerDiaMes, UltimoDia, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerFechaBajaContratoAsync(ByVal CodProductor As String, ByVal FechaAlta As Date, ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date, ByVal userState As Object)
            If (Me.ObtenerFechaBajaContratoOperationCompleted Is Nothing) Then
                Me.ObtenerFechaBajaContratoOperationCompleted = AddressOf Me.OnObtenerFechaBajaContratoOperationCompleted
            End If
            Me.InvokeAsync("ObtenerFechaBajaContrato", New Object() {CodProductor, FechaAlta, PrimerDiaMes, UltimoDia}, Me.ObtenerFechaBajaContratoOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerFechaBajaContratoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerFechaBajaContratoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerFechaBajaContratoCompleted(Me, New ObtenerFechaBajaContratoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataTable for a date range and an Integer installation code, with the same
        ''' argument shape as ObtenerAltas.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenerBajas", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerBajas(ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date, ByVal CodInstalacion As Integer, ByVal Pass As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("ObtenerBajas", New Object() {PrimerDiaMes, UltimoDia, CodInstalacion, Pass})
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub ObtenerBajasAsync(ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date, ByVal CodInstalacion As Integer, ByVal Pass As String)
            Me.ObtenerBajasAsync(PrimerDiaMes, UltimoDia, CodInstalacion, Pass, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerBajasAsync(ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date, ByVal CodInstalacion As Integer, ByVal Pass As String, ByVal userState As Object)
            If (Me.ObtenerBajasOperationCompleted Is Nothing) Then
                Me.ObtenerBajasOperationCompleted = AddressOf Me.OnObtenerBajasOperationCompleted
            End If
            Me.InvokeAsync("ObtenerBajas", New Object() {PrimerDiaMes, UltimoDia, CodInstalacion, Pass}, Me.ObtenerBajasOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerBajasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerBajasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerBajasCompleted(Me, New ObtenerBajasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends 26 values in one request and gets back a Long. The variation period is sent twice:
        ''' as Date values (fecInicioVariacion, fecFinVariacion) and as strings
        ''' (FechaInicioVariacion, FechaFinVariacion). Both pairs should be filled consistently,
        ''' because the server receives them as separate elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/guardarDatosContratoVariacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function guardarDatosContratoVariacion(ByVal instalacion As Integer, ByVal fecInicioVariacion As Date, ByVal fecFinVariacion As Date, ByVal Pass As String, ByVal CodigoEmpresa As String, ByVal Delegacion As String, ByVal Dni As String, ByVal Fecha_Propuesta As String, ByVal Usuario_Propuesta As String, ByVal Usuario_Fecha_Propuesta As String, ByVal SubEmpresa As String, ByVal CodigoTrabajador As String, ByVal HorasJornadaCompleta As String, ByVal Horas_Contrato As String, ByVal Porc_Horas As String, ByVal Horas_Lunes As String, ByVal Horas_Martes As String, ByVal Horas_Miercoles As String, ByVal Horas_Jueves As String, ByVal Horas_Viernes As String, ByVal Horas_Sabado As String, ByVal Horas_Domingo As String, ByVal Observaciones As String, ByVal FechaInicioVariacion As String, ByVal FechaFinVariacion As String, ByVal Tiempo_Parcial As Boolean) As Long
            ' The array has to list all 26 values in exactly the signature order. Adding or moving
            ' a parameter means updating this array, the two asynchronous overloads and the array
            ' in the last one together.
            Dim results() As Object = Me.Invoke("guardarDatosContratoVariacion", New Object() {instalacion, fecInicioVariacion, fecFinVariacion, Pass, CodigoEmpresa, Delegacion, Dni, Fecha_Propuesta, Usuario_Propuesta, Usuario_Fecha_Propuesta, SubEmpresa, CodigoTrabajador, HorasJornadaCompleta, Horas_Contrato, Porc_Horas, Horas_Lunes, Horas_Martes, Horas_Miercoles, Horas_Jueves, Horas_Viernes, Horas_Sabado, Horas_Domingo, Observaciones, FechaInicioVariacion, FechaFinVariacion, Tiempo_Parcial})
            ' A missing Long converts to 0 under Option Strict Off.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub guardarDatosContratoVariacionAsync(ByVal instalacion As Integer, ByVal fecInicioVariacion As Date, ByVal fecFinVariacion As Date, ByVal Pass As String, ByVal CodigoEmpresa As String, ByVal Delegacion As String, ByVal Dni As String, ByVal Fecha_Propuesta As String, ByVal Usuario_Propuesta As String, ByVal Usuario_Fecha_Propuesta As String, ByVal SubEmpresa As String, ByVal CodigoTrabajador As String, ByVal HorasJornadaCompleta As String, ByVal Horas_Contrato As String, ByVal Porc_Horas As String, ByVal Horas_Lunes As String, ByVal Horas_Martes As String, ByVal Horas_Miercoles As String, ByVal Horas_Jueves As String, ByVal Horas_Viernes As String, ByVal Horas_Sabado As String, ByVal Horas_Domingo As String, ByVal Observaciones As String, ByVal FechaInicioVariacion As String, ByVal FechaFinVariacion As String, ByVal Tiempo_Parcial As Boolean)
            ' Forwards every argument unchanged and adds Nothing as the state object.
            Me.guardarDatosContratoVariacionAsync(instalacion, fecInicioVariacion, fecFinVariacion, Pass, CodigoEmpresa, Delegacion, Dni, Fecha_Propuesta, Usuario_Propuesta, Usuario_Fecha_Propuesta, SubEmpresa, CodigoTrabajador, HorasJornadaCompleta, Horas_Contrato, Porc_Horas, Horas_Lunes, Horas_Martes, Horas_Miercoles, Horas_Jueves, Horas_Viernes, Horas_Sabado, Horas_Domingo, Observaciones, FechaInicioVariacion, FechaFinVariacion, Tiempo_Parcial, Nothing)
        End Sub
        
        Public Overloads Sub guardarDatosContratoVariacionAsync(ByVal instalacion As Integer, ByVal fecInicioVariacion As Date, ByVal fecFinVariacion As Date, ByVal Pass As String, ByVal CodigoEmpresa As String, ByVal Delegacion As String, ByVal Dni As String, ByVal Fecha_Propuesta As String, ByVal Usuario_Propuesta As String, ByVal Usuario_Fecha_Propuesta As String, ByVal SubEmpresa As String, ByVal CodigoTrabajador As String, ByVal HorasJornadaCompleta As String, ByVal Horas_Contrato As String, ByVal Porc_Horas As String, ByVal Horas_Lunes As String, ByVal Horas_Martes As String, ByVal Horas_Miercoles As String, ByVal Horas_Jueves As String, ByVal Horas_Viernes As String, ByVal Horas_Sabado As String, ByVal Horas_Domingo As String, ByVal Observaciones As String, ByVal FechaInicioVariacion As String, ByVal FechaFinVariacion As String, ByVal Tiempo_Parcial As Boolean, ByVal userState As Object)
            If (Me.guardarDatosContratoVariacionOperationCompleted Is Nothing) Then
                Me.guardarDatosContratoVariacionOperationCompleted = AddressOf Me.OnguardarDatosContratoVariacionOperationCompleted
            End If
            ' The array repeats the synchronous call's order exactly, so both forms send the same
            ' message.
            Me.InvokeAsync("guardarDatosContratoVariacion", New Object() {instalacion, fecInicioVariacion, fecFinVariacion, Pass, CodigoEmpresa, Delegacion, Dni, Fecha_Propuesta, Usuario_Propuesta, Usuario_Fecha_Propuesta, SubEmpresa, CodigoTrabajador, HorasJornadaCompleta, Horas_Contrato, Porc_Horas, Horas_Lunes, Horas_Martes, Horas_Miercoles, Horas_Jueves, Horas_Viernes, Horas_Sabado, Horas_Domingo, Observaciones, FechaInicioVariacion, FechaFinVariacion, Tiempo_Parcial}, Me.guardarDatosContratoVariacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnguardarDatosContratoVariacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.guardarDatosContratoVariacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the Long result through the event arguments once the call finishes.
                RaiseEvent guardarDatosContratoVariacionCompleted(Me, New guardarDatosContratoVariacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the Consulta text and Pass and returns whatever table the server builds from them.
        ''' The text is passed through unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenerTabla", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerTabla(ByVal Consulta As String, ByVal Pass As String) As System.Data.DataTable
            ' Two arguments, in the order Consulta then Pass.
            Dim results() As Object = Me.Invoke("ObtenerTabla", New Object() {Consulta, Pass})
            ' Handlers and callers must allow for Nothing when the response carries no table.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub ObtenerTablaAsync(ByVal Consulta As String, ByVal Pass As String)
            Me.ObtenerTablaAsync(Consulta, Pass, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerTablaAsync(ByVal Consulta As String, ByVal Pass As String, ByVal userState As Object)
            If (Me.ObtenerTablaOperationCompleted Is Nothing) Then
                Me.ObtenerTablaOperationCompleted = AddressOf Me.OnObtenerTablaOperationCompleted
            End If
            Me.InvokeAsync("ObtenerTabla", New Object() {Consulta, Pass}, Me.ObtenerTablaOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerTablaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerTablaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerTablaCompleted(Me, New ObtenerTablaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same inputs as ObtenerTabla, but the server's answer comes back as a single String
        ''' instead of a table.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DevolverString", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DevolverString(ByVal Consulta As String, ByVal Pass As String) As String
            Dim results() As Object = Me.Invoke("DevolverString", New Object() {Consulta, Pass})
            ' Nothing is returned when the response has no string value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DevolverStringAsync(ByVal Consulta As String, ByVal Pass As String)
            Me.DevolverStringAsync(Consulta, Pass, Nothing)
        End Sub
        
        Public Overloads Sub DevolverStringAsync(ByVal Consulta As String, ByVal Pass As String, ByVal userState As Object)
            If (Me.DevolverStringOperationCompleted Is Nothing) Then
                Me.DevolverStringOperationCompleted = AddressOf Me.OnDevolverStringOperationCompleted
            End If
            ' Starts the request; the string arrives through DevolverStringCompleted.
            Me.InvokeAsync("DevolverString", New Object() {Consulta, Pass}, Me.DevolverStringOperationCompleted, userState)
        End Sub
        
        Private Sub OnDevolverStringOperationCompleted(ByVal arg As Object)
            If (Not (Me.DevolverStringCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This is the last of the per-operation completion handlers, and it follows the
                ' same pattern as the rest: it raises the event only when a handler is attached.
                RaiseEvent DevolverStringCompleted(Me, New DevolverStringCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base cancel. A pending asynchronous call started with the same userState
        ''' is stopped, and its completed event reports Cancelled as True.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an address counts as a local development endpoint: host localhost,
        ''' compared without regard to case, on a port of 1024 or above. For example, host LOCALHOST
        ''' on port 8080 gives True, while localhost on the default HTTP port 80, or a remote host
        ''' on port 8080, gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or String.Empty returns False before parsing is tried. Any other text that
            ' is not an absolute URI makes the Uri constructor throw UriFormatException, and that
            ' exception reaches the constructor or the Url setter that called here.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Uri fills in the scheme's default port when none is written, so an address with no
            ' port is judged by its default port (80 for http).
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
