' Prepares a form for generating contract items and then builds them from a start due date. Nacist
' fills the currency, payment-type and price-type lists and sets both exchange rates to 1. It then
' sets Loaded and refreshes the buttons through SetTlacitka. start adds one item at the chosen due
' date, then a further item for each step of the selected period. Each step can append a numbered
' suffix to the variable symbol.
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.UserInterface

Partial Public Class GeneratorPolozek
    Inherits Ixleza.Controls.IForm

#Region "Nacist"
    Public Sub Nacist()
        Try
            ' The due date starts from the server's date rather than the local clock.
            DT_Splatnost.Value = Core.DateTime.ServerDateTime.ServerDate

            Ciselnik.FillList(19, CboMenaCizi, 2, Core.Setting.SettingForMenaKurz.HlavniObchodniMena, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
            Core.NETCore.Partneri.UI.FillListOfPaymentOptions(CboFormaUhrady, 1, Core.NETCore.Payments.Enums.PaymentTypes.Prevodem, -1, "")
            Core.NETCore.Doklady.UI.LoadList_TypCeny(cboTypCeny, Core.NETCore.Doklady.Vydane.Enums.TypCeny.S_DPH)

            ' Both rates start at 1, so a fresh form converts amounts one to one.
            ExchangeRate.Value = 1.0
            ExchangeRateVat.Value = 1.0

            ' Loaded is set only after every list is filled, just before SetTlacitka, so button
            ' state is computed on a fully initialised form.
            Loaded = True
            SetTlacitka()
        Catch ex As Exception
            ' A failure in any fill step is passed to HandleErr, and Loaded stays unset.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
#End Region

    Public Sub start()
        Dim SplatnostNext As Date = DT_Splatnost.Value
        Dim iCnt As Integer
        Dim iVS As String = TxtVarSymbol.Text

        ' DateSerial rebuilds the date from year, month and day, dropping any time of day.
        SplatnostNext = DateSerial(Year(DT_Splatnost.Value), Month(DT_Splatnost.Value), DateAndTime.Day(DT_Splatnost.Value))
        ' The first item always uses the unmodified variable symbol. The total is therefore one
        ' plus the chosen count, and only that one item is added when no period option is checked.
        Call AddPolozka(SplatnostNext, iVS)

        If OptDen.Checked Then
            For iCnt = 1 To CInt(nmDen.Value)
                ' Each offset is computed from the original date, not the previous item, and
                ' DateSerial rolls overflowing days forward. For example, Jan 30 with iCnt 5 gives
                ' Feb 4.
                SplatnostNext = DateSerial(Year(DT_Splatnost.Value), Month(DT_Splatnost.Value), DateAndTime.Day(DT_Splatnost.Value) + iCnt)
                If ChkVs.Checked Then
                    ' The suffix is the step number formatted by FormatLong with nmVSNext as its
                    ' second argument.
                    Call AddPolozka(SplatnostNext, iVS & Core.Utils.UtilsNumeric.FormatLong(iCnt, CInt(nmVSNext.Value)))
                Else
                    Call AddPolozka(SplatnostNext, iVS)
                End If
                MainForm.GetNew.RaiseProgress(CInt(nmDen.Value), iCnt, "Generování položek smlouvy...")
            Next
        ElseIf OptTyden.Checked Then
            For iCnt = 1 To CInt(nmTyden.Value)
                SplatnostNext = DateSerial(Year(DT_Splatnost.Value), Month(DT_Splatnost.Value), DateAndTime.Day(DT_Splatnost.Value) + (iCnt * 7))
                If ChkVs.Checked Then
                    Call AddPolozka(SplatnostNext, iVS & Core.Utils.UtilsNumeric.FormatLong(iCnt, CInt(nmVSNext.Value)))
                Else
                    Call AddPolozka(SplatnostNext, iVS)
                End If
                MainForm.GetNew.RaiseProgress(CInt(nmTyden.Value), iCnt, "Generování položek smlouvy...")
            Next
        ElseIf OptMesic.Checked Then
            For iCnt = 1 To CInt(nmMesic.Value)
                ' Month overflow rolls into later months. From Jan 31 in a non-leap year, iCnt 1
                ' gives DateSerial(y, 2, 31), which is Mar 3, while iCnt 2 gives Mar 31, because
                ' the original day is reused.
                SplatnostNext = DateSerial(Year(DT_Splatnost.Value), Month(DT_Splatnost.Value) + iCnt, DateAndTime.Day(DT_Splatnost.Value))
                If ChkVs.Checked Then
                    Call AddPolozka(SplatnostNext, iVS & Core.Utils.UtilsNumeric.FormatLong(iCnt, CInt(nmVSNext.Value)))
                Else
                    Call AddPolozka(SplatnostNext, iVS)
                End If
                MainForm.GetNew.RaiseProgress(CInt(nmMesic.Value), iCnt, "Generování položek smlouvy...")
            Next
        ElseIf OptKvartal.Checked Then
            For iCnt = 1 To CInt(nmKvartal.Value)
                ' Month 11 plus 3 becomes February of the next year.
                SplatnostNext = DateSerial(Year(DT_Splatnost.Value), Month(DT_Splatnost.Value) + (iCnt * 3), DateAndTime.Day(DT_Splatnost.Value))
                If ChkVs.Checked Then
                    Call AddPolozka(SplatnostNext, iVS & Core.Utils.UtilsNumeric.FormatLong(iCnt, CInt(nmVSNext.Value)))
                Else
                    Call AddPolozka(SplatnostNext, iVS)
                End If
                MainForm.GetNew.RaiseProgress(CInt(nmKvartal.Value), iCnt, "Generování položek smlouvy...")
            Next
        ElseIf OptRok.Checked Then
            For iCnt = 1 To CInt(nmRok.Value)
                SplatnostNext = DateSerial(Year(DT_Splatnost.Value) + iCnt, Month(DT_Splatnost.Value), DateAndTime.Day(DT_Splatnost.Value))
                If ChkVs.Checked Then
                    Call AddPolozka(SplatnostNext, iVS & Core.Utils.UtilsNumeric.FormatLong(iCnt, CInt(nmVSNext.Value)))
                Else
                    Call AddPolozka(SplatnostNext, iVS)
                End If
                MainForm.GetNew.RaiseProgress(CInt(nmRok.Value), iCnt, "Generování položek smlouvy...")
            Next
        End If
        ' The argument-less call follows the last loop.
        MainForm.GetNew.RaiseProgress()

    End Sub

End Class
