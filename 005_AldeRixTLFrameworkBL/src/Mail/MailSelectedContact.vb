' Serializable holder for one selected mail contact, pairing its id and name with an address whose
' validity is worked out when the address is assigned.
Namespace Mail
<Serializable()> _
Public Class MailSelectedContact
    Private _Contact_ID As Long
    Property Contact_ID() As Long
        Get
            Return _Contact_ID
        End Get
        Set(ByVal Value As Long)
            _Contact_ID = Value
        End Set
    End Property
    Private _Name As String
    Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal Value As String)
            _Name = Value
        End Set
    End Property
    Private _EMail As String
    Property EMail() As String
        Get
            Return _EMail
        End Get
        Set(ByVal Value As String)
            _EMail = Value
            ' Validity is recalculated on every assignment, so EMailValid stays False until EMail
            ' is first set and then follows the latest value.
            _EMailValid = MailUtils.IsEMailValid(Value)
        End Set
    End Property
    Private _EMailValid As Boolean
    ReadOnly Property EMailValid() As Boolean
        Get
            Return _EMailValid
        End Get
    End Property
End Class
End Namespace
