' Loads CFDI 3.3 XML documents from a local file or folder, or downloads them from a remote web
' service, and turns each one into a row of the shared dtArchivos table. The table is then shown
' in a GridEX grid, where rows can be previewed, printed and exported to Excel. Both load paths
' rebuild dtArchivos with the same columns, fill it through GetXmlData and then call FillGrid,
' which rebinds the grid and reapplies its formatting. The hidden XML column keeps each document's
' full text, and the preview, print, double-click and Enter handlers read it back from the grid.
' Button states follow the grid: print depends on checked rows, preview on the current row and
' export on the row count.
Imports System.IO
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.Export
Imports FastColoredTextBoxNS

Public Class frmMain
  ''' <summary>
  ''' Shared by both load handlers, GetXmlData and FillGrid. Each load replaces it with a new
  ''' instance, and GetXmlData builds rows with NewRow, so the columns must be added before any file
  ''' is read.
  ''' </summary>
  Private dtArchivos As DataTable = New DataTable()

  Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
    Try
      Com.Lang = Com.LangSel.SPA
      Me.Size = New Size(800, 600)
      Me.Text = "CFDI 3.3 MiniPrinter v" & Com.AppVersion
      Me.AllowDrop = True
      ' CreateDirectory does nothing when the folder already exists, so both working folders are
      ' present before downloads write into XmlPath and export writes into TmpPath.
      System.IO.Directory.CreateDirectory(Com.XmlPath)
      System.IO.Directory.CreateDirectory(Com.TmpPath)

      ' Config must be loaded before the lines below, which read its remote-connection flag, saved
      ' dates and brand.
      Config.Load()
      ' The date range and the remote button are usable only when remote connection is configured;
      ' local loading never reads them.
      lblFechaInicio.Enabled = Config.ConexionRemota
      dtpFechaInicio.Enabled = Config.ConexionRemota
      lblFechaFin.Enabled = Config.ConexionRemota
      dtpFechaFin.Enabled = Config.ConexionRemota
      dtpFechaInicio.Text = Com.CStr2(Config.FechaInicio, "")
      dtpFechaFin.Text = Com.CStr2(Config.FechaFinal, "")
      btnConexionRemota.Enabled = Config.ConexionRemota

      ' Asigna fechas por default
      If Config.FechaInicio = "" Then
        ' Empty saved dates fall back to today, so the date pickers always hold a range to submit.
        Config.FechaInicio = Now.ToString("dd-MM-yyyy")
        dtpFechaInicio.Text = Config.FechaInicio
      End If
      If Config.FechaFinal = "" Then
        Config.FechaFinal = Now.ToString("dd-MM-yyyy")
        dtpFechaFin.Text = Config.FechaFinal
      End If

      ' Cambia imagen y logo dependiendo de la marca
      Select Case Config.Marca
        ' A brand code that no case matches leaves the logo and icon the form already has.
        Case "FD"
          Me.picLogo.Image = My.Resources.LogoMiniprinterFD
          Me.Icon = My.Resources.icoMINIPRINTFD
        Case "FI"
          Me.picLogo.Image = My.Resources.LogoMiniPrinterFI
          Me.Icon = My.Resources.icoMINIPRINTFI
        Case "FL"
          Me.picLogo.Image = My.Resources.LogoMiniPrinterFL
          Me.Icon = My.Resources.icoMINIPRINTFL
        Case "FY"
          Me.picLogo.Image = My.Resources.LogoMiniprinterFY
          Me.Icon = My.Resources.icoMINIPRINTFY
      End Select
      btnLocal.Icon = My.Resources.icoArchivoLocal
      Me.btnConexionRemota.Icon = My.Resources.icoConexionRemota
      btnExport.Icon = My.Resources.icoExportarExcel
      btnPrint.Icon = My.Resources.icoImprimir
      btnVistaPrevia.Icon = My.Resources.icoVistaPrevia
      btnConfig.Icon = My.Resources.icoConfig
      tpXML.Icon = My.Resources.icoXml

      Com.ShowDebugInfo = True
    Catch ex As Exception
      Com.ErrHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Runs once the form is visible. Refresh and DoEvents let it paint before the grid is
  ''' initialized, and the Finally block enables the local-load and config buttons even if InitGrid
  ''' throws.
  ''' </summary>
  Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    Try
      Me.Refresh()
      Com.CursorWait(Me)
      Com.DoEvents()
      Com.InitGrid(grid, True, True, True, 8.25F, Nothing, Nothing, FontStyle.Bold)
    Catch ex As Exception
      Com.ErrHandler(ex)
    Finally
      btnLocal.Enabled = True
      btnConfig.Enabled = True
      Com.CursorDefault(Me)
    End Try
  End Sub

  Private Sub frmMain_Closing(sender As Object, e As EventArgs) Handles Me.Closing
    Try
      ' Each load creates a new table, so only the current instance is disposed here.
      If Not dtArchivos Is Nothing Then dtArchivos.Dispose()
    Catch ex As Exception
      Com.ErrHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Checks the date range, saves it, clears the top-level XML files in XmlPath, downloads every
  ''' document of the period in pages as UUID-named files, then imports all of them through
  ''' GetXmlData and FillGrid.
  ''' </summary>
  Private Sub btnConexionRemota_Click(sender As Object, e As EventArgs) _
    Handles btnConexionRemota.Click
    Try
      ' The download loop writes its progress into this tab caption, so the caption is reset both
      ' here and in Finally.
      tpFiles.Text = "Carpeta" ' Quitamos el "info" del progress bar
      If dtpFechaInicio.Text = "" Then Throw New Exception("La fecha inicio está vacía")
      If dtpFechaFin.Text = "" Then Throw New Exception("La fecha final está vacía")
      Dim fechaInicio As DateTime = Com.CDate2(dtpFechaInicio.Text)
      ' Moving the end to 23:59:59 includes documents from the whole final day; a final day D
      ' becomes D at 23:59:59.
      Dim fechaFinal As DateTime = Com.CDate2(dtpFechaFin.Text).AddHours(23).AddMinutes(59).AddSeconds(59)
      If fechaFinal < fechaInicio Then Throw New Exception("La fecha final debe ser mayor o " & _
                                                          "igual a la fecha inicio.")

      ' The limit is measured from the start date. With a start parsed at midnight, an end on the
      ' same day number one month later fails, because its 23:59:59 time passes the limit; the day
      ' before is the latest end accepted.
      If fechaFinal > fechaInicio.AddMonths(1) Then _
        Throw New Exception("El período entre la fecha inicio y la fecha final puede ser de 1 mes máximo.")

      ' Guarda en config
      Config.FechaInicio = fechaInicio.ToString("dd/MM/yyyy")
      ' Saved only after validation passes, so a rejected range is never stored.
      Config.FechaFinal = fechaFinal.ToString("dd/MM/yyyy")
      Config.Save()

      Com.CursorWait(Me)

      ' Se reinicia el dataTable
      dtArchivos = New DataTable()
      ' Same column set as in btnLocal_Click. GetXmlData and FillGrid address these columns by
      ' name, so a rename must be made in all three places.
      With dtArchivos.Columns
        .Add("SelCol", GetType(Boolean))
        .Add("Archivo", GetType(String))
        .Add("Fecha", GetType(Date))
        .Add("FechaTimbrado", GetType(Date))
        .Add("UUID", GetType(String))
        .Add("TipoCompr", GetType(String))
        .Add("Serie", GetType(String))
        .Add("Folio", GetType(String))
        .Add("EmisorNombre", GetType(String))
        .Add("EmisorRFC", GetType(String))
        .Add("ReceptorNombre", GetType(String))
        .Add("ReceptorRFC", GetType(String))
        .Add("SubTotal", GetType(Decimal))
        .Add("Descuento", GetType(Decimal))
        .Add("Total", GetType(Decimal))
        .Add("TotImpRet", GetType(Decimal))
        .Add("TotImpTras", GetType(Decimal))
        .Add("Moneda", GetType(String))
        .Add("TipoCambio", GetType(String))
        .Add("FormaPago", GetType(String))
        .Add("XML", GetType(String))
      End With

      Dim dirInfo As DirectoryInfo = New DirectoryInfo(Com.XmlPath)
      Dim files() As System.IO.FileInfo

      ' Reset (delete *.xml) Directory
      files = dirInfo.GetFiles("*.xml", SearchOption.TopDirectoryOnly)
      ' Deleting the earlier top-level files first means the import below reads only this run's
      ' downloads.
      For Each fileItem As System.IO.FileInfo In files
        File.Delete(fileItem.FullName)
      Next

      Dim wsURL As String = ""

      ' For a brand that no case matches, the address stays empty.
      Select Case Config.Marca
        Case "FD"
          wsURL = "https://cr-fd.example/CR33/ConexionRemota.svc"
        Case "FI"
          wsURL = "https://cr-fi.example/CR33/ConexionRemota.svc"
        Case "FL"
          wsURL = "https://cr-fl.example/CR33/ConexionRemota.svc"
        Case "FY"
          wsURL = "https://cr-fy.example/CR33/ConexionRemota.svc"
      End Select

      Dim cred As New wsConexionRemota.Credenciales
      cred.Usuario = Config.Usuario
      cred.Cuenta = Config.Cuenta
      cred.Password = Config.Password

      ' This first call passes 1, the same start the loop's first pass uses. Only its success flag
      ' and period total are used here; its list is not imported, because the loop requests that
      ' first page again.
      Dim conexionRemota As New wsConexionRemota.ConexionRemotaClient("soapHttpEndpointHttps", wsURL)
      Dim result As wsConexionRemota.RespuestaReporteCR = conexionRemota.ObtenerComprobantes(cred, fechaInicio, fechaFinal, 1)

      If Not result.OperacionExitosa Then Throw New Exception(result.ErrorGeneral)
      conexionRemota.Close()

      Dim numeroComprobantes As Integer = result.TotalComprobantesPeriodo
      If numeroComprobantes > 0 Then
        ' The loop steps by 20 from i. With 45 documents the passes start at 1, 21 and 41 and the
        ' caption shows 1 - 20, 21 - 40 and 41 - 45. Clamping final keeps the last range from
        ' going past the total.
        For i As Integer = 1 To numeroComprobantes Step 20
          Dim final As Integer = i + 19
          If final > numeroComprobantes Then final = numeroComprobantes
          tpFiles.Text = "Descargando archivos " & i & " - " & final & "/" & numeroComprobantes & " = " & _
                        FormatNumber(Com.Divide(final, numeroComprobantes, False) * 100, 2) & "%"
          ' Lets the caption repaint while the downloads run on the UI thread.
          Com.DoEvents()
          conexionRemota = New wsConexionRemota.ConexionRemotaClient("soapHttpEndpointHttps", wsURL)
          result = conexionRemota.ObtenerComprobantes(cred, fechaInicio, fechaFinal, i)

          If Not result.OperacionExitosa Then Throw New Exception(result.ErrorGeneral)

          If Not result.ListaComprobantes Is Nothing Then
            If result.ListaComprobantes.Count > 0 Then
              Dim resultXML As wsConexionRemota.RespuestaOperacionCR
              For Each cfdi As wsConexionRemota.RegistroCFDICR In result.ListaComprobantes
                ' Each listed UUID fetches its own XML. Any failed result throws, which skips the
                ' import and FillGrid; files already saved stay in XmlPath until the next download
                ' clears them.
                resultXML = conexionRemota.ObtenerXMLPorUUID(cred, cfdi.UUID)
                If Not resultXML.OperacionExitosa Then Throw New Exception(resultXML.ErrorGeneral)
                Using xmlDoc As New Chilkat.Xml
                  xmlDoc.LoadXml(resultXML.XML)
                  ' Naming files by UUID means a UUID listed twice overwrites its own file instead
                  ' of adding a second row.
                  xmlDoc.SaveXml(Com.XmlPath & cfdi.UUID & ".xml")
                End Using
              Next
            End If
          End If
          conexionRemota.Close()
        Next
        ' Los lee e importa
        files = dirInfo.GetFiles("*.xml", SearchOption.TopDirectoryOnly)
        ' Files are imported only when the period total is above zero; with zero the new table
        ' stays empty and FillGrid shows an empty grid.
        If files.Length > 0 Then
          For Each fileItem As System.IO.FileInfo In files
            Dim cfdi As DataRow = GetXmlData(fileItem.FullName)
            If Not cfdi Is Nothing Then dtArchivos.Rows.Add(cfdi)
          Next
        End If
      End If

      FillGrid()
    Catch ex As Exception
      Com.ErrHandler(ex)
    Finally
      Com.CursorDefault(Me)
      tpFiles.Text = "Carpeta" ' Quitamos el "info" del progress bar
    End Try
  End Sub

  ''' <summary>
  ''' Lets the user pick one XML file or a folder and imports every document GetXmlData accepts. If
  ''' the dialog is cancelled, the grid is still rebound to the new empty table.
  ''' </summary>
  Private Sub btnLocal_Click(sender As Object, e As EventArgs) Handles btnLocal.Click
    Dim isFolder As Boolean = True
    Try
      ' Se reinicia el dataTable
      dtArchivos = New DataTable()
      ' Must stay identical to the column set in btnConexionRemota_Click.
      With dtArchivos.Columns
        .Add("SelCol", GetType(Boolean))
        .Add("Archivo", GetType(String))
        .Add("Fecha", GetType(Date))
        .Add("FechaTimbrado", GetType(Date))
        .Add("UUID", GetType(String))
        .Add("TipoCompr", GetType(String))
        .Add("Serie", GetType(String))
        .Add("Folio", GetType(String))
        .Add("EmisorNombre", GetType(String))
        .Add("EmisorRFC", GetType(String))
        .Add("ReceptorNombre", GetType(String))
        .Add("ReceptorRFC", GetType(String))
        .Add("SubTotal", GetType(Decimal))
        .Add("Descuento", GetType(Decimal))
        .Add("Total", GetType(Decimal))
        .Add("TotImpRet", GetType(Decimal))
        .Add("TotImpTras", GetType(Decimal))
        .Add("Moneda", GetType(String))
        .Add("TipoCambio", GetType(String))
        .Add("FormaPago", GetType(String))
        .Add("XML", GetType(String))
      End With

      Using fileBrowser As frmBrowser = New frmBrowser
        fileBrowser.SearchPattern = "*.xml"
        Dim result As DialogResult = fileBrowser.ShowDialog()
        If result = DialogResult.OK Then
          ' IsFolder decides whether SelectedPath is read as a single file or as a directory.
          isFolder = fileBrowser.IsFolder
          If Not isFolder Then
            ' Archivo sencillo XML
            Dim cfdi As DataRow = GetXmlData(fileBrowser.SelectedPath)
            If Not cfdi Is Nothing Then dtArchivos.Rows.Add(cfdi)
          ElseIf isFolder Then
            ' Carpeta
            Dim dirInfo As DirectoryInfo = New DirectoryInfo(fileBrowser.SelectedPath)
            Dim files() As System.IO.FileInfo
            ' AllDirectories also searches subfolders, unlike the remote import, which reads only
            ' the top level of XmlPath.
            files = dirInfo.GetFiles("*.xml", SearchOption.AllDirectories)
            If files.Length > 0 Then
              For Each fileItem As System.IO.FileInfo In files
                Dim cfdi As DataRow = GetXmlData(fileItem.FullName)
                If Not cfdi Is Nothing Then dtArchivos.Rows.Add(cfdi)
              Next
            End If
          End If
        End If
      End Using

      FillGrid()
    Catch ex As Exception
      Com.ErrHandler(ex)
    Finally
      Com.CursorDefault(Me)
    End Try
  End Sub

  ''' <summary>
  ''' Hides the selector column so the checkboxes are left out of the sheet. Export2XML handles its
  ''' own errors and returns, so the column is always shown again.
  ''' </summary>
  Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
    grid.RootTable.Columns("SelCol").Visible = False
    ' A fixed file name, and FileMode.Create overwrites it, so each export replaces the previous
    ' one.
    Dim xmlFile As String = Com.TmpPath & "ArchivosXML.xml"
    Export2XML(grid, xmlFile)
    grid.RootTable.Columns("SelCol").Visible = True
  End Sub

  Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
    Try
      Com.CursorWait(Me)
      Com.DoEvents()
      ' Only checked rows are used, not the current row; with none checked, the exception shows
      ' the message through ErrHandler.
      Dim rows() As GridEXRow = grid.GetCheckedRows
      Dim printTicket As Ticket
      If rows.Length > 0 Then
        For Each row As GridEXRow In rows
          ' Each checked row's hidden XML text goes to a new Ticket with True. The instance is not
          ' kept, so all the work happens in the constructor.
          printTicket = New Ticket(Com.CStr2(row.Cells("XML").Text, ""), True)
        Next
      Else
        Throw New Exception("Debes seleccionar al menos un archivo.")
      End If
    Catch ex As Exception
      Com.ErrHandler(ex)
    Finally
      Com.CursorDefault(Me)
    End Try
  End Sub

  ''' <summary>
  ''' Reads the XML of the current row. grid_SelectionChanged enables this button only on record
  ''' rows, and this call passes False where printing passes True.
  ''' </summary>
  Private Sub btnVistaPrevia_Click(sender As Object, e As EventArgs) Handles btnVistaPrevia.Click
    Try
      Using frm As frmTicket = New frmTicket
        frm.Ticket = New Ticket(Com.CStr2(grid.GetValue("XML"), ""), False)
        frm.ShowDialog()
      End Using
    Catch ex As Exception
      Com.ErrHandler(ex)
    End Try
  End Sub

  Private Sub btnConfig_Click(sender As Object, e As EventArgs) Handles btnConfig.Click
    Using frm As frmConfig = New frmConfig
      frm.ShowDialog()
    End Using
  End Sub

  Private Sub chkWordwrap_CheckedChanged(sender As Object, e As EventArgs) Handles chkWordwrap.CheckedChanged
    ' Wraps long lines in the XML viewer only; the text itself is not changed.
    fctbXML.WordWrap = chkWordwrap.Checked
  End Sub

#Region "grid"

  ''' <summary>
  ''' Expands or collapses every group row at once when the grid is grouped by a column.
  ''' </summary>
  Private Sub chkExpand_CheckedChanged(sender As Object, e As EventArgs) Handles chkExpand.CheckedChanged
    Try
      If chkExpand.Checked Then
        grid.ExpandGroups()
      Else
        grid.CollapseGroups()
      End If
    Catch ex As Exception
      Com.ErrHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' A record row loads its XML into the viewer tab and enables print even when nothing is checked.
  ''' A group row syncs print with the checked rows, and no current row disables print.
  ''' </summary>
  Private Sub grid_DoubleClick(sender As Object, e As EventArgs) Handles grid.DoubleClick
    If grid.CurrentRow IsNot Nothing Then
      If grid.CurrentRow.RowType = RowType.Record Then
        fctbXML.Text = Com.CStr2(grid.GetValue("XML"), "")
        tpXML.Selected = True
        btnPrint.Enabled = True
      Else
        grid_RowCheckStateChanged(Me, Nothing)
      End If
    Else
      btnPrint.Enabled = False
    End If
  End Sub

  ''' <summary>
  ''' Enter on a record row does the same as a double-click. Any other key, or any key on a
  ''' non-record row, syncs print with the checked rows again, which can undo that enable.
  ''' </summary>
  Private Sub grid_KeyDown(sender As Object, e As KeyEventArgs) Handles grid.KeyDown
    If grid.CurrentRow IsNot Nothing Then
      If grid.CurrentRow.RowType = RowType.Record Then
        If e.KeyCode = Keys.Enter Then
          fctbXML.Text = Com.CStr2(grid.GetValue("XML"), "")
          tpXML.Selected = True
          btnPrint.Enabled = True
        Else
          grid_RowCheckStateChanged(Me, Nothing)
        End If
      Else
        grid_RowCheckStateChanged(Me, Nothing)
      End If
    End If
  End Sub

  Private Sub grid_RowCheckStateChanged(sender As Object, e As RowCheckStateChangeEventArgs) _
    Handles grid.RowCheckStateChanged
    ' FillGrid and the grid's key and double-click handlers call this with e = Nothing, so it must
    ' not use e.
    Dim rows() As GridEXRow = grid.GetCheckedRows
    ' Print stays enabled exactly while at least one row is checked.
    If rows.Length > 0 Then
      ' Habilita btnPrint
      btnPrint.Enabled = True
    Else
      ' Deshabilita btnPrint
      btnPrint.Enabled = False
    End If
  End Sub
#End Region

  ''' <summary>
  ''' Builds one row from a file without adding it to the table. It returns Nothing when Version is
  ''' not 3.3, when Complemento or its TimbreFiscalDigital is missing, or when anything throws; the
  ''' error is then reported through ErrHandler. Callers skip Nothing results. A missing Emisor,
  ''' Receptor or Impuestos only leaves those fields empty.
  ''' </summary>
  Private Function GetXmlData(ByVal fileName As String) As DataRow
    Try
      Using xmlDoc As New Chilkat.Xml
        With xmlDoc
          .LoadXmlFile(fileName)

          ' Revisa version
          If Com.CStr2(.GetAttrValue("Version"), "") <> "3.3" Then Return Nothing

          ' NewRow uses the current dtArchivos columns but doesn't add the row; the callers add
          ' it.
          Dim row As DataRow = dtArchivos.NewRow

          Dim complemento As Chilkat.Xml = .FindChild("cfdi:Complemento")
          Dim timbre As Chilkat.Xml
          Dim emisor As Chilkat.Xml
          Dim receptor As Chilkat.Xml
          Dim formaPagoDesc As String
          Dim formaPago As CFDI33MiniPrinter.DBCatalogos.c_FormaPago
          Dim impuestos As Chilkat.Xml

          If Not complemento Is Nothing Then
            timbre = complemento.FindChild("tfd:TimbreFiscalDigital")
            If Not timbre Is Nothing Then
              row("FechaTimbrado") = Com.CStr2(timbre.GetAttrValue("FechaTimbrado"), "")
              row("UUID") = Com.CStr2(timbre.GetAttrValue("UUID"), "")
            Else
              Return Nothing
            End If
          Else
            Return Nothing
          End If

          ' The full path is stored, so files with the same name in different subfolders stay
          ' separate rows.
          row("Archivo") = fileName

          ' Emisor data
          emisor = .FindChild("cfdi:Emisor")
          If Not emisor Is Nothing Then
            row("EmisorNombre") = Com.CStr2(emisor.GetAttrValue("Nombre"), "")
            row("EmisorRFC") = Com.CStr2(emisor.GetAttrValue("Rfc"), "")
          End If

          ' Receptor Data
          receptor = .FindChild("cfdi:Receptor")
          If Not receptor Is Nothing Then
            row("ReceptorNombre") = Com.CStr2(receptor.GetAttrValue("Nombre"), "")
            row("ReceptorRFC") = Com.CStr2(receptor.GetAttrValue("Rfc"), "")
          End If

          row("Fecha") = Com.CDate2(.GetAttrValue("Fecha"))
          row("TipoCompr") = Com.CStr2(.GetAttrValue("TipoDeComprobante"), "")
          row("Serie") = Com.CStr2(.GetAttrValue("Serie"), "")
          row("Folio") = Com.CStr2(.GetAttrValue("Folio"), "")
          ' Each amount is read with 0 given as the default for a missing or unreadable attribute.
          row("SubTotal") = Com.CDec2(.GetAttrValue("SubTotal"), 0D)
          row("Descuento") = Com.CDec2(.GetAttrValue("Descuento"), 0D)
          row("Total") = Com.CDec2(.GetAttrValue("Total"), 0D)
          row("Moneda") = Com.CStr2(.GetAttrValue("Moneda"), "")
          row("TipoCambio") = Com.CStr2(.GetAttrValue("TipoCambio"), "")
          formaPagoDesc = Com.CStr2(.GetAttrValue("FormaPago"), "")
          ' A payment code found in the catalog becomes the code, then " - ", then its
          ' description; an unknown or empty code stays as it is.
          formaPago = DBCatalogos.GetFormaPago(formaPagoDesc)
          If Not formaPago Is Nothing Then formaPagoDesc = formaPagoDesc & " - " & formaPago.Descripcion
          row("FormaPago") = formaPagoDesc
          impuestos = .FindChild("cfdi:Impuestos")
          If Not impuestos Is Nothing Then
            row("TotImpRet") = Com.CDec2(impuestos.GetAttrValue("TotalImpuestosRetenidos"), 0D)
            row("TotImpTras") = Com.CDec2(impuestos.GetAttrValue("TotalImpuestosTrasladados"), 0D)
          End If

          ' The whole document text goes into the hidden XML column, which the viewer, preview and
          ' print read back.
          row("XML") = .GetXml()

          Return row
        End With
      End Using
    Catch ex As Exception
      Com.ErrHandler(ex)
      Return Nothing
    End Try
  End Function

  ''' <summary>
  ''' Writes every grid row, including collapsed and child rows, with headers and formatting as an
  ''' Excel XML spreadsheet, then opens it in Excel. It returns False after reporting any error.
  ''' </summary>
  Private Function Export2XML(ByVal grid As GridEX, ByVal xmlFile As String) As Boolean
    Try
      Using my_stream As FileStream = New FileStream(xmlFile, FileMode.Create)
        Using exp As GridEXExporter = New GridEXExporter()
          exp.SheetName = "Sheet1"
          exp.GridEX = grid
          ' The Excel processing instruction makes the .xml file open as a spreadsheet.
          exp.IncludeExcelProcessingInstruction = True
          exp.IncludeHeaders = True
          exp.IncludeChildTables = True
          exp.IncludeCollapsedRows = True
          exp.IncludeFormatStyle = True
          exp.ExportMode = ExportMode.AllRows
          exp.Export(my_stream)
        End Using
      End Using
      ' The path is wrapped in quotes so that spaces in it don't split the argument.
      Com.StartProcess("Excel.exe", """" & xmlFile & """", False, ProcessWindowStyle.Maximized)
      Return True
    Catch ex As Exception
      Com.ErrHandler(ex)
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Binds the grid to the current dtArchivos. RetrieveStructure rebuilds the columns from the
  ''' table, so every format below must be reapplied after each load.
  ''' </summary>
  Private Sub FillGrid()
    Try
      With grid
        .SetDataBinding(dtArchivos, "")
        .RetrieveStructure()

        ' File totals
        Dim treeTotals As GridEXGroupHeaderTotal = New GridEXGroupHeaderTotal
        ' Group headers show the row count of column 0 in parentheses, for example "(3)" for a
        ' group of three rows.
        treeTotals.Column = .RootTable.Columns(0)
        treeTotals.TotalPrefix = "("
        treeTotals.TotalSuffix = ")"
        treeTotals.AggregateFunction = AggregateFunction.Count
        .RootTable.GroupHeaderTotals.Add(treeTotals)

        ' File totals
        .RootTable.Columns("Archivo").AggregateFunction = AggregateFunction.Count
        ' Date filters match by Contains against the typed text instead of by exact equality.
        .RootTable.Columns("Fecha").FormatString = "dd/MM/yyyy"
        .RootTable.Columns("Fecha").DefaultFilterRowComparison = FilterConditionOperator.Contains
        ' The T is copied as a literal, so a value shows as day-month-year, then T, then
        ' hours:minutes:seconds.
        .RootTable.Columns("FechaTimbrado").FormatString = "dd-MM-yyyyTHH:mm:ss"
        .RootTable.Columns("FechaTimbrado").DefaultFilterRowComparison = FilterConditionOperator.Contains

        .RootTable.Columns("SubTotal").AggregateFunction = AggregateFunction.Sum
        .RootTable.Columns("SubTotal").FormatString = "N2"
        .RootTable.Columns("SubTotal").HeaderAlignment = TextAlignment.Far
        .RootTable.Columns("SubTotal").TextAlignment = TextAlignment.Far
        .RootTable.Columns("Descuento").AggregateFunction = AggregateFunction.Sum
        .RootTable.Columns("Descuento").FormatString = "N2"
        .RootTable.Columns("Descuento").HeaderAlignment = TextAlignment.Far
        .RootTable.Columns("Descuento").TextAlignment = TextAlignment.Far
        .RootTable.Columns("Total").AggregateFunction = AggregateFunction.Sum
        .RootTable.Columns("Total").FormatString = "N2"
        .RootTable.Columns("Total").HeaderAlignment = TextAlignment.Far
        .RootTable.Columns("Total").TextAlignment = TextAlignment.Far
        .RootTable.Columns("TotImpRet").AggregateFunction = AggregateFunction.Sum
        .RootTable.Columns("TotImpRet").FormatString = "N2"
        .RootTable.Columns("TotImpRet").HeaderAlignment = TextAlignment.Far
        .RootTable.Columns("TotImpRet").TextAlignment = TextAlignment.Far
        .RootTable.Columns("TotImpTras").AggregateFunction = AggregateFunction.Sum
        .RootTable.Columns("TotImpTras").FormatString = "N2"
        .RootTable.Columns("TotImpTras").HeaderAlignment = TextAlignment.Far
        .RootTable.Columns("TotImpTras").TextAlignment = TextAlignment.Far

        ' No se requieren las siguientes columnas
        .RootTable.Columns("XML").Visible = False

        ' Hace las columnas calculadas
        With .RootTable.Columns("SelCol")
          ' Makes SelCol the unbound checkbox column that GetCheckedRows and CheckAllRecords work
          ' with; the Boolean data in the table is not what they read.
          .ActAsSelector = True
          .Key = "SelCol"    ' Es requerido ponerle una llave
          .AllowDrag = False
          .ColumnType = ColumnType.UnboundCheckBox
          .EditType = EditType.NoEdit
        End With

        grid.AutoSizeColumns()
        For Each gc As GridEXColumn In grid.RootTable.Columns
          ' Decimal columns get 25 extra pixels after autosizing.
          If gc.DataTypeCode = TypeCode.Decimal Then gc.Width += 25
        Next

        ' Habilita los botones dependiendo de la cantidad de renglones
        If grid.RootTable IsNot Nothing Then
          ' Moves to the first row so preview and the grid's handlers have a current row after
          ' loading.
          If grid.RowCount > 0 Then
            grid.Row = 0
            ' Habilita btnExport
            btnExport.Enabled = True
          End If
          ' A single row is checked automatically, so it can be printed without clicking its
          ' checkbox.
          If grid.RowCount = 1 Then
            grid.Row = 0
            grid.CheckAllRecords()
            btnPrint.Enabled = True
          End If
          ' Syncs print with the checked rows, which clears any enabled state left from the
          ' previous load.
          grid_RowCheckStateChanged(Me, Nothing)
        Else
          btnPrint.Enabled = False
          btnExport.Enabled = False
        End If
      End With

      ' Shows the files tab after each load, even when the viewer tab was active.
      tpFiles.Selected = True
    Catch ex As Exception
      Com.ErrHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Preview is enabled only on record rows; group rows have no XML value to show.
  ''' </summary>
  Private Sub grid_SelectionChanged(sender As Object, e As EventArgs) Handles grid.SelectionChanged
    Try
      If grid.CurrentRow IsNot Nothing Then
        If grid.CurrentRow.RowType = RowType.Record Then
          btnVistaPrevia.Enabled = True
        Else
          btnVistaPrevia.Enabled = False
        End If
      Else
        btnVistaPrevia.Enabled = False
      End If
    Catch ex As Exception
      Com.ErrHandler(ex)
    End Try
  End Sub

End Class
