Imports System.Reflection
Imports AldeRix.TLDBUtils.Enumerations
Imports AldeRix.TLSignupFrameworkBL
Imports AldeRix.TLSignupFrameworkBL.BLL
Imports AldeRix.TLSignupFrameworkBL.DAL
Imports AldeRix.TLUpgradeManager
Imports Xunit

Public Class SignupTests
    <Fact>
    Public Sub SchemaPassesValidationAndForeignKeyCheck()
        Dim defs As TLTableDefArray = New TLDatabaseVersions().TableDefs
        Assert.Equal(15, defs.Count)
        defs.Validate(TLServerType.MsSql)
        defs.Validate(TLServerType.Firebird)
        ' Process runs this check before it connects.
        GetType(TLTableDefArray).GetMethod("CheckForeignKeys", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(defs, Nothing)

        ' NText columns hold bytes: unbounded binary on every server.
        Dim seq As List(Of TLCommand) = New TLSeqGenerator().GetSequence(New TLTableDefInfoArray, defs)
        Dim body As TLCommand = seq.OfType(Of TLColumnCommand)().Single(Function(c) c.ColumnName = "queue_body")
        For Each st In {New With {.Server = TLServerType.MsSql, .Body = "[queue_body] varbinary(max)"},
                        New With {.Server = TLServerType.Firebird, .Body = "queue_body BLOB SUB_TYPE 0"}}
            Dim t As ITLTranslatorBase = TLTranslatorFactory.GetTranslator(st.Server)
            Dim sql As List(Of String) = seq.Select(Function(c) t.TranslateCommand(c)).ToList()
            Assert.All(sql, Sub(s) Assert.False(String.IsNullOrWhiteSpace(s)))
            Assert.Equal(15, sql.Where(Function(s) s.StartsWith("CREATE TABLE")).Count())
            Assert.Contains(st.Body, t.TranslateCommand(body))
        Next
    End Sub

    <Fact>
    Public Sub SchemaConstraintNamesAreUniqueAcrossTables()
        Dim names As New List(Of String)
        For Each td As TLTableDef In New TLDatabaseVersions().TableDefs.Values
            names.AddRange(td.GetPrimaryKeys().Select(Function(k) k.KeyName))
            names.AddRange(td.GetForeignKeys().Select(Function(k) k.KeyName))
        Next
        Assert.Equal(names.Count, names.Distinct(StringComparer.OrdinalIgnoreCase).Count())
    End Sub

    ' The trial rules of SignupFramework, applied to a member row held in memory as Fill leaves it
    ' (a database null stays null; the typed table's default of 7 days applies only to new rows).
    Private Shared Function TrialExpired(start As Date?, days As Integer?) As Boolean
        Dim mt As New TLSUMembers.MembersDataTable
        Dim mr As TLSUMembers.MembersRow = mt.NewMembersRow()
        If start.HasValue Then mr.trial_startdate = start.Value
        If days.HasValue Then mr.trial_days = days.Value Else mr.Settrial_daysNull()
        mt.AddMembersRow(mr)
        Dim check As MethodInfo = GetType(SignupFramework).GetMethod("IsMemberTrialExpired", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(TLSUMembers.MembersRow)}, Nothing)
        Return CBool(check.Invoke(New SignupFramework("", TLDBTYPE.FIREBIRD), {mr}))
    End Function

    <Fact>
    Public Sub TrialRules()
        ' No start date never expires; no days lasts the default period; -1 is unlimited.
        Assert.False(TrialExpired(Nothing, 5))
        Assert.False(TrialExpired(Date.Now.AddDays(-SignupFramework.TRIAL_PERIOD_DAYS), Nothing))
        Assert.True(TrialExpired(Date.Now.AddDays(-SignupFramework.TRIAL_PERIOD_DAYS - 1), Nothing))
        Assert.False(TrialExpired(Date.Now.AddYears(-10), -1))
        Assert.False(TrialExpired(Date.Now.AddDays(-3), 3))
        Assert.True(TrialExpired(Date.Now.AddDays(-4), 3))
    End Sub

    <Fact>
    Public Sub DatabaseFromTemplateChecksItsArgumentsBeforeConnecting()
        Dim sf As New SignupFramework("", TLDBTYPE.FIREBIRD)
        Assert.Equal("sourceFilename", Assert.Throws(Of ArgumentNullException)(Function() sf.CreateDatabaseFromTemplate(" ", "d_{0}.fdb", "cs={0}", "k", False)).ParamName)
        Assert.Equal("destinationFilenameTemplate", Assert.Throws(Of ArgumentNullException)(Function() sf.CreateDatabaseFromTemplate("t.fdb", "", "cs={0}", "k", False)).ParamName)
        Assert.Throws(Of FormatException)(Function() sf.CreateDatabaseFromTemplate("t.fdb", "d_{x}.fdb", "cs={0}", "k", False))
    End Sub

    <Fact>
    Public Sub CategoryAndMemberInfoRefuseEmptyNames()
        Assert.Equal("Name can not be empty", Assert.Throws(Of Exception)(Function() New TLSCategoryBL(Nothing, TLDBTYPE.FIREBIRD).AddCategory(" ")).Message)
        Assert.Equal("Title can not be empty", Assert.Throws(Of Exception)(Function() New TLSUMemberInfoBL(Nothing, TLDBTYPE.FIREBIRD).AddMemberInfo(1, "", "d", "k", "p")).Message)
    End Sub
End Class
