' Adds to the generated partial table class a handler that the table's own row-changing event
' triggers.
Namespace DAL
Partial Public Class TLCustomizableAreas
    Partial Class tblCustomizableAreasDataTable
         ''' <summary>
         ''' Raised before each row change is committed, so checks here could still reject the
         ''' change.
         ''' </summary>
         Private Sub tblCustomizableAreasDataTable_tblCustomizableAreasRowChanging(ByVal sender As System.Object, ByVal e As tblCustomizableAreasRowChangeEvent) Handles Me.tblCustomizableAreasRowChanging
        End Sub
    End Class

End Class
End Namespace
