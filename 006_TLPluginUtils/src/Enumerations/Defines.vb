Imports System.Configuration
Imports System.Web

Namespace Enumerations

''' <summary>
''' The rest of Defines: container visibility, system setting names, the web helpers for the
''' company subdomain, the built-in Mail and Calendar objects and the notification flags.
''' </summary>
Partial Public Module Defines
    ''' <summary>
    ''' Which containers a query sees; the values are those of the service's WSVisibilityType, plus
    ''' cvtNoLimit for no workshop restriction.
    ''' </summary>
    Public Enum CntVisibilityType
        cvtPrivate = 0
        cvtSpace = 1
        cvtPublic = 2
        cvtNoLimit = 3
    End Enum

    ''' <summary>
    ''' Bits of a user's notification mask (see TBLContainersBL.LoadNotifications).
    ''' </summary>
    Public Enum TLNotifications
        DueDate = 2
    End Enum

    ''' <summary>
    ''' Names of rows in tblSystemSettings, and the workflow service's address from the
    ''' application's settings.
    ''' </summary>
    Public Class SystemSettings
        Public Const TLWorkshopCaption As String = "Velrorex.SystemSettings.TLWorkshopCaption"
        Public Const TLVelrorexCaption As String = "Velrorex.SystemSettings.TLVelrorexCaption"
        Public Const TLUserCaption As String = "Velrorex.SystemSettings.TLUserCaption"
        Public Const TLCompanyCaption As String = "Velrorex.SystemSettings.TLCompanyCaption"

        ''' <summary>
        ''' The appSettings value "NISTWSURL"; Nothing when it is not set.
        ''' </summary>
        Public Shared ReadOnly Property NISTWSURL As String
            Get
                Return ConfigurationManager.AppSettings("NISTWSURL")
            End Get
        End Property
    End Class

    Public Class Common
        ''' <summary>
        ''' The first label of the current request's host: "acme" for acme.example.com.
        ''' </summary>
        Public Shared Function GetSubdomainName() As String
            Return HttpContext.Current.Request.Url.Host.Split("."c)(0)
        End Function

        ''' <summary>
        ''' Redirects to url on the current subdomain and ends the response.
        ''' </summary>
        Public Shared Sub SubRedirect(ByVal response As HttpResponse, ByVal url As String)
            response.Redirect(url, True)
        End Sub
    End Class

    Public Class MailObjectData
        Public Const Name As String = "Mail"
        Public Const Description As String = "Mail"
        Public Const DefaultFilePath As String = "Mail/Mail.aspx"
        Public Const Icon_Path As String = "images/mail.png"
        Public Const Icon As String = "images/mail_large.png"
        Public Const Version As Integer = 1
    End Class

    Public Class CalendarObjectData
        Public Const Name As String = "Calendar"
        Public Const Description As String = "Calendar"
        Public Const DefaultFilePath As String = "Calendar/Calendar.aspx"
        Public Const Icon_Path As String = "images/calendar.png"
        Public Const Icon As String = "images/calendar_large.png"
        Public Const Version As Integer = 1
    End Class
End Module

End Namespace
