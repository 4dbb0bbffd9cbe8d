' Defines the framework's own exception types, each deriving directly from Exception and adding
' nothing beyond constructors that hand the message to the base class. They are grouped by region
' into general lookups, plugin registration and unregistration, permissions and the plugins tab,
' so callers can catch a specific failure by type instead of parsing message text. Only the
' unregistration exception also accepts an inner exception.
#Region "Common Exceptions"

#End Region

Namespace Exceptions
     
    
#Region "Common Exceptions"
    ''' <summary>
    ''' Offers only the message constructor; like most types here it has no parameterless or
    ''' inner-exception form.
    ''' </summary>
    Public Class EParamsNotFound
        Inherits Exception
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class
#End Region
#Region "Plugin Registration/Unregistration"
  Public Class ECanNotUnregisterPlugin
        Inherits Exception
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
        ''' <summary>
        ''' Keeps the underlying failure as InnerException, so the original error and its stack
        ''' trace survive when an unregistration failure is rethrown as this type.
        ''' </summary>
        Public Sub New(ByVal Message As String, ByVal inner As Exception)
            MyBase.New(Message, inner)
        End Sub
    End Class

    Public Class EObjectNotFound
        Inherits Exception
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class

    Public Class EPluginAlreadyRegistered
        Inherits Exception
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class

    Public Class EForeignKeyNotAssigned
        Inherits Exception
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class

    Public Class EMainPluginTableNotFound
        Inherits Exception
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class

    Public Class EFieldNotAllowed
        Inherits Exception
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class

    Public Class ETableNotAllowed
        Inherits Exception
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class

    Public Class EPluginWithSameNameExists
        Inherits Exception
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class

    Public Class EBadPluginFile
        Inherits Exception
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class

#End Region

#Region "Permissions"
    Public Class ECanNotAddPermission
        Inherits Exception
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class
#End Region
#Region "Plugins Tab"
    Public Class EPluginSaveError
        Inherits Exception
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class
#End Region




End Namespace
