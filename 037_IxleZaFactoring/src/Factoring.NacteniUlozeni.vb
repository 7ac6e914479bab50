' Loads, edits and saves a factoring document that is stored as one DOKLADY row keyed by iID.
' Nacist reads the row into the controls, fills the payment-method and currency lists, loads the
' linked-document grid and attachments, then sets Loaded and recalculates. Prepocet keeps the
' payable amount in step with the foreign amount, rate and fees whenever any of those changes.
' Closing with OK runs ValidateForm and then Ulozit, which updates that same row. Any other close
' in add-new mode deletes the row and its DOKLADY_Factoring links.
Imports Core
Imports Core.CoreOld
Imports Core.NETCore
Imports Core.NETCore.Strediska
Imports Core.NETCore.Users
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.Payments.Enums
Imports Core.IO.Files.Enums
Imports Core.Utils
Imports Core.Uhrady
Imports Ixleza.Controls

Partial Public Class Factoring
    Inherits IForm

    ''' <summary>
    ''' Fills every control from the DOKLADY row with ID iID. If no row matches, the controls are
    ''' left as they are, but the steps after the Try still run.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim Cmd As New SqlClient.SqlCommand("SELECT * from DOKLADY WHERE ID=" & iID, Database.Connection)
            Dim Res As SqlClient.SqlDataReader = Cmd.ExecuteReader
            If Res.Read = True Then
                ' In add-new mode the row already exists, but the contact is forced to -1, meaning
                ' none is chosen yet, so ValidateForm will demand one.
                If AddNewMode = True Then
                    AX_Zakaznik1.IDKontakt = -1
                Else
                    AX_Zakaznik1.IDKontakt = Val(Res.Item("ID_Kontakt") & "")
                End If
                LblStredisko.Text = Stredisko.Nazev(Val(Res.Item("ID_Sklad") & ""), True)
                LblCislo.Text = Trim(Res.Item("Cislo_Interni") & "")
                TxtCislo.Text = Trim(Res.Item("Cislo_Dokladu") & "")
                DT_Vystaveni.Value = Res.Item("Datum")
                DT_Splatnost.Value = Res.Item("Datum_Splatnost")
                TxtVarSymbol.Text = Trim(Res.Item("VariabilniSymbol") & "")
                nm_Kurz.Value = Database.cSysnum(Res.Item("Kurz2") & "")
                ' A stored rate of zero or an empty one becomes 1.0, so that Prepocet does not
                ' divide by zero later.
                If nm_Kurz.Value = 0 Then
                    nm_Kurz.Value = 1.0
                End If
                Core.NETCore.Partneri.UI.FillListOfPaymentOptions(CboFormaUhrady, Val(Res.Item("ID_FormaUhrady") & ""), PaymentTypes.FactoringContract, -1, "")
                LblUzivatel.Text = User.JmenoUzivatele(Val(Res.Item("ID_Uzivatel") & ""), "")
                TxtPoznamka.Text = Trim(Res.Item("Poznamka") & "")
                nm_KUhrade.Value = Database.cSysnum(Res.Item("Castka") & "")
                Ciselnik.FillList(19, CboMena, 2, Val(Res.Item("ID_Mena") & ""), False, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
                nm_Castka_Cizi.Value = Database.cSysnum(Res.Item("Castka_Cizi_2") & "")
                Ciselnik.FillList(19, CboMenaCizi, 2, Val(Res.Item("ID_Mena_Cizi2") & ""), False, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
                nm_Poplatky.Value = Database.cSysnum(Res.Item("Castka_Poplatek") & "")
                ' The linked-document grid must be loaded here because SetTlacitka, called below,
                ' decides from its row count whether the company may still be changed.
                Synaptic_Factoring_Doklady1.i_ID_Factoring = Val(iID)
                Synaptic_Factoring_Doklady1.Nacist()
                Files_Attached1.Nacist(iID, AttachDocType.Factoring)
            End If
            Database.Close(Res, Cmd)
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba načtení : " & Err.Description, MsgBoxStyle.Information, Nothing, "")
        End Try

        ' These steps run even when loading failed and the error was only shown in a message box.
        NacistStavZpracovani()
        SetTlacitka()
        ' Loaded is set only now, so the ValueChanged handlers that fired while the fields were
        ' being filled did not recalculate from half-loaded values.
        Loaded = True
        ' This call overwrites the stored Castka in nm_KUhrade with a value worked out from the
        ' foreign amount, the rate and the fees.
        Prepocet()
    End Sub

    ''' <summary>
    ''' Writes the form back into the existing row. Only the first save in add-new mode also assigns
    ''' the internal number, and then it leaves add-new mode.
    ''' </summary>
    Public Sub Ulozit()
        Select Case AddNewMode
            Case False
                ' Castka_Cizi takes the same amount as Castka, and ID_Mena_Cizi takes the same
                ' currency as ID_Mena. Kurz is fixed at 1.0 and the entered rate goes to Kurz2.
                ' The result of ExtractNumbers is passed through Val, so a result such as 0123 is
                ' stored as 123.
                Dim Cmd As New SqlClient.SqlCommand("UPDATE DOKLADY SET Cislo_Dokladu=@Cislo_Dokladu, " _
                & "VariabilniSymbol='" & Val(UtilsString.ExtractNumbers(TxtVarSymbol.Text, False)) & "', " _
                & "ID_Kontakt=" & AX_Zakaznik1.IDKontakt & ", " _
                & "Datum=" & Database.cSQLDat(DT_Vystaveni.Value) & ", " _
                    & "Datum_Splatnost=" & Database.cSQLDat(DT_Splatnost.Value) & ", " _
                & "ID_FormaUhrady=" & CboFormaUhrady.Value & ", " _
                & "Castka=" & Database.cSQLnum(nm_KUhrade.Value) & ", " _
                & "Castka_Cizi=" & Database.cSQLnum(nm_KUhrade.Value) & ", " _
                & "Castka_Cizi_2=" & Database.cSQLnum(nm_Castka_Cizi.Value) & ", " _
                & "Castka_Poplatek=" & Database.cSQLnum(nm_Poplatky.Value) & ", " _
                & "ID_Mena=" & CboMena.SelectedItem.DataValue & ", " _
                & "ID_Mena_Cizi=" & CboMena.SelectedItem.DataValue & ", " _
                    & "ID_Mena_Cizi2=" & CboMenaCizi.SelectedItem.DataValue & ", " _
                    & "Kurz=1.0, " _
                & "Kurz2=" & Database.cSQLnum(nm_Kurz.Value) & ", " _
                & "Poznamka=@Poznamka WHERE ID=" & Val(iID),
                    Database.Connection)
                Cmd.Parameters.AddWithValue("@Cislo_Dokladu", TxtCislo.Text & "")
                Cmd.Parameters.AddWithValue("@Poznamka", Trim(TxtPoznamka.Text))
                Cmd.ExecuteNonQuery()
                Database.Close(Cmd)
            Case True
                ' The next number in the factoring document series is taken only at this point, so
                ' a document that is cancelled while new never uses up a number.
                Dim T As String = Core.NETCore.DocumentSeries.Series.GetFinalSeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.Factoring).Number
                Dim Cmd As New SqlClient.SqlCommand("UPDATE DOKLADY SET Cislo_Interni='" & T & _
                                                    "', Cislo_Dokladu=@Cislo_Dokladu, " _
                & "VariabilniSymbol='" & Val(UtilsString.ExtractNumbers(TxtVarSymbol.Text, False)) & "', " _
                & "ID_Kontakt=" & AX_Zakaznik1.IDKontakt & ", " _
                & "Datum=" & Database.cSQLDat(DT_Vystaveni.Value) & ", " _
                    & "Datum_Splatnost=" & Database.cSQLDat(DT_Splatnost.Value) & ", " _
                & "ID_FormaUhrady=" & CboFormaUhrady.Value & ", " _
                & "Castka=" & Database.cSQLnum(nm_KUhrade.Value) & ", " _
                & "Castka_Cizi=" & Database.cSQLnum(nm_KUhrade.Value) & ", " _
                & "Castka_Cizi_2=" & Database.cSQLnum(nm_Castka_Cizi.Value) & ", " _
                & "Castka_Poplatek=" & Database.cSQLnum(nm_Poplatky.Value) & ", " _
                & "ID_Mena=" & CboMena.SelectedItem.DataValue & ", " _
                & "ID_Mena_Cizi=" & CboMena.SelectedItem.DataValue & ", " _
                    & "ID_Mena_Cizi2=" & CboMenaCizi.SelectedItem.DataValue & ", " _
                    & "Kurz=1.0, " _
                & "Kurz2=" & Database.cSQLnum(nm_Kurz.Value) & ", " _
                & "Poznamka=@Poznamka WHERE ID=" & Val(iID),
                    Database.Connection)
                Cmd.Parameters.AddWithValue("@Cislo_Dokladu", TxtCislo.Text & "")
                Cmd.Parameters.AddWithValue("@Poznamka", Trim(TxtPoznamka.Text))
                Cmd.ExecuteNonQuery()
                Database.Close(Cmd)
                ' Clearing this flag keeps the Closing handler from deleting a row that has now
                ' been saved.
                AddNewMode = False
        End Select

    End Sub

    ''' <summary>
    ''' Once the grid holds linked documents, the search and clear buttons are hidden, so the
    ''' factoring company can no longer be changed.
    ''' </summary>
    Private Sub SetTlacitka()
        If Synaptic_Factoring_Doklady1.grd.Rows.Count > 0 Then
            AX_Zakaznik1.ViewHledani = False
            AX_Zakaznik1.ViewClearButton = False
        Else
            AX_Zakaznik1.ViewHledani = True
            AX_Zakaznik1.ViewClearButton = True
        End If
    End Sub

    ''' <summary>
    ''' The caption and colour of the POZ tab show whether the note is blank, black when it is blank
    ''' and red when it is not.
    ''' </summary>
    Private Sub TxtPoznamka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPoznamka.ValueChanged
        Try
            If Trim(TxtPoznamka.Text) = "" Then
                UltraTabControl1.Tabs("POZ").Text = "Poznámka (NE)"
                UltraTabControl1.Tabs("POZ").Appearance.ForeColor = Color.Black
            Else
                UltraTabControl1.Tabs("POZ").Text = "Poznámka (ANO)"
                UltraTabControl1.Tabs("POZ").Appearance.ForeColor = Color.Red
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks run in this order, and the first one that fails shows its message and returns False,
    ''' moving focus to the field where that is possible.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If AX_Zakaznik1.IDKontakt = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Factoringová firma musí být určena.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If nm_KUhrade.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Částka je povinný údaj.", MsgBoxStyle.Information, Nothing, "")
            nm_KUhrade.Focus()
            Return False
        End If
        If nm_Kurz.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Kurz je povinný údaj. Kurz musí být jiný než nula.", MsgBoxStyle.Information, Nothing, "")
            nm_Kurz.Focus()
            Return False
        End If
        ' A currency value of -1 means that no currency is selected.
        If CboMena.SelectedItem.DataValue = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Měna je povinný údaj.", MsgBoxStyle.Information, Nothing, "")
            CboMena.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Removes the row created for a new document, together with its DOKLADY_Factoring link rows,
    ''' which are keyed by ID_Factoring.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim Cmd As New SqlClient.SqlCommand("DELETE DOKLADY where ID=" & Val(iID), Database.Connection)
        Cmd.ExecuteNonQuery()
        Database.Close(Cmd)

        Cmd = New SqlClient.SqlCommand("DELETE DOKLADY_Factoring where ID_Factoring=" & Val(iID), Database.Connection)
        Cmd.ExecuteNonQuery()
        Database.Close(Cmd)
    End Sub

    ''' <summary>
    ''' The save happens here, not in BtnOK_Click, so that a failed validation can stop the close.
    ''' </summary>
    Private Sub FrmZapocet_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK

                If ValidateForm() = True Then
                    Ulozit()
                Else
                    ' Cancelling the close keeps the form open, so the user can correct the field
                    ' named in the message.
                    e.Cancel = True
                End If
            ' Cancel and any close without OK fall through to this branch, which discards a
            ' document that is still new.
            Case Else
                If AddNewMode = True Then
                    DeleteOnCancelNew()
                End If
        End Select


    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Passes the newly chosen company to the linked-document grid and refreshes that grid's
    ''' buttons. Any errors are ignored.
    ''' </summary>
    Private Sub AX_Zakaznik1_eZmenaKontaktu(ByVal IDKontakt As Integer) Handles AX_Zakaznik1.eZmenaKontaktu
        Try
            Synaptic_Factoring_Doklady1.i_ID_Kontakt = IDKontakt
            Synaptic_Factoring_Doklady1.Set_Tlacitka()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnUhrady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUhrady.Click
        Uhrada.UHRADY_Show(Val(iID))
    End Sub

    ''' <summary>
    ''' Activated runs each time the form regains focus, so the company search box receives focus
    ''' every time.
    ''' </summary>
    Private Sub FrmZapocet_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            AX_Zakaznik1.TxtHledatFirmu.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmZapocet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            AX_Zakaznik1.TxtHledatFirmu.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Replaces the variable symbol with whatever ExtractNumbers returns from the document number.
    ''' </summary>
    Private Sub BtnExtractVariabil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExtractVariabil.Click
        TxtVarSymbol.Text = UtilsString.ExtractNumbers(TxtCislo.Text, False)
    End Sub

    Private Sub nm_Kurz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Kurz.ValueChanged
        Prepocet()
    End Sub

    Private Sub nm_Poplatky_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Poplatky.ValueChanged
        Prepocet()
    End Sub

    Private Sub nm_Castka_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Castka_Cizi.ValueChanged
        Prepocet()
    End Sub

    ''' <summary>
    ''' Recalculates the converted total and the amount payable. For example, with foreign amount
    ''' 100, rate 25 and fees 50, multiplying gives 2500 and 2550, while dividing gives 4 and 54.
    ''' </summary>
    Private Sub Prepocet()
        Try
            ' Before Nacist sets Loaded, changes made while filling the controls are ignored.
            If Loaded = True Then
                'Cizí částka na korunový ekvivalent

                If Core.Setting.SettingForMenaKurz.RateDivide = False Then 'dělit se kurzem podmínka ,když je zaškrtnuto v nastavení odlišně tak divide ,False nám říká ,že není zaškrtnuto
                    ' Multiplying is the default, used when the RateDivide setting is off. Fees
                    ' are added only to the payable amount, not to nm_Celkem.
                    Me.nm_Celkem.Value = Me.nm_Castka_Cizi.Value * Me.nm_Kurz.Value
                    Me.nm_KUhrade.Value = (Me.nm_Castka_Cizi.Value * Me.nm_Kurz.Value) + Me.nm_Poplatky.Value
                Else
                    Me.nm_Celkem.Value = Me.nm_Castka_Cizi.Value / Me.nm_Kurz.Value
                    Me.nm_KUhrade.Value = (Me.nm_Castka_Cizi.Value / Me.nm_Kurz.Value) + Me.nm_Poplatky.Value
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the accounting journal entries linked to this document.
    ''' </summary>
    Private Sub BtnDenikDokladu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDenikDokladu.Click
        Core.NETCore.Accounting.UI.ViewLikvidace(iID, Core.NETCore.Accounting.Enums.TypVazbyDeniku.Doklady, True)
    End Sub
End Class
