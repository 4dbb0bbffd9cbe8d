Imports Telerik.WebControls
Imports Microsoft.VisualBasic
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Web
Imports System.Collections.Specialized
Imports System.Security.Cryptography
Imports System.Runtime.Serialization.Formatters.Binary
Namespace PluginKit
Public Class TLPluginWorkshopPage
    Inherits TLPluginPage

    Public Overridable Function tlListItems() As TLTableJoinerList
        Return Nothing
    End Function

#Region "StyleSheet"
    Public Overrides Property StyleSheetTheme() As String
        Get
            Return MyBase.StyleSheetTheme
        End Get
        Set(ByVal value As String)
            If Request.QueryString("OpenInContainer") = "1" Then
                MyBase.StyleSheetTheme = "VelroRex"
            Else
                MyBase.StyleSheetTheme = String.Empty
            End If
        End Set
    End Property

    Private Sub Page_PreInit(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PreInit
        If Request.QueryString("OpenInContainer") = "1" Then
            Theme = String.Empty
        ElseIf Request.QueryString("OpenInContainer") = "2" Then
            Theme = "VelroRex"
        End If
    End Sub
#End Region

#Region "ExistsItem"
    Private Function GetPluginPath(ByVal pluginName As String, ByVal PluginVersion As Integer) As String
        Return String.Format("Plugins/{0}/{1}_{2}", Defines.Common.GetSubdomainName(), pluginName, PluginVersion)
    End Function

    ''' <summary>
    ''' Возвращает скрипт открытия Item-а плагина
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetExistsItemScript(ByVal pluginName As String, ByVal pluginVersion As Integer, ByVal AddReturn As Boolean, Optional ByVal pluginRecordID As Long = 0, Optional ByVal openAsVirtual As Boolean = False, Optional ByVal params As NameValueCollection = Nothing) As String
        'Попробуем получить дефинишн плагина
        Dim pluginManager As TLPluginManager = GetPluginManager(pluginName, pluginVersion)
        If pluginManager Is Nothing Then Return Nothing
        Dim pluginDef As TLPluginDef = pluginManager.PluginDef
        If pluginDef Is Nothing Then Return Nothing

        Dim MainContainer As String
        If Not openAsVirtual Then
            MainContainer = pluginDef.PluginXmlDef.MainContainerPage()
        Else
            MainContainer = "VPItem.aspx"
        End If
        If MainContainer.Trim = "" Then Return Nothing

        Dim Location As String = String.Format("{0}://", Common.GetHostScheme()) + Request.Headers("host") + Request.ApplicationPath

        'мы должны определить нужный тег для открытия, конфигурируется в XML, для разных плагинов может быть разный
        Dim WindowScript As String = String.Format("{0}/{1}&OpenType=Open&RecordID={2}", Location + "/PluginManagement/CntPluginFrame.aspx?PluginPage=" + GetPluginPath(pluginName, 1), MainContainer, pluginRecordID.ToString())

        'Формируем передаваемые скрипту параметры
        If Not params Is Nothing AndAlso params.Count > 0 Then
            For Each param As String In params.Keys
                WindowScript = String.Format("{0}&{1}={2}", WindowScript, param, params(param))
            Next
        End If

        Dim FullScript As String = "newWindow = window.open('" + WindowScript + "');newWindow.opener = self;"
        If AddReturn Then FullScript += "return false;"

        Return FullScript
    End Function

    Public Function GetExistsLightItemScript(ByVal pluginName As String, ByVal pluginVersion As Integer, ByVal AddReturn As Boolean, Optional ByVal pluginRecordID As Long = 0, Optional ByVal openAsVirtual As Boolean = False, Optional ByVal params As NameValueCollection = Nothing) As String
        'Попробуем получить дефинишн плагина
        Dim pluginManager As TLPluginManager = GetPluginManager(pluginName, pluginVersion)
        If pluginManager Is Nothing Then Return Nothing
        Dim pluginDef As TLPluginDef = pluginManager.PluginDef
        If pluginDef Is Nothing Then Return Nothing

        Dim MainContainer As String
        If Not openAsVirtual Then
            MainContainer = pluginDef.PluginXmlDef.MainContainerPage()
        Else
            MainContainer = "VPItem.aspx"
        End If
        If MainContainer.Trim = "" Then Return Nothing

        Dim Location As String = String.Format("{0}://", Common.GetHostScheme()) + Request.Headers("host") + Request.ApplicationPath

        'мы должны определить нужный тег для открытия, конфигурируется в XML, для разных плагинов может быть разный
        Dim WindowScript As String = String.Format("{0}/{1}&OpenType=Open&RecordID={2}", Location + "/PluginManagement/CntLightFrame.aspx?PluginPage=" + GetPluginPath(pluginName, 1), MainContainer, pluginRecordID.ToString())

        'Формируем передаваемые скрипту параметры
        If Not params Is Nothing AndAlso params.Count > 0 Then
            For Each param As String In params.Keys
                WindowScript = String.Format("{0}&{1}={2}", WindowScript, param, params(param))
            Next
        End If

        Dim FullScript As String = "newWindow = window.open('" + WindowScript + "');newWindow.opener = self;"
        If AddReturn Then FullScript += "return false;"

        Return FullScript
    End Function

    Public Function GetNewItemScript(ByVal PluginName As String, ByVal PageName As String, Optional ByVal CategoryID As Long = 0, Optional ByVal params As NameValueCollection = Nothing, Optional ByVal AddReturn As Boolean = False) As String
        Dim Location As String = String.Format("{0}://", Common.GetHostScheme()) + Request.Headers("host") + Request.ApplicationPath
        Dim WindowScript As String = String.Format("{0}/{1}&OpenType=Open&RecordID={2}", Location + "/PluginManagement/CntPluginFrame.aspx?PluginPage=" + GetPluginPath(PluginName, 1), PageName, 0)

        'Формируем передаваемые скрипту параметры
        Dim strParams As String = ""
        If Not params Is Nothing AndAlso params.Count > 0 Then
            For Each param As String In params.Keys
                strParams = String.Format("{0}&{1}={2}", strParams, param, params(param))
            Next
        End If

        Dim FullScript As String
        If CategoryID = 0 Then
            FullScript = "newWindow = window.open('" + WindowScript + strParams + "');newWindow.opener = self; "
        Else
            FullScript = "newWindow = window.open('" + WindowScript + strParams + "&CategoryID=" & CategoryID & "');newWindow.opener = self;"
        End If
        If AddReturn Then FullScript += "return false;"
        Return FullScript
    End Function

    Public Function GetNewLightItemScript(ByVal PluginName As String, ByVal PageName As String, Optional ByVal CategoryID As Long = 0, Optional ByVal params As NameValueCollection = Nothing, Optional ByVal AddReturn As Boolean = False) As String
        Dim Location As String = String.Format("{0}://", Common.GetHostScheme()) + Request.Headers("host") + Request.ApplicationPath
        Dim WindowScript As String = String.Format("{0}/{1}&OpenType=Open&RecordID={2}", Location + "/PluginManagement/CntLightFrame.aspx?PluginPage=" + GetPluginPath(PluginName, 1), PageName, 0)

        'Формируем передаваемые скрипту параметры
        Dim strParams As String = ""
        If Not params Is Nothing AndAlso params.Count > 0 Then
            For Each param As String In params.Keys
                strParams = String.Format("{0}&{1}={2}", strParams, param, params(param))
            Next
        End If

        Dim FullScript As String
        If CategoryID = 0 Then
            FullScript = "newWindow = window.open('" + WindowScript + strParams + "');newWindow.opener = self; "
        Else
            FullScript = "newWindow = window.open('" + WindowScript + strParams + "&CategoryID=" & CategoryID & "');newWindow.opener = self;"
        End If
        If AddReturn Then FullScript += "return false;"
        Return FullScript
    End Function

#End Region

#Region "VirtualWorkshop"
    Public Property WorkshopMasterPage() As ITLMasterPage
        Get
            Return CType(ViewState("WorkshopMasterPage"), ITLMasterPage)
        End Get
        Set(ByVal value As ITLMasterPage)
            ViewState("WorkshopMasterPage") = value
        End Set
    End Property

    Public Overridable Function GetVirtualWorkshop() As ITLMasterPage
        Dim Result As ITLMasterPage = Nothing

        'переопределяем мастер-пейдж
        If Not Master Is Nothing Then
            Dim MasterType As Type = Master.GetType()
            Result = Nothing
            For Each InterfaceType As Type In MasterType.GetInterfaces()
                If InterfaceType.Name = GetType(ITLMasterPage).Name Then
                    Result = CType(Master, ITLMasterPage)
                    Exit For
                End If
            Next
        Else
            If Not WorkshopMasterPage Is Nothing Then
                Result = WorkshopMasterPage
            Else
                Result = Nothing
            End If
        End If

        Return Result
    End Function
#End Region

#Region "User profiles"

    Public Function GetAllUserProfiles(ByVal pluginName As String, ByVal pluginVersion As Integer) As String
        Dim pluginManager As TLPluginManager = GetPluginManager(pluginName, pluginVersion)
        If pluginManager Is Nothing Then Return Nothing

        Return pluginManager.GetAllUserProfiles()
    End Function

    Public Sub SetUserProfile(ByVal pluginName As String, ByVal pluginVersion As Integer, ByVal val As Long)
        Dim pluginManager As TLPluginManager = GetPluginManager(pluginName, pluginVersion)
        If pluginManager Is Nothing Then Return

        pluginManager.SetUserProfile(val)
    End Sub

    Public Function GetUserProfile(ByVal pluginName As String, ByVal pluginVersion As Integer, ByVal PID As Long) As TLUserProfile
        Dim pluginManager As TLPluginManager = GetPluginManager(pluginName, pluginVersion)
        If pluginManager Is Nothing Then Return Nothing

        Return pluginManager.GetUserProfile(PID)
    End Function

    Public Function GetUserCurrentProfile(ByVal pluginName As String, ByVal pluginVersion As Integer) As TLUserProfile
        Dim pluginManager As TLPluginManager = GetPluginManager(pluginName, pluginVersion)
        If pluginManager Is Nothing Then Return Nothing

        Return pluginManager.GetUserCurrentProfile()
    End Function


    Public Function GetUserCurrentProfileID(ByVal pluginName As String, ByVal pluginVersion As Integer) As Long
        Dim pluginManager As TLPluginManager = GetPluginManager(pluginName, pluginVersion)
        If pluginManager Is Nothing Then Return Nothing

        Return pluginManager.GetUserCurrentProfileID()
    End Function

    Public Function GetUserGrid(ByVal pluginName As String, ByVal pluginVersion As Integer) As String
        Dim pluginManager As TLPluginManager = GetPluginManager(pluginName, pluginVersion)
        If pluginManager Is Nothing Then Return Nothing

        Return pluginManager.GetUserGrid()
    End Function


    Public Sub SetUserGrid(ByVal pluginName As String, ByVal pluginVersion As Integer, ByVal grid As String)
        Dim pluginManager As TLPluginManager = GetPluginManager(pluginName, pluginVersion)
        If pluginManager Is Nothing Then Return

        pluginManager.SetUserGrid(grid)
    End Sub

    Public Sub AddUserProfile(ByVal pluginName As String, ByVal pluginVersion As Integer, ByVal name As String, ByVal userfont As TLFont, ByVal folderfont As TLFont, ByVal categoryfont As TLFont, ByVal normalfont As TLFont, ByVal unviewedfont As TLFont, ByVal overduefont As TLFont)
        Dim pluginManager As TLPluginManager = GetPluginManager(pluginName, pluginVersion)
        If pluginManager Is Nothing Then Return

        pluginManager.AddUserProfile(name, userfont, folderfont, categoryfont, normalfont, unviewedfont, overduefont)
    End Sub

    Public Sub ChangeUserProfile(ByVal pluginName As String, ByVal pluginVersion As Integer, ByVal PID As Long, ByVal name As String, ByVal userfont As TLFont, ByVal folderfont As TLFont, ByVal categoryfont As TLFont, ByVal normalfont As TLFont, ByVal unviewedfont As TLFont, ByVal overduefont As TLFont)
        Dim pluginManager As TLPluginManager = GetPluginManager(pluginName, pluginVersion)
        If pluginManager Is Nothing Then Return

        pluginManager.ChangeUserProfile(PID, name, userfont, folderfont, categoryfont, normalfont, unviewedfont, overduefont)
    End Sub

    Public Sub DeleteUserProfile(ByVal pluginName As String, ByVal pluginVersion As Integer, ByVal PID As Long)
        Dim pluginManager As TLPluginManager = GetPluginManager(pluginName, pluginVersion)
        If pluginManager Is Nothing Then Return

        pluginManager.DeleteUserProfile(PID)
    End Sub

    Public Sub GetRadTree(ByVal pluginname As String, ByVal pluginVersion As Integer, ByVal treeNodes As TLTreeViewNodeList, ByVal treeViewCtrl As RadTreeView, ByVal _dt As System.Data.DataTable)
        Dim pluginManager As TLPluginManager = GetPluginManager(pluginname, pluginVersion)
        If pluginManager Is Nothing Then Return

        pluginManager.GetRadTree(treeNodes, treeViewCtrl, _dt)
    End Sub

    Public Function GetStatusList(ByVal pluginName As String, ByVal pluginVersion As Integer) As Dictionary(Of Byte, String)
        Dim pluginManager As TLPluginManager = GetPluginManager(pluginName, pluginVersion)
        If pluginManager Is Nothing Then Return Nothing

        Return pluginManager.GetStatusList()
    End Function

    Public Function GetDateTypeList(ByVal pluginname As String, ByVal pluginVersion As Integer) As Dictionary(Of Byte, String)
        Dim pluginManager As TLPluginManager = GetPluginManager(pluginname, pluginVersion)
        If pluginManager Is Nothing Then Return Nothing

        Return pluginManager.GetDateTypeList()
    End Function

    Public Function GetPluginDef(ByVal pluginname As String, ByVal pluginVersion As Integer) As TLPluginDef
        Dim pluginManager As TLPluginManager = GetPluginManager(pluginname, pluginVersion)
        If pluginManager Is Nothing Then Return Nothing

        Return pluginManager.PluginDef
    End Function

#End Region

End Class
End Namespace
