Imports System.Data.SqlClient

''' <summary>
''' Pridani sluzby (karta SKLAD_Produkty s Je_Sluzba=1) do dokladu: sluzba, mnozstvi a cena za MJ.
''' Doklad je vydany doklad (DOKLADY_Polozky.ID_Doklad) nebo vydejka (ID_Prijemka) podle DocumentType.
''' </summary>
Public Class frmAddService
    Inherits Form

    ''' <summary>Do jakeho dokladu se sluzba pridava.</summary>
    Public Enum DocumentType
        Vydej = 1
        Doklad = 1
        Invoice = 1
        Faktura = 1
        Vydejka = 2
        Issued_Document = 2
    End Enum

    Public WithEvents Sluzba As New NETCore.Produkty.ActiveXControls.Polozka_Sluzba With {.Dock = DockStyle.Top, .Height = 24}
    Public ReadOnly Mnozstvi As New NumericUpDown With {.Dock = DockStyle.Top, .DecimalPlaces = 2, .Maximum = 1000000, .Minimum = -1000000, .Value = 1}
    Public ReadOnly Cena As New NumericUpDown With {.Dock = DockStyle.Top, .DecimalPlaces = 2, .Maximum = 100000000, .Minimum = -100000000}
    Public ReadOnly BtnOK As New Button With {.Dock = DockStyle.Bottom, .Text = "OK", .DialogResult = DialogResult.OK}

    Public Sub New()
        Text = Ixleza.Controls.TSaver.TranslateObject("Přidat službu")
        Width = 380
        Height = 180
        StartPosition = FormStartPosition.CenterParent
        Controls.Add(Cena)
        Controls.Add(Mnozstvi)
        Controls.Add(Sluzba)
        Controls.Add(BtnOK)
        AcceptButton = BtnOK
    End Sub

    ''' <summary>
    ''' Zapise vybranou sluzbu jako polozku (typ sluzba, vydej) dokladu ID druhu Typ; vraci ID polozky,
    ''' -1 bez vybrane sluzby.
    ''' </summary>
    Public Function Ulozit(ByVal ID As Integer, ByVal Typ As DocumentType) As Integer
        If Sluzba.IDSluzba < 1 Then Return -1
        Dim Sloupec As String = If(Typ = DocumentType.Vydejka, "ID_Prijemka", "ID_Doklad")
        Dim cm As New SqlCommand("INSERT INTO DOKLADY_Polozky (" & Sloupec & ", ID_Typ, ID_DruhPohybu, ID_Produkt, ID_MJednotka, Mnozstvi_Vydej, Cena_MJ, Cena_MJ_PoSleve, Cena_Celkem_PoSleve, Sleva_Procenta) " &
                                 "SELECT @ID, 2, 2, ID, ID_MJ_Zakladni, @M, @Cena, @Cena, @M * @Cena, 0 FROM SKLAD_Produkty WHERE ID=@Sluzba; SELECT SCOPE_IDENTITY()", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.Parameters.AddWithValue("@M", CDbl(Mnozstvi.Value))
            cm.Parameters.AddWithValue("@Cena", CDbl(Cena.Value))
            cm.Parameters.AddWithValue("@Sluzba", Sluzba.IDSluzba)
            Return CInt(Val(cm.ExecuteScalar & ""))
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function
End Class
