' Lets the user type a product code and resolves it to a SKLAD_Produkty row, showing its code and
' brand beside a caption label. Typed text is resolved by Najit on Enter or when the box is
' validated; Najit stores the found ID through IDSkupina or, with GetPodprodukt, through
' IDPodprodukt, then raises ev_IDCahnge. Setting either ID from code reloads the text but raises
' no event. iIDSkupina and iIDPodprodukt hold -1 for no selection.
Namespace NETCore.Produkty.ActiveXControls
''' <summary>
''' Vyber skupiny zbozi (SKLAD_Produkty) podle kodu zbozi: po zadani kodu (Enter nebo opusteni
''' pole) najde skupinu a drzi jeji ID (IDSkupina, -1 = zadna); nastavene ID ukaze kod a znacku.
''' S GetPodprodukt vybira podprodukt (radek SKLAD_Produkty, IDPodprodukt) a IDSkupina je jeho
''' ID_Parent. Vyber uzivatelem hlasi ev_IDCahnge.
''' </summary>
Public Class Polozka_Produkt
    Inherits System.Windows.Forms.UserControl

    Public WithEvents txt_KodZbozi As New TextBox
    Private ReadOnly lblPopis As New Label With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleLeft}
    Private ReadOnly lblNazev As New Label With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleLeft}
    Private iIDSkupina As Integer = -1
    Private iIDPodprodukt As Integer = -1

    Public Event ev_IDCahnge(ByVal NewID As Integer)

    Public Sub New()
        lblPopis.SetBounds(0, 2, 100, 18)
        txt_KodZbozi.SetBounds(102, 0, 150, 20)
        lblNazev.SetBounds(256, 2, 300, 18)
        Controls.AddRange(New Control() {lblPopis, txt_KodZbozi, lblNazev})
        Size = New Size(560, 22)
    End Sub

    Public Property ProductLabel As String
        Get
            Return lblPopis.Text
        End Get
        Set(ByVal value As String)
            lblPopis.Text = value
        End Set
    End Property

    Public Property IDSkupina As Integer
        Get
            Return iIDSkupina
        End Get
        Set(ByVal value As Integer)
            ' Zero or negative IDs become -1; the text and brand are cleared first, so an ID with
            ' no matching row leaves both empty while the ID is kept.
            iIDSkupina = If(value > 0, value, -1)
            txt_KodZbozi.Text = "" : lblNazev.Text = ""
            If iIDSkupina = -1 Then Exit Property
            Dim cm As New SqlCommand("SELECT Kod_Zbozi, TecDoc_BrandName FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", iIDSkupina)
                Using rd As SqlDataReader = cm.ExecuteReader
                    If rd.Read Then txt_KodZbozi.Text = Trim(rd("Kod_Zbozi") & "") : lblNazev.Text = Trim(rd("TecDoc_BrandName") & "")
                End Using
            Finally
                Database.Close(cm)
            End Try
        End Set
    End Property

    Public Property GetPodprodukt As Boolean
    Public Property HledatProdukty As Boolean
    Public Property IDDodavatel As Integer = -1
    Public Property IDPodprodukt As Integer
        Get
            Return iIDPodprodukt
        End Get
        Set(ByVal value As Integer)
            iIDPodprodukt = If(value > 0, value, -1)
            ' Without GetPodprodukt the ID is only stored, and the text and IDSkupina are left
            ' alone.
            If Not GetPodprodukt Then Exit Property
            ' Clearing the subproduct also clears the group through the IDSkupina setter, which
            ' empties the text.
            If iIDPodprodukt = -1 Then IDSkupina = -1 : Exit Property
            Dim cm As New SqlCommand("SELECT Kod_Zbozi, TecDoc_BrandName, ID_Parent FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", iIDPodprodukt)
                Using rd As SqlDataReader = cm.ExecuteReader
                    If rd.Read Then
                        ' The group goes straight into the field, so the IDSkupina setter cannot
                        ' replace the subproduct's code with the group's; a missing or zero
                        ' ID_Parent gives -1.
                        iIDSkupina = If(Val(rd("ID_Parent") & "") > 0, CInt(rd("ID_Parent")), -1)
                        txt_KodZbozi.Text = Trim(rd("Kod_Zbozi") & "") : lblNazev.Text = Trim(rd("TecDoc_BrandName") & "")
                    End If
                End Using
            Finally
                Database.Close(cm)
            End Try
        End Set
    End Property
    Public Property IDSklad As Integer = -1
    Public Property ViewAddButton As Boolean = True
    Public Property ViewClearButton As Boolean = True
    Public Property ViewEditButton As Boolean = True
    Public Property ViewFindButton As Boolean = True
    Public Property isReadOnly As Boolean
        Get
            Return txt_KodZbozi.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            txt_KodZbozi.ReadOnly = value
        End Set
    End Property

    Private Sub Najit()
        Dim Kod As String = Trim(txt_KodZbozi.Text)
        ' S GetPodprodukt se hleda produkt skupiny (radek s ID_Parent) podle jeho kodu nebo kodu skupiny.
        Dim o As Object = Database.Scalar(If(GetPodprodukt, "SELECT TOP 1 P.ID FROM SKLAD_Produkty P LEFT JOIN SKLAD_Produkty S ON S.ID=P.ID_Parent WHERE P.ID_Parent>0 AND (P.Kod_Zbozi=@Kod OR S.Kod_Zbozi=@Kod) ORDER BY P.ID", "SELECT TOP 1 ID FROM SKLAD_Produkty WHERE Kod_Zbozi=@Kod ORDER BY ID"), "@Kod", Kod)
        Dim ID As Integer = If(o Is Nothing OrElse IsDBNull(o), -1, CInt(o))
        If GetPodprodukt Then IDPodprodukt = ID Else IDSkupina = ID
        ' The setters clear the text box when nothing is found, so the typed code is put back.
        ' Example: typing XY with no match sets the ID to -1, restores XY and raises the event
        ' with -1.
        If ID = -1 Then txt_KodZbozi.Text = Kod
        ' Raised on every search, even when the ID did not change.
        RaiseEvent ev_IDCahnge(If(GetPodprodukt, iIDPodprodukt, iIDSkupina))
    End Sub

    Private Sub txt_KodZbozi_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_KodZbozi.KeyDown
        If e.KeyCode = Keys.Enter Then Najit()
    End Sub

    ''' <summary>
    ''' Pressing Enter and then leaving the box runs the search twice and raises the event twice.
    ''' </summary>
    Private Sub txt_KodZbozi_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles txt_KodZbozi.Validated
        Najit()
    End Sub
End Class
End Namespace
