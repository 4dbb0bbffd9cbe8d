' Read-side helpers of the framework's business-layer class. Nearly every public method opens the
' shared tlconn connection, builds BLL table adapters on its current transaction and server type,
' reads rows, and disconnects in a Finally so the connection is released even when a read throws.
' GetCategoryList, FillCategoryTree and GetContainerStatus run their lookups
' (GetRootWorkshopFolder, GetObjectIDByName and the attachment and container lookups) before their
' own Connect, so GetRootWorkshopFolder's connect/disconnect pair finishes first. Generic list
' queries go from ReadSQL/ReadSQL2 into ExecuteQueryStr, which takes SQL text from MakeQuery,
' binds values through AddParameters in placeholder order, fills a DataTable and tags its columns
' with a "visible" property.
#Region "Imports"

Imports System.Data
Imports System.Data.OleDb
Imports System.Web.UI.WebControls

Imports AldeRix.TLDBUtils
Imports AldeRix.TLPluginUtils
Imports AldeRix.TLPluginUtils.Enumerations
Imports Telerik.WebControls
Imports AldeRix.TLFrameworkBL.DAL

#End Region

Partial Public Class TLFrameWorkBL

#Region "Plugin options"
	''' <summary>
	''' Prefers a row whose page name matches PageName over the row with a null page name, which
	''' acts as the default. Returns Nothing when the plugin ID is 0 or less or no rows exist, and
	''' an empty string when rows exist but none matches and none is a default. Example: rows (null
	''' → "10") and ("Edit" → "20") give "20" for "edit" and "10" for "View".
	''' </summary>
	Public Function GetPluginOption(ByVal PluginName As String, ByVal PluginVersion As String, _
									ByVal OptionName As String, ByVal PageName As String) As String
		' The plugin ID is resolved before Connect, so an unknown plugin returns without opening
		' the connection.
		Dim ObjectID As Long = Me.GetObjectIDByName(PluginName)
		If ObjectID <= 0 Then
			Return Nothing
		End If
		Me.tlconn.Connect()
		Try
			Dim oBl As New AldeRix.TLFrameworkBL.BLL.TBLObjectOptionsBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)
			Dim tb As AldeRix.TLFrameworkBL.DAL.TLObjectOptions.tblObjectOptionsDataTable = oBl.GetByOptionName(ObjectID, OptionName)
			If tb.Count = 0 Then
				Return Nothing
			End If

			' Stays empty unless a null-page row is seen; with several such rows the last one
			' wins.
			Dim strResultDefault As String = ""
			For Each ooptions As TLObjectOptions.tblObjectOptionsRow In tb
				If ooptions.IsOption_Page_NameNull Then
					strResultDefault = ooptions.Option_Value
					' Continue For skips only the default row, so a page-specific row later in the
					' table still returns.
					Continue For
				End If

				' The True argument makes the page-name comparison case-insensitive.
				If String.Compare(ooptions.Option_Page_Name, PageName, True) = 0 Then
					Return ooptions.Option_Value
				End If
			Next

			Return strResultDefault
		Finally
			Me.tlconn.Disconnect()
		End Try
	End Function
#End Region

	''' <summary>
	''' With PluginGroupID 0, returns the workshop's attachable objects plus an appended copy of
	''' each other workshop object whose Object_HasItems is True. With a group ID, returns a new
	''' table of the attachable objects with HasItems True that appear in the group's
	''' workshop-object list.
	''' </summary>
	Public Function GetAttachableObjects(Optional ByVal PluginGroupID As Long = 0) As DAL.TLObjects.tblObjectsDataTable
		Dim ObjectsDataTable As DAL.TLObjects.tblObjectsDataTable = Nothing

		Dim workshopObjectsDataTable As DAL.TLWorkshopObjects.tblWorkshopObjectsDataTable = Nothing
		Dim workshopObjectsDataRow As DAL.TLWorkshopObjects.tblWorkshopObjectsRow = Nothing

		Dim objectsRow As DAL.TLObjects.tblObjectsRow = Nothing

		ObjectsDataTable = Nothing
		objectsRow = Nothing

		Me.tlconn.Connect()
		Try
			Dim bl As New BLL.TBLWorkshopObjectsBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)
			Dim objbl As New BLL.TBLObjectsBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)

			ObjectsDataTable = objbl.GetAttachableByWorkshopID(Me.WorkshopID)

			If PluginGroupID = 0 Then
				'get all plugins
				Dim allWorkshopObjects As DAL.TLWorkshopObjects.tblWorkshopObjectsDataTable = bl.GetByWorkshopID(Me.WorkshopID)

				' For each workshop object, scans the whole attachable list; bAdded ends True only
				' when the object is absent from it, meaning a copy is still needed.
				For Each woRow As DAL.TLWorkshopObjects.tblWorkshopObjectsRow In allWorkshopObjects.Rows
					Dim bAdded As Boolean = True
					For Each attachableRow In ObjectsDataTable
						If attachableRow.Object_ID = woRow.Object_ID Then
							bAdded = False
							Exit For
						End If
					Next
					If bAdded = True Then
						'create adittional parent
						Dim objInfoDt As DAL.TLObjects.tblObjectsDataTable = objbl.GetByObjectID(woRow.Object_ID)
						' Objects that are missing, or whose HasItems is null or False, are not
						' appended.
						If objInfoDt.Count > 0 Then
							objectsRow = objInfoDt.Item(0)
							If Not objectsRow.IsObject_HasItemsNull Then
								If objectsRow.Object_HasItems = True Then
									Dim parentRow As DAL.TLObjects.tblObjectsRow = ObjectsDataTable.NewtblObjectsRow()
									parentRow.Object_ID = objectsRow.Object_ID
									parentRow.Object_Name = objectsRow.Object_Name
									' The item caption falls back to the object name when it is
									' null.
									If objectsRow.IsObject_ItemCaptionNull Then
										parentRow.Object_ItemCaption = objectsRow.Object_Name
									Else
										parentRow.Object_ItemCaption = objectsRow.Object_ItemCaption
									End If
									parentRow.Object_Description = objectsRow.Object_Description
									parentRow.Object_VirtualParams = objectsRow.Object_VirtualParams
									parentRow.Object_HasItems = True
									parentRow.Object_Icon = objectsRow.Object_Icon
									parentRow.Object_DefaultFilePath = objectsRow.Object_DefaultFilePath
									parentRow.Object_Icon_Path = objectsRow.Object_Icon_Path
									parentRow.Object_Items_Name = objectsRow.Object_Items_Name

									ObjectsDataTable.AddtblObjectsRow(parentRow)
									' AcceptChanges marks the appended row Unchanged, so the
									' returned table carries no pending additions.
									ObjectsDataTable.AcceptChanges()
								End If
							End If
						End If
					End If
				Next

				Return ObjectsDataTable
			End If


			' Rows follow the order of the attachable list in the outer loop, and an object is
			' added once for every matching workshop row, so duplicate workshop rows give
			' duplicate results.
			Dim resultDt As New DAL.TLObjects.tblObjectsDataTable()

			'get plugins by group
			workshopObjectsDataTable = bl.GetByWorkshopIDOrdered(Me.WorkshopID, PluginGroupID)
			For Each objectsRow In ObjectsDataTable.Rows
				If Not objectsRow.IsObject_HasItemsNull Then
					'create adittional parent
					If objectsRow.Object_HasItems = True Then
						For Each workshopObjectsDataRow In workshopObjectsDataTable
							If objectsRow.Object_ID = workshopObjectsDataRow.Object_ID Then
								Dim parentRow As DAL.TLObjects.tblObjectsRow = resultDt.NewtblObjectsRow()
								parentRow.Object_ID = objectsRow.Object_ID
								' In group mode Object_Name takes the item caption (falling back
								' to the name) and Object_ItemCaption takes the name, the reverse
								' of the all-plugins branch.
								If objectsRow.IsObject_ItemCaptionNull Then
									parentRow.Object_Name = objectsRow.Object_Name
								Else
									parentRow.Object_Name = objectsRow.Object_ItemCaption
								End If
								parentRow.Object_ItemCaption = objectsRow.Object_Name

								parentRow.Object_Description = objectsRow.Object_Description
								parentRow.Object_VirtualParams = objectsRow.Object_VirtualParams
								If objectsRow.IsObject_HasItemsNull Then
									parentRow.Object_HasItems = False
								Else
									parentRow.Object_HasItems = objectsRow.Object_HasItems
								End If

								parentRow.Object_Icon = objectsRow.Object_Icon
								parentRow.Object_DefaultFilePath = objectsRow.Object_DefaultFilePath
								parentRow.Object_Icon_Path = objectsRow.Object_Icon_Path
								parentRow.Object_Items_Name = objectsRow.Object_Items_Name
								resultDt.Rows.Add(parentRow)
							End If
						Next
					End If
				End If


			Next

			resultDt.AcceptChanges()
			ObjectsDataTable = resultDt
		Finally
			Me.tlconn.Disconnect()
		End Try

		' Reached only in group mode, once resultDt has replaced the attachable list.
		Return ObjectsDataTable

	End Function

	''' <summary>
	''' Returns the container's attachments with an extra Object_ItemCaption column filled from the
	''' attached object type: its ItemCaption, else its Description, else its Name. Rows whose type
	''' ID is 0 or less, or whose object is not found, keep DBNull in that column.
	''' </summary>
	Public Function GetAttachmentList(ByVal ContainerID As Long) As DataTable
		Me.tlconn.Connect()

		Dim AttachmentsDataTable As DAL.TLAttachments.tblAttachmentsDataTable

		Try
			Dim bl As New BLL.TBLAttachmentsBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)
			' Built on the same transaction as the attachments adapter so both read through one
			' connection.
			Dim objbl As New BLL.TBLObjectsBL(bl.SQLTransaction, Me.m_dbtype)
			AttachmentsDataTable = bl.GetAttachedByContainerID(ContainerID)

			'find item name
			Dim col As New DataColumn()
			col.ColumnName = "Object_ItemCaption"
			col.DataType = GetType(System.String)
			col.Unique = False
			' The column is added after the typed table is filled, so it has no typed property and
			' is read and written by name.
			AttachmentsDataTable.Columns.Add(col)

			For Each attRow As TLAttachments.tblAttachmentsRow In AttachmentsDataTable.Rows
				If attRow.Attachment_Object_Type_ID > 0 Then
					' One object query runs for each attachment row.
					Dim objects As TLObjects.tblObjectsDataTable = objbl.GetByObjectID(attRow.Attachment_Object_Type_ID)
					If objects.Rows.Count > 0 Then
						Dim object_ As TLObjects.tblObjectsRow = objects.Rows(0)
						If Not String.IsNullOrEmpty(object_.Object_ItemCaption) Then
							attRow("Object_ItemCaption") = object_.Object_ItemCaption
						ElseIf Not String.IsNullOrEmpty(object_.Object_Description) Then
							attRow("Object_ItemCaption") = object_.Object_Description
						Else
							attRow("Object_ItemCaption") = object_.Object_Name
						End If
					End If
				End If
			Next

			Return AttachmentsDataTable
		Finally
			Me.tlconn.Disconnect()
		End Try

	End Function

	''' <summary>
	''' OleDb binds parameters by position, so the order added here must match the order of the
	''' placeholders in the text MakeQuery builds: the FROM/JOIN part (with the search function's
	''' parameter) comes before WHERE, so every JOIN parameter of every join first, then every
	''' WHERE parameter. Moving either loop shifts the values onto the wrong placeholders.
	''' </summary>
	Public Sub AddParameters(ByVal sqlTableDefJoinerArray As TLTableJoinerList, ByVal _dataadapter As System.Data.OleDb.OleDbDataAdapter)
		For Each join As TLTableJoiner In sqlTableDefJoinerArray.Items 'table in joinlist
			For Each cond As TLJoinerCondition In join.tableConditionList
				' The first pass adds JOIN parameters only; WHERE parameters come in the second
				' pass, and conditions of any other type add none.
				If cond.condType = TLCondType.ctJoin Then
					' A Nothing parameter list means the condition has no placeholders to bind.
					If Not cond.SQLParameters Is Nothing Then
						For Each param As Object In cond.SQLParameters
							_dataadapter.SelectCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("", param))
						Next
					End If
				End If
			Next 'cond
		Next 'join in sqlTableDefJoinerArray.Items


		For Each join As TLTableJoiner In sqlTableDefJoinerArray.Items 'table in joinlist
			For Each cond As TLJoinerCondition In join.tableConditionList
				If cond.condType = TLCondType.ctWhere Then
					If Not cond.SQLParameters Is Nothing Then
						For Each param As Object In cond.SQLParameters
							' The SM$SEARCH condition gets a named parameter and all others are
							' unnamed; with OleDb text commands binding is still by position.
							If cond.column = "SM$SEARCH" Then
								_dataadapter.SelectCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("smsearchparam", param))
							Else
								_dataadapter.SelectCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("", param))
							End If
						Next
					End If
				End If
			Next 'cond
		Next 'join in sqlTableDefJoinerArray.Items
	End Sub

#Region "tlSQL"

	''' <summary>
	''' Sends an HTML, UTF-8 message with the given body to a fixed recipient through a fixed SMTP
	''' host on port 25, using the process's default network credentials and a 5-second timeout. The
	''' client and message are disposed in Finally whether or not the send throws.
	''' </summary>
	Private Sub SendSMTPMail(ByVal body As String)
		Dim message As New System.Net.Mail.MailMessage()

		Dim from As New System.Net.Mail.MailAddress("bugreport@mailhost.example", "TL SQL Bug", System.Text.Encoding.UTF8)
		Dim tolist As New System.Net.Mail.MailAddress("developer@mailhost.example", "Developer", System.Text.Encoding.UTF8)

		message.From = from
		message.To.Add(tolist)
		message.IsBodyHtml = True
		message.BodyEncoding = System.Text.Encoding.UTF8

		message.Subject = "TL Framework ReadSQL Bug"
		message.Body = body

		Dim smtp As New System.Net.Mail.SmtpClient("203.0.113.10", 25)
		smtp.Timeout = 5000
		smtp.Credentials = System.Net.CredentialCache.DefaultNetworkCredentials

		Try
			smtp.Send(message)
		Finally
			smtp.Dispose()
			message.Dispose()
		End Try
	End Sub

	''' <summary>
	''' Builds the query text, creates an adapter on the shared connection, binds parameters and
	''' enlists the command in the open transaction before Fill. AddParameters must read the same
	''' joiner list MakeQuery used so the values line up with its placeholders.
	''' </summary>
	Private Function ExecuteQueryStr(sqlTableDefJoinerArray As TLTableJoinerList, ByVal ParentCntID As Long, ByVal vst As Defines.CntVisibilityType, Optional ByVal bCheckLookup As Boolean = False) As DataTable
		Me.tlconn.Connect()
		Dim tran As System.Data.OleDb.OleDbTransaction = Nothing

		Try
			tran = Me.tlconn.GetTransaction.Transaction

			Dim query As String = Me.MakeQuery(sqlTableDefJoinerArray, ParentCntID, vst, bCheckLookup)

			Dim _dataadapter As New System.Data.OleDb.OleDbDataAdapter(query, Me.tlconn.Connection)
			Dim cmdBuilder As New System.Data.OleDb.OleDbCommandBuilder(_dataadapter)

			AddParameters(sqlTableDefJoinerArray, _dataadapter)

			' OleDb requires a command on a connection with a pending local transaction to carry
			' that transaction, otherwise executing it throws.
			_dataadapter.SelectCommand.Transaction = tran

			Dim data As New DataTable()
			_dataadapter.Fill(data)

			' After the fill, each list item's column is looked up by field name or alias and
			' tagged with its visibility. Items whose column is not in the result are skipped, and
			' when two items resolve to one column the later item's flag wins.
			For Each join As TLTableJoiner In sqlTableDefJoinerArray.Items
				For Each item As TLListItemDef In join.ItemList
					Dim col As DataColumn = FindField(data, item.field, item.ItemAlias)
					If col Is Nothing Then Continue For

					' Clearing first leaves "visible" as the only extended property, so Add cannot
					' fail on a duplicate key.
					col.ExtendedProperties.Clear()
					col.ExtendedProperties.Add("visible", item.Visible)
				Next
			Next

			Return data
		Catch ex As Exception
			' Any failure rolls back the transaction, and Throw rethrows the original exception
			' with its stack trace.
			tran.Rollback()
			Throw
		Finally
			Me.tlconn.Disconnect()
		End Try
	End Function

	''' <summary>
	''' Passes through to ExecuteQueryStr with a parent container and private visibility by default.
	''' </summary>
	Public Function ReadSQL(ByVal sqlTableDefJoinerArray As TLTableJoinerList, ByVal ParentCntID As Long, Optional ByVal OnlyCurrentWorkshop As Defines.CntVisibilityType = Defines.CntVisibilityType.cvtPrivate, _
			Optional ByVal bCheckLookup As Boolean = False) As DataTable

		Return ExecuteQueryStr(sqlTableDefJoinerArray, ParentCntID, OnlyCurrentWorkshop, bCheckLookup)
	End Function

	''' <summary>
	''' Passes no parent container (0) and no lookup check, with space visibility by default.
	''' </summary>
	Public Function ReadSQL2(ByVal sqlTableDefJoinerArray As TLTableJoinerList, Optional ByVal vst As Defines.CntVisibilityType = Defines.CntVisibilityType.cvtSpace) As DataTable
		Return ExecuteQueryStr(sqlTableDefJoinerArray, 0, vst, False)
	End Function


#End Region

	''' <summary>
	''' Returns the first column whose name matches either the field name or the alias under
	''' Common.SameText, or Nothing when none does.
	''' </summary>
	Private Function FindField(ByVal dt As DataTable, ByVal ColName As String, ByVal colAlias As String) As DataColumn
		For Each dc As DataColumn In dt.Columns
			If Common.SameText(dc.ColumnName, ColName) Or Common.SameText(dc.ColumnName, colAlias) Then
				Return dc
			End If
		Next
		Return Nothing
	End Function

	''' <summary>
	''' Returns the workshop's root category ID, or 0 when the workshop is not found or its root is
	''' null.
	''' </summary>
	Public Function GetRootWorkshopFolder(ByVal _workshopId As Long) As Long
		Me.tlconn.Connect()
		Try
			Dim bl As New BLL.TBLWorkshopsBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)
			Dim wRows As DAL.TLWorkshops.tblWorkshopsDataTable = bl.GetByID(_workshopId)
			If wRows.Rows.Count = 0 Then Return 0

			Dim wRow As DAL.TLWorkshops.tblWorkshopsRow = wRows.Rows(0)
			If Not wRow.IsWorkshop_Root_Category_IDNull Then
				Return wRow.Workshop_Root_Category_ID
			End If
		Finally
			Me.tlconn.Disconnect()
		End Try

		' Reached when the root category is null; the not-found case returns 0 from inside the
		' Try.
		Return 0
	End Function

	''' <summary>
	''' A RootCategory of 0 is replaced by the workshop's root; if that is also 0, 0 is passed on to
	''' LoadCategoryList.
	''' </summary>
	Public Function GetCategoryList(Optional ByVal RootCategory As Long = 0) As Dictionary(Of Long, String)
		If RootCategory = 0 Then
			' GetRootWorkshopFolder connects and disconnects itself, so it runs before this
			' method's Connect.
			RootCategory = GetRootWorkshopFolder(Me.WorkshopID)
		End If

		Dim lst As Dictionary(Of Long, String) = Nothing
		Me.tlconn.Connect()
		Try
			Dim bl As New BLL.TBLCategoryBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)
			lst = bl.LoadCategoryList(RootCategory, False)
		Finally
			Me.tlconn.Disconnect()
		End Try

		Return lst
	End Function

	''' <summary>
	''' Keys are the container status enum values as Byte; Dictionary.Add throws if two of them are
	''' equal.
	''' </summary>
	Public Function GetStatusList() As Dictionary(Of Byte, String)
		Dim StatusList As New Dictionary(Of Byte, String)
		StatusList.Add(Defines.TLContainerStatus.None, "None")
		StatusList.Add(Defines.TLContainerStatus.Active, "Active")
		StatusList.Add(Defines.TLContainerStatus.Complete, "Complete")
		StatusList.Add(Defines.TLContainerStatus.Incomplete, "Incomplete")
		Return StatusList
	End Function

	''' <summary>
	''' Pairs each container date type with its display text, including a "None" entry for tlnodate.
	''' </summary>
	Public Function GetDateTypeList() As Dictionary(Of Byte, String)
		Dim DateTypeList As New Dictionary(Of Byte, String)
		DateTypeList.Add(Defines.TLContainerDateType.tlcreateddate, "Created Date")
		DateTypeList.Add(Defines.TLContainerDateType.tlcompleteddate, "Completed Date")
		DateTypeList.Add(Defines.TLContainerDateType.tlvieweddate, "Viewed Date")
		DateTypeList.Add(Defines.TLContainerDateType.tlduedate, "Due Date")
		DateTypeList.Add(Defines.TLContainerDateType.tlassigneddate, "Assigned Date")
		DateTypeList.Add(Defines.TLContainerDateType.tlnodate, "None")
		Return DateTypeList
	End Function

	''' <summary>
	''' Unlike GetCategoryList and FillCategoryTree, a RootCategory of 0 is passed through as is,
	''' not resolved to the workshop root.
	''' </summary>
	Public Sub FillCategoryList(ByVal cmbCtrl As DropDownList, _
			   Optional ByVal RootCategory As Long = 0)
		Me.tlconn.Connect()
		Try
			Dim bl As New BLL.TBLCategoryBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)
			bl.LoadCategoryList(cmbCtrl, RootCategory, False)
		Finally
			Me.tlconn.Disconnect()
		End Try
	End Sub
	''' <summary>
	''' Fills the drop-down with folders of the current workshop for the given object, starting at
	''' RootFolder.
	''' </summary>
	Public Sub FillFolderList(ByVal cmbCtrl As DropDownList, ByVal ObjectID As Long, _
			   Optional ByVal RootFolder As Long = 0)
		Me.tlconn.Connect()
		Try
			Dim bl As New BLL.TBLFoldersBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)
			bl.LoadFolderList(cmbCtrl, Me.WorkshopID, ObjectID, RootFolder)
		Finally
			Me.tlconn.Disconnect()
		End Try
	End Sub

	''' <summary>
	''' Resolves a RootCategory of 0 to the workshop root first, as GetCategoryList does.
	''' </summary>
	Public Sub FillCategoryTree(ByVal treeViewCtrl As TreeView, Optional ByVal RootCategory As Long = 0)
		If RootCategory = 0 Then
			RootCategory = GetRootWorkshopFolder(Me.WorkshopID)
		End If

		Me.tlconn.Connect()
		Try
			Dim bl As New BLL.TBLCategoryBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)
			bl.LoadCategoryTree(treeViewCtrl, RootCategory, False)
		Finally
			Me.tlconn.Disconnect()
		End Try
	End Sub


	''' <summary>
	''' Returns the value of the first "User_Picture" preference row as bytes, or Nothing when the
	''' user has none.
	''' </summary>
	Public Function GetUserPicture(ByVal UID As Long) As Byte()
		Me.tlconn.Connect()
		Try
			Dim pbl As New BLL.TBLUserPrefBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)
			Dim tb As DAL.TLUserPref.tblUsers_PrefDataTable = pbl.GetByPrefName(UID, "User_Picture")
			If tb.Count > 0 Then
				Return tb(0).User_Pref_Value
			End If
		Finally
			Me.tlconn.Disconnect()
		End Try
		Return Nothing
	End Function


	''' <summary>
	''' Returns the user's name from the first matching row, or Nothing when no user has that ID.
	''' </summary>
	Public Function GetUserName(ByVal User_Id As Long) As String
		Dim user As DAL.TLUsers.tblUsersRow = Nothing
		Me.tlconn.Connect()

		Try
			Dim UserBL As New BLL.TBLUsersBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)
			Dim userDt As DAL.TLUsers.tblUsersDataTable = UserBL.GetByID(User_Id)
			If userDt.Rows.Count > 0 Then
				user = userDt.Rows(0)
				Return user.Username
			End If
		Finally
			Me.tlconn.Disconnect()
		End Try

		Return Nothing
	End Function

	''' <summary>
	''' Loads every active user and compares upper-cased names, so inactive users and unknown names
	''' both give 0. Example: "jsmith" matches "JSmith".
	''' </summary>
	Public Function GetUserID(ByVal UserName As String) As Long
		Me.tlconn.Connect()
		Try
			Dim UserBL As New BLL.TBLUsersBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)
			Dim userDt As DAL.TLUsers.tblUsersDataTable = UserBL.GetActiveUsers()
			For Each user As DAL.TLUsers.tblUsersRow In userDt
				If String.Equals(UserName.ToUpper, user.Username.ToUpper) Then
					Return user.User_ID
				End If
			Next
		Finally
			Me.tlconn.Disconnect()
		End Try

		Return 0
	End Function

	Public Sub GetTree(ByVal treeNodes As TLTreeViewNodeList, ByVal treeViewCtrl As TreeView, ByVal keyList As List(Of String), _
			   Optional ByVal PluginName As String = "")
		Dim treeBuilder As New TLTreeBuilder(Me)
		treeBuilder.BuildFullTree(treeNodes, treeViewCtrl, keyList, PluginName)
	End Sub

	''' <summary>
	''' Builds a standard TreeView with GetTree, then converts its nodes into the RadTreeView.
	''' </summary>
	Public Sub GetRadTree(ByVal treeNodes As TLTreeViewNodeList, ByVal treeViewCtrl As RadTreeView, ByVal keyList As List(Of String), _
			   Optional ByVal PluginName As String = "")
		Dim tempTree As New TreeView()
		Me.GetTree(treeNodes, tempTree, keyList, PluginName)

		' Nodes and context menus are cleared first so repeated calls replace the tree instead of
		' adding to it.
		treeViewCtrl.Nodes.Clear()
		treeViewCtrl.ContextMenus.Clear()

		Dim treeBuilder As New TLTreeBuilder(Me)
		treeBuilder.FillRadTree(treeViewCtrl.Nodes, tempTree.Nodes, PluginName)
	End Sub

	''' <summary>
	''' Resolves plugin name to object ID, then record to attachment ID, then attachment to
	''' container ID, all before this method's own Connect, and returns that container's status.
	''' </summary>
	Public Function GetContainerStatus(ByVal RecordID As Long, ByVal PluginName As String, ByVal TableName As String) As Defines.TLContainerStatus
		Dim ObjectID As Long = Me.GetObjectIDByName(PluginName)
		Dim AttachmentID As Long = Me.GetAttachmentID(RecordID, ObjectID, TableName, True, Nothing)
		Dim ContainerID As Long = Me.GetContainerIDByAttachmentID(AttachmentID)
		Me.tlconn.Connect()
		Try
			Dim bl As New BLL.TBLContainersBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)
			Return bl.GetStatus(ContainerID)
		Finally
			Me.tlconn.Disconnect()
		End Try
	End Function

	''' <summary>
	''' Returns the container's workshop ID when the current user may see it, otherwise 0.
	''' Non-tender containers are always visible; a tender container (Container_tender = 1) is
	''' visible only to its owner. Example: tender container owned by user 7 and Me.UserID 5 gives
	''' 0.
	''' </summary>
	Public Function ContainerWorkshop(ByVal ContainerID As Long) As Long
		Dim hasAccess As Boolean = False
		Me.tlconn.Connect()
		Dim isTender As Boolean
		Dim containerWorkshopID As Long
		Dim containerBL As BLL.TBLContainersBL
		Try
			containerBL = New BLL.TBLContainersBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)
			Dim wBl As New BLL.TBLWorkshopUsersBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)
			Dim cnt As DAL.TLContainers.tblContainersDataTable = containerBL.GetByID(ContainerID)
			If cnt.Rows.Count > 0 Then
				Dim cr As DAL.TLContainers.tblContainersRow = cnt.Rows(0)
				isTender = cr.Container_tender = 1
				containerWorkshopID = cr.Workshop_ID
				If isTender Then
					If Me.UserID = cr.Owner_User_ID Then
						hasAccess = True
					End If
				Else
					hasAccess = True
				End If
			End If
		Finally
			Me.tlconn.Disconnect()
		End Try
		If hasAccess = True Then
			Return containerWorkshopID
		Else
			Return 0
		End If
	End Function

	''' <summary>
	''' Checks the current user against "CommonFolderPermission/&lt;action&gt;" on the category, or
	''' "CommonFolderPermission/&lt;action&gt;/&lt;plugin&gt;" on the folder when a plugin is given.
	''' Example: action "Read" and plugin "Docs" check "CommonFolderPermission/Read/Docs".
	''' </summary>
	Public Function CheckFolderPermission(ByVal categoryID As Long, ByVal actionName As String, Optional ByVal pluginName As String = "") As Boolean
		Dim hasAccess As Boolean = False
		Me.tlconn.Connect()
		Try
			Dim permissionBL As New BLL.TBLPermissionsBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)
			If pluginName = "" Then
				hasAccess = permissionBL.CheckUserPermissionOnCategory(categoryID, "CommonFolderPermission/" & actionName, Me.UserID, 0)
			Else
				hasAccess = permissionBL.CheckUserPermissionOnFolder(categoryID, "CommonFolderPermission/" & actionName & "/" & pluginName, Me.UserID, 0)
			End If
		Finally
			Me.tlconn.Disconnect()
		End Try
		Return hasAccess
	End Function

	''' <summary>
	''' A workshopID above 0 resolves the permission name to that workshop's permission ID before
	''' checking; 0 or less checks the named permission globally.
	''' </summary>
	Public Function CheckUserPermission(ByVal permissionName As String, ByVal userID As Long, ByVal workshopID As Long, Optional ByVal bCheckPreview As Boolean = False) As Boolean
		Dim hasAccess As Boolean = False
		Me.tlconn.Connect()
		Try
			Dim permissionBl As New BLL.TBLPermissionsBL(tlconn.GetTransaction.Transaction(), tlconn.DatabaseServerType)
			If workshopID > 0 Then
				Dim permissionID As Long = permissionBl.GetWorkshopPermissionID(workshopID, permissionName)
				hasAccess = permissionBl.CheckUserPermission(permissionID, userID, workshopID, bCheckPreview)
			Else
				hasAccess = permissionBl.CheckUserGlobalPermission(permissionName, userID, bCheckPreview)
			End If
		Finally
			Me.tlconn.Disconnect()
		End Try
		Return hasAccess
	End Function

	''' <summary>
	''' Mirrors the name overload; the global path turns the ID back into a name because the global
	''' check takes names.
	''' </summary>
	Public Function CheckUserPermission(ByVal permissionID As Long, ByVal userID As Long, ByVal workshopID As Long, Optional ByVal bCheckPreview As Boolean = False) As Boolean
		Dim hasAccess As Boolean = False
		Me.tlconn.Connect()
		Try
			Dim permissionBl As New BLL.TBLPermissionsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
			If workshopID > 0 Then
				hasAccess = permissionBl.CheckUserPermission(permissionID, userID, workshopID, bCheckPreview)
			Else
				Dim permissionName As String = permissionBl.GetPermissionName(permissionID)
				hasAccess = permissionBl.CheckUserGlobalPermission(permissionName, userID, bCheckPreview)
			End If
		Finally
			Me.tlconn.Disconnect()
		End Try
		Return hasAccess
	End Function

	''' <summary>
	''' Builds the permission name as CheckFolderPermission does but checks a user group, with no
	''' user ID.
	''' </summary>
	Public Function CheckFolderGroupPermission(ByVal groupID As Long, ByVal categoryID As Long, ByVal actionName As String, Optional ByVal pluginName As String = "") As Boolean
		Dim hasAccess As Boolean = False
		Me.tlconn.Connect()
		Try
			Dim permissionBL As New BLL.TBLPermissionsBL(Me.tlconn.GetTransaction.Transaction(), Me.tlconn.DatabaseServerType)
			If pluginName = "" Then
				hasAccess = permissionBL.CheckGroupPermissionOnCategory(categoryID, "CommonFolderPermission/" & actionName, groupID)
			Else
				hasAccess = permissionBL.CheckGroupPermissionOnFolder(categoryID, "CommonFolderPermission/" & actionName & "/" & pluginName, groupID)
			End If
		Finally
			Me.tlconn.Disconnect()
		End Try
		Return hasAccess
	End Function

End Class
