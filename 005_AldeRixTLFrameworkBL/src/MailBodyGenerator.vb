Imports System.Text
Imports System.Web
Imports AldeRix.TLFrameworkBL.BLL

''' <summary>
''' Builds the HTML body of a notification mail: the subject as its heading, the message, the
''' workshop and item it concerns, and the time it was made. init reads the captions the
''' platform gives workshops and the item from the database; call it before GenerateBody.
''' </summary>
Public Class MailBodyGenerator
    Public Property Subject As String
    Public Property Body As String
    Public Property ContainerId As Long
    Public Property CreationDate As Date
    Public Property WorkshopName As String

    Private m_workshopCaption As String = "Space"
    Private m_itemCaption As String = "Item"

    Public Sub init(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        Dim settings As New TBLSystemSettingsBL(tran, dbtype)
        m_workshopCaption = settings.GetWorkshopAlias()
        Dim containers As New TBLContainersBL(tran, dbtype)
        m_itemCaption = containers.GetMainItemCaption(ContainerId)
    End Sub

    ''' <summary>
    ''' Every value is HTML-encoded. The item line is left out when ContainerId is 0.
    ''' </summary>
    Public Function GenerateBody() As String
        Dim buf As New StringBuilder
        buf.Append("<html>" & vbNewLine)
        buf.Append("<body style=""font-family:Arial; font-size: 10pt;"">" & vbNewLine)
        buf.AppendFormat("<b>{0}</b><br/><br/>" & vbNewLine, HttpUtility.HtmlEncode(Subject))
        buf.AppendFormat("{0}<br/><br/>" & vbNewLine, HttpUtility.HtmlEncode(Body))
        buf.Append("<table>" & vbNewLine)
        buf.AppendFormat("<tr><td>{0}:</td><td>{1}</td></tr>" & vbNewLine, HttpUtility.HtmlEncode(m_workshopCaption), HttpUtility.HtmlEncode(WorkshopName))
        If ContainerId > 0 Then
            buf.AppendFormat("<tr><td>{0}:</td><td>{1}</td></tr>" & vbNewLine, HttpUtility.HtmlEncode(m_itemCaption), ContainerId)
        End If
        buf.AppendFormat("<tr><td>Date:</td><td>{0}</td></tr>" & vbNewLine, CreationDate.ToString("g"))
        buf.Append("</table>" & vbNewLine)
        buf.Append("</body>" & vbNewLine)
        buf.Append("</html>")
        Return buf.ToString
    End Function
End Class
