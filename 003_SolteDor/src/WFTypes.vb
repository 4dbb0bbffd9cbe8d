' Declares the workflow's exception types; most pass a caller-supplied message to the base
' Exception, while the two parameterless ones keep its default message.
#Region "WFTypes"

Public Class EWorkflowGUIDEmpty
    Inherits Exception

End Class

Public Class EWorkflowEmpty
    Inherits Exception
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class

Public Class ESegmentExists
    Inherits Exception
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class

Public Class ESessionEmpty
    Inherits Exception
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class

Public Class ESegmentEmpty
    Inherits Exception
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class

#End Region


#Region "XmlException"

''' <summary>
''' Thrown by WFActivity.FromXML when its XmlTextReader is Nothing, before deserialization starts.
''' </summary>
Public Class EBadXMLStream
    Inherits Exception
End Class

#End Region
