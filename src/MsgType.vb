''' <summary>
''' Message types: the AttachmentType codes of the Attachments sync rows, sent by MSQOut as AppSpecific.
''' </summary>
Public Enum MsgType
    DBUpdate = 32
    Attachment = 33
    DeleteAttachment = 34
    MoveAttachment = 35
    ChangeUser = 36
    GetAttachment = 37
    Dataset = 38
    DBCommands = 39
    DeleteItem = 46
    FullChangeUser = 47
End Enum

''' <summary>
''' Sync rows that RSDatasave1 writes for MSQOut.
''' </summary>
Public Enum SyncCommand
    SendSync = 32
    SendFile = 33
    ChangeUser = 36
End Enum
