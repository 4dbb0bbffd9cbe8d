Namespace DAL
'''<summary>
'''Typed DataSet of tblUsers. Columns and types follow TLDatabaseVersions.vb.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("TLUsers"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class TLUsers
    Inherits Global.System.Data.DataSet
    
    Private tabletblUsers As tblUsersDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
        ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        If (Not (ds.Tables("tblUsers")) Is Nothing) Then
            MyBase.Tables.Add(New tblUsersDataTable(ds.Tables("tblUsers")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Namespace = ds.Namespace
        Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
        Me.InitVars
        Me.GetSerializationData(info, context)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblUsers() As tblUsersDataTable
        Get
            Return Me.tabletblUsers
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As TLUsers = CType(MyBase.Clone,TLUsers)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblUsers = CType(MyBase.Tables("tblUsers"),tblUsersDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblUsers) Is Nothing) Then
                Me.tabletblUsers.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "TLUsers"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/TLUsers.xsd"
        Me.EnforceConstraints = true
        Me.tabletblUsers = New tblUsersDataTable()
        MyBase.Tables.Add(Me.tabletblUsers)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblUsersDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblUsersRow)
        
        Private columnUser_ID As Global.System.Data.DataColumn
        
        Private columnUsername As Global.System.Data.DataColumn
        
        Private columnUser_Password As Global.System.Data.DataColumn
        
        Private columnUser_PasswordSalt As Global.System.Data.DataColumn
        
        Private columnUser_FirstName As Global.System.Data.DataColumn
        
        Private columnUser_LastName As Global.System.Data.DataColumn
        
        Private columnUser_FullName As Global.System.Data.DataColumn
        
        Private columnUser_Title As Global.System.Data.DataColumn
        
        Private columnUser_CompanyName As Global.System.Data.DataColumn
        
        Private columnUser_Email As Global.System.Data.DataColumn
        
        Private columnUser_Address As Global.System.Data.DataColumn
        
        Private columnUser_City As Global.System.Data.DataColumn
        
        Private columnUser_State As Global.System.Data.DataColumn
        
        Private columnUser_Zip As Global.System.Data.DataColumn
        
        Private columnUser_Phone_Home As Global.System.Data.DataColumn
        
        Private columnUser_Phone_Work As Global.System.Data.DataColumn
        
        Private columnUser_Phone_Mobile As Global.System.Data.DataColumn
        
        Private columnUser_Fax As Global.System.Data.DataColumn
        
        Private columnUser_Pager As Global.System.Data.DataColumn
        
        Private columnUser_Question As Global.System.Data.DataColumn
        
        Private columnUser_Answer As Global.System.Data.DataColumn
        
        Private columnUser_Disabled As Global.System.Data.DataColumn
        
        Private columnUser_Expiration_Date As Global.System.Data.DataColumn
        
        Private columnUser_LogOnAttempts As Global.System.Data.DataColumn
        
        Private columnUser_LastLogOnAttempt As Global.System.Data.DataColumn
        
        Private columnUser_Deleted As Global.System.Data.DataColumn
        
        Private columnUser_NotificationType As Global.System.Data.DataColumn
        
        Private columnUser_Country As Global.System.Data.DataColumn
        
        Private columnUser_AutoLogon As Global.System.Data.DataColumn
        
        Private columnUser_UseRSA As Global.System.Data.DataColumn
        
        Private columnUser_PasswordStrength As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblUsers"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsernameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsername
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_PasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Password
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_PasswordSaltColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_PasswordSalt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_FirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_FirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_LastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_LastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_FullNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_FullName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Title
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_CompanyNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_CompanyName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Email
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Address
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_City
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_StateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_State
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_ZipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Zip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_Phone_HomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Phone_Home
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_Phone_WorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Phone_Work
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_Phone_MobileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Phone_Mobile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Fax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_PagerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Pager
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_QuestionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Question
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_AnswerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Answer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_DisabledColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Disabled
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_Expiration_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Expiration_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_LogOnAttemptsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_LogOnAttempts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_LastLogOnAttemptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_LastLogOnAttempt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_DeletedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Deleted
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_NotificationTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_NotificationType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_CountryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Country
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_AutoLogonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_AutoLogon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_UseRSAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_UseRSA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_PasswordStrengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_PasswordStrength
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblUsersRow
            Get
                Return CType(Me.Rows(index),tblUsersRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblUsersRow(ByVal row As tblUsersRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByUser_ID(ByVal User_ID As Long) As tblUsersRow
            Return CType(Me.Rows.Find(New Object() {User_ID}),tblUsersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblUsersDataTable = CType(MyBase.Clone,tblUsersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblUsersDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnUser_ID = MyBase.Columns("User_ID")
            Me.columnUsername = MyBase.Columns("Username")
            Me.columnUser_Password = MyBase.Columns("User_Password")
            Me.columnUser_PasswordSalt = MyBase.Columns("User_PasswordSalt")
            Me.columnUser_FirstName = MyBase.Columns("User_FirstName")
            Me.columnUser_LastName = MyBase.Columns("User_LastName")
            Me.columnUser_FullName = MyBase.Columns("User_FullName")
            Me.columnUser_Title = MyBase.Columns("User_Title")
            Me.columnUser_CompanyName = MyBase.Columns("User_CompanyName")
            Me.columnUser_Email = MyBase.Columns("User_Email")
            Me.columnUser_Address = MyBase.Columns("User_Address")
            Me.columnUser_City = MyBase.Columns("User_City")
            Me.columnUser_State = MyBase.Columns("User_State")
            Me.columnUser_Zip = MyBase.Columns("User_Zip")
            Me.columnUser_Phone_Home = MyBase.Columns("User_Phone_Home")
            Me.columnUser_Phone_Work = MyBase.Columns("User_Phone_Work")
            Me.columnUser_Phone_Mobile = MyBase.Columns("User_Phone_Mobile")
            Me.columnUser_Fax = MyBase.Columns("User_Fax")
            Me.columnUser_Pager = MyBase.Columns("User_Pager")
            Me.columnUser_Question = MyBase.Columns("User_Question")
            Me.columnUser_Answer = MyBase.Columns("User_Answer")
            Me.columnUser_Disabled = MyBase.Columns("User_Disabled")
            Me.columnUser_Expiration_Date = MyBase.Columns("User_Expiration_Date")
            Me.columnUser_LogOnAttempts = MyBase.Columns("User_LogOnAttempts")
            Me.columnUser_LastLogOnAttempt = MyBase.Columns("User_LastLogOnAttempt")
            Me.columnUser_Deleted = MyBase.Columns("User_Deleted")
            Me.columnUser_NotificationType = MyBase.Columns("User_NotificationType")
            Me.columnUser_Country = MyBase.Columns("User_Country")
            Me.columnUser_AutoLogon = MyBase.Columns("User_AutoLogon")
            Me.columnUser_UseRSA = MyBase.Columns("User_UseRSA")
            Me.columnUser_PasswordStrength = MyBase.Columns("User_PasswordStrength")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnUser_ID = New Global.System.Data.DataColumn("User_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_ID)
            Me.columnUsername = New Global.System.Data.DataColumn("Username", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsername)
            Me.columnUser_Password = New Global.System.Data.DataColumn("User_Password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Password)
            Me.columnUser_PasswordSalt = New Global.System.Data.DataColumn("User_PasswordSalt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_PasswordSalt)
            Me.columnUser_FirstName = New Global.System.Data.DataColumn("User_FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_FirstName)
            Me.columnUser_LastName = New Global.System.Data.DataColumn("User_LastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_LastName)
            Me.columnUser_FullName = New Global.System.Data.DataColumn("User_FullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_FullName)
            Me.columnUser_Title = New Global.System.Data.DataColumn("User_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Title)
            Me.columnUser_CompanyName = New Global.System.Data.DataColumn("User_CompanyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_CompanyName)
            Me.columnUser_Email = New Global.System.Data.DataColumn("User_Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Email)
            Me.columnUser_Address = New Global.System.Data.DataColumn("User_Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Address)
            Me.columnUser_City = New Global.System.Data.DataColumn("User_City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_City)
            Me.columnUser_State = New Global.System.Data.DataColumn("User_State", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_State)
            Me.columnUser_Zip = New Global.System.Data.DataColumn("User_Zip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Zip)
            Me.columnUser_Phone_Home = New Global.System.Data.DataColumn("User_Phone_Home", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Phone_Home)
            Me.columnUser_Phone_Work = New Global.System.Data.DataColumn("User_Phone_Work", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Phone_Work)
            Me.columnUser_Phone_Mobile = New Global.System.Data.DataColumn("User_Phone_Mobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Phone_Mobile)
            Me.columnUser_Fax = New Global.System.Data.DataColumn("User_Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Fax)
            Me.columnUser_Pager = New Global.System.Data.DataColumn("User_Pager", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Pager)
            Me.columnUser_Question = New Global.System.Data.DataColumn("User_Question", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Question)
            Me.columnUser_Answer = New Global.System.Data.DataColumn("User_Answer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Answer)
            Me.columnUser_Disabled = New Global.System.Data.DataColumn("User_Disabled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Disabled)
            Me.columnUser_Expiration_Date = New Global.System.Data.DataColumn("User_Expiration_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Expiration_Date)
            Me.columnUser_LogOnAttempts = New Global.System.Data.DataColumn("User_LogOnAttempts", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_LogOnAttempts)
            Me.columnUser_LastLogOnAttempt = New Global.System.Data.DataColumn("User_LastLogOnAttempt", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_LastLogOnAttempt)
            Me.columnUser_Deleted = New Global.System.Data.DataColumn("User_Deleted", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Deleted)
            Me.columnUser_NotificationType = New Global.System.Data.DataColumn("User_NotificationType", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_NotificationType)
            Me.columnUser_Country = New Global.System.Data.DataColumn("User_Country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Country)
            Me.columnUser_AutoLogon = New Global.System.Data.DataColumn("User_AutoLogon", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_AutoLogon)
            Me.columnUser_UseRSA = New Global.System.Data.DataColumn("User_UseRSA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_UseRSA)
            Me.columnUser_PasswordStrength = New Global.System.Data.DataColumn("User_PasswordStrength", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_PasswordStrength)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnUser_ID}, true))
            Me.columnUser_ID.AutoIncrement = true
            Me.columnUser_ID.AutoIncrementSeed = -1
            Me.columnUser_ID.AutoIncrementStep = -1
            Me.columnUser_ID.AllowDBNull = false
            Me.columnUser_ID.Unique = true
            Me.columnUsername.AllowDBNull = false
            Me.columnUsername.MaxLength = 50
            Me.columnUser_Password.AllowDBNull = false
            Me.columnUser_Password.MaxLength = 50
            Me.columnUser_PasswordSalt.AllowDBNull = false
            Me.columnUser_PasswordSalt.MaxLength = 50
            Me.columnUser_FirstName.MaxLength = 50
            Me.columnUser_LastName.MaxLength = 50
            Me.columnUser_FullName.MaxLength = 100
            Me.columnUser_Title.MaxLength = 50
            Me.columnUser_CompanyName.MaxLength = 100
            Me.columnUser_Email.MaxLength = 100
            Me.columnUser_Address.MaxLength = 200
            Me.columnUser_City.MaxLength = 100
            Me.columnUser_State.MaxLength = 50
            Me.columnUser_Zip.MaxLength = 50
            Me.columnUser_Phone_Home.MaxLength = 50
            Me.columnUser_Phone_Work.MaxLength = 50
            Me.columnUser_Phone_Mobile.MaxLength = 50
            Me.columnUser_Fax.MaxLength = 50
            Me.columnUser_Pager.MaxLength = 50
            Me.columnUser_Question.MaxLength = 250
            Me.columnUser_Answer.MaxLength = 50
            Me.columnUser_Country.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblUsersRow() As tblUsersRow
            Return CType(Me.NewRow,tblUsersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblUsersRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblUsersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblUsersRow(ByVal row As tblUsersRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblUsersRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblUsers As tblUsersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblUsers = CType(Me.Table,tblUsersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_ID() As Long
            Get
                Return CType(Me(Me.tabletblUsers.User_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblUsers.User_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Username() As String
            Get
                Return CType(Me(Me.tabletblUsers.UsernameColumn),String)
            End Get
            Set
                Me(Me.tabletblUsers.UsernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Password() As String
            Get
                Return CType(Me(Me.tabletblUsers.User_PasswordColumn),String)
            End Get
            Set
                Me(Me.tabletblUsers.User_PasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_PasswordSalt() As String
            Get
                Return CType(Me(Me.tabletblUsers.User_PasswordSaltColumn),String)
            End Get
            Set
                Me(Me.tabletblUsers.User_PasswordSaltColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_FirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_FirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_FirstName' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_FirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_LastName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_LastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_LastName' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_LastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_FullName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_FullNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_FullName' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_FullNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Title() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_TitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Title' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_TitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_CompanyName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_CompanyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_CompanyName' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_CompanyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Email() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Email' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Address() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Address' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_City() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_CityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_City' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_CityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_State() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_StateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_State' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_StateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Zip() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_ZipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Zip' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_ZipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Phone_Home() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_Phone_HomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Phone_Home' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_Phone_HomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Phone_Work() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_Phone_WorkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Phone_Work' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_Phone_WorkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Phone_Mobile() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_Phone_MobileColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Phone_Mobile' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_Phone_MobileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Fax' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_FaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Pager() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_PagerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Pager' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_PagerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Question() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_QuestionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Question' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_QuestionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Answer() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_AnswerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Answer' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_AnswerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Disabled() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_DisabledColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Disabled' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_DisabledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Expiration_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_Expiration_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Expiration_Date' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_Expiration_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_LogOnAttempts() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_LogOnAttemptsColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_LogOnAttempts' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_LogOnAttemptsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_LastLogOnAttempt() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_LastLogOnAttemptColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_LastLogOnAttempt' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_LastLogOnAttemptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Deleted() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_DeletedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Deleted' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_DeletedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_NotificationType() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_NotificationTypeColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_NotificationType' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_NotificationTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Country() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_CountryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Country' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_CountryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_AutoLogon() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_AutoLogonColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_AutoLogon' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_AutoLogonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_UseRSA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_UseRSAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_UseRSA' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_UseRSAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_PasswordStrength() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblUsers.User_PasswordStrengthColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_PasswordStrength' in table 'tblUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUsers.User_PasswordStrengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_FirstNameNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_FirstNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_FirstNameNull()
            Me(Me.tabletblUsers.User_FirstNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_LastNameNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_LastNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_LastNameNull()
            Me(Me.tabletblUsers.User_LastNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_FullNameNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_FullNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_FullNameNull()
            Me(Me.tabletblUsers.User_FullNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_TitleNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_TitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_TitleNull()
            Me(Me.tabletblUsers.User_TitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_CompanyNameNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_CompanyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_CompanyNameNull()
            Me(Me.tabletblUsers.User_CompanyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_EmailNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_EmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_EmailNull()
            Me(Me.tabletblUsers.User_EmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_AddressNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_AddressNull()
            Me(Me.tabletblUsers.User_AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_CityNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_CityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_CityNull()
            Me(Me.tabletblUsers.User_CityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_StateNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_StateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_StateNull()
            Me(Me.tabletblUsers.User_StateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_ZipNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_ZipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_ZipNull()
            Me(Me.tabletblUsers.User_ZipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_Phone_HomeNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_Phone_HomeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_Phone_HomeNull()
            Me(Me.tabletblUsers.User_Phone_HomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_Phone_WorkNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_Phone_WorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_Phone_WorkNull()
            Me(Me.tabletblUsers.User_Phone_WorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_Phone_MobileNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_Phone_MobileColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_Phone_MobileNull()
            Me(Me.tabletblUsers.User_Phone_MobileColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_FaxNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_FaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_FaxNull()
            Me(Me.tabletblUsers.User_FaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_PagerNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_PagerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_PagerNull()
            Me(Me.tabletblUsers.User_PagerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_QuestionNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_QuestionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_QuestionNull()
            Me(Me.tabletblUsers.User_QuestionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_AnswerNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_AnswerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_AnswerNull()
            Me(Me.tabletblUsers.User_AnswerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_DisabledNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_DisabledColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_DisabledNull()
            Me(Me.tabletblUsers.User_DisabledColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_Expiration_DateNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_Expiration_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_Expiration_DateNull()
            Me(Me.tabletblUsers.User_Expiration_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_LogOnAttemptsNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_LogOnAttemptsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_LogOnAttemptsNull()
            Me(Me.tabletblUsers.User_LogOnAttemptsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_LastLogOnAttemptNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_LastLogOnAttemptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_LastLogOnAttemptNull()
            Me(Me.tabletblUsers.User_LastLogOnAttemptColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_DeletedNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_DeletedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_DeletedNull()
            Me(Me.tabletblUsers.User_DeletedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_NotificationTypeNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_NotificationTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_NotificationTypeNull()
            Me(Me.tabletblUsers.User_NotificationTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_CountryNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_CountryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_CountryNull()
            Me(Me.tabletblUsers.User_CountryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_AutoLogonNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_AutoLogonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_AutoLogonNull()
            Me(Me.tabletblUsers.User_AutoLogonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_UseRSANull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_UseRSAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_UseRSANull()
            Me(Me.tabletblUsers.User_UseRSAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_PasswordStrengthNull() As Boolean
            Return Me.IsNull(Me.tabletblUsers.User_PasswordStrengthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_PasswordStrengthNull()
            Me(Me.tabletblUsers.User_PasswordStrengthColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
End Class
End Namespace
