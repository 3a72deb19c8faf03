<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.tab1 = New Janus.Windows.UI.Tab.UITab()
        Me.tpFiles = New Janus.Windows.UI.Tab.UITabPage()
        Me.grid = New Janus.Windows.GridEX.GridEX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.chkExpand = New System.Windows.Forms.CheckBox()
        Me.tpXML = New Janus.Windows.UI.Tab.UITabPage()
        Me.fctbXML = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.pnlXML = New System.Windows.Forms.Panel()
        Me.chkWordwrap = New System.Windows.Forms.CheckBox()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.btnPrint = New Janus.Windows.EditControls.UIButton()
        Me.btnVistaPrevia = New Janus.Windows.EditControls.UIButton()
        Me.dtpFechaFin = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.lblFechaFin = New System.Windows.Forms.Label()
        Me.dtpFechaInicio = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.lblFechaInicio = New System.Windows.Forms.Label()
        Me.btnConexionRemota = New Janus.Windows.EditControls.UIButton()
        Me.btnConfig = New Janus.Windows.EditControls.UIButton()
        Me.btnLocal = New Janus.Windows.EditControls.UIButton()
        Me.btnExport = New Janus.Windows.EditControls.UIButton()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        CType(Me.tab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab1.SuspendLayout()
        Me.tpFiles.SuspendLayout()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.tpXML.SuspendLayout()
        CType(Me.fctbXML, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlXML.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tab1
        '
        Me.tab1.BackColor = System.Drawing.Color.Transparent
        Me.tab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab1.FirstTabOffset = 8
        Me.tab1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab1.Location = New System.Drawing.Point(2, 88)
        Me.tab1.Name = "tab1"
        Me.tab1.OfficeColorScheme = Janus.Windows.UI.OfficeColorScheme.Black
        Me.tab1.OfficeCustomColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tab1.PanelFormatStyle.BackColor = System.Drawing.Color.Transparent
        Me.tab1.ShowFocusRectangle = False
        Me.tab1.Size = New System.Drawing.Size(781, 472)
        Me.tab1.TabIndex = 3
        Me.tab1.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.tpFiles, Me.tpXML})
        Me.tab1.TabsStateStyles.FormatStyle.ForeColor = System.Drawing.Color.Black
        Me.tab1.TabsStateStyles.HotFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.tab1.TabsStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.tab1.TabsStateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.tab1.TabStripFormatStyle.BackColor = System.Drawing.Color.Transparent
        Me.tab1.TabStripFormatStyle.BackColorAlphaMode = Janus.Windows.UI.AlphaMode.UseAlpha
        Me.tab1.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
        Me.tab1.UseThemes = False
        Me.tab1.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2010
        '
        'tpFiles
        '
        Me.tpFiles.Controls.Add(Me.grid)
        Me.tpFiles.Controls.Add(Me.Panel1)
        Me.tpFiles.Icon = CType(resources.GetObject("tpFiles.Icon"), System.Drawing.Icon)
        Me.tpFiles.Key = "Carpeta"
        Me.tpFiles.Location = New System.Drawing.Point(1, 23)
        Me.tpFiles.Name = "tpFiles"
        Me.tpFiles.Padding = New System.Windows.Forms.Padding(2)
        Me.tpFiles.Size = New System.Drawing.Size(779, 448)
        Me.tpFiles.TabStop = True
        Me.tpFiles.Text = "Carpeta"
        '
        'grid
        '
        Me.grid.AllowDrop = True
        Me.grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid.Location = New System.Drawing.Point(2, 24)
        Me.grid.Name = "grid"
        Me.grid.Size = New System.Drawing.Size(775, 422)
        Me.grid.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lblInfo)
        Me.Panel1.Controls.Add(Me.chkExpand)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(2, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(775, 22)
        Me.Panel1.TabIndex = 5
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblInfo.Location = New System.Drawing.Point(200, 3)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(486, 14)
        Me.lblInfo.TabIndex = 1
        Me.lblInfo.Text = "Haga doble clic, o presione ""ENTER"" en una fila para ver el XML del archivo selec" & _
    "cionado"
        '
        'chkExpand
        '
        Me.chkExpand.AutoSize = True
        Me.chkExpand.Location = New System.Drawing.Point(8, 2)
        Me.chkExpand.Name = "chkExpand"
        Me.chkExpand.Size = New System.Drawing.Size(166, 18)
        Me.chkExpand.TabIndex = 0
        Me.chkExpand.Text = "Expandir todos los grupos"
        Me.chkExpand.UseVisualStyleBackColor = True
        '
        'tpXML
        '
        Me.tpXML.Controls.Add(Me.fctbXML)
        Me.tpXML.Controls.Add(Me.pnlXML)
        Me.tpXML.Icon = CType(resources.GetObject("tpXML.Icon"), System.Drawing.Icon)
        Me.tpXML.Key = "XML"
        Me.tpXML.Location = New System.Drawing.Point(1, 23)
        Me.tpXML.Name = "tpXML"
        Me.tpXML.Padding = New System.Windows.Forms.Padding(2)
        Me.tpXML.Size = New System.Drawing.Size(779, 448)
        Me.tpXML.TabStop = True
        Me.tpXML.Text = "XML"
        '
        'fctbXML
        '
        Me.fctbXML.AutoCompleteBracketsList = New Char() {Global.Microsoft.VisualBasic.ChrW(40), Global.Microsoft.VisualBasic.ChrW(41), Global.Microsoft.VisualBasic.ChrW(123), Global.Microsoft.VisualBasic.ChrW(125), Global.Microsoft.VisualBasic.ChrW(91), Global.Microsoft.VisualBasic.ChrW(93), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(39), Global.Microsoft.VisualBasic.ChrW(39)}
        Me.fctbXML.AutoIndentCharsPatterns = ""
        Me.fctbXML.AutoScrollMinSize = New System.Drawing.Size(2, 15)
        Me.fctbXML.BackBrush = Nothing
        Me.fctbXML.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fctbXML.CharHeight = 15
        Me.fctbXML.CharWidth = 7
        Me.fctbXML.CommentPrefix = Nothing
        Me.fctbXML.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fctbXML.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.fctbXML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fctbXML.Font = New System.Drawing.Font("Consolas", 9.75!)
        Me.fctbXML.IsReplaceMode = False
        Me.fctbXML.Language = FastColoredTextBoxNS.Language.HTML
        Me.fctbXML.LeftBracket = Global.Microsoft.VisualBasic.ChrW(60)
        Me.fctbXML.LeftBracket2 = Global.Microsoft.VisualBasic.ChrW(40)
        Me.fctbXML.LineNumberColor = System.Drawing.Color.SteelBlue
        Me.fctbXML.Location = New System.Drawing.Point(2, 24)
        Me.fctbXML.Name = "fctbXML"
        Me.fctbXML.Paddings = New System.Windows.Forms.Padding(0)
        Me.fctbXML.ReadOnly = True
        Me.fctbXML.RightBracket = Global.Microsoft.VisualBasic.ChrW(62)
        Me.fctbXML.RightBracket2 = Global.Microsoft.VisualBasic.ChrW(41)
        Me.fctbXML.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fctbXML.ServiceColors = CType(resources.GetObject("fctbXML.ServiceColors"), FastColoredTextBoxNS.ServiceColors)
        Me.fctbXML.ShowFoldingLines = True
        Me.fctbXML.Size = New System.Drawing.Size(775, 422)
        Me.fctbXML.TabIndex = 3
        Me.fctbXML.Zoom = 100
        '
        'pnlXML
        '
        Me.pnlXML.BackColor = System.Drawing.Color.Transparent
        Me.pnlXML.Controls.Add(Me.chkWordwrap)
        Me.pnlXML.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlXML.Location = New System.Drawing.Point(2, 2)
        Me.pnlXML.Name = "pnlXML"
        Me.pnlXML.Size = New System.Drawing.Size(775, 22)
        Me.pnlXML.TabIndex = 4
        '
        'chkWordwrap
        '
        Me.chkWordwrap.AutoSize = True
        Me.chkWordwrap.Location = New System.Drawing.Point(8, 2)
        Me.chkWordwrap.Name = "chkWordwrap"
        Me.chkWordwrap.Size = New System.Drawing.Size(107, 18)
        Me.chkWordwrap.TabIndex = 0
        Me.chkWordwrap.Text = "Ajuste de linea"
        Me.chkWordwrap.UseVisualStyleBackColor = True
        '
        'pnlMain
        '
        Me.pnlMain.BackColor = System.Drawing.Color.Transparent
        Me.pnlMain.Controls.Add(Me.picLogo)
        Me.pnlMain.Controls.Add(Me.btnPrint)
        Me.pnlMain.Controls.Add(Me.btnVistaPrevia)
        Me.pnlMain.Controls.Add(Me.dtpFechaFin)
        Me.pnlMain.Controls.Add(Me.lblFechaFin)
        Me.pnlMain.Controls.Add(Me.dtpFechaInicio)
        Me.pnlMain.Controls.Add(Me.lblFechaInicio)
        Me.pnlMain.Controls.Add(Me.btnConexionRemota)
        Me.pnlMain.Controls.Add(Me.btnConfig)
        Me.pnlMain.Controls.Add(Me.btnLocal)
        Me.pnlMain.Controls.Add(Me.btnExport)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMain.Location = New System.Drawing.Point(2, 2)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(781, 86)
        Me.pnlMain.TabIndex = 5
        '
        'picLogo
        '
        Me.picLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
        Me.picLogo.Location = New System.Drawing.Point(592, 0)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(192, 80)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogo.TabIndex = 733
        Me.picLogo.TabStop = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.SystemColors.Window
        Me.btnPrint.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.AlertArea
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.Enabled = False
        Me.btnPrint.FlatBorderColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.btnPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.HighlightActiveButton = False
        Me.btnPrint.Icon = CType(resources.GetObject("btnPrint.Icon"), System.Drawing.Icon)
        Me.btnPrint.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.btnPrint.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnPrint.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Near
        Me.btnPrint.Location = New System.Drawing.Point(296, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.OfficeColorScheme = Janus.Windows.UI.OfficeColorScheme.Custom
        Me.btnPrint.OfficeCustomColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPrint.ShowFocusRectangle = False
        Me.btnPrint.Size = New System.Drawing.Size(55, 72)
        Me.btnPrint.StateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.btnPrint.StateStyles.FormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.btnPrint.StateStyles.HotFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
        Me.btnPrint.TabIndex = 732
        Me.btnPrint.Tag = "noresize"
        Me.btnPrint.Text = "Imprimir archivo(s)"
        Me.btnPrint.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.btnPrint.UseThemes = False
        Me.btnPrint.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'btnVistaPrevia
        '
        Me.btnVistaPrevia.BackColor = System.Drawing.SystemColors.Window
        Me.btnVistaPrevia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVistaPrevia.Enabled = False
        Me.btnVistaPrevia.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVistaPrevia.HighlightActiveButton = False
        Me.btnVistaPrevia.Icon = CType(resources.GetObject("btnVistaPrevia.Icon"), System.Drawing.Icon)
        Me.btnVistaPrevia.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.btnVistaPrevia.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnVistaPrevia.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Near
        Me.btnVistaPrevia.Location = New System.Drawing.Point(352, 0)
        Me.btnVistaPrevia.Name = "btnVistaPrevia"
        Me.btnVistaPrevia.ShowFocusRectangle = False
        Me.btnVistaPrevia.Size = New System.Drawing.Size(55, 72)
        Me.btnVistaPrevia.TabIndex = 113
        Me.btnVistaPrevia.Tag = ""
        Me.btnVistaPrevia.Text = "Vista previa"
        Me.btnVistaPrevia.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.btnVistaPrevia.UseThemes = False
        Me.btnVistaPrevia.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'dtpFechaFin
        '
        Me.dtpFechaFin.CustomFormat = "dd-MM-yyyy"
        Me.dtpFechaFin.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        Me.dtpFechaFin.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.dtpFechaFin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaFin.Location = New System.Drawing.Point(72, 51)
        Me.dtpFechaFin.Name = "dtpFechaFin"
        Me.dtpFechaFin.Size = New System.Drawing.Size(80, 21)
        Me.dtpFechaFin.TabIndex = 111
        Me.dtpFechaFin.TodayButtonText = "Hoy"
        Me.dtpFechaFin.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        '
        'lblFechaFin
        '
        Me.lblFechaFin.AutoSize = True
        Me.lblFechaFin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaFin.Location = New System.Drawing.Point(72, 37)
        Me.lblFechaFin.Name = "lblFechaFin"
        Me.lblFechaFin.Size = New System.Drawing.Size(59, 13)
        Me.lblFechaFin.TabIndex = 112
        Me.lblFechaFin.Text = "Fecha final"
        '
        'dtpFechaInicio
        '
        Me.dtpFechaInicio.CustomFormat = "dd-MM-yyyy"
        Me.dtpFechaInicio.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        Me.dtpFechaInicio.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.dtpFechaInicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaInicio.Location = New System.Drawing.Point(72, 14)
        Me.dtpFechaInicio.Name = "dtpFechaInicio"
        Me.dtpFechaInicio.Size = New System.Drawing.Size(80, 21)
        Me.dtpFechaInicio.TabIndex = 109
        Me.dtpFechaInicio.TodayButtonText = "Hoy"
        Me.dtpFechaInicio.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        '
        'lblFechaInicio
        '
        Me.lblFechaInicio.AutoSize = True
        Me.lblFechaInicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaInicio.Location = New System.Drawing.Point(72, 0)
        Me.lblFechaInicio.Name = "lblFechaInicio"
        Me.lblFechaInicio.Size = New System.Drawing.Size(62, 13)
        Me.lblFechaInicio.TabIndex = 110
        Me.lblFechaInicio.Text = "Fecha inicio"
        '
        'btnConexionRemota
        '
        Me.btnConexionRemota.BackColor = System.Drawing.SystemColors.Window
        Me.btnConexionRemota.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConexionRemota.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConexionRemota.HighlightActiveButton = False
        Me.btnConexionRemota.Icon = CType(resources.GetObject("btnConexionRemota.Icon"), System.Drawing.Icon)
        Me.btnConexionRemota.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.btnConexionRemota.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnConexionRemota.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Near
        Me.btnConexionRemota.Location = New System.Drawing.Point(154, 0)
        Me.btnConexionRemota.Name = "btnConexionRemota"
        Me.btnConexionRemota.ShowFocusRectangle = False
        Me.btnConexionRemota.Size = New System.Drawing.Size(55, 72)
        Me.btnConexionRemota.TabIndex = 108
        Me.btnConexionRemota.Tag = ""
        Me.btnConexionRemota.Text = "Conexion remota"
        Me.btnConexionRemota.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.btnConexionRemota.UseThemes = False
        Me.btnConexionRemota.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'btnConfig
        '
        Me.btnConfig.BackColor = System.Drawing.SystemColors.Window
        Me.btnConfig.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfig.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfig.HighlightActiveButton = False
        Me.btnConfig.Icon = CType(resources.GetObject("btnConfig.Icon"), System.Drawing.Icon)
        Me.btnConfig.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.btnConfig.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnConfig.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Near
        Me.btnConfig.Location = New System.Drawing.Point(424, 0)
        Me.btnConfig.Name = "btnConfig"
        Me.btnConfig.ShowFocusRectangle = False
        Me.btnConfig.Size = New System.Drawing.Size(55, 72)
        Me.btnConfig.TabIndex = 107
        Me.btnConfig.Tag = ""
        Me.btnConfig.Text = "Config"
        Me.btnConfig.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.btnConfig.UseThemes = False
        Me.btnConfig.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'btnLocal
        '
        Me.btnLocal.BackColor = System.Drawing.SystemColors.Window
        Me.btnLocal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLocal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLocal.HighlightActiveButton = False
        Me.btnLocal.Icon = CType(resources.GetObject("btnLocal.Icon"), System.Drawing.Icon)
        Me.btnLocal.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.btnLocal.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnLocal.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Near
        Me.btnLocal.Location = New System.Drawing.Point(0, 0)
        Me.btnLocal.Name = "btnLocal"
        Me.btnLocal.ShowFocusRectangle = False
        Me.btnLocal.Size = New System.Drawing.Size(55, 72)
        Me.btnLocal.TabIndex = 99
        Me.btnLocal.Tag = ""
        Me.btnLocal.Text = "Archivos locales"
        Me.btnLocal.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.btnLocal.UseThemes = False
        Me.btnLocal.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'btnExport
        '
        Me.btnExport.BackColor = System.Drawing.SystemColors.Window
        Me.btnExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExport.Enabled = False
        Me.btnExport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.HighlightActiveButton = False
        Me.btnExport.Icon = CType(resources.GetObject("btnExport.Icon"), System.Drawing.Icon)
        Me.btnExport.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.btnExport.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnExport.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Near
        Me.btnExport.Location = New System.Drawing.Point(224, 0)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.ShowFocusRectangle = False
        Me.btnExport.Size = New System.Drawing.Size(55, 72)
        Me.btnExport.TabIndex = 80
        Me.btnExport.Tag = ""
        Me.btnExport.Text = "Exportar excel"
        Me.btnExport.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.btnExport.UseThemes = False
        Me.btnExport.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'frmMain
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(785, 562)
        Me.Controls.Add(Me.tab1)
        Me.Controls.Add(Me.pnlMain)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmMain"
        Me.Padding = New System.Windows.Forms.Padding(2)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CFDI 3.3 MiniPrinter"
        CType(Me.tab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab1.ResumeLayout(False)
        Me.tpFiles.ResumeLayout(False)
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tpXML.ResumeLayout(False)
        CType(Me.fctbXML, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlXML.ResumeLayout(False)
        Me.pnlXML.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtConnStr As System.Windows.Forms.TextBox
    Friend WithEvents lblConnStr As System.Windows.Forms.Label
    Friend WithEvents tab1 As Janus.Windows.UI.Tab.UITab
    Friend WithEvents txtCatalogs As System.Windows.Forms.TextBox
    Friend WithEvents lblCatalogos As System.Windows.Forms.Label
    Friend WithEvents btnExport As Janus.Windows.EditControls.UIButton
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents btnLocal As Janus.Windows.EditControls.UIButton
    Friend WithEvents tpXML As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents fctbXML As FastColoredTextBoxNS.FastColoredTextBox
    Friend WithEvents pnlXML As System.Windows.Forms.Panel
    Friend WithEvents chkWordwrap As System.Windows.Forms.CheckBox
    Friend WithEvents tpFiles As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents grid As Janus.Windows.GridEX.GridEX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkExpand As System.Windows.Forms.CheckBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnConfig As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnConexionRemota As Janus.Windows.EditControls.UIButton
    Friend WithEvents dtpFechaFin As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents lblFechaFin As System.Windows.Forms.Label
    Friend WithEvents dtpFechaInicio As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents lblFechaInicio As System.Windows.Forms.Label
    Friend WithEvents btnVistaPrevia As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnPrint As Janus.Windows.EditControls.UIButton
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
End Class
