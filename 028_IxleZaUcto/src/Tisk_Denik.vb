' Print dialog for one issued document, whose record ID is read from the form's Tag with Val.
' GetDocInfo loads the document's amount, recipient name, number, carrier and payment type into
' private fields. Nacist then uses those fields to fill the report, label, delivery-note, receipt,
' postal-order, printer, quality and paper-source lists. Choosing a report copies its stored
' copies, printer, quality and paper source back into the controls through the Set_ helpers. Print
' and preview read the selected combo items, so Nacist has to run first.
Imports ADODB
Imports Core.NETCore.Payments.Enums
Imports Ixleza.Controls
Public Class Tisk_Denik
    Private i_DokladCislo As String
    Private i_DokladOdberatel As String
    Private i_DokladCastka As Double
    Private i_ID_Kontakt As Integer
    Private i_ID_Doprava As Integer
    Private i_ID_Prijemce As Integer
    Private i_ID_FormaUhrady As PaymentTypes
    ''' <summary>
    ''' Report group for the main document list; the other lists in Nacist use the literal groups
    ''' 101, 10, 20 and 40.
    ''' </summary>
    Public Const PrintGroup As Integer = 50

#Region "Public Methodes"

    ''' <summary>
    ''' Fills the dialog. GetDocInfo runs first because the payment type it loads decides whether a
    ''' cash receipt is offered. An exception at any step leaves the later lists unfilled; only a
    ''' failed document load shows a message.
    ''' </summary>
    Public Sub Nacist()

        Try

            GetDocInfo()

            ' A user without a cash desk can't issue a receipt, so the option is cleared and
            ' locked whatever the payment type.
            If Core.CurrentConnection.mdCurrent.User.MaPokladnu = False Then

                ChkPrijmDoklad.Checked = False
                ChkPrijmDoklad.Enabled = False

            Else

                ' Only a cash document enables the receipt option and asks the user; any other
                ' payment type leaves it cleared and locked.
                If i_ID_FormaUhrady = PaymentTypes.Cash Then

                    ChkPrijmDoklad.Enabled = True
                    If MsgboxTranslated("Přejete si k dokladu vystavit a vytisknout příjmový doklad?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then

                        ChkPrijmDoklad.Checked = True

                    Else

                        ChkPrijmDoklad.Checked = False

                    End If

                Else

                    ChkPrijmDoklad.Checked = False
                    ChkPrijmDoklad.Enabled = False

                End If

            End If

            ' Pending window messages are processed between the list loads so the form keeps
            ' repainting while they run.
            Application.DoEvents()


            ' The third argument differs per list: -1 for the main document, 0 for most others,
            ' and the configured base delivery-note report for the delivery-note list.
            Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, -1, False, True)
            Core.Printing.UI.GetList_AvailableDocs(101, CboDocAdresniStitek, 0, False, True)

            Application.DoEvents()
            Core.Printing.UI.GetList_AvailableDocs(10, CboDocDodaciList, CInt(Core.NETCore.Documents.Settings.Printing.IDBaseReport(Core.NETCore.Doklady.Vydane.Enums.VychoziTiskopisy.AB_DodaciList)), False, True)

            Application.DoEvents()
            Core.Printing.UI.GetList_AvailableDocs(20, CboDocPrijmovyDoklad, 0, False, True)

            Application.DoEvents()
            Core.Printing.UI.GetList_AvailableDocs(40, CboPoukazka, 0, False, True)

            Application.DoEvents()
            Try

                ' This preselects the printer stored for the chosen report. If no report is
                ' selected or the settings lookup throws, the list is filled again with an empty
                ' preferred printer.
                Core.Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CInt(CboDokument.SelectedItem.DataValue)).Printer, Core.Enums.PrinterUseTCPServer.UseDefault)
                Application.DoEvents()

            Catch ex As Exception

                Core.Printing.UI.GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.UseDefault)
                Application.DoEvents()

            End Try


            Application.DoEvents()
            Core.Printing.UI.GetList_Quality(CboKvalita, Core.Printing.Enums.Quality.Normal)

            Application.DoEvents()
            Core.Printing.UI.GetList_PaperSource(CboZdrojPapiru, Core.Enums.PrintPaperSource.FormSource)

        Catch ex As Exception

        End Try

    End Sub

    Public Sub Print()

        If ChkNetiskDoklad.Checked = False Then
            ' The document ID is Val(Tag) turned back into text, so a non-numeric Tag is sent as
            ' "0". Copies, quality and paper source go as strings taken from the controls.
            Core.Printing.Print.Print(CInt(CboDokument.SelectedItem.DataValue), "Faktura : " & i_DokladOdberatel, CStr(Val(Me.Tag)), "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CStr(CboTiskarna.SelectedItem.DataValue), CStr(nm_Kopie.Value), CStr(CboKvalita.SelectedItem.DataValue), CStr(CboZdrojPapiru.SelectedItem.DataValue), Core.Enums.PrinterUseTCPServer.UseDefault)
        End If

    End Sub


    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click

        Print()

    End Sub

    ''' <summary>
    ''' Copies are set first, then printer, quality and paper source. An exception at any step is
    ''' swallowed and leaves the remaining controls as they were.
    ''' </summary>
    Private Sub CboDokument_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Try

            With Core.Setting.SettingForPrint.DocumentSetting(CInt(CboDokument.SelectedItem.DataValue))

                nm_Kopie.Value = .Copies

                Set_Printer(.Printer)

                Set_Quality(CType(Val(.Quality), Core.Printing.Enums.Quality))

                Set_PaperSource(CType(Val(.PaperSource), Core.Enums.PrintPaperSource))

            End With

        Catch Ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' This matches on display text, not DataValue, and the first exact match wins. With no match,
    ''' the current selection stays.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        Try
            Dim i As Integer

            For i = 0 To CboTiskarna.Items.Count - 1

                If CboTiskarna.Items(i).DisplayText = Printer Then

                    CboTiskarna.SelectedIndex = i
                    Exit Sub

                End If

            Next
        Catch Ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' This matches on the item's DataValue against the enum value; with no match, the selection is
    ''' unchanged.
    ''' </summary>
    Private Sub Set_PaperSource(ByVal Source As Core.Enums.PrintPaperSource)

        Try
            Dim i As Integer

            For i = 0 To CboZdrojPapiru.Items.Count - 1

                If CboZdrojPapiru.Items(i).DataValue = Source Then

                    CboZdrojPapiru.SelectedIndex = i
                    Exit Sub

                End If

            Next

        Catch Ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same lookup as Set_PaperSource, on the quality list.
    ''' </summary>
    Private Sub Set_Quality(ByVal Source As Core.Printing.Enums.Quality)
        Try
            Dim i As Integer

            For i = 0 To CboKvalita.Items.Count - 1

                If CboKvalita.Items(i).DataValue = Source Then

                    CboKvalita.SelectedIndex = i
                    Exit Sub

                End If

            Next
        Catch Ex As Exception

        End Try
    End Sub
    Private Sub GetDocInfo()
        Dim cRs As New Recordset
        Try

            ' An empty or non-numeric Tag queries ID=0. If no row comes back, all fields keep
            ' their earlier values.
            cRs.Open("SELECT * from DOKLADY where ID=" & Val(Me.Tag), Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If cRs.EOF = False Then

                i_ID_Doprava = CInt(Val(cRs("ID_Doprava").Value & ""))
                i_ID_Kontakt = CInt(Val(cRs("ID_Kontakt").Value & ""))
                i_ID_Prijemce = CInt(Val(cRs("ID_Prijemce").Value & ""))

                Dim mena As Double = 0.0

                ' The setting decides how the rate applies. For example, Castka 100 and Kurz 25
                ' give 2500 when multiplying and 4 when dividing.
                If Not (Core.Setting.SettingForMenaKurz.RateDivide) Then

                    mena = Core.NETCore.Database.cSysnum(cRs("Castka").Value & "") * Core.NETCore.Database.cSysnum(cRs("Kurz").Value & "")

                Else

                    mena = Core.NETCore.Database.cSysnum(cRs("Castka").Value & "") / Core.NETCore.Database.cSysnum(cRs("Kurz").Value & "")

                End If

                i_DokladCastka = mena

                ' The name shown on the print job comes from ID_Prijemce, the same recipient ID
                ' stored above, not from ID_Kontakt.
                i_DokladOdberatel = Core.NETCore.Partneri.Partner.Nazev(CInt(Val(cRs("ID_Prijemce").Value & "")))
                i_DokladCislo = Trim(cRs("Cislo_Dokladu").Value & "")

                i_ID_FormaUhrady = CType(Val(cRs("ID_FormaUhrady").Value & ""), PaymentTypes)

            End If

            cRs.Close()

            cRs = Nothing
        Catch Ex As Exception

            ' The error is shown here and rethrown, so Nacist's catch skips every list load after
            ' GetDocInfo.
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
            Throw

        Finally
            ' On the normal path cRs is already Nothing, so this close runs only when an exception
            ' left the recordset open.
            If cRs IsNot Nothing AndAlso cRs.State <> ObjectStateEnum.adStateClosed Then cRs.Close()
        End Try
    End Sub

    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            ' Preview titles the job with the document number, while Print uses the recipient
            ' name. Preview passes the printer's display text; Print passes its DataValue.
            Core.Printing.Print.NahledTisk(CInt(CboDokument.SelectedItem.DataValue), CStr(Val(Me.Tag)), "", "", "", "", CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.Preview, "Faktura : " & i_DokladCislo)
        Catch Ex As Exception

            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")

        End Try
    End Sub
#End Region

#Region "Seting"

    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click

        Core.Printing.UI.EditReportSeting(CInt(CboDokument.SelectedItem.DataValue))

    End Sub


    ''' <summary>
    ''' The postal-order report list is usable only while its checkbox is ticked.
    ''' </summary>
    Private Sub ChkPoukazka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPoukazka.CheckedChanged

        If ChkPoukazka.Checked = True Then

            CboPoukazka.Enabled = True

        Else

            CboPoukazka.Enabled = False

        End If

    End Sub

    Private Sub Chk_NakList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_NakList.CheckedChanged

        If Chk_NakList.Checked = False Then

            ChkPoukazka.Enabled = False
            ChkPoukazka.Checked = False

        Else

            ChkPoukazka.Enabled = True

            ' When the shipping list is ticked, the postal order is pre-ticked only if the
            ' document's carrier, loaded by GetDocInfo, is set to print one. Unticking the
            ' shipping list clears and locks it.
            If Core.NETCore.Dopravy.Doprava.PrintPostalOrder(CInt(i_ID_Doprava)) = True Then

                ChkPoukazka.Checked = True

            Else

                ChkPoukazka.Checked = False

            End If

        End If

    End Sub

#End Region

End Class
