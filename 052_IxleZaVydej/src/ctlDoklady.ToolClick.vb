' Runs the toolbar commands of a grid of issued documents. One handler dispatches on the tool key
' to document actions: open, copy, cancel, delete, pay, print, export, and bulk changes of
' customer, centre and delivery flag. Each action takes the document ID from the grid's "ID" cell,
' either from the first selected row or by looping over every selected row or Grd.SelectedIDs.
' Most branches that change data call Nacist afterwards. The bulk branches set a wait cursor on
' both this control and the main form. AktualizovatInfoDodavatel is the helper behind the
' RefreshDodavatel key, so its exceptions reach the handler's Catch.
Imports Core.NETCore.Doklady
Imports Core.NETCore.Payments
Imports Core.NETCore
Imports Core.Uhrady.Uhrada
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore.Tisk
Imports Core.NETCore.Database
Imports Core.NETCore.Users
Imports Core.NETCore.DBTools
Imports Core.NETCore.Exporting
Imports System.Data.SqlClient
Imports IxleZa.Vydej.Export.ExportProcad
Imports System.Collections.Generic
Imports Ixleza.Controls

Partial Public Class ctlDoklady
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Every tool key is handled here. Most cases act on Selected.Rows(0); with no row selected,
    ''' that index throws, the Catch ends the click showing the error message, and Finally still
    ''' resets the cursor.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' A key that matches no Case does nothing beyond the Finally block.
            Select Case e.Tool.Key
                Case "Add"
                    ' The new document is created for the contact held in iIDKontakt, and no grid
                    ' row is read. Unlike the other create branches, this one does not call
                    ' Nacist.
                    Vydane.Doklad.GetNew.Add(Me.iIDKontakt)
                Case "Edit"
                    ' Val tolerates text: "123abc" becomes 123 and a non-numeric value becomes 0.
                    ' The CType conversion in the next branches throws instead.
                    Vydane.Doklad.GetNew.Open(CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value)))
                Case "Storno"
                    ' CType to Integer throws on DBNull or on non-numeric text, which ends in the
                    ' Catch. Nacist runs only when Storno returns True.
                    If Vydane.Doklad.GetNew.Storno(CType(Grd.Selected.Rows(0).Cells("ID").Value, Integer)) = True Then
                        Nacist()
                    End If
                Case "CreateStornoDoklad"
                    ' The three Copy branches differ only in the kind and in the first two
                    ' Booleans. CreateStornoDoklad keeps the document's own kind from
                    ' UniversalController.Druh with True, True. CreateDobropis forces
                    ' Druhy.Dobropis with True, False. CreateCopy keeps the kind with False,
                    ' False. A returned value above 0 triggers Nacist.
                    If Core.NETCore.Doklady.Vydane.Doklad.Copy(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, CType(Grd.Selected.Rows(0).Cells("ID").Value, Integer), UniversalController.Druh(CType(Grd.Selected.Rows(0).Cells("ID").Value, Integer)), True, True, True, True, True) > 0 Then
                        Nacist()
                    End If
                Case "CreateDobropis"
                    If Core.NETCore.Doklady.Vydane.Doklad.Copy(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, CType(Grd.Selected.Rows(0).Cells("ID").Value, Integer), Vydane.Enums.Druhy.Dobropis, True, False, True, True, True) > 0 Then
                        Nacist()
                    End If
                Case "CreateCopy"
                    If Core.NETCore.Doklady.Vydane.Doklad.Copy(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, CType(Grd.Selected.Rows(0).Cells("ID").Value, Integer), UniversalController.Druh(CType(Grd.Selected.Rows(0).Cells("ID").Value, Integer)), False, False, True, True, True) > 0 Then
                        Nacist()
                    End If
                Case "Delete"
                    ' Delete returns a Boolean, and only True calls Nacist.
                    If Vydane.Doklad.Delete(CType(Grd.Selected.Rows(0).Cells("ID").Value, Integer)) Then
                        Nacist()
                    End If
                Case "Export"
                    ' Access right 178 is checked first. Exit Sub still passes through Finally.
                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(178) = False Then Exit Sub

                    Exporting.DataExporter.ExportGrid(Grd)
                Case "Aktualizovat"
                    Me.Nacist()
                Case "mn_Uhrady"
                    Core.Uhrady.Uhrada.UHRADY_Show(CInt(Grd.Selected.Rows(0).Cells("ID").Value & ""))
                Case "Uhradit_Rozvoz"
                    ' The dialog here does not read the grid selection. Nacist runs only when it
                    ' returns OK.
                    If Core.NETCore.Users.User.MaPokladnu Then
                        Dim ufrm = New frmUhradaParagonu()
                        If ufrm.ShowDialog() = DialogResult.OK Then Nacist()

                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("Nemáte aktivní pokladnu. Nemůžete provádět úhradu paragonů.", MsgBoxStyle.Information, Nothing, "")
                    End If
                Case "EditFull"
                    ' Supervisor-only. The result of AdminEdit is ignored and Nacist is not
                    ' called.
                    If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                        Dim dlg As New AdminEdit(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
                        dlg.ShowDialog()
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1160), MsgBoxStyle.Information, Nothing, "")
                    End If
                Case "Print"
                    Dim frm_g As New Tisk_Faktury_Seznam
                    ' Tag is set before the form's Nacist runs, so that call already sees 0.
                    frm_g.Tag = 0
                    frm_g.Nacist()
                    frm_g.ShowDialog()

                Case "PrintList"
                    Dim datefrom_g, dateto_g As String
                    ' Both strings use the text form "DateTime (y, MM, dd, hh, mm, ss)". From
                    ' starts at 00:00:00 and To ends at 23:59:59, so the whole last day is
                    ' included. PadLeft gives two digits: month 3 and day 5 become "03, 05". The
                    ' year is not padded.
                    datefrom_g = "DateTime (" & IxlezaCaption1.DateFrom.Year & ", " & IxlezaCaption1.DateFrom.Month.ToString.PadLeft(2, "0"c) & ", " & IxlezaCaption1.DateFrom.Day.ToString.PadLeft(2, "0"c) & ", 00, 00, 00)"
                    dateto_g = "DateTime (" & IxlezaCaption1.DateTo.Year & ", " & IxlezaCaption1.DateTo.Month.ToString.PadLeft(2, "0"c) & ", " & IxlezaCaption1.DateTo.Day.ToString.PadLeft(2, "0"c) & ", 23, 59, 59)"
                    ' ParentForm must implement IForm, otherwise the cast throws an
                    ' InvalidCastException and the Catch handles it. CStr of DateTo uses the
                    ' current culture's format.
                    Core.Printing.UI.PrintDialogModal(100060, CStr(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko), CStr(IxlezaCaption1.DateTo), CType(CObj(ParentForm), Ixleza.Controls.IForm), -1, datefrom_g, dateto_g, String.Empty, String.Empty)
                Case "PrintListPartner"
                    Dim datefrom_g, dateto_g As String
                    datefrom_g = "DateTime (" & IxlezaCaption1.DateFrom.Year & ", " & IxlezaCaption1.DateFrom.Month.ToString.PadLeft(2, "0"c) & ", " & IxlezaCaption1.DateFrom.Day.ToString.PadLeft(2, "0"c) & ", 00, 00, 00)"
                    dateto_g = "DateTime (" & IxlezaCaption1.DateTo.Year & ", " & IxlezaCaption1.DateTo.Month.ToString.PadLeft(2, "0"c) & ", " & IxlezaCaption1.DateTo.Day.ToString.PadLeft(2, "0"c) & ", 23, 59, 59)"
                    ' This differs from PrintList only in the template number and in the extra
                    ' iIDKontakt parameter.
                    Core.Printing.UI.PrintDialogModal(100061, CStr(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko), CStr(IxlezaCaption1.DateTo), CType(CObj(ParentForm), Ixleza.Controls.IForm), -1, datefrom_g, dateto_g, CStr(iIDKontakt), String.Empty)
                Case "Predkontace"
                    Accounting.UI.ViewLikvidace(CInt(Grd.Selected.Rows(0).Cells("ID").Value), Accounting.Enums.TypVazbyDeniku.Doklad)
                Case "CreatePenaltyInvoice"
                    ' The penalty invoice is created only after a Yes. A returned ID above 0 is
                    ' opened in the editor before Nacist runs.
                    If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1161), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        Dim doklad As Integer = Vydane.Doklad.CreatePenaltyInvoice(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, CInt(Grd.Selected.Rows(0).Cells("ID").Value), True) ' Create penalty invoice
                        If doklad > 0 Then
                            Vydane.Doklad.GetNew.Open(doklad)
                            Nacist()
                        End If
                    End If

                Case "ImportPohledavekMimoIS"
                    ' The import dialog opens with the pohledavky_doklady kind and does not depend
                    ' on the grid selection.
                    Dim managed_ctl As Doklady.Importy.ImportZavazekPohledavka = New Doklady.Importy.ImportZavazekPohledavka(Doklady.Importy.ImportZavazekPohledavka.DruhImportu.pohledavky_doklady)
                    If managed_ctl.ShowDialog = DialogResult.OK Then
                        Nacist()
                    End If
                Case "Uhradit"

                    ' This check runs before the cursor is changed, so an early Exit leaves the
                    ' cursor untouched.
                    If Core.CurrentConnection.mdCurrent.User.IsSupervisor = False Then
                        Ixleza.Controls.UI.MsgboxTranslated("K tomuto je potřeba oprávnění SUPERVISOR.", MsgBoxStyle.OkOnly, Nothing, "")
                        Exit Sub
                    End If

                    ' The DoEvents calls around the cursor change let the UI repaint with the wait
                    ' cursor before the loop blocks the thread.
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor
                    Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
                    Application.DoEvents()

                    For I As Integer = 0 To Grd.Selected.Rows.Count - 1

                        ' The amounts are read separately for each selected row. A payment is
                        ' created only if either the domestic or the foreign remaining amount is
                        ' nonzero.
                        Dim Doklad As UniversalController.CastkaDokladu = UniversalController.Castka(CInt(Grd.Selected.Rows(I).Cells("ID").Value))

                        If Doklad.Castka_ZbyvaUhradit <> 0 Or Doklad.Castka_ZbyvaUhradit_Cizi <> 0 Then

                            ' The payment is dated Now and uses the foreign remaining amount and
                            ' currency. The rate is passed as 1 / Kurz, so a Kurz of 25 gives
                            ' 0.04.
                            Core.Uhrady.Uhrada.Create(CInt(Grd.Selected.Rows(I).Cells("ID").Value), -1, Payments.Enums.PaymentDocTypes.DocVydej, -1, Doklad.IDMenaCizi, Doklad.Castka_ZbyvaUhradit_Cizi, Now(), "", False, 1 / Doklad.Kurz, False)

                        End If

                    Next
                    ' Nacist runs once after all selected rows are processed. An exception
                    ' mid-loop skips it, and payments created for earlier rows remain.
                    Nacist()

                Case "FiskalSetPrinted"
                    If Ixleza.Controls.UI.MsgboxTranslated("Nastavit vybranému dokladu příznak ""Tisknuto přes fiskální modul""?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        ' Val reduces the cell to a number before it is concatenated, so an empty
                        ' cell yields "WHERE ID=0".
                        Dim SQLCommand As SqlCommand = New SqlCommand("UPDATE DOKLADY SET PrintedOnFiskal=1 WHERE ID=" & Val(Grd.Selected.Rows(0).Cells("ID").Value & ""), Core.NETCore.Database.Connection)
                        Try
                            ' Close runs in Finally even if the update throws. The exception then
                            ' reaches the outer Catch and Nacist is skipped.
                            SQLCommand.ExecuteNonQuery()
                        Finally
                            Database.Close(SQLCommand)
                        End Try
                        Nacist()
                    End If
                Case "FiskalUnSetPrinted"
                    If Ixleza.Controls.UI.MsgboxTranslated("Odstranit vybranému dokladu příznak ""Tisknuto přes fiskální modul""?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        ' This mirrors FiskalSetPrinted, setting the flag to 0.
                        Dim SQLCommand As SqlCommand = New SqlCommand("UPDATE DOKLADY SET PrintedOnFiskal=0 WHERE ID=" & Val(Grd.Selected.Rows(0).Cells("ID").Value & ""), Core.NETCore.Database.Connection)
                        Try
                            SQLCommand.ExecuteNonQuery()
                        Finally
                            Database.Close(SQLCommand)
                        End Try
                        Nacist()
                    End If

                Case "PrepocetBonus"
                    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                        ' Points are recounted one row at a time. An exception stops the loop,
                        ' leaves earlier rows recounted and skips the "Hotovo" message.
                        Core.NETCore.BonusSystem.BonusPoints.RecountPoints(CInt(Grd.Selected.Rows(i).Cells("ID").Value))
                    Next
                    Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
                Case "RevaluateDocument"
                    ' These loops use Grd.SelectedIDs rather than Selected.Rows and do not call
                    ' Nacist.
                    For Each docID As Integer In Grd.SelectedIDs
                        Vydane.Doklad.PrepocetDokladu(docID)
                    Next
                    MsgBox("Hotovo.", MsgBoxStyle.Information)
                Case "ReaaccountDocument"
                    For Each docID As Integer In Grd.SelectedIDs
                        ' Each document is reposted in the accounting module first and then in the
                        ' VAT module.
                        Core.NETCore.Accounting.Uctovani.PreuctovatDoklad(docID)
                        Accounting.VAT.VATAccounting.PreuctovatDoklad(docID)
                    Next
                    MsgBox("Hotovo.", MsgBoxStyle.Information)
                Case "IxlezaXML"
                    ExportIxlezaXML()
                Case "ProcadXML"
                    ExportProcadXML()
                Case "ZmenitOdberatele"
                    ' Access right 563 is checked before the dialog opens.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(563) Then Exit Sub

                    ' Despite the "Puvodni" names, these hold the newly chosen customer and
                    ' recipient taken from the dialog, not the documents' current values. The -1
                    ' values are never used, because Cancel exits.
                    Dim PuvodniOdberatel As Integer = -1
                    Dim PuvodniPrijemce As Integer = -1
                    Dim StatOdberateleZadaneho As Integer = -1

                    Dim frm As New frmZmenaOdberatele()

                    If frm.ShowDialog = DialogResult.OK Then

                        ' The chosen customer's country is compared with the country of each
                        ' selected row's ID_Kontakt. Any mismatch aborts before any document is
                        ' changed.
                        StatOdberateleZadaneho = NETCore.Partneri.Partner.IDCountry(frm.AX_Zakaznik1.IDKontakt)

                        PuvodniOdberatel = frm.AX_Zakaznik1.IDKontakt

                        PuvodniPrijemce = frm.AX_Zakaznik1.IDPrijemce

                        For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                            If Not StatOdberateleZadaneho = NETCore.Partneri.Partner.IDCountry(CInt(Grd.Selected.Rows(i).Cells("ID_Kontakt").Value)) Then
                                Ixleza.Controls.UI.MsgboxTranslated("Lze změnit pouze odběratele se stejným státem.", MsgBoxStyle.Information, Nothing, "")

                                Exit Sub
                            ElseIf NETCore.Partneri.Partner.BlokovatDodaciListy(frm.AX_Zakaznik1.IDKontakt) And Grd.Selected.Rows(i).Cells("ID_FormaUhrady").Value = 2 Then
                                Ixleza.Controls.UI.MsgboxTranslated("Zákazník má blokován výdej na dodací list nebo převodním příkazem protože má překročen kredit. Zákazníkovi je možné vystavit pouze doklad za hotové (paragon, faktura za hotové).", MsgBoxStyle.Information, Nothing, "")

                                Exit Sub
                            End If
                        Next

                    Else
                        Exit Sub
                    End If

                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor
                    Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
                    Application.DoEvents()

                    ' Validation walked Selected.Rows, while the changes walk Grd.SelectedIDs.
                    For Each DocID As Integer In Grd.SelectedIDs

                        Vydane.Doklad.IDOdberatel(DocID) = PuvodniOdberatel                                 'Prirazeni noveho odberatele
                        Vydane.Doklad.IDPrijemce(DocID) = PuvodniPrijemce
                        ' The ImportInfo calls run after the IDs are set and receive the
                        ' document's foreign currency ID. UniversalController.Castka is called
                        ' again for each of the two calls.
                        Vydane.Doklad.ImportInfoOdberatel(DocID, PuvodniOdberatel, UniversalController.Castka(DocID).IDMenaCizi)
                        Vydane.Doklad.ImportInfoPrijemce(DocID, PuvodniPrijemce, UniversalController.Castka(DocID).IDMenaCizi)

                        ' When the checkbox is ticked, every delivery note returned by
                        ' DeliveryNotesIDs gets the same customer and recipient as its document.
                        If frm.chkUpdateDeliveries.Checked Then                                             'Vydejky taky?

                            For Each DLID As Integer In Vydane.Doklad.DeliveryNotesIDs(DocID)
                                Warehouse.Vydejka.IDOdberatel(CInt(DLID)) = PuvodniOdberatel      'Prirazeni noveho odberatele
                                Warehouse.Vydejka.IDPrijemce(CInt(DLID)) = PuvodniPrijemce
                                Warehouse.Vydejka.ImportInfoOdberatel(DLID, PuvodniOdberatel)
                                Warehouse.Vydejka.ImportInfoPrijemce(DLID, PuvodniPrijemce)
                            Next

                        End If

                    Next

                    Nacist()
                Case "ZmenaStrediska"
                    If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                        Ixleza.Controls.UI.MsgboxTranslated("Pro tuto operaci je potřeba oprávnění správce (SUPERVISOR)", MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If

                    ' The list starts from the session's current centre. A result below 1 is
                    ' treated as a cancel and changes nothing.
                    Dim IDStrediska As Integer = Strediska.UI.GetList(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
                    If IDStrediska < 1 Then Exit Sub

                    For I As Integer = 0 To Grd.Selected.Rows.Count - 1
                        ' Every selected row gets the chosen centre, and Nacist runs once
                        ' afterwards.
                        Vydane.Doklad.IDStredisko(CInt(Grd.Selected.Rows(I).Cells("ID").Value)) = IDStrediska
                    Next
                    Nacist()
                Case "JeRozvoz"
                    For I As Integer = 0 To Grd.Selected.Rows.Count - 1
                        Vydane.Doklad.Rozvoz(CInt(Grd.Selected.Rows(I).Cells("ID").Value)) = True
                    Next
                    Nacist()

                Case "NeniRozvoz"
                    For I As Integer = 0 To Grd.Selected.Rows.Count - 1
                        ' NeniRozvoz also resets RozvozIDRidic to -1, whereas JeRozvoz leaves the
                        ' driver unchanged.
                        Vydane.Doklad.Rozvoz(CInt(Grd.Selected.Rows(I).Cells("ID").Value)) = False
                        Vydane.Doklad.RozvozIDRidic(CInt(Grd.Selected.Rows(I).Cells("ID").Value)) = -1
                    Next
                    Nacist()
                Case "HromadnyTisk"
                    HromadnyTisk()
                Case "RefreshDodavatel"
                    AktualizovatInfoDodavatel()
            End Select
        Catch ex As Exception
            ' HandleErr receives the exception together with this method's reflection info.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Application.DoEvents()
            Me.Cursor = Cursors.Default
            Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
            Application.DoEvents()
        End Try

    End Sub

    ''' <summary>
    ''' The helper asks for confirmation and then refreshes the supplier data of each selected
    ''' document. It has no Try of its own, so failures go to the ToolClick handler's Catch.
    ''' </summary>
    Private Sub AktualizovatInfoDodavatel()

        If Ixleza.Controls.UI.MsgboxTranslated("Přejete si aktualizovat informace o dodavateli ve vybraných dokladech ?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then

            For I As Integer = 0 To Grd.Selected.Rows.Count - 1
                ' Progress is reported as (total, I + 1, text), so the first row shows as 1 of N.
                ' Appending "" turns a missing Cislo_Dokladu into an empty string before Trim.
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Grd.Selected.Rows.Count, I + 1, "Aktualizuji doklad : " & Trim(Grd.Selected.Rows(I).Cells("Cislo_Dokladu").Value & ""))
                ' Val of the cell plus "" gives 0 for an empty ID. The ID is computed twice, once
                ' for the document and once for the currency lookup.
                Vydane.Doklad.ImportInfoDodavatel(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, CInt(Val(Grd.Selected.Rows(I).Cells("ID").Value & "")), UniversalController.Castka(CInt(Val(Grd.Selected.Rows(I).Cells("ID").Value & ""))).IDMenaCizi)
            Next

            ' The parameterless RaiseProgress is called once after the loop. An exception inside
            ' the loop skips it.
            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()

        End If

    End Sub

End Class
