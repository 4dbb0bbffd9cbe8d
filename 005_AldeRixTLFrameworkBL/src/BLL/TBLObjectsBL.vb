' Manages plugin and object records in the objects table through an inherited table adapter, bound
' to the OleDb transaction and database type given at construction. Each operation loads rows by
' ID, name or parameter sample, reads or edits the first row returned and writes the table back
' with Update. Registration and version updates build page, icon and large-icon paths from
' company, domain, plugin name and version, with a flatter layout when the company equals one
' fixed identifier string. Unregistration creates sibling business objects on the same transaction
' to remove dependent records before the object row itself.
Imports AldeRix.TLFrameworkBL.DAL.TLObjectsTableAdapters
Imports AldeRix.TLFrameworkBL.DAL

Namespace BLL
Public Class TBLObjectsBL
    Inherits tblObjectsTableAdapter

    ''' <summary>
    ''' The transaction and database type stored here are the ones handed on to each helper business
    ''' object that RegisterObject and UnRegisterObject create.
    ''' </summary>
    Public Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        Me.m_dbtype = dbtype
        SQLTransaction = tran
    End Sub

    ''' <summary>
    ''' Sets Disabled on the first row for the ID and leaves Activated unchanged, unlike
    ''' EnablePlugin; an unknown ID changes nothing.
    ''' </summary>
    Public Sub DisablePlugin(ByVal Plugin_ID As Long)
        Dim dt As TLObjects.tblObjectsDataTable = GetByObjectID(Plugin_ID)
        Dim dr As TLObjects.tblObjectsRow
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If
        dr = dt(0)
        dr.Disabled = True

        Update(dt)

    End Sub

    ''' <summary>
    ''' Clears Disabled and also sets Activated, so an enabled plugin passes both checks in
    ''' GetObjectID.
    ''' </summary>
    Public Sub EnablePlugin(ByVal Plugin_ID As Long)
        Dim dt As TLObjects.tblObjectsDataTable = GetByObjectID(Plugin_ID)
        Dim dr As TLObjects.tblObjectsRow
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If
        dr = dt(0)
        dr.Disabled = False
        dr.Activated = True
        Update(dt)

    End Sub


    ''' <summary>
    ''' An unknown ID counts as disabled, while an existing row whose Disabled column is null counts
    ''' as enabled.
    ''' </summary>
    Public Function IsPluginDisabled(ByVal Plugin_ID As Long) As Boolean
        Dim dt As TLObjects.tblObjectsDataTable = GetByObjectID(Plugin_ID)
        Dim dr As TLObjects.tblObjectsRow
        If dt.Rows.Count = 0 Then
            Return True
        End If
        dr = dt(0)
        If dr.IsDisabledNull Then
            Return False
        End If
        Return dr.Disabled

    End Function

    ''' <summary>
    ''' Activate or disact plugin
    ''' </summary>
    Friend Sub ActivateObject(ByVal ObjectID As Long, ByVal bActive As Boolean)
        ' ID 0 returns at once without a query; negative IDs still go to the lookup and return
        ' there if no row is found.
        If ObjectID = 0 Then
            Exit Sub
        End If

        Dim dt As TLObjects.tblObjectsDataTable = GetByObjectID(ObjectID)
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim dr As TLObjects.tblObjectsRow = dt(0)
        dr.Activated = bActive

        Update(dt)

    End Sub

    ''' <summary>
    ''' Rewrites only the version-dependent fields of an existing row: page path, icon paths,
    ''' version, caption and activation. Name, description, store flag, human name and item flags
    ''' keep their stored values. Non-positive or unknown IDs change nothing.
    ''' </summary>
    Public Sub UpdateObjectVersion(ByVal ObjectID As Long, ByVal NewVersion As Integer, ByVal pDef As TLPluginUtils.PluginKit.TLPluginXmlDef, ByVal DomainName As String, ByVal CompanyName As String, ByVal bActive As Boolean)
        If ObjectID <= 0 Then
            Exit Sub
        End If

        Dim dt As TLObjects.tblObjectsDataTable = GetByObjectID(ObjectID)
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim dr As TLObjects.tblObjectsRow = dt(0)

        Dim companyPath As String = CompanyName
        ' companyPath becomes "Domain/Company" only when the domain is non-blank and differs from
        ' the company; for example domain "d" and company "c" give "d/c", while domain "c" or ""
        ' leaves "c".
        If Not String.Equals(CompanyName, DomainName) Then
            If Not String.IsNullOrWhiteSpace(DomainName) Then
                companyPath = String.Format("{0}/{1}", DomainName, CompanyName)
            End If
        End If

        Dim ObjectName = dr.Object_Name
        If Not pDef.Forms Is Nothing Then
            ' Only the first form is examined, since both branches end with Exit For. A main List
            ' form gives a path under the company folder, e.g. company path "d/c", name "Sales",
            ' version 3 and file "list.aspx" give "Plugins/d/c/Sales_3/list.aspx"; any other first
            ' form points into the shared "Plugins/TLDatabasePlugin_3" folder.
            For Each f As TLPluginUtils.PluginKit.PluginFormDef In pDef.Forms
                If f.FormMain And String.Equals(f.FormType, "List") Then
                    ' For the one fixed company identifier the company folder is dropped, giving
                    ' "Plugins/Sales_3/list.aspx" for the same inputs.
                    If Not String.Equals(CompanyName, "B65DA984-FA40-4321-9901-030FE104752E") Then
                        dr.Object_DefaultFilePath = String.Format("Plugins/{0}/{1}_{2}/{3}", companyPath, ObjectName, NewVersion, f.FormFileName)
                    Else
                        dr.Object_DefaultFilePath = String.Format("Plugins/{0}_{1}/{2}", ObjectName, NewVersion, f.FormFileName)
                    End If
                Else    'This is virtual plugin
                    dr.Object_DefaultFilePath = String.Format("Plugins/TLDatabasePlugin_{0}/{1}", NewVersion, f.FormFileName)
                End If
                Exit For
            Next
        End If

        ' With that identifier pDef.Icon is stored exactly as given instead of being placed under
        ' the versioned plugin folder; the same rule applies to the large icon below.
        If Not String.Equals(CompanyName, "B65DA984-FA40-4321-9901-030FE104752E") Then
            dr.Object_Icon_Path = String.Format("Plugins/{0}/{1}_{2}/{3}", companyPath, ObjectName, NewVersion, pDef.Icon)
        Else
            dr.Object_Icon_Path = pDef.Icon
        End If

        dr.Object_Version = NewVersion
        dr.Object_ItemCaption = pDef.MenuCaption

        dr.SetObject_IconNull()
        If Not String.Equals(CompanyName, "B65DA984-FA40-4321-9901-030FE104752E") Then
            dr.Object_Icon = String.Format("Plugins/{0}/{1}_{2}/{3}", companyPath, ObjectName, NewVersion, pDef.LargeIcon)
        Else
            dr.Object_Icon = pDef.LargeIcon
        End If

        dr.Activated = bActive

        Update(dt)
    End Sub

    ''' <param name="PluginName"> Aпп ийн systemname </param>
    ''' <param name="PluginVersion">Тухайн аппын хувилбар</param>
    ''' <param name="PluginHumanName">Аппын нэр буюу хүнд ойлгомжоор </param>
    ''' <param name="pDef">Тухайн аппын бүхэл бүтэн мэдээлэл</param>
    ''' <param name="ObjectID"> Аппын ObjectID, объект нь уламжлан Register  дахин хийгдэж байгаа бол </param>
    ''' <param name="Activate">объект active юу? идвэхтэй ээ? boolean</param>
    Public Function RegisterObject(ByVal PluginName As String, ByVal PluginVersion As Integer, ByVal PluginHumanName As String, ByVal pDef As TLPluginUtils.PluginKit.TLPluginXmlDef, ByVal ObjectID As Long, ByVal DomainName As String, ByVal CompanyName As String, Optional ByVal Object_Has_items As Boolean = False, Optional ByVal Activate As Boolean = False, Optional ByVal Store As Boolean = False) As Long
        ' Inserts a new row when ObjectID is zero or less, otherwise rewrites the existing row; an
        ' existing ID with no row returns 0 with nothing written. On success it returns the row's
        ' Object_ID.
        Dim dt As TLObjects.tblObjectsDataTable = Nothing
        Dim dr As TLObjects.tblObjectsRow = Nothing

        If ObjectID > 0 Then   'We need to update
            dt = GetByObjectID(ObjectID)
            If dt.Rows.Count = 0 Then
                Exit Function
            End If
            dr = dt(0)
        Else
            dt = New TLObjects.tblObjectsDataTable
            dr = dt.NewtblObjectsRow
        End If
        dr.Object_Name = PluginName 'Backward compatible
        dr.Object_Description = pDef.Description

        ' Cleared first so that an empty Forms array leaves an empty page instead of a path kept
        ' from an earlier registration.
        dr.Object_DefaultFilePath = ""

        Dim companyPath As String = CompanyName
        If Not String.Equals(CompanyName, DomainName) Then
            If Not String.IsNullOrWhiteSpace(DomainName) Then
                companyPath = String.Format("{0}/{1}", DomainName, CompanyName)
            End If
        End If


        If Not pDef.Forms Is Nothing Then
            For Each f As TLPluginUtils.PluginKit.PluginFormDef In pDef.Forms
                If f.FormMain And String.Equals(f.FormType, "List") Then
                    If Not String.Equals(CompanyName, "B65DA984-FA40-4321-9901-030FE104752E") Then
                        dr.Object_DefaultFilePath = String.Format("Plugins/{0}/{1}_{2}/{3}", companyPath, PluginName, PluginVersion, f.FormFileName)
                    Else
                        dr.Object_DefaultFilePath = String.Format("Plugins/{0}_{1}/{2}", PluginName, PluginVersion, f.FormFileName)
                    End If
                Else    'This is virtual plugin
                    dr.Object_DefaultFilePath = String.Format("Plugins/TLDatabasePlugin_{0}/{1}", PluginVersion, f.FormFileName)
                End If
                Exit For
            Next
            ' Passing Object_Has_items as True forces the flag; otherwise it follows whether
            ' pDef.Forms has at least one entry.
            If Not Object_Has_items Then
                'This is probable when we update a plugin
                dr.Object_HasItems = pDef.Forms.Length > 0
            Else
                dr.Object_HasItems = True
            End If
        Else
            ' A null Forms array means no pages at all, so the row gets the placeholder page and
            ' no items.
            dr.Object_HasItems = False
            dr.Object_DefaultFilePath = "NoPluginPage.htm"
        End If

        ' The store flag is kept as 2 for store installs and 1 for all others.
        If Store Then
            dr.Object_store = 2
        Else
            dr.Object_store = 1
        End If

        If Not String.Equals(CompanyName, "B65DA984-FA40-4321-9901-030FE104752E") Then
            dr.Object_Icon_Path = String.Format("Plugins/{0}/{1}_{2}/{3}", companyPath, PluginName, PluginVersion, pDef.Icon)
        Else
            dr.Object_Icon_Path = pDef.Icon
        End If

        dr.Object_Version = PluginVersion
        dr.Object_human_name = PluginHumanName
        dr.Object_ItemCaption = pDef.MenuCaption

        dr.SetObject_IconNull()
        If Not String.Equals(CompanyName, "B65DA984-FA40-4321-9901-030FE104752E") Then
            dr.Object_Icon = String.Format("Plugins/{0}/{1}_{2}/{3}", companyPath, PluginName, PluginVersion, pDef.LargeIcon)
        Else
            dr.Object_Icon = pDef.LargeIcon
        End If

        dr.Object_Items_Name = pDef.MenuCaption

        dr.Activated = Activate

        ' Only new rows are added; a loaded row is already tracked by dt, so Update writes it as a
        ' modification.
        If ObjectID <= 0 Then
            dt.AddtblObjectsRow(dr)
        End If
        Update(dt)
        ' Read after Update; if it is still 0, no options are written and the function returns 0.
        Dim pluginID As Long = dr.Object_ID
        If pluginID = 0 Then
            Exit Function
        End If
        'Adding optons to options table
        If Not pDef.PluginOptions Is Nothing Then
            If pDef.PluginOptions.Length > 0 Then
                ' Each plugin option is stored as a string option of this ID through a helper on
                ' the same transaction; nothing here removes options left from an earlier
                ' registration.
                Dim TBLOBJOPT As New TBLObjectOptionsBL(SQLTransaction, m_dbtype)
                For Each opt As TLPluginUtils.PluginKit.PluginOptionDef In pDef.PluginOptions
                    TBLOBJOPT.AddStringObjectOption(pluginID, opt.OptionName, opt.OptionValue)
                Next
            End If
        End If

        Return pluginID
    End Function

    ''' <summary>
    ''' Object_VirtualParams holds ';'-separated entries, and the first one containing "tbl=" gives
    ''' the name, so "x=1;tbl=Orders" returns "tblOrders". An unknown ID, null parameters or no such
    ''' entry all return Nothing.
    ''' </summary>
    Public Function GetFormTableName(ByVal ObjectID As Long) As String
        Dim dt As TLObjects.tblObjectsDataTable = Me.GetByObjectID(ObjectID)
        If dt.Count > 0 Then
            Dim dr As TLObjects.tblObjectsRow = dt(0)
            If Not dr.IsObject_VirtualParamsNull Then
                Dim params() As String = Split(dr.Object_VirtualParams, ";")
                If params.Length = 0 Then
                    Return Nothing
                End If
                For i As Integer = 0 To params.Length - 1
                    If params(i).IndexOf("tbl=") > -1 Then
                        Return "tbl" & params(i).Substring(4)
                    End If
                Next
            End If
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Only the first row for the name decides availability: if that row is disabled, or its
    ''' Activated flag is null or False, the result is 0. With IsVirtual the result is the first
    ''' row, in table order, whose VirtualParams is not null, or 0 if there is none.
    ''' </summary>
    Public Function GetObjectID(ByVal ObjectName As String, Optional ByVal IsVirtual As Boolean = False) As Long
        Dim retVal As Long = 0
        Dim dt As TLObjects.tblObjectsDataTable = Me.GetByObjectName(ObjectName)
        Dim dr As TLObjects.tblObjectsRow
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            If dr.IsDisabledNull OrElse Not dr.Disabled Then
                If dr.IsActivatedNull OrElse Not dr.Activated Then
                    Return retVal
                End If

                If Not IsVirtual Then
                    retVal = dr.Object_ID

                Else
                    For Each dr In dt.Rows
                        If Not dr.IsObject_VirtualParamsNull Then
                            retVal = dr.Object_ID
                            Exit For
                        End If
                    Next
                End If
            End If
        End If
        Return retVal
    End Function

    ''' <summary>
    ''' Returns the large-icon path held in Object_Icon for the first row with that name, or Nothing
    ''' when no row exists.
    ''' </summary>
    Public Function GetObjectIcon(ByVal ObjectName As String) As String
        Dim strIcon As String = Nothing
        Dim dt As TLObjects.tblObjectsDataTable = Me.GetByObjectName(ObjectName)
        Dim dr As TLObjects.tblObjectsRow
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            strIcon = dr.Object_Icon
        End If
        Return strIcon
    End Function

    ''' <summary>
    ''' This and the following getters read one column from the first row for the ID and return
    ''' Nothing when no row exists.
    ''' </summary>
    Public Function GetObjectName(ByVal ObjectID As Long) As String
        Dim objectName As String = Nothing
        Dim dt As TLObjects.tblObjectsDataTable = Me.GetByObjectID(ObjectID)
        Dim dr As TLObjects.tblObjectsRow
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            objectName = dr.Object_Name
        End If
        Return objectName
    End Function

    Public Function GetObjectVirtualParams(ByVal ObjectID As Long) As String
        Dim ObjectVirtualParams As String = Nothing
        Dim dt As TLObjects.tblObjectsDataTable = Me.GetByObjectID(ObjectID)
        Dim dr As TLObjects.tblObjectsRow
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            ObjectVirtualParams = dr.Object_VirtualParams
        End If
        Return ObjectVirtualParams
    End Function

    Public Function GetObjectPage(ByVal ObjectID As Long) As String
        Dim objectPage As String = Nothing
        Dim dt As TLObjects.tblObjectsDataTable = Me.GetByObjectID(ObjectID)
        Dim dr As TLObjects.tblObjectsRow
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            objectPage = dr.Object_DefaultFilePath
        End If
        Return objectPage
    End Function

    ''' <summary>
    ''' An unknown ID yields 0.
    ''' </summary>
    Public Function GetObjectVersion(ByVal ObjectID As Long) As Integer
        Dim objectVersion As Integer = 0
        Dim dt As TLObjects.tblObjectsDataTable = Me.GetByObjectID(ObjectID)
        Dim dr As TLObjects.tblObjectsRow
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            objectVersion = dr.Object_Version
        End If
        Return objectVersion
    End Function
    ''' <summary>
    ''' A caption that is null, empty or only whitespace yields Nothing.
    ''' </summary>
    Public Function GetObjectItemCaption(ByVal ObjectID As Long) As String
        Dim dt As TLObjects.tblObjectsDataTable = Me.GetByObjectID(ObjectID)
        Dim dr As TLObjects.tblObjectsRow
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            If Not dr.IsObject_ItemCaptionNull Then
                If dr.Object_ItemCaption.Trim.Length = 0 Then
                    Return Nothing
                End If
                Return dr.Object_ItemCaption
            End If
        End If
        Return Nothing
    End Function

    Public Function GetObjectIDByVirtualParams(ByVal params As String) As Long
        ' The text is wrapped in % wildcards, e.g. "tbl=Orders" becomes "%tbl=Orders%", and the
        ' first matching row's ID is returned, or 0 when nothing matches.
        Dim dt As TLObjects.tblObjectsDataTable = Me.GetByVPSample(String.Format("%{0}%", params))
        Dim dr As TLObjects.tblObjectsRow
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            Return dr.Object_ID
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Resolves the name through GetObjectID, so a disabled or inactive object resolves to 0 and
    ''' the ID overload then runs with 0.
    ''' </summary>
    Public Function UnRegisterObject(ByVal ObjectName As String, Optional ByVal IsVirtual As Boolean = False) As Boolean
        Dim ObjectId As Long = GetObjectID(ObjectName, IsVirtual)
        Return UnRegisterObject(ObjectId)

    End Function
    ''' <summary>
    ''' Removes dependent records in a fixed order: options, user grid rows, profile selections,
    ''' profiles, folders, attachments and workshop links, with the object row last. Returns True
    ''' only when the object row existed; the dependent deletions run either way.
    ''' </summary>
    Public Function UnRegisterObject(ByVal ObjectId As Long) As Boolean
        Dim TBLObjectsWsObjectsBL As New TBLWorkshopObjectsBL(SQLTransaction, Me.m_dbtype)
        Dim TBLFoldersBL As New TBLFoldersBL(SQLTransaction, Me.m_dbtype)
        Dim TBLContainersBL As New TBLContainersBL(SQLTransaction, Me.m_dbtype)
        Dim TBLUserGridBL As New TBLUserGridBL(SQLTransaction, Me.m_dbtype)
        Dim TBLObjectOptionsBL As New TBLObjectOptionsBL(SQLTransaction, Me.m_dbtype)


        Dim dt As New TLObjects.tblObjectsDataTable

        TBLObjectOptionsBL.DeleteOptionsByObjectID(ObjectId)
        'Delete from tblUserGrid
        Dim tblUserGrid_DT As TLUserGrid.tblUserGridDataTable = TBLUserGridBL.GetAll
        Dim tblUserGrid_DR As TLUserGrid.tblUserGridRow
        ' Whole tables are loaded with GetAll and filtered here. Delete only marks a row, so the
        ' For Each keeps iterating, and the Update that follows sends the deletions.
        For Each tblUserGrid_DR In tblUserGrid_DT.Rows
            If tblUserGrid_DR.Object_ID = ObjectId Then
                tblUserGrid_DR.Delete()
            End If
        Next
        TBLUserGridBL.Update(tblUserGrid_DT)

        'Delete from utProflieSelected
        Dim TBLUserProfileSelectionBL As New TBLUserProfileSelectionBL(SQLTransaction, Me.m_dbtype)
        Dim tblUserProfileSelected_DT As TLUserProfileSelected.tblUserProfileSelectionDataTable = TBLUserProfileSelectionBL.GetAll
        Dim tblUserProfileSelected_Dr As TLUserProfileSelected.tblUserProfileSelectionRow
        For Each tblUserProfileSelected_Dr In tblUserProfileSelected_DT.Rows
            If tblUserProfileSelected_Dr.Object_ID = ObjectId Then
                tblUserProfileSelected_Dr.Delete()
            End If
        Next
        TBLUserProfileSelectionBL.Update(tblUserProfileSelected_DT)
        'Delete UserProfiles 
        Dim TBLUserProfilesBL As New TBLUserProfilesBL(SQLTransaction, Me.m_dbtype)
        Dim tblUserProfiles_DT As TLUserProfiles.tblUserProfilesDataTable = TBLUserProfilesBL.GetAll
        Dim tblUserProfiles_DR As TLUserProfiles.tblUserProfilesRow
        For Each tblUserProfiles_DR In tblUserProfiles_DT.Rows
            If tblUserProfiles_DR.Object_ID = ObjectId Then
                tblUserProfiles_DR.Delete()
            End If
        Next
        TBLUserProfilesBL.Update(tblUserProfiles_DT)

        'Delete Folders
        TBLFoldersBL.DeleteFoldersByObjectID(ObjectId)

        'Delete Attachments
        TBLContainersBL.DeleteAttachmentsByObjectID(ObjectId)


        TBLObjectsWsObjectsBL.DeleteObjectFromWorkshops(ObjectId)

        'Delete Object
        dt = GetByObjectID(ObjectId)
        ' The object row is loaded only after every dependent deletion has run, so it is the last
        ' record removed.
        If dt.Rows.Count > 0 Then
            dt.Rows(0).Delete()
            Update(dt)
            Return True
        End If
        Return False
    End Function
End Class
End Namespace
