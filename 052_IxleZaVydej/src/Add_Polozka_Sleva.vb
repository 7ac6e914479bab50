' Edits one DOKLADY_Polozky row as a discount line. The discount is either paid with the contact's
' bonus points or is another discount with a reason from codebook 47. The constructor stores the
' IDs, currency and rate, then calls Nacist, which fills the controls from the row and sets which
' inputs are enabled. Prepocet keeps the with-VAT amount in line with the net amount and the VAT
' percent. Closing the dialog with OK runs ValidateForm and then Ulozit, which writes the row as a
' negative item in a transaction and then updates the bonus-point records. Any other close in add
' mode deletes the row.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core
Public Class Add_Polozka_Sleva

    'TENTO FORMULAR MUZE VZNIKNOUT POUZE JAKO PRIDANI NOVE SLEVY, NE JAKO EDIT SLEVOVE POLOZKY
    'TO MUSI BYT SLEV. POL. OVLADANA PRES KLIKNUTI UZIVATELE V GRIDU LISTU ZBOZI A POLOZEK

    Private AddNewMode As Boolean = False

    ''' <summary>
    ''' Loaded stays False until the constructor ends, so the VAT-rate and bonus-points ValueChanged
    ''' handlers do nothing while Nacist is filling the controls and cannot overwrite loaded values.
    ''' </summary>
    Dim Loaded As Boolean = False
    Dim iIDDoklad As Integer = -1
    ''' <summary>
    ''' ID of the existing DOKLADY_Polozky row; Nacist reads it and Ulozit only ever UPDATEs it, so
    ''' the row must exist before the form opens.
    ''' </summary>
    Dim iID As Integer = -1
    ''' <summary>
    ''' Exchange rate used by Ulozit; in add mode it keeps the constructor value, otherwise Nacist
    ''' replaces it with the row's stored Kurz.
    ''' </summary>
    Dim iKurz As Double = 1
    Dim iIDMenaCizi As Integer = -1
    Dim iIDMena As Integer = -1
    Dim iIDKontakt As Integer = -1
    Dim iReadOnly As Boolean = False
    Dim iReadOnlyMsg As String = ""
    ''' <summary>
    ''' Reset to False at the start of Ulozit and set True only after the commit and the bonus-point
    ''' bookkeeping succeed; the Closing handler and both accounting buttons read it to decide
    ''' whether to go on.
    ''' </summary>
    Dim iSaveOK As Boolean = False


    ''' <summary>
    ''' Fields are assigned before Nacist because loading depends on iID, the currency IDs,
    ''' iIDKontakt and AddNewMode; read-only handling comes after loading so its button states win,
    ''' and Loaded is set last.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal Kurz As Double, ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean, ByVal isReadOnlyMsg As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        'ISKLADATELNE FORMULARE MUSI BYT ZAREGISTROVANE PRO PODPORU MODALNICH OKEN V DENNI LISTE
        NETCore.SystemResources.ResourceManager.RegisterForm(Me)


        iID = ID
        iIDDoklad = IDDoklad
        iKurz = Kurz
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iIDKontakt = IDKontakt
        Me.AddNewMode = AddNewMode

        Me.iReadOnly = isReadOnly
        Me.iReadOnlyMsg = isReadOnlyMsg


        ' The currency label shows the foreign currency when a positive foreign ID was passed,
        ' otherwise the home currency; the second label copies it.
        If iIDMenaCizi > 0 Then
            lblMena0.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iIDMenaCizi, 2)
        Else
            lblMena0.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iIDMena, 2)
        End If
        lblMenaPr0.Text = lblMena0.Text
        Nacist()

        'BUDE CP VE STAVU READONLY, POKUD IsReadOnly = True
        If Me.iReadOnly Then
            ' Only a supervisor gets the unlock button on the read-only banner; unlocking
            ' re-enables the same three buttons disabled below.
            If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                Me.InfoLabel1.UnlockButton = True 'pokud je supervisor odemknuti krtku je povoleno
            End If
            Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.ReadOnly
            Me.InfoLabel1.SetInfoText(Me.iReadOnlyMsg, Me.Height)
            Me.BtnOK.Enabled = False
            BtnPredkontace.Enabled = False
            BtnCleneniDPH.Enabled = False

        Else
            Me.InfoLabel1.ResetInfoText()
            Me.BtnOK.Enabled = True
            BtnPredkontace.Enabled = True
            BtnCleneniDPH.Enabled = True


        End If

        Me.Loaded = True
    End Sub
    ''' <summary>
    ''' Undoes the read-only state set in the constructor: clears the banner and re-enables OK and
    ''' both accounting buttons.
    ''' </summary>
    Private Sub InfoLabel1_OnUlock()
        'SEJMUT READONLY WARNING
        Me.InfoLabel1.ResetInfoText()
        Me.BtnOK.Enabled = True
        BtnPredkontace.Enabled = True
        BtnCleneniDPH.Enabled = True
    End Sub

#Region " NACTENI "

    ''' <summary>
    ''' The reason list is filled before the row is read so the stored Nazev_2 can be shown in it;
    ''' if no row matches iID the controls keep their designer defaults, and the Finally closes the
    ''' reader and sets enabled states even after an error.
    ''' </summary>
    Private Sub Nacist()
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim dr As SqlDataReader = Nothing
        Try
            Core.NETCore.Ciselniky.Ciselnik.FillList(47, TxtDuvodSlevy, 1, -1, False, " ", CoreOld.enums_CntrSortType.None, CoreOld.enums_CntrSortOrder.Ascending)
            cmd.CommandText = "SELECT * FROM DOKLADY_Polozky where ID=" & iID
            dr = cmd.ExecuteReader
            If dr.Read Then

                TxtDuvodSlevy.Text = Trim(dr("Nazev_2") & "")

                ' Only a stored value of 1 selects the bonus-points option; 0, empty or NULL (Val
                ' of an empty string gives 0) select the other-discount option.
                If Val(dr("BonusPointsDiscount") & "") = 1 Then
                    OptSlevaBody.Checked = True
                Else
                    OptSlevaJinaSleva.Checked = True
                End If

                nmBonusPoints.Value = Database.cSysnum(dr("BonusPoints") & "")
                lblBonusPointsAvailable.Text = "(" & Translator.LocalizedString(1199) & ":" & BonusSystem.BonusPoints.AvailablePoints(Me.iIDKontakt) & ") "
                ' The stored prices are negative, so the absolute value is shown; the foreign
                ' column is used only when a foreign currency exists and differs from the home
                ' one.
                If (iIDMenaCizi > 0) And (iIDMenaCizi <> iIDMena) Then
                    SlevaBezDPH.Value = Math.Abs(Database.cSysnum(dr("Cena_MJ_Cizi") & ""))
                Else
                    SlevaBezDPH.Value = Math.Abs(Database.cSysnum(dr("Cena_MJ") & ""))
                End If


                'KURZ

                'kurz se nemeni
                If Not (AddNewMode) Then
                    Me.iKurz = Database.cSysnum(dr("Kurz") & "")
                End If
                If Not (AddNewMode) Then
                    'DPH SAZBA
                    Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Val(dr("ID_DPH") & ""))
                End If
                If Not (AddNewMode) Then
                    'DPH PROCENTA
                    nmDPHProcenta.Value = Database.cSysnum(dr("DPHSazba") & "")
                End If

                If AddNewMode Then
                    'DPH SAZBA
                    Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Core.Setting.SettingForSkladProdukty.KartaSluzbyDPHSazba)
                End If
                If AddNewMode Then
                    nmDPHProcenta.Value = Accounting.VAT.UI.GetDPHValue(cboSazbaDPH.SelectedItem.DataValue, iIDKontakt)
                End If

                TxtPoznamka.Text = Trim(dr("Poznamka") & "")

                ' Runs after the VAT percent is set so the with-VAT amount is computed with the
                ' final percent.
                Prepocet()

            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(dr, cmd)
            SetTlacitka()
        End Try
    End Sub

#End Region

#Region " ENABLE/DISABLE "

    ''' <summary>
    ''' Other discount: reason and amount are editable and points are locked. Bonus points: reason
    ''' and amount are locked because the amount follows the points. Errors are ignored.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If Me.OptSlevaJinaSleva.Checked Then
                TxtDuvodSlevy.Enabled = True
                SlevaBezDPH.Enabled = True
                nmBonusPoints.Enabled = False
            Else
                TxtDuvodSlevy.Enabled = False
                SlevaBezDPH.Enabled = False
                nmBonusPoints.Enabled = True
            End If
        Catch ex As Exception

        End Try

    End Sub

#End Region


#Region " ULOZIT "

    ''' <summary>
    ''' Builds one UPDATE that turns the row into a discount item with quantity 1 and every price
    ''' column negated by the trailing * -1. Example without RateDivide: net 100, with VAT 121, rate
    ''' 25 gives Cena_MJ -2500, Cena_MJ_Cizi -100, Cena_MJ_DPH -525 and Cena_Celkem_DPH_Cizi -21.
    ''' </summary>
    Private Sub Ulozit()
        Dim cn As SqlConnection = Database.Connection
        Dim tr As SqlTransaction = cn.BeginTransaction
        Dim cmd As New SqlCommand("", cn, tr)
        Try
            iSaveOK = False
            'SLEVA SE UKLADA JAKO ZAPORNA POLOZKA
            cmd.CommandText = "UPDATE     DOKLADY_Polozky " & _
            "SET        ID_Produkt = -1, " & _
            "           ID_DruhPohybu = 1, " & _
            "           ID_MJednotka  = -1, " & _
            "           ID_DPH = " & cboSazbaDPH.SelectedItem.DataValue & ", " & _
            "           DPHSazba = " & Database.cSQLnum(nmDPHProcenta.Value) & ", " & _
            "           Mnozstvi_Vydej = 1.0, " & _
            "           Nazev_2 = @Nazev_2, " & _
                    ""
            ' RateDivide decides whether the home-currency columns are the entered amount times
            ' the rate or divided by it. With RateDivide on, net 100 and rate 25 give Cena_MJ -4
            ' and, with VAT 121, Cena_MJ_DPH -0.84; the _Cizi columns stay -100 and -21 either
            ' way.
            If Not Core.Setting.SettingForMenaKurz.RateDivide Then
                cmd.CommandText = cmd.CommandText & _
            "                   Sleva_Procenta=" & Database.cSQLnum(0) & ", " & _
            "                   Cena_MJ=" & Database.cSQLnum(Math.Abs(SlevaBezDPH.Value) * iKurz) & " * -1, " & _
            "                   Cena_MJ_Cizi=" & Database.cSQLnum(Math.Abs(SlevaBezDPH.Value)) & " * -1, " & _
            "                   Cena_Celkem=" & Database.cSQLnum(Math.Abs(SlevaBezDPH.Value) * Me.iKurz) & " * -1, " & _
            "                   Cena_Celkem_Cizi=" & Database.cSQLnum(Math.Abs(SlevaBezDPH.Value)) & " * -1, " & _
            "                   Cena_MJ_DPH=" & Database.cSQLnum(Math.Abs(SlevasDPH.Value - SlevaBezDPH.Value) * Me.iKurz) & " * -1, " & _
            "                   Cena_Celkem_DPH=" & Database.cSQLnum(Math.Abs(SlevasDPH.Value - SlevaBezDPH.Value) * (iKurz)) & " * -1, " & _
            "                   Cena_Celkem_DPH_Cizi=" & Database.cSQLnum(Math.Abs(SlevasDPH.Value - SlevaBezDPH.Value)) & " * -1, " & _
            "                   Cena_MJ_PoSleve=" & Database.cSQLnum(Math.Abs(SlevaBezDPH.Value) * Me.iKurz) & " * -1, " & _
            "                   Cena_MJ_PoSleve_Cizi=" & Database.cSQLnum(Math.Abs(SlevaBezDPH.Value)) & " * -1, " & _
            "                   Cena_Celkem_PoSleve=" & Database.cSQLnum(Math.Abs(SlevaBezDPH.Value) * Me.iKurz) & " * -1, " & _
            "                   Cena_Celkem_PoSleve_Cizi=" & Database.cSQLnum(Math.Abs(SlevaBezDPH.Value)) & " * -1, " & _
            "                   Sleva_Castka=" & Database.cSQLnum(0) & ", " & _
            "                   Sleva_Castka_Cizi=" & Database.cSQLnum(0) & ", " & _
            "                   Kurz=" & Database.cSQLnum(Me.iKurz) & ", " & _
                        ""

            Else
                cmd.CommandText = cmd.CommandText & _
            "                   Sleva_Procenta=" & Database.cSQLnum(0) & ", " & _
            "                   Cena_MJ=" & Database.cSQLnum(Math.Abs(SlevaBezDPH.Value) / iKurz) & " * -1, " & _
            "                   Cena_MJ_Cizi=" & Database.cSQLnum(Math.Abs(SlevaBezDPH.Value)) & " * -1, " & _
            "                   Cena_Celkem=" & Database.cSQLnum(Math.Abs(SlevaBezDPH.Value) / Me.iKurz) & " * -1, " & _
            "                   Cena_Celkem_Cizi=" & Database.cSQLnum(Math.Abs(SlevaBezDPH.Value)) & " * -1, " & _
            "                   Cena_MJ_DPH=" & Database.cSQLnum(Math.Abs(SlevasDPH.Value - SlevaBezDPH.Value) / iKurz) & " * -1, " & _
            "                   Cena_Celkem_DPH=" & Database.cSQLnum(Math.Abs(SlevasDPH.Value - SlevaBezDPH.Value) / iKurz) & " * -1, " & _
            "                   Cena_Celkem_DPH_Cizi=" & Database.cSQLnum(Math.Abs(SlevasDPH.Value - SlevaBezDPH.Value)) & " * -1, " & _
            "                   Cena_MJ_PoSleve=" & Database.cSQLnum(Math.Abs(SlevaBezDPH.Value) / Me.iKurz) & " * -1, " & _
            "                   Cena_MJ_PoSleve_Cizi=" & Database.cSQLnum(Math.Abs(SlevaBezDPH.Value)) & " * -1, " & _
            "                   Cena_Celkem_PoSleve=" & Database.cSQLnum(Math.Abs(SlevaBezDPH.Value) / Me.iKurz) & " * -1, " & _
            "                   Cena_Celkem_PoSleve_Cizi=" & Database.cSQLnum(Math.Abs(SlevaBezDPH.Value)) & " * -1, " & _
            "                   Sleva_Castka=" & Database.cSQLnum(0) & ", " & _
            "                   Sleva_Castka_Cizi=" & Database.cSQLnum(0) & ", " & _
            "                   Kurz=" & Database.cSQLnum(Me.iKurz) & ", " & _
                        ""

            End If
            ' The tail fixes the item type to 15, stores the points flag as 1 or 0 and the point
            ' count, and limits the update to row iID.
            cmd.CommandText = cmd.CommandText & _
            "           PrijmoutNaSklad = 0, " & _
            "           PrijmutoNaSklad = 0, " & _
            "           Poznamka = @Poznamka, " & _
            "           Je_Zaokrouhleni = 0, " & _
            "           ID_Typ = " & 15 & ", " & _
            "           BonusPointsDiscount = " & IIf(OptSlevaBody.Checked, 1, 0) & ", " & _
            "           BonusPoints = " & Database.cSQLnum(nmBonusPoints.Value) & " " & _
            "WHERE      ID=" & iID

            ' Nazev_2 holds the typed reason for another discount or localized text 1201 for a
            ' points discount, cut to 80 characters; the note is cut to 100.
            cmd.Parameters.AddWithValue("@Nazev_2", Strings.Left(CStr(IIf(OptSlevaJinaSleva.Checked, TxtDuvodSlevy.Text, Translator.LocalizedString(1201))), 80))
            cmd.Parameters.AddWithValue("@Poznamka", Strings.Left(TxtPoznamka.Text, 100))

            cmd.ExecuteNonQuery()
            ' The bonus-point calls below run after the commit and are outside the transaction; if
            ' one throws, the row update stays saved but iSaveOK stays False, so the form does not
            ' close.
            tr.Commit()

            ' Points discount: records the used points against the document and this item. Other
            ' discount: removes any used-point records for the item, so switching away from points
            ' clears them.
            If OptSlevaBody.Checked Then
                'VYTVARI ZPETNE ZAZNAM O PROVEDENE SLEVE
                BonusSystem.BonusPoints.AddUsedPoints(iIDDoklad, Me.iID, nmBonusPoints.Value, "Sleva za body")
            Else
                'POKUD JE SLEVA JINA, TAK MAZE VSECHNY ZAZNAMY
                BonusSystem.BonusPoints.RemoveUsedPointsByDocumentItemID(Me.iID)
            End If
            iSaveOK = True

        Catch ex As Exception
            ' Rollback is wrapped in its own Try so a failing rollback cannot replace the original
            ' exception, which is then reported.
            Try
                tr.Rollback()
            Catch
            End Try

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

#End Region


#Region " CONTROLS OPERATIONS "


    ''' <summary>
    ''' Enter or Down jumps to OK; Up sends Shift+Tab to move focus to the previous control.
    ''' </summary>
    Private Sub nmeCenaPoSleve_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SlevaBezDPH.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                BtnOK.Focus()
            Case Keys.Up
                SendKeys.Send("+{TAB}")
        End Select
    End Sub

    Private Sub SlevaBezDPH_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SlevaBezDPH.Enter
        ' Selecting the whole value on entry makes typing replace the amount instead of adding to
        ' it.
        sender.SelectAll()
    End Sub

    Private Sub nmeCenaMJ_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SlevaBezDPH.ValueChanged
        Prepocet()
    End Sub

    Private Sub BtnOK_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Up Then SlevaBezDPH.Focus()
    End Sub

    ''' <summary>
    ''' Recomputes the with-VAT amount from the net amount and the VAT percent; on error the old
    ''' with-VAT value stays.
    ''' </summary>
    Private Sub Prepocet()
        Try
            Dim DPH As CoreOld.structure_DPH = CoreOld.NUMERIC_DPH_Vypocet(SlevaBezDPH.Value, nmDPHProcenta.Value)
            SlevasDPH.Value = DPH.Celkem
        Catch
        End Try
    End Sub

#End Region

#Region " BUTTONS OPERATIONS "

    ''' <summary>
    ''' Only sets the result and closes; validation and saving happen in the Closing handler, which
    ''' can cancel the close.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a message and focuses the
    ''' control. Another discount needs a non-empty reason, a points discount needs a non-zero point
    ''' count, and both need a non-zero amount.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If OptSlevaJinaSleva.Checked Then
            If TxtDuvodSlevy.Text = "" Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1043), MsgBoxStyle.Information, Nothing, "")
                TxtDuvodSlevy.Focus()
                Return False
            End If
        Else
            If nmBonusPoints.Value = 0 Then 'MUSI BYT HODNOTA VETSI NEZ 0
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1202), MsgBoxStyle.Information, Nothing, "")
                nmBonusPoints.Focus()
                Return False
            End If
        End If

        If SlevaBezDPH.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1044), MsgBoxStyle.Information, Nothing, "")
            SlevaBezDPH.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' With OK the form stays open if validation or saving fails. Any other close in add mode
    ''' deletes the row so no unsaved placeholder item remains; after an accounting button has
    ''' saved, AddNewMode is False and the row is kept.
    ''' </summary>
    Private Sub Add_Polozka_Sleva_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                    If Not iSaveOK Then e.Cancel = True
                Else
                    e.Cancel = True
                End If
            Case Else
                'JESTLI JE PRIDAVANI, TAK NEULOZENE POLOZKY MAZE
                If Me.AddNewMode Then Core.NETCore.Doklady.Vydane.Polozka.DeleteByID(Me.iID, False)
        End Select

    End Sub

#Region " FIRST CONTROL SET FOCUS "

    ''' <summary>
    ''' Focus goes to the reason box each time the form is activated.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            TxtDuvodSlevy.Focus()
        Catch
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Ignored while loading; afterwards a new VAT rate reloads the percent for the contact and
    ''' recomputes the with-VAT amount.
    ''' </summary>
    Private Sub cboSazbaDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSazbaDPH.ValueChanged
        If Not (Loaded) Then Exit Sub
        Try
            nmDPHProcenta.Value = Accounting.VAT.UI.GetDPHValue(cboSazbaDPH.SelectedItem.DataValue, iIDKontakt)
            Prepocet()
        Catch
        End Try
    End Sub

#Region " HODI SE PRI PRIDAVANI POLOZKY "

    'PREDKONTACE
    Private Sub BtnPredkontace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click

        ' Posting templates need the saved row, so in add mode the user confirms, the form is
        ' validated and saved, and AddNewMode is cleared so a later cancel will not delete the
        ' saved item.
        If AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(842), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
            If Not ValidateForm() Then Exit Sub

            'JE TO NOVA POLOZKA A MAJI SE VYPLNIT PREDKONTACE
            Ulozit() 'ULOZI DOKLAD
            If Not iSaveOK Then Exit Sub
            AddNewMode = False
        End If

        Accounting.UI.EditPredkontace_PolozkaDokladu(Me.iID)

    End Sub

    'CLENENI PREDKONTACE
    Private Sub BtnCleneniDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCleneniDPH.Click

        ' Same save-first sequence as the posting-template button, needed before the VAT breakdown
        ' of the item can be edited.
        If AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(843), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
            If Not ValidateForm() Then Exit Sub

            'JE TO NOVA POLOZKA A MAJI SE VYPLNIT PREDKONTACE
            Ulozit() 'ULOZI DOKLAD
            If Not iSaveOK Then Exit Sub
            AddNewMode = False
        End If

        Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(Me.iID)


    End Sub

#End Region

    'POKUD JE SLEVA JINA SLEVA NEBO SLEVA ZA VERNOSTNI BODY
    Private Sub OptSlevaJinaSleva_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptSlevaJinaSleva.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub OptSlevaBody_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptSlevaBody.CheckedChanged
        SetTlacitka()
    End Sub

    'POKUD JE ZADANO UPLATNENO N BODU, PRED POKAJI SE SLEVA ZA BODY HODNOTU JEDNOHO BODU
    Private Sub nmBonusPoints_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmBonusPoints.ValueChanged
        ' The net amount follows the points times the per-point value setting. For example, 50
        ' points at a value of 2 give 100. It is skipped while loading so the stored amount is not
        ' overwritten.
        If Not (Loaded) Then Exit Sub
        Try
            SlevaBezDPH.Value = nmBonusPoints.Value * Core.Setting.SettingForBonusovyProgram.HodnotaBoduPriPouziti
        Catch
        End Try
    End Sub

    Private Sub TxtDuvodSlevy_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtDuvodSlevy.EditorButtonClick
        ' The Get button opens the codebook 47 editor. When it returns a positive ID, the reason
        ' list is filled again and the text from before the refill is put back.
        If e.Button.Key = "Get" Then
            Dim dText As String = TxtDuvodSlevy.Text
            If Core.Ciselniky.Ciselnik.GetCiselnik(47, 1, Nothing, "").cn_ID > 0 Then
                Core.NETCore.Ciselniky.Ciselnik.FillList(47, TxtDuvodSlevy, 1, -1, False, " ", CoreOld.enums_CntrSortType.None, CoreOld.enums_CntrSortOrder.Ascending)
                TxtDuvodSlevy.Text = dText
            End If
        End If
    End Sub

    Private Sub TxtDuvodSlevy_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDuvodSlevy.ValueChanged

    End Sub

End Class
