' Defines the WCF service contract that a client proxy uses to call the remote invoicing service.
' Every operation takes Credenciales first and returns a response type that depends on the
' operation. Each attribute fixes the SOAP Action and ReplyAction strings, so client and server
' must match them exactly. Operations cover issuing CFDIs and tickets from a Comprobante33R,
' cancelling, emailing, fetching XML, PDF and acknowledgements, credit counts and date-ranged
' reports.
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace wsConexionRemota
    
    ''' <summary>
    ''' ConfigurationName links this contract to the endpoint configuration entry with that exact
    ''' name, so renaming the interface alone does not change which configuration it binds to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="wsConexionRemota.IConexionRemota")>  _
    Public Interface IConexionRemota
        
        ''' <summary>
        ''' Takes an array of UUIDs, so several documents can be cancelled in one request.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IConexionRemota/CancelarCFDIs", ReplyAction:="http://tempuri.org/IConexionRemota/CancelarCFDIsResponse")>  _
        Function CancelarCFDIs(ByVal credenciales As Credenciales, ByVal uuids() As String) As RespuestaCancelacionCR
        
        ''' <summary>
        ''' Shares the Comprobante33R input type with GenerarTicket, but the reply is a
        ''' RespuestaOperacionCR rather than a ticket response.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IConexionRemota/GenerarCFDI", ReplyAction:="http://tempuri.org/IConexionRemota/GenerarCFDIResponse")>  _
        Function GenerarCFDI(ByVal credenciales As Credenciales, ByVal cfdi As Comprobante33R) As RespuestaOperacionCR
        
        ''' <summary>
        ''' Returns a RespuestaTicketCR, unlike GenerarCFDI.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IConexionRemota/GenerarTicket", ReplyAction:="http://tempuri.org/IConexionRemota/GenerarTicketResponse")>  _
        Function GenerarTicket(ByVal credenciales As Credenciales, ByVal ticket As Comprobante33R) As RespuestaTicketCR
        
        ''' <summary>
        ''' Identifies the document by uuid and sends it to the given email address with a title,
        ''' message and template name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IConexionRemota/EnviarCFDI", ReplyAction:="http://tempuri.org/IConexionRemota/EnviarCFDIResponse")>  _
        Function EnviarCFDI(ByVal credenciales As Credenciales, ByVal uuid As String, ByVal email As String, ByVal titulo As String, ByVal mensaje As String, ByVal nombrePlantilla As String) As RespuestaOperacionCR
        
        ''' <summary>
        ''' The template name selects how the PDF for the uuid is produced.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IConexionRemota/ObtenerPDF", ReplyAction:="http://tempuri.org/IConexionRemota/ObtenerPDFResponse")>  _
        Function ObtenerPDF(ByVal credenciales As Credenciales, ByVal uuid As String, ByVal nombrePlantilla As String) As RespuestaOperacionCR
        
        ''' <summary>
        ''' Looks documents up by a reference string instead of the UUID used by ObtenerXMLPorUUID.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IConexionRemota/ObtenerXMLPorReferencia", ReplyAction:="http://tempuri.org/IConexionRemota/ObtenerXMLPorReferenciaResponse")>  _
        Function ObtenerXMLPorReferencia(ByVal credenciales As Credenciales, ByVal referencia As String) As RespuestaOperacionCR
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IConexionRemota/ObtenerXMLPorUUID", ReplyAction:="http://tempuri.org/IConexionRemota/ObtenerXMLPorUUIDResponse")>  _
        Function ObtenerXMLPorUUID(ByVal credenciales As Credenciales, ByVal uuid As String) As RespuestaOperacionCR
        
        ''' <summary>
        ''' Needs only credentials.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IConexionRemota/ObtenerNumerosCreditos", ReplyAction:="http://tempuri.org/IConexionRemota/ObtenerNumerosCreditosResponse")>  _
        Function ObtenerNumerosCreditos(ByVal credenciales As Credenciales) As RespuestaNumeroCreditosCR
        
        ''' <summary>
        ''' Besides the date range, filaInicial gives the starting row of the results.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IConexionRemota/ObtenerComprobantes", ReplyAction:="http://tempuri.org/IConexionRemota/ObtenerComprobantesResponse")>  _
        Function ObtenerComprobantes(ByVal credenciales As Credenciales, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal filaInicial As Integer) As RespuestaReporteCR
        
        ''' <summary>
        ''' Gets the acknowledgement for a uuid.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IConexionRemota/ObtenerAcuseEnvio", ReplyAction:="http://tempuri.org/IConexionRemota/ObtenerAcuseEnvioResponse")>  _
        Function ObtenerAcuseEnvio(ByVal credenciales As Credenciales, ByVal uuid As String) As RespuestaOperacionCR
        
        ''' <summary>
        ''' Gets the cancellation acknowledgement for a uuid.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IConexionRemota/ObtenerAcuseCancelacion", ReplyAction:="http://tempuri.org/IConexionRemota/ObtenerAcuseCancelacionResponse")>  _
        Function ObtenerAcuseCancelacion(ByVal credenciales As Credenciales, ByVal uuid As String) As RespuestaOperacionCR
    End Interface
    
End Namespace
