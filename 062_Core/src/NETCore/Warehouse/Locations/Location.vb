Namespace NETCore.Warehouse.Locations
''' <summary>
''' Skladove pozice (SKLAD_CIS_Pozice): nazev pozice slozeny z jejich casti (sektor, patro, ulice,
''' rada, regal, police, oddil, police oddilu) a pozice skupin ve skladu.
''' </summary>
Public Class Location

    ''' <summary>Pozice se zbozim (WithStock, OnStock, Positions), prazdne (WithoutStock, EmptyPosition, Empty), nebo smazane.</summary>
    Public Enum OnStockTypes
        WithStock = 1
        OnStock = 1
        Positions = 1
        WithoutStock = 2
        EmptyPosition = 2
        Empty = 2
        DeletedPosition = 3
        ' Jak je jmenuji okna prijatych dokladu (009).
        PositionsOfCards = 1
    End Enum

    ''' <summary>Vyraz nazvu pozice nad tabulkou s aliasem Poz: neprazdne casti oddelene pomlckou.</summary>
    Private Const NazevPozice As String = "isnull(Poz.Sektor,'') + CASE WHEN isnull(Poz.Patro,'')='' THEN '' ELSE '-' + Poz.Patro END + CASE WHEN isnull(Poz.Ulice,'')='' THEN '' ELSE '-' + Poz.Ulice END + CASE WHEN isnull(Poz.Rada,'')='' THEN '' ELSE '-' + Poz.Rada END + CASE WHEN isnull(Poz.Regal,'')='' THEN '' ELSE '-' + Poz.Regal END + CASE WHEN isnull(Poz.Police,'')='' THEN '' ELSE '-' + Poz.Police END + CASE WHEN isnull(Poz.Oddil,'')='' THEN '' ELSE '-' + Poz.Oddil END + CASE WHEN isnull(Poz.OddilPolice,'')='' THEN '' ELSE '-' + Poz.OddilPolice END"

    ''' <summary>Dotaz s ID a nazvem (Position) kazde pozice, pro pripojeni jako poddotaz.</summary>
    Public Shared ReadOnly Property TablePositionsWithPattern As String
        Get
            Return "SELECT Poz.ID, " & NazevPozice & " as Position FROM SKLAD_CIS_Pozice Poz"
        End Get
    End Property

    ''' <summary>Nazev pozice s danym ID ("" kdyz neni).</summary>
    Public Shared Function GetPoziceNazev(ByVal ID As Integer) As String
        Return Trim(Database.Scalar("SELECT Position FROM (" & TablePositionsWithPattern & ") P WHERE ID=@ID", "@ID", ID) & "")
    End Function

    ''' <summary>
    ''' Poddotaz vracejici v jednom radku (carkami) nazvy dynamickych pozic skupiny ze sloupce
    ''' ColumnSkupina ve skladu IDSklad: se zbozim (Qty &gt; 0), prazdnych, nebo smazanych.
    ''' </summary>
    Public Shared Function DynamicPositionsWithPatternInOneLine(ByVal Typ As OnStockTypes, ByVal ColumnSkupina As String, ByVal IDSklad As Integer) As String
        Return "(SELECT string_agg(" & NazevPozice & ", ',') FROM SKLAD_Karty_Umisteni_Dynamicke Dyn LEFT JOIN SKLAD_CIS_Pozice Poz ON Poz.ID=Dyn.ID_Pozice " &
               "WHERE Dyn.ID_Sklad=" & IDSklad & " AND Dyn.ID_Skupina=" & ColumnSkupina & " AND " &
               If(Typ = OnStockTypes.DeletedPosition, "isnull(Dyn.IsDeleted,0)=1", "isnull(Dyn.IsDeleted,0)<>1 AND " & If(Typ = OnStockTypes.WithStock, "isnull(Dyn.Qty,0) > 0", "isnull(Dyn.Qty,0) <= 0")) & ")"
    End Function

    ''' <summary>
    ''' Poddotaz vracejici v jednom radku (carkami) nazvy rozsirenych pozic skupiny ze sloupce
    ''' ColumnSkupina ve skladu IDSklad (SKLAD_Karty_Skupiny_Pozice): platnych, s Deleted smazanych.
    ''' </summary>
    Public Shared Function ExtendedPositionsWithPatternInOneLine(ByVal ColumnSkupina As String, ByVal IDSklad As Integer, ByVal Deleted As Boolean) As String
        Return "(SELECT string_agg(" & NazevPozice & ", ',') FROM SKLAD_Karty_Skupiny_Pozice Ext LEFT JOIN SKLAD_CIS_Pozice Poz ON Poz.ID=Ext.ID_Pozice " &
               "WHERE Ext.ID_Sklad=" & IDSklad & " AND Ext.ID_Skupina=" & ColumnSkupina & " AND isnull(Ext.Deleted,0)" & If(Deleted, "=1", "<>1") & ")"
    End Function

    ''' <summary>Pozice skupiny ve skladu relace (viz vyse).</summary>
    Public Shared Function ExtendedPositionsWithPatternInOneLine(ByVal ColumnSkupina As String, ByVal Deleted As Boolean) As String
        Return ExtendedPositionsWithPatternInOneLine(ColumnSkupina, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, Deleted)
    End Function
End Class
End Namespace
