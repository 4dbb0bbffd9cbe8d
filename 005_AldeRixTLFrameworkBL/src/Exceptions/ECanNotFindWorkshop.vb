' Exception carrying just a message, handed straight to the base class.
Namespace Exceptions
Public Class ECanNotFindWorkshop
    Inherits Exception
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class
End Namespace
