' BinaryCompare, TextCompare and DatabaseCompare take the implicit values 0, 1 and 2.
Namespace IWshRuntimeLibrary
Public Enum CompareMethod
    BinaryCompare
    TextCompare
    DatabaseCompare
End Enum
End Namespace
