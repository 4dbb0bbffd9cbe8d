' Picks the translator class for a server type, so callers work only through the shared translator
' interface.
Imports System

Public Class TLTranslatorFactory

    Public Shared Function GetTranslator(serverType As TLServerType) As ITLTranslatorBase
        Dim ret As ITLTranslatorBase
        Select Case serverType
            Case TLServerType.MsSql
                ret = New TLMsSqlTranslator()
            Case TLServerType.MySql
                ' MySQL and Oracle fail with NotImplementedException, while a value not listed at
                ' all gets ArgumentException.
                Throw New NotImplementedException("TLUpgradeManager: MySQL database support is not implemented")
            Case TLServerType.Oracle
                Throw New NotImplementedException("TLUpgradeManager: Oracle database support is not implemented")
            Case TLServerType.Firebird
                ret = New TLFirebirdTranslator()
            Case TLServerType.Access
                ret = New TLMsAccessTranslator()
            Case Else
                Throw New ArgumentException("TLUpgradeManager: Unknown database server type")
        End Select
        Return ret
    End Function

End Class
