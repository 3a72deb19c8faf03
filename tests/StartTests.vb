Imports CFDI33MiniPrinter

''' <summary>
''' Every UI test class shares this xUnit collection, so they run one at a time. They share the UI
''' thread, the config file and the default main form.
''' </summary>
<Collection("UI")>
Public Class StartTests
    Implements IDisposable

    <Fact>
    Public Sub Start_OpensMainWindowForConfiguredBrand()
        ' Marca FL selects the FL logo and icon. The end date is given with dashes and the start
        ' date with slashes, yet both show as day-month-year.
        SetConfig("Marca", "FL", "ConexionRemota", "True", "FechaInicio", "01/03/2018", "FechaFinal", "15-03-2018")
        Run(Sub()
                Dim frm As frmMain = MainForm()
                ' MainForm returns the same object as the program's default frmMain instance.
                Assert.Same(Global.CFDI33MiniPrinter.My.MyProject.Forms.frmMain, frm)
                frm.Show()
                Application.DoEvents()
                Assert.Equal("CFDI 3.3 MiniPrinter v" & Global.CFDI33MiniPrinter.My.MyProject.Application.Info.Version.ToString(), frm.Text)
                Assert.True(IO.Directory.Exists(Com.XmlPath))
                Assert.True(IO.Directory.Exists(Com.TmpPath))
                Assert.True(frm.dtpFechaInicio.Enabled AndAlso frm.btnConexionRemota.Enabled)
                Assert.Equal("01-03-2018", frm.dtpFechaInicio.Text)
                Assert.Equal("15-03-2018", frm.dtpFechaFin.Text)
                ' A single pixel is compared to show that the FL logo resource is the image
                ' displayed.
                Assert.Equal(Global.CFDI33MiniPrinter.My.Resources.LogoMiniPrinterFL.GetPixel(0, 0), CType(frm.picLogo.Image, Bitmap).GetPixel(0, 0))
                Assert.Equal(Global.CFDI33MiniPrinter.My.Resources.icoMINIPRINTFL.ToBitmap().GetPixel(0, 0), frm.Icon.ToBitmap().GetPixel(0, 0))
                Assert.True(frm.grid.GroupByBoxVisible)
                ' Grouping by header and the manual filter row are enabled from the start.
                Assert.Equal(Janus.Windows.GridEX.FilterMode.Manual, frm.grid.FilterMode)
            End Sub)
        Assert.Empty(Messages)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseMainForm()
    End Sub
End Class
