Imports AldeRix.TLDBUtils.Enumerations
Imports AldeRix.TLFrameworkBL
Imports AldeRix.TLFrameworkBL.Enumerations
Imports AldeRix.TLFrameworkBL.Exceptions
Imports AldeRix.TLFrameworkBL.Mail
Imports TLPluginUtils.Enumerations
Imports Xunit

Public Class FrameworkLogicTests
    <Fact>
    Public Sub TimeConversionsShiftByTheOffsetAndUndoEachOther()
        Dim utc As Date = #3/1/2021 2:00:00 PM#
        Assert.Equal(#3/1/2021 12:00:00 PM#, TLFrameWorkBL.DateTimeToLocal(utc, 120))
        Assert.Equal(utc, TLFrameWorkBL.DateTimeToUMC(TLFrameWorkBL.DateTimeToLocal(utc, -330), -330))
    End Sub

    <Fact>
    Public Sub ConditionStringsNumberTheirParameters()
        Dim fw As New TLFrameWorkBL("", TLDBTYPE.SQLSERVER, 1, 7)
        Assert.Equal("=:par0", fw.GetConditionString(TLCondition.Equal, New List(Of String) From {"5"}, 0))
        Assert.Equal(" in (:par1, :par2)", fw.GetConditionString(TLCondition.InList, New List(Of String) From {"a", "b"}, 0))
        Assert.Equal(" is null ", fw.GetConditionString(TLCondition.IsNull, Nothing, 0))
        Assert.Equal("between :par3 and :par4", fw.GetConditionString(TLCondition.Between, New List(Of String) From {"1", "9"}, 0))
        Assert.Equal("=upper(:par5)", fw.GetConditionString(TLCondition.Equal, New List(Of String) From {"x"}, 0, True))
        Assert.Equal(" not in (:par6, :par7)", fw.GetConditionString(TLCondition.__NOT_IN, New List(Of String) From {"5", "8"}, 0))
        Assert.Throws(Of EParamsNotFound)(Function() fw.GetConditionString(TLCondition.Between, New List(Of String) From {"1"}, 0))
    End Sub

    <Fact>
    Public Sub ConditionStringsWithValuesQuoteThem()
        Dim fw As New TLFrameWorkBL("", TLDBTYPE.SQLSERVER, 1, 7)
        Assert.Equal("='it''s' ", fw.GetConditionString(TLCondition.Equal, New List(Of String) From {"it's"}, 0, False, True))
        Assert.Equal("like '%ab%' ", fw.GetConditionString(TLCondition.Like, New List(Of String) From {"ab"}, 0, False, True))
        Assert.Equal(" in ('a', 'b', 'c')", fw.GetConditionString(TLCondition.InList, New List(Of String) From {"a", "b", "c"}, 0, False, True))
        Assert.Equal(" not in ('5', 'it''s')", fw.GetConditionString(TLCondition.__NOT_IN, New List(Of String) From {"5", "it's"}, 0, False, True))
    End Sub

    <Fact>
    Public Sub TreeXmlEscapesNodeValues()
        Dim fw As New TLFrameWorkBL("", TLDBTYPE.SQLSERVER, 1, 7)
        Dim nodes As New TLNodesList()
        nodes.AddItem("tblFolders", Nothing, TLTreeNodeType.tntNode, New ArrayList({1})).NodeValue = "R&D <x> 'q'"
        Dim xml As XElement = XElement.Parse("<B>" & fw.RecurseConstructXML(New TLTree(Nothing), nodes) & "</B>")
        Assert.Equal("R&D <x> 'q'", xml.<I>.<U>.@V)
    End Sub

    <Fact>
    Public Sub PluginAuthorizationAllowsListedTablesAndFieldsOnly()
        Dim fw As New TLFrameWorkBL("", TLDBTYPE.SQLSERVER, 1, 7)
        Assert.True(fw.IsTableAllowed(" TBLUSERS "))
        Assert.True(fw.IsFieldAllowed("tblUsers", " user_email "))
        Assert.True(fw.IsFieldAllowed(" TBLUSERS ", "User_Email"))
        Assert.False(fw.IsFieldAllowed("tblUsers", "User_Password"))
        Assert.False(fw.IsTableAllowed("tblMail"))
        Assert.False(fw.IsFieldAllowed("tblMail", "User_Email"))
        Dim users As New TLTableJoinerList()
        users.AddTableDef(New TLDatabaseVersions().TableDefs.FindByFullName("tblUsers"), Nothing).AddColumn("User_Password")
        Assert.Throws(Of ETableNotAllowed)(Function() fw.MakeQueryWithParam(users))
    End Sub

    <Fact>
    Public Sub SelectedContactFlagsItsAddress()
        Dim contact As New MailSelectedContact()
        Assert.False(contact.EMailValid)
        contact.EMail = "ann.lee@mail.example.com"
        Assert.True(contact.EMailValid)
        contact.EMail = "Ann Lee <ann@example.com>"
        Assert.False(contact.EMailValid)
    End Sub
End Class
