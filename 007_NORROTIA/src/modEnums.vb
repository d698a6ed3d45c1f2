Partial Public Module modEnums
    ''' <summary>
    ''' Enumerations used throughout the application for tree node kinds, edit form modes, mail
    ''' kinds, form operations, authentication types and operations, concern origins, export formats
    ''' and version modes.
    ''' </summary>
    Public Enum NodeItemType
        ''' <summary>
        ''' The zero member is the default value of any NodeItemType field that has not been set,
        ''' and the brackets allow the keyword Nothing to be used as a member name.
        ''' </summary>
        [Nothing] = 0
        Topic = 1
        SubTopic = 2
        FootNote = 3
        FOLDER = 4
        DOCUMENT = 5
        FORM = 6
        TITLE = 7
        Node = 8
        NodeMasterData = 9
        TemplateName = 10
        TagName = 11
        ChunksName = 12
        ResolutionName = 13
        ResolutionMaster = 14
        DocumentName = 15
        MeetingHeader = 16
        BoardMeetingItem = 17
        Casting = 18
        Tempate_Node_Data = 19
        Tempate_Node_Data_resaddres = 20
        Tempate_Node_IsDescription = 21
        Tempate_Node_IsDescriptionresaddres = 22
    End Enum

    Public Enum frmEditMode
        NewTopic = 1
        NewSubTopic = 2
        NewFootNote = 3
        EditTopic = 4
        EditSubTopic = 5
        EditFootNote = 6
        EditOther = 7
        ConcernItemList = 8
        NewSidebar = 9 'S-T256
        EditSidebar = 10 'S-T256
    End Enum


    Public Enum MailType
        UserFeedback = 1
        UserCustomer = 2
        UserAdmin = 3
        PassUserBlocked = 4
        PassUserCheck = 5
        PassAdmin = 6
        None = 7
    End Enum

    Public Enum enuFormType
        Edit = 100
        Add = 101
        Delete = 102
    End Enum

    Public Enum somAuthenticationType
        AuthenticationType_None = 0
        AuthenticationType_Root = 1
        AuthenticationType_Child = 2
    End Enum
    Public Enum somAuthenticationOperation
        ''' <summary>
        ''' The operation values are separate powers of two, so they can be combined with Or and
        ''' tested with And.
        ''' </summary>
        AuthenticationOperation_Copy = 32
        AuthenticationOperation_Cut = 64
        AuthenticationOperation_Paste = 128
        AuthenticationOperation_Del = 256
    End Enum
    Public Enum enuConcernOrigin
        Information = 1
        Validation = 2
    End Enum
    Public Enum enumExportType
        XBRL = 1
        PDF = 2
    End Enum

    Public Enum versionMode
        None = 0
        T7 = 7
        TX = 8
    End Enum
End Module
