' Builds the WHERE-clause pieces and joins for generated SELECT statements, and wraps a few
' container, mail and lookup operations on the shared connection tlconn. GetConditionString turns
' one condition and its values into SQL text, either with numbered :parN placeholders or with
' quoted literals, and advances the shared counter m_parNumber. MakeQuery and MakeQueryWithParam
' first authorize every framework joiner, then add workshop-scoping joins and conditions based on
' UserID and WorkshopID, and finally pass the joiner list to MakeSQL. The remaining methods each
' call Connect, create a BLL class on the current transaction, and call Disconnect when they
' finish.
Imports AldeRix.TLFrameworkBL.BLL
Imports AldeRix.TLFrameworkBL.Exceptions
Imports AldeRix.TLFrameworkBL.PluginKit
Imports AldeRix.TLUpgradeManager.db_versions
Imports AldeRix.TLUpgradeManager
Imports AldeRix.TLFrameworkBL.Library
Imports TLPluginUtils
Partial Public Class TLFrameWorkBL

    ''' <summary>
    ''' The placeholder number comes from m_parNumber, not cond_counter, and grows by the size of
    ''' Pars after every call, including in literal mode, so later placeholders stay in step. For
    ''' example, with m_parNumber = 3, a Between call returns "between :par3 and :par4" and leaves
    ''' the counter at 5. A condition not listed below returns "" but still advances the counter by
    ''' Pars.Count.
    ''' </summary>
    Public Function GetConditionString(ByVal _sqlcondition As TLPluginUtils.Enumerations.TLCondition, ByVal Pars As List(Of String), ByVal cond_counter As Long, Optional ByVal bUpper As Boolean = False, Optional ByVal bWithValue As Boolean = False) As String
        Dim xret As String
        xret = ""
        Select Case _sqlcondition
            Case TLPluginUtils.Enumerations.TLCondition.Between
                ' Between takes exactly two values and uses two consecutive placeholders, so the
                ' counter moves by two.
                If Not (Pars.Count = 2) Then Throw New Exceptions.EParamsNotFound("Parameters for 'Between' condition not found")
                xret = "between :par" & m_parNumber & " and :par" & (m_parNumber + 1)
                If bWithValue Then
                    xret = String.Format("between '{0}' and '{1}' ", EscapeLiteral(Pars(0)), EscapeLiteral(Pars(1)))
                End If
            Case TLPluginUtils.Enumerations.TLCondition.IsNull
                ' IsNull needs no values. When Pars is Nothing the counter step below adds zero.
                xret = " is null "
            Case TLPluginUtils.Enumerations.TLCondition.Equal
                If Not (Pars.Count = 1) Then Throw New Exceptions.EParamsNotFound("Parameter for '=' condition not found")
                ' With bUpper only the value side is wrapped in upper(); the column text is
                ' written by the caller.
                If bUpper Then
                    xret = "=upper(:par" & m_parNumber & ")"
                    If bWithValue Then
                        xret = String.Format("=upper('{0}') ", EscapeLiteral(Pars(0)))
                    End If
                Else
                    xret = "=:par" & m_parNumber
                    If bWithValue Then
                        xret = String.Format("='{0}' ", EscapeLiteral(Pars(0)))
                    End If
                End If
            Case TLPluginUtils.Enumerations.TLCondition.NotEqual
                If Not (Pars.Count = 1) Then Throw New Exceptions.EParamsNotFound("Parameter for '<>' condition not found")
                xret = "<>:par" & m_parNumber
                If bWithValue Then
                    xret = String.Format("<>'{0}' ", EscapeLiteral(Pars(0)))
                End If
            Case TLPluginUtils.Enumerations.TLCondition.Less
                If Not (Pars.Count = 1) Then Throw New Exceptions.EParamsNotFound("Parameter for '<' condition not found")
                xret = "<:par" & m_parNumber
                If bWithValue Then
                    xret = String.Format("<'{0}' ", EscapeLiteral(Pars(0)))
                End If
            Case TLPluginUtils.Enumerations.TLCondition.LessEq
                If Not (Pars.Count = 1) Then Throw New Exceptions.EParamsNotFound("Parameter for '<=' condition not found")
                xret = "<=:par" & m_parNumber
                If bWithValue Then
                    xret = String.Format("<='{0}' ", EscapeLiteral(Pars(0)))
                End If
            Case TLPluginUtils.Enumerations.TLCondition.Great
                If Not (Pars.Count = 1) Then Throw New Exceptions.EParamsNotFound("Parameter for '>' condition not found")
                xret = ">:par" & m_parNumber
                If bWithValue Then
                    xret = String.Format(">'{0}' ", EscapeLiteral(Pars(0)))
                End If
            Case TLPluginUtils.Enumerations.TLCondition.GreatEq
                If Not (Pars.Count = 1) Then Throw New Exceptions.EParamsNotFound("Parameter for '>=' condition not found")
                xret = ">=:par" & m_parNumber
                If bWithValue Then
                    xret = String.Format(">='{0}' ", EscapeLiteral(Pars(0)))
                End If
            Case TLPluginUtils.Enumerations.TLCondition.Like
                If Not (Pars.Count = 1) Then Throw New Exceptions.EParamsNotFound("Parameter for 'like' condition not found")
                xret = "like :par" & m_parNumber
                If bWithValue Then
                    ' Only literal mode adds the % wildcards around the value. In placeholder mode
                    ' any wildcards must already be in the bound value.
                    xret = String.Format("like '%{0}%' ", EscapeLiteral(Pars(0)))
                End If
            Case TLPluginUtils.Enumerations.TLCondition.InList, TLPluginUtils.Enumerations.TLCondition.CondOut
                ' At least one value is required, and each value gets its own consecutive
                ' placeholder. CondOut writes the same list after not in.
                If Not (Pars.Count >= 1) Then Throw New Exceptions.EParamsNotFound("Parameter(s) for 'in' condition not found")
                Dim inWord As String = If(_sqlcondition = TLPluginUtils.Enumerations.TLCondition.CondOut, " not in (", " in (")
                For i As Integer = 0 To Pars.Count - 1
                    If i = 0 Then
                        ' The first value opens the list; for example, with m_parNumber = 0 and
                        ' three values the loop builds " in (:par0, :par1, :par2)".
                        xret = inWord & ":par" & (m_parNumber + i)
                        If bWithValue Then
                            xret = String.Format("{0}'{1}'", inWord, EscapeLiteral(Pars(0)))
                        End If

                    ElseIf bWithValue Then
                        ' Literal mode quotes and escapes each value separately: values a and b
                        ' give " in ('a', 'b')".
                        xret = String.Format("{0}, '{1}'", xret, EscapeLiteral(Pars(i)))
                    Else
                        xret = String.Format("{0}, :par" & (m_parNumber + i), xret)
                    End If
                    ' The closing bracket is added only after the last value, so a single value
                    ' gives " in (:parN)".
                    If i = Pars.Count - 1 Then
                        xret = xret & ")"
                    End If
                Next
        End Select
        ' Pars may be Nothing here only for conditions that never read it, such as IsNull.
        Dim c As Integer = 0
        If Not Pars Is Nothing Then c = Pars.Count
        m_parNumber += c
        Return xret
    End Function

    ''' <summary>
    ''' Doubles every single quote so a value stays inside its quoted literal: it's becomes it''s.
    ''' Nothing is returned unchanged.
    ''' </summary>
    Private Shared Function EscapeLiteral(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Fetches the authorization table on each call and delegates the table check to it.
    ''' </summary>
    Public Function IsTableAllowed(ByVal tableName As String) As Boolean

        Dim authtable As TLPluginAuthorization.TLFrameworkTableArray

        authtable = TLPluginAuthorization.GetFrameworkTableArray()
        Return authtable.IsTableAllowed(tableName)
    End Function
    ''' <summary>
    ''' Same as IsTableAllowed, but checks one field of the named table.
    ''' </summary>
    Public Function IsFieldAllowed(ByVal tableName As String, ByVal FieldName As String) As Boolean
        Dim authtable As TLPluginAuthorization.TLFrameworkTableArray

        authtable = TLPluginAuthorization.GetFrameworkTableArray()
        Return authtable.IsFieldAllowed(tableName, FieldName)
    End Function
    ''' <summary>
    ''' Only framework tables, those with an empty pluginName, are checked against the
    ''' authorization table, with every listed field; plugin tables are not checked.
    ''' </summary>
    Private Shared Sub CheckJoinerAllowed(ByVal authtable As TLPluginAuthorization.TLFrameworkTableArray, ByVal tj As TLTableJoiner)
        If tj.pluginName = "" Then
            If Not authtable.IsTableAllowed(tj.tabledef.Name) Then
                Throw New Exceptions.ETableNotAllowed(String.Format("Table '{0}' is not allowed to select from", tj.tabledef.Name))
            End If
            ' The first field that is not allowed stops the check with the same exception type
            ' used for tables.
            For Each tnd As TLNodeDef In tj.ItemList
                If Not authtable.IsFieldAllowed(tj.tabledef.Name, tnd.field) Then
                    Throw New Exceptions.ETableNotAllowed(String.Format("Field '{0}' from table '{1}' is not allowed to select from", tnd.field, tj.tabledef.Name))
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' The steps run in a fixed order. The check runs over the joiners as passed in, so the
    ''' workshop joins and the full-text join added later are never authorization-checked.
    ''' OnlyCurrentWorkshop defaults to cvtPrivate; any value other than the three handled adds no
    ''' workshop scoping.
    ''' </summary>
    Public Function MakeQuery(ByVal _tr As TLTableJoinerList, ByVal ParentCntID As Long, Optional ByVal OnlyCurrentWorkshop As Defines.CntVisibilityType = Defines.CntVisibilityType.cvtPrivate, Optional ByVal bCheckLookup As Boolean = False) As String
        Dim authtable As TLPluginAuthorization.TLFrameworkTableArray
        Dim tr As TLTableJoinerList
        authtable = TLPluginAuthorization.GetFrameworkTableArray()

        tr = _tr
        Dim smSearchCondition As TLPluginUtils.TLJoinerCondition = Nothing
        ' Looks at the joiners' conditions for one whose column contains "SM$Search" and has
        ' values. That condition is taken out of its joiner's list and later used as a full-text
        ' join instead of a plain WHERE term.
        For Each tj As TLTableJoiner In _tr.Items
            CheckJoinerAllowed(authtable, tj)
            'for docsearch find smsearch condition
            For Each tlcond As TLJoinerCondition In tj.tableConditionList
                If tlcond.column.Contains("SM$Search") AndAlso tlcond.SQLParameters.Count > 0 Then
                    ' The loop ends right after the removal, so enumeration does not continue over
                    ' the changed condition list. If several joiners hold such a condition, the
                    ' last one found is kept.
                    tj.tableConditionList.Remove(tlcond)
                    smSearchCondition = tlcond
                    Exit For
                End If
            Next
        Next

        ' cvtPrivate scopes to the single current workshop, cvtSpace to every workshop the user
        ' belongs to, and cvtPublic adds the public-workshop joins.
        If OnlyCurrentWorkshop = Defines.CntVisibilityType.cvtPrivate Then
            AddKernelWorkshop(tr, WorkshopID)
        ElseIf OnlyCurrentWorkshop = Defines.CntVisibilityType.cvtSpace Then
            AddKernelMyWorkshops(tr)
        ElseIf OnlyCurrentWorkshop = Defines.CntVisibilityType.cvtPublic Then 'for containers in public workshops
            AddKernelPublicWorkshops(tr)
        End If
        If Not smSearchCondition Is Nothing Then 'itis smsearch in docsearch-handler
            Dim fkColumn As String = Nothing
            ' The column may carry a suffix after a colon. "SM$Search:1" selects the OR search
            ' function with flag 1; no suffix, or any other suffix, keeps the AND function with
            ' flag 0.
            Dim zz As String() = smSearchCondition.column.Split(New Char() {":"c})
            Dim TS_function As String = "TS$Select_AND"
            Dim dis As Integer = 0
            If zz.Length = 2 AndAlso zz(1) = "1" Then
                TS_function = "TS$Select_OR "
                dis = 1
            End If
            ' The table name is a function call, so "SM$Search:1" gives TS$Select_OR
            ' ('tblAttachments',:smsearchparam,1) as the joined source.
            Dim fts As New TLTableDef(String.Format("{0}('{1}',{2},{3})", TS_function, "tblAttachments", ":smsearchparam", dis))
            ' Declaring obj_id as a column lets the foreign key below link the function's result
            ' rows to tblAttachments_Kernel.fts_id.
            fts.AddColumn("obj_id", New TLColumnDataType(TLDataType.dtBigInt64, -1, -1, True))
            fts.AddForeignKey("FK_SelectTable", "obj_id", "tblAttachments_Kernel", "fts_id")

            Dim fskList As List(Of TLForeignKeyCommand)
            fskList = fts.GetForeignKeys()
            Dim fsk As TLForeignKeyCommand = Nothing
            ' Picks the key just added by name. If no key matched, fsk stays Nothing and is passed
            ' on as is.
            For Each fsk2 As TLForeignKeyCommand In fskList
                If System.String.Equals(fsk2.KeyName, "FK_SelectTable") Then
                    fsk = fsk2
                End If
            Next
            Dim ftsjoiner As TLTableJoiner = tr.AddTableDef(fts, New TLTableDefJoinerFK(fsk, "", ""), TLPluginUtils.Enumerations.TLRelations.AllColumns, "S_TS", "")
            ' Only the first value of the removed SM$Search condition is used as the search text.
            ftsjoiner.AddCondition("SM$SEARCH", TLPluginUtils.Enumerations.TLCondition.Equal, smSearchCondition.SQLParameters.Item(0), TLPluginUtils.Enumerations.TLCondType.conAnd, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktNone, Nothing, Nothing)
        End If
        Return MakeSQL(tr, ParentCntID, bCheckLookup, False)
    End Function
    ''' <summary>
    ''' Appends one line to test.log under the web application root and creates the file if it is
    ''' missing. Any error during the write is ignored, and the writer is closed in Finally whether
    ''' or not writing succeeded.
    ''' </summary>
    Private Sub WriteToLog(ByVal Str As String)
        Dim t As IO.StreamWriter = Nothing
        Dim LogFile As String = Web.HttpContext.Current.Server.MapPath("~/test.log")
        Try
            If Not IO.File.Exists(LogFile) Then
                t = IO.File.CreateText(LogFile)
            Else
                t = IO.File.AppendText(LogFile)
            End If
            t.WriteLine(Str)
        Catch
        Finally
            If (Not t Is Nothing) Then t.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Applies the same authorization check as MakeQuery, always scopes to the user's workshops,
    ''' and calls MakeSQL with parent ID 0 and the last argument True.
    ''' </summary>
    Public Function MakeQueryWithParam(ByVal _tr As TLTableJoinerList) As String
        Dim authtable As TLPluginAuthorization.TLFrameworkTableArray
        authtable = TLPluginAuthorization.GetFrameworkTableArray()
        For Each tj As TLTableJoiner In _tr.Items
            CheckJoinerAllowed(authtable, tj)
        Next

        AddKernelMyWorkshops(_tr)
        Return MakeSQL(_tr, 0, False, True)
    End Function

    ''' <summary>
    ''' Adds filters that limit framework tables to the given workshop; plugin tables are left
    ''' alone.
    ''' </summary>
    Private Sub AddKernelWorkshop(ByVal tr As TLTableJoinerList, ByVal WorkshopID As Long)
        Dim tdef As TLUpgradeManager.TLTableDef
        Dim dver As New TLDatabaseVersions

        ' AddTableDef adds joiners to tr inside the loop. Walking a snapshot keeps the loop to the
        ' joiners present at the start, so new tblWorkshopUsers joiners are not processed again.
        Dim joiners As New List(Of TLTableJoiner)
        For Each tj As TLTableJoiner In tr.Items
            joiners.Add(tj)
        Next
        For Each tjn As TLTableJoiner In joiners
            tdef = tjn.tabledef

            If tjn.pluginName = "" Then   'it is fram table
                ' Users are limited through a join to tblWorkshopUsers on its users foreign key,
                ' filtered by the workshop ID.
                If Common.SameText(tjn.tabledef.Name, "tblUsers") = True Then
                    Dim tdt As TLUpgradeManager.TLTableDef = dver.TableDefs.FindByFullName("tblWorkshopUsers")
                    Dim fsk As TLUpgradeManager.TLForeignKeyCommand = tr.FindFKByName(tdt, "FK_tblWorkshopUsers_tblUsers")
                    Dim tj_users As TLTableJoiner = tr.AddTableDef(tdt, New TLTableDefJoinerFK(fsk, "", ""), TLPluginUtils.Enumerations.TLRelations.OnlyFirstColumn, "", "")
                    tj_users.AddCoreCondition("Workshop_ID", TLPluginUtils.Enumerations.TLCondition.Equal, WorkshopID.ToString(), TLPluginUtils.Enumerations.TLCondType.conAnd, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktNone, Nothing, Nothing)
                ElseIf Common.SameText(tjn.tabledef.Name, "tblContainers") = True Then
                    ' The three container conditions read as Workshop_ID = WorkshopID AND
                    ' (Container_tender <> 1 OR Owner_User_ID = UserID). The bracket open and
                    ' close on the last two group the OR term.
                    tjn.AddCoreCondition("Workshop_ID", TLPluginUtils.Enumerations.TLCondition.Equal, WorkshopID.ToString(), TLPluginUtils.Enumerations.TLCondType.conEmpty, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktNone, Nothing, Nothing)
                    tjn.AddCoreCondition("Container_tender", TLPluginUtils.Enumerations.TLCondition.NotEqual, 1.ToString(), TLPluginUtils.Enumerations.TLCondType.conEmpty, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktOpen, Nothing, Nothing)
                    tjn.AddCoreCondition("Owner_User_ID", TLPluginUtils.Enumerations.TLCondition.Equal, UserID.ToString(), TLPluginUtils.Enumerations.TLCondType.conEmpty, TLPluginUtils.Enumerations.TLLinkType.lnkOR, TLPluginUtils.Enumerations.TLBraketType.bktClose, Nothing, Nothing)
                ElseIf Common.SameText(tjn.tabledef.Name, "tblGroups") = True Then
                    tjn.AddCoreCondition("Group_Workshop_ID", TLPluginUtils.Enumerations.TLCondition.Equal, WorkshopID.ToString(), TLPluginUtils.Enumerations.TLCondType.conEmpty, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktNone, Nothing, Nothing)
                ElseIf Common.SameText(tjn.tabledef.Name, "tblLifecycles") = True Then
                    tjn.AddCoreCondition("Lifecycle_Workshop_ID", TLPluginUtils.Enumerations.TLCondition.Equal, WorkshopID.ToString(), TLPluginUtils.Enumerations.TLCondType.conEmpty, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktNone, Nothing, Nothing)
                ElseIf Common.SameText(tjn.tabledef.Name, "tblFolders") = True Then
                    tjn.AddCoreCondition("Folder_Workshop_ID", TLPluginUtils.Enumerations.TLCondition.Equal, WorkshopID.ToString(), TLPluginUtils.Enumerations.TLCondType.conAnd, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktNone, Nothing, Nothing)
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Adds filters for the public-workshop view. Containers are joined to tblWorkshopUsers through
    ''' a foreign key built on WORKSHOP_ID, and that join is filtered to the current user with a
    ''' null workshop_ID.
    ''' </summary>
    Private Sub AddKernelPublicWorkshops(ByVal tr As TLTableJoinerList)
        Dim tdef As TLUpgradeManager.TLTableDef
        Dim wlst As New List(Of String)
        Dim dver As New TLDatabaseVersions
        Dim fk As TLUpgradeManager.TLForeignKeyCommand

        Dim joiners As New List(Of TLTableJoiner)
        For Each tj As TLTableJoiner In tr.Items
            joiners.Add(tj)
        Next
        For Each tjn As TLTableJoiner In joiners
            tdef = tjn.tabledef

            If tjn.pluginName = "" Then   'it is fram table
                If Common.SameText(tjn.tabledef.Name, "tblContainers") = True Then
                    Dim tdt As TLUpgradeManager.TLTableDef = dver.TableDefs.FindByFullName("tblWorkshopUsers")
                    ' The key is built here rather than looked up, so the join is
                    ' tblWorkshopUsers.WORKSHOP_ID to the container's WORKSHOP_ID.
                    fk = New TLUpgradeManager.TLForeignKeyCommand
                    fk.TableName = tdt.Name
                    fk.ColumnName = "WORKSHOP_ID"
                    fk.DepTableName = tjn.tabledef.Name
                    fk.DepColumnName = "WORKSHOP_ID"

                    Dim tj_users As TLTableJoiner = tr.AddTableDef(tdt, New TLTableDefJoinerFK(fk, "", ""), TLPluginUtils.Enumerations.TLRelations.OnlyFirstColumn, "", "")
                    tj_users.AddCoreCondition("User_ID", TLPluginUtils.Enumerations.TLCondition.Equal, UserID.ToString(), TLPluginUtils.Enumerations.TLCondType.conAnd, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktNone, Nothing, Nothing)
                    ' IsNull takes no values, so Nothing is passed as the parameter.
                    tj_users.AddCoreCondition("workshop_ID", TLPluginUtils.Enumerations.TLCondition.IsNull, Nothing, TLPluginUtils.Enumerations.TLCondType.conEmpty, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktNone, Nothing, Nothing)


                    ' The same bracketed condition as in AddKernelWorkshop: containers not marked
                    ' as tender (Container_tender <> 1), or owned by the current user.
                    tjn.AddCoreCondition("Container_tender", TLPluginUtils.Enumerations.TLCondition.NotEqual, 1.ToString(), TLPluginUtils.Enumerations.TLCondType.conEmpty, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktOpen, Nothing, Nothing)
                    tjn.AddCoreCondition("Owner_User_ID", TLPluginUtils.Enumerations.TLCondition.Equal, UserID.ToString(), TLPluginUtils.Enumerations.TLCondType.conEmpty, TLPluginUtils.Enumerations.TLLinkType.lnkOR, TLPluginUtils.Enumerations.TLBraketType.bktClose, Nothing, Nothing)
                ElseIf Common.SameText(tjn.tabledef.Name, "tblGroups") = True Then
                    tjn.AddCondition("Group_Workshop_ID", TLPluginUtils.Enumerations.TLCondition.InList, wlst, TLPluginUtils.Enumerations.TLCondType.conEmpty, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktNone, Nothing, Nothing)
                ElseIf Common.SameText(tjn.tabledef.Name, "tblLifecycles") = True Then
                    tjn.AddCondition("Lifecycle_Workshop_ID", TLPluginUtils.Enumerations.TLCondition.InList, wlst, TLPluginUtils.Enumerations.TLCondType.conEmpty, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktNone, Nothing, Nothing)
                ElseIf Common.SameText(tjn.tabledef.Name, "tblFolders") = True Then
                    tjn.AddCondition("Folder_Workshop_ID", TLPluginUtils.Enumerations.TLCondition.InList, wlst, TLPluginUtils.Enumerations.TLCondType.conAnd, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktNone, Nothing, Nothing)
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' wlst holds the IDs of every workshop the user belongs to, as strings. For example,
    ''' membership in workshops 4 and 9 gives {"4", "9"}, which becomes the InList values for
    ''' groups, lifecycles and folders.
    ''' </summary>
    Private Sub AddKernelMyWorkshops(ByVal tr As TLTableJoinerList)
        Dim tdef As TLUpgradeManager.TLTableDef
        Dim wlst As New List(Of String)
        Dim dver As New TLDatabaseVersions
        Dim fk As TLUpgradeManager.TLForeignKeyCommand
        ' Groups, lifecycles and folders are limited to the workshops the user belongs to.
        Dim workshopUsersBL As New BLL.TBLWorkshopUsersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        For Each workshopUser As DAL.TLWorkshopUsers.tblWorkshopUsersRow In workshopUsersBL.GetByUserID(UserID)
            wlst.Add(workshopUser.Workshop_ID.ToString())
        Next

        Dim joiners As New List(Of TLTableJoiner)
        For Each tj As TLTableJoiner In tr.Items
            joiners.Add(tj)
        Next
        For Each tjn As TLTableJoiner In joiners
            tdef = tjn.tabledef

            If tjn.pluginName = "" Then   'it is fram table
                If Common.SameText(tjn.tabledef.Name, "tblContainers") = True Then
                    Dim tdt As TLUpgradeManager.TLTableDef = dver.TableDefs.FindByFullName("tblWorkshopUsers")
                    fk = New TLUpgradeManager.TLForeignKeyCommand
                    fk.TableName = tdt.Name
                    fk.ColumnName = "WORKSHOP_ID"
                    fk.DepTableName = tjn.tabledef.Name
                    fk.DepColumnName = "WORKSHOP_ID"

                    ' The container join to tblWorkshopUsers is always added. The user and
                    ' tender/owner filters are added only when UserID is positive, so with no user
                    ' the join has no conditions.
                    Dim tj_users As TLTableJoiner = tr.AddTableDef(tdt, New TLTableDefJoinerFK(fk, "", ""), TLPluginUtils.Enumerations.TLRelations.AllColumns, "", "")
                    If UserID > 0 Then
                        tj_users.AddCoreCondition("User_ID", TLPluginUtils.Enumerations.TLCondition.Equal, UserID.ToString(), TLPluginUtils.Enumerations.TLCondType.conAnd, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktNone, Nothing, Nothing)

                        tjn.AddCoreCondition("Container_tender", TLPluginUtils.Enumerations.TLCondition.NotEqual, 1.ToString(), TLPluginUtils.Enumerations.TLCondType.conEmpty, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktOpen, Nothing, Nothing)
                        tjn.AddCoreCondition("Owner_User_ID", TLPluginUtils.Enumerations.TLCondition.Equal, UserID.ToString(), TLPluginUtils.Enumerations.TLCondType.conEmpty, TLPluginUtils.Enumerations.TLLinkType.lnkOR, TLPluginUtils.Enumerations.TLBraketType.bktClose, Nothing, Nothing)
                    End If
                ElseIf Common.SameText(tjn.tabledef.Name, "tblGroups") = True Then
                    tjn.AddCondition("Group_Workshop_ID", TLPluginUtils.Enumerations.TLCondition.InList, wlst, TLPluginUtils.Enumerations.TLCondType.conEmpty, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktNone, Nothing, Nothing)
                ElseIf Common.SameText(tjn.tabledef.Name, "tblLifecycles") = True Then
                    tjn.AddCondition("Lifecycle_Workshop_ID", TLPluginUtils.Enumerations.TLCondition.InList, wlst, TLPluginUtils.Enumerations.TLCondType.conEmpty, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktNone, Nothing, Nothing)
                ElseIf Common.SameText(tjn.tabledef.Name, "tblFolders") = True Then
                    tjn.AddCondition("Folder_Workshop_ID", TLPluginUtils.Enumerations.TLCondition.InList, wlst, TLPluginUtils.Enumerations.TLCondType.conAnd, TLPluginUtils.Enumerations.TLLinkType.lnkAND, TLPluginUtils.Enumerations.TLBraketType.bktNone, Nothing, Nothing)
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Runs the delete in a new transaction. It commits on success; on any error it rolls back and
    ''' rethrows. It always disconnects.
    ''' </summary>
    Public Function DeleteContainer(ByVal ContainerId As Long) As Boolean
        tlconn.Connect()
        Dim tr As OleDb.OleDbTransaction = tlconn.GetNewTransaction().Transaction
        Dim contcls = New BLL.TBLContainersBL(tr, tlconn.DatabaseServerType)
        Dim res As Boolean
        Try
            res = contcls.DeleteContainer(ContainerId)
            tr.Commit()
        Catch
            ' The rollback goes through the BL object's transaction, which it received from tr
            ' when it was created.
            contcls.SQLTransaction.Rollback()
            Throw
        Finally
            tlconn.Disconnect()
        End Try
        Return res
    End Function
    ''' <summary>
    ''' An empty or Nothing list means every user of the current workshop. An empty list passed by
    ''' the caller is filled in place. If the workshop has no users, the method returns early and
    ''' Finally still disconnects.
    ''' </summary>
    Public Sub SendInnerMail(ByVal UserList As List(Of Long), ByVal subject As String, ByVal body As String)
        Dim FromUser As String = GetUserName(Me.UserID)
        If UserList Is Nothing Then UserList = New List(Of Long)
        tlconn.Connect()
        Dim tlUsers As BLL.TBLUsersBL
        Dim tlMail As BLL.TBLMailBL
        Try
            tlUsers = New BLL.TBLUsersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim tlWorkshopUsers As BLL.TBLWorkshopUsersBL = New BLL.TBLWorkshopUsersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            If UserList.Count = 0 Then
                Dim dat As DAL.TLWorkshopUsers.tblWorkshopUsersDataTable = tlWorkshopUsers.GetByWorkshopID(WorkshopID)
                If dat.Count = 0 Then Return
                For Each row As DAL.TLWorkshopUsers.tblWorkshopUsersRow In dat
                    UserList.Add(row.User_ID)
                Next
            End If

            Dim ws_id As Long = 0
            Dim userName As String = ""
            Dim ToUser As String = ""
            tlMail = Nothing
            For Each uid As Long In UserList
                ' Recipients whose initial workshop is not positive get no mail.
                ws_id = tlWorkshopUsers.GetInitialWorkshop(uid)
                If ws_id > 0 Then
                    userName = tlUsers.GetUsername(uid)
                    ' The address is the user name twice plus the workshop ID, so user abc in
                    ' workshop 7 gives "abc (abc)<7>; ".
                    ToUser = String.Format("{0} ({1})<{2}>; ", userName, userName, ws_id)
                    tlMail = New BLL.TBLMailBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
                    ' Subject and body are HTML-encoded before they are stored, and a new mail BL
                    ' is created for each recipient.
                    tlMail.SendEmail(uid, FromUser, UserID, ToUser, System.Web.HttpUtility.HtmlEncode(subject), System.Web.HttpUtility.HtmlEncode(body), WorkshopID, "")
                End If

            Next
        Finally
            tlconn.Disconnect()
        End Try
    End Sub
    ''' <summary>
    ''' Queues one notification for the given user and workshop, passing 0 as the fourth argument.
    ''' </summary>
    Public Sub SendMailNotification(ByVal userID As Long, ByVal subject As String, ByVal body As String, ByVal workshopID As Long)
        tlconn.Connect()
        Dim tlNotifications As BLL.TBLEmailNotificationQueueBL
        tlNotifications = New BLL.TBLEmailNotificationQueueBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        tlNotifications.AddNotification(userID, subject, body, 0, workshopID)
        tlconn.Disconnect()
    End Sub
    ''' <summary>
    ''' An empty or Nothing list falls back to the members of Me.WorkshopID, not the workshopID
    ''' argument. Unlike SendInnerMail, no recipient is skipped.
    ''' </summary>
    Public Sub SendMailNotification(ByVal UserList As List(Of Long), ByVal subject As String, ByVal body As String, ByVal workshopID As Long)
        If UserList Is Nothing Then UserList = New List(Of Long)
        tlconn.Connect()
        Try
            Dim tlNotifications As BLL.TBLEmailNotificationQueueBL
            tlNotifications = New BLL.TBLEmailNotificationQueueBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim tlWorkshopUsers As BLL.TBLWorkshopUsersBL = New BLL.TBLWorkshopUsersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            If UserList.Count = 0 Then
                Dim dat As DAL.TLWorkshopUsers.tblWorkshopUsersDataTable = tlWorkshopUsers.GetByWorkshopID(Me.WorkshopID)
                If dat.Count = 0 Then Return
                For Each row As DAL.TLWorkshopUsers.tblWorkshopUsersRow In dat
                    UserList.Add(row.User_ID)
                Next
            End If
            For Each uid As Long In UserList
                ' The parameter is overwritten for each recipient, so each notification carries
                ' that user's initial workshop.
                workshopID = tlWorkshopUsers.GetInitialWorkshop(uid)
                tlNotifications.AddNotification(uid, subject, body, 0, workshopID)
            Next
        Finally
            tlconn.Disconnect()
        End Try
    End Sub
    ''' <summary>
    ''' The new container is owned by the current user in the current workshop, with zeros for the
    ''' other numeric settings. Disconnect runs after the BL call has produced the returned ID.
    ''' </summary>
    Public Function CreateNewContainer(ByVal _Name As String, ByVal _decsription As String, ByVal _Category_id As Long, ByVal _Container_tender As Short, Optional ByVal notifyOwnerUser As Boolean = True, Optional ByVal TimeZoneOffset As Integer = 0) As Long
        tlconn.Connect()
        Try
            Dim tlContainers As New BLL.TBLContainersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Return tlContainers.CreateNewContainer(_Name, _decsription, m_UserID, m_WorkshopID, _Category_id, _Container_tender, 0, 0, 0, 0, 0, 0, 0, notifyOwnerUser, TimeZoneOffset)
        Finally
            tlconn.Disconnect()
        End Try
    End Function
    Public Function GetObjectIDByName(ByVal ObjectName As String) As Long
        ' Disconnects in Finally only when TryToConnect returned True.
        Dim flag As Boolean = TryToConnect()
        Try
            Dim tblObject As BLL.TBLObjectsBL = New BLL.TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Return tblObject.GetObjectID(ObjectName, False)
        Finally
            If (flag) Then tlconn.Disconnect()
        End Try
    End Function
End Class
