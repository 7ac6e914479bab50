Namespace NETCore.Produkty
''' <summary>
''' Nazvy urovni struktury skladu: skupiny a podskupiny drzi Core.Shared.NETCore.Produkty.Struktura
''' (038); sortiment je radek SKLAD_CIS_ProduktoveSkupiny jako ony.
''' </summary>
Public Class Struktura
    Inherits Core.[Shared].NETCore.Produkty.Struktura

    ''' <summary>Nazev sortimentu (SKLAD_CIS_Sortimenty.Nazev); "" kdyz neni.</summary>
    Public Shared Property NazevSortimentu(ByVal IDSortiment As Integer) As String
        Get
            Return Trim(Database.Scalar("SELECT Nazev FROM SKLAD_CIS_Sortimenty WHERE ID=@ID", "@ID", IDSortiment) & "")
        End Get
        Set(value As String)
            Prikaz("UPDATE SKLAD_CIS_Sortimenty SET Nazev=@Nazev WHERE ID=@ID", IDSortiment, -1, value)
        End Set
    End Property

    ''' <summary>
    ''' Zaradi nazev do struktury skladu: skupinu (uroven 1), jeji podskupinu (uroven 2,
    ''' SKLAD_CIS_ProduktoveSkupiny), sortiment podskupiny (SKLAD_CIS_Sortimenty) a nazev
    ''' (SKLAD_CIS_Nazvy) najde podle textu, chybejici prida. IDSession je relace importu, ktery
    ''' strukturu zaklada (-1 zadny). Vraci ID posledni zadane urovne, 0 kdyz neni zadana skupina.
    ''' </summary>
    Public Shared Function Add(ByVal Skupina As String, ByVal Podskupina As String, ByVal Sortiment As String, ByVal Nazev As String, ByVal IDSession As Integer) As Integer
        If Trim(Skupina & "") = "" Then Return 0
        Dim ID As Integer = Najit("SELECT ID FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=1 AND Nazev=@Nazev", "INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, Nazev) VALUES (1, @Nazev)", Skupina, 0)
        If Trim(Podskupina & "") = "" Then Return ID
        ID = Najit("SELECT ID FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=2 AND ID_Parent=@ID AND Nazev=@Nazev", "INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, ID_Parent, Nazev) VALUES (2, @ID, @Nazev)", Podskupina, ID)
        If Trim(Sortiment & "") = "" Then Return ID
        ID = Najit("SELECT ID FROM SKLAD_CIS_Sortimenty WHERE ID_Skupina=@ID AND Nazev=@Nazev", "INSERT INTO SKLAD_CIS_Sortimenty (ID_Skupina, Nazev) VALUES (@ID, @Nazev)", Sortiment, ID)
        If Trim(Nazev & "") = "" Then Return ID
        Dim IDNazev As Integer = Najit("SELECT ID FROM SKLAD_CIS_Nazvy WHERE Nazev=@Nazev", "INSERT INTO SKLAD_CIS_Nazvy (Nazev) VALUES (@Nazev)", Nazev, ID)
        Database.Execute("UPDATE SKLAD_CIS_Nazvy SET ID_Sortiment=@ID WHERE ID=@IDNazev", "@ID", ID, "@IDNazev", IDNazev)
        Return IDNazev
    End Function

    ''' <summary>ID radku, ktery vrati Hledat; kdyz zadny neni, prida ho Pridat.</summary>
    Private Shared Function Najit(ByVal Hledat As String, ByVal Pridat As String, ByVal Nazev As String, ByVal ID As Integer) As Integer
        Dim cm As New SqlCommand(Hledat, Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Nazev", Trim(Nazev))
            cm.Parameters.AddWithValue("@ID", ID)
            Dim o As Object = cm.ExecuteScalar
            If o Is Nothing OrElse IsDBNull(o) Then
                cm.CommandText = Pridat & "; SELECT SCOPE_IDENTITY()"
                o = cm.ExecuteScalar
            End If
            Return CInt(o)
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Provede prikaz s parametry @ID, @Cil a @Nazev; vraci prvni hodnotu vysledku.</summary>
    Private Shared Function Prikaz(ByVal SQL As String, ByVal ID As Integer, ByVal Cil As Integer, Optional ByVal Nazev As String = "") As Object
        Return Database.Scalar(SQL, "@ID", ID, "@Cil", Cil, "@Nazev", Trim(Nazev & ""))
    End Function

    ''' <summary>Skupina (uroven 1) nad podskupinou IDPodskupina; -1 kdyz neni. Zapis podskupinu prevesi.</summary>
    Public Shared Property IDSkupina(ByVal IDPodskupina As Integer) As Integer
        Get
            Return Database.ScalarID("SELECT ID_Parent FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID=@ID AND ID_Level=2", "@ID", IDPodskupina)
        End Get
        Set(value As Integer)
            Prikaz("UPDATE SKLAD_CIS_ProduktoveSkupiny SET ID_Parent=@Cil WHERE ID=@ID AND ID_Level=2; " &
                   "UPDATE SKLAD_Produkty SET ID_Skupina=@Cil WHERE ID_Level=1 AND ID_Podskupina=@ID", IDPodskupina, value)
        End Set
    End Property

    ''' <summary>Podskupina (uroven 2) sortimentu IDSortiment; -1 kdyz neni. Zapis sortiment prevesi.</summary>
    Public Shared Property IDPodskupina(ByVal IDSortiment As Integer) As Integer
        Get
            Return Database.ScalarID("SELECT ID_Skupina FROM SKLAD_CIS_Sortimenty WHERE ID=@ID", "@ID", IDSortiment)
        End Get
        Set(value As Integer)
            Prikaz("UPDATE SKLAD_CIS_Sortimenty SET ID_Skupina=@Cil WHERE ID=@ID; " &
                   "UPDATE SKLAD_Produkty SET ID_Podskupina=@Cil, ID_Skupina=(SELECT ID_Parent FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID=@Cil) WHERE ID_Level=1 AND ID_Sortiment=@ID", IDSortiment, value)
        End Set
    End Property

    ''' <summary>Prida skupinu (uroven 1) Nazev, nebo vrati tu, ktera se tak uz jmenuje; IDManager nad 0 je jeji spravce.</summary>
    Public Shared Function AddSkupina(ByVal Nazev As String, ByVal IDManager As Integer) As Integer
        Dim ID As Integer = Najit("SELECT ID FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=1 AND Nazev=@Nazev", "INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, Nazev) VALUES (1, @Nazev)", Nazev, 0)
        If IDManager > 0 Then Prikaz("UPDATE SKLAD_CIS_ProduktoveSkupiny SET ID_Manager=@Cil WHERE ID=@ID", ID, IDManager)
        Return ID
    End Function

    ''' <summary>Prida podskupinu Nazev skupiny IDSkupina, nebo vrati tu, ktera se tak uz jmenuje.</summary>
    Public Shared Function AddPodskupina(ByVal Nazev As String, ByVal IDSkupina As Integer, ByVal IDManager As Integer) As Integer
        Dim ID As Integer = Najit("SELECT ID FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=2 AND ID_Parent=@ID AND Nazev=@Nazev", "INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, ID_Parent, Nazev) VALUES (2, @ID, @Nazev)", Nazev, IDSkupina)
        If IDManager > 0 Then Prikaz("UPDATE SKLAD_CIS_ProduktoveSkupiny SET ID_Manager=@Cil WHERE ID=@ID", ID, IDManager)
        Return ID
    End Function

    ''' <summary>Prida sortiment Nazev podskupiny IDPodskupina, nebo vrati ten, ktery se tak uz jmenuje.</summary>
    Public Shared Function AddSortiment(ByVal Nazev As String, ByVal IDPodskupina As Integer, ByVal IDManager As Integer) As Integer
        Return Najit("SELECT ID FROM SKLAD_CIS_Sortimenty WHERE ID_Skupina=@ID AND Nazev=@Nazev", "INSERT INTO SKLAD_CIS_Sortimenty (ID_Skupina, Nazev) VALUES (@ID, @Nazev)", Nazev, IDPodskupina)
    End Function

    ''' <summary>Odstrani sortiment; karty skupin a nazvy v nem zustanou bez sortimentu.</summary>
    Public Shared Sub OdstranitSortiment(ByVal IDSortiment As Integer)
        Prikaz("UPDATE SKLAD_Produkty SET ID_Sortiment=NULL WHERE ID_Level=1 AND ID_Sortiment=@ID; " &
               "UPDATE SKLAD_CIS_Nazvy SET ID_Sortiment=NULL WHERE ID_Sortiment=@ID; DELETE FROM SKLAD_CIS_Sortimenty WHERE ID=@ID", IDSortiment, -1)
    End Sub

    ''' <summary>ID radku, ktere vrati SQL s parametrem @ID.</summary>
    Private Shared Function Seznam(ByVal SQL As String, ByVal ID As Integer) As List(Of Integer)
        Return Produkt.IDs(Database.Tabulka(SQL, "@ID", ID))
    End Function

    ''' <summary>Odstrani podskupinu s jejimi sortimenty.</summary>
    Public Shared Sub OdstranitPodskupinu(ByVal IDPodskupina As Integer)
        For Each s In Seznam("SELECT ID FROM SKLAD_CIS_Sortimenty WHERE ID_Skupina=@ID", IDPodskupina)
            OdstranitSortiment(s)
        Next
        Prikaz("UPDATE SKLAD_Produkty SET ID_Podskupina=NULL WHERE ID_Level=1 AND ID_Podskupina=@ID; DELETE FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID=@ID AND ID_Level=2", IDPodskupina, -1)
    End Sub

    ''' <summary>Odstrani skupinu s jejimi podskupinami a sortimenty.</summary>
    Public Shared Sub OdstranitSkupinu(ByVal IDSkupina As Integer)
        For Each p In Seznam("SELECT ID FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Parent=@ID AND ID_Level=2", IDSkupina)
            OdstranitPodskupinu(p)
        Next
        Prikaz("UPDATE SKLAD_Produkty SET ID_Skupina=NULL WHERE ID_Level=1 AND ID_Skupina=@ID; DELETE FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID=@ID AND ID_Level=1", IDSkupina, -1)
    End Sub

    ''' <summary>
    ''' Slouci uroven ID do urovne IDCil stejneho stupne: jeji podurovne, nazvy a karty skupin prejdou
    ''' do IDCil a ID se odstrani. IDCil pod 1 necha cil vybrat ze seznamu. Vraci True, kdyz se sloucilo.
    ''' </summary>
    Public Shared Function MergeStructure(ByVal ID As Integer, ByVal IDCil As Integer, ByVal Uroven As Enums.UrovenSkladu) As Boolean
        Dim SQL As String
        Select Case Uroven
            Case Enums.UrovenSkladu.Skupina : SQL = "SELECT ID, Nazev FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=1 AND ID<>@ID ORDER BY Nazev"
            Case Enums.UrovenSkladu.Podskupina : SQL = "SELECT ID, Nazev FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=2 AND ID<>@ID ORDER BY Nazev"
            Case Enums.UrovenSkladu.Sortiment : SQL = "SELECT ID, Nazev FROM SKLAD_CIS_Sortimenty WHERE ID<>@ID ORDER BY Nazev"
            Case Else : Return False
        End Select
        If IDCil < 1 Then
            Dim Tbl As New DataTable
            Using da As New SqlDataAdapter(SQL, Database.Connection)
                da.SelectCommand.Parameters.AddWithValue("@ID", ID)
                da.Fill(Tbl)
            End Using
            Using f As New Form With {.Text = "Sloučit do", .Width = 320, .Height = 110, .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterParent}
                Dim cbo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .DataSource = Tbl, .DisplayMember = "Nazev", .ValueMember = "ID", .Left = 8, .Top = 8, .Width = 290}
                Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Left = 222, .Top = 38}
                f.Controls.AddRange({cbo, ok})
                f.AcceptButton = ok
                If f.ShowDialog <> DialogResult.OK OrElse cbo.SelectedValue Is Nothing Then Return False
                IDCil = CInt(cbo.SelectedValue)
            End Using
        End If
        Select Case Uroven
            Case Enums.UrovenSkladu.Skupina
                Prikaz("UPDATE SKLAD_CIS_ProduktoveSkupiny SET ID_Parent=@Cil WHERE ID_Level=2 AND ID_Parent=@ID; UPDATE SKLAD_Produkty SET ID_Skupina=@Cil WHERE ID_Level=1 AND ID_Skupina=@ID; " &
                       "DELETE FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID=@ID", ID, IDCil)
            Case Enums.UrovenSkladu.Podskupina
                Prikaz("UPDATE SKLAD_CIS_Sortimenty SET ID_Skupina=@Cil WHERE ID_Skupina=@ID; " &
                       "UPDATE SKLAD_Produkty SET ID_Podskupina=@Cil, ID_Skupina=(SELECT ID_Parent FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID=@Cil) WHERE ID_Level=1 AND ID_Podskupina=@ID; " &
                       "DELETE FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID=@ID", ID, IDCil)
            Case Else
                Prikaz("UPDATE SKLAD_CIS_Nazvy SET ID_Sortiment=@Cil WHERE ID_Sortiment=@ID; UPDATE SKLAD_Produkty SET ID_Sortiment=@Cil WHERE ID_Level=1 AND ID_Sortiment=@ID; " &
                       "DELETE FROM SKLAD_CIS_Sortimenty WHERE ID=@ID", ID, IDCil)
        End Select
        Return True
    End Function
    ''' <summary>Naplni seznam radky dotazu (ID, Nazev) s parametrem @ID; s Prazdna napred polozku -1. Vybere IDSelected.</summary>
    Private Shared Sub Naplnit(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal SQL As String, ByVal ID As Integer, ByVal IDSelected As Integer, ByVal Prazdna As String)
        Cbo.Items.Clear()
        If Prazdna <> "" Then Cbo.Items.Add(-1, Prazdna)
        Dim cm As New SqlCommand(SQL, Database.Connection)
        cm.Parameters.AddWithValue("@ID", ID)
        Dim rd As SqlDataReader = cm.ExecuteReader
        Try
            While rd.Read
                Cbo.Items.Add(CInt(rd(0)), Trim(rd(1) & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = IDSelected
    End Sub

    ''' <summary>Seznam skupin (uroven 1); Prazdna je text prvni polozky -1 ("" zadna).</summary>
    Public Shared Sub GetList_Skupiny(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSelected As Integer, Optional ByVal Prazdna As String = "")
        Naplnit(Cbo, "SELECT ID, Nazev FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=1 ORDER BY Nazev", -1, IDSelected, Prazdna)
    End Sub

    ''' <summary>Seznam podskupin skupiny IDSkupina (-1 vsech).</summary>
    Public Shared Sub GetList_Podskupiny(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSelected As Integer, Optional ByVal IDSkupina As Integer = -1, Optional ByVal Prazdna As String = "")
        Naplnit(Cbo, "SELECT ID, Nazev FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=2 AND (@ID<1 OR ID_Parent=@ID) ORDER BY Nazev", IDSkupina, IDSelected, Prazdna)
    End Sub

    ''' <summary>Seznam sortimentu.</summary>
    Public Shared Sub GetList_Sortimenty(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSelected As Integer)
        Naplnit(Cbo, "SELECT ID, Nazev FROM SKLAD_CIS_Sortimenty ORDER BY Nazev", -1, IDSelected, "")
    End Sub
End Class
End Namespace
