''' <summary>
''' Loads the shared Config into this form's controls and writes them back on save. On load, an
''' empty start or end date is filled with today's date in dd-MM-yyyy form. Saving rejects a period
''' longer than one month. It then stores the trimmed field values, persists Config, and pushes the
''' remote-connection flag and dates into frmMain's controls before closing. Errors from load and
''' save go to ErrHandler.
''' </summary>
Public Class frmConfig

    Private Sub frmConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.icoConfig
            btnSave.Icon = My.Resources.icoGuardar

            Config.Load()
            chkConexionRemota.Checked = CBool2(Config.ConexionRemota)
            txtLogo.Text = Config.Logo
            txtUsuario.Text = CStr2(Config.Usuario, "")
            txtCuenta.Text = CStr2(Config.Cuenta, "")
            txtPassword.Text = CStr2(Config.Password, "")

            If Config.FechaInicio = "" Then Config.FechaInicio = Now.ToString("dd-MM-yyyy")
            If Config.FechaFinal = "" Then Config.FechaFinal = Now.ToString("dd-MM-yyyy")
        Catch ex As Exception
            ErrHandler(ex)
        End Try
    End Sub

    Private Sub txtLogo_ButtonClick(sender As Object, e As System.EventArgs) Handles txtLogo.ButtonClick
        Using _OpenFileDialog As New OpenFileDialog
            With _OpenFileDialog
                .Multiselect = False
                .Filter = "Image Files (*.png *.jpg *.bmp) |*.png; *.jpg; *.bmp|All Files(*.*) |*.*"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    txtLogo.Text = .FileName
                    ' Config.Logo changes here, before any save, so the in-memory setting already
                    ' holds the picked path.
                    Config.Logo = txtLogo.Text
                End If
            End With
        End Using
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Try
            ' The end date may be exactly one month after the start: with a start of 15-01, an end
            ' of 15-02 passes and an end of 16-02 throws.
            If CDate2(Config.FechaFinal) > CDate2(Config.FechaInicio).AddMonths(1) Then
                ' The Catch below passes this to ErrHandler, so nothing is saved and the form
                ' stays open.
                Throw New Exception("El período es de máximo 1 mes.")
            End If

            Config.ConexionRemota = chkConexionRemota.Checked
            Config.Usuario = txtUsuario.Text.Trim
            Config.Cuenta = txtCuenta.Text.Trim
            Config.Password = txtPassword.Text.Trim
            Config.Logo = txtLogo.Text.Trim
            Config.Save()

            ' Actualizamos conexion remota
            frmMain.lblFechaInicio.Enabled = Config.ConexionRemota
            ' frmMain's date range controls are usable only while remote connection is on.
            frmMain.dtpFechaInicio.Enabled = Config.ConexionRemota
            frmMain.lblFechaFin.Enabled = Config.ConexionRemota
            frmMain.dtpFechaFin.Enabled = Config.ConexionRemota

            frmMain.dtpFechaInicio.Text = CStr2(Config.FechaInicio, "")
            frmMain.dtpFechaFin.Text = CStr2(Config.FechaFinal, "")

            frmMain.btnConexionRemota.Enabled = Config.ConexionRemota

            Me.Close()
        Catch ex As Exception
            ErrHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The credential boxes are editable only while remote connection is checked.
    ''' </summary>
    Private Sub chkConexionRemota_CheckedChanged(sender As Object, e As EventArgs) Handles chkConexionRemota.CheckedChanged
        txtUsuario.Enabled = chkConexionRemota.Checked
        txtCuenta.Enabled = chkConexionRemota.Checked
        txtPassword.Enabled = chkConexionRemota.Checked
    End Sub
End Class
