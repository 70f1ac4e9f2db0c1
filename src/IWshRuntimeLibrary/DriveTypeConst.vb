' Names each kind of drive a drive can report, numbered 0 through 5.
Namespace IWshRuntimeLibrary
Public Enum DriveTypeConst
    UnknownType = 0
    Removable = 1
    Fixed = 2
    Remote = 3
    CDRom = 4
    RamDisk = 5
End Enum
End Namespace
