''' <summary>Invoice XML that the tests make: CFDI 3.3 by default, stamped by a TimbreFiscalDigital 1.1.</summary>
Public Module Invoices
    ''' <summary>
    ''' Each optional argument changes one attribute of the CFDI. The first four characters of uuid
    ''' become the Folio, so uuid needs at least four characters.
    ''' </summary>
    Public Function Invoice(uuid As String, Optional fecha As String = "2018-03-05T10:15:00", Optional version As String = "3.3",
                            Optional stamped As Boolean = True, Optional formaPago As String = "03", Optional total As String = "1160.00",
                            Optional descuento As String = Nothing, Optional rfcEmisor As String = "AAA010101AAA") As String
        ' The seal is 68 characters long. Its last eight, XyZ12345, reappear as fe= in the
        ' ticket's QR text and at the end of the certification chain.
        Dim sello As String = New String("A"c, 60) & "XyZ12345"
        ' When stamped is False, the Complemento is left out entirely. LocalFilesTests expects
        ' such a file not to be listed.
        Dim stamp As String = If(Not stamped, "", $"<cfdi:Complemento><tfd:TimbreFiscalDigital xmlns:tfd=""http://www.sat.gob.mx/TimbreFiscalDigital"" xsi:schemaLocation=""http://www.sat.gob.mx/TimbreFiscalDigital http://www.sat.gob.mx/sitio_internet/cfd/TimbreFiscalDigital/TimbreFiscalDigitalv11.xsd"" Version=""1.1"" UUID=""{uuid}"" FechaTimbrado=""{fecha}"" RfcProvCertif=""SAT970701NN3"" SelloCFD=""{sello}"" NoCertificadoSAT=""20001000000300022323"" SelloSAT=""{New String("S"c, 90)}"" /></cfdi:Complemento>")
        ' SubTotal, the single concept and the tax amounts are fixed. Only Total follows its
        ' argument, and Descuento is written only when given.
        Return $"<?xml version=""1.0"" encoding=""utf-8""?>
<cfdi:Comprobante xmlns:cfdi=""http://www.sat.gob.mx/cfd/3"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" Version=""{version}"" Serie=""A"" Folio=""{uuid.Substring(0, 4)}"" Fecha=""{fecha}"" Sello=""{sello}"" FormaPago=""{formaPago}"" NoCertificado=""20001000000300022815"" SubTotal=""1000.00""{If(descuento Is Nothing, "", $" Descuento=""{descuento}""")} Moneda=""MXN"" Total=""{total}"" TipoDeComprobante=""I"" LugarExpedicion=""06300"">
  <cfdi:Emisor Rfc=""{rfcEmisor}"" Nombre=""EMPRESA DEMO SA DE CV"" RegimenFiscal=""601"" />
  <cfdi:Receptor Rfc=""XAXX010101000"" Nombre=""PUBLICO EN GENERAL"" UsoCFDI=""G03"" />
  <cfdi:Conceptos><cfdi:Concepto ClaveProdServ=""01010101"" Cantidad=""2"" ClaveUnidad=""H87"" Unidad=""Pieza"" Descripcion=""Producto de prueba"" ValorUnitario=""500.00"" Importe=""1000.00"" /></cfdi:Conceptos>
  <cfdi:Impuestos TotalImpuestosTrasladados=""160.00""><cfdi:Traslados><cfdi:Traslado Impuesto=""002"" TipoFactor=""Tasa"" TasaOCuota=""0.160000"" Importe=""160.00"" /></cfdi:Traslados></cfdi:Impuestos>
  {stamp}
</cfdi:Comprobante>"
    End Function

    ''' <summary>A new empty folder under the user's Downloads folder.</summary>
    Public Function NewFolder() As String
        ' The folder sits under $HOME/Downloads with eight hex digits from a new GUID, so folders
        ' made in one run do not share contents.
        Dim folder As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "Downloads", "facturas-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function
End Module
