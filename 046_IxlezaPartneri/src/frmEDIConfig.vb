' Shows and saves one partner's EDI and online web-service settings, identified by the partner ID
' given to the constructor. The constructor loads values through Nacist, part from the
' SYSTEM_Kontakty row and part from the Dodavatel per-partner properties, and only then sets
' Loaded. Until Loaded is set, most change handlers skip SetButtonLayout, and Nacist runs it once
' at the end instead. SetButtonLayout enables controls from the EDI checkbox and the selected
' web-service type. On save, frmEDIConfig_OnSaveForm writes the row and the same properties back,
' and a few properties are assigned twice, with the later assignment winning.
Imports Ixleza.Controls
Public Class frmEDIConfig
    Inherits Ixleza.Controls.NForm


    ''' <summary>
    ''' Holds -1 until the constructor stores the partner ID; every load, save and dialog call uses
    ''' it as the key.
    ''' </summary>
    Dim iIDPartner As Integer = -1
    ''' <summary>
    ''' Blocks the guarded change handlers while Nacist fills the controls, so the layout is not
    ''' recalculated once per field.
    ''' </summary>
    Dim Loaded As Boolean = False
     

    Public Sub New(ByVal IDPartner As Integer)

        MyBase.New()

        'Tato metoda je vyzadovana Windows formem
        InitializeComponent()

        iIDPartner = IDPartner
        ' Loading runs before Loaded is set, so the checkbox and combo events raised by filling
        ' the controls do nothing except chkOnlineWS_CheckedChanged, which has no guard.
        Nacist()

        Loaded = True

        Panel1.BringToFront()
      

    End Sub

    Private Sub Nacist()

        ' Runs outside the Try, so an exception from the tasks control is not passed to the form's
        ' error handler.
        CtlEDIAutomatedTasks1.Nacist(iIDPartner)


        Try

            ' Reads the partner's row without taking shared locks, so it can see data that is not
            ' yet committed.
            Dim objTemp = New SqlClient.SqlCommand("SELECT * FROM SYSTEM_Kontakty with (nolock) WHERE ID=" & iIDPartner, Core.NETCore.Database.Connection)
            Dim DC As SqlClient.SqlDataReader = objTemp.ExecuteReader

            If DC.Read() Then

                ' A NULL column counts as unchecked.
                chkUseEDI.Checked = Not IsDBNull(DC("UseWEB2_EDI")) AndAlso CBool(DC("UseWEB2_EDI"))
                ' Appending "" turns a DBNull into an empty string before both ends are trimmed.
                txtWEB2Url.Text = LTrim(RTrim(DC("WEB2_URL") & ""))

            End If

            Core.NETCore.Database.Close(DC, objTemp)

            ' Replaces the value just read from UseWEB2_EDI, so the checkbox always ends up
            ' showing EDIAvailability's value.
            chkUseEDI.Checked = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIAvailability(iIDPartner)
            chkDontUseMinicross.Checked = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIDontUseMinicross(iIDPartner)
            chkCislaProduktu.Checked = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIUseSupplierInternalCode(iIDPartner)

            ' The stored type ID picks the combo item. A stored -1 falls back to the first item.
            FillWSType(cboEdiWSType, Core.NETCore.Partneri.Dodavatel.Dodavatel.EDISupplierWSType(iIDPartner))
            nmNavyseniProcenta.Value = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIPercentCharge(iIDPartner)

            chkOdeslaPodrobneInfo.Checked = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDISendCustomInfo(iIDPartner)
            Core.NETCore.Partneri.Dodavatel.OnLine.UI.GetList(cboWsType, Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSType(iIDPartner))
            chkOnlineWS.Checked = Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWS(iIDPartner)
            chkUpdateOffLineStates.Checked = Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSUpdateOFFLine(iIDPartner)


            chkAutoOrderEDI.Checked = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIAutomatedOrderEnabled(iIDPartner)


        Catch ex As Exception

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally

            ' Runs even after an error, so the enabled states always match whatever was loaded.
            ' Loaded is still False here.
            SetButtonLayout()
        End Try


    End Sub
#Region "Vsechny typy webServis"
#End Region
    ''' <summary>
    ''' Items are appended on every call, so a second call lists each type twice. A SelectedID of -1
    ''' selects the first item (Ixleza WEB2 EDI); any other unmatched ID leaves nothing selected.
    ''' </summary>
    Public Sub FillWSType(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal SelectedID As Integer)
        Try

            Cbo.Items.Add(Core.NETCore.EDI.EDIOnline.EdiWSTypes.Ixleza_Web2_ws, "Ixleza WEB2 EDI")
            Cbo.Items.Add(Core.NETCore.EDI.EDIOnline.EdiWSTypes.aci_i6_ws, "ACI I6 WS")
            Cbo.Items.Add(Core.NETCore.EDI.EDIOnline.EdiWSTypes.motoprofil_ws, "Motoprofil WS")
            Cbo.Items.Add(Core.NETCore.EDI.EDIOnline.EdiWSTypes.polcar_ws, "Polcar eCar WS")
            Cbo.Items.Add(Core.NETCore.EDI.EDIOnline.EdiWSTypes.gallenex, "Gallenex  Automotive WS")
            Cbo.Items.Add(Core.NETCore.EDI.EDIOnline.EdiWSTypes.geparts, "GeParts WS")

            ' The first item whose DataValue equals SelectedID is selected, and Exit Sub skips the
            ' -1 fallback below.
            For i = 0 To Cbo.Items.Count - 1
                If Cbo.Items(i).DataValue = SelectedID Then
                    Cbo.SelectedIndex = i
                    Exit Sub
                End If
            Next

            If SelectedID = -1 Then
                Cbo.SelectedIndex = 0
            End If

        Catch ex As Exception

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

    End Sub

    Private Function SelectedEdiWSType() As Integer
        ' 0 matches no Case branch in the callers, so with nothing selected all type-specific
        ' controls stay disabled and the other-config button reports "Not supported".
        If cboEdiWSType.SelectedItem Is Nothing Then Return 0
        Return CInt(cboEdiWSType.SelectedItem.DataValue)
    End Function

    Private Sub NButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEDIConfig.Click
        ' Opens the partner's EDI login dialog modally. Its result is not used.
        Dim objTemp = New Ixleza.Partneri.frmEDILogins(iIDPartner)
        If objTemp.ShowDialog() = Windows.Forms.DialogResult.OK Then

        End If

    End Sub

    Private Sub btnEDIConfigOther_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEDIConfigOther.Click

        ' Each case number is compared with the DataValue of the selected item added in
        ' FillWSType. The supplier's own config is opened with -1 as the third argument.
        Select Case SelectedEdiWSType()
            Case 2 'aci
                Core.NETCore.Partneri.Dodavatel.OnLine.UI.ShowConfig(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.aci, iIDPartner, -1)

            Case 3 'motoprofil
                Core.NETCore.Partneri.Dodavatel.OnLine.UI.ShowConfig(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.motoprofil, iIDPartner, -1)

            Case 4 'Polcar
                Core.NETCore.Partneri.Dodavatel.OnLine.UI.ShowConfig(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.polcar, iIDPartner, -1)

            Case 5 'gallenex
                Core.NETCore.Partneri.Dodavatel.OnLine.UI.ShowConfig(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.gallenex, iIDPartner, -1)

            Case 6 'geparts
                Core.NETCore.Partneri.Dodavatel.OnLine.UI.ShowConfig(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.geparts, iIDPartner, -1)

            ' Covers type 1 (WEB2 EDI) and the 0 returned when nothing is selected.
            Case Else
                Ixleza.Controls.UI.MsgboxTranslated("Not supported", MsgBoxStyle.Information, Nothing, "")
        End Select

    End Sub

    Private Sub SetButtonLayout()

        ' Everything starts disabled, and the branches below only switch controls on, so a control
        ' that is not named for the current type stays off.
        cboEdiWSType.Enabled = False
        txtWEB2Url.Enabled = False
        chkCislaProduktu.Enabled = False
        chkDontUseMinicross.Enabled = False

        btnEDIConfigOther.Enabled = False
        btnEDIConfig.Enabled = False

        If chkUseEDI.Checked Then
            cboEdiWSType.Enabled = True

            Select Case SelectedEdiWSType()
                Case 2 'aci
                    btnEDIConfigOther.Enabled = True
                Case 5
                    btnEDIConfigOther.Enabled = True
                Case 3 'motoprofil
                    btnEDIConfigOther.Enabled = True
                Case 4 'Polcar
                    btnEDIConfigOther.Enabled = True
                Case 6 'Geparts
                    btnEDIConfigOther.Enabled = True
                ' Only the WEB2 EDI type unlocks the URL, the product-number and minicross
                ' checkboxes, and the login dialog button.
                Case 1 'wEB2 EDI

                    txtWEB2Url.Enabled = True
                    chkCislaProduktu.Enabled = True
                    chkDontUseMinicross.Enabled = True

                    btnEDIConfig.Enabled = True
            End Select

        Else

            cboEdiWSType.Enabled = False
            txtWEB2Url.Enabled = False
            chkCislaProduktu.Enabled = False
            chkDontUseMinicross.Enabled = False

            btnEDIConfigOther.Enabled = False
            btnEDIConfig.Enabled = False
        End If

        ' The online web-service controls follow chkOnlineWS alone, whether or not EDI is enabled.
        cboWsType.Enabled = chkOnlineWS.Checked
        chkUpdateOffLineStates.Enabled = chkOnlineWS.Checked

    End Sub

    Private Sub chkUseIxlezaWeb2Import_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseEDI.CheckedChanged
        If Loaded Then SetButtonLayout()
    End Sub

    Private Sub cboEdiWSType_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEdiWSType.ValueChanged
        If Loaded Then SetButtonLayout()
    End Sub

    Private Sub chkDontUseMinicross_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDontUseMinicross.CheckedChanged
        If Loaded Then SetButtonLayout()
    End Sub

    Private Sub chkCislaProduktu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCislaProduktu.CheckedChanged
        If Loaded Then SetButtonLayout()
    End Sub

    Private Sub frmEDIConfig_OnSaveForm() Handles MyBase.OnSaveForm
        Dim sWebServiceURL As String = ""

        If Trim(txtWEB2Url.Text).Length > 0 Then
            If Not txtWEB2Url.Text.ToLower.StartsWith("http://") And Not txtWEB2Url.Text.ToLower.StartsWith("https://") Then
                sWebServiceURL = "http://" & txtWEB2Url.Text
            Else
                sWebServiceURL = txtWEB2Url.Text
            End If

        Else
            sWebServiceURL = ""

        End If

        ' Writes the EDI flag as 1/0 and the URL, passed through CorrectSQLString with 255 as its
        ' second argument, to the partner's row.
        Dim sqlq = New SqlClient.SqlCommand( _
        "UPDATE		" & vbCrLf & _
        "			SYSTEM_Kontakty  " & "SET" & vbCrLf & _
        "					UseWEB2_EDI=" & IIf(chkUseEDI.Checked, 1, 0) & ", " & vbCrLf & _
        "					WEB2_URL='" & Core.NETCore.Database.CorrectSQLString(sWebServiceURL, 255) & "'  " & vbCrLf & _
        "WHERE	" & vbCrLf &
        "		ID = " & iIDPartner, Core.NETCore.Database.Connection)

        sqlq.ExecuteNonQuery()
        Core.NETCore.Database.Close(sqlq)


        ' EDIAvailability gets the same checkbox value as UseWEB2_EDI, keeping both sources that
        ' Nacist reads in step.
        Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIAvailability(iIDPartner) = chkUseEDI.Checked

        Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIDontUseMinicross(iIDPartner) = chkDontUseMinicross.Checked
        Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIUseSupplierInternalCode(iIDPartner) = chkCislaProduktu.Checked

        ' OnlineWS and OnlineWSType set here are overwritten by the block further down for every
        ' type except 1, where only OnlineWSType = -1 survives.
        Select Case SelectedEdiWSType()
            Case 2 'aci
                Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWS(iIDPartner) = True
                Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSType(iIDPartner) = Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.aci

            Case 3 'motoprofil
                Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWS(iIDPartner) = True
                Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSType(iIDPartner) = Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.motoprofil
            Case 1 'Ixleza Web2
                Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWS(iIDPartner) = False
                Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSType(iIDPartner) = -1
        End Select

        ' The stored EDI type is left unchanged when no combo item is selected.
        If cboEdiWSType.SelectedItem IsNot Nothing Then Core.NETCore.Partneri.Dodavatel.Dodavatel.EDISupplierWSType(iIDPartner) = cboEdiWSType.SelectedItem.DataValue
        Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIPercentCharge(iIDPartner) = nmNavyseniProcenta.Value
        Core.NETCore.Partneri.Dodavatel.Dodavatel.EDISendCustomInfo(iIDPartner) = chkOdeslaPodrobneInfo.Checked
        ' For any type other than WEB2 EDI, the online settings come from the online controls. For
        ' WEB2 EDI, online use and offline-state updates are forced off.
        If SelectedEdiWSType() <> 1 Then
            Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWS(iIDPartner) = chkOnlineWS.Checked
            Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSType(iIDPartner) = cboWsType.SelectedItem.DataValue
            Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSUpdateOFFLine(iIDPartner) = chkUpdateOffLineStates.Checked
        Else
            Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWS(iIDPartner) = False
            Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSUpdateOFFLine(iIDPartner) = False
        End If

        Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIAutomatedOrderEnabled(iIDPartner) = chkAutoOrderEDI.Checked

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
    Private Sub btnConfigurePrefix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfigurePrefix.Click
        ' Opens the brand-name prefix view through FormManager, passing this form along.
        Dim frmTemp As New Core.frmBrandNamePrefixView
        Core.NETCore.UserInterface.FormManager.Show(frmTemp, Me)
    End Sub

#Region "OnLine"
#End Region
    Private Sub chkOnlineWS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOnlineWS.CheckedChanged
        ' Not gated by Loaded, so it also runs while Nacist sets chkOnlineWS during loading.
        SetButtonLayout()

    End Sub

    Private Sub frmEDIConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CtlEDIAutomatedTasks1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtlEDIAutomatedTasks1.Load


    End Sub
End Class
