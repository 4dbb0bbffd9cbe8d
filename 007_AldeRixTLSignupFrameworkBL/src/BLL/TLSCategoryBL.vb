' Keeps a tree of object categories in which each row may name a parent category, on top of a
' generated table adapter. Add and edit treat a parent ID of zero as a null parent, which makes a
' root category. Deleting checks for child categories by asking which rows name this one as
' parent. The constructor must run first, because every query and Update depends on the
' transaction and database type it sets.
Imports AldeRix.TLDBUtils.Enumerations
Imports AldeRix.TLSignupFrameworkBL.DAL
Namespace BLL
    Public Class TLSCategoryBL
        Inherits DAL.TLSOCategoryTableAdapters.SObjectCategoryTableAdapter

        ''' <summary>
        ''' Every later read and Update runs inside the caller's transaction; nothing in this class
        ''' commits it or rolls it back.
        ''' </summary>
        Public Sub New(tran As OleDb.OleDbTransaction, dbtype As TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

        ''' <summary>
        ''' Returns the row's ID as it stands after Update. With the default ParentID of 0 the
        ''' category is stored as a root.
        ''' </summary>
        Public Function AddCategory(Name As String, Optional ParentID As Long = 0) As Long
            Dim ds As New DAL.TLSOCategory.SObjectCategoryDataTable
            Dim dr As DAL.TLSOCategory.SObjectCategoryRow = ds.NewSObjectCategoryRow
            ' The row exists only in memory at this point, so a blank or null name throws before
            ' anything is written.
            If String.IsNullOrWhiteSpace(Name) Then Throw New Exception("Name can not be empty")

            dr.SObjectCategory_Name = Name

            If ParentID = 0 Then
                dr.SetSObjectCategory_Parent_IDNull()
            Else
                dr.SObjectCategory_Parent_ID = ParentID
            End If

            ds.AddSObjectCategoryRow(dr)
            Me.Update(ds)

            Return dr.SObjectCategory_ID
        End Function

        ''' <summary>
        ''' An unknown CategoryID does nothing. The name is not checked for blanks here, unlike in
        ''' AddCategory. Omitting ParentID clears any existing parent.
        ''' </summary>
        Public Sub EditCategory(CategoryID As Long, Name As String, Optional ParentID As Long = 0)
            Dim ds = Me.GetByID(CategoryID)
            If ds.Rows.Count > 0 Then
                Dim dr = ds(0)
                dr.SObjectCategory_Name = Name

                If ParentID = 0 Then
                    dr.SetSObjectCategory_Parent_IDNull()
                Else
                    dr.SObjectCategory_Parent_ID = ParentID
                End If

                Me.Update(ds)
            End If
        End Sub

        ''' <summary>
        ''' Counts child categories: the result is True when any row has CategoryID as its parent.
        ''' </summary>
        Private Function IsContainerInCategory(CategoryID As Long) As Boolean
            Dim ds = Me.GetByParentID(CategoryID)
            IsContainerInCategory = ds.Rows.Count > 0
        End Function

        ''' <summary>
        ''' An unknown ID does nothing. A category with any child throws, with its name in the
        ''' message, before any row is deleted.
        ''' </summary>
        Public Sub DeleteCategory(CategoryID As Long)
            Dim ds = Me.GetByID(CategoryID)
            Dim dsChildren As DAL.TLSOCategory.SObjectCategoryDataTable = Nothing
            If ds.Rows.Count > 0 Then
                Dim dr = ds(0)

                If IsContainerInCategory(dr.SObjectCategory_ID) Then
                    Throw New Exception(String.Format("Folder '{0}' contains one or more items", dr.SObjectCategory_Name))
                End If

                dsChildren = Me.GetByParentID(CategoryID)

                For Each item In dsChildren
                    DeleteCategory(item.SObjectCategory_ID)
                Next

                ' Delete only marks the row; the following Update sends the delete to the
                ' database.
                dr.Delete()
                Me.Update(ds)
            End If
        End Sub


    End Class

End Namespace
