' Web control that shows the page at URL inside an iframe filling the control. URL is kept in
' ViewState, so it survives postbacks.
Imports System.ComponentModel
Imports System.Web.UI
Imports System.Web.UI.WebControls

<DefaultProperty("URL"), _
ToolboxData("<{0}:DashboardItem runat=server></{0}:DashboardItem>")> _
Public Class DashboardItem
    Inherits WebControl

    <Bindable(True), Category("Appearance"), DefaultValue(""), Localizable(True)> _
    Public Property URL() As String
        Get
            ' An unset URL reads as an empty string, not Nothing, so rendering always has a string
            ' to encode.
            Dim s As String = CStr(ViewState("URL"))
            If s Is Nothing Then
                Return String.Empty
            Else
                Return s
            End If
        End Get

        Set(ByVal value As String)
            ViewState("URL") = value
        End Set
    End Property


    Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
        ' The URL is attribute-encoded (quotes included) inside single quotes. The frame fills the control's box.
        writer.Write("<iframe id='ContentWindow' width='100%' height='100%' src='" & System.Web.HttpUtility.HtmlAttributeEncode(URL) & "' runat='server'></iframe>")
    End Sub

End Class
