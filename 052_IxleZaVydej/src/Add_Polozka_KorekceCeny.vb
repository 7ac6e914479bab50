''' <summary>
''' Edits one price-correction item of a document. It loads the item row from DOKLADY_Polozky by ID,
''' shows its foreign-currency total as the correction value, and compares it with the total of the
''' origin item it corrects. The constructor stores its parameters before calling Nacist, and sets
''' Loaded only at the end. That keeps the ValueChanged handlers from recalculating while the
''' controls are being filled. Closing on OK runs ValidateForm and then Ulozit, and SaveFailed
''' decides whether the dialog may close. In add mode the row already exists, so Cancel deletes it.
''' </summary>
Public Class Add_Polozka_KorekceCeny
    Private AddNewMode As Boolean = False
    Private Loaded As Boolean = False
    Private iIDDoklad As Integer = -1
    Private iID As Integer = -1
    Private iKurz As Double = 1
    Private iIDMenaCizi As Integer = -1
    Private iIDMena As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iIDPrijemce As Integer = -1
    Private iReadOnly As Boolean = False
    Private iReadOnlyMsg As String = ""
    Private iJeDobropis As Boolean = False
    Private OriginValue As Double = 0
    Private SaveFailed As Boolean = False

    ''' <summary>
    ''' ID of origin item document = sum (value of wich is origin documetn lowered during this correction)
    ''' </summary>
    ''' <remarks></remarks>
    Private IDOriginItem As Integer = -1
    ''' <summary>
    ''' ID of origin document with correction
    ''' </summary>
    ''' <remarks></remarks>
    Private IDOriginDocument As Integer = -1

    ''' <summary>
    ''' Fields are assigned before Nacist because Nacist and CtlCeny1.Nacist read iID, the currency
    ''' IDs, the contacts and AddNewMode. Kurz is only a fallback, since Nacist overwrites iKurz
    ''' from the row when the row is found.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, _
        ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal Kurz As Double, _
        ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean, ByVal isReadOnlyMsg As String, ByVal JeDobropis As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        ' Add any initialization after the InitializeComponent() call.

        Me.iID = ID
        Me.iIDDoklad = IDDoklad
        Me.iKurz = Kurz
        Me.iIDMena = IDMena
        Me.iIDMenaCizi = IDMenaCizi
        Me.iIDKontakt = IDKontakt
        Me.iIDPrijemce = IDPrijemce
        Me.AddNewMode = AddNewMode
        Me.iReadOnly = isReadOnly
        Me.iReadOnlyMsg = isReadOnlyMsg
        Me.CtlProductGroup1.IDSklad = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
        Me.iJeDobropis = JeDobropis
        Nacist()
        ' In read-only mode only a supervisor gets the unlock button, whose handler re-enables the
        ' same controls as the Else branch. CtlProductGroup1 stays read-only either way once
        ' Nacist found the row.
        If Me.iReadOnly Then
            If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then Me.InfoLabel1.UnlockButton = True
            Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.ReadOnly
            Me.InfoLabel1.SetInfoText(Me.iReadOnlyMsg, Me.Height)
            Me.pnContent.Enabled = False
            Me.BtnOK.Enabled = False
            Me.BtnPredkontace.Enabled = False
            Me.BtnCleneniDPH.Enabled = False
            Me.CtlProductGroup1.isReadOnly = True
        Else
            Me.pnContent.Enabled = True
            Me.InfoLabel1.ResetInfoText()
            Me.BtnOK.Enabled = True
            Me.BtnPredkontace.Enabled = True
            Me.BtnCleneniDPH.Enabled = True
        End If
        SetButtonLayout()

        Me.Loaded = True
    End Sub

    ''' <summary>
    ''' Mirrors the Else branch of the constructor, so an unlocked dialog behaves like an editable
    ''' one.
    ''' </summary>
    Private Sub InfoLabel1_OnUlock() Handles InfoLabel1.OnUlock
        Me.pnContent.Enabled = True
        Me.InfoLabel1.ResetInfoText()
        Me.BtnOK.Enabled = True
        Me.BtnPredkontace.Enabled = True
        Me.BtnCleneniDPH.Enabled = True
    End Sub

    ''' <summary>
    ''' If no row matches iID, the fields keep their defaults: IDOriginItem stays -1, so
    ''' GetOriginValue returns at once. Any exception goes to the shared error handler, and the
    ''' Finally block closes both reader and command.
    ''' </summary>
    Private Sub Nacist()
        Dim conn As New Core.IxlezaSQLCommand
        Dim dtr As SqlClient.SqlDataReader = Nothing
        Try
            conn.CommandText = "SELECT * from DOKLADY_Polozky where ID=" & CStr(Me.iID)
            dtr = conn.ExecuteReader()
            If dtr.Read Then
                Me.CtlProductGroup1.IDPodprodukt = Val(dtr("ID_Produkt") & "")
                Me.AX_Doklad1.IDDoklad = Val(dtr("ID_Doklad_2") & "")
                Me.OriginValue = Core.NETCore.Database.cSysnum(dtr("Mnozstvi_Vydej") & "")
                Me.iKurz = Core.NETCore.Database.cSysnum(dtr("Kurz") & "")
                Me.TxtPoznamka.Text = Trim(dtr("Poznamka") & "")
                Me.CtlProductGroup1.isReadOnly = True
                ' Assigning nmValue here does not fire the recalculation because Loaded is still
                ' False. For the same reason, GetOriginValue computes the percent and the
                ' resulting value itself.
                Me.nmValue.Value = dtr("Cena_Celkem_PoSleve_Cizi")
                Me.IDOriginItem = Val(dtr("ID_OriginItem") & "")
                ' Same column as AX_Doklad1.IDDoklad above: the document this correction points
                ' to.
                Me.IDOriginDocument = Val(dtr("ID_Doklad_2") & "")
            End If
            dtr.Close()
            Me.lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency(Me.iIDMenaCizi).Zkratka
            Me.CtlCeny1.Nacist(Me.iID, True, Me.iIDMena, Me.iIDMenaCizi, Me.iKurz, Me.AddNewMode, Core.Setting.SettingForMenaKurz.RateDivide, Me.iIDKontakt, Me.iIDPrijemce, Me.CtlProductGroup1.IDPodprodukt, Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Text)
            ' A new item starts with quantity 1, matching the fixed Mnozstvi_Vydej=1.000 that
            ' Ulozit writes.
            If AddNewMode Then Me.CtlCeny1.Mnozstvi = 1
            Me.GetOriginValue()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(dtr, conn)
        End Try
    End Sub

 
    ''' <summary>
    ''' Reads the origin item's foreign-currency total into nmKorekcePred and derives the percent.
    ''' For example, with an origin total of 200 and a correction of -50, the percent is
    ''' (100/200)*-50 = -25, and ShowCorrection gives 200 + (-50) = 150.
    ''' </summary>
    Private Sub GetOriginValue()
        If Me.IDOriginItem < 1 Then Return
        Dim conn As New Core.IxlezaSQLCommand
        Dim dtr As SqlClient.SqlDataReader = Nothing
        Try
            conn.CommandText = "SELECT * from DOKLADY_Polozky where ID=" & Me.IDOriginItem
            dtr = conn.ExecuteReader()
            If dtr.Read Then
                Me.nmKorekcePred.Value = Core.NETCore.Database.cSysnum(dtr("Cena_Celkem_PoSleve_Cizi") & "")
            End If
            dtr.Close()
            Dim tmp As Double = Me.nmKorekcePred.Value
            ' A zero origin total would divide by zero, so the percent is left unchanged.
            If tmp <> 0 Then Me.nmKorekceProcenta.Value = (100 / tmp) * Me.nmValue.Value

            Me.ShowCorrection()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(dtr, conn)
        End Try
    End Sub

    ''' <summary>
    ''' The sign of nmValue picks the second argument of CtlCeny1.Ulozit, while the price itself is
    ''' stored as an absolute value (see nmValue_ValueChanged). A value of exactly zero skips the
    ''' price save, although the UPDATE still runs.
    ''' </summary>
    Private Sub Ulozit()
        Dim conn As New Core.IxlezaSQLCommand
        Try
            If Me.nmValue.Value > 0 Then
                Me.CtlCeny1.Ulozit(Me.iID, False, 0)
            ElseIf Me.nmValue.Value < 0 Then
                Me.CtlCeny1.Ulozit(Me.iID, True, 0)
            End If

            ' Writes fixed values for this item kind: movement type 2, no vehicle, quantity 1 and
            ' type 500. Apostrophes in the note are doubled so they stay inside the SQL string
            ' literal.
            conn.CommandText = "UPDATE     DOKLADY_Polozky " & _
            "SET        ID_Doklad=" & CStr(Me.iIDDoklad) & "," & _
            "            ID_Produkt=" & CStr(Me.CtlProductGroup1.IDPodprodukt) & "," & _
            "            ID_DruhPohybu=" & CStr(2) & "," & _
            "            ID_Vozidlo=" & CStr(-1) & "," & _
            "            Mnozstvi_Vydej=1.000" & _
            " ,            Kurz=" & Core.NETCore.Database.cSQLnum(Me.iKurz) & ",            PrijmoutNaSklad=" & 0 & "," & _
            "            Poznamka='" & Replace(Me.TxtPoznamka.Text, "'", "''") & "' ,            Nazev_2='' ,            Je_Zaokrouhleni=0" & _
            " ,            ID_Typ=" & CStr(500) & ",            AST_Zaloha_Dodano=" & CStr(0) & _
            " WHERE      ID=" & CStr(Me.iID)
            conn.ExecuteNonQuery(3)
            ' Only an existing item is passed, together with the quantity read at load and the
            ' current quantity.
            If Not Me.AddNewMode Then Call Core.NETCore.Warehouse.Vydejka.CreateItem_DeletedList(Me.iID, Me.OriginValue, Me.CtlCeny1.Mnozstvi)
        Catch ex As Exception
            ' The Closing handler checks this flag and cancels the close so the user can retry.
            Me.SaveFailed = True
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(conn)
        End Try
    End Sub

    ''' <summary>
    ''' Validation and saving happen in the Closing handler, not here.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in order and the first failure shows its message and returns False. Only the
    ''' quantity failure also moves focus to the field.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Me.CtlProductGroup1.IDPodprodukt = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1047), vbOKOnly Or vbInformation, Nothing, "")
            Return False
        End If
        If Me.CtlCeny1.Mnozstvi = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1048), vbOKOnly Or vbInformation, Nothing, "")
            Me.CtlCeny1.nmeMnozstvi.Focus()
            Return False
        End If
        If Me.CtlCeny1.CenaMO = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1049), vbOKOnly Or vbInformation, Nothing, "")
            Return False
        End If

        If Not Me.CtlCeny1.ValidatePrices() Then Return False

        Return True
    End Function
    ''' <summary>
    ''' Add mode works on a row that already exists: Nacist reads it and Ulozit updates it.
    ''' Cancelling a new item must therefore delete that row.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Core.NETCore.Doklady.Vydane.Polozka.DeleteByID(Me.iID, False)
    End Sub
    ''' <summary>
    ''' Setting e.Cancel keeps the form open after a failed validation or save. Cancel in add mode
    ''' removes the pre-created row.
    ''' </summary>
    Private Sub Add_Polozka_text_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Me.SaveFailed = False
                Me.Ulozit()
                If Me.SaveFailed Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        Else
            If AddNewMode Then
                Me.DeleteOnCancelNew()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus goes to the first control the user can still edit, falling back to Storno. Errors
    ''' while focusing are ignored.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            If Not Me.CtlProductGroup1.isReadOnly Then
                Me.CtlProductGroup1.Focus()
            Else
                If Me.CtlCeny1.nmeMnozstvi.Enabled = True And Not CtlCeny1.nmeMnozstvi.ReadOnly Then
                    Me.CtlCeny1.Focus()
                Else
                    Me.BtnStorno.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Accounting data needs a saved row, so in add mode the user must confirm a save first. The
    ''' save here bypasses ValidateForm. Clearing AddNewMode means a later Cancel no longer deletes
    ''' the row.
    ''' </summary>
    Private Sub BtnPredkontace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click
        If Me.AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(848), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Call Me.Ulozit()
                Me.AddNewMode = False
                Core.NETCore.Accounting.UI.EditPredkontace_PolozkaDokladu(Me.iID)
            End If
        Else
            Core.NETCore.Accounting.UI.EditPredkontace_PolozkaDokladu(Me.iID)
        End If
    End Sub

    

    ''' <summary>
    ''' Same pattern as BtnPredkontace_Click, but for the VAT breakdown editor.
    ''' </summary>
    Private Sub BtnCleneniDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCleneniDPH.Click
        If Me.AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(849), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Call Me.Ulozit()
                Me.AddNewMode = False
                Call Core.NETCore.Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(Me.iID)
            End If
        Else
            Call Core.NETCore.Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(Me.iID)
        End If
    End Sub


    ''' <summary>
    ''' Every quantity entered in CtlCeny1 is accepted.
    ''' </summary>
    Private Sub CtlCeny1_ValidateMnozstvi(ByRef Cancel As Boolean, ByRef Value As Double) Handles CtlCeny1.ValidateMnozstvi
        Cancel = False

    End Sub

#Region " RULES "


    ''' <summary>
    ''' AX_Doklad1 becomes read-only whenever the product control is read-only, which Nacist sets
    ''' whenever the item row was found.
    ''' </summary>
    Private Sub SetButtonLayout()
        Me.AX_Doklad1.Visible = True
        If Me.CtlProductGroup1.isReadOnly Then Me.AX_Doklad1.IsReadOnly = True
    End Sub
#End Region

#Region " KEYDOWN "
    ''' <summary>
    ''' Keyboard navigation only applies once a product is chosen. Enter moves forward, and Up/Down
    ''' are suppressed and replaced by Shift+Tab/Tab.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Me.CtlProductGroup1.IDPodprodukt > 0 Then
            Select Case e.KeyCode
                Case Keys.Enter
                    SendKeys.Send("{TAB}")
                Case Keys.Up
                    e.SuppressKeyPress = True
                    SendKeys.Send("+{TAB}")
                Case Keys.Down
                    e.SuppressKeyPress = True
                    SendKeys.Send("{TAB}")
            End Select
        End If
    End Sub
#End Region

    Private Sub pnContent_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles pnContent.Paint

    End Sub

    ''' <summary>
    ''' The discount is reset so the end unit price equals the absolute correction value. Setting
    ''' the percent fires its own handler, which recomputes nmValue from it: with an origin total of
    ''' 200, a value of -50 gives -25%, and -25% gives -50 back.
    ''' </summary>
    Private Sub nmValue_ValueChanged(sender As Object, e As EventArgs) Handles nmValue.ValueChanged
        If Me.Loaded Then
            Me.CtlCeny1.DiscountPercent = 0
            Me.CtlCeny1.EndPriceUnit = Math.Abs(Me.nmValue.Value)
            Dim tmp As Double = Me.nmKorekcePred.Value
            If tmp <> 0 Then
                Me.nmKorekceProcenta.Value = (100 / tmp) * Me.nmValue.Value
            End If

            Me.ShowCorrection()
        End If
    End Sub

    ''' <summary>
    ''' Only the resulting total is refreshed here; the percent keeps its old value.
    ''' </summary>
    Private Sub nmKorekcePred_ValueChanged(sender As Object, e As EventArgs) Handles nmKorekcePred.ValueChanged
        If Me.Loaded Then
            Me.ShowCorrection()
        End If
    End Sub

    ''' <summary>
    ''' The total after correction is the origin total plus the signed correction, for example 200 +
    ''' (-50) = 150.
    ''' </summary>
    Private Sub ShowCorrection()
        Me.nmKorekcePo.Value = Me.nmKorekcePred.Value + Me.nmValue.Value
    End Sub

    ''' <summary>
    ''' Converts a percent back to a value. With an origin total of 200, -10% gives -20 and a result
    ''' of 180. An origin total of zero makes the value 0.
    ''' </summary>
    Private Sub nmKorekceProcenta_ValueChanged(sender As Object, e As EventArgs) Handles nmKorekceProcenta.ValueChanged
        If Me.Loaded Then
            Dim tmp As Double = Me.nmKorekcePred.Value
            Me.nmValue.Value = (tmp / 100) * Me.nmKorekceProcenta.Value
            Me.ShowCorrection()
        End If
    End Sub

    
End Class
