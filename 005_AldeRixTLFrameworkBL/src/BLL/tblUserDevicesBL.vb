Option Explicit On
Option Strict On

Imports AldeRix.TLDBUtils
Imports AldeRix.TLFrameworkBL.DAL

Namespace BLL

    ''' <summary>
    ''' Tracks the devices registered to each user, with one row per user and device ID pair.
    ''' </summary>
    Public Class TBLUserDevicesBL
        Inherits TLUserDevicesTableAdapters.tblUserDevicesTableAdapter

        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

        ''' <summary>
        ''' Only the first row found for this device ID is deleted. Any other rows with the same
        ''' device ID remain.
        ''' </summary>
        Public Sub DeleteUserDeviceByID(ByVal UserDeviceID As String)
            Dim DT As TLUserDevices.tblUserDevicesDataTable = GetDataByDeviceID(UserDeviceID)
            If DT.Rows.Count > 0 Then
                Dim drow As TLUserDevices.tblUserDevicesRow = CType(DT.Rows(0), TLUserDevices.tblUserDevicesRow)
                drow.Delete()
                Update(DT)
            End If
        End Sub

        Public Sub DeleteUserDeviceByUserID(ByVal User_ID As Long)
            Dim DT As TLUserDevices.tblUserDevicesDataTable = GetByUserID(User_ID)
            If DT.Rows.Count > 0 Then
                ' Rows loaded from the database are only marked deleted, not removed, so the For
                ' Each can continue. A single Update then sends every delete.
                For Each drow As TLUserDevices.tblUserDevicesRow In DT.Rows
                    drow.Delete()
                Next
                Update(DT)
            End If
        End Sub

        ''' <summary>
        ''' A User_ID of 0 returns 0 without touching the database. A device already registered to
        ''' this user returns its existing ID instead of adding a duplicate. A new row's ID is read
        ''' after Update, so it depends on the adapter writing the key back.
        ''' </summary>
        Public Function AddUserDevice(ByVal User_ID As Long, ByVal deviceID As String, Optional ByVal deviceType As Integer = 0, Optional ByVal deviceName As String = Nothing) As Long
            If User_ID = 0 Then
                Return 0
            End If
            Dim DT As TLUserDevices.tblUserDevicesDataTable = GetByUserID(User_ID)
            For Each d As TLUserDevices.tblUserDevicesRow In DT.Rows
                ' Equals compares the two strings by value, case-sensitively.
                If Equals(d.deviceId, deviceID) Then
                    Return d.UserDevices_ID
                End If
            Next
            Dim DT2 As New TLUserDevices.tblUserDevicesDataTable
            Dim drow As TLUserDevices.tblUserDevicesRow = DT2.NewtblUserDevicesRow
            drow.User_ID = User_ID
            drow.deviceId = deviceID
            drow.deviceType = deviceType
            drow.deviceName = deviceName
            DT2.AddtblUserDevicesRow(drow)
            Update(DT2)
            Return drow.UserDevices_ID
        End Function

    End Class

End Namespace
