''' <summary>
''' Polozka dodavatele na radku dokladu: kod a nazev zbozi u dodavatele (Cizi_Kod, Cizi_Nazev).
''' Init(IDProdukt, IDDodavatel) vezme kod z minicrossu dodavatele (SYSTEM_Kontakty_Cross).
''' </summary>
Public Class ctlMinicrossItem
    Inherits System.Windows.Forms.UserControl

    Private ReadOnly lblKod As New Label With {.AutoSize = False, .Text = "Kód dodavatele :", .TextAlign = ContentAlignment.MiddleLeft}
    Public ReadOnly TxtKod As New TextBox
    Public ReadOnly TxtNazev As New TextBox
    Private iIDDodavatel As Integer = -1

    Public Sub New()
        ' Fixed pixel positions place the label, the code box and the name box side by side in one
        ' 22-pixel-high row.
        lblKod.SetBounds(0, 2, 100, 18)
        TxtKod.SetBounds(102, 0, 150, 20)
        TxtNazev.SetBounds(256, 0, 300, 20)
        Controls.AddRange(New Control() {lblKod, TxtKod, TxtNazev})
        ' Pressing Enter in the code box runs the supplier-code search.
        AddHandler TxtKod.KeyDown, AddressOf TxtKod_KeyDown
        Size = New Size(560, 22)
    End Sub

    Public Property Kod As String
        Get
            Return TxtKod.Text
        End Get
        Set(ByVal value As String)
            TxtKod.Text = value
        End Set
    End Property

    Public Property Nazev As String
        Get
            Return TxtNazev.Text
        End Get
        Set(ByVal value As String)
            TxtNazev.Text = value
        End Set
    End Property

    Public Sub Init(ByVal Kod As String, ByVal Nazev As String, ByVal Znacka As String, ByVal IDDodavatel As Integer, ByVal Prefix As String)
        ' Only the supplier ID and the two texts are taken from the arguments. The Znacka and
        ' Prefix properties keep their values.
        iIDDodavatel = IDDodavatel
        Me.Kod = Kod
        Me.Nazev = Nazev
    End Sub

    ''' <summary>Kod a nazev produktu IDProdukt u dodavatele IDDodavatel (prazdne, kdyz neni).</summary>
    Public Sub Init(ByVal IDProdukt As Integer, ByVal IDDodavatel As Integer)
        ' The supplier ID is kept for the Enter search, which filters cross rows by it.
        iIDDodavatel = IDDodavatel
        ' Cleared first, so when the supplier has no cross row for the product both boxes stay
        ' empty.
        Kod = "" : Nazev = ""
        ' With several cross rows for the same product and supplier, ORDER BY ID with TOP 1 takes
        ' the one with the lowest ID.
        Dim cm As New SqlCommand("SELECT TOP 1 Cizi_Kod, Cizi_Nazev FROM SYSTEM_Kontakty_Cross WHERE ID_Produkt=@P AND ID_Kontakt=@D ORDER BY ID", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@P", IDProdukt)
            cm.Parameters.AddWithValue("@D", IDDodavatel)
            Using rd As SqlDataReader = cm.ExecuteReader
                ' & "" turns NULL into an empty string before Trim, so NULL columns give empty
                ' boxes.
                If rd.Read Then Kod = Trim(rd("Cizi_Kod") & "") : Nazev = Trim(rd("Cizi_Nazev") & "")
            End Using
        Finally
            ' The Finally closes the command even when the query throws.
            NETCore.Database.Close(cm)
        End Try
    End Sub

    ''' <summary>Hledani podle kodu dodavatele (Enter v kodu): skupina produktu s timto kodem, -1 zadna.</summary>
    Public Event OnSearch(ByVal IDSkupina As Integer, ByVal Match As Boolean)

    Private Sub TxtKod_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Exit Sub
        ' Finds the parent group of the first product (lowest cross ID) that this supplier lists
        ' under the typed code.
        Dim cm As New SqlCommand("SELECT TOP 1 p.ID_Parent FROM SYSTEM_Kontakty_Cross c INNER JOIN SKLAD_Produkty p ON p.ID=c.ID_Produkt WHERE c.Cizi_Kod=@K AND c.ID_Kontakt=@D ORDER BY c.ID", NETCore.Database.Connection)
        Dim IDSkupina As Integer = -1
        Try
            cm.Parameters.AddWithValue("@K", Trim(TxtKod.Text))
            cm.Parameters.AddWithValue("@D", iIDDodavatel)
            ' No row or a NULL parent gives "" and then 0, which becomes -1. For example, a parent
            ' ID of 42 raises OnSearch(42, True); no match raises OnSearch(-1, False).
            IDSkupina = CInt(Val(cm.ExecuteScalar() & ""))
            If IDSkupina < 1 Then IDSkupina = -1
        Finally
            NETCore.Database.Close(cm)
        End Try
        ' The event is raised after every Enter, found or not; Match is True only for a positive
        ' group ID.
        RaiseEvent OnSearch(IDSkupina, IDSkupina > 0)
    End Sub

    ''' <summary>Skupina zbozi polozky (pro hledani kodu dodavatele).</summary>
    Public Property IDSkupina As Integer = -1
    Public Property Znacka As String = ""
    Public Property Prefix As String = ""
    Public Property ViewAddButton As Boolean
    Public Property ViewEditButton As Boolean
    Public Property ViewFindButton As Boolean
    ''' <summary>
    ''' Read-only applies to both text boxes together; the getter reports the code box's state.
    ''' </summary>
    Public Property isReadOnly As Boolean
        Get
            Return TxtKod.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            TxtKod.ReadOnly = value
            TxtNazev.ReadOnly = value
        End Set
    End Property
End Class
