Option Explicit On
Option Strict On

Imports AldeRix.TLFrameworkBL.DAL
Imports System.ComponentModel
Imports AldeRix.TLDBUtils

Namespace BLL
    <DataObject()> _
    Public Class TBLReportsBL
        Inherits TLReportsTableAdapters.tblReportsTableAdapter


        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub
        ''' <summary>
        ''' Returns a list of Reports
        ''' </summary>
        ''' <returns>ReportsDataTable class</returns>
        Public Function GetAllReports(ByVal Workshop_ID As Long) As TLReports.tblReportsDataTable
            Return Me.GetData(Workshop_ID)
        End Function
        ''' <summary>
        ''' returns a full tblReportsRow 
        ''' </summary>
        ''' <param name="Report_ID">ID of the Report to be returned</param>
        ''' <returns>ReportsDataTable class</returns>
        Public Function GetReportByReport_ID(ByVal Report_ID As Long) As TLReports.tblReportsDataTable
            Return Me.GetByReport_ID(Report_ID)
        End Function

        ''' <summary>
        ''' Insert Report into database
        ''' </summary>
        ''' <returns>true if the insertion completes, false if not</returns>
        ''' <remarks>we handle here speciality data type conversion</remarks>
        Public Function InsertReport(ByVal Workshop_ID As Long, ByVal Report_Name As String, ByVal Report_SQL As String, ByVal Report_DataArray As String, ByVal Report_XML As String, ByVal Report_Dataset As DataSet, ByVal Report_FilterArray As String, ByVal Report_PluginID As Long, ByVal Report_MainTable As String, ByVal Report_Global As Integer) As Boolean

            Dim i As Integer = Insert(Workshop_ID, Report_Name, Report_SQL, Report_DataArray, Report_XML, Report_Dataset.GetXmlSchema, Report_FilterArray, Report_PluginID, Report_MainTable, Report_Global)
            If i = 1 Then
                Return True
            Else
                Return False
            End If

        End Function
        ''' <summary>
        ''' Update the Report in the database
        ''' </summary>
        ''' <returns>true if the update completes, false if not</returns>
        ''' <remarks>we handle here speciality data type conversion</remarks>
        Public Function UpdateReport(ByVal Report_ID As Long, ByVal Workshop_ID As Long, ByVal Report_Name As String, ByVal Report_SQL As String, ByVal Report_DataArray As String, ByVal Report_XML As String, ByVal Report_Dataset As DataSet, ByVal Report_FilterArray As String, ByVal Report_PluginID As Long, ByVal Report_MainTable As String, ByVal Report_Global As Integer) As Boolean


            Dim i As Integer = Update(Workshop_ID, Report_Name, Report_SQL, Report_DataArray, Report_XML, Report_Dataset.GetXmlSchema, Report_FilterArray, Report_PluginID, Report_MainTable, Report_Global, Report_ID)
            If i = 1 Then
                Return True
            Else
                Return False
            End If
        End Function
        Public Sub SimpleUpdateReport(ByVal Report_ID As Long, ByVal Report_DataArray As String, ByVal Report_XML As String, ByVal Report_Dataset As DataSet)
            Dim Report_Row As TLReports.tblReportsRow

            Dim obj As TLReports.tblReportsDataTable = GetByReport_ID(Report_ID)
            If obj.Count = 0 Then
                Exit Sub
            End If
            Report_Row = obj(0)
            Report_Row.Report_BuilderArray = Report_DataArray
            Report_Row.Report_Dataset = Report_Dataset.GetXmlSchema
            Report_Row.Report_XML = Report_XML
            Me.Update(obj)
        End Sub
        ''' <summary>
        ''' DeleteS the Report from the database
        ''' </summary>
        ''' <returns> true if delete completes, false if not</returns>
        Public Function DeleteReport(ByVal Report_ID As Long) As Boolean
            Dim i As Integer = Delete(Report_ID)
            If i = 1 Then
                Return True
            Else
                Return False
            End If
        End Function

    End Class
End Namespace
