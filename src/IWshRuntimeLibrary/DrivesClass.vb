' Declares the managed side of a COM drive collection, with no code of its own. The runtime
' creates the COM object for the given GUID and forwards each member call to it, so Count and the
' enumerator are only usable through COM interop.
Imports System.Runtime.InteropServices

Namespace IWshRuntimeLibrary
<ComImportAttribute(), GuidAttribute("C7C3F5B2-88A3-11D0-ABCB-00A0C90FFFC0"), ClassInterfaceAttribute(ClassInterfaceType.None)> _
Public Class DrivesClass
    Implements IDriveCollection, Drives, System.Collections.IEnumerable

    ''' <summary>
    ''' InternalCall on the getter means the empty body is never run; the value comes from the COM
    ''' object.
    ''' </summary>
    <DispId(1)> _
    Public Overridable ReadOnly Property Count() As Integer Implements Drives.Count
        <System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), DispId(1)> _
        Get
        End Get
    End Property
    ''' <summary>
    ''' DispId -4 marks the standard COM enumerator. The custom marshaler wraps the returned COM
    ''' enumerator as an IEnumerator, so For Each works over the drives.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), TypeLibFuncAttribute(CType(65, Short)), DispId(-4)> _
    Public Overridable Function GetEnumerator() As <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")> System.Collections.IEnumerator Implements Drives.GetEnumerator, System.Collections.IEnumerable.GetEnumerator
    End Function
End Class
End Namespace
