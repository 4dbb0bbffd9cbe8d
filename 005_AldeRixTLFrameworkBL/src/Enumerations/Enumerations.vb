' Declares enumerations for plugin list layouts, stage owners, audit event levels, container and
' folder permissions, tree view and node kinds, and save button captions.
Namespace Enumerations
    Public Enum PluginListView
        plvOwn
        plvLargeIcons
        plvGrid
        plvTreeGrid
    End Enum

    ''' <summary>
    ''' Byte-backed and numbered from 1, like AuditEventType below, so a default zero value matches
    ''' no member.
    ''' </summary>
    Public Enum StageOwnerType As Byte
        User = 1
        Workshop = 2
        Myself = 3
    End Enum

    Public Enum AuditEventType As Byte
        ErrorEvent = 1
        WarningEvent = 2
        InformationEvent = 3
        OtherEvent = 4
    End Enum

    Public Enum ContainerPermissonType
        None
        Allowed
        Prohibited
    End Enum

    Public Enum FolderPermissions
        No
        Read
        Write
    End Enum

    Public Enum TLTreeViewType
        tvtUser
        tvtFolder
        tvtCategory
    End Enum

    Public Enum SaveButtonCaption
        [Default]
        None
        [Next]
        [OK]
    End Enum


    Public Enum TLTreeNodeType
        tntNode
        tntData
    End Enum

End Namespace
