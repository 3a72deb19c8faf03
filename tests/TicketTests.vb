Imports System.IO
Imports CFDI33MiniPrinter
Imports ZXing

''' <summary>Printing and previewing the ticket, and the ticket's contents.</summary>
<Collection("UI")>
Public Class TicketTests
    Implements IDisposable

    Private Const Uuid As String = "ABCDEF01-2345-6789-ABCD-EF0123456789"

    <Fact>
    Public Sub Ticket_CarriesCatalogueTextsWordsChainAndQrText()
        ' The ticket is built straight from the invoice XML, without any window.
        Dim t As New Ticket(Invoice(Uuid, total:="1160.50"), False)
        Dim lines As List(Of String) = t.TicketLines
        Assert.Contains("General de Ley Personas Morales", lines)
        Assert.Contains("FORMA DE PAGO: 03", lines)
        Assert.Contains("Transferencia electrónica de fondos", lines)
        ' 1160.50 is spelled as MIL CIENTO SESENTA with the cents as 50/100. The line is indented
        ' by two spaces.
        Assert.Contains("  MIL CIENTO SESENTA PESOS, 50/100 MXN", lines)
        ' The chain joins, between "||" and "||", the stamp's Version, UUID, FechaTimbrado,
        ' RfcProvCertif, SelloCFD and NoCertificadoSAT.
        Dim chain As String = "||1.1|" & Uuid & "|2018-03-05T10:15:00|SAT970701NN3|" & New String("A"c, 60) & "XyZ12345|20001000000300022323||"
        Dim start As Integer = lines.IndexOf("DE CERTIFICACIÓN DIGITAL DEL SAT:") + 1
        Assert.Equal(chain, String.Concat(lines.Skip(start).Take(5)))
        ' The chain is 167 characters long. Wrapped at 40 characters per line, it takes exactly
        ' five lines, and their concatenation must give it back unchanged.
        Assert.All(lines.Skip(start).Take(5), Sub(l) Assert.True(l.Length <= 40))
        ' Total 1160.50 becomes tt=00000001160.500000, with ten integer digits and six decimals.
        ' fe holds the last eight characters of the seal.
        Assert.Equal("https://verificacfdi.facturaelectronica.sat.gob.mx/default.aspx?&Id=" & Uuid & "&re=AAA010101AAA&rr=XAXX010101000&tt=00000001160.500000&fe=XyZ12345", t.CBBText)
        Assert.Empty(Messages)
    End Sub

    ''' <summary>The amount in words on the ticket: each rule of the Spanish spelling.</summary>
    <Theory>
    <InlineData("100", "CIEN PESOS, 00/100 MXN")>
    <InlineData("105.5", "CIENTO CINCO PESOS, 50/100 MXN")>
    <InlineData("45.999", "CUARENTA Y CINCO PESOS, 99/100 MXN")>
    <InlineData("21000", "VEINTIUN MIL PESOS, 00/100 MXN")>
    <InlineData("1250000.75", "UN MILLON DOSCIENTOS CINCUENTA MIL PESOS, 75/100 MXN")>
    <InlineData("3000000000", "TRES MIL MILLONES PESOS, 00/100 MXN")>
    <InlineData("1.10", "UN PESO, 10/100 MXN")>
    <InlineData("0.40", "CERO PESOS, 40/100 MXN")>
    Public Sub Number2WordsSPA_SpellsEachRule(amount As String, words As String)
        ' 45.999 gives 99/100, so cents are truncated, not rounded. 21000 uses VEINTIUN, 1.10 uses
        ' the singular PESO, and 0.40 reads CERO.
        Assert.Equal(words, Com.Number2WordsSPA(amount, "MXN"))
    End Sub

    ''' <summary>
    ''' Decode returns Nothing when no code is found in the image, because of the ?. operator.
    ''' </summary>
    Private Shared Function Decode(img As Image) As String
        Dim reader As New BarcodeReader()
        reader.Options.TryHarder = True
        Return reader.Decode(CType(img, Bitmap))?.Text
    End Function

    <Fact>
    Public Sub Print_EachCheckedInvoiceIsAPageWithLogoAndQr()
        Dim folder As String = NewFolder()
        File.WriteAllText(Path.Combine(folder, "a.xml"), Invoice("A1A1A1A1-0000-0000-0000-000000000001", descuento:="100.00", total:="1060.00"))
        File.WriteAllText(Path.Combine(folder, "b.xml"), Invoice("B2B2B2B2-0000-0000-0000-000000000002"))
        Dim logo As String = Path.Combine(folder, "logo.png")
        ' The 200×80 logo is solid red, so a red pixel on the page shows where the logo was drawn.
        Using bmp As New Bitmap(200, 80)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.Red)
            End Using
            bmp.Save(logo, Imaging.ImageFormat.Png)
        End Using
        SetConfig("Logo", logo)
        ' The spool folder is emptied first, so only this run's pages are counted.
        Dim spool As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "spool")
        If Directory.Exists(spool) Then Directory.Delete(spool, True)
        Dim frm As frmMain = LocalFilesTests.LoadLocal(folder)
        Run(Sub()
                ' With two files loaded, no row is checked. Print is forced on here to reach its
                ' refusal message.
                frm.btnPrint.Enabled = True
                frm.btnPrint.PerformClick()
                Assert.Contains("Debes seleccionar al menos un archivo.", Messages.Single())
                Dim records As DataGridView = CType(frm.grid.Controls.Find("Records", True).Single(), DataGridView)
                For row As Integer = 0 To 1
                    ' The protected OnCellClick is called on column 0 of each row. The next assert
                    ' shows that this checks both rows and enables Print.
                    GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(records, {New DataGridViewCellEventArgs(0, row)})
                Next
                Assert.True(frm.btnPrint.Enabled)
                ' A Down key in the records grid must leave Print enabled.
                GetType(DataGridView).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(records, {New KeyEventArgs(Keys.Down)})
                Assert.True(frm.btnPrint.Enabled)
                frm.btnPrint.PerformClick()
            End Sub)
        Dim pages As String() = Directory.GetFiles(spool, "*.png")
        Assert.Equal(2, pages.Length)
        Dim texts As New List(Of String)
        For Each page As String In pages
            Using bmp As New Bitmap(page)
                Assert.Equal(639, bmp.Width)
                ' Each page is 639 pixels wide, and pixel (319, 70) is red where the red logo is
                ' drawn.
                Assert.Equal(Color.FromArgb(255, 255, 0, 0), bmp.GetPixel(319, 70))
                texts.Add(Decode(bmp))
            End Using
        Next
        ' The pages' file order is not relied on. After sorting, A1A1… comes before B2B2… because
        ' both QR texts share the same prefix.
        texts.Sort()
        Assert.Equal({New Ticket(Invoice("A1A1A1A1-0000-0000-0000-000000000001", descuento:="100.00", total:="1060.00"), False).CBBText,
                      New Ticket(Invoice("B2B2B2B2-0000-0000-0000-000000000002"), False).CBBText}, texts)

        Directory.Delete(spool, True)
        ' With no logo configured, the same pixel is white, while the QR code is still printed.
        Config.Logo = ""
        Run(Sub() frm.btnPrint.PerformClick())
        Using bmp As New Bitmap(Directory.GetFiles(spool, "*.png").First())
            Assert.Equal(Color.FromArgb(255, 255, 255, 255), bmp.GetPixel(319, 70))
            Assert.StartsWith(Com.CBB_URL, Decode(bmp))
        End Using
        ' Only the earlier refusal remains, so printing showed no new message.
        Assert.Single(Messages)
    End Sub

    <Fact>
    Public Sub Preview_ShowsCurrentTicketLogoAndQr()
        Dim file As String = Path.Combine(NewFolder(), "one.xml")
        IO.File.WriteAllText(file, Invoice(Uuid))
        SetConfig("Logo", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", "Resources", "LogoMiniprinterFD.png"))
        Dim frm As frmMain = LocalFilesTests.LoadLocal(file)
        Dim text As String = Nothing, qr As String = Nothing, logo As Image = Nothing
        Run(Sub()
                ' The ticket window is read and closed by the handler, so the preview click
                ' returns.
                Answer(Of frmTicket)(Sub(f)
                                         text = f.txtTicket.Text
                                         logo = f.picLogo.Image
                                         qr = Decode(f.picCBB.Image)
                                         f.Close()
                                     End Sub)
                Assert.True(frm.btnVistaPrevia.Enabled)
                frm.btnVistaPrevia.PerformClick()
            End Sub)
        Dim expected As New Ticket(Invoice(Uuid), False)
        ' The UUID is printed on its own line, below its label.
        Assert.Contains("UUID:" & vbCrLf & Uuid, text)
        Assert.NotNull(logo)
        Assert.Equal(expected.CBBText, qr)
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' Closes the window and restores the default settings, clearing the logo for later tests.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseMainForm()
        SetConfig()
    End Sub
End Class
