' Lets the user pick a supplier contact, shows its ID and name, loads its price-list settings from
' SYSTEM_Kontakty, and fills the control on whichever tab is visible with that supplier's data. A
' supplier is picked when the form is first shown and again from the select button. Each later tab
' switch loads the newly visible tab for the current IDDodavatel. Loading also copies two shared
' flags that any other code can read. Other buttons open related forms and run a bulk fill of
' manufacturer numbers on product cards.
Imports Core.NETCore.Partneri.Partner
Imports System.Data.SqlClient
Imports Core.NETCore.Database
Imports Core.NETCore.Produkty
Imports Ixleza.Controls
Imports Ixleza.Partneri
Imports Infragistics.Win.UltraWinTabControl
Public Class frmIOS
    Inherits IForm
    ''' <summary>
    ''' Stays -1 until a supplier is chosen, so a tab switched to before then is loaded with -1.
    ''' </summary>
    Public IDDodavatel As Integer = -1
    ''' <summary>
    ''' Shared by every instance and overwritten by each successful Nacist, so the last supplier
    ''' loaded in any instance wins.
    ''' </summary>
    Public Shared PouzivatVyrobce As Boolean
    Public Shared PouzivatPrefix As Boolean


    Private Sub frmIOS_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        SelectSupplier()
    End Sub

    ''' <summary>
    ''' If the picker returns a value below 1, the method exits early and the previous supplier,
    ''' labels and tab contents stay as they were. IDDodavatel must be set before Nacist and the tab
    ''' load, because both read it.
    ''' </summary>
    Private Sub SelectSupplier()
        Dim NoveIDDodavatel As Integer = PCLInterface_Partneri.GetNew.List
        If NoveIDDodavatel < 1 Then Exit Sub
        IDDodavatel = NoveIDDodavatel

        lblIDDodavatele.Text = IDDodavatel
        lblNazevDodavatele.Text = Core.NETCore.Partneri.Partner.Nazev(IDDodavatel)

        ICaptionEditForm1.Description = IDDodavatel & " - " & Core.NETCore.Partneri.Partner.Nazev(IDDodavatel)

        Nacist()

        ' Only the visible tab is loaded here. The same key-to-control mapping is repeated in
        ' tbMain_SelectedTabChanged, so a new tab must be added in both places.
        Select Case tbMain.SelectedTab.Key
            Case "Cenik"
                Synaptic_Kontakty_Ceniky_Polozky1.Nacist(IDDodavatel)
            Case "PravidlaVyrobci"
                CtlPravidla1.Nacist(IDDodavatel)
            Case "UnidentifiedBrands"
                CtlUnidentifiedBrands1.Nacist(IDDodavatel)
            Case "PravidlaParovaci"
                CtlPravidlaParovaci1.Nacist(IDDodavatel)
            Case "Minicross"
                CtlMinicross1.Nacist(IDDodavatel)
            Case "NotPairedItems"
                CtlUnpairedItems1.Nacist(IDDodavatel)
            Case "Statistika"
                CtlStatistiky1.Nacist(IDDodavatel)
        End Select

    End Sub

    Sub Nacist() ' naplni udaje o dodavateli, nastavi jak je regulovane jeho prefix a nazev vyrobce (pritomnost v nazvu)
        Dim cmd As New SqlCommand
        Dim dr As SqlDataReader = Nothing
        cmd.Connection = Connection

        Try

            cmd.CommandText = "SELECT * FROM SYSTEM_Kontakty with (nolock) where ID=@ID"
            cmd.Parameters.AddWithValue("@ID", IDDodavatel)

            dr = cmd.ExecuteReader
            ' When no row matches, the checkboxes, shared flags, percentage and currency list keep
            ' their earlier values.
            If dr.Read Then
                ' Null or empty becomes "" and Val gives 0, so only a stored 1 checks the box.
                chkPouzivatVyrobce.Checked = IIf(Val(dr!Dodavatel_PouzivatVyrobce & "") = 1, True, False)
                PouzivatVyrobce = chkPouzivatVyrobce.Checked
                chkPouzivatPrefix.Checked = IIf(Val(dr!Dodavatel_PouzivatPrefix & "") = 1, True, False)
                PouzivatPrefix = chkPouzivatPrefix.Checked
                nmCenikProcenta.Value = cSysnum(dr!Dodavatel_Procenta & "")

                ' The currency list preselects the record's ID_MenaCenik when it is positive, and
                ' otherwise the main trading currency from settings.
                If Val(dr!ID_MenaCenik & "") > 0 Then
                    Core.NETCore.Ciselniky.Ciselnik.FillList(19, cboMenaCeniku, 2, Val(dr!ID_MenaCenik & ""), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Else
                    Core.NETCore.Ciselniky.Ciselnik.FillList(19, cboMenaCeniku, 2, Core.Setting.SettingForMenaKurz.HlavniObchodniMena, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                End If

            End If

            dr.Close()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs on both success and failure and releases the reader and command.
            Core.NETCore.Database.Close(dr, cmd)
        End Try

    End Sub

    Private Sub BtnVyberDod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnVyberDod.Click
        SelectSupplier()
    End Sub

    Private Sub tbMain_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbMain.SelectedTabChanged
        Select Case tbMain.SelectedTab.Key
            Case "Cenik"
                Synaptic_Kontakty_Ceniky_Polozky1.Nacist(IDDodavatel)
            Case "PravidlaVyrobci"
                CtlPravidla1.Nacist(IDDodavatel)
            Case "UnidentifiedBrands"
                CtlUnidentifiedBrands1.Nacist(IDDodavatel)
            Case "PravidlaParovaci"
                CtlPravidlaParovaci1.Nacist(IDDodavatel)
            Case "Minicross"
                CtlMinicross1.Nacist(IDDodavatel)
            Case "NotPairedItems"
                CtlUnpairedItems1.Nacist(IDDodavatel)
            Case "Statistika"
                CtlStatistiky1.Nacist(IDDodavatel)
        End Select
    End Sub

    Private Sub IButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IButton3.Click
        ' Opened non-modally with the current supplier ID, which is -1 if none has been chosen.
        Dim frm As New frmCreateMinicross(IDDodavatel)
        frm.Show()
    End Sub

    Private Sub IButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmDodavatelSelection
        frm.Show()
    End Sub

    Private Sub IButton2_Click(sender As System.Object, e As System.EventArgs) Handles IButton2.Click

        Dim cmd As New SqlCommand
        cmd.Connection = Connection
        Dim DAReader As SqlDataReader = Nothing
        Dim ds As New DataSet
        Dim JenNoveKarty As Boolean

        ' Yes updates only new cards. No asks for a second confirmation before updating all cards,
        ' and a second No cancels without calling the update.
        If Ixleza.Controls.UI.MsgboxTranslated("DOPLNIT JEN PRO NOVÉ KARTY PRODUKTŮ (SKUPINY)?" & vbCrLf & vbCrLf & "(NE = AKTUALIZUJÍ SE VŠECHNY KARTY!)", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Doplnění čísla výrobce do karet produktů", "") = MsgBoxResult.Yes Then
            JenNoveKarty = True
        Else
            If Ixleza.Controls.UI.MsgboxTranslated("AKTUALIZACE VŠECH KARET TRVÁ VELMI DLOUHO, OPRAVDU SPUSTIT?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Doplnění čísla výrobce do karet produktů", "") = MsgBoxResult.Yes Then
                JenNoveKarty = False
            Else
                MsgBox("STORNO!", MsgBoxStyle.Exclamation)
                JenNoveKarty = True
                Exit Sub
            End If

        End If

        Core.NETCore.Produkty.ID_Vyrobce.Update_ID_Vyrobce(JenNoveKarty)

        MsgBox("Dokončeno", MsgBoxStyle.Information, "")

    End Sub

    Private Sub lStatistikaStavuDod_Click(sender As System.Object, e As System.EventArgs) Handles lStatistikaStavuDod.Click
        Dim frm As New StatistikaStavuDodavatelu
        ' Modal, so this form waits until the statistics window closes.
        frm.ShowDialog()
    End Sub
End Class
