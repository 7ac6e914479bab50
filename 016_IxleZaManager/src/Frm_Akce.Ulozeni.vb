' Dialog logic for one SKLAD_Kosik row: it keeps the quantity fields consistent, switches controls
' on and off to match the row's state, and writes all edited values back with a single UPDATE.
' BtnOK sets DialogResult to OK and closes, FormClosing then runs ValidateForm and Ulozit, and a
' failed write reported through bUlozitSelhalo keeps the dialog open. The three quantity
' ValueChanged handlers share the UpdateValueInProgress flag so that one handler's writes do not
' retrigger the others. They do nothing until iLoaded is True, and after each change they call
' Set_Tlacitka and VypocetDPH.
#Region "Imports"
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Ixleza.Controls
Imports Ixleza.Cross
Imports InterfaceDefinition
Imports Core
Imports Infragistics.Win.UltraWinTabControl
#End Region

Partial Public Class Frm_Akce
    Inherits IForm

#Region "Ulozit"
    ''' <summary>
    ''' Reset at the start of every Ulozit call and set only in its Catch block, so FormClosing can
    ''' read it immediately after the call to learn whether the UPDATE succeeded.
    ''' </summary>
    Private bUlozitSelhalo As Boolean

    ''' <summary>
    ''' Builds one UPDATE statement by concatenating the current control values as literal text,
    ''' then runs it on the shared connection. The statement always sets Saved to 1 and targets the
    ''' row whose ID is Me.iID. No value is returned; the outcome is reported only through
    ''' bUlozitSelhalo.
    ''' </summary>
    Public Sub Ulozit()
        Dim SQL As New SqlCommand
        bUlozitSelhalo = False
        Try
            Dim VATrate As Double
            Dim DatumRezervace As String
            ' The time of day in dtRezervace is discarded by DateSerial, and the time is built
            ' from the hour and minute controls with seconds fixed at zero. With "#00" formatting,
            ' hours 9 and minutes 5 become "09:05:00".
            DatumRezervace =
                Format(DateSerial(Year(dtRezervace.Value), Month(dtRezervace.Value), DateAndTime.Day(dtRezervace.Value)),
                       "dd.MM.yyyy") & " " & Format(nmRezervaceHodiny.Value, "#00") & ":" & Format(nmRezervaceMinuty.Value, "#00") & ":00"

            ' The VAT rate depends on both the product and the partner, and below it is used only
            ' to derive the _DPH price columns.
            Dim objDph As Core.NETCore.Accounting.VAT.SazbaDPH = Core.NETCore.Produkty.Skupina.DPHSazba(iIDProdukt, iIDPartner)
            VATrate = objDph.Sazba

            ' All three unit-of-measure IDs are set to the product's base unit. The check boxes
            ' are written as 1 or 0, and Zauctovat is the inverse of ChkNeuctovat. Poznamka passes
            ' through CorrectSQLString with a limit of 150 before being quoted.
            SQL.CommandText =
                "UPDATE     SKLAD_Kosik SET " & "           Mnozstvi_Pozadavek=" & Core.NETCore.Database.cSQLnum(nmVydat.Value) &
                ", " & "                   Mnozstvi_Objednavka=" & Core.NETCore.Database.cSQLnum(nm_Objednat.Value) & ", " &
                "                   Mnozstvi_Pozadavek_MJID=" & (NETCore.Produkty.Skupina.MernaJednotka_Zakladni(iIDProdukt)) &
                ", " & "                   Mnozstvi_Rezervace_MJID=" & (NETCore.Produkty.Skupina.MernaJednotka_Zakladni(iIDProdukt)) &
                ", " & "                   Mnozstvi_Objednavka_MJID=" & (NETCore.Produkty.Skupina.MernaJednotka_Zakladni(iIDProdukt)) &
                ", " & "                   Neobjednavat=" & IIf(chkNeobjednavat.Checked = True, 1, 0) & ", " &
                "                   Nerezervovat=" & IIf(chkNerezervovat.Checked = True, 1, 0) & ", " &
                "                   Zauctovat=" & IIf(ChkNeuctovat.Checked = False, 1, 0) & " , " &
                "                   Rabat_Zakladni=" & Core.NETCore.Database.cSQLnum(nmeSlevaProc.Value) & " , " &
                "                   Rabat_Dodatecny=" & Core.NETCore.Database.cSQLnum(nm_SlevaProcenta_Dalsi.Value) & " , " &
                "                   ID_Vozidlo=" & CtlVozidlo1.IDVozidlo & ", " &
                "                   Poznamka='" & Core.NETCore.Database.CorrectSQLString(txtPoznamka.Text, 150) & "', "
            With SQL
                ' The _Cizi columns store prices exactly as entered in the form. Their DPH
                ' variants take the Celkem of NUMERIC_DPH_Vypocet at VATrate.
                .CommandText = .CommandText & "                   Cena_MJ_Pult_Cizi=" & Core.NETCore.Database.cSQLnum(nmeCenaMJ_Pult.Value) &
                               " ,                    Cena_MJ_Cizi=" & Core.NETCore.Database.cSQLnum(nmeCenaPoSleve_ZaMJ.Value) &
                               " ,                    Cena_Celkem_Cizi=" & Core.NETCore.Database.cSQLnum(nmeCenaPoSleve_Celkem.Value) &
                               " ,                    Cena_MJ_DPH_Cizi=" & Core.NETCore.Database.cSQLnum(Core.CoreOld.NUMERIC_DPH_Vypocet(nmeCenaPoSleve_ZaMJ.Value, VATrate).Celkem) &
                               " ,                    Cena_Celkem_DPH_Cizi=" & Core.NETCore.Database.cSQLnum(Core.CoreOld.NUMERIC_DPH_Vypocet(nmeCenaPoSleve_Celkem.Value, VATrate).Celkem) & " , "

                ' The columns without _Cizi convert the entered prices by KurzPolozky, and
                ' ExRateDivide chooses between multiplying and dividing. For an entered unit price
                ' of 100 and a KurzPolozky of 25, Cena_MJ becomes 2500 when multiplying or 4 when
                ' dividing. The DPH columns convert the amount that already includes VAT.
                If ExRateDivide = False Then
                    .CommandText = .CommandText & "                   Cena_MJ_Pult=" & Core.NETCore.Database.cSQLnum(nmeCenaMJ_Pult.Value * KurzPolozky) &
                                   " ,                    Cena_MJ=" & Core.NETCore.Database.cSQLnum(nmeCenaPoSleve_ZaMJ.Value * KurzPolozky) &
                                   " ,                    Cena_Celkem=" & Core.NETCore.Database.cSQLnum(nmeCenaPoSleve_Celkem.Value * KurzPolozky) &
                                   " ,                    Cena_MJ_DPH=" & Core.NETCore.Database.cSQLnum(CoreOld.NUMERIC_DPH_Vypocet(nmeCenaPoSleve_ZaMJ.Value, VATrate).Celkem * KurzPolozky) &
                                   " ,                    Cena_Celkem_DPH=" & Core.NETCore.Database.cSQLnum(CoreOld.NUMERIC_DPH_Vypocet(nmeCenaPoSleve_Celkem.Value, VATrate).Celkem * KurzPolozky) & " , "
                Else
                    .CommandText = .CommandText & "                   Cena_MJ_Pult=" & Core.NETCore.Database.cSQLnum(nmeCenaMJ_Pult.Value / KurzPolozky) &
                                   " ,                    Cena_MJ=" & Core.NETCore.Database.cSQLnum(nmeCenaPoSleve_ZaMJ.Value / KurzPolozky) &
                                   " ,                    Cena_Celkem=" & Core.NETCore.Database.cSQLnum(nmeCenaPoSleve_Celkem.Value / KurzPolozky) &
                                   " ,                    Cena_MJ_DPH=" & Core.NETCore.Database.cSQLnum(CoreOld.NUMERIC_DPH_Vypocet(nmeCenaPoSleve_ZaMJ.Value, VATrate).Celkem / KurzPolozky) &
                                   " ,                    Cena_Celkem_DPH=" & Core.NETCore.Database.cSQLnum(CoreOld.NUMERIC_DPH_Vypocet(nmeCenaPoSleve_Celkem.Value, VATrate).Celkem / KurzPolozky) & " , "
                End If

                ' At most one branch appends an OzveSe code. When none of these options is
                ' checked, the column is left out of the statement and keeps its stored value.
                ' Every fragment ends with ", " because Datum_Rezervace always follows.
                If optZpracovat.Checked Then
                    .CommandText = .CommandText & " OzveSe=" & 0 & ", "
                ElseIf optOzveSe.Checked Then
                    .CommandText = .CommandText & " OzveSe=" & 1 & ", "
                ElseIf optNB_VysokaCenab.Checked Then
                    .CommandText = .CommandText & " OzveSe=" & 10 & ", "
                ElseIf optNB_NeniSklademb.Checked Then
                    .CommandText = .CommandText & " OzveSe=" & 11 & ", "
                ElseIf OptRezervace.Checked Then
                    .CommandText = .CommandText & " OzveSe=" & 15 & ", "
                ElseIf OptRezervaceUkoncena.Checked Then
                    .CommandText = .CommandText & " OzveSe=" & 16 & ", "
                End If
                ' Datum_Rezervace is written whichever option is selected, even while the date
                ' controls are disabled.
                .CommandText = .CommandText & "                   Datum_Rezervace= '" & DatumRezervace & "' ,                    Saved= 1 WHERE       ID=" & Me.iID
            End With
            ' The connection is attached only after the text is complete. The Finally block closes
            ' the command whether the execution succeeded or threw.
            SQL.Connection = Core.NETCore.Database.Connection
            SQL.ExecuteNonQuery()
        Catch ex As Exception
            ' The error is reported but not rethrown. The flag lets the caller in FormClosing
            ' tell a failed save and keep the dialog open.
            bUlozitSelhalo = True
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(SQL)
        End Try
    End Sub
#End Region

#Region "Form - OK"
    ''' <summary>
    ''' FormClosing acts only when DialogResult is OK, so the value has to be set before Close to
    ''' trigger validation and the write.
    ''' </summary>
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' With Cancel, FormClosing skips ValidateForm and Ulozit, so nothing is written.
    ''' </summary>
    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

#Region "Form - FormClosing"
    ''' <summary>
    ''' On OK, validation runs first and the write happens only if it passes. If either validation
    ''' or the write fails, closing is cancelled so the user stays in the dialog with their edits
    ''' intact.
    ''' </summary>
    Private Sub Frm_Akce_FormClosing(sender As Object, _
    e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                If bUlozitSelhalo Then
                    ' Resetting DialogResult to None means a later close through another path does
                    ' not run Ulozit again, and the caller never sees OK for a row that was not
                    ' written.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.None
                e.Cancel = True
            End If
        End If
    End Sub
#End Region

#Region "Form - KeyDown"
    ''' <summary>
    ''' Up behaves as Shift+Tab, and Down and Enter behave as Tab, unless focus is on one of the
    ''' listed option buttons, where the arrows keep their own behaviour. The excluded buttons
    ''' differ between Up and Down, and Enter is never excluded. SuppressKeyPress keeps the original
    ''' key from also reaching the focused control.
    ''' </summary>
    Private Sub Frm_Akce_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Up And optNB_NeniSklademb.Focused = False And optNB_VysokaCenab.Focused = False And _
            optOzveSe.Focused = False Then
            e.SuppressKeyPress = True
            SendKeys.Send("+{TAB}")

        ElseIf e.KeyCode = Keys.Down And optNB_VysokaCenab.Focused = False And optOzveSe.Focused = False And _
            optZpracovat.Focused = False Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")

        ElseIf e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
#End Region

#Region "Set_Tlacitka"
    ''' <summary>
    ''' Recomputes Enabled, ReadOnly, Visible and a few Checked and Value settings from the current
    ''' field values. The order of the blocks matters because later blocks override earlier ones:
    ''' the HasEditPrice block disables price fields that the ChkNeuctovat branch enabled, and the
    ''' date and time fields are finally decided by OptRezervace alone.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Try
            ' nmVydat is editable only while stock is above zero and iVypnoutVydej is False.
            If nm_Skladem.Value > 0 Then
                nmVydat.Enabled = IIf(iVypnoutVydej = True, False, True)
            Else
                nmVydat.Enabled = False
            End If

            gb3.Visible = chkZobrazitNC.Checked
            If ChkNeuctovat.Checked = True Then
                nm_SlevaProcenta_Dalsi.Enabled = False
                nmeCenaCelkem_Pult.Enabled = False
                nmeCenaMJ_Pult.Enabled = False
                nmeSlevaCastka.Enabled = False
                nmeSlevaProc.Enabled = False
                nmeCenaPoSleve_Celkem.Enabled = False
                nmeCenaPoSleve_ZaMJ.Enabled = False
                nmeSlevaProc.Enabled = False
            Else
                nm_SlevaProcenta_Dalsi.Enabled = True
                nmeCenaCelkem_Pult.Enabled = True
                nmeCenaMJ_Pult.Enabled = True
                nmeSlevaCastka.Enabled = True
                nmeSlevaProc.Enabled = True
                nmeCenaPoSleve_Celkem.Enabled = True
                ' The total-price fields stay enabled but become read-only when the requested
                ' quantity is 1 or less.
                If nmPozadavek.Value > 1 Then
                    nmeCenaPoSleve_Celkem.ReadOnly = False
                    nmeCenaPoSleve_Celkem_DPH.ReadOnly = False
                Else
                    nmeCenaPoSleve_Celkem.ReadOnly = True
                    nmeCenaPoSleve_Celkem_DPH.ReadOnly = True
                End If
                nmeCenaPoSleve_ZaMJ.Enabled = True
                nmeSlevaProc.Enabled = True
            End If
            ' A row with Zpracovano set is locked: the group boxes and OK are disabled and a
            ' warning panel is shown.
            If Zpracovano = True Then
                gb1.Enabled = False
                gb2.Enabled = False
                gb3.Enabled = False
                IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", "Položka je uzavřena a nelze ji měnit.", Core.IxlezaInfoPanel.LabelTypes.Label_Warning, False)

                BtnOK.Enabled = False
                txtPoznamka.Enabled = False
                nm_Objednat.Enabled = False
                nmPozadavek.Enabled = False
                nm_SlevaProcenta_Dalsi.Enabled = False
                ChkNeuctovat.Enabled = False
                ' Setting these Values can raise the ValueChanged handlers, which after load call
                ' back into Set_Tlacitka.
                If optZpracovat.Checked = False Then
                    nm_Objednat.Enabled = False
                    nmPozadavek.Enabled = False
                    nm_Objednat.Value = 0
                    nmPozadavek.Value = 0
                End If
                chkNeobjednavat.Enabled = False
                chkNerezervovat.Enabled = False
            Else
                ' This branch re-enables what the locked branch disabled, apart from txtPoznamka
                ' and nmPozadavek. The two check boxes are decided by the blocks that follow.
                IxlezaInfoPanel1.CloseInfoPanel()
                BtnOK.Enabled = True
                nm_Objednat.Enabled = True
                nm_SlevaProcenta_Dalsi.Enabled = True
                ChkNeuctovat.Enabled = True
                gb1.Enabled = True
                gb2.Enabled = True
                gb3.Enabled = True


                ' Only after load, chkNeobjednavat is ticked when stock covers the request. With
                ' stock 5, a request of 3 ticks it and a request of 8 clears it. With a request of
                ' 0, both check boxes are disabled.
                If iLoaded = True Then
                    If nmPozadavek.Value > 0 Then
                        chkNeobjednavat.Enabled = True
                        chkNerezervovat.Enabled = True
                        If nm_Skladem.Value >= nmPozadavek.Value Then
                            chkNeobjednavat.Checked = True
                        Else
                            chkNeobjednavat.Checked = False
                        End If
                    Else
                        chkNeobjednavat.Enabled = False
                        chkNerezervovat.Enabled = False
                    End If
                End If

                ' Only optZpracovat leaves the two check boxes enabled. The date and time settings
                ' made here are overridden further down.
                If optZpracovat.Checked = True Then
                    chkNeobjednavat.Enabled = True
                    chkNerezervovat.Enabled = True
                    dtRezervace.Enabled = False
                    nmRezervaceHodiny.Enabled = False
                    nmRezervaceMinuty.Enabled = False
                ElseIf OptRezervace.Checked = True Then

                    chkNeobjednavat.Enabled = False
                    chkNerezervovat.Enabled = False
                    dtRezervace.Enabled = True
                    nmRezervaceHodiny.Enabled = True
                    nmRezervaceMinuty.Enabled = True

                ElseIf OptRezervaceUkoncena.Checked = True Then

                    chkNeobjednavat.Enabled = False
                    chkNerezervovat.Enabled = False
                    dtRezervace.Enabled = False
                    nmRezervaceHodiny.Enabled = False
                    nmRezervaceMinuty.Enabled = False
                Else
                    chkNeobjednavat.Enabled = False
                    chkNerezervovat.Enabled = False
                    dtRezervace.Enabled = False
                    nmRezervaceHodiny.Enabled = False
                    nmRezervaceMinuty.Enabled = False
                End If
            End If


            ' Hodnoty cen u zaměstnance
            If Not PriceAccess.HasEditPrice Then
                ' Without HasEditPrice, the extra discount and all after-discount price fields are
                ' disabled, whatever the ChkNeuctovat and Zpracovano branches set above.
                nm_SlevaProcenta_Dalsi.Enabled = False
                nmeCenaPoSleve_ZaMJ.Enabled = False
                nmeCenaPoSleve_Celkem.Enabled = False
                nmeCenaPoSleve_ZaMJ_DPH.Enabled = False
                nmeCenaPoSleve_Celkem_DPH.Enabled = False
            End If

            ' With nothing to issue, both reservation options are disabled. The date and time
            ' Enabled values set here are replaced immediately afterwards.
            If nmVydat.Value > 0 Then
                OptRezervace.Enabled = True
                OptRezervaceUkoncena.Enabled = True
                dtRezervace.Enabled = True
                nmRezervaceHodiny.Enabled = True
                nmRezervaceMinuty.Enabled = True
            Else
                OptRezervace.Enabled = False
                OptRezervaceUkoncena.Enabled = False
                dtRezervace.Enabled = False
                nmRezervaceHodiny.Enabled = False
                nmRezervaceMinuty.Enabled = False
            End If

            ' The final word on the date and time fields: they are enabled exactly when
            ' OptRezervace is checked. This holds even if the option itself was disabled above.
            dtRezervace.Enabled = OptRezervace.Checked
            nmRezervaceMinuty.Enabled = OptRezervace.Checked
            nmRezervaceHodiny.Enabled = OptRezervace.Checked

            ' Only during load, before iLoaded is True, the initial focus is chosen. If
            ' iVypnoutAutoVydej is set, nmPozadavek is disabled and focus goes to nmVydat when
            ' there is stock, or to nm_Objednat otherwise.
            If iLoaded = False Then

                If iVypnoutAutoVydej = False Then
                    nmPozadavek.Focus()
                    nmPozadavek.SelectAll()
                Else
                    nmPozadavek.Enabled = False
                    If nm_Skladem.Value > 0 Then
                        nmVydat.Focus()
                        nmVydat.SelectAll()
                    Else
                        nm_Objednat.Focus()
                        nm_Objednat.SelectAll()
                    End If
                End If

            End If
        Catch ex As Exception
            ' Errors are reported and not rethrown, so controls handled before the failure keep
            ' their new state.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
#End Region

#Region "Set_Tlacitka A GotFocus Value changed"
    ''' <summary>
    ''' Selecting all the text lets a typed number replace the old value instead of being appended
    ''' to it.
    ''' </summary>
    Private Sub nmPozadavek_GotFocus(sender As Object, e As EventArgs) Handles nmPozadavek.GotFocus
        nmPozadavek.SelectAll()
    End Sub
    ''' <summary>
    ''' Splits the request between issue and order. nmVydat takes what stock can cover and
    ''' nm_Objednat gets the remainder: with stock 4, a request of 10 gives 4 and 6, and a request
    ''' of 3 gives 3 and 0. The flag stops the handlers for those two fields from rebuilding
    ''' nmPozadavek in the middle of the split.
    ''' </summary>
    Private Sub nmeMnozstvi_ValueChanged(sender As Object, e As EventArgs) Handles nmPozadavek.ValueChanged
        If iLoaded = False Then Exit Sub
        If UpdateValueInProgress = True Then Exit Sub
        UpdateValueInProgress = True
        If nmPozadavek.Value > nm_Skladem.Value Then
            Me.nmVydat.Value = Me.nm_Skladem.Value
            Me.nm_Objednat.Value = Me.nmPozadavek.Value - Me.nmVydat.Value
        Else
            Me.nmVydat.Value = Me.nmPozadavek.Value
            Me.nm_Objednat.Value = 0R
        End If
        UpdateValueInProgress = False
        Call Set_Tlacitka()
        If iLoaded = True Then Call VypocetDPH()
    End Sub
    ''' <summary>
    ''' Works the other way round: nmPozadavek is rebuilt as the sum, so issue 4 and order 6 give
    ''' 10. The flag keeps nmeMnozstvi_ValueChanged from re-splitting against stock, which would
    ''' overwrite the manual split.
    ''' </summary>
    Private Sub nm_Objednat_ValueChanged(sender As Object, e As EventArgs) Handles nm_Objednat.ValueChanged
        If iLoaded = False Then Exit Sub
        If UpdateValueInProgress = True Then Exit Sub

        UpdateValueInProgress = True
        Me.nmPozadavek.Value = Me.nmVydat.Value + Me.nm_Objednat.Value
        UpdateValueInProgress = False
        Call VypocetMarze()

        Call Set_Tlacitka()
        If iLoaded = True Then Call VypocetDPH()
    End Sub
    Private Sub nmVydat_GotFocus(sender As Object, e As EventArgs) Handles nmVydat.GotFocus
        nmVydat.SelectAll()
    End Sub
    ''' <summary>
    ''' Same as for nm_Objednat, which lets the user issue less than is in stock and order the rest.
    ''' </summary>
    Private Sub nmVydat_ValueChanged(sender As Object, e As EventArgs) Handles nmVydat.ValueChanged
        If iLoaded = False Then Exit Sub
        If UpdateValueInProgress = True Then Exit Sub

        UpdateValueInProgress = True
        Me.nmPozadavek.Value = Me.nmVydat.Value + Me.nm_Objednat.Value
        UpdateValueInProgress = False
        Call VypocetMarze()

        Call Set_Tlacitka()
        If iLoaded = True Then Call VypocetDPH()
    End Sub
    ''' <summary>
    ''' Unlike the other two quantity fields, this one selects its text only after load.
    ''' </summary>
    Private Sub nm_Objednat_GotFocus(sender As Object, e As EventArgs) Handles nm_Objednat.GotFocus
        If iLoaded = False Then Exit Sub
        nm_Objednat.SelectAll()
    End Sub
#End Region
End Class
