' Backs the asset line-item dialog, which recalculates foreign-currency and home-currency prices,
' applies the discount and VAT, and handles the unit, warranty, note and serial-number parts of
' the form. Leaving a price field runs Prepocet_Cizi or Prepocet_Vlastni. Each of these fills the
' other currency's fields through iKurz and iDivide and then calls Prepocet_DPH. The OK, Retry and
' Storno buttons only set DialogResult and close. The Closing handler then validates and saves
' through Ulozit, or deletes a new item that was cancelled. Most recalculations stay idle until
' the shared Loaded flag is set.
Imports System.ComponentModel
Imports Ixleza.Controls
Imports Core.CoreOld
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Ixleza.TranslatorEngine

Partial Public Class Polozka_Majetek
    Inherits Ixleza.Controls.IForm

    Private Sub btnCiselnikMJ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCiselnikMJ.Click
        Dim frmCiselnik As New Core.Ciselniky.Ciselnik
        Dim Response As Core.CoreOld.structure_CntrResponse
        ' Val turns a non-numeric or empty DataValue into 0, so the picker opens with no
        ' preselected unit instead of throwing.
        Dim Id = CInt(Val(cboMJednotky.SelectedItem.DataValue))
        ' GetCiselnik shows the unit code list with the current unit preselected. A cn_ID of -1 in
        ' the response is treated below as "nothing chosen".
        Response = Core.Ciselniky.Ciselnik.GetCiselnik(Core.CoreOld.enums_CntrType.cntr_Mernajednotka, Id, Me, "")

        '2. Naplnime combo z ciselniku a validuji novou hodnotu
        If Not Response.cn_ID = -1 Then
            ' The combo is refilled so that a unit added in the picker appears in it, and
            ' Response.cn_ID becomes the selected entry.
            Core.NETCore.Ciselniky.Ciselnik.FillList(Core.CoreOld.enums_CntrType.cntr_Mernajednotka, cboMJednotky, 1, Response.cn_ID, False, " ", -1, Core.CoreOld.enums_CntrSortOrder.sort_desc)
        End If
    End Sub


    Private Sub CboMJednotky_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMJednotky.SelectionChanged
        Try
            ' Columns 4 and 5 of the selected unit's code-list entry hold the display format and
            ' input mask for the quantity editor, so each unit can allow its own number of
            ' decimals. A missing selection throws and is passed to HandleErr.
            Dim Format As String = Core.NETCore.Ciselniky.Ciselnik.GetItem(CType(cboMJednotky.SelectedItem.DataValue, Integer), 4)
            Dim MASK As String = Core.NETCore.Ciselniky.Ciselnik.GetItem(CType(cboMJednotky.SelectedItem.DataValue, Integer), 5)
            nmeMnozstvi.FormatString = Format
            nmeMnozstvi.MaskInput = MASK
            nmeMnozstvi.Refresh()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub btnZaruka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZaruka.Click
        Dim frmZaruka As New Zaruka
        ' The Zaruka dialog learns which item it edits from Tag, so Tag must be set before Nacist
        ' loads the data.
        frmZaruka.Tag = iID
        frmZaruka.Nacist()
        If frmZaruka.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Set_Zaruka()
        End If
        ' Dispose runs on both OK and cancel, because a form shown with ShowDialog is not disposed
        ' when it closes.
        frmZaruka.Dispose()
    End Sub
    ''' <summary>
    ''' Recomputes the warranty end date from the warranty length stored on the item row. It must
    ''' run after the Zaruka dialog has saved that length.
    ''' </summary>
    Private Sub Set_Zaruka()
        Dim SQLcmd = New SqlClient.SqlCommand
        SQLcmd.Connection = Core.NETCore.Database.Connection
        Dim Data As SqlClient.SqlDataReader = Nothing

        Try
            SQLcmd.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) WHERE ID=@ID"
            SQLcmd.Parameters.AddWithValue("@ID", iID)

            Data = SQLcmd.ExecuteReader
            If Data.Read Then

                ' The server date is used instead of the local clock, so the end date does not
                ' depend on the workstation's time settings.
                Dim Cas As Date = Core.DateTime.ServerDateTime.ServerDate
                ' DateSerial rolls over out-of-range parts: server month 11 plus 3 warranty months
                ' gives month 14, which becomes February of the next year. NULL columns become ""
                ' and then 0, so a missing part adds nothing.
                txeZakukaDo.Text = Format(DateSerial(CInt(Cas.Year + Val(Data.Item("Zaruka_Roky") & "")), CInt(Cas.Month + Val(Data.Item("Zaruka_Mesice") & "")), CInt(Cas.Day + Val(Data.Item("Zaruka_Dny") & ""))), "dd.MM.yyyy")
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Close runs in Finally, so the reader and command are released on success, on no row
            ' and on error alike.
            Core.NETCore.Database.Close(Data, SQLcmd)
        End Try
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only when it is subscribed or called elsewhere. With 3
    ''' items the "VC" tab caption becomes the localized text followed by " (3)". Any error, such as
    ''' a missing tab, is ignored.
    ''' </summary>
    Private Sub AX_SerialNum1_event_ItemsCountChange(ByVal Items As Integer)
        Try
            TbMain.Tabs("VC").Text = Ixleza.TranslatorEngine.Translator.LocalizedString(1228) & " (" & Items & ")"
        Catch
        End Try
    End Sub


    Private Sub TxtPoznamka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPoznamka.ValueChanged
        'Trochu odlišime tab pokud je v nì text
        If Trim(TxtPoznamka.Text) = "" Then
            TbPoznamka.Tabs("POZ").Text = Ixleza.TranslatorEngine.Translator.LocalizedString(1230)
            TbPoznamka.Tabs("POZ").Appearance.ForeColor = Color.Black
        Else
            TbPoznamka.Tabs("POZ").Text = Ixleza.TranslatorEngine.Translator.LocalizedString(1229)
            TbPoznamka.Tabs("POZ").Appearance.ForeColor = Color.Crimson
        End If
    End Sub

    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure, which shows a message and
    ''' moves focus to the bad field. Only a zero quantity is rejected, so a negative one passes.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        'Provede kontrolu formuláøe pøed uložením
        'EXIT oznaèí neúspìšný bìh vrací false
        'Název položky nesmì být prázdný
        If Trim(CboMajetek.Text & "") = "" Then
            Ixleza.Controls.UI.MsgboxTranslated(Ixleza.TranslatorEngine.Translator.LocalizedString(1234), MsgBoxStyle.Information, Nothing, "")
            CboMajetek.Focus()
            Return False
        End If
        'Množství nesmí být roven nule
        If nmeMnozstvi.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Ixleza.TranslatorEngine.Translator.LocalizedString(1232), MsgBoxStyle.Information, Nothing, "")
            nmeMnozstvi.Focus()
            nmeMnozstvi.SelectAll()
            Return False
        End If

        Return True

    End Function
    ''' <summary>
    ''' Deletes the item row with iID from DOKLADY_Polozky. It is called only from the Closing
    ''' handler, for a new item whose dialog was cancelled.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Core.NETCore.Database.DeleteRecord("DOKLADY_Polozky", iID, False, "")
    End Sub

#Region "Buttony OK / retry / storno"

    ''' <summary>
    ''' These buttons only set DialogResult and call Close. All validation, saving and deletion
    ''' happens in the Closing handler, which can still cancel the close.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region


    ''' <summary>
    ''' OK and Retry save in the same way here, and the caller tells them apart by DialogResult.
    ''' Setting e.Cancel keeps the form open when validation fails or Ulozit reports failure through
    ''' iUlozeniSelhalo.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'VYHODNOCENI CO SE DELA PRI UZAVIRANI FORMULARE
        'Kontroly, uložit, zrušit
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                ' iUlozeniSelhalo is read right after Ulozit, so Ulozit must set it on every call.
                If iUlozeniSelhalo Then e.Cancel = True
            Else
                'Formuláø obsahuje nevhodná data, zrušíme uzavírání
                e.Cancel = True
            End If
        End If
        If Me.DialogResult = System.Windows.Forms.DialogResult.Retry Then

            'DR uloží položku a znovu vyvolá formuláø
            If ValidateForm() Then
                Ulozit()
                If iUlozeniSelhalo Then e.Cancel = True
            Else
                'Formuláø obsahuje nevhodná data, zrušíme uzavírání
                e.Cancel = True
            End If
        End If
        ' Only a cancelled new item is removed. Cancelling an edit of an existing item leaves its
        ' row untouched.
        If (Me.DialogResult = System.Windows.Forms.DialogResult.Cancel) And AddNewMode Then
            'mazeme veškeré píèoviny k této položce pokud je položka nová

            DeleteOnCancelNew()

        End If

    End Sub

#Region "Pøedpoèítávání èásek"



    Private Sub Prepocet_Cizi()
        'Przdpoèítá zájmenovaná pole obsahující èástky po slevì s DPH, slevu v ceně, slevu v procentech a koneèný souèet
        Try
            ' Loaded blocks recalculation while the form is still being filled, because setting
            ' field values then would overwrite stored amounts.
            If Loaded = False Then Exit Sub
            ' Only quantity, foreign unit price and discount percent feed the results. A value
            ' typed into any derived field is replaced when focus leaves it. Example: quantity 4,
            ' unit price 25 and 10 % discount give a total of 100, a discounted unit price of
            ' 22.5, a discounted total of 90 and a discount amount of 10.
            nm_Cena_Celkem_Cizi.Value = nmeMnozstvi.Value * nm_Cena_MJ_Cizi.Value
            nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_Cizi.Value - ((nm_Cena_MJ_Cizi.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Cena_PoSleve_Cizi.Value = nm_Cena_Celkem_Cizi.Value - ((nm_Cena_Celkem_Cizi.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Sleva_Castka_Cizi.Value = nm_Cena_Celkem_Cizi.Value - nm_Cena_PoSleve_Cizi.Value
            ' With iDivide False the home amounts are the foreign ones times iKurz, so a total of
            ' 100 at rate 25 becomes 2500. With iDivide True they are the foreign ones divided by
            ' iKurz.
            If iDivide = False Then
                nm_Cena_MJ.Value = nm_Cena_MJ_Cizi.Value * iKurz
                nm_Cena_Celkem.Value = nm_Cena_Celkem_Cizi.Value * iKurz
                nm_Sleva_Castka.Value = nm_Sleva_Castka_Cizi.Value * iKurz
                nm_Cena_MJ_PoSleve.Value = nm_Cena_MJ_PoSleve_Cizi.Value * iKurz
                nm_Cena_PoSleve.Value = nm_Cena_PoSleve_Cizi.Value * iKurz
            Else
                nm_Cena_MJ.Value = nm_Cena_MJ_Cizi.Value / iKurz
                nm_Cena_Celkem.Value = nm_Cena_Celkem_Cizi.Value / iKurz
                nm_Sleva_Castka.Value = nm_Sleva_Castka_Cizi.Value / iKurz
                nm_Cena_MJ_PoSleve.Value = nm_Cena_MJ_PoSleve_Cizi.Value / iKurz
                nm_Cena_PoSleve.Value = nm_Cena_PoSleve_Cizi.Value / iKurz
            End If
            ' VAT is recalculated last because it is based on the discounted total computed above.
            ' Any exception in this method, including one from Prepocet_DPH, is swallowed and can
            ' leave fields partly updated.
            Prepocet_DPH()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Takes the total from NUMERIC_DPH_Vypocet, applied to the discounted foreign total and the
    ''' VAT percent, and converts it to home currency with the same iDivide rule as Prepocet_Cizi.
    ''' It has no Loaded check and no error handling of its own, so a failure reaches its caller.
    ''' </summary>
    Private Sub Prepocet_DPH()
        Dim DPH As Core.CoreOld.structure_DPH = Core.CoreOld.NUMERIC_DPH_Vypocet(nm_Cena_PoSleve_Cizi.Value, nmDPHProcenta.Value)
        nm_Cena_PoSleve_SDPH_Cizi.Value = DPH.Celkem
        If iDivide = False Then
            nm_Cena_PoSleve_SDPH.Value = nm_Cena_PoSleve_SDPH_Cizi.Value * iKurz
        Else
            nm_Cena_PoSleve_SDPH.Value = nm_Cena_PoSleve_SDPH_Cizi.Value / iKurz
        End If
    End Sub

    Private Sub Prepocet_Vlastni()
        'Przdpoèítá pole koneèné da fakturu a souèty bez DPH
        'Nutnè udržovat pøi zmìnì kurzu a pod

        Try
            If Loaded = False Then Exit Sub
            ' This mirrors Prepocet_Cizi but starts from the home-currency unit price, and then
            ' refreshes the VAT totals as Prepocet_Cizi does.
            nm_Cena_Celkem.Value = nmeMnozstvi.Value * nm_Cena_MJ.Value
            nm_Cena_MJ_PoSleve.Value = nm_Cena_MJ.Value - ((nm_Cena_MJ.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Cena_PoSleve.Value = nm_Cena_Celkem.Value - ((nm_Cena_Celkem.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Sleva_Castka.Value = nm_Cena_Celkem.Value - nm_Cena_PoSleve.Value
            ' The iDivide test is the opposite of Prepocet_Cizi's, so this conversion undoes that
            ' one. With iDivide False and rate 25, Prepocet_Cizi multiplies by 25 and this method
            ' divides by 25, which keeps the two currencies in agreement whichever side was
            ' edited.
            If iDivide = True Then
                nm_Cena_MJ_Cizi.Value = nm_Cena_MJ.Value * iKurz
                nm_Cena_Celkem_Cizi.Value = nm_Cena_Celkem.Value * iKurz
                nm_Sleva_Castka_Cizi.Value = nm_Sleva_Castka.Value * iKurz
                nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_PoSleve.Value * iKurz
                nm_Cena_PoSleve_Cizi.Value = nm_Cena_PoSleve.Value * iKurz
            Else
                nm_Cena_MJ_Cizi.Value = nm_Cena_MJ.Value / iKurz
                nm_Cena_Celkem_Cizi.Value = nm_Cena_Celkem.Value / iKurz
                nm_Sleva_Castka_Cizi.Value = nm_Sleva_Castka.Value / iKurz
                nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_PoSleve.Value / iKurz
                nm_Cena_PoSleve_Cizi.Value = nm_Cena_PoSleve.Value / iKurz
            End If
            Prepocet_DPH()
        Catch
        End Try

    End Sub

#End Region

    Private Sub cboSazbaDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSazbaDPH.ValueChanged
        If Loaded = False Then Exit Sub
        ' The VAT percent depends on both the selected rate and the contact iIDKontakt, so the
        ' same rate can give different percentages for different contacts.
        nmDPHProcenta.Value = Core.NETCore.Accounting.VAT.UI.GetDPHValue(CType(cboSazbaDPH.SelectedItem.DataValue, Integer), iIDKontakt)
        Prepocet_DPH()
    End Sub

    ''' <summary>
    ''' Despite the ValueChanged names, these handlers are wired to Leave. Recalculation therefore
    ''' happens once, when the user leaves a field, and not on every keystroke.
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
    ''' The home-currency fields drive Prepocet_Vlastni, which then recalculates the foreign side
    ''' from nm_Cena_MJ.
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

    ''' <summary>
    ''' Selecting the whole content on focus lets a typed value replace the old number instead of
    ''' being inserted into it. The handlers below do the same for each amount field.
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
    Private Sub nm_Cena_PoSleve_SDPH_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_SDPH_Cizi.GotFocus
        nm_Cena_PoSleve_SDPH_Cizi.SelectAll()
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
    Private Sub nm_Cena_PoSleve_SDPH_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_SDPH.GotFocus
        nm_Cena_PoSleve_SDPH.SelectAll()
    End Sub

#Region "Powerblocks"

    ''' <summary>
    ''' Up, Down and Enter walk a fixed chain: item name, quantity, foreign unit price, foreign
    ''' total, discount percent, foreign discount amount, then a button. Moving focus away raises
    ''' Leave on the field, which starts the recalculation. KeyData includes modifier keys, so
    ''' Shift+Down does not match.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown
        ' Do tohoto eventu pøidáme uživatelovi možnost navigovat se formuláøem pomocí šipek
        Select Case e.KeyData
            Case Keys.Up
                CboMajetek.Focus()
                CboMajetek.SelectAll()
            Case Keys.Down
                nm_Cena_MJ_Cizi.Focus()
            Case Keys.Enter
                nm_Cena_MJ_Cizi.Focus()
        End Select
    End Sub

    Private Sub nm_Cena_MJ_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_MJ_Cizi.KeyDown
        ' Do tohoto eventu pøidáme uživatelovi možnost navigovat se formuláøem pomocí šipek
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
        ' Do tohoto eventu pøidáme uživatelovi možnost navigovat se formuláøem pomocí šipek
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
        ' Do tohoto eventu pøidáme uživatelovi možnost navigovat se formuláøem pomocí šipek
        Select Case e.KeyData
            Case Keys.Up
                nm_Cena_Celkem_Cizi.Focus()
            Case Keys.Down
                nm_Sleva_Castka_Cizi.Focus()
            Case Keys.Enter
                nm_Sleva_Castka_Cizi.Focus()
        End Select
    End Sub

    Private Sub nm_Sleva_Castka_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Sleva_Castka_Cizi.KeyDown
        ' Do tohoto eventu pøidáme uživatelovi možnost navigovat se formuláøem pomocí šipek
        Select Case e.KeyData
            Case Keys.Up
                nm_Sleva_Procenta.Focus()
            Case Keys.Down
                ' A new item leads to Retry, which saves and lets the caller open a fresh entry.
                ' An existing item leads to OK.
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

#End Region

    ''' <summary>
    ''' Activated fires each time the form regains focus, so coming back from another window also
    ''' moves the cursor. A new item starts at the name, and an existing one at the quantity with
    ''' its value selected.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            If AddNewMode = True Then
                Me.CboMajetek.Focus()
            Else
                Me.nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in the asset combo means the choice is made, so focus moves on to the
    ''' quantity.
    ''' </summary>
    Private Sub CboSluzba_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CboMajetek.KeyPress
        Try
            'Pokud uživatel stiskne enetr v polozce teda vybral prestupme 
            If Asc(e.KeyChar) = Keys.Return Then
                nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then creates asset records through Add_Majetek from the item id, the
    ''' discounted home-currency unit price and the name typed in the combo.
    ''' </summary>
    Private Sub GenerateKarty()
        'Generuje zaznamy typu karty majetku z pøedaného pole položek

        If Ixleza.Controls.UI.MsgboxTranslated(Ixleza.TranslatorEngine.Translator.LocalizedString(1237), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            Add_Majetek(iID, nm_Cena_MJ_PoSleve.Value, CboMajetek.Text)
        End If


    End Sub

    ''' <summary>
    ''' Returns the ID_Doklad of the given item row. It returns -1 when no row matches or an error
    ''' occurs, and 0 when the column is NULL, because Val of "" is 0.
    ''' </summary>
    Function GetMajetekIDDoklad(ByVal IDPolozka As Integer) As Integer
        Dim SQLcmd = New SqlClient.SqlCommand
        SQLcmd.Connection = Core.NETCore.Database.Connection
        Dim Data As SqlClient.SqlDataReader = Nothing

        Try
            SQLcmd.CommandText = "SELECT ID_Doklad from DOKLADY_Polozky WITH (NOLOCK) WHERE ID=@ID"
            SQLcmd.Parameters.AddWithValue("@ID", IDPolozka)

            Data = SQLcmd.ExecuteReader
            If Data.Read Then

                ' Returning inside Try still runs Finally, so the reader and command are closed
                ' before the value reaches the caller.
                Return CInt(Val(Data.Item("ID_Doklad") & ""))
            Else
                Return -1
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return -1
        Finally
            Core.NETCore.Database.Close(Data, SQLcmd)
        End Try
    End Function
End Class
