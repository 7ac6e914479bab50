' Loads one employee record into this form and its child controls, showing a wait cursor while it
' runs. In add-new mode the lookup combo boxes are filled with default selections; otherwise the
' UZIVATELE row whose ID is iID is read, and its stored values drive the combo selections, text
' boxes and check boxes. Afterwards every child panel receives iID (most also receive iReadOnly)
' and loads its own data, and the status readers run last. CtoD and NtoI turn numeric strings into
' normalised decimal and integer strings.
Imports System.Reflection
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.UserInterface
Imports Core.CoreOld

Namespace Zamestnanci
Partial Public Class frmZamestnanec
    Inherits Ixleza.Controls.IForm

#Region "Deklarace konstant a promìnných"

    'hodnota primárního klíèe aktuálního záznamu

#End Region

#Region "Metody a funkce"

    ''' <summary>
    ''' Reads AddNewMode, iID, iReadOnly and iIDPracovniPomer, so these must be set before the call.
    ''' Any exception goes to the shared error handler, and the cursor is restored after the Try
    ''' block either way.
    ''' </summary>
    Private Sub Nacist()
        ' DoEvents on both sides of the cursor change lets pending messages run, so the wait
        ' cursor actually appears before the blocking work starts.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            If AddNewMode Then
                ' The fourth FillList argument is -1 here, the same value edit mode passes when
                ' the stored column is null. The default Text is assigned only after the list has
                ' been filled.
                Ciselnik.FillList(19, cboDuchodMena, 2, -1, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending) 'mìna
                cboDuchodMena.Text = "CZK"
                Ciselnik.FillList(36, cboZPNazev, 1, -1, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending) 'zp
                Ciselnik.FillList(5, cboNarozeniStat, 1, -1, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                cboNarozeniStat.Text = "Česká republika"
                Ciselnik.FillList(5, cboTBStat, 1, -1, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                cboTBStat.Text = "Česká republika"
                Ciselnik.FillList(5, cboPBStat, 1, -1, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                cboPBStat.Text = "Česká republika"
                ' Title lists pass True as the fifth argument only in add mode; edit mode passes
                ' False.
                Ciselnik.FillList(30, cboTitulPred, 1, -1, True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                Ciselnik.FillList(30, cboTitulZa, 1, -1, True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                Ciselnik.FillList(11009, cboDopravaDoZamestnani, 1, -1, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
            Else
                ' Selects every column of the single row whose ID equals iID.
                Dim adp As New SqlClient.SqlDataAdapter("SELECT dbo.UZIVATELE.* FROM dbo.UZIVATELE WHERE (dbo.UZIVATELE.ID = " & iID & ") ", Database.Connection)
                Dim dsx As New DataSet
                adp.Fill(dsx)
                Database.Close(adp)

                ' Controls are filled only when exactly one row comes back. With zero rows they
                ' keep their current contents, but the check-box handlers and child panels below
                ' still run.
                If dsx.Tables(0).Rows.Count = 1 Then
                    With dsx.Tables(0).Rows(0)
                        ' A null column becomes -1, so the combo gets the same argument as in add
                        ' mode.
                        Ciselnik.FillList(19, cboDuchodMena, 2, IIf(Not IsDBNull(.Item("Duchod_VyseSpec")), .Item("Duchod_VyseSpec"), -1), False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                        Ciselnik.FillList(36, cboZPNazev, 1, IIf(Not IsDBNull(.Item("ZP_Nazev")), .Item("ZP_Nazev"), -1), False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                        Ciselnik.FillList(5, cboNarozeniStat, 1, IIf(Not IsDBNull(.Item("Stat_Narozeni")), .Item("Stat_Narozeni"), -1), False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                        Ciselnik.FillList(5, cboTBStat, 1, IIf(Not IsDBNull(.Item("Trvb_Stat")), .Item("Trvb_Stat"), -1), False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                        Ciselnik.FillList(5, cboPBStat, 1, IIf(Not IsDBNull(.Item("Prcb_Stat")), .Item("Prcb_Stat"), -1), False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)

                        ' Titles are stored as text rather than as a lookup value, so the list is
                        ' filled with -1 and the stored string is written into Text.
                        Ciselnik.FillList(30, cboTitulPred, 1, -1, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                        cboTitulPred.Text = .Item("Titul_Pred") & ""
                        Ciselnik.FillList(30, cboTitulZa, 1, -1, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                        cboTitulZa.Text = .Item("Titul_Za") & ""
                        Ciselnik.FillList(11009, cboDopravaDoZamestnani, 1, IIf(Not IsDBNull(.Item("Doprava")), .Item("Doprava"), -1), False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)

                        ' Appending "" turns a DBNull column into an empty string, so a null
                        ' Kraj_Narozeni shows as an empty box instead of raising an error.
                        tNarozeniKraj.Text = .Item("Kraj_Narozeni") & ""
                        tTBKraj.Text = .Item("Trvb_Kraj") & ""
                        tPBKraj.Text = .Item("Prcb_Kraj") & ""

                        tJmeno.Text = .Item("Jmeno") & ""
                        tPrijmeni.Text = .Item("Prijmeni") & ""
                        tRodne.Text = .Item("Rodne_Jmeno") & ""
                        ' A date column concatenated with "" becomes its string form in the
                        ' current culture.
                        cboNarozeniDatum.Text = .Item("Datum_Narozeni") & ""
                        tNarozeniMisto.Text = .Item("Misto_Narozeni") & ""
                        tStatniPrislusnost.Text = .Item("Statni_Prislusnost") & ""
                        tTBUlice.Text = .Item("Trvb_Ulice") & ""
                        tTBMisto.Text = .Item("Trvb_Misto") & ""
                        tTBPSC.Text = .Item("Trvb_PSC") & ""
                        tPBUlice.Text = .Item("Prcb_Ulice") & ""
                        tPBMisto.Text = .Item("Prcb_Misto") & ""
                        tPBPSC.Text = .Item("Prcb_PSC") & ""
                        tOPEvid.Text = .Item("OP_Cislo") & ""
                        cboOPDatumVydani.Text = .Item("OP_DatumVydani") & ""
                        tOPVydanKym.Text = .Item("OP_VydanKym") & ""
                        tOPPoradCislo.Text = .Item("OP_PoradCislo") & ""
                        tOdbZnalosti.Text = .Item("Znalosti") & ""
                        tZPCisloUctu.Text = .Item("ZP_Ucet") & ""
                        tDuchodDruh.Text = .Item("Duchod_Druh") & ""
                        tDuchodVyse.Text = .Item("Duchod_Vyse") & ""
                        cboDuchodDatumVymeru.Text = .Item("Duchod_Datum") & ""
                        cboInvalidOd.Text = .Item("Invalid_Od") & ""
                        cboInvalidDatumVymeru.Text = .Item("Invalid_Datum") & ""
                        tZdravStavPopis.Text = .Item("Zdrav_Popis") & ""
                        tPracSocUrad.Text = .Item("Urad_Prac") & ""
                        tSoudniRizeni.Text = .Item("Rizeni_Soudni") & ""
                        tSnatekRozvod.Text = .Item("Osobni_ZmenaStavu") & ""

                        ' A null flag leaves the check box in its current state instead of
                        ' clearing it.
                        If Not IsDBNull(.Item("Duchod_Ano")) Then chckPobiranyDuchod.Checked = .Item("Duchod_Ano")
                        If Not IsDBNull(.Item("Invalid_Ano")) Then chckZPC.Checked = .Item("Invalid_Ano")

                    End With
                End If
                ' Calls the CheckedChanged handlers directly so that state depending on the check
                ' boxes is applied after loading, including when no row was found.
                chckZPC_CheckedChanged(Nothing, Nothing)
                chckPobiranyDuchod_CheckedChanged(Nothing, Nothing)
                Database.Close(adp)
            End If

            'naètení kontaktù
            AX_Kontakt1.Init(iID, False)
            'naètení bank. úètù
            Uzivatele_BankUcty1.iIDUzivatel = iID
            ' iIDUzivatel has to be assigned before Nacist, because this panel takes its ID from
            ' the property rather than from an argument.
            Uzivatele_BankUcty1.Nacist()
            'naètení pracovních pomìrù
            CtlPracovniPomery1.Nacist(iID, iReadOnly)
            'naètení pøedchozích zamìstnání
            AX_ZamestnaniPredchozi1.Init(iID, iReadOnly)
            'naètení jinıch zamìstnání
            AX_ZamestnaniJine1.Init(iID, iReadOnly)
            'naètení vzdìlání
            AX_Vzdelani1.Init(iID, iReadOnly)
            'naètení školení
            AX_Skoleni1.Init(iID, iReadOnly)
            'naètení jazykù
            AX_Jazyky1.Init(iID, iReadOnly)
            'naètení rodinnıch pøíslušníkù
            AX_RodinniPrislusnici1.Init(iID, iReadOnly)
            'naètení obrázku
            ImageView1.Nacist(iID, Core.IO.Files.Enums.AttachDocType.Zamestnanec)
            'naètení napomenutí a pochval
            CtlNapomenutiPochvaly1.Nacist(iID, iIDPracovniPomer)
            ' Uses the ZamProc attachment type, whereas the image view above uses Zamestnanec.
            FilesView1.Nacist(iID, Core.IO.Files.Enums.AttachDocType.ZamProc)

            'naètení stavu zamìstnance
            NacistStatusZamestnance()
            'naètení stavu uživatele
            NacistStatusUzivatele()

        Catch ex As Exception
            ' Passes the current method so the handler can report where the failure happened.
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod())
        End Try
        ' Same DoEvents pattern as at the start, so the default cursor is shown right away.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns Nothing for a missing or non-numeric input. Otherwise it rounds to prec decimals and
    ''' rewrites a comma decimal separator as a dot, so in a comma culture "3,14159" with prec 2
    ''' gives "3.14". A value with no fractional part, such as 5, comes back as "5".
    ''' </summary>
    Private Function CtoD(ByVal c As String, ByVal prec As Integer) As String
        If IsNothing(c) Then Return Nothing
        If Not IsNumeric(c) Then Return Nothing

        ' Decimal.Round rounds midpoints to the even digit, so 2.345 with prec 2 gives 2.34.
        Dim d As Double = Convert.ToDouble(Decimal.Round(CDec(c), prec))
        ' Split converts d to a string in the current culture before splitting on the comma.
        Dim f() As String = Split(d, ",")
        If UBound(f) = 0 Then
            Return d
        ElseIf UBound(f) = 1 Then
            Return f(0) & "." & f(1)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Returns Nothing for a missing or non-numeric input. CInt rounds halves to even ("2.5" gives
    ''' 2, "3.5" gives 4) and throws for values outside the Integer range.
    ''' </summary>
    Private Function NtoI(ByVal n As String) As String
        If IsNothing(n) Then Return Nothing
        If Not IsNumeric(n) Then Return Nothing
        Return CInt(n)
    End Function

#End Region

End Class
End Namespace
