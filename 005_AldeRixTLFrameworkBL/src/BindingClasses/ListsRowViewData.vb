' Holds two settable strings, List and Name, each stored in its own private field. Nothing is
' validated or derived.
Imports Microsoft.VisualBasic

Namespace BindingClasses

    Public Class ListsRowViewData

#Region "Properties"

        Public Property List() As String
            Get
                Return m_List
            End Get
            Set(ByVal value As String)
                m_List = value
            End Set
        End Property
        Dim m_List As String

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                m_Name = value
            End Set
        End Property
        Dim m_Name As String

#End Region

    End Class

End Namespace
