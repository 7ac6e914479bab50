' Dialog that edits one row of SKLAD_Produkty_VazaneProdukty, chosen by the ID passed to the
' constructor. The constructor loads the row into the controls. When the form closes with OK, it
' requires a linked product to be selected and writes the values back with an UPDATE, staying open
' if that fails. Any other close in new mode deletes the row with that ID instead.
Imports Core
Imports Ixleza.Controls

Public Class AddVazanyProdukt_Zbozi

    Private iNewMode As Boolean = False
    Private iID As Int32 = -1
    Private iIDProdukt As Int32 = -1
    ''' <summary>
    ''' Set by Ulozit and read by FormClosing, because Ulozit reports its own errors instead of
    ''' throwing.
    ''' </summary>
    Private iSaveFailed As Boolean = False

    Sub New(ByVal ID As Int32, ByVal IDProdukt As Int32, ByVal NewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID
        iIDProdukt = IDProdukt
        iNewMode = NewMode

        lblCena1.Text = NETCore.WorldRegions.Currency.Currency.Zkratka

        ' Must run after iID is assigned, since the query selects by it.
        Nacist()
    End Sub

    Private Sub Nacist()
        Dim cmd As New System.Data.SqlClient.SqlCommand
        Dim rd As SqlClient.SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT * FROM SKLAD_Produkty_VazaneProdukty WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", iID)
            cmd.Connection = NETCore.Database.Connection
            rd = cmd.ExecuteReader
            ' If no row matches, the controls keep their designer defaults and the country list
            ' stays unfilled.
            If rd.Read Then
                ' Appending "" turns a DBNull into an empty string, which Val turns into 0. A null
                ' link therefore shows as 0, and FormClosing rejects that.
                CtlProductGroup1.IDSkupina = Val(rd!ID_Produkt_Vazany & "")

                nm_Cena.Value = NETCore.Database.cSysnum(rd!Cena & "")
                nmMnozstvi.Value = NETCore.Database.cSysnum(rd!Mnozstvi & "")
                ' A stored or null quantity of 0 is shown as 1.
                If nmMnozstvi.Value = 0 Then
                    nmMnozstvi.Value = 1
                End If
                NETCore.WorldRegions.UI.FillListOfCountries(cboStat, Val(rd!ID_StatPrijemce & ""), True, TSaver.LoadObject(Me, "NoCountryItem", "<libovolný stát>"))
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            NETCore.Database.Close(rd, cmd)
        End Try

    End Sub

    Private Sub Ulozit()
        Dim cmd As New System.Data.SqlClient.SqlCommand
        iSaveFailed = False
        Try
            ' Every save also sets ID_Typ to 1 and ID_Produkt to the parent product passed in,
            ' whatever the row held before.
            cmd.CommandText = _
            "UPDATE		SKLAD_Produkty_VazaneProdukty SET" & _
            "				ID_Typ=1, " & _
            "					ID_Produkt=@ID_Produkt, " & _
            "					ID_Produkt_Vazany=@ID_Produkt_Vazany, " & _
            "					Cena=@Cena, " & _
            "					Mnozstvi=@Mnozstvi, " & _
            "					ID_StatPrijemce=@ID_StatPrijemce " & _
            "WHERE		ID=@ID"
            cmd.Parameters.AddWithValue("@ID_Produkt", iIDProdukt)
            cmd.Parameters.AddWithValue("@ID_Produkt_Vazany", CtlProductGroup1.IDSkupina)
            cmd.Parameters.AddWithValue("@Cena", CDbl(nm_Cena.Value))
            cmd.Parameters.AddWithValue("@Mnozstvi", CDbl(nmMnozstvi.Value))
            ' If no country is selected, reading DataValue throws. The Catch below then marks the
            ' save as failed, so the form stays open.
            cmd.Parameters.AddWithValue("@ID_StatPrijemce", cboStat.SelectedItem.DataValue)
            cmd.Parameters.AddWithValue("@ID", iID)

            cmd.Connection = NETCore.Database.Connection
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            iSaveFailed = True
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub AddVazanyProdukt_Zbozi_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only an OK close validates and saves; every other close skips saving.
        If DialogResult = Windows.Forms.DialogResult.OK Then
            'Kontrola zda jsou vyplnena povinna pole
            If CtlProductGroup1.IDSkupina > 0 Then
                Ulozit()
                If iSaveFailed Then
                    ' Resetting the result and cancelling the close keeps the dialog open so the
                    ' user can correct the input.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                    Exit Sub
                End If
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Není zadána karta.", MsgBoxStyle.Information, Nothing, "")
                Me.DialogResult = Windows.Forms.DialogResult.None 'pokud zadei neco neplatneho vratim form do puvodniho stavu => nezavre se
                e.Cancel = True
                Exit Sub
            End If
        Else
            ' Runs for any non-OK close, not only the Storno button.
            If iNewMode Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Errors are reported but not rethrown, so the form still closes even if the delete fails.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim cmd As New System.Data.SqlClient.SqlCommand
        Try
            cmd.CommandText = "DELETE SKLAD_Produkty_VazaneProdukty WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", iID)
            cmd.Connection = NETCore.Database.Connection
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            NETCore.Database.Close(cmd)
        End Try
    End Sub

End Class
