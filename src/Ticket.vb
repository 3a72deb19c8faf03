' Builds a printable receipt from a CFDI invoice XML string, laid out for a 40-column POS printer.
' The constructor calls CreateTicket, which parses the XML and fills TicketLines. When the invoice
' carries a TimbreFiscalDigital complement, CreateTicket also sets CBBText, and PrintTicket draws
' it as a barcode after the text lines. GetCadOrgTFD turns the stamp into its original string
' through an XSLT file, and SplitStringBy40 breaks long values into 40-character pieces. Each of
' the four working methods catches its own exceptions and hands them to ErrHandler instead of
' letting them propagate.
Imports System.Xml
Public Class Ticket
    Public Property CBBImage() As Image
        Private Set(ByVal value As Image)
            _CBBImage = value
        End Set
        Get
            Return _CBBImage
        End Get
    End Property
    ''' <summary>
    ''' Set only when the stamp node is found; otherwise it stays "", and PrintTicket uses that to
    ''' skip the barcode.
    ''' </summary>
    Public Property CBBText() As String
        Private Set(ByVal value As String)
            _CBBText = value
        End Set
        Get
            Return _CBBText
        End Get
    End Property
    ''' <summary>
    ''' Lines are appended in print order, and entries holding vbCrLf separate the sections.
    ''' </summary>
    Public Property TicketLines() As System.Collections.Generic.List(Of String)
        Private Set(ByVal value As System.Collections.Generic.List(Of String))
            _TicketLines = value
        End Set
        Get
            Return _TicketLines
        End Get
    End Property
    Private _CBBImage As Image = Nothing
    Private _CBBText As String = ""
    Private _TicketLines As New System.Collections.Generic.List(Of String)
    ''' <summary>
    ''' The order matters: PrintTicket reads TicketLines and CBBText, which only CreateTicket fills.
    ''' The return value of CreateTicket is ignored, so if it fails partway, the lines added before
    ''' the failure are still printed.
    ''' </summary>
    Public Sub New(ByVal xml As String, Optional print As Boolean = True)
        CreateTicket(xml)

        If print Then
            PrintTicket()
        End If
    End Sub

    ''' <summary>
    ''' Loads the stylesheet at XsltPath &amp; XSLT_TFD11, applies it to the stamp XML and reads the
    ''' output back as UTF-8 text. If the file is missing or the transform fails, the method returns
    ''' "", and the caller then prints no lines for that section.
    ''' </summary>
    Public Function GetCadOrgTFD(xmlTFD As String) As String
        Try
            Dim cadenaOriginalTFD As String = ""

            Dim xslt As New System.Xml.Xsl.XslCompiledTransform()
            Dim sFile As String = XsltPath & XSLT_TFD11
            If Not System.IO.File.Exists(sFile) Then Throw New Exception("Archivo " & sFile & " no encontrado")
            xslt.Load(sFile)
            Using memStream As New IO.MemoryStream()
                xslt.Transform(New XPath.XPathDocument(New System.IO.StringReader(xmlTFD)), Nothing, memStream)

                ' Transform leaves the stream positioned at its end, so without this rewind
                ' ReadToEnd would return an empty string.
                memStream.Position = 0
                Using reader As New IO.StreamReader(memStream, System.Text.Encoding.UTF8)
                    cadenaOriginalTFD = reader.ReadToEnd()
                End Using
            End Using

            Return cadenaOriginalTFD
        Catch ex As Exception
            ErrHandler(ex)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Mid2 is called with the 1-based start i+1. For example, a 95-character string produces calls
    ''' at positions 1, 41 and 81, giving three entries. An empty string produces an empty list, and
    ''' a Nothing input throws on s.Length, which is handled by returning Nothing.
    ''' </summary>
    Public Function SplitStringBy40(s As String) As System.Collections.Generic.List(Of String)
        Try
            Dim result = New System.Collections.Generic.List(Of String)()

            For i As Integer = 0 To s.Length - 1 Step 40
                result.Add(Mid2(s, i + 1, 40))
            Next i

            Return result
        Catch ex As Exception
            ErrHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The root attributes are read first, then the Emisor, Receptor, Conceptos, Impuestos and
    ''' Complemento children, so the order of the Add calls is the printed order. On any exception
    ''' it returns Nothing, but the lines already added stay in TicketLines.
    ''' </summary>
    Private Function CreateTicket(xml As String) As System.Collections.Generic.List(Of String)
        Try
            Dim rfcEmisor As String = ""
            Dim rfcReceptor As String = ""
            Dim sello As String = ""
            Dim total As String = ""

            Using nodePrincipal = New Chilkat.Xml()
                nodePrincipal.LoadXml(xml)

                TicketLines.Add("FACTURA")
                TicketLines.Add(vbCrLf)

                ' Serie and Folio lines appear only when the attribute is non-empty, while Fecha
                ' and LugarExpedicion are always printed, even when empty.
                If (Not CStr2(nodePrincipal.GetAttrValue("Serie"), "") = "") Then
                    TicketLines.Add("SERIE: " & CStr2(nodePrincipal.GetAttrValue("Serie"), ""))
                End If

                If (Not CStr2(nodePrincipal.GetAttrValue("Folio"), "") = "") Then
                    TicketLines.Add("FOLIO: " & CStr2(nodePrincipal.GetAttrValue("Folio"), ""))
                End If

                TicketLines.Add("FECHA: " & CStr2(nodePrincipal.GetAttrValue("Fecha"), ""))
                TicketLines.Add("LUGAR DE EXPEDICIÓN: " & CStr2(nodePrincipal.GetAttrValue("LugarExpedicion"), ""))

                Dim tipoComprobante As String = ""
                ' Any code not listed leaves tipoComprobante empty, so the label prints with no
                ' value.
                Select Case CStr2(nodePrincipal.GetAttrValue("TipoDeComprobante"), "")
                    Case "I"
                        tipoComprobante = "I - Ingreso"
                    Case "E"
                        tipoComprobante = " E - Egreso"
                    Case "N"
                        tipoComprobante = "N - Nómina"
                    Case "P"
                        tipoComprobante = "P - Pago"
                    Case "T"
                        tipoComprobante = "T - Traslado"
                End Select

                TicketLines.Add("TIPO DE COMPROBANTE: " & tipoComprobante)

                TicketLines.Add(vbCrLf)

                ' Info Emisor
                TicketLines.Add("DATOS DEL EMISOR:")
                Using nodeInfo = nodePrincipal.FindChild("cfdi:Emisor")
                    TicketLines.Add(CStr2(nodeInfo.GetAttrValue("Nombre"), ""))
                    ' The issuer RFC is kept for the barcode text built at the end.
                    rfcEmisor = CStr2(nodeInfo.GetAttrValue("Rfc"), "")
                    TicketLines.Add("RFC: " & rfcEmisor)
                    TicketLines.Add("RÉGIMEN FISCAL: " & CStr2(nodeInfo.GetAttrValue("RegimenFiscal"), ""))

                    ' The catalog description is wrapped to 40 columns. When the lookup returns
                    ' Nothing, only the regime code line is printed.
                    Dim cRegimen = DBCatalogos.GetRegimenFiscal(CStr2(nodeInfo.GetAttrValue("RegimenFiscal"), ""))
                    If cRegimen IsNot Nothing Then
                        Dim lstDesReg = SplitStringBy40(cRegimen.Descripcion)

                        For i As Integer = 0 To lstDesReg.Count - 1
                            TicketLines.Add(lstDesReg(i))
                        Next
                    End If
                End Using

                TicketLines.Add(vbCrLf)

                ' Info Receptor
                TicketLines.Add("DATOS DEL RECEPTOR:")
                Using nodeInfo = nodePrincipal.FindChild("cfdi:Receptor")
                    TicketLines.Add(CStr2(nodeInfo.GetAttrValue("Nombre"), ""))
                    ' The receiver RFC is also kept for the barcode text.
                    rfcReceptor = CStr2(nodeInfo.GetAttrValue("Rfc"), "")
                    TicketLines.Add("RFC: " & rfcReceptor)
                End Using

                TicketLines.Add(vbCrLf)
                TicketLines.Add(StrDup(40, "="))
                TicketLines.Add("ARTICULO")
                ' The header matches the item line built below. Its widths are 6+1 (quantity),
                ' 11+1 (unit), 9+1 (unit price) and 11 (amount), which add up to 40.
                TicketLines.Add("CANT.  UNIDAD             PU       TOTAL")
                TicketLines.Add(StrDup(40, "="))

                ' Conceptos
                Using nodeConceptos = nodePrincipal.FindChild("cfdi:Conceptos")
                    For i As Integer = 0 To nodeConceptos.NumChildren - 1
                        Using nodeConcepto = nodeConceptos.GetChild(i)
                            TicketLines.Add(Left2(CStr2(nodeConcepto.GetAttrValue("Descripcion"), ""), 40))
                            ' PadRight and PadLeft only pad and never cut. FormatNumber follows
                            ' the current culture's separators, so a quantity of 1234.5 becomes
                            ' "1,234.500" (9 characters) and pushes the later columns past 40.
                            Dim line As String = FormatNumber(CDec2(nodeConcepto.GetAttrValue("Cantidad"), 0), 3).PadRight(6, " "c) & " "
                            line += Left2(CStr2(nodeConcepto.GetAttrValue("Unidad"), ""), 8).PadRight(11, " "c) & " "
                            line += FormatNumber(CDec2(nodeConcepto.GetAttrValue("ValorUnitario"), 0), 2).PadLeft(9, " "c) & " "
                            line += FormatNumber(CDec2(nodeConcepto.GetAttrValue("Importe"), 0), 2).PadLeft(11, " "c)
                            TicketLines.Add(line)
                        End Using
                    Next
                End Using

                TicketLines.Add(StrDup(40, "="))
                ' Each total row is a label right-aligned in 28 columns plus an amount
                ' right-aligned in 12. For example, SubTotal 1500 becomes "    1,500.00" after the
                ' label.
                TicketLines.Add("SUBTOTAL".PadLeft(28) & FormatNumber(CDec2(nodePrincipal.GetAttrValue("SubTotal"), 0), 2).PadLeft(12, " "c))

                ' CDec2 falls back to 0, so a missing Descuento attribute hides this row just as a
                ' zero value does.
                If CDec2(nodePrincipal.GetAttrValue("Descuento"), 0) > 0 Then
                    TicketLines.Add("DESCUENTO".PadLeft(28) & FormatNumber(CDec2(nodePrincipal.GetAttrValue("Descuento"), 0), 2).PadLeft(12, " "c))
                End If

                ' Impuestos is optional and is the only child here checked for Nothing. Each tax
                ' row appears only when its total is greater than 0.
                Using nodeInfo = nodePrincipal.FindChild("cfdi:Impuestos")
                    If nodeInfo IsNot Nothing Then
                        If CDec2(CStr2(nodeInfo.GetAttrValue("TotalImpuestosRetenidos"), ""), 0) > 0 Then
                            TicketLines.Add("TOTAL IMP.RET.".PadLeft(28) & FormatNumber(CDec2(nodeInfo.GetAttrValue("TotalImpuestosRetenidos"), 0), 2).PadLeft(12, " "c))
                        End If

                        If CDec2(CStr2(nodeInfo.GetAttrValue("TotalImpuestosTrasladados"), ""), 0) > 0 Then
                            TicketLines.Add("TOTAL IMP.TRAS.".PadLeft(28) & FormatNumber(CDec2(nodeInfo.GetAttrValue("TotalImpuestosTrasladados"), 0), 2).PadLeft(12, " "c))
                        End If
                    End If
                End Using

                ' Total is kept as text because the barcode's tt field needs it again later.
                total = CStr2(nodePrincipal.GetAttrValue("Total"), "")
                TicketLines.Add("TOTAL".PadLeft(28) & FormatNumber(CDec2(total, 0), 2).PadLeft(12, " "c))
                TicketLines.Add(vbCrLf)

                ' Greedy word wrap of the amount in words. A word joins the current line while the
                ' current length plus the word's length is below 39, so a built line reaches at
                ' most 39 characters, or 40 with the extra leading space added on output. For
                ' example, at length 30 an 8-letter word fits (30+8=38), but at length 39 any word
                ' flushes the line. Split always returns at least one element, so at least one
                ' line is printed.
                Dim lstWrds = Number2WordsSPA(CStr2(nodePrincipal.GetAttrValue("Total"), ""), "MXN").Split(" "c)
                Dim strWrds As String = ""
                For i As Integer = 0 To lstWrds.Length - 1
                    If (strWrds.Length + lstWrds(i).Length) < 39 Then
                        strWrds += Space(1) & lstWrds(i)
                    Else
                        TicketLines.Add(Space(1) & strWrds)
                        strWrds = Space(1) & lstWrds(i)
                    End If

                    ' The last word always flushes whatever is pending, which keeps it from being
                    ' lost after the loop.
                    If i = lstWrds.Length - 1 Then
                        TicketLines.Add(Space(1) & strWrds)
                    End If
                Next
                TicketLines.Add(vbCrLf)
                TicketLines.Add("MONEDA: " & CStr2(nodePrincipal.GetAttrValue("Moneda"), ""))

                ' Both branches end with a blank line, so the spacing before the stamp section
                ' stays the same whether or not FormaPago or its catalog entry exists.
                If CStr2(nodePrincipal.GetAttrValue("FormaPago"), "") <> "" Then
                    TicketLines.Add("FORMA DE PAGO: " & CStr2(nodePrincipal.GetAttrValue("FormaPago"), ""))

                    Dim cFormaPago = DBCatalogos.GetFormaPago(CStr2(nodePrincipal.GetAttrValue("FormaPago"), ""))
                    If cFormaPago IsNot Nothing Then
                        TicketLines.Add(cFormaPago.Descripcion)
                        TicketLines.Add(vbCrLf)
                    Else
                        TicketLines.Add(vbCrLf)
                    End If
                Else
                    TicketLines.Add(vbCrLf)
                End If

                ' The stamp section and the barcode appear only when both Complemento and
                ' TimbreFiscalDigital exist. Otherwise the ticket ends after the payment data.
                Using nodeInfo = nodePrincipal.FindChild("cfdi:Complemento")
                    If nodeInfo IsNot Nothing Then
                        Using nodeTFD = nodeInfo.FindChild("tfd:TimbreFiscalDigital")
                            If nodeTFD IsNot Nothing Then
                                ' The attribute is removed from the in-memory node before its XML
                                ' is passed to GetCadOrgTFD below, so the stylesheet never sees
                                ' it.
                                nodeTFD.RemoveAttribute("xsi:schemaLocation")

                                TicketLines.Add("NO. CERTIFICADO CFD:")
                                TicketLines.Add(nodePrincipal.GetAttrValue("NoCertificado"))
                                TicketLines.Add(vbCrLf)

                                TicketLines.Add("NO. CERTIFICADO SAT:")
                                TicketLines.Add(nodeTFD.GetAttrValue("NoCertificadoSAT"))
                                TicketLines.Add(vbCrLf)

                                TicketLines.Add("SELLO CFD:")
                                ' The seal is kept because its last 8 characters go into the
                                ' barcode.
                                sello = nodePrincipal.GetAttrValue("Sello")
                                Dim lstSello = SplitStringBy40(sello)
                                For i As Integer = 0 To lstSello.Count - 1
                                    TicketLines.Add(lstSello(i))
                                Next
                                TicketLines.Add(vbCrLf)

                                TicketLines.Add("SELLO SAT:")
                                lstSello = SplitStringBy40(nodeTFD.GetAttrValue("SelloSAT"))
                                For i As Integer = 0 To lstSello.Count - 1
                                    TicketLines.Add(lstSello(i))
                                Next
                                TicketLines.Add(vbCrLf)

                                TicketLines.Add("CADENA ORIGINAL DEL COMPLEMENTO")
                                TicketLines.Add("DE CERTIFICACIÓN DIGITAL DEL SAT:")

                                lstSello = SplitStringBy40(GetCadOrgTFD(nodeTFD.GetXml()))
                                For i As Integer = 0 To lstSello.Count - 1
                                    TicketLines.Add(lstSello(i))
                                Next
                                TicketLines.Add(vbCrLf)

                                TicketLines.Add("UUID:")
                                TicketLines.Add(nodeTFD.GetAttrValue("UUID"))
                                TicketLines.Add("FECHA TIMBRADO:")
                                TicketLines.Add(CStr2(nodeTFD.GetAttrValue("FechaTimbrado"), ""))
                                TicketLines.Add(vbCrLf)

                                TicketLines.Add("ESTE DOCUMENTO ES UNA REPRESENTACIÓN")
                                TicketLines.Add("IMPRESA DE UN CFDI")

                                TicketLines.Add(vbCrLf)

                                ' The barcode text that follows joins CBB_URL with the UUID, both
                                ' RFCs, the total (formatted by Dec2Str with 6 and zero-padded on
                                ' the left to 18 characters) and the last 8 characters of the CFD
                                ' seal.
                                TicketLines.Add("GRACIAS POR SU COMPRA")

                                ' CBB
                                CBBText = String.Format("{0}?&Id={1}&re={2}&rr={3}&tt={4}&fe={5}",
                                     CBB_URL,
                                     CStr2(nodeTFD.GetAttrValue("UUID"), ""),
                                     rfcEmisor,
                                     rfcReceptor,
                                     Dec2Str(CDec(total), 6, "", False).PadLeft(18, "0"c),
                                     Right2(sello, 8)
                                )
                            End If
                        End Using
                    End If
                End Using

            End Using

            Return TicketLines
        Catch ex As Exception
            ErrHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Prints the optional logo, then every line centered, then the barcode, and finally closes the
    ''' page and the document. Any exception goes to ErrHandler, and whatever followed the failing
    ''' step is not drawn.
    ''' </summary>
    Private Sub PrintTicket()
        Try
            Dim printer As New POSPrinter()

            ' An empty Logo setting or a missing file skips the logo without error.
            If Config.Logo <> "" Then
                If System.IO.File.Exists(Config.Logo) Then
                    ' The image is drawn while its stream is still open, as it needs it.
                    Using byteImg As New System.IO.MemoryStream(System.IO.File.ReadAllBytes(Config.Logo))
                        Using image As Image = Image.FromStream(byteImg)
                            If image IsNot Nothing Then
                                printer.DrawImage(image, 1000, 1000)
                            End If
                        End Using
                    End Using
                End If
            End If

            For i As Integer = 0 To TicketLines.Count - 1
                printer.DrawString(TicketLines(i), HorizontalAlignment.Center)
            Next

            If CBBText <> "" Then
                ' The barcode is generated only when CBBText was set, and its image is disposed
                ' right after drawing.
                Using imgCBB As Image = BarcodeImage(CBBText)
                    If imgCBB IsNot Nothing Then
                        printer.DrawImage(imgCBB, 2000, 2000)
                    End If
                End Using
            End If


            ' The page is closed before EndDoc so the last page is finished before the document
            ' ends.
            printer.NewPage()
            printer.EndDoc()
        Catch ex As Exception
            ErrHandler(ex)
        End Try
    End Sub

End Class
