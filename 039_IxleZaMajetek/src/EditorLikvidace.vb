''' <summary>
''' Dialog that assigns the selected active assets in its grid to the liquidation record whose ID it
''' receives. The constructor stores that ID, then loads the grid with active assets. On OK, each
''' selected row is marked discarded in MAJETEK with the server date and the liquidation ID. A
''' reason dialog then opens for that asset, and its note is saved as a movement of type 7. Storno
''' closes with Cancel and writes nothing.
''' </summary>
Public Class EditorLikvidace

    Private iIDLikvidace As Integer = -1

    Public Sub New(ByVal IDLikvidace As Integer)
        InitializeComponent()
        iIDLikvidace = IDLikvidace
        ' The grid control exists only after InitializeComponent, so loading must follow it.
        Nacist()
        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub Nacist()
        Synaptic_Majetek1.Nacist(Synaptic_Majetek.ZobrazeniStavu.Aktivni)

    End Sub

    Private Sub AddItems()
        ' With no rows selected the loop never runs and nothing is written.
        For i As Integer = 0 To (Synaptic_Majetek1.Grd.Selected.Rows.Count - 1)

            'zapisat vyrazeni
            Dim sql As New SqlClient.SqlCommand("UPDATE MAJETEK SET Is_Vyrazeno=1, Datum_Vyrazeno=getdate(), ID_Likvidace=@IDLikvidace WHERE ID=@ID", Core.NETCore.Database.Connection)
            sql.Parameters.AddWithValue("@IDLikvidace", iIDLikvidace)
            sql.Parameters.AddWithValue("@ID", Synaptic_Majetek1.Grd.Selected.Rows(i).Cells("ID").Value)
            sql.ExecuteNonQuery()
            Core.NETCore.Database.Close(sql)

            Dim fDuvodVyrazeni As New DuvodVyrazeni(CInt(Synaptic_Majetek1.Grd.Selected.Rows(i).Cells("ID").Value))
            fDuvodVyrazeni.ShowDialog()

            'automaticky pohyb majetku na likvidaci
            Core.NETCore.Estates.Estate.AddPohybMajetku(Core.NETCore.Database.NewID("MAJETEK_Pohyby"), CInt(Synaptic_Majetek1.Grd.Selected.Rows(i).Cells("ID").Value), 7, iIDLikvidace, Core.CurrentConnection.mdCurrent.User.ID, Core.DateTime.ServerDateTime.ServerDate, "0.00", fDuvodVyrazeni.txtPoznamka.Text, -1)


            ' The dialog is disposed only after AddPohybMajetku has read its note text.
            fDuvodVyrazeni.Dispose()
            fDuvodVyrazeni = Nothing
        Next

    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        AddItems()
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub
End Class
