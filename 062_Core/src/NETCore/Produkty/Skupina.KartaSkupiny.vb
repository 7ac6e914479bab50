' Adds per-card settings and helpers to Skupina for the group card. CreateOptions loads a creation
' profile, and USerCreateOptions finds the user's profile ID and passes it to that constructor.
' Flag and number properties read through Hodnota and write through Zapsat. LockedByManager builds
' on IDManager. Two WinForms helpers fill a name picker dialog and a TecDoc brand combo. Each
' property takes the group ID and queries the database on every get or set, so nothing is cached.
Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class Skupina

    ''' <summary>
    ''' Profil zakladani skupin (SKLAD_Produkty_ProfilZalozeni): predvyplnene hodnoty noveho
    ''' cisla a zda je uzivatel smi menit. ProfileID -1: zadny profil.
    ''' </summary>
    Public Class CreateOptions
        ''' <summary>
        ''' Stays -1 unless the constructor finds a profile row, so callers can tell a loaded
        ''' profile from plain defaults.
        ''' </summary>
        Public Property ProfileID As Integer = -1
        Public Property Brand As String = ""
        Public Property BrandLocked As Boolean
        Public Property BrandID As String = ""
        Public Property BrandIDLocked As Boolean
        Public Property NameGroup As String = ""
        Public Property NameGroupLocked As Boolean
        Public Property NameSubGroup As String = ""
        Public Property NameSubGroupLocked As Boolean
        Public Property NameSortiment As String = ""
        Public Property NameSortimentLocked As Boolean
        Public Property Name As String = ""
        Public Property NameLocked As Boolean
        Public Property AutoCountEndPrice As Boolean

        Public Sub New(ByVal ProfileID As Integer)
            ' Zero or negative IDs, including the -1 from USerCreateOptions, keep every default:
            ' empty strings, nothing locked, no automatic price count.
            If ProfileID <= 0 Then Exit Sub
            Dim cm As New SqlCommand("SELECT * FROM SKLAD_Produkty_ProfilZalozeni WHERE ID=@ID", Database.Connection)
            Dim rd As SqlDataReader = Nothing
            Try
                cm.Parameters.AddWithValue("@ID", ProfileID)
                rd = cm.ExecuteReader
                ' Only the first row is read; with no row the object keeps its defaults and
                ' ProfileID stays -1 even for a positive argument.
                If rd.Read Then
                    Me.ProfileID = ProfileID
                    ' Appending an empty string turns a NULL text column into an empty string;
                    ' each lock column goes through Zamceno, so NULL means unlocked.
                    Brand = rd("Znacka") & "" : BrandLocked = Zamceno(rd("ZnackaZamek"))
                    BrandID = rd("ZnackaID") & "" : BrandIDLocked = Zamceno(rd("ZnackaIDZamek"))
                    NameGroup = rd("Skupina") & "" : NameGroupLocked = Zamceno(rd("SkupinaZamek"))
                    NameSubGroup = rd("Podskupina") & "" : NameSubGroupLocked = Zamceno(rd("PodskupinaZamek"))
                    NameSortiment = rd("Sortiment") & "" : NameSortimentLocked = Zamceno(rd("SortimentZamek"))
                    Name = rd("Nazev") & "" : NameLocked = Zamceno(rd("NazevZamek"))
                    AutoCountEndPrice = Zamceno(rd("VypocetCen"))
                End If
            Finally
                Database.Close(rd, cm)
            End Try
        End Sub

        ''' <summary>
        ''' NULL gives False; anything else goes through CBool, so a bit 1 or any nonzero number
        ''' gives True.
        ''' </summary>
        Private Shared Function Zamceno(ByVal v As Object) As Boolean
            Return Not IsDBNull(v) AndAlso CBool(v)
        End Function
    End Class

    ''' <summary>Profil zakladani skupin prirazeny uzivateli (bez profilu ProfileID -1).</summary>
    Public Shared Function USerCreateOptions(ByVal IDUzivatel As Integer) As CreateOptions
        Dim o As Object = Database.Scalar("SELECT ID FROM SKLAD_Produkty_ProfilZalozeni WHERE ID_Uzivatel=@ID", "@ID", IDUzivatel)
        ' No row or NULL becomes -1, which the constructor treats as no profile; a user with
        ' profile 4 gets CreateOptions(4) filled from row 4.
        Return New CreateOptions(If(o Is Nothing OrElse IsDBNull(o), -1, CInt(o)))
    End Function

    ''' <summary>Skupina ma nahrady nebo je nahradou jine (SKLAD_Produkty.Nahrady_Stav).</summary>
    Public Shared Property ReplacingState(ByVal IDSkupina As Integer) As Boolean
        Get
            ' The setter stores 1/0 through the Boolean overload of Zapsat, so only exactly 1
            ' reads back True; NULL becomes an empty string, Val gives 0, so False.
            Return Val(Hodnota("Nahrady_Stav", IDSkupina) & "") = 1
        End Get
        Set(ByVal value As Boolean)
            Zapsat("Nahrady_Stav", IDSkupina, value)
        End Set
    End Property

    ''' <summary>Skupina ma vlastni bodove hodnoty bonusoveho programu (SKLAD_Produkty.BonusSystem_Individual).</summary>
    Public Shared Property BonusovySystem_IndividualniHodnota(ByVal IDSkupina As Integer) As Boolean
        Get
            Return Val(Hodnota("BonusSystem_Individual", IDSkupina) & "") = 1
        End Get
        Set(ByVal value As Boolean)
            Zapsat("BonusSystem_Individual", IDSkupina, value)
        End Set
    End Property

    Public Shared Property BonusovySystem_BodovaHodnotaFaktura(ByVal IDSkupina As Integer) As Double
        Get
            ' The stored number is turned to text and parsed by Database.cSysnum; the setter
            ' passes the Double unchanged to the Object overload of Zapsat.
            Return Database.cSysnum(Hodnota("BonusSystem_HodnotaFaktura", IDSkupina) & "")
        End Get
        Set(ByVal value As Double)
            Zapsat("BonusSystem_HodnotaFaktura", IDSkupina, value)
        End Set
    End Property

    Public Shared Property BonusovySystem_BodovaHodnotaDobropis(ByVal IDSkupina As Integer) As Double
        Get
            Return Database.cSysnum(Hodnota("BonusSystem_HodnotaDobropis", IDSkupina) & "")
        End Get
        Set(ByVal value As Double)
            Zapsat("BonusSystem_HodnotaDobropis", IDSkupina, value)
        End Set
    End Property

    ''' <summary>Manazer karty skupiny (SKLAD_Produkty.ID_Manager); bez nej -1.</summary>
    Public Shared ReadOnly Property IDManager(ByVal IDSkupina As Integer) As Integer
        Get
            Dim o As Object = Hodnota("ID_Manager", IDSkupina)
            Return If(o Is Nothing OrElse IsDBNull(o), -1, CInt(o))
        End Get
    End Property

    ''' <summary>Karta ma manazera a prihlaseny uzivatel jim neni ani neni spravce.</summary>
    Public Shared Function LockedByManager(ByVal IDSkupina As Integer) As Boolean
        Dim m As Integer = IDManager(IDSkupina)
        ' m > 0 lets cards without a manager (-1) through. Manager 5 with non-supervisor user 7
        ' gives True; user 5, or any supervisor, gives False.
        Return m > 0 AndAlso m <> CurrentConnection.mdCurrent.User.ID AndAlso Not CurrentConnection.mdCurrent.User.IsSupervisor
    End Function

    ''' <summary>Zalozi kartu skupiny s cislem, cislem TecDoc, znackou a nazvem (jako nova); vraci jeji ID.</summary>
    Public Shared Function Create(ByVal Kod As String, ByVal CisloTecDoc As String, ByVal Znacka As String, ByVal IDNazev As Integer, ByVal Nazev2 As String) As Integer
        ' Forwards to the full Create with arguments reordered: manufacturer ID -1, empty bar code
        ' and note, session -1, marked as new.
        Return Create(Kod, IDNazev, Nazev2, CisloTecDoc, Znacka, -1, "", "", -1, True)
    End Function

    ''' <summary>Vyber noveho nazvu karty z nazvoslovi; vraci ID nazvu (zruseno: -1). Ulozi ho karta.</summary>
    Public Shared Function ZmenitNazev(ByVal IDSkupina As Integer) As Integer
        Dim f As New Form With {.Text = "Název karty", .StartPosition = FormStartPosition.CenterParent, .ClientSize = New Drawing.Size(420, 360)}
        Dim c As New Nazvy.ctlNazvy With {.Dock = DockStyle.Fill}
        Dim ok As New Button With {.Name = "BtnOK", .Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
        ' The grid is added before the bottom-docked button, so the button takes its strip first
        ' and the grid fills the rest.
        f.Controls.Add(c) : f.Controls.Add(ok) : f.AcceptButton = ok
        c.Nacist("")
        Try
            ' Cancel, closing the window or no active row all give -1; otherwise the ID cell of
            ' the active row is returned.
            If f.ShowDialog = DialogResult.OK AndAlso c.Grd.ActiveRow IsNot Nothing Then Return CInt(c.Grd.ActiveRow.Cells("ID").Value)
            Return -1
        Finally
            ' ShowDialog does not dispose a form when it closes, so Finally disposes it after the
            ' result is read.
            f.Dispose()
        End Try
    End Function

    ''' <summary>Skupina ma zapsanou nahradu nebo je nahradou jine (SKLAD_Produkty_Nahrady).</summary>
    Public Shared Function MaNahrady(ByVal IDSkupina As Integer) As Boolean
        Return CInt(Database.Scalar("SELECT COUNT(*) FROM SKLAD_Produkty_Nahrady WHERE ID_Produkt=@ID OR ID_Nahrada=@ID", "@ID", IDSkupina)) > 0
    End Function

    ''' <summary>Naplni vyber znackami katalogu (TECDOC_Brands: hodnota TecDoc_ID, text jmeno).</summary>
    Public Shared Sub GetTecDocBrandList(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        Dim cm As New SqlCommand("SELECT TecDoc_ID, Name FROM TECDOC_Brands ORDER BY Name", Database.Connection)
        ' Existing items are cleared first so repeated calls don't duplicate brands.
        Cbo.Items.Clear()
        Dim rd As SqlDataReader = cm.ExecuteReader
        Try
            While rd.Read
                ' The TecDoc ID becomes the item value as an Integer (NULL gives 0 through Val)
                ' and the trimmed name its display text, in name order.
                Cbo.Items.Add(CInt(Val(rd(0) & "")), Trim(rd(1) & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
    End Sub

End Class
End Namespace
