' Dialog that spreads an extra cost over the items of a received document, or of its delivery
' note, as a percentage. On opening it loads the document totals through UniversalController and
' the base amounts from DOKLADY. ValueChanged handlers keep four amount editors and the percentage
' editor in step, each acting only while its own control has focus, and they refresh a read-only
' preview of the resulting totals. Closing with OK checks that the percentage is non-zero, runs
' one UPDATE on DOKLADY_Polozky and, if any row changed, recalculates the whole document. The
' checkbox chooses between adding the share to item costs only and raising every item price by the
' percentage.
Imports IxleZa.Controls
Imports System.Windows.Forms
Imports nst = Core.NETCore
Imports Core.NETCore.Doklady
Imports Infragistics.Win
Imports System.Data.SqlClient

Public Class frmRozpusteniNakladu
    ''' <summary>
    ''' Document ID, -1 until the constructor stores the caller's value. It is used in the DOKLADY
    ''' lookup and, depending on iTypZobrazeni, as ID_Doklad or ID_DodaciList in the item update.
    ''' </summary>
    Private iIDDoklad As Integer = -1
    ''' <summary>
    ''' Decides which DOKLADY_Polozky column the update filters on: Doklad matches ID_Doklad, and
    ''' any other value matches ID_DodaciList.
    ''' </summary>
    Private iTypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Doklad
    ''' <summary>
    ''' Base amounts that NactiCastkuZaklad reads from DOKLADY. They stay 0 if the row is missing or
    ''' the read fails, and they are the divisors when the base-amount editors compute the
    ''' percentage.
    ''' </summary>
    Private iCastkaZaklad As Double
    Private iCastkaZakladCizi As Double
    ''' <summary>
    ''' Document totals and currency IDs. Castka and Castka_Cizi are the divisors for the amount
    ''' editors and the starting point of the preview.
    ''' </summary>
    Private iCena As UniversalController.CastkaDokladu
    Public Sub New(ByVal IDDoklad As Integer, ByVal TypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        iIDDoklad = IDDoklad
        iTypZobrazeni = TypZobrazeni

        ' Nacist must run before SetButtonLayout, which compares the currency labels that Nacist
        ' fills.
        Me.Nacist()

        SetButtonLayout()

    End Sub


    Private Sub Nacist()
        Try

            ' The totals are loaded first because the preview and the currency labels below read
            ' from iCena.
            iCena = Core.NETCore.Doklady.UniversalController.Castka(iIDDoklad)

            ' The base amounts are read before the preview, which adds to them.
            NactiCastkuZaklad()
            NahledCastekDokladu()

            ' Each currency code is copied to four labels so every amount row shows its unit.
            lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency(iCena.IDMena).Zkratka
            lblMena_2.Text = lblMena.Text
            lblMena_3.Text = lblMena.Text
            lblMena_4.Text = lblMena.Text

            lblMenaCizi.Text = Core.NETCore.WorldRegions.Currency.Currency(iCena.IDMenaCizi).Zkratka
            lblMenaCizi_2.Text = lblMenaCizi.Text
            lblMenaCizi_3.Text = lblMenaCizi.Text
            lblMenaCizi_4.Text = lblMenaCizi.Text


            ' Starts in the mode that raises prices. If the box was already unchecked, no
            ' CheckedChanged fires and the preview computed above stands.
            chkRozpustitDoPriplatku.Checked = False

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Applies the percentage to the items and recalculates the document totals only when the
    ''' update touched at least one row. Errors are reported and swallowed, so FormClosing still
    ''' lets the form close afterwards.
    ''' </summary>
    Private Sub Ulozit()

        ' DoEvents before and after the cursor change lets the wait cursor be painted before the
        ' long work starts.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        nst.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try
            If prepocetpolozek() Then
                '---------------------------
                ' PŘEPOČET CELÉHO DOKLADU
                '---------------------------
                Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(iIDDoklad)
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        nst.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Builds one UPDATE wrapped in BEGIN TRAN/COMMIT from nmProcento and returns True only when it
    ''' reports more than zero affected rows. An exception is passed to the error handler and
    ''' returns False, and the command is closed in every case.
    ''' </summary>
    Private Function prepocetpolozek() As Boolean
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        nst.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Dim Sql As New Core.IxlezaSQLCommand

        Try

            ' Checked: the percentage of each item's discounted total is added as cost, and sale
            ' prices are left unchanged. Example: Cena_Celkem_PoSleve 200, 5 % and Mnozstvi_Prijem
            ' 4 add 10 to Cena_Naklady and 10 / 4 = 2.5 to Cena_MJ_Nakupni. Items with zero
            ' received quantity keep their unit purchase price, which avoids a division by zero,
            ' but they still get the cost.
            If chkRozpustitDoPriplatku.Checked Then


                'Rozpustit do příplatku

                Sql.CommandText = "BEGIN " & _
                                  " TRAN " & _
                                  "   UPDATE " & _
                                  "    DOKLADY_Polozky SET " & _
                                  "                              Cena_MJ_Nakupni = CASE WHEN Mnozstvi_Prijem = 0 THEN Cena_MJ_Nakupni ELSE Cena_MJ_Nakupni + (Cena_Celkem_PoSleve / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & ") / Mnozstvi_Prijem END , " & _
                                  "                   " & _
                                  "                   Cena_Naklady = Cena_Naklady + (Cena_Celkem_PoSleve / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & ") , " & _
                                  "                   Cena_Naklady_Cizi = Cena_Naklady_Cizi + (Cena_Celkem_PoSleve_Cizi / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & ")  " & _
                                  "FROM         DOKLADY_Polozky " & _
                                  "WHERE      " & IIf(iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Doklad, " ID_Doklad=" & iIDDoklad & " ", " ID_DodaciList=" & iIDDoklad & " ") & _
                                  " " & _
                                  "COMMIT     "


                ' A long timeout lets large documents finish the update.
                Sql.CommandTimeout = 600000

                ' A count of zero, for example when no items match, makes Ulozit skip the document
                ' recalculation.
                If Sql.ExecuteNonQuery > 0 Then
                    prepocetpolozek = True
                Else
                    prepocetpolozek = False
                End If

            Else

                ' Unchecked: every domestic and foreign price, discount and VAT column of the
                ' items is multiplied by (1 + percentage / 100). For example, 5 % turns 200 into
                ' 200 + 200 / 100 * 5 = 210. Cena_Naklady and Cena_Naklady_Cizi are not touched in
                ' this branch.
                Sql.CommandText = "BEGIN " & _
                                  " TRAN " & _
                                  "   UPDATE " & _
                                  "    DOKLADY_Polozky SET " & _
                                  "                              Cena_MJ_Pult=Cena_MJ_Pult + (Cena_MJ_Pult / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & "), " & _
                                  "                   Cena_MJ= Cena_MJ + (Cena_MJ / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & "), " & _
                                  "                   Cena_Celkem= Cena_Celkem + (Cena_Celkem / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & ") , " & _
                                  "                   Sleva_Castka= Sleva_Castka + (Sleva_Castka / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & ") , " & _
                                  "                   Cena_MJ_PoSleve= Cena_MJ_PoSleve + (Cena_MJ_PoSleve / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & ") , " & _
                                  "                   Cena_Celkem_PoSleve= Cena_Celkem_PoSleve + (Cena_Celkem_PoSleve / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & "), " & _
                                  "                   Cena_MJ_Nakupni= Cena_MJ_Nakupni + (Cena_MJ_Nakupni / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & ") , " & _
                                  "                   Cena_MJ_Skladova= Cena_MJ_Skladova + (Cena_MJ_Skladova / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & ") , " & _
                                  "                   Cena_MJ_DPH= Cena_MJ_DPH + (Cena_MJ_DPH / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & ") , " & _
                                  "                   Cena_Celkem_DPH= Cena_Celkem_DPH + (Cena_Celkem_DPH / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & ") , " & _
                                  "                   " & _
                                  "                   Cena_MJ_Cizi= Cena_MJ_Cizi + (Cena_MJ_Cizi / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & ") , " & _
                                  "                   Cena_Celkem_Cizi= Cena_Celkem_Cizi  + (Cena_Celkem_Cizi / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & ") , " & _
                                  "                   Sleva_Castka_Cizi= Sleva_Castka_Cizi + (Sleva_Castka_Cizi / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & ") , " & _
                                  "                   Cena_MJ_PoSleve_Cizi= Cena_MJ_PoSleve_Cizi + (Cena_MJ_PoSleve_Cizi / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & ") , " & _
                                  "                   Cena_Celkem_PoSleve_Cizi= Cena_Celkem_PoSleve_Cizi + (Cena_Celkem_PoSleve_Cizi / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & ") , " & _
                                  "                   Cena_Celkem_DPH_Cizi= Cena_Celkem_DPH_Cizi + (Cena_Celkem_DPH_Cizi / 100 * " & Core.NETCore.Database.cSQLnum(nmProcento.Value, 6, 0) & ")  " & _
                                  "FROM         DOKLADY_Polozky " & _
                                  "WHERE      " & IIf(iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Doklad, " ID_Doklad=" & iIDDoklad & " ", " ID_DodaciList=" & iIDDoklad & " ") & _
                                  " " & _
                                  "COMMIT     "


                Sql.CommandTimeout = 600000

                If Sql.ExecuteNonQuery > 0 Then
                    prepocetpolozek = True
                Else
                    prepocetpolozek = False
                End If

            End If

        Catch ex As Exception
            ' A failure is reported as no change, so no recalculation follows.
            prepocetpolozek = False
            nst.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Sql)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        nst.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Function


    ''' <summary>
    ''' Only sets the result. Validation and saving happen in FormClosing, which can still cancel
    ''' the close.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the percentage is checked because both update statements read nmProcento alone. Amounts
    ''' typed into the other editors reach it through their ValueChanged handlers.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        If nmProcento.Value = 0 Then

            Ixleza.Controls.UI.MsgboxTranslated("Není zadána částka ani procento pro rozpuštění nákladů.", MsgBoxStyle.Information, Nothing, "")

            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Reads Castka_Zaklad and Castka_Zaklad_Cizi of the document. Both fields are reset to 0
    ''' first, so a missing row or a failed read leaves zero rather than earlier values.
    ''' </summary>
    Private Sub NactiCastkuZaklad()
        Dim Sql As New Core.IxlezaSQLCommand
        Dim dr As SqlDataReader = Nothing

        iCastkaZaklad = 0
        iCastkaZakladCizi = 0

        Try

            ' The nolock hint means the read does not wait on locks held by other transactions.
            Sql.CommandText = "" & vbLf & _
                              " SELECT      Castka_Zaklad, Castka_Zaklad_Cizi " & vbLf & _
                              " FROM        DOKLADY with (nolock) " & vbLf & _
                              " WHERE       ID=" & iIDDoklad

            dr = Sql.ExecuteReader

            If dr.Read Then
                iCastkaZaklad = Core.NETCore.Database.cSysnum(dr.Item("Castka_Zaklad") & "")
                iCastkaZakladCizi = Core.NETCore.Database.cSysnum(dr.Item("Castka_Zaklad_Cizi") & "")
            End If


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The reader is closed before its command.
            If dr IsNot Nothing Then dr.Close()
            Core.NETCore.Database.Close(Sql)
        End Try
    End Sub

    ''' <summary>
    ''' Only an OK result saves. A failed validation cancels the close and keeps the dialog open,
    ''' and any other result closes without touching the items.
    ''' </summary>
    Private Sub Tools_ZmenaKurzu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                Else
                    e.Cancel = True
                End If
        End Select
    End Sub

    Private Sub optProcento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetButtonLayout()
    End Sub

    Private Sub OptCastka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Resets the dialog to its starting state: it unchecks the checkbox, enables the percentage
    ''' and foreign-currency editors, and keeps the four preview editors read-only.
    ''' </summary>
    Private Sub SetButtonLayout()
        chkRozpustitDoPriplatku.Checked = False
        nmProcento.Enabled = True
        nmCastkaZakladCizi.Enabled = True
        nmCastkaCizi.Enabled = True

        ' When the two currency codes match, the domestic amount editors are disabled and amounts
        ' are entered through the foreign ones.
        If lblMena.Text = lblMenaCizi.Text Then
            nmCastkaZaklad.Enabled = False
            nmCastka.Enabled = False

        Else
            nmCastkaZaklad.Enabled = True
            nmCastka.Enabled = True

        End If

        nmDokladCastka.Enabled = False
        nmDokladCastkaCizi.Enabled = False
        nmDokladCastkaZaklad.Enabled = False
        nmDokladCastkaZakladCizi.Enabled = False


    End Sub

    ''' <summary>
    ''' An extra base amount sets the percentage to 100 * amount / base, and the other three amounts
    ''' are derived from it. Example: base 1000 and amount 50 give 5 %. With Castka 1210 and
    ''' Castka_Cizi 48.4, the foreign base amount is 50 * 48.4 / 1210 = 2, nmCastka is 60.5 and
    ''' nmCastkaCizi is 2.42.
    ''' </summary>
    Private Sub nmCastkaZaklad_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmCastkaZaklad.ValueChanged
        Try
            ' The Focused test stops a feedback loop. The assignments below fire the other
            ' editors' ValueChanged, but those handlers do nothing because their controls lack
            ' focus.
            If nmCastkaZaklad.Focused Then

                ' The expression reduces to 100 * value / iCastkaZaklad. With a zero base the
                ' quotient is not a finite number, and any exception that follows goes to the
                ' error handler.
                nmProcento.Value = (100 / iCastkaZaklad) * ((iCastkaZaklad + nmCastkaZaklad.Value) - iCastkaZaklad)

                nmCastkaZakladCizi.Value = (nmCastkaZaklad.Value * iCena.Castka_Cizi) / iCena.Castka
                nmCastka.Value = (iCena.Castka * nmProcento.Value) / 100
                nmCastkaCizi.Value = (iCena.Castka_Cizi * nmProcento.Value) / 100

                NahledCastekDokladu()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors the base handler for the foreign base: the percentage is 100 * value /
    ''' iCastkaZakladCizi, and the domestic base amount is converted back through Castka /
    ''' Castka_Cizi.
    ''' </summary>
    Private Sub nmCastkaZakladCizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmCastkaZakladCizi.ValueChanged
        Try
            If nmCastkaZakladCizi.Focused Then
                nmProcento.Value = (100 / iCastkaZakladCizi) * ((iCastkaZakladCizi + nmCastkaZakladCizi.Value) - iCastkaZakladCizi)
                nmCastkaZaklad.Value = (nmCastkaZakladCizi.Value * iCena.Castka) / iCena.Castka_Cizi
                nmCastka.Value = (iCena.Castka * nmProcento.Value) / 100
                nmCastkaCizi.Value = (iCena.Castka_Cizi * nmProcento.Value) / 100

                NahledCastekDokladu()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Works from an extra amount on the document total. The percentage is 100 * value / Castka,
    ''' the foreign amount uses the Castka_Cizi / Castka ratio, and both base amounts are that
    ''' percentage of their bases. Example: Castka 2000 and 100 typed in give 5 %, so a base of 1000
    ''' yields 50.
    ''' </summary>
    Private Sub nmCastka_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmCastka.ValueChanged
        Try

            If nmCastka.Focused Then
                nmProcento.Value = (100 / iCena.Castka) * ((iCena.Castka + nmCastka.Value) - iCena.Castka)
                nmCastkaCizi.Value = (nmCastka.Value * iCena.Castka_Cizi) / iCena.Castka
                nmCastkaZaklad.Value = (iCastkaZaklad * nmProcento.Value) / 100
                nmCastkaZakladCizi.Value = (iCastkaZakladCizi * nmProcento.Value) / 100

                NahledCastekDokladu()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub


    ''' <summary>
    ''' Same chain as nmCastka, but it starts from the foreign total and divides by Castka_Cizi.
    ''' </summary>
    Private Sub nmCastkaCizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmCastkaCizi.ValueChanged

        Try

            If nmCastkaCizi.Focused Then

                nmProcento.Value = (100 / iCena.Castka_Cizi) * ((iCena.Castka_Cizi + nmCastkaCizi.Value) - iCena.Castka_Cizi)
                nmCastka.Value = (nmCastkaCizi.Value * iCena.Castka) / iCena.Castka_Cizi

                nmCastkaZaklad.Value = (iCastkaZaklad * nmProcento.Value) / 100
                nmCastkaZakladCizi.Value = (iCastkaZakladCizi * nmProcento.Value) / 100

                NahledCastekDokladu()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the read-only preview of document totals. When the cost is only spread into the items,
    ''' the sale amounts do not change, so the current totals are shown. Otherwise each total is the
    ''' current value plus the extra amount from its editor.
    ''' </summary>
    Private Sub NahledCastekDokladu()

        If chkRozpustitDoPriplatku.Checked Then


            nmDokladCastka.Value = iCena.Castka
            nmDokladCastkaCizi.Value = iCena.Castka_Cizi
            nmDokladCastkaZaklad.Value = iCastkaZaklad
            nmDokladCastkaZakladCizi.Value = iCastkaZakladCizi

        Else

            ' Example: Castka 2000 and nmCastka 100 preview as 2100.
            nmDokladCastka.Value = iCena.Castka + nmCastka.Value
            nmDokladCastkaCizi.Value = iCena.Castka_Cizi + nmCastkaCizi.Value
            nmDokladCastkaZaklad.Value = iCastkaZaklad + nmCastkaZaklad.Value
            nmDokladCastkaZakladCizi.Value = iCastkaZakladCizi + nmCastkaZakladCizi.Value

        End If

    End Sub

    ''' <summary>
    ''' Switching mode only refreshes the preview, and the editors keep their values.
    ''' </summary>
    Private Sub chkRozpustitDoPriplatku_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRozpustitDoPriplatku.CheckedChanged

        NahledCastekDokladu()

    End Sub

End Class
