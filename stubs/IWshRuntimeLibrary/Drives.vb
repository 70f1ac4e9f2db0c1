' Stand-in for the Windows Script Host COM library's drive collection interfaces, which this
' machine lacks (no COM): only the members that DrivesClass implements.
Namespace IWshRuntimeLibrary
Public Interface IDriveCollection
End Interface

Public Interface Drives
    ReadOnly Property Count() As Integer
    Function GetEnumerator() As System.Collections.IEnumerator
End Interface
End Namespace
