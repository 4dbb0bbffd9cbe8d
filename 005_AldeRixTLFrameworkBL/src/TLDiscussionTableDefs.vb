' Builds the schema description for a DISCUSSION table and exposes it through TableDefs. The
' constructor fills the collection, so a new instance already holds this one table definition.
Imports System.Data.Common
Imports AldeRix.TLUpgradeManager

Public Class TLDiscussionTableDefs
	'' Table collection
	Private _tables As New TLTableDefArray
	Public ReadOnly Property TableDefs() As TLTableDefArray
		Get
			Return _tables
		End Get
	End Property
	Sub New()
		InitTBLDISCUSSION()
	End Sub
	Private Sub InitTBLDISCUSSION()
		' MSG_ID is the counter column and sole primary key. USERNAME passes 50 as its size and
		' CONTENT passes Integer.MaxValue. USER_ID and WORKSHOP_ID pass False as the last
		' argument, where the other non-key columns pass True.
		Dim td As New TLTableDef("DISCUSSION")
		td.AddColumn("MSG_ID", New TLColumnDataType(TLDataType.tlCounter, -1, -1, False))
		td.AddPrimaryKey("PK_DISCUS", "MSG_ID")
		td.AddColumn("USERNAME", New TLColumnDataType(TLDataType.tlString, 50, -1, True))
		td.AddColumn("DATETIME", New TLColumnDataType(TLDataType.tlDateTime, -1, -1, True))
		td.AddColumn("CONTENT", New TLColumnDataType(TLDataType.tlMemo, Integer.MaxValue, -1, True))
		td.AddColumn("USER_ID", New TLColumnDataType(TLDataType.tlInt, -1, -1, False))
		td.AddColumn("WORKSHOP_ID", New TLColumnDataType(TLDataType.tlInt, -1, -1, False))
		_tables.Add(td)
	End Sub
End Class
