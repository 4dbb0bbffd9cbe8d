Imports AldeRix.TLDBUtils
Imports AldeRix.TLDBUtils.Enumerations
Imports AldeRix.TLUpgradeManager
Imports Xunit

Public Class TLDBUtilsTests
    <Fact>
    Public Sub DatabaseTypesMapToTheirTranslators()
        Assert.Equal(TLServerType.MsSql, TLDbConnection.ConvertDatabaseType(TLDBTYPE.tldbSQLServer))
        Assert.Equal(TLServerType.Access, TLDbConnection.ConvertDatabaseType(TLDBTYPE.MSACCESS))
        Assert.Equal(TLServerType.Firebird, TLDbConnection.ConvertDatabaseType(TLDBTYPE.dbtFirebird))
        Assert.Throws(Of NotSupportedException)(Function() TLDbConnection.ConvertDatabaseType(TLDBTYPE.PostGres))
    End Sub
End Class
