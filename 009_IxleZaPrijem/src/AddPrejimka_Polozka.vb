' Edits one goods-receipt row of DOKLADY_Prejimka in a dialog. The constructor stores the row,
' document and supplier IDs, then loads the row into the quantity, price, product, flag and note
' controls. Closing with OK writes every control back to the same row by ID and refreshes its item
' results. If the delivered quantity changed, it also records that change as a manual adjustment.
' Closing any other way in add mode deletes the row, so a row opened for adding already exists
' under iID.
Option Strict Off
Option Explicit On

Imports Core

Partial Class AddPrejimka_Polozka

    ''' <summary>
    ''' Every SQL statement here filters on this key: the read, the update and the delete of a
    ''' cancelled added row.
    ''' </summary>
    Private iID As Integer = -1 ' ID prijme
    Private iIDDoklad As Integer = -1
    ''' <summary>
    ''' The supplier is used only to look up the list price when the product changes.
    ''' </summary>
    Private iIDDodavatel As Integer = -1
    ''' <summary>
    ''' Decides whether saving also sets ID_Polozka to -1 and whether a close without OK deletes the
    ''' row.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Stays False while Nacist fills the controls, so the delivered-quantity handler doesn't
    ''' recompute mid-load; Nacist recomputes once at its end.
    ''' </summary>
    Private Loaded As Boolean = False


    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal IDDodavatel As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()

        'Volání této procedury vyžaduje windows Form Designer.
        InitializeComponent()

        iID = ID
        iIDDoklad = IDDoklad
        iIDDodavatel = IDDodavatel

        Me.AddNewMode = AddNewMode

        ' VB runs field initializers right after MyBase.New, so PuvodniMnozstvi is already 0 here
        ' and the baseline Nacist sets is not overwritten.
        Nacist()

        Loaded = True

    End Sub

    Private Sub Nacist()

        Dim drData As SqlClient.SqlDataReader = Nothing
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection

        Try
            cmd.CommandText = "SELECT * from DOKLADY_Prejimka WITH (NOLOCK) WHERE ID=" & iID

            drData = cmd.ExecuteReader

            ' If no row matches, the controls keep their designer values and the baseline below is
            ' taken from them.
            If drData.Read Then
                ' Appending an empty string turns a DBNull column into a string, so CStr does not
                ' fail on null columns.
                nm_MJFakturace.Value = NETCore.Database.cSysnum(CStr(drData("MJ_Fakturace") & ""))
                nm_MJDodano.Value = NETCore.Database.cSysnum(CStr(drData("MJ_Dodano") & ""))
                nm_MJPoskozeno.Value = NETCore.Database.cSysnum(CStr(drData("MJ_Poskozeno") & ""))
                mn_Objednano.Value = NETCore.Database.cSysnum(CStr(drData("MJ_Objednano") & ""))

                nm_CenaFakturace.Value = NETCore.Database.cSysnum(CStr(drData("Cena_Fakturace") & ""))
                nm_CenaCenik.Value = NETCore.Database.cSysnum(CStr(drData("Cena_Cenik") & ""))
                ' The price difference is list price minus invoiced price, e.g. 120 - 100 = 20.
                nm_CenaRozdil.Value = nm_CenaCenik.Value - nm_CenaFakturace.Value

                ' The price-source code rides in the list-price control's Tag and is written back
                ' as Cena_IDZdroj; it changes only when the product changes.
                nm_CenaCenik.Tag = Val(drData("Cena_IDZdroj") & "")

                Polozka_Produkt1.IDSkupina = Val(drData("ID_Produkt") & "")

                ' A flag is checked only when its column equals 1; a null column gives Val of an
                ' empty string, which is 0, so it stays unchecked.
                chkIgnorovatFyzicke.Checked = IIf(Val(drData("Ignorovat_A") & "") = 1, True, False)
                chkIgnorovatPoskozene.Checked = IIf(Val(drData("Ignorovat_B") & "") = 1, True, False)
                chkIgnorovatObjednavky.Checked = IIf(Val(drData("Ignorovat_C") & "") = 1, True, False)
                TxtPoznamka.Text = Trim(drData("Poznamka") & "")

            End If

        Catch ex As System.Exception
            ' Errors are reported and not rethrown, the reader and command are closed either way,
            ' and the recompute below still runs.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            NETCore.Database.Close(drData, cmd)
        End Try

        Prepocet()

        ' This is the baseline delivered quantity; Ulozit compares against it so only the change
        ' made in this dialog is recorded.
        PuvodniMnozstvi = CDbl(nm_MJDodano.Value)

    End Sub


    Private PuvodniMnozstvi As Double = 0

    ''' <summary>
    ''' Derives delivered minus invoiced and invoiced minus ordered; e.g. invoiced 10, delivered 8
    ''' and ordered 12 give -2 and -2.
    ''' </summary>
    Private Sub Prepocet()
        nm_MJFyzickyRozdil.Value = nm_MJDodano.Value - nm_MJFakturace.Value
        nm_MJObjednavkovyRozdil.Value = nm_MJFakturace.Value - mn_Objednano.Value
    End Sub

    Public Sub Ulozit()

        Dim Vynulovat As Boolean = True
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection

        Try

            ' Both branches update the existing row by ID with the same columns; add mode also
            ' sets ID_Polozka to -1.
            Select Case AddNewMode
                Case False
                    ' Numbers pass through cSQLnum and the note through CorrectSQLString before
                    ' concatenation; each flag is stored as 1 when checked and 0 otherwise.
                    cmd.CommandText = "UPDATE DOKLADY_Prejimka SET MJ_Fakturace=" & NETCore.Database.cSQLnum(CDbl(nm_MJFakturace.Value)) & ", " & _
                                                                 "MJ_Dodano=" & NETCore.Database.cSQLnum(CDbl(nm_MJDodano.Value)) & ", " & _
                                                                 "MJ_Poskozeno=" & NETCore.Database.cSQLnum(CDbl(nm_MJPoskozeno.Value)) & ", " & _
                                                                 "MJ_Objednano=" & NETCore.Database.cSQLnum(CDbl(mn_Objednano.Value)) & ", " & _
                                                                 "Cena_Fakturace=" & NETCore.Database.cSQLnum(CDbl(nm_CenaFakturace.Value)) & ", " & _
                                                                 "Cena_Cenik=" & NETCore.Database.cSQLnum(CDbl(nm_CenaCenik.Value)) & ", " & _
                                                                 "Cena_IDZdroj=" & nm_CenaCenik.Tag & ", " & _
                                                                 "ID_Produkt=" & Polozka_Produkt1.IDSkupina & ", " & _
                                                                 "ID_Doklad=" & iIDDoklad & ", " & _
                                                                 "ID_Uzivatel=" & CurrentConnection.mdCurrent.User.ID & ", " & _
                                                                 "Poznamka='" & NETCore.Database.CorrectSQLString(TxtPoznamka.text) & "', " & _
                                                                 "Ignorovat_A=" & IIf(chkIgnorovatFyzicke.Checked = True, 1, 0) & ", " & _
                                                                 "Ignorovat_B=" & IIf(chkIgnorovatPoskozene.Checked = True, 1, 0) & ", " & _
                                                                 "Ignorovat_C=" & IIf(chkIgnorovatObjednavky.Checked = True, 1, 0) & _
                                                                 " WHERE ID = " & iID
                Case True
                    cmd.CommandText = "UPDATE DOKLADY_Prejimka SET MJ_Fakturace=" & NETCore.Database.cSQLnum(CDbl(nm_MJFakturace.Value)) & ", " & _
                                                          "MJ_Dodano=" & NETCore.Database.cSQLnum(CDbl(nm_MJDodano.Value)) & ", " & _
                                                          "MJ_Poskozeno=" & NETCore.Database.cSQLnum(CDbl(nm_MJPoskozeno.Value)) & ", " & _
                                                          "MJ_Objednano=" & NETCore.Database.cSQLnum(CDbl(mn_Objednano.Value)) & ", " & _
                                                          "Cena_Fakturace=" & NETCore.Database.cSQLnum(CDbl(nm_CenaFakturace.Value)) & ", " & _
                                                          "Cena_Cenik=" & NETCore.Database.cSQLnum(CDbl(nm_CenaCenik.Value)) & ", " & _
                                                          "Cena_IDZdroj=" & nm_CenaCenik.Tag & ", " & _
                                                          "ID_Produkt=" & Polozka_Produkt1.IDSkupina & ", " & _
                                                          "ID_Doklad=" & iIDDoklad & ", " & _
                                                          "ID_Polozka=-1, " & _
                                                          "ID_Uzivatel=" & CurrentConnection.mdCurrent.User.ID & ", " & _
                                                          "Poznamka='" & NETCore.Database.CorrectSQLString(TxtPoznamka.text) & "', " & _
                                                                 "Ignorovat_A=" & IIf(chkIgnorovatFyzicke.Checked = True, 1, 0) & ", " & _
                                                                 "Ignorovat_B=" & IIf(chkIgnorovatPoskozene.Checked = True, 1, 0) & ", " & _
                                                                 "Ignorovat_C=" & IIf(chkIgnorovatObjednavky.Checked = True, 1, 0) & _
                                                                 " WHERE ID = " & iID
            End Select

            cmd.ExecuteNonQuery()

        Catch ex As System.Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            NETCore.Database.Close(cmd)
        End Try

        ' This runs even after a failed update, because the exception was already handled above.
        NETCore.Doklady.Prijate.Prejimka.RefreshItemResults(iID)

        ' The change is recorded as a signed delta of type Rucne: loaded 10 and saved 12 sends +2,
        ' while saved 7 sends -3.
        If PuvodniMnozstvi <> nm_MJDodano.Value Then
            NETCore.Doklady.Prijate.Prejimka.SaveDetails(iID, CDbl(nm_MJDodano.Value - PuvodniMnozstvi), NETCore.Doklady.Prijate.Prejimka.TypUpravyPrejimky.Rucne)
        End If

    End Sub

    Private Function ValidateForm() As Boolean
        ValidateForm = True
    End Function

    ''' <summary>
    ''' Removes an added row that was abandoned; add mode therefore relies on the row existing
    ''' before the dialog opens.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection

        Try
            cmd.CommandText = "DELETE DOKLADY_Prejimka where ID=" & iID
            cmd.ExecuteNonQuery()
        Catch ex As System.Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' OK saves, or sets e.Cancel to keep the dialog open when validation fails. Any other result
    ''' deletes the row in add mode and leaves it untouched otherwise.
    ''' </summary>
    Private Sub FrmZapocet_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                Else
                    e.Cancel = True
                    Exit Sub
                End If
            Case Else
                If AddNewMode Then
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Setting DialogResult before Close is what makes the Closing handler save.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Polozka_Produkt1_ev_IDCahnge(ByVal NewID As Integer) Handles Polozka_Produkt1.ev_IDCahnge
        ' Choosing a product replaces the list price with the supplier's price for that product
        ' and sets the source tag to 2; the ValueChanged handler then refreshes the price
        ' difference.
        nm_CenaCenik.Value = NETCore.Partneri.Dodavatel.Cenik.Cena(NewID, iIDDodavatel)
        nm_CenaCenik.Tag = 2

    End Sub

    Private Sub nm_MJDodano_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_MJDodano.ValueChanged
        ' Only delivered-quantity changes trigger the recompute, and only after loading has
        ' finished.
        If Loaded = False Then Exit Sub
        Prepocet()
    End Sub

    Private Sub nm_CenaCenik_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_CenaCenik.ValueChanged
        Try
            ' Errors are ignored, e.g. when the difference falls outside the control's allowed
            ' range.
            nm_CenaRozdil.Value = nm_CenaCenik.Value - nm_CenaFakturace.Value
        Catch
        End Try
    End Sub

    Private Sub AddPrejimka_Polozka_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' With a product already chosen, focus goes to the delivered quantity with its text
            ' selected for overwriting; otherwise it goes to the product code box.
            If Polozka_Produkt1.IDSkupina > 0 Then
                nm_MJDodano.focus()
                nm_MJDodano.SelectAll()
            Else
                Polozka_Produkt1.txt_KodZbozi.focus()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the Load focus choice each time the dialog is activated, for instance when returning
    ''' from another window.
    ''' </summary>
    Private Sub AddPrejimka_Polozka_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If Polozka_Produkt1.IDSkupina > 0 Then
                nm_MJDodano.focus()
                nm_MJDodano.SelectAll()
            Else
                Polozka_Produkt1.txt_KodZbozi.focus()
            End If
        Catch
        End Try
    End Sub

    Private Sub nm_MJDodano_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nm_MJDodano.KeyPress
        ' Enter (character 13) in the delivered quantity moves focus to OK, so a second Enter
        ' confirms the dialog.
        If Asc(e.KeyChar) = 13 Then BtnOK.Focus()
    End Sub
End Class
