''' <summary>
''' A combo-box user control for picking one of a partner's vehicles. Nacist(ID, IDPartner,
''' ViewDetails) stores the keys, refills the list through VozidlaUI.FillListOfCars, updates the
''' buttons and marks the control as loaded. The Add, Edit and Find editor buttons open dialogs, and
''' on OK they set iID and reload the list so it shows the change. SelectionChanged ignores events
''' until the first load has finished, and after that it keeps iID in step with the selection.
''' </summary>
Public Class ctlVozidlo

    Private iLoaded As Boolean = False
    ''' <summary>
    ''' -1 means no vehicle. IDVozidlo also returns -1 when nothing is selected.
    ''' </summary>
    Private iID As Integer = -1
    Private iIDPartner As Integer = -1
    Private iViewDetails As Boolean = True

#Region " Properties "

    Public Property BorderStyle() As Infragistics.Win.UIElementBorderStyle
        Get
            Return cboVozidlo.BorderStyle
        End Get
        Set(ByVal value As Infragistics.Win.UIElementBorderStyle)
            cboVozidlo.BorderStyle = value
        End Set
    End Property

#End Region

    Private Sub Nacist()
        Core.NETCore.Partneri.VozidlaUI.FillListOfCars(cboVozidlo, iIDPartner, iID, True, iViewDetails)
        SetTlacitka()
        ' This is set only after the fill, so SelectionChanged events raised while the list is
        ' filled do not overwrite iID.
        iLoaded = True
    End Sub

    Public Sub Nacist(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal ViewDetails As Boolean)
        iID = ID
        iIDPartner = IDPartner
        iViewDetails = ViewDetails
        Nacist()
    End Sub

    Public Property IsReadOnly() As Boolean
        Get
            Return cboVozidlo.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            cboVozidlo.ReadOnly = value
        End Set
    End Property

    Public Property IDVozidlo() As Integer
        Get
            If (cboVozidlo.Items.Count > 0) AndAlso cboVozidlo.SelectedItem IsNot Nothing Then
                ' The item's DataValue is the vehicle ID.
                Return CInt(cboVozidlo.SelectedItem.DataValue)
            Else
                Return -1
            End If
        End Get
        Set(ByVal value As Integer)
            ' If no item matches the value, the selection is left as it was. Once the control is
            ' loaded, the SelectionChanged handler brings iID into line with the new selection.
            For m As Integer = 0 To cboVozidlo.Items.Count - 1
                If cboVozidlo.Items(m).DataValue = value Then
                    cboVozidlo.SelectedIndex = m
                    Exit For
                End If
            Next
        End Set
    End Property

    Private Sub ctlVozidlo_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The height stays fixed at 24 whatever size the parent sets.
        Me.Height = 24
    End Sub

    Private Sub cboVozidlo_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboVozidlo.EditorButtonClick
        Select Case e.Button.Key
            Case "Add"
                ' The ID is reserved before the dialog opens so the form can save under it. On
                ' Cancel, the control does not use the ID.
                Dim iNewID As Integer = Core.NETCore.Database.NewID("SHOP_EnhancedInfo_SPZ")

                Dim f As New frmVozidlo(iNewID, iIDPartner, Ixleza.Controls.Enums.OpenModeList.Add)
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The reload passes iID to FillListOfCars, so the new vehicle can be selected.
                    iID = iNewID
                    Nacist()
                End If
                f.Dispose()
            Case "Edit"
                Edit()
            Case "Find"
                Dim f As New frmVozidla(iIDPartner, True)
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Only a positive grid ID counts as a choice. Zero or a negative value leaves
                    ' the current vehicle unchanged.
                    If f.CtlVozidla1.IxleZaGrid1.SelectedID > 0 Then
                        iID = f.CtlVozidla1.IxleZaGrid1.SelectedID
                        Nacist()
                    End If
                End If
                f.Dispose()
        End Select
    End Sub

    Private Sub Edit()
        Dim f As New frmVozidlo(iID, iIDPartner, Ixleza.Controls.Enums.OpenModeList.Edit)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
        f.Dispose()
    End Sub

    Private Sub cboVozidlo_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboVozidlo.SelectionChanged
        If iLoaded Then
            If cboVozidlo.Items.Count > 0 AndAlso cboVozidlo.SelectedItem IsNot Nothing Then
                iID = CInt(cboVozidlo.SelectedItem.DataValue)
            Else
                iID = -1
            End If

            SetTlacitka()
        End If
    End Sub

    Private Sub SetTlacitka()
        ' With a partner ID of 0 or less, such as the default -1 before Nacist, the whole combo is
        ' disabled.
        If iIDPartner > 0 Then
            cboVozidlo.Enabled = True

            If cboVozidlo.Items.Count > 0 AndAlso cboVozidlo.SelectedItem IsNot Nothing Then
                ' Edit is enabled only for a positive DataValue, so an item whose value is 0 or
                ' negative cannot be opened for editing.
                If cboVozidlo.SelectedItem.DataValue > 0 Then
                    cboVozidlo.ButtonsRight("Edit").Enabled = True
                Else
                    cboVozidlo.ButtonsRight("Edit").Enabled = False
                End If
            Else
                cboVozidlo.ButtonsRight("Edit").Enabled = False
            End If
        Else
            cboVozidlo.Enabled = False
        End If
    End Sub

End Class
