Imports CFDI33MiniPrinter

''' <summary>The Config window.</summary>
<Collection("UI")>
Public Class ConfigTests
    Implements IDisposable

    ''' <summary>
    ''' The test covers two lifetimes of the main window. The first checks that the config dialog
    ''' refuses a long period and then saves. The second, after CloseMainForm, checks that the saved
    ''' values are read back from the config file.
    ''' </summary>
    <Fact>
    Public Sub Config_RefusesLongPeriodThenSavesAndMainWindowFollows()
        ' A period from 01/01 to 15/03 is longer than a month, so the first Save must be refused.
        ' ConexionRemota keeps SetConfig's default of False.
        SetConfig("Usuario", "ana", "Cuenta", "c1", "Password", "x", "FechaInicio", "01/01/2018", "FechaFinal", "15/03/2018")
        Dim logo As String = IO.Path.Combine(NewFolder(), "logo.png")
        ' The logo is copied from the repository's resources, found by climbing four folders up
        ' from the test binaries' folder.
        IO.File.WriteAllBytes(logo, IO.File.ReadAllBytes(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", "Resources", "LogoMiniprinterFD.png")))
        Dim shown As String = Nothing, stayedOpen As Boolean, refusal As String = Nothing
        Dim frm As frmMain = Nothing
        Run(Sub()
                frm = MainForm()
                frm.Show()
                Answer(Of frmConfig)(Sub(f)
                                         ' The values are read as the dialog loaded them from
                                         ' config. The expected "ana|c1|x|False|False" also shows
                                         ' that the password box is disabled while remote
                                         ' connection is unchecked.
                                         shown = f.txtUsuario.Text & "|" & f.txtCuenta.Text & "|" & f.txtPassword.Text & "|" & f.chkConexionRemota.Checked & "|" & f.txtPassword.Enabled
                                         f.btnSave.PerformClick()
                                         ' By the time PerformClick returns, Ui's timer has closed
                                         ' the message box and recorded its text. Visible then
                                         ' tells whether the refusal kept the dialog open.
                                         stayedOpen = f.Visible
                                         refusal = Messages.LastOrDefault()
                                         ' Setting FechaFinal directly shortens the period to
                                         ' 01/01–31/01, so the second Save passes the date check.
                                         Config.FechaFinal = "31/01/2018"
                                         ' This is registered before the logo button is pressed,
                                         ' so the file dialog it opens is answered by ChooseFile
                                         ' with the copied logo.
                                         Answer(Function(d) d.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm", Sub(d) ChooseFile(d, logo))
                                         ' The EditBox's button-click event is raised through its
                                         ' private delegate field.
                                         GetType(Janus.Windows.GridEX.EditControls.EditBox).GetField("ButtonClickEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f.txtLogo).Invoke(f.txtLogo, EventArgs.Empty)
                                         f.chkConexionRemota.Checked = True
                                         f.txtUsuario.Text = "beto"
                                         f.btnSave.PerformClick()
                                     End Sub)
                ' The config window opens last. The handler registered above then runs from the
                ' timer once frmConfig is shown.
                frm.btnConfig.PerformClick()
            End Sub)
        Assert.Equal("ana|c1|x|False|False", shown)
        Assert.True(stayedOpen)
        Assert.Contains("El período es de máximo 1 mes.", refusal)
        Run(Sub()
                Assert.True(frm.btnConexionRemota.Enabled AndAlso frm.dtpFechaInicio.Enabled AndAlso frm.lblFechaFin.Enabled)
                Assert.Equal("31-01-2018", frm.dtpFechaFin.Text)
            End Sub)
        ' Only the refusal appears, so the successful save showed no message box.
        Assert.Single(Messages)

        ' Recreating the main window makes it read the settings again. The asserts below therefore
        ' prove that the save reached the config file.
        CloseMainForm()
        Run(Sub()
                frm = MainForm()
                frm.Show()
                Assert.Equal("beto", Config.Usuario)
                Assert.Equal(logo, Config.Logo)
                Assert.True(frm.btnConexionRemota.Enabled)
            End Sub)
    End Sub

    ''' <summary>Types path into Mono's file dialog and clicks its Open button.</summary>
    Private Shared Sub ChooseFile(dialog As Form, path As String)
        Const Hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' The message box form keeps its FileDialog in the private field owner. The combo box and
        ' button are then reached through FileDialog's private fields.
        Dim fileDialog As Object = dialog.GetType().GetField("owner", Hidden).GetValue(dialog)
        CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(fileDialog), ComboBox).Text = path
        CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(fileDialog), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' The default settings are restored, so later tests do not see this test's user, logo or
    ''' remote flag.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseMainForm()
        SetConfig()
    End Sub
End Class
