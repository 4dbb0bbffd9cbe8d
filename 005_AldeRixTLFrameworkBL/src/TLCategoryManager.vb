Imports AldeRix.TLDBUtils
Imports AldeRix.TLFrameworkBL.BLL

''' <summary>
''' The common folders (categories) of one workshop, which hang below the workshop's root
''' category. Each call connects and disconnects the given connection, so it runs in the caller's
''' transaction when the caller holds the connection open, and is committed on its own otherwise.
''' </summary>
Public Class TLCategoryManager
    Private m_workshopID As Long
    Private m_conn As TLDbConnection

    Public Sub New(ByVal WorkshopID As Long, ByVal UserID As Long, ByVal conn As TLDbConnection)
        m_workshopID = WorkshopID
        m_conn = conn
    End Sub

    ''' <summary>
    ''' Returns the new category's ID. A parent of 0 puts it right below the workshop's root
    ''' category.
    ''' </summary>
    Public Function CreateCategory(ByVal CategoryName As String, ByVal ParentCategoryID As Long) As Long
        m_conn.Connect()
        Try
            If ParentCategoryID = 0 Then
                Dim workshops As New TBLWorkshopsBL(m_conn.GetTransaction().Transaction, m_conn.DatabaseServerType)
                ParentCategoryID = workshops.GetRootCategoryIDByWorkshopID(m_workshopID)
            End If
            Dim categories As New TBLCategoryBL(m_conn.GetTransaction().Transaction, m_conn.DatabaseServerType)
            Return categories.AddCategory(CategoryName, ParentCategoryID)
        Finally
            m_conn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' A parent of 0 keeps the category where it is; bInherits False keeps its inheritance as
    ''' stored.
    ''' </summary>
    Public Sub EditCategory(ByVal CategoryID As Long, ByVal CategoryName As String, ByVal bInherits As Boolean, ByVal ParentCategoryID As Long)
        m_conn.Connect()
        Try
            Dim categories As New TBLCategoryBL(m_conn.GetTransaction().Transaction, m_conn.DatabaseServerType)
            categories.EditCategory(CategoryID, CategoryName, ParentCategoryID, bInherits)
        Finally
            m_conn.Disconnect()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the category with its subcategories; throws EContainerInCategory when one of them
    ''' holds items.
    ''' </summary>
    Public Sub DeleteCategory(ByVal CategoryID As Long)
        m_conn.Connect()
        Try
            Dim categories As New TBLCategoryBL(m_conn.GetTransaction().Transaction, m_conn.DatabaseServerType)
            categories.DeleteCategory(CategoryID)
        Finally
            m_conn.Disconnect()
        End Try
    End Sub
End Class
