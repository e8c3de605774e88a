Partial Module COMMONFUNCTION

    ''' <summary>How long (seconds) ShowMsg keeps a message of each kind.</summary>
    Public Enum MsgStyle
        Stay = 0
        Success = 2
        Warning = 3
    End Enum
End Module
