' Declares ADOX's COM column and table collection interfaces, each inheriting _Collection and
' adding a default Item indexer, embedded by type equivalence.
Imports IxleZa.EDI
Imports System.Runtime.InteropServices

Namespace Global.ADOX

#Region "Collection Interface"
#End Region


#Region "ADOX 42 Collection Interface"
    <ComImport(), TypeIdentifier(), Guid("0000061D-0000-0010-8000-00AA006D2EA4")> _
    Public Interface Columns
        Inherits _Collection

        ''' <summary>
        ''' Index is marshalled as a VARIANT, so a position or a name may be passed; DispId 0 makes
        ''' Item the COM default member.
        ''' </summary>
        <DispId(0)> Default ReadOnly Property Item(<System.Runtime.InteropServices.InAttribute(), MarshalAs(UnmanagedType.Struct)> ByVal Index As Object) As <MarshalAs(UnmanagedType.Interface)> ADOX.Column

    End Interface

    <ComImport(), Guid("00000611-0000-0010-8000-00AA006D2EA4")> _
    <TypeIdentifier()> _
    Public Interface Tables
        Inherits _Collection
        <DispId(0)> Default ReadOnly Property Item(<System.Runtime.InteropServices.InAttribute(), MarshalAs(UnmanagedType.Struct)> ByVal Index As Object) As <MarshalAs(UnmanagedType.Interface)> ADOX.Table
    End Interface
#End Region
End Namespace
