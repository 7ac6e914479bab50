''' <summary>
''' Spojeni partnera s produktovymi skupinami (meziskupiny): seznam skupin (SKLAD_Produkty bez
''' nadrazene) se zaskrtnutim; NacistPartner nacte spojeni partnera, Save je zapise
''' (SKLAD_MeziskupinySpojeni).
''' </summary>
Public Class ctlMeziskupinySpojeni
    Inherits System.Windows.Forms.UserControl

    Private Lst As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
    ''' <summary>
    ''' The partner whose links Save rewrites. NacistSkupina sets it to -1, so Save does nothing
    ''' while the list shows a group's partners.
    ''' </summary>
    Private iIDPartner As Integer = -1

    Public Sub New()
        MyBase.New()
        Me.Controls.Add(Lst)
    End Sub

    Public Sub NacistPartner(ByVal IDPartner As Integer)
        iIDPartner = IDPartner
        Lst.Items.Clear()
        ' The items are KeyValuePair values, so showing "Value" displays the product code and
        ' keeps the ID in Key.
        Lst.DisplayMember = "Value"
        ' Only top-level products are listed. A NULL ID_Parent becomes -1 through isnull, so it
        ' passes the <1 test like 0 does. Spojeno is 1 when a link row exists for this partner.
        Dim cm As New SqlCommand("SELECT P.ID, P.Kod_Zbozi, CASE WHEN EXISTS (SELECT 1 FROM SKLAD_MeziskupinySpojeni S WHERE S.ID_Skupina=P.ID AND S.ID_Kontakt=@ID) THEN 1 ELSE 0 END AS Spojeno FROM SKLAD_Produkty P WHERE isnull(P.ID_Parent,-1)<1 ORDER BY P.Kod_Zbozi", NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", IDPartner)
        Dim rd As SqlDataReader = cm.ExecuteReader()
        While rd.Read()
            ' The second argument sets the item's checked state, so linked groups start checked.
            Lst.Items.Add(New KeyValuePair(Of Integer, String)(CInt(rd("ID")), rd("Kod_Zbozi") & ""), CInt(rd("Spojeno")) = 1)
        End While
        NETCore.Database.Close(rd, cm)
    End Sub

    Public Sub Save()
        ' Without a loaded partner ID of 1 or more there is nothing to save.
        If iIDPartner < 1 Then Return
        ' Saving replaces the partner's whole link set: all rows are deleted, then one row is
        ' inserted per checked item. Unchecked groups therefore lose their link.
        Dim cm As New SqlCommand("DELETE FROM SKLAD_MeziskupinySpojeni WHERE ID_Kontakt=@ID", NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", iIDPartner)
        cm.ExecuteNonQuery()
        NETCore.Database.Close(cm)
        For Each item As KeyValuePair(Of Integer, String) In Lst.CheckedItems
            cm = New SqlCommand("INSERT INTO SKLAD_MeziskupinySpojeni (ID_Kontakt, ID_Skupina) VALUES (@ID, @Skupina)", NETCore.Database.Connection)
            cm.Parameters.AddWithValue("@ID", iIDPartner)
            cm.Parameters.AddWithValue("@Skupina", item.Key)
            cm.ExecuteNonQuery()
            NETCore.Database.Close(cm)
        Next
    End Sub

    ''' <summary>Karta skupiny uz spojeni nacetla (NacistSkupina).</summary>
    Public isInitialized As Boolean = False

    ''' <summary>Partneri spojeni se skupinou IDSkupina (SKLAD_MeziskupinySpojeni), jen ke cteni.</summary>
    Public Sub NacistSkupina(ByVal IDSkupina As Integer)
        ' Resetting the partner keeps Save from rewriting any partner's links from this partner
        ' list.
        iIDPartner = -1
        Lst.Items.Clear()
        Lst.DisplayMember = "Value"
        Dim cm As New SqlCommand("SELECT K.ID, K.NazevFirmy AS Nazev FROM SKLAD_MeziskupinySpojeni S JOIN SYSTEM_Kontakty K ON K.ID=S.ID_Kontakt WHERE S.ID_Skupina=@ID ORDER BY K.NazevFirmy", NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", IDSkupina)
        Dim rd As SqlDataReader = cm.ExecuteReader()
        While rd.Read()
            ' Every listed partner is checked, because the query returns only linked partners.
            Lst.Items.Add(New KeyValuePair(Of Integer, String)(CInt(rd("ID")), rd("Nazev") & ""), True)
        End While
        NETCore.Database.Close(rd, cm)
        ' Set only here, so it marks that the group view has been loaded at least once.
        isInitialized = True
    End Sub

End Class
