Imports System.ComponentModel
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLDBUtils

Namespace BLL
<DataObject()> _
Public Class TBLBusIntellChartTypesBL
    Inherits TLBusIntellChartTypesTableAdapters.tblBusIntellChartTypesTableAdapter

    ''' <summary>
    ''' Same pattern as the other BL classes: database type and transaction go onto the adapter
    ''' before any query runs.
    ''' </summary>
    Public Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        m_dbtype = dbtype
        Me.SQLTransaction = tran
    End Sub

    Public Function GetChartNameByChartTypeNameID(ByVal Chart_Type_ID As Int64) As String
        Dim ChartName As TLBusIntellChartTypes.tblBusIntellChartTypesDataTable = New TLBusIntellChartTypes.tblBusIntellChartTypesDataTable
        ' MyBase is needed because this class declares a method with the same name and argument,
        ' so an unqualified call would recurse into itself.
        ChartName = MyBase.GetChartNameByChartTypeNameID(Chart_Type_ID)
        ' Only the first row is read; if the lookup returns no rows, Rows(0) raises an exception
        ' instead of returning a name.
        Dim thisChartName As TLBusIntellChartTypes.tblBusIntellChartTypesRow = CType(ChartName.Rows(0), TLBusIntellChartTypes.tblBusIntellChartTypesRow)
        Return (thisChartName.Chart_Type_Name)
    End Function

    Public Function GetChartTypesByChartTypeValue(ByVal Chart_Type_Value_ID As Int64) _
        As TLBusIntellChartTypes.tblBusIntellChartTypesDataTable

        Return GetChartTypesByChartTypeValues(Chart_Type_Value_ID)
    End Function

    Public Function GetChartByChartTypeNameID(ByVal Chart_Type_Name_ID As Int64) _
        As TLBusIntellChartTypes.tblBusIntellChartTypesDataTable

        ' MyBase reaches the adapter query rather than this same-named wrapper.
        Return MyBase.GetChartByChartTypeNameID(Chart_Type_Name_ID)
    End Function


End Class
End Namespace
