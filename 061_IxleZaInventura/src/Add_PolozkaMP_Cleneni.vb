''' <summary>
''' A dialog for one existing INVENTURA_MP row, picked by the ID passed in. The constructor loads
''' that row into the product picker, quantity, note and price fields, then locks inputs when
''' read-only. Closing with OK or Retry checks that a group is chosen, then writes the fields back
''' to the same row; if the check fails, the close is cancelled. Any other close in add-new mode
''' deletes the row. The write only updates a row that already exists and never inserts one, and the
''' caller tells OK from Retry through DialogResult.
''' </summary>
Public Class Add_PolozkaMP_Cleneni

    ''' <summary>
    ''' In add-new mode, saving sets ID_Prijemka to -1 and any close other than OK or Retry deletes
    ''' the row.
    ''' </summary>
    Dim AddNewMode As Boolean = False
    Dim iIDInventura As Integer = -1
    Dim iID As Integer = -1
    ''' <summary>
    ''' Locks only the product picker and the quantity field; the note and price fields stay
    ''' editable.
    ''' </summary>
    Dim iReadOnly As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDInventura As Integer, ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean)

        InitializeComponent()

        Me.AddNewMode = AddNewMode
        iIDInventura = IDInventura
        iID = ID
        iReadOnly = isReadOnly

        If iReadOnly Then
            InfoLabel1.SetInfoText("Položka již byla naskladněna a nelze ji měnit.", Me.Height)
        Else
            InfoLabel1.ResetInfoText()
        End If

        ' Loading runs before SetTlacitka, and a load failure disables OK and Retry, so no
        ' defaults can be saved.
        Nacist()
        SetTlacitka()
    End Sub
    Private Sub Nacist()

        ' Any exception while loading is reported and saving is disabled, so the defaults shown are never stored.
        Try
            Dim rsM As New ADODB.Recordset

            ' Cursor type 2 and lock type 3 are ADO's dynamic cursor and optimistic locking, which
            ' give an updatable recordset.
            rsM.Open("SELECT * from INVENTURA_MP where ID=" & iID, Core.CurrentConnection.mdCurrent.ADO, 2, 3, -1)
            If Not rsM.EOF Then

                ' Appending "" turns a database Null into an empty string, so Val returns 0
                ' instead of failing.
                Polozka_Produkt1.IDPodprodukt = Val(rsM.Fields("ID_Produkt").Value & "")

                nmeManko.Value = Core.NETCore.Database.cSysnum(rsM.Fields("Mnozstvi").Value & "")
                TxtPoznamka.Text = Trim(rsM.Fields("Poznamka").Value & "")

                nmCenaMJ.Value = Core.NETCore.Database.cSysnum(rsM.Fields("Cena_MJ").Value & "")
                nmCenaCelkem.Value = Core.NETCore.Database.cSysnum(rsM.Fields("Cena_Celkem").Value & "")

            Else
                ' The buttons stay enabled here, but Ulozit then finds no row and writes nothing.
                Ixleza.Controls.UI.MsgboxTranslated("Záznam nebyl nalezen.", MsgBoxStyle.OkOnly, Nothing, "")
            End If

            rsM.Close()
            rsM = Nothing

        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(ex.Message, MsgBoxStyle.Critical, Nothing, "")
            BtnOK.Enabled = False
            BtnRetry.Enabled = False
        End Try
    End Sub
    Private Sub Ulozit()

        Dim rsM As New ADODB.Recordset

        ' Reopens the row rather than reusing the loaded recordset, so the values are written to
        ' the current database state.
        rsM.Open("SELECT * from INVENTURA_MP where ID=" & iID, Core.CurrentConnection.mdCurrent.ADO, 2, 3, -1)
        Try
            If Not rsM.EOF Then
                rsM.Fields("ID_Inventura").Value = iIDInventura
                rsM.Fields("ID_Produkt").Value = Polozka_Produkt1.IDPodprodukt
                rsM.Fields("ID_Skupina").Value = Polozka_Produkt1.IDSkupina
                ' The stock card is looked up from the chosen product and the current session's
                ' warehouse.
                rsM.Fields("ID_SkladKarta").Value = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(Polozka_Produkt1.IDPodprodukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False)

                rsM.Fields("Mnozstvi").Value = nmeManko.Value
                rsM.Fields("Poznamka").Value = TxtPoznamka.Text

                rsM.Fields("Cena_MJ").Value = nmCenaMJ.Value
                rsM.Fields("Cena_Celkem").Value = nmCenaCelkem.Value

                ' Existing rows keep their ID_Prijemka; only rows in add-new mode get -1.
                If AddNewMode Then
                    rsM.Fields("ID_Prijemka").Value = -1
                End If
                rsM.Update()

            End If

        Finally
            ' If Update threw, the record is still being edited; CancelUpdate discards the pending
            ' changes before Close.
            If rsM.EditMode <> ADODB.EditModeEnum.adEditNone Then rsM.CancelUpdate()
            rsM.Close()
            rsM = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Enter or Down jumps straight to OK, and Up returns to the product code box.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        nmeManko.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                BtnOK.Focus()
            Case Keys.Up
                Polozka_Produkt1.txt_KodZbozi.Focus()
        End Select
    End Sub

    Private Sub nmeCenaMJ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                SendKeys.Send("{TAB}")
            Case Keys.Up
                nmeManko.Focus()
        End Select

    End Sub

    Private Sub nmeSlevaCastka_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
        End Select

    End Sub

    ''' <summary>
    ''' In add-new mode, Enter lands on Retry instead of OK.
    ''' </summary>
    Private Sub nmeCenaPoSleve_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                If AddNewMode Then BtnRetry.Focus() Else BtnOK.Focus()
            Case Keys.Up
                SendKeys.Send("+{TAB}")
        End Select

    End Sub

    ''' <summary>
    ''' Late-bound SelectAll selects the whole quantity on entry, so typing replaces it.
    ''' </summary>
    Private Sub nmeCenaCelkem_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeManko.Enter
        sender.SelectAll()
    End Sub
    Private Sub BtnOK_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Up Then
            nmeManko.Focus()
        End If

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Only the group is checked, so a zero quantity or zero prices are accepted.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        'ID skupiny
        If Polozka_Produkt1.IDSkupina < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Skladové číslo musí být určeno.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Return True
    End Function

    Private Sub Add_Polozka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Closing by the window's close box leaves DialogResult as None, so it falls into Case
        ' Else like Cancel.
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                    Me.Close()
                Else
                    ' Cancelling keeps the dialog open with the entered values, so the user can
                    ' pick a group and try again.
                    e.Cancel = True
                End If
            Case Windows.Forms.DialogResult.Retry
                If ValidateForm() Then
                    Ulozit()
                    Me.Close()
                Else
                    e.Cancel = True
                End If

            Case Else
                ' Deletes the row identified by iID, so an add-new row that was never confirmed
                ' does not remain in the table.
                If AddNewMode Then DeleteOnCancelNew()
        End Select

    End Sub
    Private Sub DeleteOnCancelNew()

        'Smazání nově přidaného záznamu z databáze
        Core.NETCore.Database.DeleteRecord("INVENTURA_MP", iID, False, "")

    End Sub

    Private Sub Add_Polozka_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A focus failure while the form is loading is ignored.
        On Error Resume Next
        Polozka_Produkt1.txt_KodZbozi.Focus()

    End Sub

    Private Sub Add_Polozka_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Focus returns to the product code every time the form is activated, not only on first
        ' load.
        On Error Resume Next
        Polozka_Produkt1.txt_KodZbozi.Focus()

    End Sub

    Private Sub SetTlacitka()

        If iReadOnly Then
            Polozka_Produkt1.isReadOnly = True
            nmeManko.ReadOnly = True
        Else
            Polozka_Produkt1.isReadOnly = False
            nmeManko.ReadOnly = False
        End If

    End Sub

    ''' <summary>
    ''' Moves on to the quantity only once the chosen product gives a group ID above 0, and not in
    ''' read-only mode.
    ''' </summary>
    Private Sub Polozka_Produkt1_ev_IDCahnge(ByVal NewID As Integer) Handles Polozka_Produkt1.ev_IDCahnge

        If Polozka_Produkt1.IDSkupina > 0 Then

            If Not iReadOnly Then
                nmeManko.Focus()
                nmeManko.SelectAll()
            End If
        End If
    End Sub

End Class
