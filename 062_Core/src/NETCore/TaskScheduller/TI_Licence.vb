Namespace NETCore.TaskScheduller
''' <summary>
''' Fakturace licence (GLOBAL_Tasks typu 110, 046 frmLicence): vydana faktura partnerovi licence
''' (LIC_IDPartner) v mene licence (LIC_IDMena) s jejimi polozkami (GLOBAL_Tasks_Licences), ktere jsou
''' k fakturaci, jak je 046 ctlLicenceItems oznacuje (InvoiceFrom uz nastal, InvoiceTo ne). S
''' LIC_AddPeriodInfo nese kazda polozka obdobi druhu LIC_AddPeriodInfoType (1 den, 2 tyden, 3 mesic,
''' 4 ctvrtleti, 5 pololeti, 6 rok), do nehoz dnesek patri. Pak fakturu vytiskne (LIC_AutoPrint: tiskopis 1 a 2
''' s kopiemi na virtualni tiskarnu LIC_AutoPrintStation) a posle e-mailem (LIC_AutoSendEmail);
''' tiskopis -1 je globalni nastaveni (zakladni tiskopis vydane faktury); bez tiskopisu se netiskne ani neposila.
''' </summary>
Public Class TI_Licence
    Public Sub RunTask(ByVal ID As Integer)
        Dim L As DataRow = Database.Tabulka("SELECT * FROM GLOBAL_Tasks WHERE ID=@ID", "@ID", ID).Rows(0)
        Dim Polozky As DataTable = Database.Tabulka("SELECT * FROM GLOBAL_Tasks_Licences WHERE ID_Licence=@ID AND InvoiceFrom <= GetDate() AND (InvoiceTo >= GetDate() OR InvoiceTo is null)", "@ID", ID)
        If Polozky.Rows.Count = 0 Then Return
        Dim IDPartner As Integer = CInt(Val(L("LIC_IDPartner") & "")), IDMena As Integer = CInt(Val(L("LIC_IDMena") & ""))
        Dim Session = CurrentConnection.mdCurrent.GetCurrentSessionInfo
        Dim IDDoklad As Integer = Doklady.Vydane.Doklad.Create(New Doklady.Vydane.Doklad.CreateOptions With {.IDPartner = IDPartner, .IDPrijemce = IDPartner})
        If IDMena > 0 AndAlso IDMena <> Doklady.Vydane.Doklad.IDMenaCizi(IDDoklad) Then
            ' Cizi mena s prodejnim kurzem partnera, jak ji zapisuje zmena kurzu dokladu (052 frmZmenaKurzu).
            Dim Kurz As Double = [Shared].WorldRegions.ExchangeRates.GetExchnageRate2([Shared].WorldRegions.ExchangeRates.UsingTypes.SellInvoice, IDMena, IDPartner).exRateSell
            Database.Execute("UPDATE DOKLADY SET ID_Mena_Cizi=@Mena, Je_Zahranicni=1, Kurz=@Kurz, Kurz2=@Kurz2 WHERE ID=@ID", "@Mena", IDMena, "@Kurz", 1 / Kurz, "@Kurz2", Kurz, "@ID", IDDoklad)
        End If
        Dim Typ As Integer = CInt(Val(L("LIC_AddPeriodInfoType") & ""))
        Dim Od As Date = Today, DoDne As Date = Today
        Select Case Typ
            Case 2 : Od = Today.AddDays(-((Today.DayOfWeek + 6) Mod 7)) : DoDne = Od.AddDays(6)
            Case 3 To 6
                Dim Mesicu As Integer = {1, 3, 6, 12}(Typ - 3)
                Od = New Date(Today.Year, (Today.Month - 1) \ Mesicu * Mesicu + 1, 1) : DoDne = Od.AddMonths(Mesicu).AddDays(-1)
        End Select
        Dim Obdobi As String = If(Val(L("LIC_AddPeriodInfo") & "") = 1, "Období: " & Format(Od, "dd.MM.yyyy") & " - " & Format(DoDne, "dd.MM.yyyy"), "")
        For Each P As DataRow In Polozky.Rows
            ' Ceny v mene licence (_Cizi) i v hlavni mene a sazba DPH jsou ceny polozky licence (046 ctlLicencePrice).
            Dim IDPolozka As Integer = Doklady.Vydane.Polozka.CreateItemOtherCurrency(Session, IDDoklad, CInt(Val(P("ID_Skupina") & "")), -1, CInt(Val(P("ID_MJednotka") & "")), Database.cSysnum(P("Mnozstvi") & ""),
                                                                                Trim(P("Poznamka") & " " & Obdobi), 0, Database.cSysnum(P("Cena_MJ_PoSleve_Cizi") & ""), Database.cSysnum(P("Cena_MJ_Cizi") & ""), IDMena,
                                                                                Database.cSysnum(P("Sleva_Procenta") & ""), False, -1, False, -1, -1, -1, -1, -1, False, -1, -1, -1, -1, -1)
            Database.Execute("UPDATE DOKLADY_Polozky SET Cena_MJ=@Cena, Cena_MJ_PoSleve=@PoSleve, DPHSazba=@Sazba, ID_DPH=@IDSazba, Kurz=@Kurz WHERE ID=@ID", "@Cena", Database.cSysnum(P("Cena_MJ") & ""),
                             "@PoSleve", Database.cSysnum(P("Cena_MJ_PoSleve") & ""), "@Sazba", Database.cSysnum(P("DPHSazba") & ""), "@IDSazba", P("ID_DPH"), "@Kurz", P("Kurz"), "@ID", IDPolozka)
            Doklady.Vydane.Polozka.PrepocetCastekPolozky(IDPolozka, False)
        Next
        Doklady.Vydane.Doklad.PrepocetDokladu(IDDoklad)

        Dim Faktura As Integer = Documents.Settings.Printing.IDBaseReport(Doklady.Vydane.Enums.VychoziTiskopisy.FakturaVydana)
        Dim Tiskopis = Function(Sloupec As String) If(Val(L(Sloupec) & "") > 0, CInt(Val(L(Sloupec) & "")), Faktura)
        If Val(L("LIC_AutoPrint") & "") = 1 Then
            For Each Tisk In {"1", "2"}
                Dim IDReport As Integer = Tiskopis("LIC_AutoPrintIDReport" & Tisk)
                If IDReport > 0 Then Global.Core.Printing.Print.PrintOnVirtualPrinter(IDReport, CStr(IDDoklad), "", "", "", "", Math.Max(1, CInt(Val(L("LIC_AutoPrintCopies" & Tisk) & ""))),
                                                                                      Global.Core.Printing.Enums.QryType.VydanaFaktura, Trim(L("LIC_AutoPrintStation") & ""))
            Next
        End If
        Dim Mail As Integer = Tiskopis("LIC_AutoSendEmailIDReport")
        If Val(L("LIC_AutoSendEmail") & "") = 1 AndAlso Trim(L("LIC_AutoSendEmailAddr") & "") <> "" AndAlso Mail > 0 Then
            ' Priloha jako u tisku faktury (052 Tisk_Faktura): PDF tiskopisu, po odeslani smazane.
            Dim PDF As String = Global.Core.Printing.Print.CreatePDF(Mail, IDDoklad, , , , , Global.Core.Printing.Enums.QryType.qryPDF, "Faktura_" & Doklady.Vydane.Doklad.CisloDokladu(IDDoklad))
            Doklady.Vydane.Doklad.SentByEmail(IDDoklad) = Communication.Email.MailServices.sendmail(Global.Core.Settings.System.Email.SMTPSetting, Trim(L("LIC_AutoSendEmailAddr") & ""), L("LIC_AutoSendEmailSubject") & "", L("LIC_AutoSendEmailBody") & "", PDF)
            If System.IO.File.Exists(PDF) Then System.IO.File.Delete(PDF)
        End If
    End Sub
End Class
End Namespace
