' Returns the text name of a SKLAD_CIS_Nazvy entry, found by its ID. It can put the entry's
' assortment name and a backslash in front of it. The one-argument overload calls the two-argument
' one with ZobrazitSortiment set to True. The text is trimmed, and an unknown ID gives an empty
' string.
Namespace NETCore.Produkty
    Public Class Nazev

        Public Shared ReadOnly Property Nazev(ByVal IDNazev As Integer) As String
            Get
                ' Shows the assortment prefix by default.
                Return Nazev(IDNazev, True)
            End Get
        End Property
        Public Shared ReadOnly Property Nazev(ByVal IDNazev As Integer, ByVal ZobrazitSortiment As Boolean) As String
            Get
                Dim oVypisSortimenty As Boolean = True
                Dim sqlCommand As SqlClient.SqlCommand
                Dim strCommandText As String = ""
                ' oVypisSortimenty is True, so this branch and the ElseIf together cover both
                ' Boolean values, and strCommandText is always set.
                If ZobrazitSortiment = False Then
                    strCommandText = "SELECT         SKLAD_CIS_Nazvy.Nazev as Nazev " & _
                    "FROM           SKLAD_CIS_Nazvy  with (nolock) " & _
                    "      WHERE          SKLAD_CIS_Nazvy.ID =" & IDNazev
                ElseIf ZobrazitSortiment = oVypisSortimenty Then
                    ' With ID_Sortiment 3, assortment "A" and name "B", this gives "A\B". An
                    ' ID_Sortiment of 0 or less gives "<žádný sortiment>\B". A positive ID with no
                    ' matching assortment row gives "\B", because isnull turns the missing name
                    ' into an empty string.
                    strCommandText = "SELECT            " & _
                            "CASE WHEN SKLAD_CIS_Nazvy.ID_Sortiment > 0 THEN isnull(SKLAD_CIS_Sortimenty.Nazev,'') + '\' + SKLAD_CIS_Nazvy.Nazev ELSE '<žádný sortiment>\' + SKLAD_CIS_Nazvy.Nazev END as Nazev " & _
                               "FROM           SKLAD_CIS_Nazvy  with (nolock) " & _
                               "                     LEFT JOIN " & _
                             "                 SKLAD_CIS_Sortimenty with (nolock) ON SKLAD_CIS_Nazvy.ID_Sortiment=SKLAD_CIS_Sortimenty.ID " & _
                               "WHERE          SKLAD_CIS_Nazvy.ID =" & IDNazev
                End If
                sqlCommand = New SqlClient.SqlCommand(strCommandText, Database.Connection)
                ' ExecuteScalar returns Nothing when there is no row, and appending "" turns that
                ' into an empty string.
                Nazev = Trim(sqlCommand.ExecuteScalar() & "")
                Database.Close(sqlCommand)

            End Get
        End Property
    End Class
End Namespace
