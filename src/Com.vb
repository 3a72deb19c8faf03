Imports System.Reflection
Imports System.Text
Imports Bytescout.BarCode
Imports Janus.Windows.GridEX

''' <summary>
''' Every member is Shared, so the class is used as Com.Member and keeps no per-instance state.
''' </summary>
Public Class Com

   ''' <summary>
   ''' Certificate numbers, one per remote service suffix (FD, FI, FL, FY) matching the URL
   ''' constants below, plus a test certificate; they are kept as strings because the 20-digit test
   ''' value does not fit in a Long.
   ''' </summary>
   Public Const NO_CERTIFICADO_FD As String = "1000000203495276"  '<-- FoliosDigitalesPAC
   Public Const NO_CERTIFICADO_FI As String = "1000000305842154"  '<-- FacturaInteligente
   Public Const NO_CERTIFICADO_FL As String = "1000000403498740"  '<-- FEL
   Public Const NO_CERTIFICADO_FY As String = "1000000405131108"  '<-- FactureYaPAC
   Public Const NO_CERTIFICADO_TEST As String = "20001000000300022323"  '<-- Certificado de prueba 2016.

   ''' <summary>
   ''' Production endpoints of the remote connection service, paired by suffix with the certificate
   ''' numbers above.
   ''' </summary>
   Public Const URL_PRODUCTIVO_FD As String = "https://www.foliosdigitalespac.com/CR33/ConexionRemota.svc"  '<-- FoliosDigitalesPAC
   Public Const URL_PRODUCTIVO_FI As String = "https://www.appfacturainteligente.com/CR33/ConexionRemota.svc"  '<-- FacturaInteligente
   Public Const URL_PRODUCTIVO_FL As String = "https://www.fel.mx/CR33/ConexionRemota.svc"  '<-- FEL
   Public Const URL_PRODUCTIVO_FY As String = "https://www.factureyapac.com/CR33/ConexionRemota.svc"  '<-- FactureYaPAC


   Public Const ESTR As String = ""
   ''' <summary>
   ''' Local file names for the version 1.1 stamp transform; the name carries no folder part, so
   ''' callers must combine it with a path themselves.
   ''' </summary>
   Public Const XSLT_TFD11 As String = "TimbreFiscalDigitalv11.xslt"

   ''' <summary>
   ''' List2DataTable stores this date, like Date.MinValue, as DBNull.
   ''' </summary>
   Public Shared Property NULLDATE As Date = New Date(1900, 1, 1, 0, 0, 0)
   ''' <summary>
   ''' Namespace URI, schemaLocation pair and local XSD file name for the version 1.1 stamp; the
   ''' schemaLocation value is the namespace, a space, and the schema address, which is the pair
   ''' format that xsi:schemaLocation expects.
   ''' </summary>
   Public Const NAMESPACE_TIMBREFISCALDIGITAL_11 As String = "http://www.sat.gob.mx/TimbreFiscalDigital"
   Public Const SCHEMALOCATION_TIMBREFISCALDIGITAL_11 As String = "http://www.sat.gob.mx/TimbreFiscalDigital http://www.sat.gob.mx/sitio_internet/cfd/TimbreFiscalDigital/TimbreFiscalDigitalv11.xsd"
   Public Const XSD_TIMBREFISCALDIGITAL_11 As String = "TimbreFiscalDigitalv11.xsd"
   ''' <summary>
   ''' Standard XML Schema instance namespace, the one that the xsi prefix is bound to when
   ''' schemaLocation attributes are written.
   ''' </summary>
   Public Const NAMESPACE_SCHEMA_INSTANCE As String = "http://www.w3.org/2001/XMLSchema-instance"
   ''' <summary>
   ''' schemaLocation pair for the CFDI 3.3 namespace, in the same namespace-space-address format as
   ''' the stamp value above.
   ''' </summary>
   Public Const NAMESPACE_SCHEMA_LOCATION As String = "http://www.sat.gob.mx/cfd/3 http://www.sat.gob.mx/sitio_internet/cfd/3/cfdv33.xsd"
   ''' <summary>
   ''' Public verification page address, kept as a constant so it can be embedded in generated
   ''' documents or QR content.
   ''' </summary>
   Public Const CBB_URL As String = "https://verificacfdi.facturaelectronica.sat.gob.mx/default.aspx"

   'Constantes relacionadas con las rutas de lectura y/o escritura de archivos en disco.
   Public Shared Property Lang As LangSel = LangSel.SPA
   ''' <summary>
   ''' Every folder path ends with a backslash, so a file name can be appended directly. These
   ''' Shared fields are computed once when the class is first touched, so reassigning AppPath later
   ''' does not move TmpPath, XmlPath, XmlCatalogsPath or XsltPath.
   ''' </summary>
   Public Shared AppPath As String = My.Application.Info.DirectoryPath & "\"
   Public Shared TmpPath As String = AppPath & "tmp\"
   Public Shared XmlPath As String = AppPath & "xml\"
   Public Shared XmlCatalogsPath As String = AppPath & "xmlCatalogs\"
   Public Shared XsltPath As String = AppPath & "xslt\"

   ''' <summary>
   ''' Version of the running application assembly, read once at type initialization.
   ''' </summary>
   Public Shared ReadOnly AppVersion As String = My.Application.Info.Version.ToString

   ''' <summary>
   ''' Read by ErrHandler. When True, every error dialog also shows the class, method and line of
   ''' the frame that caught the exception.
   ''' </summary>
   Public Shared ShowDebugInfo As Boolean = True

#Region "Constantes"

   'Bytescout
   Public Const BYTESCOUT_BARCODE_REGISTRATION_KEY As String = "YOUR_BYTESCOUT_REGISTRATION_KEY"
   ''' <summary>
   ''' Registration name and key assigned to each Barcode object that BarcodeImage creates.
   ''' </summary>
   Public Const BYTESCOUT_BARCODE_REGISTRATION_NAME As String = "YOUR_BYTESCOUT_REGISTRATION_NAME"

   'ChilkatDotNet4
   Public Const CHILKAT_CRYPT_UNLOCK_CODE As String = "YOUR_CHILKAT_CRYPT_UNLOCK_CODE"
   Public Const CHILKAT_RSA_UNLOCK_CODE As String = "YOUR_CHILKAT_RSA_UNLOCK_CODE"
   ''' <summary>
   ''' The bundle code is used only by UnlockChilkat; Str2Bytes and Bytes2Str unlock their own
   ''' Crypt2 objects with the crypt code instead.
   ''' </summary>
   Public Const CHILKAT_BUNDLE_UNLOCK_CODE As String = "YOUR_CHILKAT_BUNDLE_UNLOCK_CODE"

   ''' <summary>
   ''' Values for the shared Lang property, which defaults to SPA; InitGrid does not consult it.
   ''' </summary>
   Public Enum LangSel
      SPA = 0
      ENG = 1
   End Enum

#End Region

#Region "Métodos"

#Region "Componentes visuales (Form, Label, etc...)"

   ''' <summary>
   ''' Console.Beep is synchronous, so the calling thread blocks for duration milliseconds. The freq
   ''' argument must lie within the range Console.Beep accepts (37 to 32767 Hz), or it throws.
   ''' </summary>
   Public Shared Sub BeepCust(freq As Integer, duration As Integer)
      Console.Beep(freq, duration)
   End Sub

   ''' <summary>
   ''' Short high chirp: 2000 Hz for 50 ms.
   ''' </summary>
   Public Shared Sub BeepHi()
      Console.Beep(2000, 50)
   End Sub

   ''' <summary>
   ''' Long low tone of 300 Hz for 500 ms; ErrHandler plays it before every error dialog.
   ''' </summary>
   Public Shared Sub BeepLo()
      Console.Beep(300, 500)
   End Sub

   ''' <summary>
   ''' Resets the cursor on every control of the form, nested ones included through
   ''' RecCursorDefault, then pumps messages so the change paints even if the caller goes on with
   ''' blocking work. The form's own Cursor property is not changed.
   ''' </summary>
   Public Shared Sub CursorDefault(frm As Form)
      For Each ctrl As Control In frm.Controls
         RecCursorDefault(ctrl)
      Next
      DoEvents()
   End Sub

   ''' <summary>
   ''' Counterpart of CursorDefault that shows the wait cursor. Nothing restores it automatically,
   ''' so the caller must call CursorDefault when the long task ends, including on the error path.
   ''' </summary>
   Public Shared Sub CursorWait(frm As Form)
      For Each ctrl As Control In frm.Controls
         RecCursorWait(ctrl)
      Next
      DoEvents()
   End Sub

   ''' <summary>
   ''' Processes pending window messages on the calling thread. Paints and queued input, including a
   ''' second click on the same button, can therefore run before this returns.
   ''' </summary>
   Public Shared Sub DoEvents()
      Application.DoEvents()
   End Sub

   ''' <summary>
   ''' Shows an exception as a critical message box after a low beep. Callers invoke it from their
   ''' Catch blocks and then return their own fallback value; it does not rethrow.
   ''' </summary>
   Public Shared Sub ErrHandler(ex As Exception)
      ' Déclaration de variables pour traitement des erreurs
      Dim st As System.Diagnostics.StackTrace = New System.Diagnostics.StackTrace(ex, True)
      ' An exception's trace runs from the throwing method out to the one whose Catch received it.
      ' The last frame therefore names the catching method, not the one that threw.
      Dim intStackLevel As Integer = st.FrameCount - 1
      Dim strClass As String = st.GetFrame(intStackLevel).GetMethod.ReflectedType.Name
      Dim strMethod As String = st.GetFrame(intStackLevel).GetMethod.Name
      ' GetFileLineNumber gives 0 when no debug symbols are available, so the dialog then shows
      ' Line = 0.
      Dim intLine As Integer = st.GetFrame(intStackLevel).GetFileLineNumber()
      Dim info As New StringBuilder
      Dim exMsg As String = ex.Message.Trim()
      Dim style As MsgBoxStyle = MsgBoxStyle.OkOnly

      ' Adds a full stop unless the trimmed message already ends with one, so the dialog text
      ' always reads as a sentence.
      If Right2(exMsg, 1) <> "." Then exMsg &= "."

      info.Append("ERROR:").AppendLine()
      info.Append(exMsg)

      ' This unconditional assignment replaces the OkOnly value set at declaration, so the dialog
      ' always shows the critical icon with one OK button.
      style = MsgBoxStyle.Critical

      ' The debug block is appended only when the shared ShowDebugInfo flag is True, after a blank
      ' line that separates it from the message.
      If (ShowDebugInfo) Then
         info.AppendLine().AppendLine()
         info.Append("DEBUG INFO:").AppendLine()
         info.Append("Class = ").Append(strClass).AppendLine()
         info.Append("Method = " & strMethod).AppendLine()
         info.Append("Line = ").Append(CInt2(intLine))
      End If

      ' BeepLo blocks for its 500 ms tone, so the message box appears only after the sound ends.
      BeepLo()
      MsgBox(info.ToString(), style, "ERROR HANDLER")
   End Sub

   ''' <summary>
   ''' Depth-first walk: this control's cursor is set first, then each child subtree. DoEvents after
   ''' each child lets the new cursor paint while a large control tree is still being walked.
   ''' </summary>
   Private Shared Sub RecCursorDefault(ByRef ctrl As Control)
      ctrl.Cursor = Cursors.Default
      For Each ctrlAux As Control In ctrl.Controls
         RecCursorDefault(ctrlAux)
         DoEvents()
      Next
   End Sub

   ''' <summary>
   ''' Same walk as RecCursorDefault, but it sets the wait cursor on each nested control.
   ''' </summary>
   Private Shared Sub RecCursorWait(ByRef ctrl As Control)
      ctrl.Cursor = Cursors.WaitCursor
      For Each ctrlAux As Control In ctrl.Controls
         RecCursorWait(ctrlAux)
         DoEvents()
      Next
   End Sub

   ''' <summary>
   ''' Waits without freezing the window. It spins on a Stopwatch and calls DoEvents on each pass,
   ''' so the UI keeps repainting, but the thread keeps a CPU core busy and event handlers may run
   ''' during the wait. A zero or negative ms returns at once.
   ''' </summary>
   Public Shared Sub Sleep(ms As Integer)
      Dim sw As System.Diagnostics.Stopwatch = New System.Diagnostics.Stopwatch()
      sw.Start()
      ' The elapsed time is checked before each pump, so the wait ends on the first pass after ms
      ' is reached, never before it.
      While (sw.ElapsedMilliseconds < ms)
         DoEvents()
      End While
      sw.[Stop]()
   End Sub

   ''' <summary>
   ''' Applies one fixed look and behaviour to a GridEX: Spanish built-in texts, read-only single
   ''' selection, alternating row colors, Tahoma body and header fonts at fontSize, fill docking and
   ''' a fixed total row. The three Boolean flags switch the group-by box, the filter row and the
   ''' total row; header colors and header font style are the only other per-call choices.
   ''' </summary>
   Public Shared Sub InitGrid(ByVal grid As GridEX, Optional ByVal showGroupByBox As Boolean = True, _
                             Optional ByVal showFilterRow As Boolean = True, Optional ByVal showTotalRow As Boolean = True, _
                             Optional ByVal fontSize As Single = 8.25F, Optional ByVal headerBackColor As Color = Nothing, _
                             Optional ByVal headerForeColor As Color = Nothing, Optional ByVal headerFontStyle As FontStyle = FontStyle.Bold)
      Try
         With grid
            ' Color is a structure, so an omitted Color argument arrives as Color.Empty and
            ' compares equal to Nothing. Passing Color.Empty explicitly therefore also gives the
            ' Gainsboro background and black text.
            If (headerBackColor = Nothing) Then headerBackColor = Color.Gainsboro
            If (headerForeColor = Nothing) Then headerForeColor = Color.Black

            ' Idioma español (Spanish CASTILIAN) (es-ES).
            Dim bs As New StringBuilder
            ' The localization XML is the same whatever the shared Lang setting is. Every grid set
            ' up here shows these Spanish captions for the navigator, the date groups, the filter
            ' conditions and the empty-grid text.
            With bs
               .Append("<LocalizableData ID=""LocalizableStrings"" Collection=""true"">").AppendLine()
               .Append("  <GroupByBoxInfo>Arrastre un encabezado de columna aquí para agrupar por esa columna</GroupByBoxInfo>").AppendLine()
               .Append("  <CalendarNoneButton>Ninguno</CalendarNoneButton>").AppendLine()
               .Append("  <CalendarTodayButton>Hoy</CalendarTodayButton>").AppendLine()
               .Append("  <RecordNavigator>Registro:|de</RecordNavigator>").AppendLine()
               .Append("  <RecordNavigatorError>No se puede ir al registro especificado</RecordNavigatorError>").AppendLine()
               .Append("  <OutlookDateEmpty>Ninguno</OutlookDateEmpty>").AppendLine()
               .Append("  <OutlookDateOlder>Más viejo</OutlookDateOlder>").AppendLine()
               .Append("  <OutlookDateLastMonth>Mes pasado</OutlookDateLastMonth>").AppendLine()
               .Append("  <OutlookDateEarlierThisMonth>A principios de este Mes</OutlookDateEarlierThisMonth>").AppendLine()
               .Append("  <OutlookDateThreeWeeksAgo>Hace Tres Semanas</OutlookDateThreeWeeksAgo>").AppendLine()
               .Append("  <OutlookDateTwoWeeksAgo>Hace Dos Semanas</OutlookDateTwoWeeksAgo>").AppendLine()
               .Append("  <OutlookDateLastWeek>Semana Pasada</OutlookDateLastWeek>").AppendLine()
               .Append("  <OutlookDateYesterday>Ayer</OutlookDateYesterday>").AppendLine()
               .Append("  <OutlookDateToday>Hoy</OutlookDateToday>").AppendLine()
               .Append("  <OutlookDateTomorrow>Mañana</OutlookDateTomorrow>").AppendLine()
               .Append("  <OutlookDateNextWeek>Próxima Semana</OutlookDateNextWeek>").AppendLine()
               .Append("  <OutlookDateTwoWeeksAway>En Dos Semanas</OutlookDateTwoWeeksAway>").AppendLine()
               .Append("  <OutlookDateThreeWeeksAway>En Tres Semanas</OutlookDateThreeWeeksAway>").AppendLine()
               .Append("  <OutlookDateLaterThisMonth>A Finales de Mes</OutlookDateLaterThisMonth>").AppendLine()
               .Append("  <OutlookDateNextMonth>Próximo Mes</OutlookDateNextMonth>").AppendLine()
               .Append("  <OutlookDateBeyondNextMonth>Más allá del Siguiente Mes</OutlookDateBeyondNextMonth>").AppendLine()
               .Append("  <DropDownOkButton>OK</DropDownOkButton>").AppendLine()
               .Append("  <DropDownCancelButton>Cancelar</DropDownCancelButton>").AppendLine()
               .Append("  <EmptyGridInfo>No hay datos</EmptyGridInfo>").AppendLine()
               .Append("  <FilterRowConditionEqual>Igual</FilterRowConditionEqual>").AppendLine()
               .Append("  <FilterRowConditionNotEqual>Diferente</FilterRowConditionNotEqual>").AppendLine()
               .Append("  <FilterRowConditionGreaterThan>Mayor</FilterRowConditionGreaterThan>").AppendLine()
               .Append("  <FilterRowConditionGreaterThanOrEqual>Mayor o Igual</FilterRowConditionGreaterThanOrEqual>").AppendLine()
               .Append("  <FilterRowConditionLessThan>Menor</FilterRowConditionLessThan>").AppendLine()
               .Append("  <FilterRowConditionLessThanOrEqual>Menor o Igual</FilterRowConditionLessThanOrEqual>").AppendLine()
               .Append("  <FilterRowConditionContains>Contiene</FilterRowConditionContains>").AppendLine()
               .Append("  <FilterRowConditionNotContains>No Contiene</FilterRowConditionNotContains>").AppendLine()
               .Append("  <FilterRowConditionEndsWith>Termina Con</FilterRowConditionEndsWith>").AppendLine()
               .Append("  <FilterRowConditionBeginsWith>Empieza Con</FilterRowConditionBeginsWith>").AppendLine()
               .Append("  <FilterRowConditionIsEmpty>Vacio</FilterRowConditionIsEmpty>").AppendLine()
               .Append("  <FilterRowConditionNotIsEmpty>No Vacio</FilterRowConditionNotIsEmpty>").AppendLine()
               .Append("  <FilterRowConditionClear>Limpiar</FilterRowConditionClear>").AppendLine()
               .Append("</LocalizableData>").AppendLine()
            End With
            ' grid.BuiltInTextsData receives the whole LocalizableData block as one string; only
            ' the captions listed in it are replaced.
            grid.BuiltInTextsData = bs.ToString()

            .AcceptsEscape = True
            .AccessibleDescription = ""
            .AccessibleName = ""
            .AccessibleRole = AccessibleRole.Default
            ' Adding, deleting, editing and removing columns are all disabled. A caller that needs
            ' an editable grid must change these after InitGrid returns, because a later InitGrid
            ' call would switch them off again.
            .AllowAddNew = InheritableBoolean.False
            .AllowCardSizing = True
            .AllowChildTableGroups = False
            .AllowColumnDrag = True
            .AllowDelete = InheritableBoolean.False
            .AllowDrop = False
            .AllowEdit = InheritableBoolean.False
            .AllowRemoveColumns = InheritableBoolean.False
            .AlternatingColors = True
            ' Alternating rows get a pale blue-grey background (237, 242, 246); their other fields
            ' are left at neutral or empty values so they take the grid-wide defaults.
            With .AlternatingRowFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = Color.FromArgb(237, 242, 246)
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.Empty
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Center
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Near
            End With
            ' This Anchor has no visible effect, because the Dock = Fill set further down takes
            ' precedence over anchoring in Windows Forms.
            .Anchor = AnchorStyles.Left Or AnchorStyles.Top
            ' With AutoEdit off and editing disallowed above, clicking a cell only selects it.
            .AutoEdit = False
            .AutomaticSort = True
            .BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
            .BackgroundImage = Nothing
            .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Stretch
            .BlendColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
            .BorderStyle = Global.Janus.Windows.GridEX.BorderStyle.FixedSingle
            .BoundMode = Global.Janus.Windows.GridEX.BoundMode.Bound
            With .CardCaptionFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ControlText)
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Center
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Near
            End With
            .CardCaptionPrefix = ""
            With .CardColumnHeaderFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.Empty
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Center
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Near
            End With
            .CardHeaders = True
            .CardInnerSpacing = 0
            .CardViewGridlines = Global.Janus.Windows.GridEX.CardViewGridlines.FieldsOnly
            .CardWidth = 250
            .CausesValidation = True
            .CellSelectionMode = Global.Janus.Windows.GridEX.CellSelectionMode.Normal
            .CellToolTip = Global.Janus.Windows.GridEX.CellToolTip.InvalidValue
            .CellToolTipText = ""
            .CenterSingleCard = True
            .ColorScheme = Nothing
            .ColumnAutoResize = False
            .ColumnAutoSizeMode = Global.Janus.Windows.GridEX.ColumnAutoSizeMode.None
            .ColumnHeaders = Global.Janus.Windows.GridEX.InheritableBoolean.True
            .ColumnSetHeaders = Global.Janus.Windows.GridEX.InheritableBoolean.True
            .ColumnSetNavigation = Global.Janus.Windows.GridEX.ColumnSetNavigation.VisibleColumns
            .ContextMenuStrip = Nothing
            .ContinuousScroll = True
            With .ControlStyle
               .ButtonAppearance = Global.Janus.Windows.GridEX.ButtonAppearance.Regular
               .ControlColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
               .ControlTextColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ControlText)
               .HoverBaseColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
               .HoverBlend = 0.667!
               .HoverBlendColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
               .HoverSelectedBlend = 0.5!
               .ScrollBarColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ScrollBar)
               .WindowColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
               .WindowTextColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.WindowText)
            End With
            .Cursor = System.Windows.Forms.Cursors.Default
            .DataMember = ""
            ' DataMember and DataSource are cleared here. Calling InitGrid on a grid that is
            ' already bound drops its data, so the grid must be bound after this call.
            .DataSource = Nothing
            .DefaultAlphaLevel = -1
            .DefaultAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.GlassPaneOver
            .DefaultBackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
            .DefaultBlend = 0.0!
            ' Filter-row cells match with Contains by default, so typing part of a value is enough
            ' to filter.
            .DefaultFilterRowComparison = Global.Janus.Windows.GridEX.FilterConditionOperator.Contains
            .DefaultForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
            .DelayEditionOnClick = False
            ' Fill docking makes the grid take the whole client area of its parent container.
            .Dock = DockStyle.Fill
            .DynamicFiltering = False
            .EditMode = Global.Janus.Windows.GridEX.EditMode.InPlace
            With .EditorsControlStyle
               .ButtonAppearance = Global.Janus.Windows.GridEX.ButtonAppearance.Regular
               .ControlColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
               .ControlTextColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ControlText)
               .HoverBaseColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
               .HoverBlend = 0.667!
               .HoverBlendColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
               .HoverSelectedBlend = 0.5!
               .ScrollBarColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ScrollBar)
               .WindowColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
               .WindowTextColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.WindowText)
            End With
            .EmptyGridInfoAlignment = System.Drawing.ContentAlignment.MiddleCenter
            .EmptyRows = True
            .Enabled = True
            .EnterKeyBehavior = Global.Janus.Windows.GridEX.EnterKeyBehavior.MoveToNextCell
            .ErrorImageIndex = 0
            .ErrorImageKey = ""
            .EventErrorHandling = True
            .ExpandableCards = True
            .ExpandableGroups = Global.Janus.Windows.GridEX.InheritableBoolean.True
            ' showFilterRow only switches FilterMode between Manual and None; the filter-row style
            ' below is set either way.
            If showFilterRow Then
               .FilterMode = Global.Janus.Windows.GridEX.FilterMode.Manual
            Else
               .FilterMode = Global.Janus.Windows.GridEX.FilterMode.None
            End If
            .FilterRowButtonStyle = Global.Janus.Windows.GridEX.FilterRowButtonStyle.SortOptionsAndConditions
            With .FilterRowFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ControlText)
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
            End With
            ' A zero delay together with WhenValueChanges re-filters on every change in a filter
            ' cell, not only when the cell is left.
            .FilterRowUpdateDelay = 0
            .FilterRowUpdateMode = Global.Janus.Windows.GridEX.FilterRowUpdateMode.WhenValueChanges
            .FlatBorderColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.WindowFrame)
            .FlatBorderInHeaders = True
            .FocusCellDisplayMode = Global.Janus.Windows.GridEX.FocusCellDisplayMode.FocusBorder
            With .FocusCellFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ControlText)
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
            End With
            .FocusStyle = Global.Janus.Windows.GridEX.FocusStyle.Solid
            ' fontSize feeds both this Regular body font and the header font below, so body and
            ' header text keep the same point size.
            .Font = New System.Drawing.Font("Tahoma", fontSize, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0)
            .FrozenColumns = 0
            .GridLineColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ControlDark)
            .GridLines = Global.Janus.Windows.GridEX.GridLines.Both
            .GridLineStyle = Global.Janus.Windows.GridEX.GridLineStyle.Solid
            With .GroupByBoxFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = System.Drawing.Color.White
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.White
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.Empty
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
            End With
            With .GroupByBoxInfoFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Normal
               .BackColor = System.Drawing.Color.SteelBlue
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.White
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Center
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Near
            End With
            ' The group-by box follows showGroupByBox directly; group rows start collapsed.
            .GroupByBoxVisible = showGroupByBox
            .GroupExpandBoxStyle = Global.Janus.Windows.GridEX.ExpandBoxStyle.Windows
            .GroupIndent = 16
            .GroupMode = Global.Janus.Windows.GridEX.GroupMode.Collapsed
            With .GroupRowFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Gel
               .BackColor = System.Drawing.Color.WhiteSmoke
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[True]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[False]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.SteelBlue
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Center
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Near
            End With
            .GroupRowVisualStyle = Global.Janus.Windows.GridEX.GroupRowVisualStyle.Standard
            With .GroupTotalRowFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = System.Drawing.Color.LemonChiffon
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[False]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[False]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.Red
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
            End With
            ' Group totals use Decide, so group total rows are not forced on or off by this setup.
            .GroupTotals = Global.Janus.Windows.GridEX.GroupTotals.Decide
            .HasEditorsControlStyle = False
            ' Header cells are the only place the headerBackColor, headerForeColor and
            ' headerFontStyle arguments are used.
            With .HeaderFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.FlatBorderless
               .BackColor = headerBackColor
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.FromArgb(240, 240, 240)
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               ' The header font is built from headerFontStyle (Bold by default), while the body
               ' font above is always Regular.
               .Font = New System.Drawing.Font("Tahoma", fontSize, headerFontStyle)
               .FontBold = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontName = "Tahoma"
               .FontSize = fontSize
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = headerForeColor
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
            End With
            .HideColumnsWhenGrouped = Global.Janus.Windows.GridEX.InheritableBoolean.False
            .HideSelection = Global.Janus.Windows.GridEX.HideSelection.Highlight
            .Hierarchical = False
            .HierarchicalExpandBoxStyle = Global.Janus.Windows.GridEX.ExpandBoxStyle.Plus
            .ImageList = Nothing
            .ImeMode = System.Windows.Forms.ImeMode.NoControl
            .IncrementalSearchMode = Global.Janus.Windows.GridEX.IncrementalSearchMode.DropDownList
            .Indent = 18
            .InvalidValueAction = Global.Janus.Windows.GridEX.InvalidValueAction.UseTypeDefaultValue
            .KeepRowSettings = False
            With .LinkFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = System.Drawing.Color.Empty
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[False]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[False]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.Blue
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
            End With
            .MaximumSize = New System.Drawing.Size(0, 0)
            .MinimumSize = New System.Drawing.Size(0, 0)
            .NewRowEnterKeyBehavior = Global.Janus.Windows.GridEX.NewRowEnterKeyBehavior.EditItem
            With .NewRowFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = System.Drawing.Color.Empty
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[False]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[False]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.Empty
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
            End With
            .NewRowPosition = Global.Janus.Windows.GridEX.NewRowPosition.BottomRow
            .OfficeColorScheme = Global.Janus.Windows.GridEX.OfficeColorScheme.DarkGray
            .OfficeCustomColor = System.Drawing.Color.Gray
            .OfficeScrollBarStyle = Global.Janus.Windows.GridEX.OfficeScrollBarStyle.IncludeColumnHeaders
            .OwnerDrawnAreas = Global.Janus.Windows.GridEX.GridEXOwnerDrawnArea.None
            With .PreviewRowFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = System.Drawing.Color.Empty
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[False]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[False]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.Blue
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
            End With
            ' The record navigator is hidden, even though its captions are localized in the XML
            ' above.
            .RecordNavigator = False
            .RepeatHeaders = Global.Janus.Windows.GridEX.InheritableBoolean.True
            .RightToLeft = System.Windows.Forms.RightToLeft.No
            .RowCheckStateBehavior = Global.Janus.Windows.GridEX.RowCheckStateBehavior.CurrentRowOnly
            With .RowFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[False]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[False]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.WindowText)
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Center
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Near
            End With
            ' Row headers show each row's position instead of being left blank.
            .RowHeaderContent = Global.Janus.Windows.GridEX.RowHeaderContent.RowPosition
            With .RowHeaderFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = System.Drawing.Color.Gainsboro
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[False]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[False]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.WindowText)
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
            End With
            .RowHeaders = Global.Janus.Windows.GridEX.InheritableBoolean.True
            With .RowWithErrorsFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = System.Drawing.Color.Empty
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[False]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[False]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.Red
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
            End With
            .SaveSettings = False
            .ScrollBars = Global.Janus.Windows.GridEX.ScrollBars.Automatic
            .ScrollBarWidth = 17
            .SearchColumn = Nothing
            With .SelectedFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = System.Drawing.Color.SteelBlue
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.SteelBlue
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[False]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[False]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.HighlightText)
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
            End With
            With .SelectedInactiveFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[False]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[False]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.HighlightText)
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
            End With
            ' Only one row can be selected at a time, and Tab moves focus out of the grid to the
            ' next control instead of to the next cell.
            .SelectionMode = Global.Janus.Windows.GridEX.SelectionMode.SingleSelection
            .SelectOnExpand = True
            ' SettingsKey is taken from the control's Name at the time of the call.
            .SettingsKey = grid.Name
            .ShowEmptyFields = True
            .ShowErrors = True
            .TabKeyBehavior = Global.Janus.Windows.GridEX.TabKeyBehavior.NextControl
            With .TableHeaderFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = System.Drawing.Color.Empty
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.None
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[True]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[False]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.Blue
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
            End With
            .TableHeaders = Global.Janus.Windows.GridEX.InheritableBoolean.False
            .TableSpacing = 4
            .TableViewHorizontalScrollIncrement = 8
            .TabStop = True
            .Tag = ""
            .ThemedAreas = CType(915, Global.Janus.Windows.GridEX.ThemedArea)
            ' showTotalRow sets True or False explicitly, so the grid never falls back to an
            ' inherited total-row setting.
            If showTotalRow Then
               .TotalRow = Global.Janus.Windows.GridEX.InheritableBoolean.True
            Else
               .TotalRow = Global.Janus.Windows.GridEX.InheritableBoolean.False
            End If
            With .TotalRowFormatStyle
               .Alpha = -1
               .Appearance = Global.Janus.Windows.GridEX.Appearance.Flat
               .BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
               .BackColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .BackColorGradient = System.Drawing.Color.Empty
               .BackgroundGradientMode = Global.Janus.Windows.GridEX.BackgroundGradientMode.ForwardDiagonal
               .BackgroundImage = Nothing
               .BackgroundImageDrawMode = Global.Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
               .Blend = -1.0!
               .BlendGradient = -1.0!
               .Font = Nothing
               .FontBold = Global.Janus.Windows.GridEX.TriState.[True]
               .FontItalic = Global.Janus.Windows.GridEX.TriState.[False]
               .FontName = ""
               .FontSize = 0.0!
               .FontStrikeout = Global.Janus.Windows.GridEX.TriState.[Default]
               .FontUnderline = Global.Janus.Windows.GridEX.TriState.[Default]
               .ForeColor = System.Drawing.Color.Red
               .ForeColorAlphaMode = Global.Janus.Windows.GridEX.AlphaMode.Default
               .ImageHorizontalAlignment = Global.Janus.Windows.GridEX.ImageHorizontalAlignment.Empty
               .ImageVerticalAlignment = Global.Janus.Windows.GridEX.ImageVerticalAlignment.Empty
               .Key = ""
               .LineAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
               .TextAlignment = Global.Janus.Windows.GridEX.TextAlignment.Empty
            End With
            ' The total row, drawn in bold red text, is pinned at the bottom of the grid.
            .TotalRowPosition = Global.Janus.Windows.GridEX.TotalRowPosition.BottomFixed
            .TreeCollapseGlyph = Nothing
            .TreeExpandGlyph = Nothing
            .TreeLineColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ControlDark)
            .TreeLines = True
            .UpdateMode = Global.Janus.Windows.GridEX.UpdateMode.Cell
            .UpdateOnLeave = True
            .UseCompatibleTextRendering = False
            .UseGroupRowSelector = False
            .UseWaitCursor = False
            ' Table view is used with standard visual styles, except for the group-by box and the
            ' scroll bars, which use the Office styles set just below.
            .View = Global.Janus.Windows.GridEX.View.TableView
            .VisualStyle = Global.Janus.Windows.GridEX.VisualStyle.Standard
            With .VisualStyleAreas
               .CardsStyle = Global.Janus.Windows.GridEX.VisualStyle.Standard
               .CheckBoxStyle = Global.Janus.Windows.GridEX.VisualStyle.Standard
               .ControlBorderStyle = Global.Janus.Windows.GridEX.VisualStyle.Standard
               .EditControlsStyle = Global.Janus.Windows.GridEX.VisualStyle.Standard
               .GroupByBoxStyle = Global.Janus.Windows.GridEX.VisualStyle.Office2010
               .GroupRowsStyle = Global.Janus.Windows.GridEX.VisualStyle.Standard
               .HeadersStyle = Global.Janus.Windows.GridEX.VisualStyle.Standard
               .ScrollBarsStyle = Global.Janus.Windows.GridEX.VisualStyle.Office2007
               .TreeGliphsStyle = Global.Janus.Windows.GridEX.VisualStyle.Standard
            End With
            .VisualStyleManager = Nothing
            With .WatermarkImage
               .Alpha = 76
               .Image = Nothing
               .ImageAlign = System.Drawing.ContentAlignment.BottomRight
               .MaskColor = System.Drawing.Color.Empty
               .Size = New System.Drawing.Size(0, 0)
               .WashColor = System.Drawing.Color.Empty
               .WashMode = Global.Janus.Windows.GridEX.WashMode.Dark
            End With
         End With

      Catch ex As Exception
         ' Rethrows with the original stack trace. Unlike StartProcess or the Number2Words
         ' functions, InitGrid leaves reporting to the caller and does not call ErrHandler.
         Throw
      End Try
   End Sub

   ''' <summary>
   ''' Starts processName with the given arguments and window style. It returns True once the
   ''' process has started (and, when waitForExit is set, after the process has also exited). Any
   ''' failure, such as a missing file, is shown through ErrHandler and gives False.
   ''' </summary>
   Public Shared Function StartProcess(processName As String, Optional arguments As String = "", _
                                 Optional waitForExit As Boolean = False, _
                                 Optional windowStyle As ProcessWindowStyle = ProcessWindowStyle.Normal) As Boolean
      Try
         ' Disposing the Process object only frees this side's handle; a started program keeps
         ' running when waitForExit is False.
         Using prc As New Process()
            With prc
                .StartInfo.FileName = processName
                .StartInfo.Arguments = arguments
                .StartInfo.WindowStyle = windowStyle
                .Start()

                ' WaitForExit blocks the calling thread without pumping messages, so the window
                ' stops repainting until the child process exits.
                If waitForExit Then .WaitForExit()

                Return True
            End With
         End Using
      Catch ex As Exception
         ErrHandler(ex)
         Return False
      End Try
   End Function

   ''' <summary>
   ''' Finds the default printer by assigning each installed printer name to one reused
   ''' PrinterSettings object and asking IsDefaultPrinter; the first match is returned. With no
   ''' printers, or none marked as default, the result is String.Empty, which is also returned after
   ''' an error is shown.
   ''' </summary>
   Public Shared Function GetDefaultPrinterName() As String
     Dim settings As New Printing.PrinterSettings()
     Try
         ' InstalledPrinters lists printer names only; the PrinterName assignment is what makes
         ' IsDefaultPrinter refer to that printer.
         For Each printername As String In Printing.PrinterSettings.InstalledPrinters
             settings.PrinterName = printername
             If settings.IsDefaultPrinter Then Return settings.PrinterName
         Next

         Return String.Empty
     Catch ex As Exception
         ErrHandler(ex)
       Return String.Empty
     End Try
 End Function

#End Region

#Region "Type conversion"

   ''' <summary>
   ''' Only Nothing is mapped to False here. Any other value goes through CBool, so "True", "False"
   ''' and numbers convert, and a value that CBool rejects still throws.
   ''' </summary>
   Public Shared Function CBool2(obj As Object) As Boolean
      If (obj Is Nothing) Then Return False
      Return CBool(obj)
   End Function

   ''' <summary>
   ''' Nothing gives Date.MinValue. CDate2YYYYMMDD and List2DataTable treat that value as no date.
   ''' </summary>
   Public Shared Function CDate2(obj As Object) As Date
      ' Date.MinValue is the no-date value that CDate2YYYYMMDD and List2DataTable both check for.
      ' Any other input goes through CDate and its culture-aware parsing.
      If (obj Is Nothing) Then Return Date.MinValue
      Return CDate(obj)
   End Function

   Public Shared Function CDate2YYYYMMDD(obj As Date) As String
      ' Date.MinValue means no date and gives an empty string. Other values give eight digits, year
      ' first.
      If (obj = Date.MinValue) Then Return String.Empty
      Return obj.ToString("yyyyMMdd")
   End Function

   ''' <summary>
   ''' Nothing or an exactly empty string gives returnValue (0 by default). Any other value goes to
   ''' CDec, which parses text using the current culture's separators and throws on failure.
   ''' </summary>
   Public Shared Function CDec2(obj As Object, Optional returnValue As Decimal = 0) As Decimal
      If (obj Is Nothing) OrElse (CStr(obj) = String.Empty) Then Return returnValue
      Return CDec(obj)
   End Function

   ''' <summary>
   ''' Note: Returns 0 (zero) when the value is -1.
   ''' </summary>
   Public Shared Function CDec0(obj As Object) As Decimal
      ' CDec2 first turns Nothing or an empty string into 0, so those inputs also give 0 here.
      Dim dec As Decimal = CDec2(obj)

      If (dec = -1) Then
         'Avoid return negative overflow when using CInt.
         Return 0
      Else
         Return dec
      End If
   End Function

   ''' <summary>
   ''' Nothing and every conversion error both collapse to 0, so a caller cannot tell a failed parse
   ''' from a real zero.
   ''' </summary>
   Public Shared Function CDbl2(obj As Object) As Double
      Try
         If (obj Is Nothing) Then Throw New Exception()
         Return CDbl(obj)
      Catch ex As Exception
         Return 0
      End Try
   End Function

   ''' <summary>
   ''' Only Nothing gets retOnErr; unlike CDbl2, a failed CInt still throws. Fractions round half to
   ''' even, so 2.5 gives 2 and 3.5 gives 4.
   ''' </summary>
   Public Shared Function CInt2(obj As Object, Optional retOnErr As Integer = 0) As Integer
      If (obj Is Nothing) Then Return retOnErr
      Return CInt(obj)
   End Function

   ''' <summary>
   ''' Normalizes text in this order: tab, LF and CR become spaces; characters are substituted in
   ''' pairs; runs of spaces are collapsed; the ends are trimmed. Nothing, empty and whitespace-only
   ''' input all give String.Empty.
   ''' </summary>
   Public Shared Function CleanStr(s As String, Optional charsToReplace As String = "", Optional replaceWith As String = "", Optional tab As Boolean = True, Optional lf As Boolean = True, Optional cr As Boolean = True, Optional doubleSpaces As Boolean = True) As String
      ' CStr2 trims, so a string made only of whitespace also returns here as empty.
      If (CStr2(s) = String.Empty) Then Return String.Empty

      ' Each control character becomes one space, so a CR LF pair gives two spaces, which are
      ' merged later when doubleSpaces is on.
      If (tab) Then s = s.Replace(vbTab, Space(1))
      If (lf) Then s = s.Replace(vbLf, Space(1))
      If (cr) Then s = s.Replace(vbCr, Space(1))

      ' Characters are paired by position. For example, charsToReplace "áé" with replaceWith "ae"
      ' turns á into a and é into e. Replacements run one after another over the whole string, so
      ' a later pair also rewrites characters produced by an earlier one.
      If (charsToReplace <> String.Empty) OrElse (replaceWith <> String.Empty) Then
         ' Unequal lengths raise an exception to the caller instead of being reported through
         ' ErrHandler.
         If (charsToReplace.Length <> replaceWith.Length) Then Throw New Exception("The parameters charsToReplace and replaceWith must have the same number of characters.")
         For i As Integer = 0 To charsToReplace.Length - 1
            s = s.Replace(charsToReplace(i), replaceWith(i))
         Next
      End If

      ' Splitting on single spaces with RemoveEmptyEntries drops every empty piece between
      ' consecutive spaces. Rejoining with one space then turns "a", tab, "b", two spaces, "c"
      ' into "a b c".
      If (doubleSpaces) Then s = String.Join(Space(1), s.Split(New String() {Space(1)}, StringSplitOptions.RemoveEmptyEntries))
      ' The final Trim still removes leading and trailing whitespace when doubleSpaces is False.
      Return s.Trim()
   End Function

   ''' <summary>
   ''' Returns returnValue for Nothing or a value whose text is exactly empty; otherwise it returns
   ''' the trimmed text. A whitespace-only string therefore gives "" rather than returnValue.
   ''' </summary>
   Public Shared Function CStr2(obj As Object, Optional returnValue As String = "") As String
      If (obj Is Nothing) Then Return returnValue
      ' Guids are turned into text with ToString before CStr is tried, and that result is not
      ' trimmed.
      If TypeOf (obj) Is Guid Then Return obj.ToString()
      If (CStr(obj) = String.Empty) Then Return returnValue
      Return CStr(obj).Trim
   End Function

   ''' <summary>
   ''' -1 marks Nothing, so callers can tell a missing string apart from an empty one, which gives
   ''' 0.
   ''' </summary>
   Public Shared Function StringLen(str As String) As Integer
      Try
         If (str Is Nothing) Then Return -1
         Return Len(str)
      Catch
         Return -1
      End Try
   End Function

#End Region

#Region "Format"

   ''' <summary>
   ''' Rounds with the same half-to-even rule as Round, then formats with decDigits fixed decimals
   ''' and an optional literal prefix. For example, 1234.567 with 2 digits and grouping on becomes
   ''' 1234.57 and then "1,234.57". The separators shown come from the current culture.
   ''' </summary>
   Public Shared Function Dec2Str(decValue As Decimal, Optional decDigits As Integer = 2, Optional currencySymbol As String = "", Optional useGroupSeparator As Boolean = False) As String
       decValue = Com.Round(decValue, decDigits)
      Dim format = ",##0."
       ' Prefixing "#," places a comma between digit placeholders, which is what turns on
       ' thousands grouping in a .NET custom format.
       If useGroupSeparator Then format = "#," & format
       ' currencySymbol is spliced into the format pattern itself, so it prints as a literal only
       ' when it holds no format characters such as 0, #, the period or %. StrDup adds one 0
       ' placeholder per decimal digit.
       Return String.Format("{0:" & currencySymbol & format & StrDup(decDigits, "0") & "}", decValue)
   End Function

   ''' <summary>
   ''' Divides two loosely typed values after converting them through CDec2, so Nothing or an empty
   ''' string counts as 0. The result is an Integer when quotientAsInteger is set and a Decimal
   ''' otherwise, both boxed in Object.
   ''' </summary>
   Public Shared Function Divide(dividend As Object, divisor As Object, _
                                 Optional ByVal quotientAsInteger As Boolean = False) As Object
      Dim num As Decimal = CDec2(dividend)
      Dim den As Decimal = CDec2(divisor)

      ' A zero dividend or a zero divisor both raise an exception with no message. A computed zero
      ' quotient is therefore never returned.
      If (num = 0) Or (den = 0) Then
         Throw New Exception()
      End If

      Dim cocient As Decimal = num / den

      If (quotientAsInteger) Then
         ' Convert.ToInt32 rounds half to even: 7 / 2 = 3.5 gives 4, while 5 / 2 = 2.5 gives 2.
         Return (Convert.ToInt32(cocient))
      Else
         Return cocient
      End If
   End Function

   ''' <summary>
   ''' Fully qualified calls to the Visual Basic string functions. Nothing gives an empty string,
   ''' and a length past the end returns the whole string instead of throwing; a negative length
   ''' still throws.
   ''' </summary>
   Public Shared Function Left2(str As String, length As Integer) As String
      Return Microsoft.VisualBasic.Left(str, length)
   End Function

   ''' <summary>
   ''' start is 1-based, as in Mid; a start beyond the end gives an empty string.
   ''' </summary>
   Public Shared Function Mid2(str As String, start As Integer, length As Integer) As String
      Return Microsoft.VisualBasic.Mid(str, start, length)
   End Function

   ''' <summary>
   ''' Takes characters from the end; ErrHandler uses it to check for a trailing full stop.
   ''' </summary>
   Public Shared Function Right2(str As String, length As Integer) As String
      Return Microsoft.VisualBasic.Right(str, length)
   End Function

   ''' <summary>
   ''' Math.Round on a Decimal rounds midpoints to even: 2.345 to two places gives 2.34, and 2.355
   ''' gives 2.36.
   ''' </summary>
   Public Shared Function Round(value As Decimal, decimals As Integer) As Decimal
      Return Math.Round(value, decimals)
   End Function

   ''' <summary>
   ''' Each call creates and unlocks its own Crypt2; if the unlock fails, an exception carrying
   ''' Chilkat's LastErrorText is thrown. Text is encoded as UTF-8, the same charset Bytes2Str
   ''' decodes, so the two round-trip.
   ''' </summary>
   Public Shared Function Str2Bytes(str As String) As Byte()
      Using crypto As New Chilkat.Crypt2()
         If Not crypto.UnlockComponent(Com.CHILKAT_CRYPT_UNLOCK_CODE) Then
            Throw New Exception(crypto.LastErrorText)
         End If

         Return crypto.StringToBytes(str, "utf-8")
      End Using
   End Function

   ''' <summary>
   ''' Decodes bytes as UTF-8 using the same per-call unlock as Str2Bytes.
   ''' </summary>
   Public Shared Function Bytes2Str(bytes As Byte()) As String
      Using crypto As New Chilkat.Crypt2()
         If Not crypto.UnlockComponent(Com.CHILKAT_CRYPT_UNLOCK_CODE) Then
            Throw New Exception(crypto.LastErrorText)
         End If

         Return crypto.BytesToString(bytes, "utf-8")
      End Using
   End Function

   ''' <summary>
   ''' Counts the digits after the period in the text form of obj, trailing zeros included: "12.340"
   ''' gives 3 and "12" gives 0. The text comes from CStr2, so a value shown with the current
   ''' culture's comma separator counts 0, and any text with more than one period also gives 0.
   ''' </summary>
   Public Shared Function GetNumberOfDecimals(obj As Object) As Integer
      Dim str As String = CStr2(obj)
      Dim parts As String() = str.Split("."c)

      If parts.Length = 2 Then
         Return (parts(1).Length)
      Else
         Return 0
      End If
   End Function

#End Region

#Region "Image"

   ''' <summary>
   ''' Builds a QR code image for value with symbol version 8 and the 15 percent recovery level; the
   ''' registration name and key come from the constants above. The returned Image is not disposed
   ''' here.
   ''' </summary>
   Public Shared Function BarcodeImage(value As String) As Image
      Using oBarcode = New Barcode()
         oBarcode.RegistrationName = Com.BYTESCOUT_BARCODE_REGISTRATION_NAME
         oBarcode.RegistrationKey = Com.BYTESCOUT_BARCODE_REGISTRATION_KEY

         oBarcode.Symbology = SymbologyType.QRCode
         oBarcode.Value = value

         With oBarcode
            With .Options
               .QRErrorCorrectionLevel = Bytescout.BarCode.QRErrorCorrectionLevel.RecoveryCapacity15
               .QREncodeHint = Bytescout.BarCode.QREncodeHint.None
               ' Fixing version 8 fixes the symbol at 49 by 49 modules, so every code has the same
               ' size no matter how long value is.
               .QRVersion = 8
            End With
            Return .GetImage()
         End With
      End Using
   End Function

   ''' <summary>
   ''' Letterboxes img into a width by height bitmap: the image is scaled by the smaller of the two
   ''' axis ratios, centered, and the remaining margins are left white. The caller owns the returned
   ''' Bitmap; errors propagate.
   ''' </summary>
   Public Shared Function ResizeImage(img As Image, width As Integer, height As Integer) As Bitmap
      Dim graph As Graphics = Nothing
      Try
          Dim sourceWidth As Integer = img.Width
          Dim sourceHeight As Integer = img.Height
          Const sourceX As Integer = 0
          Const sourceY As Integer = 0
          Dim destX As Integer = 0
          Dim destY As Integer = 0
          Dim nPercent As Single = 0
          Dim nPercentW As Single = 0
          Dim nPercentH As Single = 0

          ' The ratios are computed in Single from CSng(width), so integer sizes do not truncate
          ' to 0 or 1.
          nPercentW = CSng(width) / sourceWidth
          nPercentH = CSng(height) / sourceHeight

          ' Example: a 200 by 100 source into 100 by 100 gives nPercentW 0.5 and nPercentH 1.0.
          ' Since H is not less than W, nPercent is 0.5 and destY = (100 - 50) / 2 = 25, so the
          ' image is drawn 100 by 50 at (0, 25).
          If (nPercentH < nPercentW) Then
              nPercent = nPercentH
              destX = Convert.ToInt16((width - (sourceWidth * nPercent)) / 2)
          Else
              nPercent = nPercentW
              destY = Convert.ToInt16((height - (sourceHeight * nPercent)) / 2)
          End If

          ' Truncation can leave the drawn area one pixel short of the canvas edge; that strip
          ' stays white.
          Dim destWidth As Integer = CInt(Math.Truncate(sourceWidth * nPercent))
          Dim destHeight As Integer = CInt(Math.Truncate(sourceHeight * nPercent))

          ' The canvas is always exactly width by height. Format32bppRgb has no alpha channel, so
          ' transparent source pixels come out white against the cleared background.
          Dim bmp As New Bitmap(width, height, Imaging.PixelFormat.Format32bppRgb)
          ' The source DPI is copied, so the result reports the same resolution as img.
          bmp.SetResolution(img.HorizontalResolution, img.VerticalResolution)
          graph = Graphics.FromImage(bmp)
          graph.Clear(Color.White)
          graph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
          ' The full source rectangle is mapped onto the computed destination rectangle with
          ' bicubic filtering.
          graph.DrawImage(img, New Rectangle(destX, destY, destWidth, destHeight), New Rectangle(sourceX, sourceY, sourceWidth, sourceHeight), GraphicsUnit.Pixel)
          Return bmp
      Catch ex As Exception
          Throw 'If there is an error, manage it calling the method wrapping this one.
      Finally
          ' Only the Graphics is disposed here; the bitmap belongs to the caller.
          If (graph IsNot Nothing) Then graph.Dispose()
      End Try
   End Function

#End Region

#Region "Otros"

   ''' <summary>
   ''' Encodes a non-negative integer as a five-character base-36 code using the digits 0 to 9 and
   ''' then A to Z. The upper bound 60466175 is 36 to the 5th power minus 1, the largest value that
   ''' fits in five characters.
   ''' </summary>
   Public Shared Function Int2ConfirmationNo(int As Integer) As String
      If int < 0 OrElse int > 60466175 Then
         Throw New Exception("El valor debe ser mayor o igual a 0 y menor o igual a 60,466,175.")
      End If

      Dim s As String = ""

      ' Digits are produced least significant first and prepended. Example: 100 mod 36 = 28, which
      ' is S, then 100 \ 36 = 2, which is 2, giving "2S".
      While int > 0
         s = String.Format("{0}{1}", "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"(int Mod 36), s)
         int \= 36
      End While

      ' Padding completes the five-character width, so 100 becomes "0002S". A value of 0 skips the
      ' loop and becomes "00000".
      Return s.PadLeft(5, "0"c)
   End Function

   ''' <summary>
   ''' Convert.ToInt64 parses strings and rounds fractions half to even. Nothing, overflow and text
   ''' that cannot be parsed all return retOnErr.
   ''' </summary>
   Public Shared Function CInt642(obj As Object, Optional ByVal retOnErr As Long = 0) As Long
      Try
         If obj Is Nothing Then Throw New Exception()
         Return (Convert.ToInt64(obj))
      Catch ex As Exception
         Return retOnErr
      End Try
   End Function

   ''' <summary>
   ''' Spells an amount in English short-scale words followed by currency and cents. Example:
   ''' "1234.5" gives "ONE THOUSAND TWO HUNDRED AND THIRTY FOUR PESOS, 50/100 MXN". Any failure is
   ''' shown through ErrHandler and returns "".
   ''' </summary>
   Public Shared Function Number2WordsENG(sNum As String, Optional sMoney As String = "MXN") As String
      Try
         ' IsNumeric uses Visual Basic's lenient parsing, so anything it accepts moves on to the
         ' string splitting below.
         If (Not IsNumeric(sNum)) Then Throw New Exception("The number is invalid.")

         Dim sInt As String = ""
         Dim sDec As String = ""

         If (sNum.Contains(".")) Then
            ' A leading period, as in ".5", gives an integer part of "0".
            sInt = If(Left2(sNum, sNum.IndexOf(".")) = "", "0", Left2(sNum, sNum.IndexOf(".")))
            ' The fraction is rebuilt as "0." plus every digit after the period and is later read
            ' as a Decimal.
            sDec = "0." & Right2(sNum, (sNum.Length - sNum.IndexOf(".") - 1))
         Else
            sInt = sNum
            sDec = "0"
         End If

         ' The minus sign is dropped, so negative amounts are spelled as positive ones.
         sInt = sInt.Replace("-", "")
         If (sInt.Length > 18) Then Throw New Exception("The integer part of the number is limited to 18 digits.")
         ' Left-padding to 18 digits gives six fixed groups of three digits, which must line up
         ' with the six scale words below.
         sInt = sInt.PadLeft(18, "0"c)

         Dim oArrNum(5) As Integer

         ' Mid2 is 1-based, so i = 1, 4, 7, 10, 13, 16 map through i \ 3 to indexes 0 to 5, most
         ' significant first. For 1234 the groups are 0, 0, 0, 0, 1, 234.
         For i As Integer = 1 To 18 Step 3
            oArrNum(i \ 3) = CInt2(Mid2(sInt, i, 3))
         Next i

         ' Index 0 is empty, so a group whose last two digits are 00 adds no tens or units word.
         Dim arrMenor(19) As String
         arrMenor(0) = ""
         arrMenor(1) = "ONE "
         arrMenor(2) = "TWO "
         arrMenor(3) = "THREE "
         arrMenor(4) = "FOUR "
         arrMenor(5) = "FIVE "
         arrMenor(6) = "SIX "
         arrMenor(7) = "SEVEN "
         arrMenor(8) = "EIGHT "
         arrMenor(9) = "NINE "
         arrMenor(10) = "TEN "
         arrMenor(11) = "ELEVEN "
         arrMenor(12) = "TWELVE "
         arrMenor(13) = "THIRTEEN "
         arrMenor(14) = "FOURTEEN "
         arrMenor(15) = "FIFTEEN "
         arrMenor(16) = "SIXTEEN "
         arrMenor(17) = "SEVENTEEN "
         arrMenor(18) = "EIGHTEEN "
         arrMenor(19) = "NINETEEN "

         ' Entries 0 and 1 are empty because every value below 20 comes whole from arrMenor.
         Dim arrDec(9) As String
         arrDec(0) = ""
         arrDec(1) = ""
         arrDec(2) = "TWENTY "
         arrDec(3) = "THIRTY "
         arrDec(4) = "FORTY "
         arrDec(5) = "FIFTY "
         arrDec(6) = "SIXTY "
         arrDec(7) = "SEVENTY "
         arrDec(8) = "EIGHTY "
         arrDec(9) = "NINETY "

         Dim arrCen(9) As String
         arrCen(0) = ""
         arrCen(1) = "ONE HUNDRED "
         arrCen(2) = "TWO HUNDRED "
         arrCen(3) = "THREE HUNDRED "
         arrCen(4) = "FOUR HUNDRED "
         arrCen(5) = "FIVE HUNDRED "
         arrCen(6) = "SIX HUNDRED "
         arrCen(7) = "SEVEN HUNDRED "
         arrCen(8) = "EIGHT HUNDRED "
         arrCen(9) = "NINE HUNDRED "

         ' Short-scale names indexed by group position, from 10 to the 15th power in group 0 down
         ' to the units group 5, which adds no word.
         Dim arrGru(5) As String
         arrGru(0) = "QUADRILLION "
         arrGru(1) = "TRILLION "
         arrGru(2) = "BILLION "
         arrGru(3) = "MILLION "
         arrGru(4) = "THOUSAND "
         arrGru(5) = ""

         Dim sRes As String = ""

         For i As Integer = 0 To 5
            ' A zero group is skipped completely, so 1000000 gives "ONE MILLION " with no trailing
            ' THOUSAND.
            If (oArrNum(i) = 0) Then Continue For

            ' Splits the group into hundreds, tens and units, plus its last two digits: 234 gives
            ' 2, 3, 4 and 34.
            Dim iCen As Integer = oArrNum(i) \ 100
            Dim iDec As Integer = (oArrNum(i) - (iCen * 100)) \ 10
            Dim iUni As Integer = oArrNum(i) - (iCen * 100) - (iDec * 10)
            Dim iNum As Integer = (oArrNum(i) Mod 100)

            Dim sTmp As String = ""

            If iCen <> 0 Then
               sTmp &= arrCen(iCen)
               ' "AND" joins the hundreds to a nonzero remainder, as in "TWO HUNDRED AND THIRTY
               ' FOUR".
               If iNum <> 0 Then sTmp &= "AND "
            End If
            ' Values up to 19 come from one table entry. From 20 up, tens and units are joined, so
            ' 34 gives "THIRTY FOUR " and 40 gives "FORTY ".
            If iNum <= 19 Then
               sTmp &= arrMenor(iNum)
            ElseIf iNum > 19 Then
               sTmp &= arrDec(iDec) & arrMenor(iUni)
            End If
            sTmp &= arrGru(i)

            sRes &= sTmp
         Next i

         Dim sMon As String = ""
         ' The currency name is singular only when the integer part is exactly 1; the fraction is
         ' ignored, so "1.50" gives PESO.
         Dim uMon As Double = CDbl2(sInt)
         ' The currency code is matched case-insensitively; an unknown code is used, upper-cased,
         ' as the currency name.
         Select Case sMoney.ToUpper()
            Case "CAD" : sMon = "CANADIAN DOLLAR" : If (uMon <> 1) Then sMon &= "S"
            Case "EUR" : sMon = "EURO" : If (uMon <> 1) Then sMon &= "S"
            Case "JPY" : sMon = "JAPANESE YEN" : If (uMon <> 1) Then sMon &= "S"
            Case "MXN" : sMon = "PESO" : If (uMon <> 1) Then sMon &= "S"
            Case "USD" : sMon = "AMERICAN DOLLAR" : If (uMon <> 1) Then sMon &= "S"
            Case Else : sMon = sMoney.ToUpper()
         End Select

         ' Cents are truncated, not rounded, and always printed with two digits: "0.999" gives 99.
         ' The caller's sMoney is appended in its original case.
         sDec = sMon & ", " & Math.Truncate(100 * CDec2(sDec)).ToString("00") & "/100 " & sMoney

         ' An integer part of zero leaves sRes empty, so the result starts with "ZERO".
         If (sRes = "") Then
            Return ("ZERO " & sDec)
         Else
            Return (sRes & sDec)
         End If
      Catch ex As Exception
         ' Errors are shown and turned into an empty result; this includes a non-numeric input and
         ' an integer part longer than 18 digits.
         ErrHandler(ex)
         Return ""
      End Try
   End Function

   ''' <summary>
   ''' Spells an amount in Spanish long-scale words followed by currency and cents. Example:
   ''' "21150.75" gives "VEINTIUN MIL CIENTO CINCUENTA PESOS, 75/100 MXN". The parsing, the sign
   ''' handling, the 18-digit limit and the cents rules are the same as in Number2WordsENG.
   ''' </summary>
   Public Shared Function Number2WordsSPA(sNum As String, Optional sMoney As String = "MXN") As String
      Try
         If (Not IsNumeric(sNum)) Then Throw New Exception("El número es inválido.")

         Dim sInt As String = ""
         Dim sDec As String = ""

         If (sNum.Contains(".")) Then
            sInt = If(Left2(sNum, sNum.IndexOf(".")) = "", "0", Left2(sNum, sNum.IndexOf(".")))
            sDec = "0." & Right2(sNum, (sNum.Length - sNum.IndexOf(".") - 1))
         Else
            sInt = sNum
            sDec = "0"
         End If

         sInt = sInt.Replace("-", "")
         If (sInt.Length > 18) Then Throw New Exception("La parte entera del número está limitada a 18 dígitos.")
         sInt = sInt.PadLeft(18, "0"c)

         Dim i As Integer
         Dim oArrNum(5) As Integer

         ' Produces the same six groups as the English version, most significant first.
         For i = 1 To 18 Step 3
            oArrNum(i \ 3) = CInt2(Mid2(sInt, i, 3))
         Next i

         ' Index 1 is UN rather than UNO, so it reads correctly before MIL, MILLON or a currency
         ' name; the scale logic below also looks for this exact "UN " text.
         Dim arrMenor(19) As String
         arrMenor(0) = ""
         arrMenor(1) = "UN "
         arrMenor(2) = "DOS "
         arrMenor(3) = "TRES "
         arrMenor(4) = "CUATRO "
         arrMenor(5) = "CINCO "
         arrMenor(6) = "SEIS "
         arrMenor(7) = "SIETE "
         arrMenor(8) = "OCHO "
         arrMenor(9) = "NUEVE "
         arrMenor(10) = "DIEZ "
         arrMenor(11) = "ONCE "
         arrMenor(12) = "DOCE "
         arrMenor(13) = "TRECE "
         arrMenor(14) = "CATORCE "
         arrMenor(15) = "QUINCE "
         arrMenor(16) = "DIECISEIS "
         arrMenor(17) = "DIECISIETE "
         arrMenor(18) = "DIECIOCHO "
         arrMenor(19) = "DIECINUEVE "

         Dim arrDec(9) As String
         arrDec(0) = ""
         arrDec(1) = ""
         arrDec(2) = "VEINTE "
         arrDec(3) = "TREINTA "
         arrDec(4) = "CUARENTA "
         arrDec(5) = "CINCUENTA "
         arrDec(6) = "SESENTA "
         arrDec(7) = "SETENTA "
         arrDec(8) = "OCHENTA "
         arrDec(9) = "NOVENTA "

         Dim arrCen(9) As String
         arrCen(0) = ""
         arrCen(1) = "CIEN "
         arrCen(2) = "DOSCIENTOS "
         arrCen(3) = "TRESCIENTOS "
         arrCen(4) = "CUATROCIENTOS "
         arrCen(5) = "QUINIENTOS "
         arrCen(6) = "SEISCIENTOS "
         arrCen(7) = "SETECIENTOS "
         arrCen(8) = "OCHOCIENTOS "
         arrCen(9) = "NOVECIENTOS "

         Dim sRes As String = ""

         ' Each nonzero group is spelled as hundreds, then tens and units, and then the group's
         ' scale word is added.
         For i = 0 To 5
            If (oArrNum(i) = 0) Then Continue For

            Dim iCen As Integer = oArrNum(i) \ 100
            Dim iDec As Integer = (oArrNum(i) - (iCen * 100)) \ 10
            Dim iUni As Integer = oArrNum(i) - (iCen * 100) - (iDec * 10)
            Dim iNum As Integer = (oArrNum(i) Mod 100)

            Dim sTmp As String = ""

            ' 100 alone is CIEN, while 101 to 199 take CIENTO; the other hundreds come from
            ' arrCen.
            If (iCen = 1 AndAlso iNum = 0) Then
               sTmp &= "CIEN "
            ElseIf (iCen = 1 AndAlso iNum > 0) Then
               sTmp &= "CIENTO "
            Else
               sTmp &= arrCen(iCen)
            End If

            ' Values up to 19 are single words, and 20 is VEINTE.
            If (iNum <= 19) Then
               sTmp &= arrMenor(iNum)
            ElseIf (iNum = 20) Then
               sTmp &= "VEINTE "
            ElseIf (iNum > 20 AndAlso iNum < 30) Then
               ' 21 to 29 fuse into one word: 21 gives VEINTIUN and 26 gives VEINTISEIS.
               sTmp &= "VEINTI" & arrMenor(iUni)
            ElseIf (iNum > 29) Then
               If (iUni = 0) Then
                  sTmp &= arrDec(iDec)
               Else
                  sTmp &= arrDec(iDec) & "Y " & arrMenor(iUni)
               End If
            End If

            ' Long scale: groups 0 and 1 together form billones (10 to the 12th power), groups 2
            ' and 3 form millones, group 4 is miles, and group 5 is units. The even groups are the
            ' thousands part of the pair that follows them.
            Select Case i
               Case 0 'Billones
                  ' Group 0 equal to 1 reads "MIL", not "UN MIL". It carries the word BILLONES
                  ' itself only when group 1 is zero, because otherwise group 1 adds it.
                  If (oArrNum(0) = 1) Then sTmp = sTmp.Replace("UN ", "")
                  If (oArrNum(1) = 0) Then
                     sTmp &= "MIL BILLONES "
                  Else
                     sTmp &= "MIL "
                  End If
               ' Group 1 takes the singular BILLON only when it is exactly 1.
               Case 1
                  If (oArrNum(1) = 1) Then
                     sTmp &= "BILLON "
                  Else
                     sTmp &= "BILLONES "
                  End If
               ' Same rule one level down: 1000000000 gives "MIL MILLONES", while 1500000000 gives
               ' "MIL " from this group and "QUINIENTOS MILLONES" from group 3.
               Case 2 'Millones
                  If (oArrNum(2) = 1) Then sTmp = sTmp.Replace("UN ", "")
                  If (oArrNum(3) = 0) Then
                     sTmp &= "MIL MILLONES "
                  Else
                     sTmp &= "MIL "
                  End If
               Case 3
                  If (oArrNum(3) = 1) Then
                     sTmp &= "MILLON "
                  Else
                     sTmp &= "MILLONES "
                  End If
               ' Exactly 1000 becomes "MIL" rather than "UN MIL", and any larger thousands group
               ' appends MIL, as in "VEINTIUN MIL".
               Case 4 'Miles
                  If (oArrNum(4) = 1) Then
                     sTmp = sTmp.Replace("UN ", "MIL ")
                  ElseIf (oArrNum(4) > 1) Then
                     sTmp &= "MIL "
                  End If
               Case 5
            End Select

            sRes &= sTmp
         Next i

         Dim sMon As String = ""
         ' The singular currency name is used only when the whole integer part is exactly 1.
         Dim uMon As Double = CDbl2(sInt)

         Select Case sMoney.ToUpper()
            Case "CAD"
               If (uMon = 1) Then
                  sMon &= "DÓLAR CANADIENSE"
               Else
                  sMon = "DÓLARES CANADIENSES"
               End If
            Case "EUR"
               If (uMon = 1) Then
                  sMon = "EURO"
               Else
                  sMon = "EUROS"
               End If
            Case "JPY"
               If (uMon = 1) Then
                  sMon = "YEN JAPONÉS"
               Else
                  sMon = "YENES JAPONESES"
               End If
            Case "MXN"
               If (uMon = 1) Then
                  sMon = "PESO"
               Else
                  sMon = "PESOS"
               End If
            Case "USD"
               If (uMon = 1) Then
                  sMon = "DÓLAR AMERICANO"
               Else
                  sMon = "DÓLARES AMERICANOS"
               End If
            Case Else
               sMon = sMoney.ToUpper()
         End Select

         ' Cents are truncated to two digits, exactly as in the English version.
         sDec = sMon & ", " & Math.Truncate(100 * CDec2(sDec)).ToString("00") & "/100 " & sMoney

         ' An integer part of zero gives a result that starts with "CERO".
         If (sRes = "") Then
            Return ("CERO " & sDec)
         Else
            Return (sRes & sDec)
         End If
      Catch ex As Exception
         ErrHandler(ex)
         Return ""
      End Try
   End Function

   ''' <summary>
   ''' Maps each DataRow to a new T, setting every public property whose name matches a column.
   ''' Properties without a matching column keep their default values. Any failure is shown through
   ''' ErrHandler and gives Nothing, so callers must check the result.
   ''' </summary>
   Public Shared Function DataTable2List(Of T)(ByVal dt As DataTable) As List(Of T)
      Try
          ' Column names are compared with List.Contains, which is case-sensitive, so a property
          ' named "Id" does not match a column named "ID".
          Dim columnNames As List(Of String) = (From c As DataColumn In dt.Columns Select c.ColumnName).ToList()
          Dim properties() As PropertyInfo = GetType(T).GetProperties()
          ' Select is lazy; the ToList at the end runs the mapping inside this Try, so conversion
          ' errors are caught here.
          Return dt.AsEnumerable().[Select](Function(row As DataRow)
                                                      ' Activator.CreateInstance needs a public
                                                      ' parameterless constructor on T, or it throws.
                                                      Dim objT As T = Activator.CreateInstance(Of T)()
                                                      For Each pro As PropertyInfo In properties
                                                          If columnNames.Contains(pro.Name) Then
                                                              Dim p As PropertyInfo = objT.[GetType]().GetProperty(pro.Name)
                                                              ' DBNull becomes Nothing, which leaves a value-type
                                                              ' property at its default (0, False or
                                                              ' Date.MinValue). Other values go through
                                                              ' Convert.ChangeType, so, for example, an Int64
                                                              ' column can fill an Integer property as long as
                                                              ' each value fits.
                                                              pro.SetValue(objT, If(row(pro.Name) Is Nothing OrElse (row(pro.Name) Is DBNull.Value), Nothing, Convert.ChangeType(row(pro.Name), p.PropertyType)), Nothing)
                                                          End If
                                                      Next
                                                      Return objT
                                                  End Function).ToList()
      Catch ex As Exception
         ' Reports the error and returns Nothing instead of a partial list.
         ErrHandler(ex)
         Return Nothing
      End Try
   End Function

   ''' <summary>
   ''' Builds one column for each public property of the first item's runtime type and one row for
   ''' each item, turning no-date values into DBNull. A Nothing list returns Nothing without a
   ''' dialog.
   ''' </summary>
   Public Shared Function List2DataTable(Of T)(ByVal tList As List(Of T)) As DataTable
      Dim dt As New DataTable()

      Try
         If tList Is Nothing Then
            Return Nothing
         End If

         ' An empty list makes First throw; ErrHandler then shows the error and Nothing is
         ' returned.
         Dim value As T = tList.First()
         ' The column set comes from the first item alone. Later items are read by property name
         ' through their own types, so every item must expose those same names.
         Dim fields() As System.Reflection.PropertyInfo = value.[GetType]().GetProperties()
         ' Se crean las columnas.
         For Each fi As System.Reflection.PropertyInfo In fields
            ' Columns are typed from the property types, so each assigned value must match or
            ' convert to its column's type.
            dt.Columns.Add(fi.Name, fi.PropertyType)
         Next

         For Each item As T In tList
            Dim dr As DataRow = dt.NewRow()

            For Each fi As System.Reflection.PropertyInfo In fields
               Dim infoT As System.Reflection.PropertyInfo = item.[GetType]().GetProperty(fi.Name)
               dr(fi.Name) = infoT.GetValue(item, Nothing)

               ' The check is by type name, so only plain Date properties are mapped. A
               ' Nullable(Of Date) property has a different type name and keeps its stored value.
               If fi.PropertyType.Name = "DateTime" Then
                  ' Both NULLDATE and Date.MinValue mean no date and are stored as DBNull.
                  If CDate2(infoT.GetValue(item, Nothing)) = NULLDATE OrElse CDate2(infoT.GetValue(item, Nothing)) = Date.MinValue Then
                     dr(fi.Name) = System.DBNull.Value
                  End If
               End If
            Next

            ' Rows are added in list order, one for each item.
            dt.Rows.Add(dr)
         Next

         Return dt
      Catch ex As Exception
         ErrHandler(ex)
         Return Nothing
      Finally
         If (dt IsNot Nothing) Then dt.Dispose()
      End Try
   End Function

   ''' <summary>
   ''' Reads a DataTable from the XML file at xmlTablePath and maps its rows onto T through
   ''' DataTable2List. Read failures return Nothing without a dialog, but mapping failures inside
   ''' DataTable2List are still shown by ErrHandler before Nothing comes back.
   ''' </summary>
   Public Shared Function XmlTable2List(Of T As New)(xmlTablePath As String) As List(Of T)
      Try
         Using dt As New DataTable()
            ' DTD processing is prohibited and no resolver is set, so a document that contains a
            ' DTD is rejected and external references are not fetched.
            Dim readerSettings As New System.Xml.XmlReaderSettings()
            readerSettings.DtdProcessing = System.Xml.DtdProcessing.Prohibit
            readerSettings.XmlResolver = Nothing
            Using reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(xmlTablePath, readerSettings)
               ' The reader is closed as soon as ReadXml finishes, before the rows are mapped.
               dt.ReadXml(reader)
            End Using
            ' The New constraint on T matches the parameterless construction that DataTable2List
            ' performs for each row.
            Return DataTable2List(Of T)(dt)
         End Using
      Catch ex As Exception
         Return Nothing
      End Try
   End Function


   ''' <summary>
   ''' Desbloquea el paquete comercial de ChilkatDotNet4.
   ''' </summary>
   Public Shared Function UnlockChilkat() As Boolean
      ' Unlocks the whole Chilkat bundle through a Global object. UnlockBundle's own return value
      ' is ignored, and the result comes from LastMethodSuccess instead.
      Using crypto As New Chilkat.Global()
         crypto.UnlockBundle(Com.CHILKAT_BUNDLE_UNLOCK_CODE)
         Return crypto.LastMethodSuccess
      End Using
   End Function

#End Region

#End Region

End Class
