''' <summary>
''' Volba produktove (pod)skupiny podle jejiho kodu (SKLAD_Produkty.Kod_Zbozi): Hledat najde
''' zaznam, IDPodprodukt je jeho ID, IDSkupina nadrazena skupina (ID_Parent); zmena vyvola
''' OnIDCahnge.
''' </summary>
Public Class ctlProductGroup
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised by Hledat with the found ID or -1, and by Delete with -1. Setting the IDPodprodukt
    ''' property does not raise it.
    ''' </summary>
    Public Event OnIDCahnge(ByVal NewID As Integer)

    Private WithEvents TxtKod As New TextBox
    Private WithEvents BtnFind As New Button
    Private LblNazev As New Label
    Private iIDPodprodukt As Integer = -1

    Public Sub New()
        MyBase.New()
        BtnFind.Text = "..."
        BtnFind.Width = 28
        ' Controls added later are docked first, so BtnFind takes the right edge, TxtKod the left,
        ' and LblNazev fills what remains between them.
        BtnFind.Dock = DockStyle.Right
        TxtKod.Dock = DockStyle.Left
        TxtKod.Width = 120
        LblNazev.Dock = DockStyle.Fill
        Me.Controls.Add(LblNazev)
        Me.Controls.Add(TxtKod)
        Me.Controls.Add(BtnFind)
        Me.Size = New Size(400, 24)
    End Sub

    Public Property IDSkupina As Integer = -1
    Public Property IDSklad As Integer = -1
    Public Property IDDodavatel As Integer = -1
    ''' <summary>
    ''' Chooses which query Hledat runs; see the comment at that query.
    ''' </summary>
    Public Property GetPodprodukt As Boolean = False
    Public Property ViewAddButton As Boolean = False
    Public Property ViewEditButton As Boolean = False

    Public Property ViewFindButton As Boolean
        Get
            Return BtnFind.Visible
        End Get
        Set(ByVal value As Boolean)
            BtnFind.Visible = value
        End Set
    End Property

    Public Property isReadOnly As Boolean
        Get
            Return TxtKod.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            TxtKod.ReadOnly = value
            BtnFind.Enabled = Not value
        End Set
    End Property

    Public Property GroupCode As String
        Get
            Return TxtKod.Text
        End Get
        Set(ByVal value As String)
            TxtKod.Text = value
        End Set
    End Property

    Public Property IDPodprodukt As Integer
        Get
            Return iIDPodprodukt
        End Get
        Set(ByVal value As Integer)
            iIDPodprodukt = value
            ' A value below 1 is stored but leaves the code text and IDSkupina unchanged.
            If value < 1 Then Return
            Dim cm As New SqlCommand("SELECT Kod_Zbozi, ID_Parent FROM SKLAD_Produkty WHERE ID=@ID", NETCore.Database.Connection)
            cm.Parameters.AddWithValue("@ID", value)
            Dim rd As SqlDataReader = cm.ExecuteReader()
            If rd.Read() Then
                TxtKod.Text = rd("Kod_Zbozi") & ""
                ' A NULL parent gives Val("") = 0, so IDSkupina becomes 0 for a top-level product.
                IDSkupina = CInt(Val(rd("ID_Parent") & ""))
            End If
            NETCore.Database.Close(rd, cm)
        End Set
    End Property

    ''' <summary>
    ''' Najde skupinu podle zadaneho kodu a nastavi IDPodprodukt a IDSkupina. S GetPodprodukt vybere
    ''' kod skupiny produkt teto skupiny (ID_Parent), prednostne ten se skladovou kartou v IDSklad,
    ''' a vlastni kod produktu produkt sam.
    ''' </summary>
    Public Sub Hledat()
        ' With GetPodprodukt, a row matches either by its own code or by its parent's code.
        ' Parent-code matches come first, then products that have a stock card in IDSklad, then
        ' the lowest ID. For example, typing a group's code returns a child product with a card in
        ' the warehouse, if one exists. Without GetPodprodukt, only an exact own code matches.
        Dim cm As New SqlCommand(If(GetPodprodukt, "SELECT TOP 1 P.ID, P.ID_Parent FROM SKLAD_Produkty P LEFT JOIN SKLAD_Produkty S ON S.ID=P.ID_Parent WHERE P.Kod_Zbozi=@Kod OR S.Kod_Zbozi=@Kod ORDER BY CASE WHEN S.Kod_Zbozi=@Kod THEN 0 ELSE 1 END, CASE WHEN EXISTS (SELECT ID FROM SKLAD_Karty WHERE ID_Produkt=P.ID AND ID_Sklad=@Sklad) THEN 0 ELSE 1 END, P.ID", "SELECT TOP 1 ID, ID_Parent FROM SKLAD_Produkty WHERE Kod_Zbozi=@Kod"), NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@Kod", TxtKod.Text.Trim)
        ' @Sklad is added for both queries; only the GetPodprodukt query refers to it.
        cm.Parameters.AddWithValue("@Sklad", IDSklad)
        Dim rd As SqlDataReader = cm.ExecuteReader()
        ' Stays -1 when nothing matches. IDSkupina keeps its old value in that case.
        Dim id As Integer = -1
        If rd.Read() Then
            id = CInt(rd("ID"))
            ' Kod skupiny (radek bez ID_Parent) vybere skupinu samu.
            IDSkupina = If(Val(rd("ID_Parent") & "") > 0, CInt(Val(rd("ID_Parent") & "")), id)
        End If
        NETCore.Database.Close(rd, cm)
        ' The backing field is set directly, so the property setter's reload query does not run.
        iIDPodprodukt = id
        ' The label is empty on success and shows the translated "Nenalezeno" when nothing is
        ' found.
        LblNazev.Text = If(id > 0, "", Ixleza.Controls.TSaver.TranslateObject("Nenalezeno"))
        ' Raised whether or not a match was found.
        RaiseEvent OnIDCahnge(id)
    End Sub

    Private Sub BtnFind_Click(sender As Object, e As EventArgs) Handles BtnFind.Click
        Hledat()
    End Sub

    Private Sub TxtKod_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtKod.KeyDown
        If e.KeyCode = Keys.Enter Then Hledat()
    End Sub


    ''' <summary>Zrusi vyber skupiny (kod i ID) a ohlasi to jako OnIDCahnge(-1).</summary>
    Public Sub Delete()
        ' All selection state is reset before the two events, so handlers see an empty selection.
        IDSkupina = -1
        iIDPodprodukt = -1
        TxtKod.Text = ""
        LblNazev.Text = ""
        RaiseEvent OnIDCahnge(-1)
        RaiseEvent OnClear()
    End Sub

    ''' <summary>Vyber skupiny byl zrusen (Delete).</summary>
    Public Event OnClear()
End Class
