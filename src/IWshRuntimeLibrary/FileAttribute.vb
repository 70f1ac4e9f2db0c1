' Each value is a single bit in a Short, so attributes combine with Or; Normal sets none.
Namespace IWshRuntimeLibrary
Public Enum FileAttribute
    Normal = &H0S
    [ReadOnly] = &H1S
    Hidden = &H2S
    System = &H4S
    Volume = &H8S
    Directory = &H10S
    Archive = &H20S
    [Alias] = &H400S
    Compressed = &H800S
End Enum
End Namespace
