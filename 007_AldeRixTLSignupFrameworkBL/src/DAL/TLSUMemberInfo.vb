' Extends the member info data table with a handler that runs whenever a row's column value is
' about to change.
Namespace DAL
Partial Class TLSUMemberInfo
    Partial Class MemberInfoDataTable

        Private Sub MemberInfoDataTable_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            ' Matches the changing column by name against this table's member_info_id column.
            If (e.Column.ColumnName = Me.member_info_idColumn.ColumnName) Then
            End If
        End Sub

    End Class
End Class
End Namespace
