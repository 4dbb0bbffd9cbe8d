Option Explicit On
Option Strict On

Imports AldeRix.TLDBUtils
Imports AldeRix.TLFrameworkBL.DAL

Namespace BLL

    ''' <summary>
    ''' Reads named settings and turns some of them into display aliases, with built-in fallback
    ''' text when a setting is absent or empty.
    ''' </summary>
    Public Class TBLSystemSettingsBL
        Inherits TLSystemSettingsTableAdapters.tblSystemSettingsTableAdapter

        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

        ''' <summary>
        ''' Returns Nothing when no setting has this name, and the first row's value otherwise.
        ''' </summary>
        Public Function GetValueByName(ByVal SettingName As String) As String

            Dim ds As TLSystemSettings.tblSystemSettingsDataTable = GetByName(SettingName)
            If ds.Rows.Count = 0 Then
                Return Nothing
            Else
                Dim r As TLSystemSettings.tblSystemSettingsRow = CType(ds.Rows(0), TLSystemSettings.tblSystemSettingsRow)
                Return r.Setting_Value
            End If
        End Function

        Public Function GetWorkshopAlias() As String
            Dim ret As String
            ret = GetValueByName(Defines.SystemSettings.TLWorkshopCaption)
            ' In VB, Nothing compares equal to "", so a missing setting and an empty value both
            ' give "Space". A value made only of spaces is returned as it is.
            If ret = "" Then
                Return "Space"
            Else
                Return ret
            End If
        End Function

        Public Function GetVelroRexAlias() As String
            Dim ret As String
            ret = GetValueByName(Defines.SystemSettings.TLVelrorexCaption)
            ' A missing or empty caption gives "Myapp".
            If ret = "" Then
                Return "Myapp"
            Else
                Return ret
            End If
        End Function

        Public Function GetCompanyAlias() As String
            Dim ret As String
            ret = GetValueByName(Defines.SystemSettings.TLCompanyCaption)
            ' Unlike the other aliases, a value made only of whitespace also falls back to
            ' "Company".
            If String.IsNullOrWhiteSpace(ret) Then
                Return "Company"
            Else
                Return ret
            End If
        End Function

        Public Function GetUserAlias() As String
            Dim ret As String
            ret = GetValueByName(Defines.SystemSettings.TLUserCaption)
            ' A missing or empty caption gives "Team member".
            If ret = "" Then
                Return "Team member"
            Else
                Return ret
            End If
        End Function

        ''' <summary>
        ''' Built from the workshop alias. With no caption stored, the result is "Space Manager".
        ''' </summary>
        Public Function GetWorkshopAdminAlias() As String
            Return String.Format("{0} Manager", GetWorkshopAlias())
        End Function
    End Class

End Namespace
