' A dialog for one DOKLADY row, found by ID, that shows and edits its carrier, two sets of
' packaging counts, packaging types, materials and weights, plus gross and net weight and volume.
' The constructor stores the ID and calls Nacist after InitializeComponent, so the controls exist
' before they are filled. The OK and Cancel buttons set DialogResult and close the form, and the
' Closing handler calls Ulozit only on OK. Ulozit reports a failed UPDATE through the
' UlozeniSelhalo flag, which the Closing handler reads to keep the form open. Four picker handlers
' open a code list and refill one combo with the entry that was chosen.
Imports Core
Public Class Doklad_Preprava


    ''' <summary>
    ''' Stays -1 until the constructor sets it, and is the key in the WHERE clause of both the
    ''' SELECT in Nacist and the UPDATE in Ulozit.
    ''' </summary>
    Private iID As Integer = -1


    Public Sub New(ID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Must be set before Nacist runs, because Nacist builds its query from iID.
        iID = ID
        Nacist()


        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Loaded As Boolean = False

    ''' <summary>
    ''' Ulozit clears this flag at its start and sets it in its Catch, and me_Closing reads it right
    ''' after calling Ulozit.
    ''' </summary>
    Private UlozeniSelhalo As Boolean = False


    Private Sub Nacist()
        Dim prikaz As New SqlClient.SqlCommand
        prikaz.Connection = Core.NETCore.Database.Connection
        Dim dr As SqlClient.SqlDataReader = Nothing
        Try
            ' NOLOCK lets SQL Server read without waiting for locks, so values that another
            ' transaction has not yet committed can appear here.
            prikaz.CommandText = "SELECT * from DOKLADY WITH (NOLOCK) WHERE ID=" & iID
            dr = prikaz.ExecuteReader

            ' If no row has this ID, the controls keep their designer defaults and none of the
            ' combos is filled.
            If dr.Read Then

                ' Appending "" turns a DBNull into an empty string, and Val("") gives 0, so a row
                ' with no carrier yields contact ID 0.
                Me.AX_Dopravce.IDKontakt = Val(dr("ID_Dopravce") & "")

                Me.nm_ObalSkupinovy.Value = NETCore.Database.cSysnum(dr("ObalSkup_Pocet") & "")
                Me.nm_ObalPrepravni.Value = NETCore.Database.cSysnum(dr("ObalPrep_Pocet") & "")


                ' Code list 139 feeds the group packaging combos, 140 the transport packaging
                ' combos, and 142 all four material combos. The ID read from the row sits in the
                ' same argument where the picker handlers pass the chosen entry's ID.
                Core.NETCore.Ciselniky.Ciselnik.FillList(139, Me.CboObal_Skupinovy, 1, Val(dr("ID_ObalSkupinovy") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Core.NETCore.Ciselniky.Ciselnik.FillList(140, Me.CboObal_Prepravni, 1, Val(dr("ID_OBalPrepravni") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Core.NETCore.Ciselniky.Ciselnik.FillList(142, Me.CboObalSkupinovy_Material, 1, Val(dr("ID_ObalSkup_Material") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Core.NETCore.Ciselniky.Ciselnik.FillList(142, Me.CboObalPrepravni_Material, 1, Val(dr("ID_ObalPrep_Material") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)

                Me.nm_ObalSkupinovy_Vaha.Value = NETCore.Database.cSysnum(dr("ObalSkup_Hmotnost") & "")
                ' The column name ObaPrep_Hmotnost is also used in the UPDATE, so the read and the
                ' write must change together.
                Me.nm_ObalPrepravni_Vaha.Value = NETCore.Database.cSysnum(dr("ObaPrep_Hmotnost") & "")

                ' The _2 columns repeat the first packaging set for a second set of controls,
                ' using the same code lists.
                Me.nm_ObalSkupinovy_2.Value = NETCore.Database.cSysnum(dr("ObalSkup_Pocet_2") & "")
                Me.nm_ObalPrepravni_2.Value = NETCore.Database.cSysnum(dr("ObalPrep_Pocet_2") & "")


                Core.NETCore.Ciselniky.Ciselnik.FillList(139, Me.CboObal_Skupinovy_2, 1, Val(dr("ID_ObalSkupinovy_2") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Core.NETCore.Ciselniky.Ciselnik.FillList(140, Me.CboObal_Prepravni_2, 1, Val(dr("ID_OBalPrepravni_2") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Core.NETCore.Ciselniky.Ciselnik.FillList(142, Me.CboObalSkupinovy_Material_2, 1, Val(dr("ID_ObalSkup_Material_2") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Core.NETCore.Ciselniky.Ciselnik.FillList(142, Me.CboObalPrepravni_Material_2, 1, Val(dr("ID_ObalPrep_Material_2") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)

                Me.nm_ObalSkupinovy_Vaha_2.Value = NETCore.Database.cSysnum(dr("ObalSkup_Hmotnost_2") & "")
                Me.nm_ObalPrepravni_Vaha_2.Value = NETCore.Database.cSysnum(dr("ObaPrep_Hmotnost_2") & "")

                Me.nm_VahaCelkova.Value = NETCore.Database.cSysnum(dr("Hmotnost_Brutto") & "")
                Me.nm_VahaCista.Value = NETCore.Database.cSysnum(dr("Hmotnost_Netto") & "")
                ' Only the volume is trimmed before conversion, so surrounding spaces in the
                ' stored text do not reach cSysnum.
                Me.nm_Objem.Value = NETCore.Database.cSysnum(Trim(dr("Objem") & ""))

            End If

        Catch ex As Exception
            ' The error is reported but not rethrown, so the dialog still opens with whatever
            ' controls were filled before the failure.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' This runs on every path, and dr is still Nothing if ExecuteReader threw before
            ' assigning it.
            NETCore.Database.Close(dr, prikaz)
        End Try

    End Sub

    Private Sub Ulozit()
        ' Clearing the flag here means a failed save does not block a later save that succeeds.
        UlozeniSelhalo = False
        Dim prikaz As New SqlClient.SqlCommand
        prikaz.Connection = Core.NETCore.Database.Connection

        Try

            ' The combo IDs are read straight from SelectedItem.DataValue, so a combo with no
            ' selected item throws inside the Try. That is caught below and counts as a failed
            ' save.
            prikaz.CommandText = "UPDATE DOKLADY SET ID_Dopravce=" & Me.AX_Dopravce.IDKontakt & ", " &
                "ObalSkup_Pocet=" & NETCore.Database.cSQLnum(Me.nm_ObalSkupinovy.Value) & ", " &
                "ObalPrep_Pocet=" & NETCore.Database.cSQLnum(Me.nm_ObalPrepravni.Value) & ", " &
                "ID_ObalSkupinovy=" & Me.CboObal_Skupinovy.SelectedItem.DataValue & ", " &
               "ID_OBalPrepravni=" & Me.CboObal_Prepravni.SelectedItem.DataValue & ", " &
               "ID_ObalSkup_Material=" & Me.CboObalSkupinovy_Material.SelectedItem.DataValue & ", " &
               "ID_ObalPrep_Material=" & Me.CboObalPrepravni_Material.SelectedItem.DataValue & ", " &
               "ObalSkup_Hmotnost=" & NETCore.Database.cSQLnum(Me.nm_ObalSkupinovy_Vaha.Value) & ", " &
                "ObaPrep_Hmotnost=" & NETCore.Database.cSQLnum(Me.nm_ObalPrepravni_Vaha.Value) & ", " &
                "ObalSkup_Pocet_2=" & NETCore.Database.cSQLnum(Me.nm_ObalSkupinovy_2.Value) & ", " &
                "ObalPrep_Pocet_2=" & NETCore.Database.cSQLnum(Me.nm_ObalPrepravni_2.Value) & ", " &
                "ID_ObalSkupinovy_2=" & Me.CboObal_Skupinovy_2.SelectedItem.DataValue & ", " &
               "ID_OBalPrepravni_2=" & Me.CboObal_Prepravni_2.SelectedItem.DataValue & ", " &
               "ID_ObalSkup_Material_2=" & Me.CboObalSkupinovy_Material_2.SelectedItem.DataValue & ", " &
               "ID_ObalPrep_Material_2=" & Me.CboObalPrepravni_Material_2.SelectedItem.DataValue & ", " &
               "ObalSkup_Hmotnost_2=" & NETCore.Database.cSQLnum(Me.nm_ObalSkupinovy_Vaha_2.Value) & ", " &
                "ObaPrep_Hmotnost_2=" & NETCore.Database.cSQLnum(Me.nm_ObalPrepravni_Vaha_2.Value) & ", " &
                "Hmotnost_Brutto=" & NETCore.Database.cSQLnum(Me.nm_VahaCelkova.Value) & ", " &
                "Hmotnost_Netto=" & NETCore.Database.cSQLnum(Me.nm_VahaCista.Value) & ", " &
                "Objem=" & NETCore.Database.cSQLnum(Me.nm_Objem.Value) &
                " WHERE ID = " & iID

            ' If no row matches iID, nothing is updated and no exception is raised, so
            ' UlozeniSelhalo stays False and the form closes.
            prikaz.ExecuteNonQuery()

        Catch ex As Exception
            ' The error is reported but not rethrown. The failure is recorded so that closing
            ' is cancelled and the edits stay in the dialog.
            UlozeniSelhalo = True
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' No reader is opened here, so only the command is passed to Close.
            NETCore.Database.Close(prikaz)
        End Try

    End Sub

    ''' <summary>
    ''' Every way of closing passes through here, but a save happens only when DialogResult is OK,
    ''' which only BtnOK_Click sets in this class.
    ''' </summary>
    Private Sub me_Closing(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Ulozit()
            ' Cancelling the close keeps the form open with the user's edits still in the
            ' controls.
            If UlozeniSelhalo Then e.Cancel = True
        End If
    End Sub

    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        ' DialogResult must be OK before Close, because me_Closing decides from it whether to
        ' save.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        ' With Cancel set, me_Closing skips Ulozit, so no edits are written.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnCisMaterialSkupinovy_Click(sender As System.Object, e As System.EventArgs)
        ' The picker opens code list 142 at the current material. A returned cn_ID of -1 leaves
        ' the combo unchanged. Picking entry 7, for example, refills the list with 7 selected, so
        ' a newly added entry also appears.
        Dim s As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(142, Val(CboObalSkupinovy_Material.SelectedItem.DataValue), Me, "")
        If s.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(142, Me.CboObalSkupinovy_Material, 1, s.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

    Private Sub BtnCisMaterialPrepravni_Click(sender As System.Object, e As System.EventArgs)
        ' Works the same way for the transport packaging material combo.
        Dim s As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(142, Val(CboObalPrepravni_Material.SelectedItem.DataValue), Me, "")
        If s.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(142, Me.CboObalPrepravni_Material, 1, s.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

    Private Sub BtnCisObalSkupinovy_Click(sender As System.Object, e As System.EventArgs)
        ' Works the same way with code list 139 for the group packaging type.
        Dim s As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(139, Val(CboObal_Skupinovy.SelectedItem.DataValue), Me, "")
        If s.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(139, Me.CboObal_Skupinovy, 1, s.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

    Private Sub BtnCisObalPrepravni_Click(sender As System.Object, e As System.EventArgs)
        ' Works the same way with code list 140 for the transport packaging type.
        Dim s As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(140, Val(CboObal_Prepravni.SelectedItem.DataValue), Me, "")
        If s.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(140, Me.CboObal_Prepravni, 1, s.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

End Class
