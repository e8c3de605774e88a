' Declares module-level enums for message kinds, list-check modes, work-log kinds and export
' scope. DF nests same-named enums with the same values for all but WorkingLogDiv, yet those are
' separate types that need conversion between them.
Partial Module COMMONFUNCTION
    Public Enum MessageType
        MsgQuestionDelete = 0
        MsgQuestionModify = 1
        MsgQuestionInsert = 2
        MsgCompliteDelete = 3
        MsgCompliteModify = 4
        MsgCompliteInsert = 5
        MsgFailDelete = 6
        MsgFailModify = 7
        MsgFailInsert = 8
        MsgClose = 9
        MsgEtcInformation = 10
        MsgEtcExclamation = 11
        MsgEtcQuestion = 12
    End Enum

    Public Enum ValidListItem
        SelectedItemsCount = 0
        CheckedItemsCount = 1
    End Enum

    Public Enum WorkingLogDiv
        Non = 0
        Show = 1
        Run = 2
        Insert = 3
        Update = 4
        Delete = 5
    End Enum

    Public Enum enExcelOutput
        All = 1
        Checked = 2
        Selected = 3
    End Enum
End Module
