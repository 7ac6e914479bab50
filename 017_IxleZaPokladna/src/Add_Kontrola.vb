' Edits one cash-check entry stored as a row of DOKLADY_PrijmoveDoklady, identified by the ID
' given to the constructor. The constructor stores the ID and mode, then loads the row into the
' controls. A second query reads the signature state, which decides whether OK is enabled and what
' Locked reports. In add mode the row must already exist, and cancelling the dialog deletes it. OK
' closes the form, and the Closing handler then calls Ulozit.
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Core.NETCore.Database

Public Class Add_Kontrola

    ''' <summary>
    ''' Stays -1 until the constructor assigns the row ID, which every query and delete then uses.
    ''' </summary>
    Dim iID As Integer = -1

    Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID
        Me.AddNewMode = AddNewMode

        ' Loading runs only after both fields are set, because Nacist and NacistPodpis query by
        ' iID and branch on AddNewMode.
        Nacist()
    End Sub

    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Set only by NacistPodpis: True when the row's Podepsano is 1.
    ''' </summary>
    Dim bLocked As Boolean

    ReadOnly Property Locked() As Boolean
        Get
            Return bLocked
        End Get
    End Property
    Private Sub Nacist()
        ' Val turns iID into a number before it is joined into the SQL text. If no row matches, no
        ' control is filled and the signature state is never read.
        Dim res As SqlCommand = New SqlCommand("SELECT * from DOKLADY_PrijmoveDoklady where ID=" & Val(iID), Connection)
        Dim sdr As SqlDataReader = res.ExecuteReader()
        If sdr.Read() Then
            ' A new entry starts dated today, with the physical amount and difference at zero. The
            ' result and note below still come from the row in both modes.
            If AddNewMode Then
                calDatum.Value = Today
                txtStav_Fyzicky.Text = 0
                txtStav_Rozdil.Text = 0
            Else
                calDatum.Value = sdr("Datum")
                txtStav_Kontrolni.Text = cSysnum(Trim(sdr("Castka_Kontrolni") & ""))
                txtStav_Fyzicky.Text = cSysnum(Trim(sdr("Castka_Fyzicka") & ""))
                txtStav_Rozdil.Text = cSysnum(Trim(sdr("Castka_Rozdil") & ""))
            End If


            ' The combo is refilled before its value is set, so the stored result can be selected
            ' from the list.
            Core.NETCore.Ciselniky.Ciselnik.FillList(11002, CboVysledky, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)

            CboVysledky.Value = Trim(sdr("VysledekKontroly") & "")

            txtPoznamka.Text = Trim(sdr("Poznamka") & "")

            NacistPodpis()
        End If
        Core.NETCore.Database.Close(sdr, res)
    End Sub

    Private Sub NacistPodpis()

        ' A new entry cannot be signed yet, so the button is disabled and no query runs, leaving
        ' bLocked False.
        If AddNewMode Then
            BtnPodpis.Enabled = False
            Exit Sub
        End If


        Dim res As SqlCommand = New SqlCommand("SELECT Podepsano,Podepsano_Datum,ID_Uzivatel_2 from DOKLADY_PrijmoveDoklady WHERE ID=" & Val(iID), Connection)
        Dim sdr As SqlDataReader = res.ExecuteReader()
        If sdr.Read() Then
            ' A signed entry shows its signer and date and cannot be confirmed with OK.
            If Val(sdr("Podepsano") & "") = 1 Then
                bLocked = True
                LblDatumPodpis.Text = Trim(sdr("Podepsano_Datum") & "")
                LblUzivatelPodpis.Text = Core.NETCore.Users.User.JmenoUzivatele(CInt(Val(sdr("ID_Uzivatel_2") & "")), "")
                BtnOK.Enabled = False
            Else
                bLocked = False
                LblDatumPodpis.Text = "<---<není>--->"
                LblUzivatelPodpis.Text = "<---<není>--->"
                BtnOK.Enabled = True

            End If
        End If
        Core.NETCore.Database.Close(sdr, res)

    End Sub

    Public Sub Ulozit()

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Add_PrijmovyDoklad_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case DialogResult.OK
                Ulozit()
            Case DialogResult.Cancel
                ' Storno has already deleted the new row and cleared AddNewMode, so this delete
                ' runs only when the dialog is cancelled some other way.
                If AddNewMode = True Then
                    DeleteRecord("DOKLADY_PrijmoveDoklady", CInt(Val(iID)), False, "")
                End If
        End Select
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        If AddNewMode = True Then
            DeleteRecord("DOKLADY_PrijmoveDoklady", CInt(Val(iID)), False, "")
            ' Cleared so the Closing handler does not delete the same row a second time.
            AddNewMode = False
        End If
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTisk.Click
        Exit Sub
    End Sub

    Private Sub BtnCis_Vysledky_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim f As New Core.Ciselniky.Ciselnik
        Dim noveID As Core.CoreOld.structure_CntrResponse = f.GetCiselnik(9901, CInt(Val(CboVysledky.SelectedItem.DataValue)), Nothing, "")
        If noveID.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(11002, CboVysledky, 1, noveID.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

    Private Sub BtnPodpis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPodpis.Click
        Dim f As New FrmPodpisKontroly
        ' The signing form receives the ID through Tag and is loaded before it is shown. On OK,
        ' the signature labels and lock state are read again.
        f.Tag = iID
        f.Nacist()

        If f.ShowDialog = DialogResult.OK Then
            NacistPodpis()
        End If
        f.Dispose()
    End Sub

    Private Sub txtStav_Fyzicky_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStav_Fyzicky.ValueChanged
        ' Difference is the control amount minus the physical amount; for example, 1000 - 950
        ' gives 50. Both texts must parse as numbers.
        txtStav_Rozdil.Text = CDbl(txtStav_Kontrolni.Text) - CDbl(txtStav_Fyzicky.Text)
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

End Class
