''' <summary>
''' Drops its table; tables are created by their first column add.
''' </summary>
<Serializable()>
Public Class TLTableCommand
    Inherits TLCommand
End Class
