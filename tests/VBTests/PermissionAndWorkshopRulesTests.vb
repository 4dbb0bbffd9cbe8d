Imports AldeRix.TLDBUtils.Enumerations
Imports AldeRix.TLFrameworkBL.BLL
Imports AldeRix.TLFrameworkBL.DAL
Imports Xunit

Public Class PermissionAndWorkshopRulesTests
    <Fact>
    Public Sub OnlyTheTwoAdminActionsAreReadOnlyPermissions()
        Assert.True(TBLPermissionsBL.IsReadOnlyPermission("SystemAdmin"))
        Assert.True(TBLPermissionsBL.IsReadOnlyPermission("WorkshopAdmin"))
        Assert.False(TBLPermissionsBL.IsReadOnlyPermission("workshopadmin"))
        Assert.False(TBLPermissionsBL.IsReadOnlyPermission(Nothing))
    End Sub

    <Fact>
    Public Sub WorkshopUpdateRefusesARowThatIsItsOwnParent()
        ' No transaction: the check runs before any command would reach the database.
        Dim bl As New TBLWorkshopsBL(Nothing, TLDBTYPE.SQLSERVER)
        Dim table As New TLWorkshops.tblWorkshopsDataTable
        Dim row As TLWorkshops.tblWorkshopsRow = table.NewtblWorkshopsRow
        row.Workshop_Name = "Sales"
        table.AddtblWorkshopsRow(row)
        row.Workshop_Parent_ID = row.Workshop_ID
        Assert.Throws(Of TBLWorkshopsBL.ParentEqualOwnException)(Sub() bl.Update(table))
    End Sub
End Class
