' Plain data classes with public fields, shaped for XML serialization of payment API requests and
' responses. Request and response base classes hold a reference ID, and requests also hold the
' merchant credentials. Responses return a result code and a list of messages. The schedule and
' payment classes use serializer attributes to choose which optional elements are written and
' which element name is used.
Namespace Billing
    Public Class MerchantAuthentication
        Public name As String
        Public transactionKey As String
    End Class

#Region " BASE CLASES "

    Public Class ANetApiRequest
        Public merchantAuthentication As MerchantAuthentication
        ''' <summary>
        ''' Left as Nothing, the serializer writes no refId element.
        ''' </summary>
        Public refId As String = Nothing
    End Class

    Public Class ANetApiResponse

        Public refId As String
        Public messages As Messages

    End Class

#End Region

#Region " BUSISNES OBJECTS "
    Public Class Messages

        ''' <summary>
        ''' XmlEnum maps the members to the wire strings "Ok" and "Error".
        ''' </summary>
        Public Enum MessageType
            <System.Xml.Serialization.XmlEnum("Ok")> IsOk

            <System.Xml.Serialization.XmlEnum("Error")> IsError
        End Enum

        Public resultCode As MessageType

        ''' <summary>
        ''' Each message is written as a repeated "message" element with no wrapping array element.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("message")> _
        Public messageList As Message()

        Public Class Message
            Public code As String
            Public text As String
        End Class
    End Class


    Public Class PaymentSchedule


        Public Structure sInterval
            Public length As Integer
            Public unit As SubscriptionUnitType
        End Structure

        ''' <summary>
        ''' The serializer writes interval only when this flag is True. The two other Specified
        ''' flags below work the same way for their fields.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public intervalSpecified As Boolean
        Public interval As sInterval

        ''' <summary>
        ''' Written as given, so the caller must supply the date format the service expects.
        ''' </summary>
        Public startDate As String

        <System.Xml.Serialization.XmlIgnore()> _
        Public totalOccurrencesSpecified As Boolean
        Public totalOccurrences As Integer

        <System.Xml.Serialization.XmlIgnore()> _
        Public trialOccurrencesSpecified As Boolean
        Public trialOccurrences As Integer
    End Class


    Public Class CreditCard

        Public cardNumber As String

        Public expirationDate As String

        Public cardCode As String

    End Class


    Public Class BankAccount

        Public accountType As String

        Public routingNumber As String

        Public accountNumber As String

        Public nameOnAccount As String

        Public echeckType As String

        Public bankName As String

    End Class


    Public Class Payment
        ''' <summary>
        ''' The element name follows the runtime type: a BankAccount is written as "bankAccount" and
        ''' a CreditCard as "creditCard".
        ''' </summary>
        <System.Xml.Serialization.XmlElement("bankAccount", GetType(BankAccount)), _
        System.Xml.Serialization.XmlElement("creditCard", GetType(CreditCard))> _
        Public item As Object

    End Class
#End Region

End Namespace
