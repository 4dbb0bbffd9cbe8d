' Exception types raised by the attachment code, each passing only its message on to Exception.
Namespace Exceptions


#Region "AldeRix.TLFrameworkBL.BLL.TBLOwnerShip.AddOwnerByRecordID"
''' <summary>
''' Raised by TBLAttachmentsBL.AddAttachment when ContainerID is 0.
''' </summary>
Public Class EContainerIDZero
    Inherits Exception
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
#End Region

#Region "AldeRix.TLFrameworkBL.BLL.TLAttachments.AddAttachmentByID"

Public Class EObjectIDZero
    Inherits Exception
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class


Public Class EObjectTypeIDZero
    Inherits Exception
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class


''' <summary>
''' Raised by AddAttachment when no plugin row exists for ObjectTypeID.
''' </summary>
Public Class EObjectTypeIDNotFound
    Inherits Exception
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
#End Region

#Region "AldeRix.TLFrameworkBL.BLL.TLAttachments.AddAttachmentByID"
Public Class EAttachmentAlreadyExists
    Inherits Exception
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
#End Region

#Region "AldeRix.TLFrameworkBL.BLL.TLAttachments.ChangePublishFlag & AldeRix.TLFrameworkBL.BLL.TLAttachments.ChangeHiddenFlag"
''' <summary>
''' Raised by TBLAttachmentsBL.DeleteAttachment when no row has the given ID.
''' </summary>
Public Class EAttachmentNotFound
    Inherits Exception
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
#End Region
End Namespace
