Namespace DAL
Partial Public Class TLContainers
    Partial Class tblContainersDataTable
        ''' <summary>
        ''' Runs whenever a row of this table is about to change; with an empty body, changes
        ''' proceed unaltered.
        ''' </summary>
        Private Sub tblContainersDataTable_tblContainersRowChanging(ByVal sender As System.Object, ByVal e As tblContainersRowChangeEvent) Handles Me.tblContainersRowChanging
        End Sub
    End Class

End Class
End Namespace
