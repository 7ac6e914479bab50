' Edits one warehouse transfer document: the DOKLADY_Prevody row with the ID passed to the
' constructor, plus its item grid control Synaptic_Prevod_Polozky1. Nacist fills the labels and
' the four combos, either from the row or, in add mode, from the current session. It then loads
' the grid from the combo selections and the two stored document IDs. SetTlacitka derives the
' status text and the enabled action buttons from the grid row count, the two warehouses and those
' IDs, and it runs again after each change the grid reports. Closing with OK saves through Ulozit,
' and cancelling a new transfer deletes its rows.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Warehouse
Imports Core.NETCore.DocumentSeries
Imports Core.NETCore.DocumentSeries.Enums
Imports Core.NETCore.Warehouse.UI
Imports Core.NETCore.WorldRegions.Currency
Imports ErrorHandler = Core.NETCore.UI.ErrorHandler

Public Class FrmPrevod
#Region " P R O M E N N E "
    ''' <summary>
    ''' Key of the DOKLADY_Prevody row. The load, both saves, the delete, the grid and printing all
    ''' use it. Ulozit only updates, so the row must already exist even in add mode.
    ''' </summary>
    Dim iID As Integer = -1
    Dim iIDSkladZdroj As Integer = -1
    Dim iIDSkladCil As Integer = -1
    ''' <summary>
    ''' True while the transfer is unsaved. In this mode Nacist fills defaults instead of row
    ''' values, Ulozit also writes the date, user and final number, and a Cancel close deletes the
    ''' rows. It is cleared once the save before stocking succeeds.
    ''' </summary>
    Dim AddNewMode As Boolean = False
    ''' <summary>
    ''' Set by Ulozit: True only when both updates of the last call succeeded.
    ''' </summary>
    Dim UlozitOK As Boolean = False
    ''' <summary>
    ''' Stays False until the constructor has run Nacist, so the combo ValueChanged handlers ignore
    ''' the selections made while the form loads.
    ''' </summary>
    Dim Loaded As Boolean = False
#End Region
#Region "INITIALIZE"
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean, Optional ByVal IDSkladZdroj As Integer = -1, Optional ByVal IDSkladCil As Integer = -1)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.iID = ID
        Me.AddNewMode = AddNewMode
        Me.iIDSkladZdroj = IDSkladZdroj
        Me.iIDSkladCil = IDSkladCil

        If Not Me.DesignMode Then
            Nacist()
        End If
        Loaded = True
    End Sub
#End Region

#Region " N A C I S T - U L O Z I T "


    ''' <summary>
    ''' Reads the transfer row and fills the form, then loads the grid and the button states. Any
    ''' exception goes to ErrorHandler, and the form keeps whatever was filled before it.
    ''' </summary>
    Private Sub Nacist()
        Try
            'combo pro sklad zdroj
            If AddNewMode = True Then
                SeznamSkladu(CboSkladZdroj, New WarehouseListOptions With {.SelectID = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad})

                'combo pro sklad cil
                SeznamSkladu(CboSkladCil, New WarehouseListOptions With {.SelectID = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad})
            End If

            ' Only the first matching row is read, so ID is treated as unique.
            Dim cmd As New SqlClient.SqlCommand("SELECT * from DOKLADY_Prevody where ID=" & iID, Database.Connection)
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader()
            Try
            If reader.Read Then

                If AddNewMode = True Then
                    ' In add mode the number shown is a temporary series value. The final number
                    ' is taken only when Ulozit runs.
                    LblCislo.Text = Series.GetTemporarySeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, DocumentType.Synaptic_Prevod)
                    LblUzivatel.Text = CurrentConnection.mdCurrent.User.UserName
                    LblDatum.Text = Now()

                    FillListOfDruhVydeje(CboDruhVydeje, 203, False)
                    ' Unless ZobrazitVsechnaStrediska is set, the source warehouse list is limited
                    ' to the session's IDStredisko. The target list is not limited in either mode.
                    If NETCore.Users.User.ZobrazitVsechnaStrediska = True Then
                        SeznamSkladu(CboSkladZdroj, New WarehouseListOptions With {.SelectID = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad})
                    Else
                        SeznamSkladu(CboSkladZdroj, New WarehouseListOptions With {.SelectID = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, .IDStredisko = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko})
                    End If
                    Core.NETCore.Warehouse.UI.FillListOfDruhPrijmu(CboDruhPrijmu, 12, False)
                    'combo pro sklad cil
                    SeznamSkladu(CboSkladCil, New WarehouseListOptions With {.SelectID = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad})
                Else
                    LblCislo.Text = Trim(reader("Cislo") & "")
                    ' Val(x & "") turns a DBNull column into 0 instead of throwing. For example, a
                    ' null ID_Uzivatel becomes 0 before CInt.
                    LblUzivatel.Text = NETCore.Users.User.JmenoUzivatele(CInt(Val(reader("ID_Uzivatel") & "")))
                    LblDatum.Text = Trim(reader("Datum") & "")

                    'combo pro druh Vydeje
                    FillListOfDruhVydeje(CboDruhVydeje, CInt(Val(reader("ID_DruhVydeje") & "")), False)
                    'combo pro sklad zdroj
                    If NETCore.Users.User.ZobrazitVsechnaStrediska = True Then
                        SeznamSkladu(CboSkladZdroj, New WarehouseListOptions With {.SelectID = CInt(Val(reader("ID_SkladZdroj") & ""))})
                    Else
                        SeznamSkladu(CboSkladZdroj, New WarehouseListOptions With {.SelectID = CInt(Val(reader("ID_SkladZdroj") & "")), .IDStredisko = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko})
                    End If

                    'combo pro Druh prijmu
                    FillListOfDruhPrijmu(CboDruhPrijmu, CInt(Val(reader("ID_DruhPrijmu") & "")), False)
                    'combo pro sklad cil
                    SeznamSkladu(CboSkladCil, New WarehouseListOptions With {.SelectID = CInt(Val(reader("ID_SkladCil") & ""))})

                    ' These two document IDs drive the status in SetTlacitka. A null column gives
                    ' 0, which counts as not yet created there because the tests use < 1.
                    iIDVydejka = Val(reader("ID_Vydejka") & "")
                    iIDPrijemka = Val(reader("ID_Prijemka") & "")
                End If
                TxtPoznamka.Text = Trim(reader("Popis") & "")

                ' Repeats the add-mode fills of the two kind combos from above, with the same
                ' fixed selections.
                If AddNewMode = True Then
                    'combo pro druh Vydeje
                    FillListOfDruhVydeje(CboDruhVydeje, 203, False)
                    'combo pro Druh prijmu
                    Core.NETCore.Warehouse.UI.FillListOfDruhPrijmu(CboDruhPrijmu, 12, False)
                End If
            End If
            Finally
                ' Closes the reader and the command even when a read throws.
                Database.Close(reader, cmd)
            End Try

            ' The grid is loaded from the current combo selections rather than the row values, so
            ' the steps above must leave an item selected in all four combos.
            Synaptic_Prevod_Polozky1.Nacist(iID, CboSkladZdroj.SelectedItem.DataValue, CboSkladCil.SelectedItem.DataValue, CboDruhPrijmu.SelectedItem.DataValue, CboDruhVydeje.SelectedItem.DataValue, iIDPrijemka, iIDVydejka)

            SetTlacitka()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try


    End Sub

    ''' <summary>
    ''' Updates the existing row with two statements on one command: first the header fields, then
    ''' Castka recomputed from the items. Errors go to ErrorHandler and leave UlozitOK False, which
    ''' keeps the form open after OK.
    ''' </summary>
    Public Sub Ulozit()
        UlozitOK = False
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Try
            cmd.CommandText = "UPDATE" & _
                            "		DOKLADY_Prevody " & _
                            " SET" & _
                            "		ID_DruhVydeje=" & CboDruhVydeje.SelectedItem.DataValue & ", " & _
                            "			ID_SkladZdroj=" & CboSkladZdroj.SelectedItem.DataValue & ", " & _
                            "			ID_DruhPrijmu=" & CboDruhPrijmu.SelectedItem.DataValue & ", " & _
                            "			ID_SkladCil=" & CboSkladCil.SelectedItem.DataValue & ", " & _
                            "			Popis=@popis , "
            ' Only the note text is passed as a parameter; the combo IDs, user ID, currency and
            ' iID are concatenated into the text.
            cmd.Parameters.AddWithValue("@popis", TxtPoznamka.Text & "")

            ' Date, user and number are written only in add mode. GetFinalSeries runs on each call
            ' while AddNewMode is True, so a repeated save attempt calls it again.
            If AddNewMode = True Then
                cmd.CommandText &= "			Datum= GetDAte(), " & _
                                    "			ID_Uzivatel=" & CurrentConnection.mdCurrent.User.ID & ", " & _
                                    "			Cislo=@cislo, "
                cmd.Parameters.AddWithValue("@cislo", Series.GetFinalSeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, DocumentType.Synaptic_Prevod).Number & "")
            End If
            cmd.CommandText &= "			ID_Mena=" & Currency.ID & " " & _
                               "WHERE" & _
                               "		ID=" & iID
            cmd.ExecuteNonQuery()

            ' Castka becomes the sum of Cena_celkem over the transfer's items, for example 120 +
            ' 80 = 200. With no items, SUM gives NULL and isnull turns it into 0.
            cmd.CommandText = "UPDATE     DOKLADY_Prevody SET        Castka=isnull ((SELECT SUM(Cena_celkem) as Castka FROM DOKLADY_Prevody_Polozky WHERE ID_Prevod=@id ), 0)WHERE      ID = @id "

            ' The parameters from the first statement stay in the collection; @id is added after
            ' them for this statement.
            cmd.Parameters.Add("@id", SqlDbType.Int)
            cmd.Parameters("@id").Value = iID
            cmd.ExecuteNonQuery()
            UlozitOK = True
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(cmd)
        End Try
    End Sub

#End Region

#Region " B U T T O N S "

    ''' <summary>
    ''' Returns True for every form state, so an OK close depends only on whether Ulozit succeeds.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Return True
    End Function

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' On OK, a failed save cancels the close, which keeps the form and its input open.
    ''' </summary>
    Private Sub FrmPrevod_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                If Not UlozitOK Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If
        ' A new transfer closed without saving removes its row, as a new line does in Polozka.
        If DialogResult = Windows.Forms.DialogResult.Cancel AndAlso AddNewMode Then DeleteOnCancelNew()
    End Sub

#End Region

    ''' <summary>
    ''' Deletes the header row and its item rows in one batch of two statements, sent as a single
    ''' command.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Try
            cmd.CommandText = "DELETE FROM DOKLADY_Prevody WHERE ID=" & iID & " DELETE FROM DOKLADY_Prevody_Polozky WHERE ID_Prevod=" & iID & " "
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(cmd)
        End Try
    End Sub


#Region " S T O C K "

    ''' <summary>
    ''' An item change can alter the grid row count or its error state, so the button states are
    ''' recomputed.
    ''' </summary>
    Private Sub Synaptic_Prevod_Polozky1_OnEdit(ByVal Items As Integer) Handles Synaptic_Prevod_Polozky1.OnEdit
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' After loading, a change in any of the four combos reloads the grid with the new selections
    ''' and refreshes the buttons. The other three handlers below do the same.
    ''' </summary>
    Private Sub CboSkladZdroj_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboSkladZdroj.ValueChanged
        If Loaded = True Then
            Synaptic_Prevod_Polozky1.Nacist(iID, CboSkladZdroj.SelectedItem.DataValue, CboSkladCil.SelectedItem.DataValue, CboDruhPrijmu.SelectedItem.DataValue, CboDruhVydeje.SelectedItem.DataValue, iIDPrijemka, iIDVydejka)
            SetTlacitka()
        End If
    End Sub

    Private Sub CboSkladCil_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboSkladCil.ValueChanged
        If Loaded = True Then
            Synaptic_Prevod_Polozky1.Nacist(iID, CboSkladZdroj.SelectedItem.DataValue, CboSkladCil.SelectedItem.DataValue, CboDruhPrijmu.SelectedItem.DataValue, CboDruhVydeje.SelectedItem.DataValue, iIDPrijemka, iIDVydejka)
            SetTlacitka()
        End If
    End Sub

    Private Sub CboDruhVydeje_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDruhVydeje.ValueChanged
        If Loaded = True Then
            Synaptic_Prevod_Polozky1.Nacist(iID, CboSkladZdroj.SelectedItem.DataValue, CboSkladCil.SelectedItem.DataValue, CboDruhPrijmu.SelectedItem.DataValue, CboDruhVydeje.SelectedItem.DataValue, iIDPrijemka, iIDVydejka)
            SetTlacitka()
        End If
    End Sub

    Private Sub CboDruhPrijmu_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDruhPrijmu.ValueChanged
        If Loaded = True Then
            Synaptic_Prevod_Polozky1.Nacist(iID, CboSkladZdroj.SelectedItem.DataValue, CboSkladCil.SelectedItem.DataValue, CboDruhPrijmu.SelectedItem.DataValue, CboDruhVydeje.SelectedItem.DataValue, iIDPrijemka, iIDVydejka)
            SetTlacitka()
        End If
    End Sub

    ''' <summary>
    ''' The grid raises this before stocking, and an unsaved transfer must be saved first. Clearing
    ''' AddNewMode after a successful save stops a later Cancel close from deleting the saved row,
    ''' and stops later saves from taking another final number.
    ''' </summary>
    Private Sub Synaptic_Prevod_Polozky1_OnStock(ByRef Cancel As Boolean) Handles Synaptic_Prevod_Polozky1.OnStock
        If AddNewMode = True Then
            If Ixleza.Controls.UI.MsgboxTranslated("Převod ještě není uložen. Přejete si nyní převod uložit?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Ulozit()
                If UlozitOK Then
                    AddNewMode = False
                    Cancel = False
                Else
                    Cancel = True
                End If
            Else
                Cancel = True
            End If
        End If
        SetTlacitka()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Opens the print dialog for this transfer's iID, with this form as owner.
        Core.Printing.UI.PrintDialog(600, iID, "Skladový pořevod", Me)
    End Sub

    ''' <summary>
    ''' Derives the status text and enabled buttons. With no grid rows, the combos are unlocked and
    ''' every action is off. With rows, the combos are locked and the state follows the two document
    ''' IDs. For example, iIDVydejka 57 with iIDPrijemka -1 and different warehouses enables only
    ''' btnPhase2.
    ''' </summary>
    Private Sub SetTlacitka()
        If Synaptic_Prevod_Polozky1.Grd.Rows.Count > 0 Then
            ' When source and target are the same warehouse, btnPhase1 and btnPhase2 stay
            ' disabled; see the Else branch below.
            If CboSkladZdroj.SelectedItem.DataValue <> CboSkladCil.SelectedItem.DataValue Then
                If iIDVydejka < 1 And iIDPrijemka < 1 Then
                    If DesignMode() = False Then
                        ' The one-phase move is disabled when both warehouses pass JeHlavni. VB
                        ' And evaluates both calls.
                        If (Warehouse.Sklady.JeHlavni(CboSkladCil.SelectedItem.DataValue) And Warehouse.Sklady.JeHlavni(CboSkladZdroj.SelectedItem.DataValue)) And (CboSkladCil.SelectedItem.DataValue <> CboSkladZdroj.SelectedItem.DataValue) Then
                            btnOnePhase.Enabled = False
                        Else
                            btnOnePhase.Enabled = True
                        End If
                    Else
                        btnOnePhase.Enabled = True
                    End If
                    btnPhase1.Enabled = True
                    btnPhase2.Enabled = False
                    lblStavPrevodu.Text = "Neprovedeno"
                    btnKorekce.Enabled = False

                ElseIf iIDVydejka > 0 And iIDPrijemka < 1 Then
                    btnOnePhase.Enabled = False
                    btnPhase1.Enabled = False
                    btnPhase2.Enabled = True
                    lblStavPrevodu.Text = "Vyskladněno (na cestě)"
                    btnKorekce.Enabled = False
                Else
                    btnOnePhase.Enabled = False
                    btnPhase1.Enabled = False
                    btnPhase2.Enabled = False
                    lblStavPrevodu.Text = "Provedeno"
                    ' Correction is offered only for a finished transfer whose grid reports
                    ' HasErros.
                    If Synaptic_Prevod_Polozky1.HasErros = True Then
                        btnKorekce.Enabled = True
                    Else
                        btnKorekce.Enabled = False
                    End If

                End If

            Else
                If iIDVydejka < 1 And iIDPrijemka < 1 Then
                    If DesignMode() = False Then
                        If (Warehouse.Sklady.JeHlavni(CboSkladCil.SelectedItem.DataValue) And Warehouse.Sklady.JeHlavni(CboSkladZdroj.SelectedItem.DataValue)) And (CboSkladCil.SelectedItem.DataValue <> CboSkladZdroj.SelectedItem.DataValue) Then
                            btnOnePhase.Enabled = False
                        Else
                            btnOnePhase.Enabled = True
                        End If
                    Else
                        btnOnePhase.Enabled = True
                    End If

                    btnPhase1.Enabled = False
                    btnPhase2.Enabled = False
                    lblStavPrevodu.Text = "Neprovedeno"
                    btnKorekce.Enabled = False
                Else
                    btnOnePhase.Enabled = False
                    btnPhase1.Enabled = False
                    btnPhase2.Enabled = False
                    lblStavPrevodu.Text = "Provedeno"
                    btnKorekce.Enabled = False
                End If
            End If
            ' Locked once items exist, so the warehouses and kinds cannot change under loaded
            ' items.
            CboSkladZdroj.Enabled = False
            CboSkladCil.Enabled = False
            CboDruhPrijmu.Enabled = False
            CboDruhVydeje.Enabled = False
        Else
            CboSkladZdroj.Enabled = True
            CboSkladCil.Enabled = True
            CboDruhPrijmu.Enabled = True
            CboDruhVydeje.Enabled = True

            btnOnePhase.Enabled = False
            btnPhase1.Enabled = False
            btnPhase2.Enabled = False
            btnKorekce.Enabled = False
            lblStavPrevodu.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Set from the row in Nacist and from OnStockFinished, and -1 until then. Any value below 1
    ''' means the document does not exist yet.
    ''' </summary>
    Dim iIDVydejka As Integer = -1
    Dim iIDPrijemka As Integer = -1
    ''' <summary>
    ''' The grid reports the documents it created; storing them moves the status on through
    ''' SetTlacitka.
    ''' </summary>
    Private Sub Synaptic_Prevod_Polozky1_OnStockFinished(ByVal IDVydejka As Integer, ByVal IDPrijemka As Integer) Handles Synaptic_Prevod_Polozky1.OnStockFinished
        iIDVydejka = IDVydejka
        iIDPrijemka = IDPrijemka
        SetTlacitka()
    End Sub

    Private Sub btnOnePhase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnePhase.Click
        If NETCore.Users.AccessRightManager.OveritOpravneni(484) = False Then Return
        Synaptic_Prevod_Polozky1.OnePhaseMove()
    End Sub

    Private Sub btnPhase1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPhase1.Click
        ' Phase 1 runs only while the session's warehouse is the source warehouse. This check
        ' comes before the access check for 568.
        If CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad <> CboSkladZdroj.SelectedItem.DataValue Then
            Ixleza.Controls.UI.MsgboxTranslated("Pro zapsání převodu (výdej) musíte být na skladě: " & vbNewLine & CboSkladZdroj.SelectedItem.DisplayText, MsgBoxStyle.Information)
            Exit Sub
        End If
        If NETCore.Users.AccessRightManager.OveritOpravneni(568) = False Then Return
        Synaptic_Prevod_Polozky1.TwoPhaseMove(Synaptic_Prevod_Polozky.MovePhases.Output)
    End Sub

    Private Sub btnPhase2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPhase2.Click
        ' Phase 2 requires the session to be at the target warehouse, then passes the access check
        ' for 569.
        If CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad <> CboSkladCil.SelectedItem.DataValue Then
            Ixleza.Controls.UI.MsgboxTranslated("Pro zapsání převodu (příjem) musíte být na skladě: " & vbNewLine & CboSkladCil.SelectedItem.DisplayText, MsgBoxStyle.Information)
            Exit Sub
        End If
        If NETCore.Users.AccessRightManager.OveritOpravneni(569) = False Then Return
        Synaptic_Prevod_Polozky1.TwoPhaseMove(Synaptic_Prevod_Polozky.MovePhases.Input)
    End Sub

    ''' <summary>
    ''' Correction checks only that the session is at the source warehouse; no access right is
    ''' verified here.
    ''' </summary>
    Private Sub btnKorekce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKorekce.Click
        If CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad <> CboSkladZdroj.SelectedItem.DataValue Then
            Ixleza.Controls.UI.MsgboxTranslated("Pro provedení korekce převodu musíte být na skladě: " & vbNewLine & CboSkladZdroj.SelectedItem.DisplayText, MsgBoxStyle.Information)
            Exit Sub
        End If
        Synaptic_Prevod_Polozky1.TwoPhaseMove(Synaptic_Prevod_Polozky.MovePhases.Correction)
    End Sub

#End Region

End Class
