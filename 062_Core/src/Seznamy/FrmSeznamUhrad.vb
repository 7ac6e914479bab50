''' <summary>
''' Seznam úhrad dokladů (DOKLADY_Uhrady, jak je čtou závazky, pohledávky a výpisy): datum,
''' částka, číslo dokladu a partner. Hledání v čísle dokladu a partnerovi, rozsah dat úhrady;
''' nová úhrada k dokladu zadanému číslem, úprava data a částky, smazání.
''' </summary>
Public Class FrmSeznamUhrad
    Inherits SeznamTabulkyForm

    Public Sub New()
        MyBase.New("Úhrady", "Úhrady dokladů")
        IxlezaCaption1.AddSearchColumn("Číslo dokladu", "Cislo_Dokladu")
        IxlezaCaption1.AddSearchColumn("Partner", "Partner")
        IxlezaCaption1.AddDateColumn("Datum úhrady", "Datum")
        ' Payments are filtered by the Datum range added above. The constructor that takes a
        ' document ID turns this filter off again.
        IxlezaCaption1.ViewDate = True
        ' Adds a grid summary that totals Castka in currency format.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka", IxleZaGrid.SummaryField.SummaryFormat.Currency)
    End Sub

    ''' <summary>Úhrady jednoho dokladu: hledá jeho číslo (Uhrada.UHRADY_Show), bez rozsahu dat.</summary>
    Public Sub New(ByVal IDDoklad As Integer)
        ' Me.New() runs first so that the search columns exist before SearchText is set. An
        ' unknown IDDoklad gives an empty search text.
        Me.New()
        IxlezaCaption1.ViewDate = False
        IxlezaCaption1.SearchText = Prikaz("SELECT Cislo_Dokladu FROM DOKLADY WHERE ID=@P0", IDDoklad) & ""
    End Sub

    Protected Overrides Function Dotaz() As String
        ' The LEFT JOINs keep payments whose document or partner row is missing, with null number
        ' or partner. Castka_Cizi is read but is not among the editable fields.
        Return "SELECT DOKLADY_Uhrady.ID, DOKLADY_Uhrady.ID_Doklad, DOKLADY_Uhrady.Datum, DOKLADY_Uhrady.Castka, DOKLADY_Uhrady.Castka_Cizi, " &
               "DOKLADY.Cislo_Dokladu, V_KONTAKTY_NAZEV.Nazev AS Partner " &
               "FROM DOKLADY_Uhrady LEFT JOIN DOKLADY ON DOKLADY.ID=DOKLADY_Uhrady.ID_Doklad " &
               "LEFT JOIN V_KONTAKTY_NAZEV ON V_KONTAKTY_NAZEV.ID=DOKLADY.ID_Kontakt"
    End Function

    ''' <summary>Pole úpravy; nová úhrada má navíc číslo dokladu.</summary>
    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        ' Only date and amount can be edited. The editor for a new payment inserts the document
        ' number in front of these fields.
        Return New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("Datum", "Datum úhrady", EditorZaznamu.TypPole.Datum),
            New EditorZaznamu.Pole("Castka", "Částka", EditorZaznamu.TypPole.Cislo)}
    End Function

    Protected Overrides Function Editor(ByVal ID As Integer) As EditorZaznamu
        ' An existing payment uses the base editor. Its caption takes the document number from the
        ' selected grid row.
        If ID > 0 Then
            Dim u As EditorZaznamu = MyBase.Editor(ID)
            u.Text = "Úhrada dokladu " & Grd.SelectedValue("Cislo_Dokladu")
            Return u
        End If
        Dim p As List(Of EditorZaznamu.Pole) = Pole()
        p.Insert(0, New EditorZaznamu.Pole("Cislo_Dokladu", "Číslo dokladu"))
        Dim f As New EditorZaznamu("Nová úhrada", p, New Dictionary(Of String, Object) From {{"Datum", Today}, {"Castka", 0}})
        ' The document number is resolved to an ID. An empty or unknown number gives 0 and the
        ' error message, so no payment is saved without a document.
        f.Kontrola = Function(d) If(IDDokladu(d.Hodnoty("Cislo_Dokladu") & "") > 0, "", "Doklad " & d.Hodnoty("Cislo_Dokladu") & " neexistuje.")
        Return f
    End Function

    Private Shared Function IDDokladu(ByVal Cislo As String) As Integer
        If Cislo = "" Then Return 0
        ' min(ID) picks the lowest ID when several documents share a number. A null result becomes
        ' "", and Val of "" gives 0.
        Return CInt(Val(Prikaz("SELECT min(ID) FROM DOKLADY WHERE Cislo_Dokladu=@P0", Cislo) & ""))
    End Function

    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        If ID = 0 Then
            ' The number is resolved again at save time with the same lookup that Kontrola used.
            Prikaz("INSERT INTO DOKLADY_Uhrady (ID_Doklad, Datum, Castka) VALUES (@P0, @P1, @P2)",
                   IDDokladu(h("Cislo_Dokladu") & ""), h("Datum"), h("Castka"))
        Else
            ' An update changes only date and amount. The payment stays attached to its document.
            Prikaz("UPDATE DOKLADY_Uhrady SET Datum=@P0, Castka=@P1 WHERE ID=@P2", h("Datum"), h("Castka"), ID)
        End If
        Return True
    End Function

    Protected Overrides Function Smazat(ByVal ID As Integer) As Boolean
        Return Core.NETCore.Database.DeleteRecord("DOKLADY_Uhrady", ID, True)
    End Function

End Class
