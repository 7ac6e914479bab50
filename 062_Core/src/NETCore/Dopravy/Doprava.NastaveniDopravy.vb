Imports System.Data.SqlClient

Namespace NETCore.Dopravy
''' <summary>
''' Dopravy (DOPRAVA_CIS_SeznamDoprav) a jejich nastaveni tisku a rozvozu, jak je cte tisk faktury
''' (052): tiskopis nakladoveho listu a postovni poukazky, nazev, rozvoz vlastnim ridicem, nakladovy
''' list; dopravni sluzba (skupina) dopravy a pobocky Zasilkovny.
''' </summary>
Partial Public Class Doprava

    Private Shared Function Udaj(ByVal Tabulka As String, ByVal Sloupec As String, ByVal ID As Integer) As Object
        Return Database.Scalar("SELECT " & Sloupec & " FROM " & Tabulka & " WHERE ID=@ID", "@ID", ID)
    End Function

    Friend Shared Function Cislo(ByVal Sloupec As String, ByVal IDDoprava As Integer, ByVal Vychozi As Integer) As Integer
        Dim v As Object = Udaj("DOPRAVA_CIS_SeznamDoprav", Sloupec, IDDoprava)
        If v Is Nothing OrElse IsDBNull(v) Then Return Vychozi
        Return CInt(Val(v & ""))
    End Function

    ''' <summary>Tiskopis nakladoveho listu dopravy (Tiskopis_ID); -1 bez tiskopisu.</summary>
    Public Shared Function IDReport(ByVal IDDoprava As Integer) As Integer
        Dim v As Integer = Cislo("Tiskopis_ID", IDDoprava, -1)
        Return If(v > 0, v, -1)
    End Function

    ''' <summary>Tiskopis postovni poukazky dopravy (Tiskopis_ID_Slozenka); -1 bez tiskopisu.</summary>
    Public Shared Function IDReportPostalOrder(ByVal IDDoprava As Integer) As Integer
        Dim v As Integer = Cislo("Tiskopis_ID_Slozenka", IDDoprava, -1)
        Return If(v > 0, v, -1)
    End Function

    ''' <summary>S dopravou se tiskne postovni poukazka (Tisknout_Slozenku = 1).</summary>
    Public Shared Function PrintPostalOrder(ByVal IDDoprava As Integer) As Boolean
        Return Cislo("Tisknout_Slozenku", IDDoprava, 0) = 1
    End Function

    ''' <summary>Nazev dopravy (DOPRAVA_CIS_SeznamDoprav.NazevDopravy).</summary>
    Public Shared Function NazevDopravy(ByVal IDDoprava As Integer) As String
        Return Trim(Udaj("DOPRAVA_CIS_SeznamDoprav", "NazevDopravy", IDDoprava) & "")
    End Function

    ''' <summary>Doprava je rozvoz vlastnim ridicem (Rozvoz = 1).</summary>
    Public Shared Function Rozvoz(ByVal IDDoprava As Integer) As Boolean
        Return Cislo("Rozvoz", IDDoprava, 0) = 1
    End Function

    ''' <summary>Ridic rozvozu dopravy (Rozvoz_IDRidic); -1 bez ridice.</summary>
    Public Shared Function RozvozIDRidic(ByVal IDDoprava As Integer) As Integer
        Dim v As Integer = Cislo("Rozvoz_IDRidic", IDDoprava, -1)
        Return If(v > 0, v, -1)
    End Function

    ''' <summary>K doklad s touto dopravou se vytvari nakladovy list (GenerovatNakladovyList = 1).</summary>
    Public Shared Function PackingListGenerate(ByVal IDDoprava As Integer) As Boolean
        Return Cislo("GenerovatNakladovyList", IDDoprava, 0) = 1
    End Function

    ''' <summary>Dopravni sluzba (skupina dopravy, SkupinaID) dopravy IDDoprava; -1 bez ni.</summary>
    Public Shared Function DopravniSluzbakDoprave(ByVal IDDoprava As Integer) As Integer
        Dim v As Integer = Cislo("SkupinaID", IDDoprava, -1)
        Return If(v > 0, v, -1)
    End Function

    ''' <summary>Dopravni sluzba je Zasilkovna (DOPRAVA_CIS_SkupinyDoprav.Zasilkovna = 1).</summary>
    Public Shared Function IsZasilkovna(ByVal IDSluzba As Integer) As Boolean
        Return Val(Udaj("DOPRAVA_CIS_SkupinyDoprav", "Zasilkovna", IDSluzba) & "") = 1
    End Function

    ''' <summary>Naplni Cbo pobockami Zasilkovny (DOPRAVA_Zasilkovna_Pobocky) s prvni polozkou -1 a vybere IDSelected.</summary>
    Public Shared Sub ListOfZasilkovnaBranches(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSelected As Integer)
        Cbo.Items.Clear()
        Cbo.Items.Add(-1, " ")
        Dim cm As New SqlCommand("SELECT ID, Nazev FROM DOPRAVA_Zasilkovna_Pobocky ORDER BY Nazev", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Trim(rd("Nazev") & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = IDSelected
    End Sub

End Class
End Namespace
