Imports Telerik.WebControls
Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Web
Imports System.Web.Security
Imports System.Security.Cryptography
Imports System.Runtime.Serialization.Formatters.Binary

Namespace PluginKit
Public Class TLPluginPage
    Inherits System.Web.UI.Page

    Public Function GetCurrentWorkshopID() As Long
        Dim workshopID As Long = 0
        Try
            workshopID = CType(Session("Workshop_ID"), Long)
        Catch
        End Try
        Return workshopID
    End Function

    Public Function GetCurrentUserID() As Long
        Dim UserID As Long = 0
        Try
            UserID = CType(Session("User_ID"), Long)
        Catch
        End Try
        Return UserID
    End Function

    Public Overrides Property StyleSheetTheme() As String
        Get
            Return MyBase.StyleSheetTheme
        End Get
        Set(ByVal value As String)
            MyBase.StyleSheetTheme = "VelroRex"
        End Set
    End Property

    Private Sub Page_PreInit(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PreInit
        Theme = "VelroRex"
    End Sub

    Public Function GetPluginManager(ByVal _pluginName As String, ByVal _pluginVersion As Integer) As TLPluginManager
        CheckSessionState()

        Dim key As String = String.Format("{0}_{1}", TLPluginManagerFactory.Key(Session), Defines.Common.GetSubdomainName())
        Dim factory As TLPluginManagerFactory = DirectCast(Application.Get(key), TLPluginManagerFactory)
        If factory IsNot Nothing Then
            Return factory.CreateInstance(_pluginName, _pluginVersion, GetCurrentWorkshopID(), GetCurrentUserID())
        End If
        Return Nothing
    End Function

    Private Sub CheckSessionState()
        Dim key As String = CType(Session("DatabaseServerKey"), String)
        If String.IsNullOrEmpty(key) Then
            'forsible logout
            Session.Abandon()
            FormsAuthentication.SignOut()
            Defines.Common.SubRedirect(Response, FormsAuthentication.LoginUrl)
        End If
    End Sub

    Public ReadOnly Property TimeZoneOffset() As Integer
        Get
            Dim ClientOffset As String = Session("VelroRex.ClientTimeZoneOffset").ToString()
            If IsNumeric(ClientOffset) Then
                Return CType(Session("VelroRex.ClientTimeZoneOffset"), Integer)
            End If
            Return 0
        End Get
    End Property

    Public Function DateTimeToLocal(ByVal dt As Date) As DateTime
        Return TLFrameWorkBL.DateTimeToLocal(dt, TimeZoneOffset)
    End Function

    Public Function DateTimeToUMC(ByVal dt As Date) As DateTime
        Return TLFrameWorkBL.DateTimeToUMC(dt, TimeZoneOffset)
    End Function

#Region " Состояния страниц "

    Protected Overrides Function LoadPageStateFromPersistenceMedium() As Object

        Dim viewState As String = Request.Form("__VSTATE")

        Dim bytes() As Byte = Convert.FromBase64String(viewState)

        'TL defer, дальше работаем с потоком, в котором уже лежит бинарное представление состояний
        bytes = Compression.Decompress(bytes)

        'Используем стандартное представление с LosFormatter
        Dim formatter As LosFormatter = CreateStateFormatter()
        Dim stateObjects As Object = formatter.Deserialize(Convert.ToBase64String(bytes))

        If TypeOf (stateObjects) Is Pair Then
            Dim statePair As Pair = DirectCast(stateObjects, Pair)
            Me.PageStatePersister.ControlState = statePair.First
            Me.PageStatePersister.ViewState = statePair.Second
        End If

        Return stateObjects

    End Function

    Protected Overrides Sub SavePageStateToPersistenceMedium(ByVal vState As Object)

        ' Use a class to serialize and compress the view state object into a
        '    Base-64 string.
        Dim formatter As LosFormatter = CreateStateFormatter()

        'Переводим объект в строку формат Base64
        Dim writer As New StringWriter
        formatter.Serialize(writer, vState)
        Dim viewStateString As String = writer.ToString()

        Dim bytes() As Byte = Convert.FromBase64String(viewStateString)

        'TL defer, жмем здесь
        bytes = Compression.Compress(bytes)

        'Показываем скрытому полю __VSTATE Base64 строку
        ScriptManager.RegisterHiddenField(Me, "__VSTATE", Convert.ToBase64String(bytes))

    End Sub

    Private Function CreateStateFormatter() As LosFormatter
        Dim macKeyModifier As String = ViewStateUserKey
        Return New LosFormatter(True, macKeyModifier)
    End Function

#End Region


End Class
End Namespace
