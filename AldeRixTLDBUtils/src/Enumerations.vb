Namespace Enumerations

    ''' <summary>
    ''' Database server types. 007 stores the value as an integer and SecureConfig parses it by
    ''' name; the callers' other spellings are aliases of the same values.
    ''' </summary>
    Public Enum TLDBTYPE
        SQLSERVER
        ACCESS
        FIREBIRD
        POSTGRES
        dbtMSSql = SQLSERVER
        tldbMSSQL = SQLSERVER
        tldbSQLServer = SQLSERVER
        MSACCESS = ACCESS
        tldbAccess = ACCESS
        dbtFirebird = FIREBIRD
    End Enum

End Namespace
