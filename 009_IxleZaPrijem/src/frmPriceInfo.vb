' Shows the detailed amount breakdown of one received document, read by its ID, in both the
' domestic and the foreign currency, together with the exchange rates, the VAT breakdowns and the
' advances. The constructor stores the ID and display type and then calls Nacist. Nacist is the
' single load and reload path: it fills every field and passes the ID on to the Dph1, Dph2 and
' Zalohy1 controls. Editing advances, or confirming either exchange-rate dialog, changes the
' stored data and then calls Nacist again so the form shows the new figures.
Option Explicit On
Option Strict Off
Imports Core
Public Class frmPriceInfo
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Stays -1 until the constructor assigns it; the query, the sub-controls and both rate dialogs
    ''' all use this value.
    ''' </summary>
    Dim iID As Integer = -1
    ''' <summary>
    ''' Passed to both VAT breakdowns and to the exchange-rate dialog; the ZAHRANICNI value also
    ''' hides the VAT-rate button.
    ''' </summary>
    Dim iTypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.TUZEMSKE

    Public Sub New(ByVal ID As Integer, ByVal TypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek)
        MyBase.New()

        'Cette methode est requise par le concepteur Windows Form.
        InitializeComponent()

        ' Must be assigned before Nacist runs, because the SQL statement is built from it.
        iID = ID
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        iTypZobrazeni = TypZobrazeni
        ' Hides only the VAT-rate button; BtnZmenitKurz stays available for both display types.
        If iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.ZAHRANICNI Then
            btnZmenitKurzDPH.Visible = False
        End If
        ' The first load runs inside the constructor, before the window handle exists, which is
        ' why the not-found branch cannot always close the form directly.
        Nacist()
    End Sub
    Private Sub Nacist()
        ' Starts as Nothing so the Finally block can pass it to Close even if ExecuteReader is
        ' never reached.
        Dim ADODB_rs_ As SqlClient.SqlDataReader = Nothing
        Dim ADODB_cmd As New SqlClient.SqlCommand
        ' DoEvents before and after the cursor change lets the wait cursor paint before the
        ' blocking database work starts.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            ADODB_cmd.CommandText = "SELECT * from DOKLADY where ID=" & iID
            ADODB_cmd.Connection = Core.NETCore.Database.Connection()
            ADODB_rs_ = ADODB_cmd.ExecuteReader()

            If ADODB_rs_.Read() Then
                ' Appending "" turns a DBNull into an empty string, and Val of that is 0. A kind
                ' matching no case leaves Description as it was.
                Select Case CInt(Val(ADODB_rs_("ID_DruhDokladu") & ""))
                    Case Core.NETCore.TypDokladu.DruhyDokladu.Faktury
                        IxlezaCaption1.Description = "Detailní rozpis částek pro doklad: " & "FA - " & Trim(ADODB_rs_("Cislo_Interni") & "")
                    Case Core.NETCore.TypDokladu.DruhyDokladu.DobropisFaktury
                        IxlezaCaption1.Description = "Detailní rozpis částek pro doklad: " & "DF - " & Trim(ADODB_rs_("Cislo_Interni") & "")
                    Case Core.NETCore.TypDokladu.DruhyDokladu.Pokuta_
                        IxlezaCaption1.Description = "Detailní rozpis částek pro doklad: " & "P - " & Trim(ADODB_rs_("Cislo_Interni") & "")
                End Select
                ' Copies Caption, not the Description just set, into the window title.
                Me.Text = IxlezaCaption1.Caption

                ' The format uses spaces as literal group separators. For example, 1234567.5
                ' becomes "1 234 567.50", with the current culture's decimal separator.
                nm_BezDPH.Text = Format(NETCore.Database.cSysnum(ADODB_rs_("Castka_Zaklad") & ""), "# ### ##0.00")
                nm_DPH.Text = Format(NETCore.Database.cSysnum(ADODB_rs_("Castka_DPH") & ""), "# ### ##0.00")

                nm_sDPH.Text = Format(NETCore.Database.cSysnum(ADODB_rs_("Castka_Celkem") & ""), "# ### ##0.00")
                nm_Zaokrouhleni.Text = Format(NETCore.Database.cSysnum(ADODB_rs_("Castka_Zaokrouhleni") & ""), "# ### ##0.00")
                nm_Zalohy.Text = Format(NETCore.Database.cSysnum(ADODB_rs_("Castka_Zaloha") & ""), "# ### ##0.00")
                nm_Celkem.Text = Format(NETCore.Database.cSysnum(ADODB_rs_("Castka") & ""), "# ### ##0.00")

                ' These six fields repeat the amounts above using the _Cizi columns, i.e. the
                ' foreign-currency values.
                nm_BezDPH_Cizi.Text = Format(NETCore.Database.cSysnum(ADODB_rs_("Castka_Zaklad_Cizi") & ""), "# ### ##0.00")
                nm_DPH_Cizi.Text = Format(NETCore.Database.cSysnum(ADODB_rs_("Castka_DPH_Cizi") & ""), "# ### ##0.00")
                nm_sDPH_Cizi.Text = Format(NETCore.Database.cSysnum(ADODB_rs_("Castka_Celkem_Cizi") & ""), "# ### ##0.00")
                nm_Zaokrouhleni_Cizi.Text = Format(NETCore.Database.cSysnum(ADODB_rs_("Castka_Zaokrouhleni_Cizi") & ""), "# ### ##0.00")
                nm_Zalohy_Cizi.Text = Format(NETCore.Database.cSysnum(ADODB_rs_("Castka_Zaloha_Cizi") & ""), "# ### ##0.00")
                nm_Celkem_Cizi.Text = Format(NETCore.Database.cSysnum(ADODB_rs_("Castka_Cizi") & ""), "# ### ##0.00")
                ' Selects one of three info messages. The _BezDPH flag is read only when
                ' Je_Zahranicni is 1, and a null flag counts as 0, so it falls into the last
                ' branch.
                If Val(ADODB_rs_("Je_Zahranicni") & "") = 1 Then
                    If Val(ADODB_rs_("Je_Zahranicni_BezDPH") & "") = 1 Then
                        InfoLabel1.InfoType = InfoLabel.InfoLabelType.Message
                        InfoLabel1.SetInfoText(LocalizedString(1323), 0)
                    Else
                        InfoLabel1.InfoType = InfoLabel.InfoLabelType.Message
                        InfoLabel1.SetInfoText(LocalizedString(1324), 0)
                    End If
                Else
                    InfoLabel1.InfoType = InfoLabel.InfoLabelType.Message
                    InfoLabel1.SetInfoText(LocalizedString(1325), 0)
                End If
                ' Each breakdown receives both the domestic (ID_Mena) and the foreign
                ' (ID_Mena_Cizi) currency IDs.
                Dph1.Nacist(iID, Val(ADODB_rs_("ID_Mena") & ""), Val(ADODB_rs_("ID_Mena_Cizi") & ""), iTypZobrazeni)
                ' Both breakdowns take the items of this document or delivery note (iTypZobrazeni), so
                ' Dph1 and Dph2 differ only by the Typ (currency) each has in the designer.
                Dph2.Nacist(iID, Val(ADODB_rs_("ID_Mena") & ""), Val(ADODB_rs_("ID_Mena_Cizi") & ""), iTypZobrazeni)
                ' The advances control needs the contact and the foreign currency. Its edits come
                ' back through OdEdit.
                Zalohy1.Nacist(iID, Val(ADODB_rs_("ID_Kontakt") & ""), Val(ADODB_rs_("ID_Mena_Cizi") & ""))
                ' Because Nacist runs again after every edit, both branches set the read-only flag
                ' and the warning explicitly, so the previous state cannot linger.
                If Core.NETCore.Doklady.LevelLock.LockState(iID, Core.NETCore.Doklady.LevelLock.LevelLockLevels.RelaceUhrady) Then
                    Zalohy1.iReadOnly = True
                    InfoLabel2.InfoType = InfoLabel.InfoLabelType.Warning
                    InfoLabel2.SetInfoText("Doklad je uzamčen. Nelze provádět změny", 0)
                Else
                    Zalohy1.iReadOnly = False
                    InfoLabel2.ResetInfoText()
                End If

                ' Index 2 of the code-list item fills every foreign-currency label and index 1
                ' fills the text box. The lookup runs once and the other labels copy its text.
                LblMena_Cizi_1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(Val(ADODB_rs_("ID_Mena_Cizi") & "")), 2)
                LblMena_Cizi_2.Text = LblMena_Cizi_1.Text
                LblMena_Cizi_4.Text = LblMena_Cizi_1.Text
                LblMena_Cizi_5.Text = LblMena_Cizi_1.Text
                LblMena_Cizi_6.Text = LblMena_Cizi_1.Text
                LblMena_Cizi_7.Text = LblMena_Cizi_1.Text

                TxtMena_Cizi.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(Val(ADODB_rs_("ID_Mena_Cizi") & "")), 1)

                ' Same pattern for the domestic currency; LblMena_Nase_1 is set last from the same
                ' value.
                LblMena_Nase_2.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(Val(ADODB_rs_("ID_Mena") & "")), 2)
                LblMena_Nase_3.Text = LblMena_Nase_2.Text
                LblMena_Nase_4.Text = LblMena_Nase_2.Text
                LblMena_Nase_5.Text = LblMena_Nase_2.Text
                LblMena_Nase_6.Text = LblMena_Nase_2.Text
                LblMena_Nase_1.Text = LblMena_Nase_2.Text
                TxtMena_Nase.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(Val(ADODB_rs_("ID_Mena") & "")), 1)

                ' Rates keep four decimals; for example, 25.5 becomes "25.5000".
                TxtKurz.Text = Format(NETCore.Database.cSysnum(ADODB_rs_("Kurz") & ""), "#0.0000")
                txtKurzDPH.Text = Format(NETCore.Database.cSysnum(ADODB_rs_("Kurz_DPH") & ""), "#0.0000")
            Else
                ' No row was found for the ID, so the form reports this and returns Cancel to the
                ' caller of ShowDialog.
                Ixleza.Controls.UI.MsgboxTranslated(LocalizedString(916), MsgBoxStyle.Information, Nothing, "")
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                ' On a reload the handle exists and the form closes at once. During the
                ' constructor's first load it does not exist yet, so closing is deferred to the
                ' Load event.
                If Me.IsHandleCreated Then
                    Me.Close()
                Else
                    AddHandler Me.Load, Sub(s As Object, ev As EventArgs) Me.Close()
                End If
            End If
        Catch ex As Exception
            ' The exception is handled here rather than rethrown, so the Finally block and the
            ' cursor reset below still run.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success, on failure and on the not-found path; the reader may still be
            ' Nothing here.
            NETCore.Database.Close(ADODB_rs_, ADODB_cmd)
        End Try
        ' Placed after the Try block so the default cursor returns even when loading failed.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    Private Sub btnZalohy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZalohy.Click
        ' Only switches to the advances tab; the advances themselves were already loaded by
        ' Nacist.
        tbMain.Tabs("zalohy").Selected = True
    End Sub
    ''' <summary>
    ''' The amounts passed with the event are not used. The stored totals are recalculated for the
    ''' document and then reread, so the summary includes the changed advances.
    ''' </summary>
    Private Sub Zalohy1_OdEdit(ByVal Sender As Object, ByVal e As EventArgs, ByVal Castka As Double, ByVal CastkaCizi As Double) Handles Zalohy1.OdEdit
        Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(iID)
        Nacist()
    End Sub
    Private Sub BtnZmenitKurz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnZmenitKurz.Click
        ' When the permission check returns False, nothing else runs.
        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(274) = False Then Return
        Dim A As New Tools_ZmenaKurzu(iID, iTypZobrazeni)
        Dim DR As DialogResult = A.ShowDialog
        If DR = Windows.Forms.DialogResult.OK Then
            ' Rebooking, first in the ledger and then in VAT accounting, happens only on Yes. The
            ' reload follows on any OK, so the new rate shows even if the user declines rebooking.
            If Ixleza.Controls.UI.MsgboxTranslated(LocalizedString(941), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Core.NETCore.Accounting.Uctovani.PreuctovatDoklad(iID)
                Core.NETCore.Accounting.VAT.VATAccounting.PreuctovatDoklad(iID)
            End If
            Nacist()
        End If
    End Sub

    Private Sub btnZmenitKurzDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZmenitKurzDPH.Click
        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(274) = False Then Return
        ' The VAT-rate dialog receives only the ID, not the display type.
        Dim A As New Tools_ZmenaKurzuDPH(iID)
        Dim DR As DialogResult = A.ShowDialog
        If DR = Windows.Forms.DialogResult.OK Then
            ' Same confirmation and rebooking order as for the main exchange rate.
            If Ixleza.Controls.UI.MsgboxTranslated(LocalizedString(941), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Core.NETCore.Accounting.Uctovani.PreuctovatDoklad(iID)
                Core.NETCore.Accounting.VAT.VATAccounting.PreuctovatDoklad(iID)
            End If
            Nacist()
        End If
    End Sub
End Class
