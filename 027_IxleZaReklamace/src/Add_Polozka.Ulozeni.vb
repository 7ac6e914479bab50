' Saves one item row and keeps the form's controls consistent with what the user has chosen.
' Ulozit turns the radio buttons, checkboxes, combos and numeric fields into codes and writes all
' of them in a single UPDATE of VRACENKY_Polozky keyed by iID, then asks Polozka to refresh that
' row. Set_Tlacitka enables, disables and shows controls from the same state, and it cascades:
' clearing ChkPosouzeno forces the undecided assessment, which in turn forces opt_RES_Neni. The
' CheckedChanged handlers call Set_Tlacitka only once iLoaded is set.
Imports Ixleza.Controls
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing
Imports Infragistics.Win
Imports Core.NETCore.Autocomplete
Imports Core.NETCore.ZpetneListy.Enums
Imports Core.NETCore.ZpetneListy

Partial Public Class Add_Polozka
    Inherits IForm

#Region " Functions + sub "

    ''' <summary>
    ''' Every listed column is rewritten on each call, so a control left unset writes its default
    ''' code instead of keeping the value already stored.
    ''' </summary>
    Public Sub Ulozit()
        Dim iTypPosouzeni As Core.NETCore.ZpetneListy.Enums.Assessment
        Dim iTypRes As Core.NETCore.ZpetneListy.Enums.Solution
        Dim iTypZpetny As Integer

        Dim cmd As New SqlCommand
        Dim rs As SqlDataReader = Nothing

        ' Assessment codes are plain integers put into the enum: Opt_Hod_Uznana gives 1,
        ' Opt_Hod_Neuznana 2 and Opt_Hod_Uznananakulanc 3. With none of them checked, as when
        ' Opt_Hod_Nerozhodnuto is selected, the code is -1.
        Try
            ' Zjisteni typu hodnoceni
            If Opt_Hod_Uznana.Checked = True Then

                iTypPosouzeni = 1

            ElseIf Opt_Hod_Neuznana.Checked = True Then

                iTypPosouzeni = 2

            ElseIf Opt_Hod_Uznananakulanc.Checked = True Then

                iTypPosouzeni = 3

            Else

                iTypPosouzeni = -1

            End If

            ' Solution codes: opt_RES_Dobropis gives 1, Opt_RES_Zaslzpet 4, Opt_RES_Storno 5 and
            ' opt_RES_Odkup 6. Anything else, opt_RES_Neni included, gives 0, and codes 2 and 3
            ' are never produced here. For example, Opt_Hod_Neuznana with Opt_RES_Zaslzpet saves
            ' ID_Posouzeni=2 and ID_Reseni=4.
            If opt_RES_Dobropis.Checked = True Then

                iTypRes = 1

            ElseIf Opt_RES_Zaslzpet.Checked = True Then

                iTypRes = 4

            ElseIf Opt_RES_Storno.Checked = True Then

                iTypRes = 5

            ElseIf opt_RES_Odkup.Checked = True Then

                iTypRes = 6
            Else

                iTypRes = 0

            End If

            ' Supplier assessment code: optDOD_Uznano gives 1, optDOD_Neuznano 2, and neither
            ' gives 0.
            iTypZpetny = 0
            If optDOD_Uznano.Checked = True Then
                iTypZpetny = 1
            ElseIf optDOD_Neuznano.Checked = True Then
                iTypZpetny = 2
            Else
                iTypZpetny = 0
            End If


            ' Update polozky
            cmd.CommandText = "UPDATE VRACENKY_Polozky SET  " & _
                              IIf(AddNewMode, " DT_Prijeti=getdate(), ", " ") & _
                              " " & _
                              "ID_Vracenka=" & iIDVratka & ", " & _
                              "ID_Kontakt=" & iIDKontakt & ", " & _
                              "ID_Skupina=" & CtlProductGroup1.IDSkupina & ", " & _
                              "ID_Produkt=" & CtlProductGroup1.IDPodprodukt & ", " & _
                              "ID_Doklad=" & AX_Doklad1.IDDoklad & ", " & _
                              "RS_Dobropis_ID=" & ctlDoklad2.IDDoklad & ", " & _
                              "ID_Doklad_Polozka=" & iIDPolozkaDoklad & ", " & _
                              "Mnozstvi=" & Core.NETCore.Database.cSQLnum(nm_Mnozstvi.Value) & ", " & _
                              "DT_Posouzeni=" & Core.NETCore.Database.cSQLDat(DT_Posouzeni.Value) & ", " & _
                              "DT_PrijetiZbozi=" & Core.NETCore.Database.cSQLDat(DTDoruceno.Value) & ", " & _
                              "CH_Posouzeno=" & IIf(ChkPosouzeno.Checked = True, 1, 0) & ", " & _
                              "ID_DuvodVraceni=" & If(CboDuvodVraceni.SelectedItem Is Nothing, -1, CboDuvodVraceni.SelectedItem.DataValue) & ", " & _
                              "ID_DuvodNeuznani=" & If(CboDuvodNeuznani.SelectedItem Is Nothing, -1, CboDuvodNeuznani.SelectedItem.DataValue) & ", " & _
                              "ID_DuvodKulance=" & If(CboDuvodKulanc.SelectedItem Is Nothing, -1, CboDuvodKulanc.SelectedItem.DataValue) & ", " & _
                              "Kulance_Spoluucast=" & cSQLnum(nm_Spoluucast.Value) & ", " & _
                              "Cena_Odkup=" & cSQLnum(nmCenaOdkup.Value) & ", " & _
                              "ID_Posouzeni=" & iTypPosouzeni & ", " & _
                              "ID_Reseni=" & iTypRes & ", " & _
                              "DuvodNeuznani='" & "" & "', " & _
                              "DuvodVraceni='" & "" & "', " & _
                              "Poznamka=@Poznamka, " & _
                              "Typ_Vinen=" & IIf(OptVina_Nase.Checked, 1, 2) & ", " & _
                              "VratitDodavateli=" & IIf(chkVratitDodavateli.Checked, 1, 0) & ", " & _
                              "DOD_OdeslaniSoupisu=" & IIf(chkDOD_OdeslaniSoupisu.Checked, 1, 0) & ", " & _
                              "DOD_OdeslaniSoupisuDatum	=" & IIf(chkDOD_OdeslaniSoupisu.Checked, cSQLDat(dtDOD_OdeslaniSoupisu.Value), "NULL") & ", " & _
                              "DOD_OdeslaniZbozi=" & IIf(chkDOD_OdeslaniZbozi.Checked, 1, 0) & ", " & _
                              "DOD_OdeslaniZboziDatum=" & IIf(chkDOD_OdeslaniZbozi.Checked, cSQLDat(dtDOD_OdeslaniZbozi.Value), "NULL") & ", " & _
                              "DOD_Posouzeni=" & IIf(chkDOD_Posouzeni.Checked, 1, 0) & ", " & _
                              "DOD_PosouzeniDatum=" & IIf(chkDOD_Posouzeni.Checked, cSQLDat(dtDOD_Posouzeni.Value), "NULL") & ", " & _
                              "DOD_IDPosouzeni=" & iTypZpetny & ", " & _
                              "DOD_IDDuvodNeuznani=" & cboDOD_IDDuvodNeuznani.SelectedItem.DataValue & ", " & _
                              "DOD_PrijetiZbozi=" & IIf(chkDOD_VraceniZbozi.Checked, 1, 0) & ", " & _
                              "DOD_PrijetiZboziDatum	=" & IIf(chkDOD_VraceniZbozi.Checked, cSQLDat(dtDOD_VraceniZbozi.Value), "NULL") & ", " & _
                              "DOD_IDDobropis=" & AX_Doklad3.IDDoklad & ", " & _
                              "DOD_Likvidace=" & IIf(chkDOD_Likvidace.Checked, 1, 0) & ", " & _
                              "DOD_LikvidaceDatum	=" & IIf(chkDOD_Likvidace.Checked, cSQLDat(dtDOD_Likvidace.Value), "NULL") & ", " & _
                              "DOD_Vyreseno	=" & IIf(chkVyresenoDodavatel.Checked, 1, 0) & ", " & _
                              "DOD_VyresenoDatum=" & IIf(chkVyresenoDodavatel.Checked, cSQLDat(dtVyresenoDodavatel.Value), "NULL") & ", " & _
                              "DOD_OdeslaniSoupisuIDZpusob=" & cboDOD_IDOdeslaniSoupis.SelectedItem.DataValue & ", " & _
                              "DOD_OdeslaniZboziIDDoprava=" & cboDOD_IDOdeslaniZbozi.SelectedItem.DataValue & " " & _
                              "where ID=" & iID
            ' Only the note travels as a parameter, and every other value is concatenated into the
            ' command text. While AddNewMode is set, the prefix also stamps DT_Prijeti with the
            ' server time. Each DOD_ flag pairs with a date that is written only when its checkbox
            ' is checked and NULL otherwise. For example, unchecked chkDOD_Likvidace writes
            ' DOD_Likvidace=0 and DOD_LikvidaceDatum=NULL. Reason combos with no selection write
            ' -1.
            cmd.Parameters.AddWithValue("@Poznamka", TxtPoznamka.Text)

            ' Runs on the shared application connection; only the command is released in Finally.
            cmd.Connection = Core.NETCore.Database.Connection
            cmd.ExecuteNonQuery()

            ' This is cleared only after ExecuteNonQuery succeeds. A failed first save therefore
            ' stays in new-item mode, and the next attempt stamps DT_Prijeti again.
            AddNewMode = False

        Catch ex As Exception
            ' The error is reported and not rethrown, so the caller cannot tell whether the save
            ' failed.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on both success and failure, so Polozka refreshes iID even when the update did
            ' not happen.
            Core.NETCore.Database.Close(cmd)
            Polozka.RefreshState(iID)

        End Try


    End Sub

    ''' <summary>
    ''' Recomputes enabled and visible state from the current selections. The blocks run in order,
    ''' and each later block reads choices an earlier block may have just forced.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If ChkPosouzeno.Checked = True Then
            pnPosouzeni.Enabled = True
        Else
            pnPosouzeni.Enabled = False
            ' Forcing the undecided assessment here makes the next block take its first branch,
            ' which disables the solution panel and selects opt_RES_Neni.
            Opt_Hod_Nerozhodnuto.Checked = True
        End If

        ' Each assessment allows only certain solutions. Uznana allows Dobropis, Odkup and Storno;
        ' Neuznana allows only Zaslzpet; Uznananakulanc allows Dobropis and Odkup. Only the
        ' matching reason combo and its button are enabled, and nm_Spoluucast only for
        ' Uznananakulanc.
        If Opt_Hod_Nerozhodnuto.Checked = True Then

            CboDuvodNeuznani.Enabled = False
            BtnCisDuvodNeuznani.Enabled = False
            CboDuvodKulanc.Enabled = False
            BtnCisDuvodKulance.Enabled = False
            nm_Spoluucast.Enabled = False
            pnReseni.Enabled = False
            ' Checking opt_RES_Neni raises its CheckedChanged when the value actually changes.
            ' After load, that re-enters this method once more before the remaining blocks run.
            opt_RES_Neni.Checked = True

        ElseIf Opt_Hod_Uznana.Checked = True Then

            CboDuvodNeuznani.Enabled = False
            BtnCisDuvodNeuznani.Enabled = False
            CboDuvodKulanc.Enabled = False
            BtnCisDuvodKulance.Enabled = False
            nm_Spoluucast.Enabled = False
            pnReseni.Enabled = True
            opt_RES_Dobropis.Enabled = True
            opt_RES_Odkup.Enabled = True
            Opt_RES_Storno.Enabled = True
            Opt_RES_Zaslzpet.Enabled = False


        ElseIf Opt_Hod_Neuznana.Checked = True Then

            CboDuvodNeuznani.Enabled = True
            BtnCisDuvodNeuznani.Enabled = True
            CboDuvodKulanc.Enabled = False
            BtnCisDuvodKulance.Enabled = False
            nm_Spoluucast.Enabled = False
            pnReseni.Enabled = True
            opt_RES_Dobropis.Enabled = False
            opt_RES_Odkup.Enabled = False
            Opt_RES_Storno.Enabled = False
            Opt_RES_Zaslzpet.Enabled = True


        ElseIf Opt_Hod_Uznananakulanc.Checked = True Then

            CboDuvodNeuznani.Enabled = False
            BtnCisDuvodNeuznani.Enabled = False
            CboDuvodKulanc.Enabled = True
            BtnCisDuvodKulance.Enabled = True
            nm_Spoluucast.Enabled = True
            pnReseni.Enabled = True
            opt_RES_Dobropis.Enabled = True
            opt_RES_Odkup.Enabled = True
            Opt_RES_Storno.Enabled = False
            Opt_RES_Zaslzpet.Enabled = False
        End If

        ' The solution decides which action button is visible. nmCenaOdkup is editable only for
        ' Odkup, and chkVratitDodavateli only for Dobropis and Storno.
        If opt_RES_Dobropis.Checked = True Then
            btnVratka.Visible = True
            btnOdkup.Visible = False
            nmCenaOdkup.Enabled = False
            chkVratitDodavateli.Enabled = True
        ElseIf opt_RES_Odkup.Checked = True Then
            btnVratka.Visible = False
            btnOdkup.Visible = True
            nmCenaOdkup.Enabled = True
            chkVratitDodavateli.Enabled = False
        ElseIf Opt_RES_Storno.Checked = True Then
            btnVratka.Visible = False
            btnOdkup.Visible = False
            nmCenaOdkup.Enabled = False
            chkVratitDodavateli.Enabled = True
        ElseIf Opt_RES_Zaslzpet.Checked = True Then
            btnVratka.Visible = False
            btnOdkup.Visible = False
            nmCenaOdkup.Enabled = False
            chkVratitDodavateli.Enabled = False
        ElseIf opt_RES_Neni.Checked = True Then
            btnVratka.Visible = False
            btnOdkup.Visible = False
            nmCenaOdkup.Enabled = False
            chkVratitDodavateli.Enabled = False
        Else
            btnVratka.Visible = False
            btnOdkup.Visible = False
            nmCenaOdkup.Enabled = False
            chkVratitDodavateli.Enabled = False
        End If

        ' The date is editable only when the supplier case is marked resolved, and the check image
        ' shows that state.
        If chkVyresenoDodavatel.Checked Then
            dtVyresenoDodavatel.Appearance.Image = My.Resources.Security_Check
            dtVyresenoDodavatel.Enabled = True
        Else
            dtVyresenoDodavatel.Appearance.Image = Nothing
            dtVyresenoDodavatel.Enabled = False
        End If

        ' Supplier dates and their pickers follow their checkboxes, matching Ulozit, which saves
        ' NULL dates for unchecked flags.
        cboDOD_IDOdeslaniZbozi.Enabled = chkDOD_OdeslaniZbozi.Checked
        cboDOD_IDOdeslaniSoupis.Enabled = chkDOD_OdeslaniSoupisu.Checked

        dtDOD_OdeslaniZbozi.Enabled = chkDOD_OdeslaniZbozi.Checked
        dtDOD_OdeslaniSoupisu.Enabled = chkDOD_OdeslaniSoupisu.Checked

        cboDOD_IDDuvodNeuznani.Enabled = optDOD_Neuznano.Checked

        dtDOD_Posouzeni.Enabled = chkDOD_Posouzeni.Checked
        optDOD_Neuznano.Enabled = chkDOD_Posouzeni.Checked
        optDOD_Uznano.Enabled = chkDOD_Posouzeni.Checked

        ' This line sets the final state, so the reason combo needs both a supplier assessment and
        ' the Neuznano choice.
        cboDOD_IDDuvodNeuznani.Enabled = chkDOD_Posouzeni.Checked AndAlso optDOD_Neuznano.Checked

        dtDOD_Likvidace.Enabled = chkDOD_Likvidace.Checked

        ' A linked document item id of zero or less disables the purchase info button.
        If iIDPolozkaDoklad > 0 Then
            btnInfoNakup.Enabled = True
        Else
            btnInfoNakup.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' The iLoaded guard keeps the handlers idle while the form fills its controls.
    ''' </summary>
    Private Sub ChkPosouzeno_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPosouzeno.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()

        If ChkPosouzeno.Checked Then
            ' Checking the flag fills an empty assessment date with the current time, and an
            ' existing date is kept.
            If IsDBNull(DT_Posouzeni.Value) Then DT_Posouzeni.Value = Now
        End If
    End Sub

    ''' <summary>
    ''' Each of the remaining handlers just recomputes the control state after its option changes.
    ''' </summary>
    Private Sub Opt_Hod_Uznana_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_Hod_Uznana.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()
    End Sub

    Private Sub Opt_Hod_Neuznana_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_Hod_Neuznana.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()
    End Sub

    Private Sub Opt_Hod_Uznananakulanc_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_Hod_Uznananakulanc.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()
    End Sub

    Private Sub Opt_Res_Neni_CheckedChanged(sender As Object, e As EventArgs) Handles opt_RES_Neni.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()
    End Sub

    Private Sub Opt_Res_Dobropis_CheckedChanged(sender As Object, e As EventArgs) Handles opt_RES_Dobropis.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()
    End Sub

#End Region

End Class
