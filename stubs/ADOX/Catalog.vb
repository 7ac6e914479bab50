' Stand-in for the ADOX COM library (Catalog, Table, Column, _Collection) that 023's Vario exports use to
' create an Access (Jet) database file before they fill it through OleDb. The Jet engine does not exist
' here, so Create refuses with its own message and the export reports it as a failed export.
Namespace ADOX

    Public Interface _Collection
        ReadOnly Property Count As Integer
        Sub Refresh()
    End Interface

    Public Interface Column
        Property Name As String
    End Interface

    Public Interface Table
        Property Name As String
    End Interface

    Public Class Catalog
        ''' <summary>The connection that Create opened to the new file; none here, as Create refuses.</summary>
        Public Property ActiveConnection As Object

        ''' <summary>Creates a Jet database file from an OLE DB connection string.</summary>
        Public Function Create(ByVal ConnectString As String) As Object
            Throw New PlatformNotSupportedException("Databázový stroj Microsoft Jet (Access) zde není k dispozici: " & ConnectString)
        End Function
    End Class

End Namespace
