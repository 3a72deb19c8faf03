' Loads and saves eight application settings between the appSettings section of the executable's
' own .config file and shared properties, so every caller reads one process-wide copy. Load must
' run before the properties hold stored values, and Save writes whatever they hold at that moment.
Option Strict Off
Imports System.Configuration
Public Class Config
    ''' <summary>
    ''' These empty-string and False defaults are what callers see until Load succeeds.
    ''' </summary>
    Public Shared Property Marca As String = ""
    Public Shared Property ConexionRemota As Boolean = False
    Public Shared Property Usuario As String = ""
    Public Shared Property Cuenta As String = ""
    Public Shared Property Password As String = ""
    Public Shared Property FechaInicio As String = ""
    Public Shared Property FechaFinal As String = ""
    Public Shared Property Logo As String = ""

    Public Shared Sub Load()
        Try
            ' Looking up a key that is absent from appSettings yields Nothing, so reading .Value
            ' throws and control jumps to the Catch. Properties assigned before the failing key
            ' keep their new values, and later ones keep their old ones.
            Dim objConfiguration As System.Configuration.Configuration = ConfigurationManager.OpenExeConfiguration(System.Windows.Forms.Application.ExecutablePath)

            Marca = CStr2(objConfiguration.AppSettings.Settings("Marca").Value, "")
            ConexionRemota = CBool2(objConfiguration.AppSettings.Settings("ConexionRemota").Value)
            Usuario = CStr2(objConfiguration.AppSettings.Settings("Usuario").Value, "")
            Cuenta = CStr2(objConfiguration.AppSettings.Settings("Cuenta").Value, "")
            Password = CStr2(objConfiguration.AppSettings.Settings("Password").Value, "")
            FechaInicio = CStr2(objConfiguration.AppSettings.Settings("FechaInicio").Value, "")
            FechaFinal = CStr2(objConfiguration.AppSettings.Settings("FechaFinal").Value, "")
            Logo = objConfiguration.AppSettings.Settings("Logo").Value

        Catch ex As Exception
            ErrHandler(ex)
        End Try
    End Sub
	
    Public Shared Sub Save()
        Try
            Dim objConfiguration As System.Configuration.Configuration = ConfigurationManager.OpenExeConfiguration(System.Windows.Forms.Application.ExecutablePath)

            objConfiguration.AppSettings.Settings("Marca").Value = Marca
            ' Option Strict Off lets the Boolean convert implicitly, storing "True" or "False" as
            ' text.
            objConfiguration.AppSettings.Settings("ConexionRemota").Value = ConexionRemota
            objConfiguration.AppSettings.Settings("Usuario").Value = Usuario
            objConfiguration.AppSettings.Settings("Cuenta").Value = Cuenta
            objConfiguration.AppSettings.Settings("Password").Value = Password
            objConfiguration.AppSettings.Settings("FechaInicio").Value = FechaInicio
            objConfiguration.AppSettings.Settings("FechaFinal").Value = FechaFinal
            objConfiguration.AppSettings.Settings("Logo").Value = Logo

            ' Reached only if every key above exists, so a missing key means nothing is written;
            ' Modified mode writes back just the changed settings.
            objConfiguration.Save(ConfigurationSaveMode.Modified)
        Catch ex As Exception
            ErrHandler(ex)
        End Try
    End Sub
End Class
