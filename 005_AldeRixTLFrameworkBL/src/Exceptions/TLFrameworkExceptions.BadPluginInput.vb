Namespace Exceptions

    ''' <summary>
    ''' For when Plugin installer tries to install a plugin that is not
    ''' built properly, VirtualPathProvider won't have files for it
    ''' </summary>
    Public Class EBadVirtualPluginTable
        Inherits Exception
        ''' <summary>
        ''' These exceptions carry only a message and no inner exception, so a wrapped failure's
        ''' original exception and stack trace are not kept.
        ''' </summary>
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class

    ''' <summary>
    ''' For when tlframeBL tries to select with invalid parameter,
    ''' ridiculous offset and rowcount for example
    ''' </summary>
    Public Class EBadSelectParameters
        Inherits Exception
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class

    ''' <summary>
    ''' For when plugin Mainpages are absent or if there's a problem loading them.
    ''' </summary>
    Public Class EPluginPageBad
        Inherits Exception
        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class

End Namespace
