' Business layer over the object-options table, where each object carries named options stored as
' rows with either a string value or a binary value. Adding an option first deletes any rows with
' that name and then inserts one new row, so the Add methods replace or remove an option. Bulk
' deletion for an object spares rows named DBXML.
Imports AldeRix.TLFrameworkBL.DAL.TLObjectOptionsTableAdapters

Namespace BLL

    Public Class TBLObjectOptionsBL
        Inherits tblObjectOptionsTableAdapter

#Region "Constructors"

        Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As AldeRix.TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

#End Region

#Region "Delete Methods"


        ''' <summary>
        ''' Deletes all of the object's options except rows named DBXML. A row whose name is DBNull
        ''' does not equal "DBXML" and is deleted too.
        ''' </summary>
        Sub DeleteOptionsByObjectID(ByVal ObjectID As Long)
            Dim dt As DAL.TLObjectOptions.tblObjectOptionsDataTable = Me.GetByObjectID(ObjectID)
            For Each dr As DAL.TLObjectOptions.tblObjectOptionsRow In dt
                If Not Object.Equals(dr("Option_Name"), "DBXML") Then
                    dr.Delete()
                End If
            Next
            Me.Update(dt)
        End Sub
        ''' <summary>
        ''' Object.Equals compares the boxed column value with the string by content and with case.
        ''' Passing Nothing matches no row, because a null column value is DBNull.
        ''' </summary>
        Friend Sub DeleteOptionByName(ByVal ObjectID As Long, ByVal OptionName As String)

            Dim dt As DAL.TLObjectOptions.tblObjectOptionsDataTable = Me.GetByObjectID(ObjectID)
            For Each dr As DAL.TLObjectOptions.tblObjectOptionsRow In dt
                If Object.Equals(dr("Option_Name"), OptionName) Then
                    dr.Delete()
                End If
            Next
            Me.Update(dt)

        End Sub
#End Region
#Region "Add Options"


        ''' <summary>
        ''' An empty or Nothing value leaves the option removed and returns 0. Otherwise the new
        ''' row's first primary-key column is read after Update and returned.
        ''' </summary>
        Function AddStringObjectOption(ByVal ObjectID As Long, ByVal OptionName As String, ByVal OptionValue As String) As Long
            Me.DeleteOptionByName(ObjectID, OptionName)
            If String.IsNullOrEmpty(OptionValue) Then
                Return 0
            End If
            Dim t As New DAL.TLObjectOptions.tblObjectOptionsDataTable
            Dim r As DAL.TLObjectOptions.tblObjectOptionsRow = t.NewtblObjectOptionsRow
            r.Option_Object_ID = ObjectID
            r.Option_Name = OptionName
            r.Option_Value = OptionValue
            t.AddtblObjectOptionsRow(r)
            Me.Update(t)
            Return CLng(r(t.PrimaryKey(0)))
        End Function


        ''' <summary>
        ''' Binary variant: Nothing or a zero-length array only removes the option. Option_Value is
        ''' set to an empty string next to the bytes, so the text column is filled for binary
        ''' options as well.
        ''' </summary>
        Function AddBinObjectOption(ByVal ObjectID As Long, ByVal OptionName As String, ByVal OptionValue As Byte()) As Long
            Me.DeleteOptionByName(ObjectID, OptionName)
            If OptionValue Is Nothing Then
                Return 0
            End If
            If OptionValue.Length = 0 Then
                Return 0
            End If
            Dim t As New DAL.TLObjectOptions.tblObjectOptionsDataTable
            Dim r As DAL.TLObjectOptions.tblObjectOptionsRow = t.NewtblObjectOptionsRow
            r.Option_Object_ID = ObjectID
            r.Option_Name = OptionName
            r.Option_Value = ""
            r.Option_BinValue = OptionValue
            t.AddtblObjectOptionsRow(r)
            Me.Update(t)
            Return CLng(r(t.PrimaryKey(0)))
        End Function
#End Region


    End Class
End Namespace
