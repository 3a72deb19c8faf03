Imports System.IO
Imports CFDI33MiniPrinter

''' <summary>
''' Conexion remota, against the ConexionRemota stand-in that .ci/run starts with
''' stubs/ConexionRemota/setup.sh on ~/ConexionRemota, for these credentials.
''' </summary>
<Collection("UI")>
Public Class RemoteTests
    Implements IDisposable

    ''' <summary>
    ''' These are the credentials the remote service accepts. The wrong-password test overrides only
    ''' Password.
    ''' </summary>
    Private Const Usuario As String = "demo", Cuenta As String = "DEMO010101AAA", Password As String = "contrasena"

    Private Shared Function Connect(ParamArray settings As String()) As frmMain
        ' The extra settings come after the defaults, and SetConfig applies pairs in order. A
        ' later pair therefore wins, as in Password "otra" replacing "contrasena".
        SetConfig({"ConexionRemota", "True", "Usuario", Usuario, "Cuenta", Cuenta, "Password", Password}.Concat(settings).ToArray())
        Dim frm As frmMain = Nothing
        Run(Sub()
                frm = MainForm()
                frm.Show()
                frm.btnConexionRemota.PerformClick()
            End Sub)
        Return frm
    End Function

    <Fact>
    Public Sub Remote_DownloadsThePeriodInBlocksOf20()
        ' Old XML files in the service folder are deleted, so exactly the files written below are
        ' offered.
        Dim folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "ConexionRemota")
        For Each old As String In Directory.GetFiles(folder, "*.xml")
            File.Delete(old)
        Next
        For i As Integer = 1 To 45
            ' The UUID carries i padded to eight digits. The day is (i Mod 31)+1, from 1 to 31, so
            ' every file falls in March. For example, i = 45 gives 2018-03-15T21:00:00.
            File.WriteAllText(Path.Combine(folder, i & ".xml"), Invoice($"{i:00000000}-AAAA-4AAA-8AAA-AAAAAAAAAAAA", $"2018-03-{(i Mod 31) + 1:00}T{i Mod 24:00}:00:00"))
        Next
        ' These two invoices lie just outside the period on either side, so they must not be
        ' downloaded.
        File.WriteAllText(Path.Combine(folder, "feb.xml"), Invoice("FEB00000-AAAA-4AAA-8AAA-AAAAAAAAAAAA", "2018-02-28T23:00:00"))
        File.WriteAllText(Path.Combine(folder, "abr.xml"), Invoice("ABR00000-AAAA-4AAA-8AAA-AAAAAAAAAAAA", "2018-04-01T00:00:00"))
        Dim progress As New List(Of String)
        Dim frm As frmMain = Nothing
        Run(Sub()
                frm = MainForm()
                ' MainForm returns the default instance, as StartTests asserts. The form that
                ' Connect shows is therefore this one, and the handler sees its tab title change.
                AddHandler frm.tpFiles.TextChanged, Sub() progress.Add(frm.tpFiles.Text)
            End Sub)
        Connect("FechaInicio", "01/03/2018", "FechaFinal", "31/03/2018")
        Assert.Empty(Messages)
        ' The files are downloaded in blocks of 20: 20/45 = 44.44%, 40/45 = 88.89% and 45/45 =
        ' 100.00%.
        Assert.Equal({"Descargando archivos 1 - 20/45 = 44.44%", "Descargando archivos 21 - 40/45 = 88.89%", "Descargando archivos 41 - 45/45 = 100.00%"}, progress.Where(Function(p) p.StartsWith("Descargando")))
        Assert.Equal(45, Directory.GetFiles(Com.XmlPath, "*.xml").Length)
        ' Each downloaded file is named by its UUID.
        Assert.True(File.Exists(Com.XmlPath & "00000045-AAAA-4AAA-8AAA-AAAAAAAAAAAA.xml"))
        Run(Sub() Assert.Equal(45, frm.grid.RowCount))
    End Sub

    <Fact>
    Public Sub Remote_WrongPasswordShowsServiceMessage()
        Connect("Password", "otra", "FechaInicio", "01/03/2018", "FechaFinal", "31/03/2018")
        Assert.Contains("Usuario, cuenta o contraseña incorrectos.", Messages.Single())
    End Sub

    <Fact>
    Public Sub Remote_RefusesEndBeforeStartAndPeriodOverAMonth()
        Connect("FechaInicio", "10/03/2018", "FechaFinal", "09/03/2018")
        Assert.Contains("La fecha final debe ser mayor o igual a la fecha inicio.", Messages.Single())
        ' CloseMainForm also clears Messages, so Single below sees only the second refusal.
        CloseMainForm()
        ' The period 01/03 to 01/04 is one day longer than a month.
        Connect("FechaInicio", "01/03/2018", "FechaFinal", "01/04/2018")
        Assert.Contains("El período entre la fecha inicio y la fecha final puede ser de 1 mes máximo.", Messages.Single())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseMainForm()
        SetConfig()
    End Sub
End Class
