Namespace NETCore.Objednavky.ActiveXControls
''' <summary>
''' Odkaz na polozku objednavky: cislo objednavky vybrane polozky s tlacitky vybrat a zrusit.
''' Nabizi otevrene polozky objednavek druhu IDTypSeznamu s produktem IDProdukt (-1 vsechny),
''' u odberatele IDOdberatel (-1 vsichni). View_EditButton se jen pamatuje.
''' </summary>
Public Class ctlShortCutObjednavka
    Inherits UserControl

    Public Enum AXFormat
        Classic = 0
        OnlyButtons = 1
    End Enum

    Friend WithEvents LblObjednavka As New Ixleza.Controls.ILabel With {.Dock = DockStyle.Fill, .Text = "<není>"}
    Friend WithEvents BtnGet As New Ixleza.Controls.IStandardButton With {.Dock = DockStyle.Right, .Width = 24, .Text = "..."}
    Friend WithEvents btnClear As New Ixleza.Controls.IStandardButton With {.Dock = DockStyle.Right, .Width = 24, .Text = "X"}

    Private iIDPolozka As Integer = -1
    Private iReadOnly As Boolean

    Public Sub New()
        Controls.Add(LblObjednavka)
        Controls.Add(btnClear)
        Controls.Add(BtnGet)
        Height = 22
    End Sub

    Public Property Format As AXFormat
    Public Property IDTypSeznamu As Enums.TypObjednavky = Enums.TypObjednavky.Prijata
    Public Property IDProdukt As Integer = -1
    Public Property IDDodavatel As Integer = -1
    Public Property IDOdberatel As Integer = -1
    Public Property IDObjednavka As Integer = -1
    Public Property View_EditButton As Boolean

    Public Property View_GetButton As Boolean
        Get
            Return BtnGet.Visible
        End Get
        Set(ByVal value As Boolean)
            BtnGet.Visible = value
        End Set
    End Property
    Public Property View_ClearButton As Boolean
        Get
            Return btnClear.Visible
        End Get
        Set(ByVal value As Boolean)
            btnClear.Visible = value
        End Set
    End Property
    Public Property BackColor_Label As Color
        Get
            Return LblObjednavka.BackColor
        End Get
        Set(ByVal value As Color)
            LblObjednavka.BackColor = value
        End Set
    End Property
    Public Property ForeColor_Label As Color
        Get
            Return LblObjednavka.ForeColor
        End Get
        Set(ByVal value As Color)
            LblObjednavka.ForeColor = value
        End Set
    End Property
    Public Property IsReadOnly As Boolean
        Get
            Return iReadOnly
        End Get
        Set(ByVal value As Boolean)
            iReadOnly = value
            Nacist()
        End Set
    End Property

    ''' <summary>ID vybrane polozky objednavky; -1 (i 0) zadna.</summary>
    Public Property IDPolozka As Integer
        Get
            Return iIDPolozka
        End Get
        Set(ByVal value As Integer)
            iIDPolozka = If(value < 1, -1, value)
            Nacist()
        End Set
    End Property

    Private Sub Nacist()
        LblObjednavka.Text = "<není>"
        IDObjednavka = -1
        If iIDPolozka > 0 AndAlso Not DesignMode AndAlso NETCore.Database.Connection IsNot Nothing Then
            Dim cm As New SqlCommand("SELECT o.ID, o.Cislo_Objednavky FROM OBJEDNAVKY_Polozky p INNER JOIN OBJEDNAVKY o ON o.ID=p.ID_Objednavka WHERE p.ID=@ID", NETCore.Database.Connection)
            cm.Parameters.AddWithValue("@ID", iIDPolozka)
            Dim r As SqlDataReader = Nothing
            Try
                r = cm.ExecuteReader
                If r.Read Then
                    IDObjednavka = CInt(r("ID"))
                    LblObjednavka.Text = Trim(r("Cislo_Objednavky") & "")
                Else
                    iIDPolozka = -1
                End If
            Finally
                NETCore.Database.Close(r, cm)
            End Try
        End If
        btnClear.Enabled = iIDPolozka > 0 And Not iReadOnly
        BtnGet.Enabled = Not iReadOnly
    End Sub

    Private Sub BtnGet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGet.Click
        Dim ID As Integer = AX_Doklad.VyberRadek("Výběr položky objednávky", 520, NETCore.Database.Tabulka("SELECT p.ID, o.Cislo_Objednavky, o.Datum, p.Produkt_Text, p.Mnozstvi FROM OBJEDNAVKY_Polozky p INNER JOIN OBJEDNAVKY o ON o.ID=p.ID_Objednavka " &
                                 "WHERE o.ID_Typ=@Typ AND (@IDProdukt=-1 OR p.ID_Produkt=@IDProdukt) AND (@IDOdberatel=-1 OR o.ID_Kontakt=@IDOdberatel) AND isnull(o.Je_Vyrizeno,0)=0 ORDER BY o.Datum DESC",
                                                 "@Typ", CInt(IDTypSeznamu), "@IDProdukt", IDProdukt, "@IDOdberatel", IDOdberatel))
        If ID <> -1 Then IDPolozka = ID
    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
        IDPolozka = -1
    End Sub
End Class
End Namespace
