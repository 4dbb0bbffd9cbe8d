Imports AldeRix.TLFrameworkBL
Imports AldeRix.TLUpgradeManager

''' <summary>
''' Prints the SQL script that creates the platform's schema (TLDatabaseVersions) on an empty
''' database of the server type given as the argument: MsSql, Access or Firebird.
''' </summary>
Module Program
    Function Main(args As String()) As Integer
        Dim server As TLServerType
        If args.Length <> 1 OrElse Not [Enum].TryParse(args(0), True, server) OrElse
           Not {TLServerType.MsSql, TLServerType.Access, TLServerType.Firebird}.Contains(server) Then
            Console.Error.WriteLine("usage: SchemaScript MsSql|Access|Firebird")
            Return 2
        End If

        Dim schema As TLTableDefArray = New TLDatabaseVersions().TableDefs
        schema.Validate(server)
        Dim translator As ITLTranslatorBase = TLTranslatorFactory.GetTranslator(server)
        ' Firebird's trigger bodies hold ";" of their own, so its script ends statements with "^".
        Dim terminator As String = ";"
        If server = TLServerType.Firebird Then
            terminator = "^"
            Console.WriteLine("SET TERM ^ ;")
        End If
        ' An empty database holds no table versions, so the sequence holds every command. A
        ' translator joins the statements of one command with "$".
        For Each command As TLCommand In New TLSeqGenerator().GetSequence(New TLTableDefInfoArray(), schema)
            For Each sql As String In translator.TranslateCommand(command).Split("$"c)
                If sql.Trim() <> "" Then Console.WriteLine(sql.Trim().TrimEnd(";"c) & terminator)
            Next
        Next
        Return 0
    End Function
End Module
