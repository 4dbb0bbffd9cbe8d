' Extends the Members table of the TLSUMembers typed dataset by handling its ColumnChanging event.
Namespace DAL

Partial Class TLSUMembers
    Partial Class MembersDataTable

        ''' <summary>
        ''' The ColumnChanging event fires before a new column value is stored, with e giving the
        ''' column and the proposed value.
        ''' </summary>
        Private Sub MembersDataTable_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If (e.Column.ColumnName = Me.ADMIN_PASSWORDColumn.ColumnName) Then
            End If
        End Sub

    End Class

End Class

End Namespace
