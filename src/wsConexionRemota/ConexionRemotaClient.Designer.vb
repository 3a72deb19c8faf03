Namespace wsConexionRemota
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ConexionRemotaClient
        Inherits System.ServiceModel.ClientBase(Of CFDI33MiniPrinter.wsConexionRemota.IConexionRemota)
        Implements CFDI33MiniPrinter.wsConexionRemota.IConexionRemota
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function CancelarCFDIs(ByVal credenciales As CFDI33MiniPrinter.wsConexionRemota.Credenciales, ByVal uuids() As String) As CFDI33MiniPrinter.wsConexionRemota.RespuestaCancelacionCR Implements CFDI33MiniPrinter.wsConexionRemota.IConexionRemota.CancelarCFDIs
            Return MyBase.Channel.CancelarCFDIs(credenciales, uuids)
        End Function
        
        Public Function GenerarCFDI(ByVal credenciales As CFDI33MiniPrinter.wsConexionRemota.Credenciales, ByVal cfdi As CFDI33MiniPrinter.wsConexionRemota.Comprobante33R) As CFDI33MiniPrinter.wsConexionRemota.RespuestaOperacionCR Implements CFDI33MiniPrinter.wsConexionRemota.IConexionRemota.GenerarCFDI
            Return MyBase.Channel.GenerarCFDI(credenciales, cfdi)
        End Function

        Public Function GenerarTicket(ByVal credenciales As CFDI33MiniPrinter.wsConexionRemota.Credenciales, ByVal ticket As CFDI33MiniPrinter.wsConexionRemota.Comprobante33R) As CFDI33MiniPrinter.wsConexionRemota.RespuestaTicketCR Implements CFDI33MiniPrinter.wsConexionRemota.IConexionRemota.GenerarTicket
            Return MyBase.Channel.GenerarTicket(credenciales, ticket)
        End Function
        
        Public Function EnviarCFDI(ByVal credenciales As CFDI33MiniPrinter.wsConexionRemota.Credenciales, ByVal uuid As String, ByVal email As String, ByVal titulo As String, ByVal mensaje As String, ByVal nombrePlantilla As String) As CFDI33MiniPrinter.wsConexionRemota.RespuestaOperacionCR Implements CFDI33MiniPrinter.wsConexionRemota.IConexionRemota.EnviarCFDI
            Return MyBase.Channel.EnviarCFDI(credenciales, uuid, email, titulo, mensaje, nombrePlantilla)
        End Function
        
        Public Function ObtenerPDF(ByVal credenciales As CFDI33MiniPrinter.wsConexionRemota.Credenciales, ByVal uuid As String, ByVal nombrePlantilla As String) As CFDI33MiniPrinter.wsConexionRemota.RespuestaOperacionCR Implements CFDI33MiniPrinter.wsConexionRemota.IConexionRemota.ObtenerPDF
            Return MyBase.Channel.ObtenerPDF(credenciales, uuid, nombrePlantilla)
        End Function
        
        Public Function ObtenerXMLPorReferencia(ByVal credenciales As CFDI33MiniPrinter.wsConexionRemota.Credenciales, ByVal referencia As String) As CFDI33MiniPrinter.wsConexionRemota.RespuestaOperacionCR Implements CFDI33MiniPrinter.wsConexionRemota.IConexionRemota.ObtenerXMLPorReferencia
            Return MyBase.Channel.ObtenerXMLPorReferencia(credenciales, referencia)
        End Function
        
        Public Function ObtenerXMLPorUUID(ByVal credenciales As CFDI33MiniPrinter.wsConexionRemota.Credenciales, ByVal uuid As String) As CFDI33MiniPrinter.wsConexionRemota.RespuestaOperacionCR Implements CFDI33MiniPrinter.wsConexionRemota.IConexionRemota.ObtenerXMLPorUUID
            Return MyBase.Channel.ObtenerXMLPorUUID(credenciales, uuid)
        End Function
        
        Public Function ObtenerNumerosCreditos(ByVal credenciales As CFDI33MiniPrinter.wsConexionRemota.Credenciales) As CFDI33MiniPrinter.wsConexionRemota.RespuestaNumeroCreditosCR Implements CFDI33MiniPrinter.wsConexionRemota.IConexionRemota.ObtenerNumerosCreditos
            Return MyBase.Channel.ObtenerNumerosCreditos(credenciales)
        End Function
        
        Public Function ObtenerComprobantes(ByVal credenciales As CFDI33MiniPrinter.wsConexionRemota.Credenciales, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal filaInicial As Integer) As CFDI33MiniPrinter.wsConexionRemota.RespuestaReporteCR Implements CFDI33MiniPrinter.wsConexionRemota.IConexionRemota.ObtenerComprobantes
            Return MyBase.Channel.ObtenerComprobantes(credenciales, fechaInicial, fechaFinal, filaInicial)
        End Function
        
        Public Function ObtenerAcuseEnvio(ByVal credenciales As CFDI33MiniPrinter.wsConexionRemota.Credenciales, ByVal uuid As String) As CFDI33MiniPrinter.wsConexionRemota.RespuestaOperacionCR Implements CFDI33MiniPrinter.wsConexionRemota.IConexionRemota.ObtenerAcuseEnvio
            Return MyBase.Channel.ObtenerAcuseEnvio(credenciales, uuid)
        End Function
        
        Public Function ObtenerAcuseCancelacion(ByVal credenciales As CFDI33MiniPrinter.wsConexionRemota.Credenciales, ByVal uuid As String) As CFDI33MiniPrinter.wsConexionRemota.RespuestaOperacionCR Implements CFDI33MiniPrinter.wsConexionRemota.IConexionRemota.ObtenerAcuseCancelacion
            Return MyBase.Channel.ObtenerAcuseCancelacion(credenciales, uuid)
        End Function
    End Class
End Namespace
