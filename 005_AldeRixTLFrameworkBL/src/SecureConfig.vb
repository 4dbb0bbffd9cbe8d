Imports System.Web

Partial Public Class SecureConfig
    Inherits Configuration
    Private Const APP_KEY As String = "SecureConfig"

    Public Const CONNECTION_STRING_PELSALIO As String = "ConnStrPELSALIO"
    Public Const CONNECTION_STRING_SIGNUP As String = "ConnStrSignup"
    Public Const DBTYPE_SIGNUP As String = "DbTypeSignup"
    Public Const BLANK_DB_PATH As String = "BlankDbPath"
    Public Const NEW_DB_PATH As String = "NewDbPath"
    Public Const CONNECTION_STRING_TEMPLATE As String = "ConnStrTemplate"
    Public Const BACKUP_CMD_APP As String = "BackupCmdApp"
    Public Const BACKUP_CMD_ARGS As String = "BackupCmdArgs"
    Public Const RESTORE_CMD_APP As String = "RestoreCmdApp"
    Public Const RESTORE_CMD_ARGS As String = "RestoreCmdArgs"
    Public Const USE_SIGNUP_UDF As String = "UseSignupUDF"
    Public Const SIGNUP_DB_USER As String = "SignupDbUser"
    Public Const SIGNUP_DB_PASSWORD As String = "SignupDbPassword"
    Public Const DATA_DYNAMICS_LIC As String = "DataDynamicsARLic"
    Public Const SMTP_LOGIN As String = "SMTPLogin"
    Public Const SMTP_PASSWORD As String = "SMTPPassword"
    Public Const SMTP_SERVER As String = "SmtpServer"
    Public Const SMTP_PORT As String = "SMTPPort"
    Public Const DAILY_APPS_QUOTA As String = "DailyAppsPerUserQuota"
    Public Const TOTAL_APPS_QUOTA As String = "TotalAppsPerUserQuota"
    Public Const PluginMarketName As String = "PluginMarketName"


    Public Shared Function Setting(ByVal Key As String) As String
        Dim Config As SecureConfig = CType(HttpContext.Current.Application(APP_KEY), SecureConfig)
        If Config Is Nothing Then
            Config = New SecureConfig

            Dim SecureConfigFile As String = System.Configuration.ConfigurationManager.AppSettings.Get("SMConfigFile")
            Config.LoadFromFile(SecureConfigFile)

            HttpContext.Current.Application(APP_KEY) = Config
        End If
        Dim Value As String = Config(Key)

        If Value Is Nothing Then
            Return ""
        Else
            Return Value
        End If

    End Function

    Public Shared Function Setting(ByVal Key As String, ByVal DefaultValue As Integer) As Integer
        Try
            Dim value As String = Setting(Key)
            If String.IsNullOrWhiteSpace(value) Then Return DefaultValue
            Return Integer.Parse(value)
        Catch ex As Exception
            Return DefaultValue
        End Try
    End Function

    Public Shared Function SettingAsDbType(ByVal Key As String) As TLDBUtils.Enumerations.TLDBTYPE
        Return CType([Enum].Parse(GetType(TLDBUtils.Enumerations.TLDBTYPE), Setting(Key)), TLDBUtils.Enumerations.TLDBTYPE)
    End Function

End Class
