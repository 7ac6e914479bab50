' A dialog that edits one existing row of SKLAD_Produkty_VazaneProdukty, chosen by ID, holding a
' linked service, a quantity and a recipient country. The constructor loads the row into the
' controls. Closing with OK checks that a service and a country are chosen, then writes the row
' back with an UPDATE; saving never inserts, so the row must already exist. Closing any other way
' deletes the row when the dialog was opened in new mode.
Imports Ixleza
Imports Infragistics.Win.UltraWinEditors
Imports Core.NETCore

Public Class AddVazanyProdukt_Sluzba : Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' When True, the row iID is treated as created for this dialog and is deleted if the dialog
    ''' closes without OK.
    ''' </summary>
    Dim iNewMode As Boolean = False
    Dim iID As Integer = -1
    Dim iIDProdukt As Integer = -1


    Public Sub New(ByVal ID As Integer, ByVal IDProdukt As Integer, ByVal NewMode As Boolean)
        MyBase.New()

        InitializeComponent()
        Me.iID = ID
        Me.iIDProdukt = IDProdukt
        Me.iNewMode = NewMode

        ' Runs after InitializeComponent because it fills controls created there.
        Nacist()
    End Sub

    ''' <summary>Načíst hodnoty do formuláře</summary>
    Private Sub Nacist()

        Dim cm As New SqlClient.SqlCommand
        Dim oRead As SqlClient.SqlDataReader = Nothing
        Try
            cm.CommandText = "SELECT * FROM SKLAD_Produkty_VazaneProdukty WHERE ID=@ID"
            cm.Parameters.AddWithValue("@ID", iID)
            cm.Connection = Database.Connection
            oRead = cm.ExecuteReader

            ' If no row matches, the controls keep their designer values and cboStat gets no
            ' items.
            If oRead.Read Then
                ' Concatenating with "" turns DBNull into an empty string, which Val reads as 0,
                ' meaning no service.
                CtlServiceItem1.IDSluzba = Val(oRead.Item("ID_Produkt_Vazany") & "")
                Me.nmMnozstvi.Value = Database.cSysnum(oRead.Item("Mnozstvi") & "")
                ' A stored quantity of 0 or NULL is shown as 1.
                If Me.nmMnozstvi.Value = 0 Then nmMnozstvi.Value = 1

                ' The stored country is preselected, and a "no country" item is added whose
                ' caption comes from TSaver, with "<libovolný stát>" as the fallback.
                Core.NETCore.WorldRegions.UI.FillListOfCountries(cboStat, Val(oRead.Item("ID_StatPrijemce") & ""), True, _
                                                            Ixleza.Controls.TSaver.LoadObject(Of String)(Me, "NoCountryItem", "<libovolný stát>"))
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and on error, so the reader and command are closed either way.
            Database.Close(oRead, cm)
        End Try

    End Sub

    Private Sub Ulozit()
        Dim cm As New SqlClient.SqlCommand

        Try
            ' ID_Typ is always written as 0, and ID_Produkt is taken from the constructor
            ' argument, not from the loaded row.
            cm.CommandText = "" & _
               "UPDATE		SKLAD_Produkty_VazaneProdukty SET				" & _
               "ID_Typ=0, " & _
               "					ID_Produkt=@IDProdukt, " & _
               "					ID_Produkt_Vazany=@IDProduktVazany, " & _
               "					Mnozstvi=@Mnozstvi, " & _
               "					ID_StatPrijemce=@IDStatPrijemce " & _
               "WHERE		ID=@ID"
            cm.Parameters.AddWithValue("@IDProdukt", Me.iIDProdukt)
            cm.Parameters.AddWithValue("@IDProduktVazany", CtlServiceItem1.IDSluzba)
            cm.Parameters.AddWithValue("@Mnozstvi", CDbl(Me.nmMnozstvi.Value))
            ' The FormClosing handler only calls this method after checking that SelectedItem is
            ' not Nothing.
            cm.Parameters.AddWithValue("@IDStatPrijemce", cboStat.SelectedItem.DataValue)
            cm.Parameters.AddWithValue("@ID", iID)
            cm.Connection = Database.Connection
            cm.ExecuteNonQuery()

        Catch ex As Exception
            ' The error is reported and not rethrown; DialogResult is reset so the form stays open.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Me.DialogResult = Windows.Forms.DialogResult.None
        Finally
            Database.Close(cm)
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Saving happens in FormClosing, not here, so every close with OK passes the same checks.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub AddVazanyProdukt_Zbozi_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The service is checked first, so with neither a service nor a country chosen, the
            ' message is about the missing card.
            If CtlServiceItem1.IDSluzba > 0 AndAlso cboStat.SelectedItem IsNot Nothing Then
                Ulozit()
                ' Ulozit resets DialogResult when saving fails, so the close is cancelled and the
                ' user's input stays on screen.
                If Me.DialogResult <> Windows.Forms.DialogResult.OK Then e.Cancel = True
            ElseIf CtlServiceItem1.IDSluzba > 0 Then
                Ixleza.Controls.UI.MsgboxTranslated("Není vybrán stát.", MsgBoxStyle.Information, Nothing, "")
                Me.DialogResult = Windows.Forms.DialogResult.None
                e.Cancel = True
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Není zadána karta.", MsgBoxStyle.Information, Nothing, "")
                Me.DialogResult = Windows.Forms.DialogResult.None
                e.Cancel = True
            End If
        Else
            ' This covers Storno, and also the window's close box, since DialogResult is then not
            ' OK.
            If iNewMode Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub

    Private Sub DeleteOnCancelNew()
        Dim cm As New SqlClient.SqlCommand

        Try
            cm.CommandText = "DELETE SKLAD_Produkty_VazaneProdukty WHERE ID=@ID"
            cm.Parameters.AddWithValue("@ID", iID)
            cm.Connection = Database.Connection
            cm.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cm)
        End Try
    End Sub

End Class
