' Opens the editors for global price levels and price areas as modal dialogs, and keeps the
' price-management interface that SetNew hands in so that GetInterface can return it later.
' ShowUI_UpdateReferencePrice loads the products under one level of the product tree, works out
' each product's reference price and shows the list in a read-only grid.
Namespace NETCore.Ceny
''' <summary>
''' Okna nastaveni cen: globalni cenove hladiny a cenove oblasti.
''' </summary>
Public Class UI

    Public Shared Sub ShowEditGlobalCenHladiny()
        Dim f As New frmCenoveHladiny
        f.ShowDialog()
    End Sub

    Public Shared Sub ShowEditGlobalCenOblasti()
        Dim f As New frmCenoveOblasti
        f.ShowDialog()
    End Sub

    Private Shared iInterface As IxlezaInterface_SpravaCen = Nothing

    ''' <summary>Rozhrani spravy cen (043), ktere program pri startu preda.</summary>
    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_SpravaCen)
        ' The field is shared, so GetInterface returns Nothing until SetNew has been called.
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetInterface As IxlezaInterface_SpravaCen
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>
    ''' Referencni ceny produktu urovne Typ a jeji skupiny IDSkupina (-1 vse) podle jejich pravidel
    ''' (Nakupni.Skupinove.GetRCPrice) v prehledu.
    ''' </summary>
    Public Shared Sub ShowUI_UpdateReferencePrice(ByVal IDSkupina As Integer, ByVal Typ As NETCore.Produkty.Enums.UrovenSkladu)
        ' Typ+1 is clamped to 1..4 to pick a filter. For example, Typ 0 gives index 1, the "1=1"
        ' filter that takes every product and leaves @G unused, and Typ 2 gives index 3, which
        ' filters on the parent's ID_Podskupina.
        Dim Podminka As String = Choose(Math.Max(1, Math.Min(4, CInt(Typ) + 1)), "1=1", "s.ID_Skupina=@G", "s.ID_Podskupina=@G", "s.ID_Sortiment=@G")
        Dim t As New DataTable
        ' Only level-2 products are listed, and the filter applies to their parent row s.
        Dim cm As New System.Data.SqlClient.SqlCommand("SELECT p.ID, p.Kod_Zbozi FROM SKLAD_Produkty p JOIN SKLAD_Produkty s ON s.ID=p.ID_Parent WHERE p.ID_Level=2 AND " & Podminka & " ORDER BY p.Kod_Zbozi", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@G", IDSkupina)
            t.Load(cm.ExecuteReader)
        Finally
            Database.Close(cm)
        End Try
        ' The column is added after Load, so each loaded row gets an empty RC cell that the loop
        ' then fills.
        t.Columns.Add("RC", GetType(Double))
        For Each r As DataRow In t.Rows
            ' This makes one GetRCPrice call per product, always with -1 as the second argument.
            r("RC") = Nakupni.Skupinove.GetRCPrice(CInt(r("ID")), -1)
        Next
        Using f As New Form With {.Text = "Referenční ceny", .Width = 480, .Height = 400, .StartPosition = FormStartPosition.CenterParent}
            f.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .DataSource = t, .ReadOnly = True, .Name = "Grd"})
            f.ShowDialog()
        End Using
    End Sub

End Class
End Namespace
