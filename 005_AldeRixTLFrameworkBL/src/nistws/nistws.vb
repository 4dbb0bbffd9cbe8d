' Holds the XML-serializable reply types and the asynchronous completion types for calls to a web
' service built on System.Web.Services. Four data classes (NISTWFItem, NISTWFDefinition,
' PELSALIOOperation, PELSALIOOperationList) carry values that XmlSerializer reads and writes
' through their public properties under the service's XML namespace. Each CompletedEventArgs class
' receives a call's return values as an object array and exposes element 0 as a typed Result,
' throwing the stored error or cancellation first. The delegates give the handler signatures for
' the matching completion events; the two Put handlers take plain AsyncCompletedEventArgs and so
' carry no Result.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace nistws
    
    ''' <summary>
    ''' XmlSerializer maps each public property to an element of the same name, so renaming a
    ''' property changes the XML this class reads and writes. Serializable also allows runtime
    ''' serialization, which works on the private fields, so their names matter there too.
    ''' DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.servicehost.example/App_Code/WebServices/NISTWS/")>  _
    Public Class NISTWFItem
        
        ''' <summary>
        ''' Stays Nothing when the deserialized XML has no WFIKey element, so readers of WFIKey must
        ''' allow for that.
        ''' </summary>
        Private wFIKeyField As String
        
        Private wFInameField As String
        
        Private wFIDescriptionField As String
        
        ''' <summary>
        ''' Plain pass-through with no validation: any string, empty or Nothing, is stored as given,
        ''' and a Nothing value is left out of the XML when serialized.
        ''' </summary>
        Public Property WFIKey() As String
            Get
                Return Me.wFIKeyField
            End Get
            Set
                Me.wFIKeyField = value
            End Set
        End Property
        
        Public Property WFIname() As String
            Get
                Return Me.wFInameField
            End Get
            Set
                Me.wFInameField = value
            End Set
        End Property
        
        Public Property WFIDescription() As String
            Get
                Return Me.wFIDescriptionField
            End Get
            Set
                Me.wFIDescriptionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs a numeric WFID with WFname; GetWorkflowDefinitionsCompletedEventArgs hands back arrays
    ''' of this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.servicehost.example/App_Code/WebServices/NISTWS/")>  _
    Public Class NISTWFDefinition
        
        ''' <summary>
        ''' Long defaults to 0, so a reply without a WFID element reads back as ID 0 rather than as
        ''' a missing value.
        ''' </summary>
        Private wFIDField As Long
        
        Private wFnameField As String
        
        Public Property WFID() As Long
            Get
                Return Me.wFIDField
            End Get
            Set
                Me.wFIDField = value
            End Set
        End Property
        
        Public Property WFname() As String
            Get
                Return Me.wFnameField
            End Get
            Set
                Me.wFnameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs a numeric opID with a text description; PELSALIOOperationList holds these in its
    ''' opList array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.servicehost.example/App_Code/WebServices/NISTWS/")>  _
    Public Class PELSALIOOperation
        
        ''' <summary>
        ''' Defaults to 0 when the XML omits opID, which cannot be told apart from an operation
        ''' whose ID really is 0.
        ''' </summary>
        Private opIDField As Long
        
        Private opDescriptionField As String
        
        Public Property opID() As Long
            Get
                Return Me.opIDField
            End Get
            Set
                Me.opIDField = value
            End Set
        End Property
        
        Public Property opDescription() As String
            Get
                Return Me.opDescriptionField
            End Get
            Set
                Me.opDescriptionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Bundles an opList array with an integer opListType and a segmentKey string so they travel as
    ''' one object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.servicehost.example/App_Code/WebServices/NISTWS/")>  _
    Public Class PELSALIOOperationList
        
        ''' <summary>
        ''' No enumeration constrains this value; any Integer is kept as is, and 0 is read back when
        ''' the element is absent.
        ''' </summary>
        Private opListTypeField As Integer
        
        ''' <summary>
        ''' XmlSerializer writes the array as an opList wrapper element with one child per
        ''' PELSALIOOperation; on reading, the field stays Nothing if that element is absent, so
        ''' check it before iterating.
        ''' </summary>
        Private opListField() As PELSALIOOperation
        
        Private segmentKeyField As String
        
        Public Property opListType() As Integer
            Get
                Return Me.opListTypeField
            End Get
            Set
                Me.opListTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored array itself, so element changes made through it show up
        ''' in this object.
        ''' </summary>
        Public Property opList() As PELSALIOOperation()
            Get
                Return Me.opListField
            End Get
            Set
                Me.opListField = value
            End Set
        End Property
        
        Public Property segmentKey() As String
            Get
                Return Me.segmentKeyField
            End Get
            Set
                Me.segmentKeyField = value
            End Set
        End Property
    End Class
    
End Namespace
Namespace nistws
    
    ''' <summary>
    ''' Carries the outcome of SuccessCompleteOperation to its completion handler; the base class
    ''' holds the error, cancellation flag and userState, and this class adds the raw return values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SuccessCompleteOperationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Return values of the call in reply order; only index 0 is ever read here.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly builds these; the caller must pass an array whose
        ''' element 0 is the reply, or Result throws when it indexes a Nothing or empty array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's array rather than a copy, so later changes to it are visible
            ' through Result.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result after a failed or cancelled call throws instead of returning a value, so
        ''' handlers should check Error and Cancelled first.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws the stored Error wrapped in a TargetInvocationException, or an
                ' InvalidOperationException when Cancelled is set; it runs before the cast so a
                ' failed call never yields a value.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Boolean goes through the VB conversion runtime: a boxed
                ' True gives True, and Nothing gives False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the success variant, here for ErrorCompleteOperation: the reply is one Boolean
    ''' at index 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ErrorCompleteOperationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Hands exception, cancelled and userState to AsyncCompletedEventArgs, which backs the
        ''' Error, Cancelled and UserState properties.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results {False} with no error gives Result False, and so does results
                ' {Nothing}, so a False here cannot tell the two apart.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for StartWorkflowProcess, whose reply is a single Long at index 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StartWorkflowProcessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary
                ' CType to Long converts through the VB runtime: a boxed Long 42 gives 42, a boxed
                ' Integer 42 also gives 42, and Nothing gives 0.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetActiveOperations. The reply is a single PELSALIOOperationList.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetActiveOperationsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PELSALIOOperationList
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast is a reference conversion: element 0 must already be a
                ' PELSALIOOperationList or Nothing, and anything else raises InvalidCastException.
                Return CType(Me.results(0),PELSALIOOperationList)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetActiveUsers, whose reply is a String array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetActiveUsersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the array object from results(0) itself, so a handler that edits it also
                ' changes what later reads of Result see.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetActivePermissions; its Result has the same String-array shape as
    ''' GetActiveUsers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetActivePermissionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing passes through this cast unchanged, so if element 0 is Nothing the
                ' handler gets Nothing rather than an empty array.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetWorkflowDefinitions; the reply is an array of NISTWFDefinition, each
    ''' with WFID and WFname.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetWorkflowDefinitionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As NISTWFDefinition()
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 must be a NISTWFDefinition array; an array of an unrelated element
                ' type fails the cast with InvalidCastException.
                Return CType(Me.results(0),NISTWFDefinition())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for SaveWorkflowDefinition; the reply is a single Long.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveWorkflowDefinitionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary
                ' The value is read only after RaiseExceptionIfNecessary, so a failed save
                ' surfaces as an exception rather than as 0.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetWorkflowDefinitionByID; the reply is a byte array that this class
    ''' does not interpret.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetWorkflowDefinitionByIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' The byte array is handed over as is, without copying or decoding; reading its
                ' contents is left to the handler.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetUserWFD, which also replies with a byte array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserWFDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' As with GetWorkflowDefinitionByID, a Nothing element 0 comes back as Nothing,
                ' not as an empty array.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetUserWF, which replies with a String array like GetActiveUsers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserWFCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetPermissionWFD, another byte-array reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPermissionWFDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetPermissionWF; unlike GetUserWF its reply is a single String, not an
    ''' array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPermissionWFCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' CType to String uses the VB runtime: Nothing stays Nothing, and a boxed number
                ' in element 0 would come back as its text rather than being rejected.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
Namespace nistws
    
    ''' <summary>
    ''' Handler signature for ErrorCompleteOperation completion; sender is the object raising the
    ''' event and e carries the Boolean Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub ErrorCompleteOperationCompletedEventHandler(ByVal sender As Object, ByVal e As ErrorCompleteOperationCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetActiveOperations completion; e.Result yields the PELSALIOOperationList or
    ''' throws if the call failed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetActiveOperationsCompletedEventHandler(ByVal sender As Object, ByVal e As GetActiveOperationsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetActivePermissions completion; e.Result yields a String array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetActivePermissionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetActivePermissionsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetActiveUsers completion; e.Result yields a String array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetActiveUsersCompletedEventHandler(ByVal sender As Object, ByVal e As GetActiveUsersCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetPermissionWF completion; e.Result yields a single String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetPermissionWFCompletedEventHandler(ByVal sender As Object, ByVal e As GetPermissionWFCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetPermissionWFD completion; e.Result yields a byte array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetPermissionWFDCompletedEventHandler(ByVal sender As Object, ByVal e As GetPermissionWFDCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetUserWF completion; e.Result yields a String array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetUserWFCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserWFCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetUserWFD completion; e.Result yields a byte array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetUserWFDCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserWFDCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetWorkflowDefinitionByID completion; e.Result yields a byte array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetWorkflowDefinitionByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetWorkflowDefinitionByIDCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetWorkflowDefinitions completion; e.Result yields a NISTWFDefinition array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetWorkflowDefinitionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetWorkflowDefinitionsCompletedEventArgs)
    
    ''' <summary>
    ''' PutPermissionList completes with plain AsyncCompletedEventArgs, so handlers get Error,
    ''' Cancelled and UserState but no Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub PutPermissionListCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Like PutPermissionList, no return value reaches this handler; only success, failure or
    ''' cancellation can be checked.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub PutUserListCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for SaveWorkflowDefinition completion; e.Result yields a Long.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SaveWorkflowDefinitionCompletedEventHandler(ByVal sender As Object, ByVal e As SaveWorkflowDefinitionCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for StartWorkflowProcess completion; e.Result yields a Long.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub StartWorkflowProcessCompletedEventHandler(ByVal sender As Object, ByVal e As StartWorkflowProcessCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for SuccessCompleteOperation completion; e.Result yields a Boolean, False also when
    ''' element 0 is Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SuccessCompleteOperationCompletedEventHandler(ByVal sender As Object, ByVal e As SuccessCompleteOperationCompletedEventArgs)
    
End Namespace
