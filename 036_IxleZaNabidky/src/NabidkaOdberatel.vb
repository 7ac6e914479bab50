' Edits one customer offer row in the NABIDKY table. The constructor loads the row into the header
' fields and into the customer, recipient and item sub-controls. If the document has been printed,
' it then locks the sub-controls. Saving happens in the Closing handler. When the form closes with
' OK, Ulozit writes the header back with an UPDATE. A failed save clears DialogResult, and the
' handler uses that to cancel the close. The foreign-currency checkbox and Set_Tlacitka keep the
' currency combo and exchange rate consistent with the values Ulozit writes.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Ixleza.Controls
Imports IxleZa.Nabidky.Odberatele
Imports System.Reflection
Imports Core
Imports Core.Ciselniky
Imports Core.NETCore
Imports Core.NETCore.Doklady
Imports Core.CoreOld
Imports Core.NETCore.Strediska
Imports Core.NETCore.Nabidky

Public Class NabidkaOdberatel
    Inherits IForm

    ''' <summary>
    ''' ID of the NABIDKY row being edited. Every query and the printed check use it. The row must
    ''' already exist even in add-new mode, because Ulozit only issues an UPDATE.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Selects the UPDATE variant that also sets type, creator, date and number. On cancel, it
    ''' makes the Closing handler delete the row as a concept.
    ''' </summary>
    Private AddNewMode As Boolean = False

#Region " K O N S T R U K T O R "

    Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()

        InitializeComponent()

        IxlezaCaption1.Caption = "Nabídka odběrateli"
        iID = ID
        Me.AddNewMode = AddNewMode

        ' Loading runs before the lock branch, so the sub-controls are filled first and then
        ' switched to read-only or editable.
        Nacist()

        ' A printed offer is shown read-only with a warning. Only supervisors get the unlock
        ' button, whose event is handled in InfoLabel1_OnUlock.
        If Core.NETCore.Doklady.Vydane.Doklad.Tisknuto(iID) Then
            InfoLabel1.InfoType = InfoLabel.InfoLabelType.Warning
            InfoLabel1.SetInfoText("Doklad je vytisknut. Nelze provádět změny.", Me.Height)
            CtlOdberatel1.IsReadOnly = True
            CtlPrijemce1.IsReadOnly = True
            Nabidka_Polozky1.isReadOnly = True
            DisblCtrl()

            If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                InfoLabel1.UnlockButton = True
            End If
        Else
            InfoLabel1.ResetInfoText()
            CtlOdberatel1.IsReadOnly = False
            CtlPrijemce1.IsReadOnly = False
            Nabidka_Polozky1.isReadOnly = False
            EnblCtrl()
        End If

        Loaded = True

    End Sub

    ''' <summary>
    ''' Unlocking makes only the recipient control editable again; the customer and item controls
    ''' keep the read-only state set in the constructor.
    ''' </summary>
    Private Sub InfoLabel1_OnUlock() Handles InfoLabel1.OnUlock
        InfoLabel1.ResetInfoText()
        CtlPrijemce1.IsReadOnly = False

        EnblCtrl()
    End Sub

    Sub EnblCtrl()
    End Sub
    Sub DisblCtrl()
    End Sub
#End Region


    ''' <summary>
    ''' Set to True only at the end of the constructor, after Nacist has filled every control.
    ''' </summary>
    Private Loaded As Boolean = False

#Region "Ulozit"

    ''' <summary>
    ''' Builds the UPDATE from the current control values and runs it. It then asks the recipient
    ''' and customer controls to save their own data.
    ''' </summary>
    Sub Ulozit()

        Dim Cmd As New SqlCommand
        Dim blok As Boolean = True
        Try
            Dim sSQL As String = ""


            ' Editing an existing offer leaves type, creator, date and number untouched; only a
            ' new offer sets them.
            Select Case AddNewMode
                Case False
                    sSQL = "UPDATE NABIDKY SET ID_Odberatel=" & CtlOdberatel1.IDOdberatel & ", " & _
                                "ID_Prijemce=" & CtlPrijemce1.IDPrijemce & ", " & _
                                "ID_Vyrizuje=" & Me.cboUzivatele.SelectedItem.DataValue & ", " & _
                                "ID_Stredisko=" & Me.cboStredisko.SelectedItem.DataValue & ", " & _
                                "ID_Pripad=-1, " & _
                                "Cislo_2=@Cislo_2 , " & _
                                "ID_Mena=" & Setting.SettingForMenaKurz.HlavniObchodniMena & " , " & _
                                "ID_Mena_Cizi= " & Cbo_CiziMena.SelectedItem.DataValue & ", " & _
                                "Kurz= " & Database.cSQLnum(CDbl(nm_Kurz.Value)) & " , " & _
                                "Poznamka=@Poznamka WHERE ID=" & iID
                Case True
                    ' A new offer is stamped with type 2 and the current user as creator. Its
                    ' number is drawn from the document series only at this point.
                    sSQL = "UPDATE NABIDKY SET ID_Typ=" & 2 & ", " & _
                              "ID_Odberatel=" & CtlOdberatel1.IDOdberatel & ", " & _
                              "ID_Prijemce=" & CtlPrijemce1.IDPrijemce & ", " & _
                              "ID_Zavedl=" & Core.CurrentConnection.mdCurrent.User.ID & ", " & _
                              "ID_Vyrizuje=" & Me.cboUzivatele.SelectedItem.DataValue & ", " & _
                              "ID_Stredisko=" & Me.cboStredisko.SelectedItem.DataValue & ", " & _
                              "ID_Pripad=-1, " & _
                              "Datum=" & Database.cSQLDat(DT_Zavedení.Value) & ", " & _
                              "Cislo='" & Core.NETCore.DocumentSeries.Series.GetFinalSeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, DocumentSeries.Enums.DocumentType.NABIDKY_ODBERATELUM).Number & "',  " & _
                              "Cislo_2=@Cislo_2 , " & _
                              "ID_Mena=" & Setting.SettingForMenaKurz.HlavniObchodniMena & " , " & _
                              "ID_Mena_Cizi= " & Cbo_CiziMena.SelectedItem.DataValue & ", " & _
                              "Kurz= " & Database.cSQLnum(CDbl(nm_Kurz.Value)) & " , " & _
                              "Poznamka=@Poznamka WHERE ID=" & iID

            End Select



            Cmd.CommandText = sSQL
            ' The space prefix does not build up over repeated saves, because Nacist trims Cislo_2
            ' when loading. For example, an empty field is stored as " " and reads back as "".
            Cmd.Parameters.AddWithValue("@Cislo_2", " " & txtCisloPoptavky.Text)
            Cmd.Parameters.AddWithValue("@Poznamka", txtPoznamka.Text)
            Cmd.Connection = Database.Connection
            Cmd.ExecuteNonQuery()

            ' The sub-controls save only after the header UPDATE succeeds. An exception skips both
            ' and goes to the Catch block.
            CtlPrijemce1.UlozitPrijemce()
            CtlOdberatel1.UlozitOdberatele()
        Catch ex As Exception
            ' The error is shown but not rethrown. The dialog result is cleared, so the closing
            ' handler cancels and the dialog stays open.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
            Me.DialogResult = Windows.Forms.DialogResult.None

        Finally
            Database.Close(Cmd)
        End Try


    End Sub


#End Region

#Region "TAB Weight"
    ''' <summary>
    ''' The note tab label shows ANO in crimson when a note is present and NE in black when it is
    ''' empty.
    ''' </summary>
    Private Sub TxtPoznamka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPoznamka.ValueChanged
        If Me.txtPoznamka.Text <> "" Then
            Me.UltraTabControl2.Tabs("POZ").Text = "Poznámka (ANO)"
            Me.UltraTabControl2.Tabs("POZ").Appearance.ForeColor = Color.Crimson
        Else
            Me.UltraTabControl2.Tabs("POZ").Text = "Poznámka (NE)"
            Me.UltraTabControl2.Tabs("POZ").Appearance.ForeColor = Color.Black
        End If
    End Sub

#End Region

#Region " OK, Zrušit z Ukládání "

    ''' <summary>
    ''' Returns True in every case, so an OK close always reaches Ulozit.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Return True
    End Function


    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' On OK, this runs validation and the save. On any other result, an add-new offer is deleted
    ''' as a concept, while an existing offer simply closes.
    ''' </summary>
    Private Sub Frm_VydanyDoklad_Faktura_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            'Save
            If Me.ValidateForm Then
                Ulozit()
                ' Ulozit sets DialogResult to None on error, so this check keeps the form open for
                ' the user to retry.
                If Me.DialogResult <> Windows.Forms.DialogResult.OK Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        ElseIf AddNewMode Then
            'Storno
            Core.NETCore.Nabidky.Odberatele.Nabidka.DeleteConcept(Me.iID)
        End If
    End Sub

    ''' <summary>
    ''' Unchecking selects the main currency in the combo, which Ulozit writes as ID_Mena_Cizi. A
    ''' domestic offer is therefore saved as main currency, rate 1.000000.
    ''' </summary>
    Private Sub Set_Tlacitka()
        ' When checked, the user picks the foreign currency and rate; otherwise both are fixed to
        ' the main currency.
        If Me.ChkCiziMena.Checked Then
            Me.Cbo_CiziMena.Enabled = True
            Me.nm_Kurz.Enabled = True
        Else
            Me.Cbo_CiziMena.Enabled = False
            Core.NETCore.Ciselniky.Ciselnik.FillList(19, Cbo_CiziMena, 2, Setting.SettingForMenaKurz.HlavniObchodniMena, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
            Me.nm_Kurz.Value = 1.0
            Me.nm_Kurz.Enabled = False
        End If

    End Sub

#End Region

#Region " Nacist "
    ''' <summary>
    ''' Fills the header controls from the NABIDKY row and loads the sub-controls. It sets the wait
    ''' cursor on both this form and the main form for the duration.
    ''' </summary>
    Private Sub Nacist()

        ' DoEvents before and after the cursor change lets the wait cursor paint before the
        ' blocking queries run.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Windows.Forms.Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()
        Dim cmd As New SqlClient.SqlCommand
        Dim rtnDatareader As SqlDataReader = Nothing

        Try
            ' The customer and recipient controls load first, because the item control later
            ' receives their IDs.
            Me.CtlOdberatel1.Nacist(iID)
            Me.CtlPrijemce1.Nacist(iID)

            cmd.CommandText = "SELECT * from NABIDKY WITH (nolock) where ID=" & iID
            cmd.Connection = Database.Connection
            rtnDatareader = cmd.ExecuteReader()


            If rtnDatareader.Read Then
                Me.LblCislo.Text = Trim(CStr(rtnDatareader("Cislo") & ""))
                Strediska.UI.FillListOfStrediska(Me.cboStredisko, CType(Val(CStr(rtnDatareader("ID_Stredisko") & "")), Integer))
                Me.lblZavedl.Text = Users.User.JmenoUzivatele(CType(Val(CStr(rtnDatareader("ID_Zavedl") & "")), Integer), "")
                Users.UI.FillListOfUsers(Me.cboUzivatele, CType(Val(CStr(rtnDatareader("ID_Vyrizuje") & "")), Integer), Users.Enums.UserTypes.SupervisorUser, False, False, False)
                Me.txtCisloPoptavky.Text = Trim(CStr(rtnDatareader("Cislo_2") & ""))
                Me.DT_Zavedení.Value = rtnDatareader("Datum")


                Me.txtPoznamka.Text = Trim(CStr(rtnDatareader("Poznamka") & ""))
                nm_Kurz.Value = Database.cSysnum(CStr(rtnDatareader("Kurz") & ""))

                ' The offer counts as foreign-currency only if ID_Mena_Cizi is neither -1 nor the
                ' main currency. In both branches the combo is refilled with the matching currency
                ' selected.
                If Val(CStr(rtnDatareader("ID_Mena_Cizi") & "")) <> -1 And Val(CStr(rtnDatareader("ID_Mena_Cizi") & "")) <> Setting.SettingForMenaKurz.HlavniObchodniMena Then
                    Me.ChkCiziMena.Checked = True
                    Core.NETCore.Ciselniky.Ciselnik.FillList(19, Cbo_CiziMena, 2, CInt(Val(CStr(rtnDatareader("ID_Mena_Cizi") & ""))), False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                Else
                    Me.ChkCiziMena.Checked = False
                    Core.NETCore.Ciselniky.Ciselnik.FillList(19, Cbo_CiziMena, 2, Setting.SettingForMenaKurz.HlavniObchodniMena, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                End If

            End If

            ' The items receive the combo's currency and the rate read from the row. This happens
            ' before Set_Tlacitka, which for a domestic offer then resets the rate box to 1.0.
            Me.Nabidka_Polozky1.Nacist(iID, Setting.SettingForMenaKurz.HlavniObchodniMena, CType(Me.Cbo_CiziMena.SelectedItem.DataValue, Integer), CDbl(Me.nm_Kurz.Value), Me.CtlOdberatel1.IDOdberatel, Me.CtlPrijemce1.IDPrijemce)
            ' Called directly because assigning Checked its current value raises no CheckedChanged
            ' event, so the combo and rate box would otherwise keep their designer state.
            Set_Tlacitka()

        Catch ex As System.Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            ' Closes the reader and the command whether or not the load succeeded, before the
            ' cursors are restored.
            Database.Close(rtnDatareader, cmd)
        End Try

        System.Windows.Forms.Application.DoEvents()

        Me.Cursor = Windows.Forms.Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Windows.Forms.Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub

#End Region

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Opens the shared print dialog for this offer, passing the ID as text and the customer ID
        ' from the customer control.
        Core.Printing.UI.PrintDialog(305, CStr(iID), "Nabídky odběratelům", Me, Me.CtlOdberatel1.IDOdberatel)

    End Sub

    ''' <summary>
    ''' Keeps the caption showing the offer number. Any error while setting it is swallowed, so a
    ''' label update cannot interrupt loading.
    ''' </summary>
    Private Sub LblCislo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblCislo.TextChanged

        Try
            Me.IxlezaCaption1.Caption = "Nabídka číslo : " & Me.LblCislo.Text

        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Re-applies the enabled states and the currency reset each time the user toggles the
    ''' checkbox.
    ''' </summary>
    Private Sub ChkCiziMena_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkCiziMena.CheckedChanged
        Set_Tlacitka()
    End Sub
End Class
