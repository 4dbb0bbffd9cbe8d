' Answers lookups about signup member companies on top of the generated members table adapter.
' Lookups by company name go through GetByCompanyName, GetByCompanyTypeName or
' GetByCompanyAndType, which normalise the subdomain before calling the matching ...BL query. The
' Is and Get helpers then use only the row count or the first returned row. A missing row or a
' null column becomes False, Nothing or 0, except in GetCompanyUsersCount, which throws.
Imports System.Data.OleDb

Namespace BLL


    Public Class TLSUMembersBL
        Inherits DAL.TLSUMembersTableAdapters.MembersTableAdapter

        '#Region "Constructors"
        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

        '#End Region "Constructors"

        Public Function IsCompanyExist(ByVal companyName As String, ByVal subDomain As String) As Boolean
            ' Any matching row counts as existing, whatever its ISACTIVE value.
            Dim dt As DAL.TLSUMembers.MembersDataTable = Me.GetByCompanyName(companyName, subDomain)
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        End Function


        Public Function IsCompanyEnabled(MemberId As Long) As Boolean
            Dim dt As DAL.TLSUMembers.MembersDataTable = Me.GetByMemberID(MemberId)
            If dt.Rows.Count = 0 Then
                Return False
            End If
            Dim row As DAL.TLSUMembers.MembersRow = dt.Rows(0)
            ' A member with no ISACTIVE value is treated as disabled, the same as an unknown
            ' member id.
            If row.IsISACTIVENull Then
                Return False
            Else
                Return row.ISACTIVE
            End If
        End Function

        Public Function GetCompanyConnectionString(MemberId As Long) As String
            Dim dt As DAL.TLSUMembers.MembersDataTable = Me.GetByMemberID(MemberId)
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If
            Dim row As DAL.TLSUMembers.MembersRow = dt.Rows(0)
            ' Nothing covers both an unknown member and a member with no stored connection string,
            ' so callers can't tell the two apart.
            If row.IsCONNECTION_STRINGNull Then
                Return Nothing
            Else
                Return row.CONNECTION_STRING
            End If
        End Function

        Public Function GetCompanyDatabaseType(companyName As String, ByVal subDomain As String) As TLDBUtils.Enumerations.TLDBTYPE
            Dim dt As DAL.TLSUMembers.MembersDataTable = Me.GetByCompanyName(companyName, subDomain)
            If dt.Rows.Count = 0 Then
                ' 0 is returned for an unknown company or a null DB_TYPE, cast to TLDBTYPE like
                ' any stored value.
                Return 0
            End If
            Dim row As DAL.TLSUMembers.MembersRow = dt.Rows(0)
            If row.IsDB_TYPENull Then
                Return 0
            Else
                ' DB_TYPE is converted to Integer and then to the enum; a stored number with no
                ' named enum member still casts without an error.
                Return CType(CInt(row.DB_TYPE), TLDBUtils.Enumerations.TLDBTYPE)
            End If
        End Function

        Public Function GetCompanyUsersCount(ByVal companyName As String, ByVal subDomain As String) As Integer
            Dim dt As DAL.TLSUMembers.MembersDataTable = Me.GetByCompanyName(companyName, subDomain)
            ' Unlike the other helpers, an unknown company is an error here rather than a default
            ' value.
            If dt.Rows.Count = 0 Then
                ' company not found
                Throw New Exception("Company """ & companyName & """ not found")
            End If
            Dim row As DAL.TLSUMembers.MembersRow = dt.Rows(0)
            Return row.UserNumber
        End Function

        Public Overloads Function GetByCompanyName(ByVal companyName As String, ByVal subDomain As String) As DAL.TLSUMembers.MembersDataTable
            ' A subdomain that is blank, or that equals the company name ignoring case, is sent as
            ' an empty string. For example, ("Acme", "ACME") and ("Acme", " ") both query with "",
            ' while ("Acme", "eu") queries with "eu".
            If String.IsNullOrWhiteSpace(subDomain) Then
                Return GetByCompanyNameBL(companyName, "")
            Else
                If Object.Equals(companyName.ToUpper(), subDomain.ToUpper()) Then
                    Return GetByCompanyNameBL(companyName, "")
                Else
                    Return GetByCompanyNameBL(companyName, subDomain)
                End If
            End If
        End Function


        Public Function GetByCompanyTypeName(ByVal Account_type As Integer, ByVal companyName As String, ByVal username As String, ByVal subDomain As String) As DAL.TLSUMembers.MembersDataTable
            If String.IsNullOrWhiteSpace(subDomain) Then
                Return GetByCompanyTypeNameBL(Account_type, companyName, username, "")
            Else
                If Object.Equals(companyName.ToUpper(), subDomain.ToUpper()) Then
                    ' When the subdomain equals the company name and the type is
                    ' MEMBER_TYPE_SINGLE_USER, this empty branch falls through to the call below,
                    ' so the subdomain is passed on. Every other account type gets "" here, as in
                    ' GetByCompanyName.
                    If Account_type = SignupFramework.MEMBER_TYPE_SINGLE_USER Then

                    Else
                        Return GetByCompanyTypeNameBL(Account_type, companyName, username, "")
                    End If
                End If
                Return GetByCompanyTypeNameBL(Account_type, companyName, username, subDomain)
            End If
        End Function


        Public Overloads Function GetByCompanyAndType(ByVal Account_type As Integer, ByVal companyName As String, ByVal subDomain As String) As DAL.TLSUMembers.MembersDataTable
            If String.IsNullOrWhiteSpace(subDomain) Then
                Return GetByCompanyAndTypeBL(Account_type, companyName, "")
            Else
                If Object.Equals(companyName.ToUpper(), subDomain.ToUpper()) Then
                    ' This follows the same rule as GetByCompanyTypeName: only a single-user
                    ' account keeps a subdomain that equals its company name, so ("Acme", "acme")
                    ' still queries with "acme".
                    If Account_type = SignupFramework.MEMBER_TYPE_SINGLE_USER Then

                    Else
                        Return GetByCompanyAndTypeBL(Account_type, companyName, "")
                    End If
                End If
                Return GetByCompanyAndTypeBL(Account_type, companyName, subDomain)
            End If
        End Function
    End Class

End Namespace
