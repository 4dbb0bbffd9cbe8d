''' <summary>
''' Fixed names for result columns and tree nodes. TLMainAttachmentID is the alias TLTableJoinerList
''' gives to Attachment_ID. Changing a value renames what readers of the results must look up.
''' </summary>
Public Class TLTreeDefs
    ''' <summary>
    ''' Unlike most names here, this value lacks the Tree prefix: "KernelAttachmentID" is a
    ''' different string from AttachmentIDTreeNodeName's "TreeKernelAttachmentID", so a lookup with
    ''' one name will not find a column named with the other.
    ''' </summary>
    Public Shared ReadOnly Property TLMainAttachmentID() As String
        Get
            Return "KernelAttachmentID"
        End Get
    End Property

    ''' <summary>
    ''' Each getter returns a fixed literal, so every call yields the same string and no instance of
    ''' the class is needed.
    ''' </summary>
    Public Shared ReadOnly Property UserTreeNodeName() As String
        Get
            Return "TreeKernelUserName"
        End Get
    End Property

    ''' <summary>
    ''' The last-name and first-name values extend this one, so a starts-with test on
    ''' "TreeKernelUserOwner" would also match "TreeKernelUserOwnerLastName" and
    ''' "TreeKernelUserOwnerFirstName".
    ''' </summary>
    Public Shared ReadOnly Property UserTreeNodeOwner() As String
        Get
            Return "TreeKernelUserOwner"
        End Get
    End Property

    Public Shared ReadOnly Property UserTreeNodeOwnerLastName() As String
        Get
            Return "TreeKernelUserOwnerLastName"
        End Get
    End Property

    ''' <summary>
    ''' Returns its own property name, without the TreeKernel prefix used by most of the others.
    ''' </summary>
    Public Shared ReadOnly Property UserTreeNodeRequestor() As String
        Get
            Return "UserTreeNodeRequestor"
        End Get
    End Property

    Public Shared ReadOnly Property UserTreeNodeOwnerFirstName() As String
        Get
            Return "TreeKernelUserOwnerFirstName"
        End Get
    End Property

    ''' <summary>
    ''' Category, folder and status follow the plain pattern of TreeKernel plus the field word, e.g.
    ''' "TreeKernelCategoryName".
    ''' </summary>
    Public Shared ReadOnly Property CategoryTreeNodeName() As String
        Get
            Return "TreeKernelCategoryName"
        End Get
    End Property

    Public Shared ReadOnly Property FolderTreeNodeName() As String
        Get
            Return "TreeKernelFolderName"
        End Get
    End Property

    Public Shared ReadOnly Property StatusTreeNodeName() As String
        Get
            Return "TreeKernelStatus"
        End Get
    End Property

    Public Shared ReadOnly Property AttachmentIDTreeNodeName() As String
        Get
            Return "TreeKernelAttachmentID"
        End Get
    End Property

    ''' <summary>
    ''' The attachment and object ID names differ only in their middle word, so mixing up the two
    ''' properties reads a different column without any error.
    ''' </summary>
    Public Shared ReadOnly Property ObjectIDTreeNodeName() As String
        Get
            Return "TreeKernelObjectID"
        End Get
    End Property

    ''' <summary>
    ''' All five date names end in "Date" after the TreeKernel prefix, e.g. DueDate gives
    ''' "TreeKernelDueDate" and ViewedDate gives "TreeKernelViewedDate".
    ''' </summary>
    Public Shared ReadOnly Property DueDateTreeNodeName() As String
        Get
            Return "TreeKernelDueDate"
        End Get
    End Property

    Public Shared ReadOnly Property StartDateTreeNodeName() As String
        Get
            Return "TreeKernelStartDate"
        End Get
    End Property

    Public Shared ReadOnly Property EndDateTreeNodeName() As String
        Get
            Return "TreeKernelEndDate"
        End Get
    End Property

    Public Shared ReadOnly Property ViewedDateTreeNodeName() As String 
        Get
            Return "TreeKernelViewedDate"
        End Get
    End Property

    Public Shared ReadOnly Property CreateDateTreeNodeName() As String
        Get
            Return "TreeKernelCreateDate"
        End Get
    End Property

    Public Shared ReadOnly Property AttachmentTypeTreeNodeName() As String
        Get
            Return "TreeKernelAttachmentType"
        End Get
    End Property

    ''' <summary>
    ''' The three priority names share the "TreeKernelPriority" stem and end in ID, Seq or Name,
    ''' keeping them distinct from one another.
    ''' </summary>
    Public Shared ReadOnly Property PriorityIDTreeNodeName() As String
        Get
            Return "TreeKernelPriorityID"
        End Get
    End Property

    Public Shared ReadOnly Property PrioritySeqTreeNodeName() As String
        Get
            Return "TreeKernelPrioritySeq"
        End Get
    End Property

    Public Shared ReadOnly Property PriorityNameTreeNodeName() As String
        Get
            Return "TreeKernelPriorityName"
        End Get
    End Property

    ''' <summary>
    ''' Returns its own property name, like UserTreeNodeRequestor, not a TreeKernel value.
    ''' </summary>
    Public Shared ReadOnly Property NISTOPDescriptionTreeNodeName() As String
        Get
            Return "NISTOPDescriptionTreeNodeName"
        End Get
    End Property

End Class
