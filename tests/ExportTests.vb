Imports System.IO
Imports System.Xml
Imports CFDI33MiniPrinter

''' <summary>Exportar excel.</summary>
<Collection("UI")>
Public Class ExportTests
    Implements IDisposable

    <Fact>
    Public Sub Export_WritesSpreadsheetAndStartsExcel()
        Dim folder As String = NewFolder()
        File.WriteAllText(Path.Combine(folder, "a.xml"), Invoice("77777777-7777-7777-7777-777777777777", total:="1160.00"))
        File.WriteAllText(Path.Combine(folder, "b.xml"), Invoice("88888888-8888-8888-8888-888888888888", total:="99.50"))
        ' Excel.log lies next to the test binaries. It is deleted first, so the wait below only
        ' sees a log written by this run.
        Dim log As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Excel.log")
        File.Delete(log)
        Dim frm As frmMain = LocalFilesTests.LoadLocal(folder)
        Run(Sub()
                Assert.True(frm.btnExport.Enabled)
                frm.btnExport.PerformClick()
                ' After exporting, the selection column is visible on the grid.
                Assert.True(frm.grid.RootTable.Columns("SelCol").Visible)
            End Sub)
        ' TmpPath is concatenated directly, so it must end with a separator.
        Dim xmlFile As String = Com.TmpPath & "ArchivosXML.xml"
        Dim doc As New XmlDocument()
        doc.Load(xmlFile)
        Assert.Equal("mso-application", doc.ChildNodes.OfType(Of XmlProcessingInstruction)().Single().Name)
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("ss", "urn:schemas-microsoft-com:office:spreadsheet")
        Dim rows As XmlNodeList = doc.SelectNodes("//ss:Worksheet[@ss:Name='Sheet1']/ss:Table/ss:Row", ns)
        ' There are three rows: the header plus one per invoice.
        Assert.Equal(3, rows.Count)
        Dim headers As List(Of String) = (From c As XmlNode In rows(0).SelectNodes("ss:Cell/ss:Data", ns) Select c.InnerText).ToList()
        Assert.DoesNotContain("SelCol", headers)
        Assert.DoesNotContain("XML", headers)
        ' The Total cell is found by its header's position. This assumes each row has exactly one
        ' cell per header, in the same order.
        Dim total As XmlElement = CType(rows(1).SelectNodes("ss:Cell", ns)(headers.IndexOf("Total")), XmlElement)
        Assert.Equal("Number", total.SelectSingleNode("ss:Data/@ss:Type", ns).Value)
        ' The number format is not on the cell. The cell's StyleID names an ss:Style whose
        ' NumberFormat holds it.
        Assert.Equal("#,##0.00", doc.SelectSingleNode("//ss:Style[@ss:ID='" & total.GetAttribute("StyleID", ns.LookupNamespace("ss")) & "']/ss:NumberFormat/@ss:Format", ns).Value)
        Assert.Equal("DateTime", rows(1).SelectNodes("ss:Cell", ns)(headers.IndexOf("Fecha")).SelectSingleNode("ss:Data/@ss:Type", ns).Value)

        Dim sw As Stopwatch = Stopwatch.StartNew()
        ' The log is written by the started process, not by the click. The loop therefore polls
        ' every 200 ms for up to 20 s.
        While Not File.Exists(log) AndAlso sw.ElapsedMilliseconds < 20000
            Threading.Thread.Sleep(200)
        End While
        ' The log must name the exported file, the sheet, the three rows and the same column count
        ' as the header.
        Assert.Equal(xmlFile & ": worksheet Sheet1, 3 rows, " & headers.Count & " columns", File.ReadAllText(log).Trim())
        Assert.Empty(Messages)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseMainForm()
    End Sub
End Class
