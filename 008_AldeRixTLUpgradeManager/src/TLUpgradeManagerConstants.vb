Public Module TLUpgradeManagerConstants
    Public Const TLTableVerName As String = "tblTableVersions"
    ''' <summary>
    ''' String.Format with prefix "X_" and name "Id" gives "X_Id".
    ''' </summary>
    Public ReadOnly NamePrefixPattern As String = "{0}{1}" ' 1st = prefix (should be SP). 2nd = original field name
End Module
