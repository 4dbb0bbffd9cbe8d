''' <summary>
''' The transaction of an open TLDbConnection, handed to the BL classes as its OleDbTransaction.
''' </summary>
Public Interface ITLDbTransaction
    ReadOnly Property Transaction As OleDbTransaction
    Sub Commit()
End Interface
