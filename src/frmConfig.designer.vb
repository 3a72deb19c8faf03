<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfig
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfig))
        Me.btnSave = New Janus.Windows.EditControls.UIButton()
        Me.txtLogo = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblLogo = New System.Windows.Forms.Label()
        Me.txtUsuario = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblUsuario = New System.Windows.Forms.Label()
        Me.lblCuenta = New System.Windows.Forms.Label()
        Me.txtCuenta = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txtPassword = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.grpConexionRemota = New Janus.Windows.EditControls.UIGroupBox()
        Me.chkConexionRemota = New System.Windows.Forms.CheckBox()
        CType(Me.grpConexionRemota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpConexionRemota.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Window
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.HighlightActiveButton = False
        Me.btnSave.Icon = CType(resources.GetObject("btnSave.Icon"), System.Drawing.Icon)
        Me.btnSave.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.btnSave.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnSave.Location = New System.Drawing.Point(200, 160)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.ShowFocusRectangle = False
        Me.btnSave.Size = New System.Drawing.Size(91, 42)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Tag = ""
        Me.btnSave.Text = "Guardar"
        Me.btnSave.TextHorizontalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.btnSave.UseThemes = False
        Me.btnSave.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtLogo
        '
        Me.txtLogo.ButtonImage = CType(resources.GetObject("txtLogo.ButtonImage"), System.Drawing.Image)
        Me.txtLogo.ButtonImageSize = New System.Drawing.Size(16, 16)
        Me.txtLogo.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Image
        Me.txtLogo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLogo.Location = New System.Drawing.Point(40, 8)
        Me.txtLogo.Name = "txtLogo"
        Me.txtLogo.Size = New System.Drawing.Size(256, 24)
        Me.txtLogo.TabIndex = 14
        '
        'lblLogo
        '
        Me.lblLogo.AutoSize = True
        Me.lblLogo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogo.Location = New System.Drawing.Point(8, 12)
        Me.lblLogo.Name = "lblLogo"
        Me.lblLogo.Size = New System.Drawing.Size(30, 13)
        Me.lblLogo.TabIndex = 15
        Me.lblLogo.Text = "Logo"
        '
        'txtUsuario
        '
        Me.txtUsuario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuario.Location = New System.Drawing.Point(72, 24)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(208, 21)
        Me.txtUsuario.TabIndex = 18
        '
        'lblUsuario
        '
        Me.lblUsuario.AutoSize = True
        Me.lblUsuario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsuario.Location = New System.Drawing.Point(8, 27)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(43, 13)
        Me.lblUsuario.TabIndex = 19
        Me.lblUsuario.Text = "Usuario"
        '
        'lblCuenta
        '
        Me.lblCuenta.AutoSize = True
        Me.lblCuenta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCuenta.Location = New System.Drawing.Point(8, 51)
        Me.lblCuenta.Name = "lblCuenta"
        Me.lblCuenta.Size = New System.Drawing.Size(42, 13)
        Me.lblCuenta.TabIndex = 21
        Me.lblCuenta.Text = "Cuenta"
        '
        'txtCuenta
        '
        Me.txtCuenta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCuenta.Location = New System.Drawing.Point(72, 48)
        Me.txtCuenta.Name = "txtCuenta"
        Me.txtCuenta.Size = New System.Drawing.Size(208, 21)
        Me.txtCuenta.TabIndex = 20
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(8, 75)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(63, 13)
        Me.lblPassword.TabIndex = 23
        Me.lblPassword.Text = "Contraseña"
        '
        'txtPassword
        '
        Me.txtPassword.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(72, 72)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(208, 21)
        Me.txtPassword.TabIndex = 22
        '
        'grpConexionRemota
        '
        Me.grpConexionRemota.BorderColor = System.Drawing.Color.SteelBlue
        Me.grpConexionRemota.Controls.Add(Me.chkConexionRemota)
        Me.grpConexionRemota.Controls.Add(Me.txtUsuario)
        Me.grpConexionRemota.Controls.Add(Me.lblPassword)
        Me.grpConexionRemota.Controls.Add(Me.lblUsuario)
        Me.grpConexionRemota.Controls.Add(Me.txtPassword)
        Me.grpConexionRemota.Controls.Add(Me.txtCuenta)
        Me.grpConexionRemota.Controls.Add(Me.lblCuenta)
        Me.grpConexionRemota.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpConexionRemota.Location = New System.Drawing.Point(8, 40)
        Me.grpConexionRemota.Name = "grpConexionRemota"
        Me.grpConexionRemota.Size = New System.Drawing.Size(288, 104)
        Me.grpConexionRemota.TabIndex = 24
        Me.grpConexionRemota.Text = "       Conexion Remota"
        '
        'chkConexionRemota
        '
        Me.chkConexionRemota.AutoSize = True
        Me.chkConexionRemota.Checked = True
        Me.chkConexionRemota.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkConexionRemota.Location = New System.Drawing.Point(12, 0)
        Me.chkConexionRemota.Name = "chkConexionRemota"
        Me.chkConexionRemota.Size = New System.Drawing.Size(15, 14)
        Me.chkConexionRemota.TabIndex = 25
        Me.chkConexionRemota.UseVisualStyleBackColor = True
        '
        'frmConfig
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(304, 214)
        Me.Controls.Add(Me.grpConexionRemota)
        Me.Controls.Add(Me.lblLogo)
        Me.Controls.Add(Me.txtLogo)
        Me.Controls.Add(Me.btnSave)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuración"
        CType(Me.grpConexionRemota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpConexionRemota.ResumeLayout(False)
        Me.grpConexionRemota.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSave As Janus.Windows.EditControls.UIButton
    Friend WithEvents txtLogo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblLogo As System.Windows.Forms.Label
    Friend WithEvents txtUsuario As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblUsuario As System.Windows.Forms.Label
    Friend WithEvents lblCuenta As System.Windows.Forms.Label
    Friend WithEvents txtCuenta As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents grpConexionRemota As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents chkConexionRemota As System.Windows.Forms.CheckBox
End Class
