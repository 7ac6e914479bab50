' Edits one existing DOKLADY_Polozky row in a dialog. The row can be linked to a document or a
' delivery note. The constructor stores the caller's context and fills the currency labels. It
' then loads the row through Nacist, applies the read-only lock and only then sets Loaded. Leaving
' an amount field recalculates the foreign and own-currency amounts from each other using iKurz
' and iDivide. Closing with OK or Retry validates and saves through Ulozit, and keeps the dialog
' open if either step fails. Cancel in add mode deletes the row, because Ulozit only ever issues
' an UPDATE and the row must already exist.
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Infragistics.Win
Imports Core.NETCore
Imports Core.NETCore.Doklady.Prijate.Enums
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.UI
Imports Core.NETCore.Doklady
Imports Core.CoreOld

Public Class Polozka_Zaloha
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' True when the row was created for this dialog. Cancel then deletes it, and keyboard
    ''' navigation ends on BtnRetry instead of BtnOK.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Stays False until the constructor finishes. Prepocet_Cizi and Prepocet_Vlastni exit while it
    ''' is False, so the values Nacist writes during construction are never recalculated.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Read-only flag and message from the caller. The message is shown whether or not the flag is
    ''' set.
    ''' </summary>
    Private iReadOnly As Boolean = False
    Private iReadOnlyMsg As String = ""

    ''' <summary>
    ''' Exchange rate between the foreign and own currency, default 1. iDivide decides whether it is
    ''' applied by multiplying or dividing. A rate of 0 in a dividing step gives an infinite Double
    ''' rather than a division exception.
    ''' </summary>
    Private iKurz As Double = 1
    ''' <summary>
    ''' Own-currency ID, used only for the lblMena_ labels. Ulozit stores iIDMenaCizi as ID_Mena
    ''' instead.
    ''' </summary>
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iID As Integer = -1
    ''' <summary>
    ''' Parent ID. Ulozit writes it to ID_Doklad or ID_DodaciList depending on iTypZobrazeni.
    ''' </summary>
    Private iIDDoklad As Integer = -1
    Private iTypZobrazeni As TypZobrazeniPolozek = TypZobrazeniPolozek.Prijaty_doklad
    Private iJeBezDPH As Boolean = False
    Private iJeZahranicni As Boolean = False
    Private iJeDobropis As Boolean = False
    ''' <summary>
    ''' False means own = foreign * iKurz. True means own = foreign / iKurz. Prepocet_Vlastni
    ''' applies the inverse of whichever was chosen.
    ''' </summary>
    Private iDivide As Boolean = False
    ''' <summary>
    ''' Set by Ulozit. The Closing handler reads it to cancel the close after a failed update.
    ''' </summary>
    Private iUlozeniSelhalo As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before any control is touched. Loaded is set last so that
    ''' loading and locking do not trigger recalculation.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal Kurz As Double, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal AddNewMode As Boolean, ByVal TypZobrazeni As TypZobrazeniPolozek, ByVal IsReadOnly As Boolean, ByVal IsReadOnlyMSg As String, ByVal ExRateDivide As Boolean)

        InitializeComponent()

        iDivide = ExRateDivide

        Me.AddNewMode = AddNewMode
        iKurz = Kurz

        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iIDKontakt = IDKontakt
        iIDDoklad = IDDoklad

        iTypZobrazeni = TypZobrazeni
        iID = ID

        iReadOnly = IsReadOnly
        iReadOnlyMsg = IsReadOnlyMSg

        ' Reads field index 2 of the foreign currency's code-list entry once, then copies that
        ' text to all five foreign-currency labels. The block below does the same for the own
        ' currency.
        lblMena_Cizi1.Text = Ciselnik.GetItem(iIDMenaCizi, 2)
        lblMena_Cizi2.Text = lblMena_Cizi1.Text
        lblMena_Cizi3.Text = lblMena_Cizi1.Text
        lblMena_Cizi4.Text = lblMena_Cizi1.Text
        lblMena_Cizi5.Text = lblMena_Cizi1.Text

        lblMena_1.Text = Ciselnik.GetItem(iIDMena, 2)
        lblMena_2.Text = lblMena_1.Text
        lblMena_3.Text = lblMena_1.Text
        lblMena_4.Text = lblMena_1.Text
        lblMena_5.Text = lblMena_1.Text

        ' Runs while Loaded is still False.
        Nacist()

        'pokud je polozka urcena k edici nebo zobrazeni a nikoli k pridani
        If iReadOnly = True Then
            nmeMnozstvi.ReadOnly = True
            TxtZaloha.ReadOnly = True
            nm_Cena_Celkem.ReadOnly = True
            nm_Cena_Celkem_Cizi.ReadOnly = True
            nm_Cena_MJ.ReadOnly = True
            nm_Cena_MJ_Cizi.ReadOnly = True
            nm_Cena_MJ_PoSleve.ReadOnly = True
            nm_Cena_MJ_PoSleve_Cizi.ReadOnly = True
            nm_Cena_PoSleve.ReadOnly = True
            nm_Cena_PoSleve_Cizi.ReadOnly = True
            nm_Sleva_Castka.ReadOnly = True
            nm_Sleva_Castka_Cizi.ReadOnly = True
            nm_Sleva_Procenta.ReadOnly = True
            cboMJednotky.ReadOnly = True

            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
        Else
            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
        End If

        Loaded = True

    End Sub

    ''' <summary>
    ''' Loads the row with ID iID into the controls. If no row matches, the controls keep their
    ''' designer defaults. Errors are reported, not rethrown. The reader and command are closed in
    ''' Finally, and the rate labels are filled in every case.
    ''' </summary>
    Private Sub Nacist()

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Dim readerP As SqlClient.SqlDataReader = Nothing
        Try
            ' iID is an Integer, so concatenating it cannot inject text. NOLOCK lets the read see
            ' uncommitted data.
            cmd.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) where ID=" & iID

            readerP = cmd.ExecuteReader

            If readerP.Read = True Then
                ' Appending "" turns a DBNull column into an empty string before Trim or cSysnum.
                TxtZaloha.Text = Trim(readerP("Cizi_Nazev") & "")
                ' Math.Abs shows every stored amount as positive, so a row saved with negative
                ' values displays as its magnitude.
                nmeMnozstvi.Value = Math.Abs(Database.cSysnum(readerP("Mnozstvi_Prijem") & ""))

                ' Fills cboMJednotky from code list 20 and preselects the stored ID_MJednotka. A
                ' change of selection reformats nmeMnozstvi through CboMJednotky_SelectionChanged.
                Ciselnik.FillList(20, cboMJednotky, 1, Val(readerP("ID_MJednotka") & ""), False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)

                nm_Cena_MJ.Value = Math.Abs(Database.cSysnum(readerP("Cena_MJ") & ""))
                nm_Cena_MJ_Cizi.Value = Math.Abs(Database.cSysnum(readerP("Cena_MJ_Cizi") & ""))
                nm_Cena_Celkem.Value = Math.Abs(Database.cSysnum(readerP("Cena_Celkem") & ""))
                nm_Cena_Celkem_Cizi.Value = Math.Abs(Database.cSysnum(readerP("Cena_Celkem_Cizi") & ""))

                nm_Sleva_Procenta.Value = Math.Abs(Database.cSysnum(readerP("Sleva_Procenta") & ""))
                nm_Sleva_Castka.Value = Math.Abs(Database.cSysnum(readerP("Sleva_Castka") & ""))
                nm_Sleva_Castka_Cizi.Value = Math.Abs(Database.cSysnum(readerP("Sleva_Castka_Cizi") & ""))

                nm_Cena_MJ_PoSleve.Value = Math.Abs(Database.cSysnum(readerP("Cena_MJ_PoSleve") & ""))
                nm_Cena_MJ_PoSleve_Cizi.Value = Math.Abs(Database.cSysnum(readerP("Cena_MJ_PoSleve_Cizi") & ""))

                nm_Cena_PoSleve.Value = Math.Abs(Database.cSysnum(readerP("Cena_Celkem_PoSleve") & ""))
                nm_Cena_PoSleve_Cizi.Value = Math.Abs(Database.cSysnum(readerP("Cena_Celkem_PoSleve_Cizi") & ""))

                If Val(readerP("PrijmutoNaSklad") & "") = 1 Then
                End If

                TxtPoznamka.Text = Trim(readerP("Poznamka") & "")

            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Database.Close(readerP, cmd)
        End Try

        ' Rate shown with four decimals, for example 25.5 becomes "kurz : 25.5000 (...)", and
        ' copied to all five rate labels.
        LblKurz_1.Text = "kurz : " & Format(iKurz, "#0.0000") & " (" & Translator.LocalizedString(1227) & " ) "
        LblKurz_2.Text = LblKurz_1.Text
        LblKurz_3.Text = LblKurz_1.Text
        LblKurz_4.Text = LblKurz_1.Text
        LblKurz_5.Text = LblKurz_1.Text
    End Sub

    ''' <summary>
    ''' Overwrites the row with the dialog values. Errors are reported and not rethrown; a failed
    ''' save sets iUlozeniSelhalo so the caller can tell it from a good one.
    ''' </summary>
    Private Sub Ulozit()

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            ' Reset first, so a failure from an earlier Retry attempt does not stick to a later
            ' successful save.
            iUlozeniSelhalo = False
            Dim CommandText As String

            CommandText = "UPDATE DOKLADY_Polozky SET "

            ' Only these two display types set a parent column. For any other iTypZobrazeni, the
            ' row's existing parent link is left as it is.
            If iTypZobrazeni = TypZobrazeniPolozek.Prijaty_doklad Then
                CommandText = CommandText & " ID_Doklad=" & iIDDoklad & ", "
            ElseIf iTypZobrazeni = TypZobrazeniPolozek.Dodaci_list Then
                CommandText = CommandText & " ID_DodaciList=" & iIDDoklad & ", "
            End If

            ' Fixed values overwrite whatever the row held on every save.
            CommandText = CommandText & "ID_Produkt=-1, "

            CommandText = CommandText & "ID_DruhPohybu=" & 1 & ", "

            CommandText = CommandText & "ID_Typ=" & 4 & ", "

            CommandText = CommandText & "PrijmoutNaSklad=0, "

            ' Text fields go in as parameters. Numbers are formatted inline through
            ' Database.cSQLnum.
            CommandText = CommandText & "Cizi_Nazev=@Cizi_Nazev, "
            cmd.Parameters.AddWithValue("@Cizi_Nazev", TxtZaloha.Text & "")

            CommandText = CommandText & "Cizi_Kod='', "

            CommandText = CommandText & "Mnozstvi_Prijem=" & Database.cSQLnum(nmeMnozstvi.Value) & ", "
            ' Needs a selected unit. If SelectedItem is Nothing, the exception is caught below and
            ' the save counts as failed.
            CommandText = CommandText & "ID_MJednotka=" & cboMJednotky.SelectedItem.DataValue & ", "

            CommandText = CommandText & "Cena_MJ_Pult=0, "
            ' Own-currency amounts are rounded to UI.RoundDigits. Foreign-currency amounts are
            ' passed without a digits argument.
            CommandText = CommandText & "Cena_MJ=" & Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value), Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
            CommandText = CommandText & "Cena_MJ_Cizi=" & Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value)) & ", "
            CommandText = CommandText & "Cena_Celkem=" & Database.cSQLnum(Math.Abs(nm_Cena_Celkem.Value), Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
            CommandText = CommandText & "Cena_Celkem_Cizi=" & Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value)) & ", "

            ' The discount columns are always saved as 0. The after-discount columns below take
            ' the pre-discount values, so a discount entered in the dialog is shown but not
            ' stored.
            CommandText = CommandText & "Sleva_Procenta=0, "
            CommandText = CommandText & "Sleva_Castka=0, "
            CommandText = CommandText & "Sleva_Castka_Cizi=0, "

            CommandText = CommandText & "Cena_MJ_PoSleve=" & Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value), Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
            CommandText = CommandText & "Cena_MJ_PoSleve_Cizi=" & Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value)) & ", "
            CommandText = CommandText & "Cena_Celkem_PoSleve=" & Database.cSQLnum(Math.Abs(nm_Cena_Celkem.Value), Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
            CommandText = CommandText & "Cena_Celkem_PoSleve_Cizi=" & Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value)) & ", "

            ' The purchase unit price is the same rounded own-currency unit price.
            CommandText = CommandText & "Cena_MJ_Nakupni=" & Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value), Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
            CommandText = CommandText & "Cena_Celkem_DPH=0, "
            CommandText = CommandText & "Cena_Celkem_DPH_Cizi=0, "

            ' The row's currency is the foreign one. iIDMena is not saved.
            CommandText = CommandText & "ID_Mena=" & iIDMenaCizi & ", "
            CommandText = CommandText & "ID_DPH=-1, "
            CommandText = CommandText & "DPHSazba=0, "
            CommandText = CommandText & "Kurz=" & Database.cSQLnum(iKurz) & ", "

            CommandText = CommandText & "Poznamka=@Poznamka, "
            ' Strings.Left keeps at most the first 100 characters of the note.
            cmd.Parameters.AddWithValue("@Poznamka", Strings.Left(TxtPoznamka.Text & "", 100))

            CommandText = CommandText & "AST_Zaloha_Dodano=0, "

            CommandText = CommandText & "Zaruka_Dny=0, "
            CommandText = CommandText & "Zaruka_Mesice=0, "
            CommandText = CommandText & "Zaruka_Roky=0, "

            ' The last SET item has no trailing comma, so the WHERE clause can follow directly.
            CommandText = CommandText & "ID_Pripad=" & -1 & " "

            ' If no row has this ID, the UPDATE affects nothing without raising an error, and
            ' iUlozeniSelhalo stays False.
            CommandText = CommandText & "WHERE ID=" & iID

            cmd.CommandText = CommandText
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            ' HandleErr reports the error first. The flag then lets the Closing handler keep the
            ' dialog open.
            iUlozeniSelhalo = True
        Finally
            Database.Close(cmd)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the picker for code list 20 with the current unit preselected. A returned cn_ID of -1
    ''' means nothing was chosen, and the combo is left unchanged.
    ''' </summary>
    Private Sub btnCiselnikMJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCiselnikMJ.Click

        Dim oCiselnik As New Core.Ciselniky.Ciselnik
        Dim response As structure_CntrResponse = oCiselnik.GetCiselnik(20, Val(cboMJednotky.SelectedItem.DataValue), Me, "")

        If response.cn_ID <> -1 Then
            Ciselnik.FillList(20, cboMJednotky, 1, response.cn_ID, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
        End If

    End Sub

    ''' <summary>
    ''' Field indexes 4 and 5 of the selected unit's code-list entry give nmeMnozstvi its display
    ''' format and input mask. An empty selection raises an exception, which is reported here.
    ''' </summary>
    Private Sub CboMJednotky_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMJednotky.SelectionChanged
        Try
            Dim NumericFormat As String = Ciselnik.GetItem(CInt(cboMJednotky.SelectedItem.DataValue), 4)
            Dim NumericMask As String = Ciselnik.GetItem(CInt(cboMJednotky.SelectedItem.DataValue), 5)

            nmeMnozstvi.FormatString = NumericFormat
            nmeMnozstvi.MaskInput = NumericMask
            nmeMnozstvi.Refresh()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows its message, focuses the
    ''' field and returns False. The name must not be blank after Trim, and the quantity must not be
    ''' 0.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Trim(TxtZaloha.Text & "") = "" Then
            MsgboxTranslated(Translator.LocalizedString(1234), MsgBoxStyle.Information, Nothing, "")
            TxtZaloha.Focus()
            Return False
        End If

        If nmeMnozstvi.Value = 0 Then
            MsgboxTranslated(Translator.LocalizedString(1232), MsgBoxStyle.Information, Nothing, "")
            nmeMnozstvi.Focus()
            nmeMnozstvi.SelectAll()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Removes the row created for this dialog. It is called only on Cancel in add mode.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Database.DeleteRecord("DOKLADY_Polozky", iID, False, "")
    End Sub

    ''' <summary>
    ''' The buttons only set DialogResult and close. Saving and deleting happen in the Closing
    ''' handler.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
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
    ''' OK and Retry validate and save the same way; they differ only in the DialogResult the caller
    ''' receives. Closing a modal form from its title bar also sets DialogResult to Cancel in
    ''' Windows Forms, so in add mode that path deletes the row as well.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() = True Then
                ' If the update failed, the close is cancelled and the dialog stays open.
                Ulozit()
                If iUlozeniSelhalo Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If

        ' Same steps as OK. A failed validation or update sets e.Cancel, so the dialog stays open
        ' for correction.
        If Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            If ValidateForm() = True Then
                Ulozit()
                If iUlozeniSelhalo Then e.Cancel = True

            Else
                e.Cancel = True
            End If
        End If

        ' A Cancel on an existing row changes nothing in the database.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            If AddNewMode = True Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub

#Region " pepocty pri zmene udaje ve formulari "

    ''' <summary>
    ''' Derives every amount from the foreign quantity, unit price and discount percentage. Values
    ''' typed into the other foreign fields are therefore replaced when focus leaves. For example,
    ''' quantity 2, unit 50 and 10% give a total of 100, unit after discount 45, total after
    ''' discount 90 and discount amount 10. With iKurz 25 and iDivide False, the own amounts become
    ''' 1250, 2500, 250, 1125 and 2250. Any error is silently swallowed.
    ''' </summary>
    Private Sub Prepocet_Cizi()

        Try
            If Loaded = False Then Exit Sub

            'cena celkem v cizi mene
            nm_Cena_Celkem_Cizi.Value = nmeMnozstvi.Value * nm_Cena_MJ_Cizi.Value

            'cena za mj po sleve v cizi mene
            nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_Cizi.Value - (nm_Cena_MJ_Cizi.Value / 100 * nm_Sleva_Procenta.Value)

            'cena celkem po sleve v cizi mene
            nm_Cena_PoSleve_Cizi.Value = nm_Cena_Celkem_Cizi.Value - (nm_Cena_Celkem_Cizi.Value / 100 * nm_Sleva_Procenta.Value)

            'sleva castkou v cizi mene
            nm_Sleva_Castka_Cizi.Value = nm_Cena_Celkem_Cizi.Value - nm_Cena_PoSleve_Cizi.Value

            ' Multiplying branch. The dividing branch below gives, for example, 50 / 25 = 2 for
            ' the own unit price.
            If iDivide = False Then

                'cena za mj
                nm_Cena_MJ.Value = nm_Cena_MJ_Cizi.Value * iKurz
                nm_Cena_Celkem.Value = nm_Cena_Celkem_Cizi.Value * iKurz
                nm_Sleva_Castka.Value = nm_Sleva_Castka_Cizi.Value * iKurz
                nm_Cena_MJ_PoSleve.Value = nm_Cena_MJ_PoSleve_Cizi.Value * iKurz
                nm_Cena_PoSleve.Value = nm_Cena_PoSleve_Cizi.Value * iKurz

            Else

                'cena za mj
                nm_Cena_MJ.Value = nm_Cena_MJ_Cizi.Value / iKurz
                nm_Cena_Celkem.Value = nm_Cena_Celkem_Cizi.Value / iKurz
                nm_Sleva_Castka.Value = nm_Sleva_Castka_Cizi.Value / iKurz
                nm_Cena_MJ_PoSleve.Value = nm_Cena_MJ_PoSleve_Cizi.Value / iKurz
                nm_Cena_PoSleve.Value = nm_Cena_PoSleve_Cizi.Value / iKurz
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Same chain as Prepocet_Cizi, but starting from the own-currency unit price. It then converts
    ''' to foreign with the opposite operator. For example, an own unit price of 1250 with iKurz 25
    ''' and iDivide False gives a foreign unit price of 50. Any error is silently swallowed.
    ''' </summary>
    Private Sub Prepocet_Vlastni()

        Try
            If Loaded = False Then Exit Sub

            'cena celkem
            nm_Cena_Celkem.Value = nmeMnozstvi.Value * nm_Cena_MJ.Value

            'cena za mj po slevě
            nm_Cena_MJ_PoSleve.Value = nm_Cena_MJ.Value - (nm_Cena_MJ.Value / 100 * nm_Sleva_Procenta.Value)

            'cena celkem po slevě
            nm_Cena_PoSleve.Value = nm_Cena_Celkem.Value - (nm_Cena_Celkem.Value / 100 * nm_Sleva_Procenta.Value)

            'sleva castkou
            nm_Sleva_Castka.Value = nm_Cena_Celkem.Value - nm_Cena_PoSleve.Value

            ' Uses the inverse operator for each value of iDivide to the one Prepocet_Cizi uses.
            If iDivide = False Then

                ' Dividing here undoes the multiplication Prepocet_Cizi applies when iDivide is
                ' False, so the round trip returns the same figures apart from rounding.
                nm_Cena_MJ_Cizi.Value = nm_Cena_MJ.Value / iKurz
                nm_Cena_Celkem_Cizi.Value = nm_Cena_Celkem.Value / iKurz
                nm_Sleva_Castka_Cizi.Value = nm_Sleva_Castka.Value / iKurz
                nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_PoSleve.Value / iKurz
                nm_Cena_PoSleve_Cizi.Value = nm_Cena_PoSleve.Value / iKurz

            Else
                nm_Cena_MJ_Cizi.Value = nm_Cena_MJ.Value * iKurz
                nm_Cena_Celkem_Cizi.Value = nm_Cena_Celkem.Value * iKurz
                nm_Sleva_Castka_Cizi.Value = nm_Sleva_Castka.Value * iKurz
                nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_PoSleve.Value * iKurz
                nm_Cena_PoSleve_Cizi.Value = nm_Cena_PoSleve.Value * iKurz
            End If

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Despite the ValueChanged names, these handlers run on Leave, so recalculation happens once,
    ''' when focus moves away. Foreign-currency fields, the quantity and the percentage trigger
    ''' Prepocet_Cizi.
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

    ''' <summary>
    ''' Own-currency fields trigger Prepocet_Vlastni instead, so the last edited side is the one
    ''' kept.
    ''' </summary>
    Private Sub nm_Cena_MJ_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_Celkem_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Sleva_Castka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_PoSleve_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve.Leave
        Prepocet_Vlastni()
    End Sub

#End Region

#Region " funkce pro vsechny polozky "

    ''' <summary>
    ''' Selecting the whole value on focus lets typing replace it rather than insert into it. Each
    ''' numeric field below does the same.
    ''' </summary>
    Private Sub nmeMnozstvi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.GotFocus
        nmeMnozstvi.SelectAll()
    End Sub

    Private Sub nm_Cena_MJ_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_Cizi.GotFocus
        nm_Cena_MJ_Cizi.SelectAll()
    End Sub

    Private Sub nm_Cena_Celkem_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem_Cizi.GotFocus
        nm_Cena_Celkem_Cizi.SelectAll()
    End Sub

    Private Sub nm_Sleva_Castka_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka_Cizi.GotFocus
        nm_Sleva_Castka_Cizi.SelectAll()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve_Cizi.GotFocus
        nm_Cena_MJ_PoSleve_Cizi.SelectAll()
    End Sub

    Private Sub nm_Cena_PoSleve_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_Cizi.GotFocus
        nm_Cena_PoSleve_Cizi.SelectAll()
    End Sub

    Private Sub nm_Cena_MJ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ.GotFocus
        nm_Cena_MJ.SelectAll()
    End Sub

    Private Sub nm_Cena_Celkem_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem.GotFocus
        nm_Cena_Celkem.SelectAll()
    End Sub

    Private Sub nm_Sleva_Procenta_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Procenta.GotFocus
        nm_Sleva_Procenta.SelectAll()
    End Sub

    Private Sub nm_Sleva_Castka_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka.GotFocus
        nm_Sleva_Castka.SelectAll()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve.GotFocus
        nm_Cena_MJ_PoSleve.SelectAll()
    End Sub

    Private Sub nm_Cena_PoSleve_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve.GotFocus
        nm_Cena_PoSleve.SelectAll()
    End Sub

    ''' <summary>
    ''' Up and Down/Enter walk a fixed chain: TxtZaloha, quantity, foreign unit price, foreign
    ''' total, percentage, foreign discount amount, then a button. Up goes back along the same
    ''' chain.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown

        Select Case e.KeyData
            Case Keys.Up
                TxtZaloha.Focus()
                TxtZaloha.SelectAll()
            Case Keys.Down
                nm_Cena_MJ_Cizi.Focus()
            Case Keys.Enter
                nm_Cena_MJ_Cizi.Focus()
        End Select
    End Sub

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

    Private Sub nm_Cena_Celkem_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_Celkem_Cizi.KeyDown

        Select Case e.KeyData
            Case Keys.Up
                nm_Cena_MJ_Cizi.Focus()
            Case Keys.Down
                nm_Sleva_Procenta.Focus()
            Case Keys.Enter
                nm_Sleva_Procenta.Focus()
        End Select

    End Sub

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

    ''' <summary>
    ''' End of the chain. Add mode goes to BtnRetry, editing an existing row goes to BtnOK.
    ''' </summary>
    Private Sub nm_Sleva_Castka_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Sleva_Castka_Cizi.KeyDown

        Select Case e.KeyData
            Case Keys.Up
                nm_Sleva_Procenta.Focus()
            Case Keys.Down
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
    ''' Activated runs each time the form becomes active, so focus is reset whenever the user
    ''' returns to the dialog. Add mode starts on the name field, editing starts on the quantity.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If AddNewMode Then
                TxtZaloha.Focus()
            Else
                nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
            End If

        Catch
        End Try
    End Sub

    Private Sub CboSluzba_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If Microsoft.VisualBasic.Asc(e.KeyChar) = CInt(Keys.Enter) Then
                nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
            End If

        Catch
        End Try
    End Sub

#End Region

#Region " predkontace "

    ''' <summary>
    ''' Passes this row's iID to Accounting.UI.EditPredkontace_PolozkaDokladu. No control on this
    ''' form is updated afterwards.
    ''' </summary>
    Private Sub BtnPredkontace_Click(sender As Object, e As EventArgs)
        Accounting.UI.EditPredkontace_PolozkaDokladu(iID)
    End Sub

#End Region

End Class
