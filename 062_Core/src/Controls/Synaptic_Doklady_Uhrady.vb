' Lists the document payments (DOKLADY_Uhrady rows) tied to one payment and lets the user add or
' remove them. Nacist stores the payment ID, payment type and currency in fields and fills the
' grid. Both buttons reuse those fields and call Nacist again afterwards, so Nacist has to run
' first or they use payment ID -1. Adding raises OnAdd, which can cancel, then asks for a document
' number and amount in EditorZaznamu and passes them to Uhrady.Uhrada.Create.
Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' Doklady uhrazene jednou platbou (bankovni polozkou, pokladnim dokladem ...): radky
''' DOKLADY_Uhrady s ID_Uhrada a ID_Uhrada_Typ platby. Priradit doklad (OnAdd muze priradit zrusit)
''' zapise uhradu dokladu zadaneho cislem; prazdna castka je to, co dokladu zbyva uhradit.
''' Odebrat uhradu smaze.
''' </summary>
Public Class Synaptic_Doklady_Uhrady
    Inherits UserControl

    ''' <summary>
    ''' A handler sets Cancel to True to stop the add before the editor opens.
    ''' </summary>
    Public Event OnAdd(ByRef Cancel As Boolean)

    Friend WithEvents Grd As New IxleZaGrid
    Friend WithEvents BtnPridat As New Button With {.Name = "BtnPridat", .Text = "Přiřadit doklad", .AutoSize = True}
    Friend WithEvents BtnOdebrat As New Button With {.Name = "BtnOdebrat", .Text = "Odebrat", .AutoSize = True}
    ''' <summary>
    ''' These stay -1 or the default until Nacist runs. The add and remove buttons pass them on
    ''' unchanged.
    ''' </summary>
    Private iIDPlatba As Integer = -1
    Private iTyp As NETCore.Payments.Enums.PaymentDocTypes
    Private iIDMena As Integer = -1

    Public Sub New()
        Grd.Name = "Grd"
        Grd.Dock = DockStyle.Fill
        Dim Tlacitka As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
        Tlacitka.Controls.AddRange({BtnPridat, BtnOdebrat})
        Controls.Add(Grd)
        Controls.Add(Tlacitka)
    End Sub

    ''' <summary>Nacte uhrady platby IDPlatba druhu Typ v mene platby IDMena.</summary>
    Public Sub Nacist(ByVal IDPlatba As Integer, ByVal Typ As NETCore.Payments.Enums.PaymentDocTypes, ByVal IDMena As Integer)
        ' The arguments are remembered so that the buttons can write with the same payment and
        ' reload the same list.
        iIDPlatba = IDPlatba : iTyp = Typ : iIDMena = IDMena
        Dim dt As New DataTable
        Using cn As SqlConnection = NETCore.Database.Connection
            Dim cm As New SqlCommand("SELECT U.ID, U.ID_Doklad, D.Cislo_Dokladu, D.VariabilniSymbol, K.Nazev AS Partner, U.Datum, U.Castka_Cizi AS Castka " &
                                     "FROM DOKLADY_Uhrady U LEFT JOIN DOKLADY D ON D.ID=U.ID_Doklad LEFT JOIN v_KONTAKTY_Nazev K ON K.ID=D.ID_Kontakt " &
                                     "WHERE U.ID_Uhrada=@Platba AND U.ID_Uhrada_Typ=@Typ ORDER BY U.ID", cn)
            cm.Parameters.AddWithValue("@Platba", IDPlatba)
            ' The payment type is stored in ID_Uhrada_Typ as its integer value.
            cm.Parameters.AddWithValue("@Typ", CInt(Typ))
            dt.Load(cm.ExecuteReader)
        End Using
        Grd.DataSource = dt
    End Sub

    Private Sub BtnPridat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPridat.Click
        Dim Cancel As Boolean = False
        RaiseEvent OnAdd(Cancel)
        If Cancel Then Exit Sub
        Dim p As New List(Of EditorZaznamu.Pole) From {New EditorZaznamu.Pole("Cislo_Dokladu", "Číslo dokladu"), New EditorZaznamu.Pole("Castka", "Částka", EditorZaznamu.TypPole.Cislo)}
        Using f As New EditorZaznamu("Úhrada dokladu", p, New Dictionary(Of String, Object) From {{"Castka", 0}})
            ' Kontrola returns an empty string to accept and a message to reject. It rejects the
            ' dialog while no DOKLADY row has the entered number.
            f.Kontrola = Function(d) If(IDDokladu(d.Hodnoty("Cislo_Dokladu") & "") > 0, "", "Doklad " & d.Hodnoty("Cislo_Dokladu") & " neexistuje.")
            If f.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim IDDoklad As Integer = IDDokladu(f.Hodnoty("Cislo_Dokladu") & "")
            ' An empty amount counts as 0, and 0 means "the rest". For example, leaving 0 on a
            ' document with 1500 still to pay creates a payment of 1500 in the payment currency.
            Dim Castka As Double = If(IsDBNull(f.Hodnoty("Castka")), 0, CDbl(f.Hodnoty("Castka")))
            If Castka = 0 Then Castka = NETCore.Doklady.UniversalController.Castka(IDDoklad).Castka_ZbyvaUhradit_Cizi
            Uhrady.Uhrada.Create(IDDoklad, iIDPlatba, iTyp, 1, iIDMena, Castka, Now, "", False, 1, False)
        End Using
        Nacist(iIDPlatba, iTyp, iIDMena)
    End Sub

    Private Sub BtnOdebrat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOdebrat.Click
        ' An ID of 0 or less means no row is selected, so nothing is deleted.
        If Grd.SelectedID <= 0 Then Exit Sub
        Uhrady.Uhrada.Delete(Grd.SelectedID)
        Nacist(iIDPlatba, iTyp, iIDMena)
    End Sub

    Private Shared Function IDDokladu(ByVal Cislo As String) As Integer
        ' An empty number returns 0 without a query, so Kontrola rejects it.
        If Cislo = "" Then Return 0
        Using cn As SqlConnection = NETCore.Database.Connection
            ' min(ID) picks the lowest ID when several documents share a number. With no match,
            ' the NULL result becomes "" and Val gives 0.
            Dim cm As New SqlCommand("SELECT min(ID) FROM DOKLADY WHERE Cislo_Dokladu=@Cislo", cn)
            cm.Parameters.AddWithValue("@Cislo", Cislo)
            Return CInt(Val(cm.ExecuteScalar & ""))
        End Using
    End Function
End Class
