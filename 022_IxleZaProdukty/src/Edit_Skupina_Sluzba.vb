''' <summary>
''' Edits the percentage discount of one product at one price level. Callers set p_ID_Produkt,
''' p_ID_Hladina and p_Cena_Pultova, then call nacist, which loads the level name and any stored
''' discount and derives the selling price. The discount and selling-price fields update each other
''' through their ValueChanged handlers, but the discount-to-price direction works only in
''' zPultoveCeny mode. OK runs Ulozit, which saves only the discount to SKLAD_Produkty_Ceny. Storno
''' closes without saving.
''' </summary>
Public Class Edit_Skupina_Sluzba
    Public p_ID_Produkt As Integer
    Public p_ID_Hladina As Integer


    Public p_Cena_Nakupni As Double
    Public p_Cena_Pultova As Double
    Enum TypVypoctu
        zPultoveCeny = 1
        zNakupniCeny = 2
    End Enum
    ''' <summary>
    ''' Stays 0 until nacist runs, and 0 matches neither member, so until then discount edits leave
    ''' the selling price unchanged.
    ''' </summary>
    Dim iTypVypoctu As TypVypoctu

    Public Sub New()
        InitializeComponent()
    End Sub

    Sub nacist(ByVal Typ_Vypoctu As TypVypoctu)
        iTypVypoctu = Typ_Vypoctu
        Dim rs As New ADODB.Recordset

        rs.Open("SELECT * from GLOBAL_Cenovehladiny where ID=" & p_ID_Hladina, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)
        If Not rs.EOF Then
            LblCenovaHladina.Text = "Cenová hladina : " & Trim(rs.Fields("Nazev").Value & "")
        Else
            LblCenovaHladina.Text = "Cenová hladina : <není známa>"
        End If
        rs.Close()

        Me.nm_Pultova_Cena.Value = Format(p_Cena_Pultova, "### ### ##0.00")

        rs.Open("SELECT * from SKLAD_Produkty_Ceny WHERE  ID_Produkt=" & p_ID_Produkt & " AND        ID_Hladina=" & p_ID_Hladina, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not rs.EOF Then
            Me.nm_Rabat_Procenta.Value = Core.NETCore.Database.cSysnum(rs.Fields("Rabat_Procenta").Value & "")
        End If
        rs.Close()

        rs = Nothing

        ' Called directly because ValueChanged does not fire when the loaded discount equals the
        ' current value, yet the selling price must still be computed.
        nm_Rabat_Procenta_ValueChanged(Me.nm_Rabat_Procenta, System.EventArgs.Empty)

        Set_Tlacitka()
    End Sub


    Sub Ulozit()
        Dim rs As New ADODB.Recordset

        rs.Open("SELECT * from SKLAD_Produkty_Ceny WHERE  ID_Produkt=" & p_ID_Produkt & " AND        ID_Hladina=" & p_ID_Hladina, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not rs.EOF Then
            rs.Fields("Rabat_Procenta").Value = Me.nm_Rabat_Procenta.Value
            rs.Update()
        Else
            rs.Close()
            ' When the product and level pair has no row, a row keyed by a fresh ID from NewID is
            ' opened and given the product, level and discount.
            rs.Open("SELECT * from SKLAD_Produkty_Ceny where ID=" & Core.NETCore.Database.NewID("SKLAD_Produkty_Ceny"), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rs.Fields("ID_Produkt").Value = p_ID_Produkt
            rs.Fields("ID_Hladina").Value = p_ID_Hladina
            rs.Fields("Rabat_Procenta").Value = Me.nm_Rabat_Procenta.Value
            rs.Update()
        End If
        rs.Close()

        rs = Nothing
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Ulozit()
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub

    Private Sub nm_ProdejniCena_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_ProdejniCena.ValueChanged
        Try
            ' Reverses the discount formula: a counter price of 200 and a selling price of 170
            ' give 100 / 200 × 30 = 15 %. Setting the discount re-enters
            ' nm_Rabat_Procenta_ValueChanged, which in zPultoveCeny mode recomputes the same
            ' selling price. Any exception is swallowed, and the discount keeps its previous
            ' value.
            Me.nm_Rabat_Procenta.Value = (100 / Me.nm_Pultova_Cena.Value) * (Me.nm_Pultova_Cena.Value - Me.nm_ProdejniCena.Value)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub nm_Rabat_Procenta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Rabat_Procenta.ValueChanged
        If iTypVypoctu = TypVypoctu.zPultoveCeny Then
            Try
                ' A counter price of 200 with a 15 % discount gives 200 − 2 × 15 = 170.
                Me.nm_ProdejniCena.Value = Me.nm_Pultova_Cena.Value - ((Me.nm_Pultova_Cena.Value / 100) * Me.nm_Rabat_Procenta.Value)
            Catch ex As Exception
            End Try
        End If

    End Sub

    Private Sub Set_Tlacitka()
    End Sub

    Private Sub nm_Rabat_Procenta_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Rabat_Procenta.Enter
        On Error Resume Next
        ' Selecting the whole value on focus makes typed input replace it rather than append to
        ' it.
        Me.nm_Rabat_Procenta.SelectAll()
    End Sub

    Private Sub nm_Pultova_Cena_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Pultova_Cena.Enter
        On Error Resume Next
        Me.nm_Pultova_Cena.SelectAll()
    End Sub

    Private Sub nm_ProdejniCena_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_ProdejniCena.Enter
        On Error Resume Next
        Me.nm_ProdejniCena.SelectAll()
    End Sub

End Class
