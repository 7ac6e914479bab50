' Edits one free-text order line stored in OBJEDNAVKY_Polozky, identified by iID. The constructor
' labels the currency captions and loads the row through Nacist. It then locks editing when the
' user lacks permission 386, and only after that sets Loaded, which lets recalculation run.
' Leaving any price or quantity field recomputes totals and the discount in Prepocet_Cizi from
' quantity, unit price and discount percent. The buttons only set DialogResult and close; the
' Closing handler then validates and runs Ulozit's UPDATE, or deletes the row when a new line is
' cancelled.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Public Class Polozka_Jine

    ''' <summary>
    ''' True when the dialog was opened for a row created just before it. This decides whether
    ''' Cancel deletes the row, where focus starts on activation, and whether Down/Enter from the
    ''' last field lands on Retry or OK.
    ''' </summary>
    Private AddNewMode As Boolean = False

    ''' <summary>
    ''' Stays False until the constructor has loaded the row, so Prepocet_Cizi does nothing while
    ''' the fields are being filled from the database.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Primary key of the edited row, used by Nacist, Ulozit and DeleteOnCancelNew; -1 until the
    ''' constructor sets it.
    ''' </summary>
    Private iID As Integer = -1
    Private iIDObjednavka As Integer = -1
    Private iIDDodavatel As Integer = -1
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1

    Private iPrijatoNaSklad As Boolean = False
    ''' <summary>
    ''' Set by Ulozit and read by the Closing handler to decide whether the dialog may close.
    ''' </summary>
    Private iUlozeno As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDObjednavka As Integer, ByVal IDDodavatel As Integer, ByVal AddNewMode As Boolean, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        Me.AddNewMode = AddNewMode
        iIDDodavatel = IDDodavatel
        iIDObjednavka = IDObjednavka

        iID = ID
        iIDMena = IDMena

        iIDMenaCizi = IDMenaCizi
        iKurz = Kurz
        ' Column 2 of the code-list item for the foreign currency supplies the caption, and it is
        ' copied to all five currency labels.
        lblMena_Cizi1.Text = NETCore.Ciselniky.Ciselnik.GetItem(iIDMenaCizi, 2)
        lblMena_Cizi2.Text = lblMena_Cizi1.Text
        lblMena_Cizi3.Text = lblMena_Cizi1.Text
        lblMena_Cizi4.Text = lblMena_Cizi1.Text
        lblMena_Cizi5.Text = lblMena_Cizi1.Text

        ' Loading happens before the permission check and before Loaded is set, so filling the
        ' numeric fields here does not start a recalculation.
        Nacist()

        ' Without right 386 the fill panel and OK/Retry are disabled, but Storno stays usable.
        ' Cancelling then still reaches the Closing handler, which deletes the row in new mode.
        If NETCore.Users.AccessRightManager.OveritOpravneni(386, False) = False Then
            InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Upozorneni
            InfoLabel1.SetInfoText("Nemáte oprávnění pro provádění změn.", 0)
            BtnOK.Enabled = False
            BtnRetry.Enabled = False
            Polozka_Jine_Fill_Panel.Enabled = False
        End If

        Loaded = True

    End Sub

#Region " Vlastní proměnné "

    ''' <summary>
    ''' Exchange rate passed to the constructor; defaults to 1.0 until then.
    ''' </summary>
    Private iKurz As Double = 1.0

#End Region

    Private Sub Nacist()
        Try
            ' Reads the whole row by iID. When no row matches, a message is shown and every field
            ' keeps its designer value.
            Dim cmd As New SqlCommand("SELECT * from OBJEDNAVKY_Polozky where ID=" & iID, Database.Connection)
            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.Read = True Then
                TxtPolozka.Text = Trim(dr("Polozka_Text") & "")
                ' Appending "" turns a DBNull into an empty string before Database.cSysnum
                ' converts it. Math.Abs makes a stored negative amount appear positive, and the
                ' same pattern is used for every amount below.
                nmeMnozstvi.Value = Math.Abs(Database.cSysnum(dr("Mnozstvi") & ""))
                ' Fills the unit combo from code list 20 and preselects the row's ID_MJednotka;
                ' Val yields 0 for an empty value.
                NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 1, Val(dr("ID_MJednotka") & ""), False, " ", CoreOld.enums_CntrSortType.None, CoreOld.enums_CntrSortOrder.Ascending)

                nm_Cena_MJ_Cizi.Value = Math.Abs(Database.cSysnum(dr("Cena_MJ") & ""))
                nm_Cena_Celkem_Cizi.Value = Math.Abs(Database.cSysnum(dr("Cena_Celkem") & ""))

                nm_Sleva_Procenta.Value = Math.Abs(Database.cSysnum(dr("Sleva_Procenta") & ""))
                nm_Sleva_Castka_Cizi.Value = Math.Abs(Database.cSysnum(dr("Sleva_Castka") & ""))
                nm_Cena_MJ_PoSleve_Cizi.Value = Math.Abs(Database.cSysnum(dr("Cena_MJ_PoSleve") & ""))
                nm_Cena_PoSleve_Cizi.Value = Math.Abs(Database.cSysnum(dr("Cena_Celkem_PoSleve") & ""))

                TxtPoznamka.Text = Trim(dr("Poznamka") & "")
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Položka nebyla nalezena.", MsgBoxStyle.OkOnly, Nothing, "")
            End If
            Database.Close(dr, cmd)
        Catch e As System.Exception
            NETCore.UI.ErrorHandler.HandleErr(e, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Prepocet_DPH()
    End Sub


    ''' <summary>
    ''' Only updates the existing row by iID and never inserts, so the row must already exist, in
    ''' new mode too. Errors go to HandleErr and are not rethrown; iUlozeno stays False, so the
    ''' Closing handler keeps the dialog open. This includes the case where no unit is selected and
    ''' SelectedItem is Nothing.
    ''' </summary>
    Private Sub Ulozit()
        Dim cmd As SqlCommand = Nothing
        iUlozeno = False
        Try

            ' The line is always written as type 2 with no product or stock card (-1), an empty
            ' foreign code, the main business currency and rate 1.0. The constructor's currency
            ' and rate are not used here. Every amount is stored as its absolute value through
            ' Database.cSQLnum.
            cmd = New SqlCommand("UPDATE OBJEDNAVKY_Polozky SET " & _
                                 "ID_TypPolozky=" & 2 & ", " & _
                                      "ID_Objednavka=" & iIDObjednavka & ", " & _
                                      "ID_Produkt=-1, " & _
                                      "ID_SkladKarta=-1, " & _
                                      "ID_MJednotka=" & cboMJednotky.SelectedItem.DataValue & ", " & _
                                      "Polozka_Text='" & Database.CorrectSQLString(TxtPolozka.Text, 1000) & "', " & _
                                      "Cizi_Kod='', " & _
                                      "Mnozstvi=" & Database.cSQLnum(Math.Abs(Database.cSysnum(nmeMnozstvi.Value & ""))) & ", " & _
                                      "Cena_MJ=" & Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value)) & ", " & _
                                      "Cena_Celkem=" & Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value)) & ", " & _
                                      "Sleva_Procenta=" & Database.cSQLnum(Math.Abs(nm_Sleva_Procenta.Value)) & ", " & _
                                      "Sleva_Castka=" & Database.cSQLnum(Math.Abs(nm_Sleva_Castka_Cizi.Value)) & ", " & _
                                      "Cena_MJ_PoSleve=" & Database.cSQLnum(Math.Abs(nm_Cena_MJ_PoSleve_Cizi.Value)) & ", " & _
                                      "Cena_Celkem_PoSleve=" & Database.cSQLnum(Math.Abs(nm_Cena_PoSleve_Cizi.Value)) & ", " & _
                                      "ID_Mena=" & Setting.SettingForMenaKurz.HlavniObchodniMena & ", " & _
                                      "Kurz=1.0, " & _
                                      "Poznamka='" & Database.CorrectSQLString(TxtPoznamka.Text, 400) & "' " & _
                                      " where ID = " & iID, Database.Connection)
            cmd.ExecuteNonQuery()
            iUlozeno = True

        Catch e As System.Exception
            NETCore.UI.ErrorHandler.HandleErr(e, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            If cmd IsNot Nothing Then Database.Close(cmd)
        End Try
    End Sub

    Private Sub btnCiselnikMJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCiselnikMJ.Click
        Dim Ciselnik As New Core.Ciselniky.Ciselnik()
        ' Opens code list 20 positioned on the current unit, or on -1 when nothing is selected.
        Dim rCNT As CoreOld.structure_CntrResponse = Ciselnik.GetCiselnik(20, If(cboMJednotky.SelectedItem Is Nothing, -1, CInt(Val(cboMJednotky.SelectedItem.DataValue))), Me, "")

        ' A returned cn_ID of -1 leaves the combo as it was; any other ID refills the list with
        ' that unit selected.
        If rCNT.cn_ID <> -1 Then
            NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 1, rCNT.cn_ID, False, " ", CoreOld.enums_CntrSortType.None, CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

    ' Jednotky
    Private Sub CboMJednotky_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMJednotky.SelectionChanged
        Try
            ' Columns 4 and 5 of the unit's code-list item hold the display format and the input
            ' mask for the quantity editor. If no unit is selected, the exception goes to
            ' HandleErr and the editor keeps its previous format.
            Dim scstFormat As String = NETCore.Ciselniky.Ciselnik.GetItem(CInt(cboMJednotky.SelectedItem.DataValue), 4)
            Dim scstMaskInput As String = NETCore.Ciselniky.Ciselnik.GetItem(CInt(cboMJednotky.SelectedItem.DataValue), 5)

            nmeMnozstvi.FormatString = scstFormat
            nmeMnozstvi.MaskInput = scstMaskInput
            nmeMnozstvi.Refresh()
        Catch ex As System.Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub TxtPoznamka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPoznamka.ValueChanged
        ' Text that is only whitespace counts as no note. The tab caption and colour show at a
        ' glance whether a note exists without opening the tab.
        If Trim(TxtPoznamka.Text) = "" Then
            TbPoznamka.Tabs("POZ").Text = "Poznámka (NE)"
            TbPoznamka.Tabs("POZ").Appearance.ForeColor = Color.Black
        Else
            TbPoznamka.Tabs("POZ").Text = "Poznámka (ANO)"
            TbPoznamka.Tabs("POZ").Appearance.ForeColor = Color.Crimson
        End If
    End Sub

    ''' <summary>
    ''' The checks run in order and stop at the first failure, which shows a message and moves focus
    ''' to the faulty field. Only a zero quantity is rejected; negative values pass.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        ' Obecně
        If Trim(TxtPolozka.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Není zadán text položky.", MsgBoxStyle.Information, Nothing, "")
            TxtPolozka.Focus()
            Return False
        End If

        ' MNOŽSTVÍ MJ
        If nmeMnozstvi.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Množství musí být jiné než 0.", MsgBoxStyle.Information, Nothing, "")
            nmeMnozstvi.Focus()
            nmeMnozstvi.SelectAll()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Removes the row that was created before the dialog opened, so a cancelled new line leaves
    ''' nothing in the order.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        NETCore.Database.DeleteRecord("OBJEDNAVKY_Polozky", iID, False, "")
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Closing is left to the Closing handler, which may cancel it after validation or saving.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' OK and Retry both validate and then save. If validation or the save fails, the close is
    ''' cancelled and the dialog stays open. Retry goes back to the caller as the "save and new"
    ''' result. Cancel, including Escape through CancelButton, deletes the row only in new mode.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' When validation fails, Ulozit is not called, so iUlozeno is whatever the last save left.
        ' The check on the next line then keeps the dialog open after a failed save.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() = True Then Ulozit() Else e.Cancel = True
            If Not iUlozeno Then e.Cancel = True
        End If
        If Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            If ValidateForm() = True Then Ulozit() Else e.Cancel = True
            If Not iUlozeno Then e.Cancel = True
        End If
        ' Cancel neither validates nor saves. In edit mode, changes made in the dialog are simply
        ' dropped.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            If AddNewMode Then DeleteOnCancelNew()
        End If
    End Sub

    ''' <summary>
    ''' Recomputes from quantity, unit price and discount percent only. Any value typed into the
    ''' total, discount amount or after-discount fields is overwritten. Example: 4 units at 250 with
    ''' 10 % discount give a total of 1000, a unit price after discount of 250 − 2.5·10 = 225, a
    ''' total after discount of 1000 − 10·10 = 900, and a discount amount of 100. Exceptions are
    ''' swallowed, so a failed recalculation shows nothing.
    ''' </summary>
    Private Sub Prepocet_Cizi()
        Try
            If Loaded = False Then Exit Sub

            nm_Cena_Celkem_Cizi.Value = nmeMnozstvi.Value * nm_Cena_MJ_Cizi.Value

            nm_Cena_MJ_PoSleve_Cizi.Value = (nm_Cena_MJ_Cizi.Value) - (((nm_Cena_MJ_Cizi.Value) / 100) * nm_Sleva_Procenta.Value)

            nm_Cena_PoSleve_Cizi.Value = (nm_Cena_Celkem_Cizi.Value) - (((nm_Cena_Celkem_Cizi.Value) / 100) * nm_Sleva_Procenta.Value)
            ' The discount amount is derived from the two totals rather than from the percent
            ' directly, so it always matches their difference as displayed.
            nm_Sleva_Castka_Cizi.Value = nm_Cena_Celkem_Cizi.Value - nm_Cena_PoSleve_Cizi.Value

            Prepocet_DPH()
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub Prepocet_DPH()
    End Sub

    Private Sub Prepocet_Vlastni()
        Try
            If Loaded = False Then Exit Sub
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub cboSazbaDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Prepocet_DPH()
    End Sub

    ''' <summary>
    ''' Despite the name, this and the following handlers are wired to Leave. The recalculation runs
    ''' when focus leaves a field, not on every keystroke.
    ''' </summary>
    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_MJ_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_Cizi.Leave
        Prepocet_Cizi()
    End Sub
    Private Sub nm_Cena_Celkem_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem_Cizi.Leave
        Prepocet_Cizi()
    End Sub
    Private Sub nm_Sleva_Procenta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Procenta.Leave
        Prepocet_Cizi()
    End Sub
    Private Sub nm_Sleva_Castka_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka_Cizi.Leave
        Prepocet_Cizi()
    End Sub
    Private Sub nm_Cena_MJ_PoSleve_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve_Cizi.Leave
        Prepocet_Cizi()
    End Sub
    Private Sub nm_Cena_PoSleve_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    ' Vlastni Mena
    Private Sub nm_Cena_MJ_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Prepocet_Vlastni()
    End Sub
    Private Sub nm_Cena_Celkem_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Prepocet_Vlastni()
    End Sub
    Private Sub nm_Sleva_Castka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Prepocet_Vlastni()
    End Sub
    Private Sub nm_Cena_MJ_PoSleve_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Prepocet_Vlastni()
    End Sub
    Private Sub nm_Cena_PoSleve_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Prepocet_Vlastni()
    End Sub

    Private Sub Polozka_Cross1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub

    Private Sub Polozka_Cross1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    ' Mnozstvi
    Private Sub nmeMnozstvi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.GotFocus
        ' Selecting everything on focus makes typing replace the value instead of inserting into
        ' it; each numeric field below does the same.
        nmeMnozstvi.SelectAll()
    End Sub

    ' Cena MJ Cizi
    Private Sub nm_Cena_MJ_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_Cizi.GotFocus
        nm_Cena_MJ_Cizi.SelectAll()
    End Sub

    ' Cena celkem Cizi
    Private Sub nm_Cena_Celkem_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem_Cizi.GotFocus
        nm_Cena_Celkem_Cizi.SelectAll()
    End Sub

    ' Sleva castka Cizi
    Private Sub nm_Sleva_Castka_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka_Cizi.GotFocus
        nm_Sleva_Castka_Cizi.SelectAll()
    End Sub

    ' Cena MJ Po sleve
    Private Sub nm_Cena_MJ_PoSleve_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve_Cizi.GotFocus
        nm_Cena_MJ_PoSleve_Cizi.SelectAll()
    End Sub

    ' Cena celkem po sleve Cizi
    Private Sub nm_Cena_PoSleve_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_Cizi.GotFocus
        nm_Cena_PoSleve_Cizi.SelectAll()
    End Sub

    ' Sleva procenta
    Private Sub nm_Sleva_Procenta_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Procenta.GotFocus
        nm_Sleva_Procenta.SelectAll()
    End Sub

    ''' <summary>
    ''' Up, Down and Enter move along a fixed chain of fields: text, quantity, unit price, total,
    ''' discount percent, discount amount, then OK or Retry. KeyData is compared exactly, so a key
    ''' pressed with Shift or Ctrl does not match. The two after-discount fields are not in the
    ''' chain.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                TxtPolozka.Focus()
                TxtPolozka.SelectAll()
            Case Keys.Down
                nm_Cena_MJ_Cizi.Focus()
            Case Keys.Enter
                nm_Cena_MJ_Cizi.Focus()
        End Select
    End Sub

    ' Cena MJ Cizi
    Private Sub nm_Cena_MJ_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_MJ_Cizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                nmeMnozstvi.Focus()
            Case Keys.Down
                nm_Cena_Celkem_Cizi.Focus()
            Case Keys.Enter
                nm_Cena_Celkem_Cizi.Focus()
        End Select
    End Sub

    ' Cena za celou dodavku Cizi
    Private Sub nm_Cena_Celkem_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_Celkem_Cizi.KeyDown
        ' Leaving the total through this chain also fires Prepocet_Cizi, which replaces the total
        ' with quantity × unit price.
        Select Case e.KeyData
            Case Keys.Up
                nm_Cena_MJ_Cizi.Focus()
            Case Keys.Down
                nm_Sleva_Procenta.Focus()
            Case Keys.Enter
                nm_Sleva_Procenta.Focus()
        End Select
    End Sub

    ' Sleva procenta
    Private Sub nm_Sleva_Procenta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Sleva_Procenta.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                nm_Cena_Celkem_Cizi.Focus()
            Case Keys.Down
                nm_Sleva_Castka_Cizi.Focus()
            Case Keys.Enter
                nm_Sleva_Castka_Cizi.Focus()
        End Select
    End Sub

    ' Castka slevy Cizi
    Private Sub nm_Sleva_Castka_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Sleva_Castka_Cizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                nm_Sleva_Procenta.Focus()
            Case Keys.Down
                ' In new mode Retry, which saves and returns the "save and new" result, is the
                ' default target; in edit mode it is OK.
                If AddNewMode Then
                    BtnRetry.Focus()
                Else
                    BtnOK.Focus()
                End If
            Case Keys.Enter
                If AddNewMode Then
                    BtnRetry.Focus()
                Else
                    BtnOK.Focus()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Activated fires each time the dialog regains focus, not just on first show, so returning to
    ''' it moves focus back to the starting field. A new line starts on its text; an existing one
    ''' starts on the quantity, fully selected.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If AddNewMode Then
                TxtPolozka.Focus()
            Else
                nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
            End If
        Catch ex As System.Exception
        End Try
    End Sub
End Class
