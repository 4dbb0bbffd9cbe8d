Imports System.IO
Imports System.Xml.Serialization
Imports AldeRix.TLUpgradeManager
Imports Xunit

Public Class UpgradeManagerTests
    Private Shared Function Col(type As TLDataType, length As Integer, nullable As Boolean) As TLColumnDataType
        Return New TLColumnDataType(type, length, -1, nullable)
    End Function

    ' tblA: identity key, indexed column renamed, index dropped, script for every server, dropped.
    ' tblB: key over two columns, foreign key to tblA, a column added and dropped.
    Private Shared Function Schema(Optional dropTables As Boolean = True) As TLTableDefArray
        Dim b As New TLTableDef("tblB")
        b.AddColumn("B_ID", Col(TLDataType.Int, -1, False))
        b.AddColumn("A_ID", Col(TLDataType.Int, -1, False))
        b.AddPrimaryKey("PK_B", "B_ID", "A_ID")
        b.AddColumn("Note", Col(TLDataType.VarChar, 20, True))
        b.AddForeignKey("FK_B_A", "A_ID", "tblA", "A_ID")
        b.DropColumn("Note")
        Dim a As New TLTableDef("tblA")
        a.AddColumn("A_ID", Col(TLDataType.Long, -1, False))
        a.AddPrimaryKey("PK_A", "A_ID")
        a.AddColumn("Name", Col(TLDataType.VarChar, 50, True))
        a.AddIndex("IX_A_Name", "Name")
        a.AddConstraint("UQ_A_Name", "Name", True)
        a.AlterColumn("Name", "Title")
        a.DropIndex("IX_A_Name")
        a.AddScript("DELETE FROM tblA", TLServerType.All)
        If dropTables Then
            a.DropTable()
            b.DropTable()
        End If
        Dim tda As New TLTableDefArray()
        tda.Add(b)
        tda.Add(a)
        Return tda
    End Function

    <Fact>
    Public Sub DefinitionsKeepColumnsKeysAndVersions()
        Dim tda As TLTableDefArray = Schema(False)
        Dim a As TLTableDef = tda("TBLA")
        Dim b As TLTableDef = tda("tblb")
        Assert.Equal(8, a.Version)
        Assert.Equal(6, b.Version)
        Assert.Equal({"A_ID", "Name", "Name"}, a.GetColumns().Select(Function(c) c.ColumnName))
        Assert.Equal("Title", a.GetColumns()(2).AltColumnName)
        Assert.Equal({"B_ID", "A_ID"}, b.GetColumns().Select(Function(c) c.ColumnName))
        Assert.Equal({"B_ID", "A_ID"}, b.GetPrimaryKeys().Single().ColumnNames)
        Assert.Equal("tblA", b.GetForeignKeys().Single().DepTableName)
        Assert.Empty(a.GetIndexes())
        Assert.Equal("UQ_A_Name", a.GetConstraints().Single().ConstraintName)
        Assert.Equal(2, a.FindPKCommandNo("a_id"))

        Dim ex = Assert.Throws(Of TLUpgradeManagerException)(Sub() a.AddPrimaryKey("PK_X", "Title"))
        Assert.Contains("NOT NULL", ex.Message)
        Assert.Throws(Of TLUpgradeManagerException)(Sub() Call New TLTableDef("tblC").AddScript("SELECT 1", TLServerType.All))
        a.DropTable()
        Assert.True(a.Deleted)
        Assert.Throws(Of TLUpgradeManagerException)(Sub() a.AddColumn("X", Col(TLDataType.Int, -1, True)))
    End Sub

    <Fact>
    Public Sub TableDefArraySurvivesXmlRoundTrip()
        Dim ser As New XmlSerializer(GetType(TLTableDefArray))
        Dim first As New StringWriter()
        ser.Serialize(first, Schema(False))
        Dim back = CType(ser.Deserialize(New StringReader(first.ToString())), TLTableDefArray)
        Dim second As New StringWriter()
        ser.Serialize(second, back)
        Assert.Equal(first.ToString(), second.ToString())

        Dim a As TLTableDef = back("tblA")
        Assert.Equal(8, a.Version)
        Assert.Same(a, a.Commands(0).Table)
        Assert.Equal(TLDataType.Identity, a.GetColumns()(0).ColumnDataType.Type)
        Assert.Equal("tblB", back("tblB").GetForeignKeys().Single().TableName)
        Assert.Equal(TLServerType.All, DirectCast(a.GetCommand(8), TLScriptCommand).DatabaseServerType)
    End Sub

    ' A renamed and dropped column is gone under both names; a dropped name can be added again,
    ' and only its newest add counts, also after the history is saved and loaded.
    <Fact>
    Public Sub DroppedNamesCanBeAddedAgain()
        Dim t As New TLTableDef("tblC")
        t.AddColumn("A", Col(TLDataType.Int, -1, True))
        t.AddColumn("C", Col(TLDataType.Int, -1, True))
        t.AlterColumn("A", "B")
        t.DropColumn("B")
        Assert.Throws(Of TLUpgradeManagerException)(Sub() t.AddIndex("IX_A", "A"))
        t.AddColumn("A", Col(TLDataType.Int, -1, False))
        t.AddConstraint("UQ_A", "A", True)
        t.DropConstraint("UQ_A")
        t.AddConstraint("UQ_A", "A", True)
        t.AddPrimaryKey("PK_C", "A")
        t.DropPrimaryKey("PK_C")
        t.AddPrimaryKey("PK_C", "A")
        Assert.Single(t.GetConstraints())
        Assert.Single(t.GetPrimaryKeys())
        Dim version As Integer = t.Version
        Assert.Throws(Of TLUpgradeManagerException)(Sub() t.AlterColumn("C", "A"))
        Assert.Equal(version, t.Version)

        Dim tda As New TLTableDefArray()
        tda.Add(t)
        Dim ser As New XmlSerializer(GetType(TLTableDefArray))
        Dim xml As New StringWriter()
        ser.Serialize(xml, tda)
        Dim back = CType(ser.Deserialize(New StringReader(xml.ToString())), TLTableDefArray)
        Assert.Equal({"C", "A"}, back("tblC").GetColumns().Select(Function(c) c.ColumnName))
    End Sub

    <Fact>
    Public Sub FirebirdValidationChecksNameLengths()
        Schema().Validate(TLServerType.Firebird)

        Dim t As New TLTableDef("tblA")
        t.AddColumn("A_ID", Col(TLDataType.Int, -1, False))
        t.AddIndex("IX_" & New String("x"c, 30), "A_ID")
        Dim tda As New TLTableDefArray()
        tda.Add(t)
        Dim ex = Assert.Throws(Of TLValidateCommandException)(Sub() tda.Validate(TLServerType.Firebird))
        Assert.Contains("exceeds max length", ex.Message)
    End Sub

    Private Shared Function Translate(server As TLServerType) As String()
        Dim tr As ITLTranslatorBase = TLTranslatorFactory.GetTranslator(server)
        Dim tda As TLTableDefArray = Schema()
        Return tda("tblA").Commands.Concat(tda("tblB").Commands).Select(Function(c) tr.TranslateCommand(c)).ToArray()
    End Function

    <Fact>
    Public Sub TranslatorsWriteEachServersSql()
        Assert.Equal({"CREATE TABLE [tblA] ( [A_ID] bigint IDENTITY ( 1, 1 ) NOT NULL )",
                      "ALTER TABLE [tblA] ADD CONSTRAINT [PK_A] PRIMARY KEY ([A_ID])",
                      "ALTER TABLE [tblA] ADD [Name] varchar(50) NULL",
                      "CREATE INDEX [IX_A_Name] ON [tblA] ( [Name] )",
                      "ALTER TABLE [tblA] ADD CONSTRAINT [UQ_A_Name] UNIQUE NONCLUSTERED ([Name])",
                      "EXEC sp_rename [tblA.Name], [Title], 'COLUMN'",
                      "DROP INDEX [tblA].[IX_A_Name]",
                      "DELETE FROM tblA",
                      "DROP TABLE [tblA]",
                      "CREATE TABLE [tblB] ( [B_ID] bigint NOT NULL )",
                      "ALTER TABLE [tblB] ADD [A_ID] bigint NOT NULL",
                      "ALTER TABLE [tblB] ADD CONSTRAINT [PK_B] PRIMARY KEY ([B_ID], [A_ID])",
                      "ALTER TABLE [tblB] ADD [Note] varchar(20) NULL",
                      "ALTER TABLE [tblB] ADD CONSTRAINT [FK_B_A] FOREIGN KEY ([A_ID]) REFERENCES [tblA] ([A_ID])",
                      "ALTER TABLE [tblB] DROP COLUMN [Note]",
                      "DROP TABLE [tblB]"}, Translate(TLServerType.MsSql))

        Dim access As String() = Translate(TLServerType.Access)
        Assert.Equal("CREATE TABLE [tblA] ( [A_ID] IDENTITY( 1, 1 ) NOT NULL )", access(0))
        Assert.Equal("ALTER TABLE [tblA] ADD [Name] TEXT(50) NULL", access(2))
        Assert.Equal("ALTER TABLE [tblA] ADD CONSTRAINT [UQ_A_Name] UNIQUE ([Name])", access(4))
        Assert.Equal("DROP INDEX [IX_A_Name] ON [tblA]", access(6))
        Assert.Equal("ALTER TABLE [tblA] ALTER [Name] TO [Title]", access(5))
        Assert.Equal("DELETE FROM tblA", access(7))
        Assert.Equal("ALTER TABLE [tblB] ADD [A_ID] INTEGER NOT NULL", access(10))
        Assert.Equal("ALTER TABLE [tblB] ADD CONSTRAINT [FK_B_A] FOREIGN KEY ([A_ID]) REFERENCES [tblA] ([A_ID])", access(13))

        Dim fb As String() = Translate(TLServerType.Firebird)
        Assert.StartsWith("CREATE TABLE tblA ( A_ID BIGINT NOT NULL );$CREATE GENERATOR tblA_GEN;$CREATE OR ALTER TRIGGER tblA_AI FOR tblA", fb(0))
        Assert.Equal({"ALTER TABLE tblA ADD CONSTRAINT PK_A PRIMARY KEY (A_ID);",
                      "ALTER TABLE tblA ADD Name VARCHAR(50);",
                      "CREATE INDEX IX_A_Name ON tblA ( Name );",
                      "ALTER TABLE tblA ADD CONSTRAINT UQ_A_Name UNIQUE (Name);",
                      "ALTER TABLE tblA ALTER Name TO Title;",
                      "DROP INDEX IX_A_Name;",
                      "DELETE FROM tblA",
                      "DROP TABLE TBLA;$DROP GENERATOR TBLA_GEN;",
                      "CREATE TABLE tblB ( B_ID BIGINT NOT NULL )",
                      "ALTER TABLE tblB ADD A_ID BIGINT NOT NULL;",
                      "ALTER TABLE tblB ADD CONSTRAINT PK_B PRIMARY KEY (B_ID, A_ID);",
                      "ALTER TABLE tblB ADD Note VARCHAR(20);",
                      "ALTER TABLE tblB ADD CONSTRAINT FK_B_A FOREIGN KEY (A_ID) REFERENCES tblA (A_ID);",
                      " ALTER TABLE tblB DROP Note;",
                      "DROP TABLE TBLB;$"}, fb.Skip(1))
        Dim c As New TLTableDef("tblC")
        c.AddColumn("Name", Col(TLDataType.VarChar, 20, True))
        c.AddColumn("C_ID", Col(TLDataType.Identity, -1, False))
        Assert.StartsWith("ALTER TABLE tblC ADD C_ID BIGINT NOT NULL;$CREATE GENERATOR tblC_GEN;$", TLTranslatorFactory.GetTranslator(TLServerType.Firebird).TranslateCommand(c.Commands(1)))

        Dim onlyAccess As New TLScriptCommand()
        onlyAccess.CommandType = TLCommandType.Script
        onlyAccess.ScriptText = "SELECT 1"
        onlyAccess.DatabaseServerType = TLServerType.Access
        Assert.Equal("", TLTranslatorFactory.GetTranslator(TLServerType.MsSql).TranslateCommand(onlyAccess))
    End Sub

    <Fact>
    Public Sub ForeignKeyTypeCheckTakesIdentityAsBigInt()
        Dim key As New TLColumnDataType(TLDataType.Long, -1, -1, False)
        Assert.True(New TLColumnDataType(TLDataType.Int, 50, -1, True).Equals(key))
        Assert.True(New TLColumnDataType(TLDataType.BigInt, -1, -1, False).Equals(New TLColumnDataType(TLDataType.Identity, 100, 5, False)))
        Assert.False(New TLColumnDataType(TLDataType.Integer, -1, -1, True).Equals(key))
        Assert.False(Col(TLDataType.VarChar, 50, True).Equals(Col(TLDataType.VarChar, 100, True)))
    End Sub

    <Fact>
    Public Sub SequencePutsForeignKeyAfterReferencedKeyAndSkipsStoredVersions()
        Dim tda As TLTableDefArray = Schema(False)
        Dim a As TLTableDef = tda("tblA")
        Dim b As TLTableDef = tda("tblB")
        Dim seq As List(Of TLCommand) = New TLSeqGenerator().GetSequence(New TLTableDefInfoArray(), tda)
        Assert.Equal(14, seq.Count)
        Assert.True(seq.IndexOf(b.GetCommand(5)) > seq.IndexOf(a.GetCommand(2)))
        Assert.Same(b.GetCommand(4), seq(3))

        Dim stored As New TLTableDefInfoArray()
        stored.Add("TBLA", 6)
        stored.Add("tblB", 4)
        seq = New TLSeqGenerator().GetSequence(stored, tda)
        Assert.Equal({b.GetCommand(5), b.GetCommand(6), a.GetCommand(7), a.GetCommand(8)}, seq)
    End Sub
End Class
