Imports TLPluginUtils
Imports TLPluginUtils.Enumerations.Defines
Imports Xunit

Public Class PluginUtilsTests
    <Fact>
    Public Sub KernelFilterKeepsOneEntryPerTypeAndCopies()
        Dim f As New TLKernelDataFilter
        Assert.True(f.IsClean())
        f.AddDateFilter(#1/1/2020#, #1/2/2020#, TLContainerDateType.Due)
        f.AddDateFilter(#2/1/2020#, #2/2/2020#, TLContainerDateType.Due)
        f.AddDateFilter(#3/1/2020#, #3/2/2020#)
        f.AddUserFilter(5)
        f.AddUserFilter(7)
        f.AddUserFilter(9, TLContainerUserType.Requester)
        Assert.Equal(2, f.DateFilters.Count)
        Assert.Equal(#2/1/2020#, f.DateFilters.Single(Function(d) d.DateField = TLContainerDateType.Due).DateStart)
        Assert.Equal(2, f.UserFilters.Count)
        Assert.Equal(7L, f.UserFilters.Single(Function(u) u.UserType = TLContainerUserType.Owner).UserID)
        Assert.False(f.IsClean())

        Dim c As New TLKernelDataFilter
        c.Copy(f)
        Assert.Equal(f.DateFilters.Select(Function(d) d.DateField.ToString() & d.DateStart.ToString()),
                     c.DateFilters.Select(Function(d) d.DateField.ToString() & d.DateStart.ToString()))
        Assert.Equal(f.UserFilters.Select(Function(u) u.UserID), c.UserFilters.Select(Function(u) u.UserID))
        c.Copy(Nothing)
        Assert.True(c.IsClean())
    End Sub
End Class
