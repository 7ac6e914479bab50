''' <summary>
''' Dotaz na pohyby skladovych karet, spolecny prehledum ctlPohyb_Karta, ctlPohyb_Skupina a
''' ctlPohybMultiskupina (a plneni mrizky, ktere sdili i ctlDeletedItems): polozka (ID), doklad (cislo, datum, druh pohybu), sklad karty, produkt,
''' mnozstvi prijate a vydane a ceny.
''' </summary>
Friend Module Pohyby

    ''' <summary>Karty produktu skupiny @ID: skupina sama a jeji podkarty.</summary>
    Public Const PodminkaSkupiny As String = "(SKLAD_Produkty.ID = @ID OR SKLAD_Produkty.ID_Parent = @ID)"

    ''' <summary>Naplni Grid pohyby podle Podminka (parametry @ID a @Sklad).</summary>
    Public Sub Nacist(ByVal Grid As Core.IxleZaGrid, ByVal Podminka As String, ByVal ID As Integer, ByVal IDSklad As Integer)
        Dim cm As New SqlClient.SqlCommand("SELECT DOKLADY_Polozky.ID, DOKLADY_Prijemky.Cislo, DOKLADY_Prijemky.Datum, DOKLADY_Prijemky.ID_Typ, SKLAD_Karty.ID_Sklad, " &
                                           "SKLAD_Produkty.Kod_Zbozi, DOKLADY_Polozky.Mnozstvi_Prijem, DOKLADY_Polozky.Mnozstvi_Vydej, DOKLADY_Polozky.Cena_MJ_Nakupni, " &
                                           "DOKLADY_Polozky.Cena_MJ_PoSleve, DOKLADY_Polozky.Poznamka " &
                                           "FROM DOKLADY_Polozky INNER JOIN DOKLADY_Prijemky ON DOKLADY_Polozky.ID_Prijemka = DOKLADY_Prijemky.ID " &
                                           "INNER JOIN SKLAD_Karty ON DOKLADY_Polozky.ID_SkladKarta = SKLAD_Karty.ID " &
                                           "LEFT OUTER JOIN SKLAD_Produkty ON SKLAD_Karty.ID_Produkt = SKLAD_Produkty.ID " &
                                           "WHERE " & Podminka & " ORDER BY DOKLADY_Prijemky.Datum DESC, DOKLADY_Polozky.ID DESC", Core.NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", ID)
        cm.Parameters.AddWithValue("@Sklad", IDSklad)
        Naplnit(Grid, cm)
    End Sub

    ''' <summary>Naplni Grid radky dotazu cm (i s jeho parametry) a prikaz zavre.</summary>
    Public Sub Naplnit(ByVal Grid As Core.IxleZaGrid, ByVal cm As SqlClient.SqlCommand)
        Try
            Dim dt As New DataTable
            Using da As New SqlClient.SqlDataAdapter(cm)
                da.Fill(dt)
            End Using
            Grid.DataSource = dt
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cm)
        End Try
    End Sub
End Module

''' <summary>
''' Panel prehledu 008 (pohyby karet, odstranene polozky): jedna mrizka IxleZaGrid1 pres cely panel,
''' kterou plni Pohyby.Nacist nebo Pohyby.Naplnit.
''' </summary>
Public Class PohybyPanel
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid

    Public Sub New()
        IxleZaGrid1 = New Core.IxleZaGrid
        IxleZaGrid1.Dock = DockStyle.Fill
        IxleZaGrid1.Name = "IxleZaGrid1"
        Me.Controls.Add(IxleZaGrid1)
    End Sub
End Class
