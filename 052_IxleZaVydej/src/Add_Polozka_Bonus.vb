' Edits one bonus line item of an issued document, the DOKLADY_Polozky row identified by iID,
' which the customer pays for with bonus points. The constructor stores the ids and calls Nacist,
' which loads the row, the pricing control and the contact's available points; it then locks the
' panel if read-only. SetButtonLayout keeps the total points equal to quantity times points per
' unit. When the form closes with OK, ValidateForm runs and then Ulozit saves prices, the row and
' the points; cancelling in add mode deletes the row. The accounting and VAT buttons save first
' when in add mode.
#Region "   Imports"
Imports Ixleza.Controls.UI
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.UI.ErrorHandler
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore.Warehouse
#End Region

Public Class Add_Polozka_Bonus
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' True while the row is new to this dialog. It chooses the defaults in Nacist, whether Ulozit
    ''' records a deleted-list entry and whether cancelling deletes the row; it turns False once the
    ''' accounting or VAT button has saved.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Set only at the end of the constructor, so any OnIDCahnge raised while the form is being
    ''' built is ignored and does not overwrite loaded prices.
    ''' </summary>
    Private Loaded As Boolean = False

    Private iIDDoklad As Integer = -1
    Private iID As Integer = -1
    ''' <summary>
    ''' Starts as the constructor argument but is replaced by the row's stored Kurz in Nacist, and
    ''' that value is written back in Ulozit.
    ''' </summary>
    Private iKurz As Double = 1
    Private iIDMenaCizi As Integer = -1
    Private iIDMena As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iIDPrijemce As Integer = -1


    Private iReadOnly As Boolean = False
    Private iReadOnlyMsg As String = ""
    ''' <summary>
    ''' Filled in Nacist for iIDKontakt and used as the spending limit in ValidateForm.
    ''' </summary>
    Private iAvailablePoints As Double = 0

    Private iJeDobropis As Boolean = False

    ''' <summary>
    ''' Order matters here: the fields and the warehouse filter must be set before Nacist, which
    ''' reads iID, the currency ids and the contact ids, and Loaded must come last.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal Kurz As Double, ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean, ByVal isReadOnlyMsg As String, ByVal JeDobropis As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        ' Add any initialization after the InitializeComponent() call.
        iID = ID
        iIDDoklad = IDDoklad
        iKurz = Kurz
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iIDKontakt = IDKontakt
        iIDPrijemce = IDPrijemce
        Me.AddNewMode = AddNewMode
        iReadOnly = isReadOnly
        iReadOnlyMsg = isReadOnlyMsg

        ' get products only for my warehouse
        Me.CtlProductGroup1.IDSklad = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad

        Me.iJeDobropis = JeDobropis

        ' Nacist may already lock the product control and show a message for a row received into
        ' stock; the branches below respect that.
        Call Nacist()

        If iReadOnly = True Then

            ' Only a supervisor gets the unlock button, whose click raises OnUlock.
            If CurrentConnection.mdCurrent.User.IsSupervisor Then
                Me.InfoLabel1.UnlockButton = True
            End If
            Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.ReadOnly
            Me.InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
            Me.pnContent.Enabled = False
            Me.BtnOK.Enabled = False
            Me.BtnRetry.Enabled = False
            Me.BtnPredkontace.Enabled = False
            Me.BtnCleneniDPH.Enabled = False

            Me.CtlProductGroup1.isReadOnly = True
            Me.nmCenaNakupni.Enabled = False

        Else
            Me.pnContent.Enabled = True
            ' The message is reset only when the product control is editable, so the
            ' stock-received message set by Nacist stays visible.
            If Not Me.CtlProductGroup1.isReadOnly Then Me.InfoLabel1.ResetInfoText()
            Me.BtnOK.Enabled = True
            Me.BtnRetry.Enabled = True
            Me.BtnPredkontace.Enabled = True
            Me.BtnCleneniDPH.Enabled = True

        End If
        ' Computes the initial total points from the loaded quantity and per-unit points.
        SetButtonLayout()

        Loaded = True

    End Sub

    ''' <summary>
    ''' Re-enables the panel and the buttons but leaves CtlProductGroup1.isReadOnly and
    ''' nmCenaNakupni in whatever state Nacist gave them.
    ''' </summary>
    Private Sub InfoLabel1_OnUlock() Handles InfoLabel1.OnUlock
        Me.pnContent.Enabled = True
        Me.InfoLabel1.ResetInfoText()
        Me.BtnOK.Enabled = True
        Me.BtnRetry.Enabled = True
        Me.BtnPredkontace.Enabled = True
        Me.BtnCleneniDPH.Enabled = True

    End Sub

#Region "   Nacist + Ulozit"

    ''' <summary>
    ''' Issued quantity at load time, passed with the new quantity to CreateItem_DeletedList when an
    ''' existing row is saved.
    ''' </summary>
    Private OriginValue As Double = 0
    ''' <summary>
    ''' Points already recorded for this row; ValidateForm adds them back so an edited row is not
    ''' charged twice against the balance.
    ''' </summary>
    Private OriginBody As Double = 0
    ''' <summary>
    ''' Set by Ulozit when it throws, so the closing handler and the buttons can stop instead of
    ''' continuing.
    ''' </summary>
    Private SaveFailed As Boolean = False

    ''' <summary>
    ''' Appending "" to each field turns DBNull into an empty string before Val or cSysnum converts
    ''' it.
    ''' </summary>
    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim rdr As SqlClient.SqlDataReader
        Try
            cmd.CommandText = "SELECT * from DOKLADY_Polozky where ID=" & iID
            cmd.Connection = NETCore.Database.Connection
            rdr = cmd.ExecuteReader

            If rdr.Read Then
                Me.CtlProductGroup1.IDPodprodukt = Val(rdr("ID_Produkt") & "")
                OriginValue = cSysnum(rdr("Mnozstvi_Vydej") & "")
                nmCenaNakupni.Value = cSysnum(rdr("Cena_MJ_Nakupni") & "")
                iKurz = cSysnum(rdr("Kurz") & "")

                Set_Zaruka()

                TxtPoznamka.Text = Trim(CStr(rdr("Poznamka") & ""))
                txtAlternativniText.Text = Trim(CStr(rdr("Nazev_2") & ""))

                ' A row already received into stock keeps its product and purchase price; only the
                ' other fields stay editable.
                If Val(rdr("PrijmutoNaSklad") & "") = 1 Then ' polozka byla naskladnena, nelze menit
                    Me.CtlProductGroup1.isReadOnly = True  ' nechci menit zbozi
                    Me.InfoLabel1.SetInfoText(Translator.LocalizedString(1051), Me.Height)

                    Me.nmCenaNakupni.Enabled = False

                Else
                    Me.CtlProductGroup1.isReadOnly = False
                    Me.InfoLabel1.ResetInfoText()
                End If

                Me.CtlVozidlo1.Nacist(Val(rdr("ID_Vozidlo") & ""), iIDKontakt, True)

            End If
            rdr.Close()

            ' pricing
            Me.CtlCeny1.Nacist(iID, True, iIDMena, iIDMenaCizi, iKurz, AddNewMode, Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDPrijemce, Me.CtlProductGroup1.IDPodprodukt, Doklady.Vydane.Enums.TypPolozky.Zbozi)

            ' A new row starts at quantity 1 with the group's per-unit point value. An existing
            ' row derives per-unit points from the stored total, for example 30 points over 3
            ' units gives 10.
            If AddNewMode = True Then

                Me.CtlCeny1.Mnozstvi = 1

                nmBody.Value = Produkty.Skupina.BonusovySystem_BodovaHodnotaNakup(CtlProductGroup1.IDSkupina)


            Else

                nmBodyCelkem.Value = Doklady.Vydane.Polozka.BonusPoints(iID)
                OriginBody = nmBodyCelkem.Value
                nmBody.Value = nmBodyCelkem.Value / CtlCeny1.nmeMnozstvi.Value

            End If

            iAvailablePoints = Core.NETCore.BonusSystem.BonusPoints.AvailablePoints(iIDKontakt)

            lblBonusPointsAvailable.Text = "(" & Translator.LocalizedString(1199) & ":" & iAvailablePoints & ") "

        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(rdr, cmd)
        End Try

    End Sub

    ''' <summary>
    ''' Prices are saved through CtlCeny1 before the row update. The update fixes ID_DruhPohybu to
    ''' 2, PrijmoutNaSklad to 1 and ID_Typ to Bonus, and doubles apostrophes in the text fields. The
    ''' Cena_MJ_Nakupni clause sits under a constant False condition, so it is never added and the
    ''' stored purchase price is kept.
    ''' </summary>
    Private Sub Ulozit()
        Dim cmd As New Core.IxlezaSQLCommand
        SaveFailed = False

        Try
            Call CtlCeny1.Ulozit(iID, False, 0)

            ' update pokladni polozky
            cmd.CommandText = "UPDATE     DOKLADY_Polozky" & _
                      " SET        ID_Doklad=" & iIDDoklad & ", " & _
                      "           ID_Produkt=" & Me.CtlProductGroup1.IDPodprodukt & ", " & _
                      "           ID_DruhPohybu=" & 2 & ", " & _
                      "           ID_Vozidlo=" & Me.CtlVozidlo1.IDVozidlo & ", " & _
                      "                    " & _
                      "           Kurz=" & cSQLnum(iKurz) & ", " & _
                      "           " & IIf(False, " Cena_MJ_Nakupni=" & cSQLnum(nmCenaNakupni.Value) & ", ", "") & " " & _
                      "           PrijmoutNaSklad=" & 1 & ", " & _
                      "           Poznamka='" & Replace(Me.TxtPoznamka.Text, "'", "''") & "' , " & _
                      "           Nazev_2='" & Replace(Trim(txtAlternativniText.Text), "'", "''") & "' , " & _
                      "           Je_Zaokrouhleni=0 , " & _
                      "           ID_Typ=" & Doklady.Vydane.Enums.TypPolozky.Bonus & ", " & _
                      "           AST_Zaloha_Dodano=" & 0 & " " & _
                      "WHERE      ID=" & iID
            cmd.ExecuteNonQuery(Databaze.CurrentConnection)

            ' Only existing rows record the change from OriginValue to the new quantity.
            If Not AddNewMode Then

                Call Warehouse.Vydejka.CreateItem_DeletedList(iID, OriginValue, Me.CtlCeny1.Mnozstvi)

            End If

            ' The row's total points are stored first, and then the same amount is registered as
            ' used points against the document.
            Doklady.Vydane.Polozka.BonusPoints(iID) = nmBodyCelkem.Value

            Core.NETCore.BonusSystem.BonusPoints.AddUsedPoints(iIDDoklad, iID, nmBodyCelkem.Value, "Prodej za body")

        Catch ex As Exception
            ' Lets callers keep the dialog open after the error has been reported.
            SaveFailed = True
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(cmd)
        End Try
    End Sub
#End Region

#Region "btn Click"

    ''' <summary>
    ''' Both OK and Retry only close with OK; validation and saving happen in the Closing handler.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
#End Region

    ''' <summary>
    ''' Overall validation of form input values and layout
    ''' </summary>
    ''' <returns>Form finally validated</returns>
    ''' <remarks></remarks>
    Private Function ValidateForm() As Boolean

        ' -1 means no product has been chosen.
        If Me.CtlProductGroup1.IDPodprodukt = -1 Then
            MsgboxTranslated(Translator.LocalizedString(1047), MsgBoxStyle.Information)
            Return False
        End If
        If Me.CtlCeny1.Mnozstvi = 0 Then
            MsgboxTranslated(Translator.LocalizedString(1048), MsgBoxStyle.Information)
            Me.CtlCeny1.nmeMnozstvi.Focus()
            Return False
        End If

        If Me.CtlCeny1.CenaMO = 0 Then
            MsgboxTranslated(Translator.LocalizedString(1049), MsgBoxStyle.Information)
            Return False
        End If

        If Not Me.CtlCeny1.ValidatePrices Then Return False

        ' The limit is available points plus the row's original points. For example, with 50
        ' available and 30 originally, a total of 70 passes (70 ≤ 80) and 90 is rejected.
        If nmBodyCelkem.Value > iAvailablePoints + OriginBody Then
            MsgBox("Zákazník nemá dostatek bodů.", MsgBoxStyle.Information)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Removes the row with iID; it is called only when a dialog in add mode is closed without OK.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Core.NETCore.Doklady.Vydane.Polozka.DeleteByID(iID, False)
    End Sub

    ''' <summary>
    ''' With OK, a failed validation or save cancels the close, so the user can correct the input.
    ''' After the accounting or VAT buttons have saved, AddNewMode is False, so cancelling keeps the
    ''' saved row.
    ''' </summary>
    Private Sub Add_Polozka_text_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

            If ValidateForm() Then
                Call Ulozit()
                If SaveFailed Then e.Cancel = True
            Else
                e.Cancel = True
            End If

        ElseIf AddNewMode Then
            Call DeleteOnCancelNew()
        End If
    End Sub

    ''' <summary>
    ''' Starts from the document date and adds the row's Zaruka_Roky, then Zaruka_Mesice, then
    ''' Zaruka_Dny, in that order. It runs again after the Zaruka dialog returns OK.
    ''' </summary>
    Private Sub Set_Zaruka()

        Dim cmd As New SqlClient.SqlCommand
        Dim rdr As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "SELECT * from DOKLADY_Polozky where ID=" & iID
            rdr = cmd.ExecuteReader

            If rdr.Read Then
                Dim Total As Date = Doklady.Vydane.Doklad.Datum(iIDDoklad)

                Total = Total.AddYears(Val(rdr("Zaruka_Roky") & ""))
                Total = Total.AddMonths(Val(rdr("Zaruka_Mesice") & ""))
                Total = Total.AddDays(Val(rdr("Zaruka_Dny") & ""))

            End If
            rdr.Close()
        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(rdr, cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Focus goes to the product picker when it is editable, else to an editable quantity, else to
    ''' Storno. Focus errors are swallowed.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If Not Me.CtlProductGroup1.isReadOnly Then
                Me.CtlProductGroup1.Focus()
            Else
                If Me.CtlCeny1.nmeMnozstvi.Enabled And (Not Me.CtlCeny1.nmeMnozstvi.ReadOnly) Then
                    Me.CtlCeny1.Focus()
                Else
                    Me.BtnStorno.Focus()
                End If
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' When the product changes, the handler reloads pricing with the group's base unit and the
    ''' contact's VAT rate. It then takes the customer's counter price with a 100 percent discount
    ''' and resets per-unit points. OK and Retry stay disabled if the group has no purchase point
    ''' value or if anything throws.
    ''' </summary>
    Private Sub CtlProductGroup1_ev_IDCahnge(ByVal NewID As Integer) Handles CtlProductGroup1.OnIDCahnge
        Try
            If Not Loaded Then

                Exit Sub

            End If


            Me.CtlCeny1.Nacist(Produkty.Skupina.MernaJednotka_Zakladni(CtlProductGroup1.IDSkupina), Produkty.Skupina.DPHSazba(CtlProductGroup1.IDSkupina, iIDKontakt).IDSazba, _
                Produkty.Skupina.DPHSazba(CtlProductGroup1.IDSkupina, iIDKontakt).Sazba, Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDPrijemce, Me.CtlProductGroup1.IDPodprodukt, Doklady.Vydane.Enums.TypPolozky.Zbozi)

            Dim ctsd = Core.[Shared].NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDKontakt, iIDPrijemce, Me.CtlProductGroup1.IDPodprodukt, False)

            Me.CtlCeny1.CenaMO = ctsd.CenaPultova

            Me.CtlCeny1.DiscountPercent = 100

            Me.CtlCeny1.nmeMnozstvi.Focus()

            nmBody.Value = Produkty.Skupina.BonusovySystem_BodovaHodnotaNakup(CtlProductGroup1.IDSkupina)

            If Produkty.Skupina.HasBodovaHodnotaNakup(Me.CtlProductGroup1.IDSkupina) = False Then
                MsgBox("Zboží nemá nastavenou bodovou hodnotu pro prodej.", MsgBoxStyle.Information)
                BtnOK.Enabled = False
                BtnRetry.Enabled = False
            Else
                BtnOK.Enabled = True
                BtnRetry.Enabled = True
            End If

            SetButtonLayout()

        Catch ex As Exception
            BtnOK.Enabled = False
            BtnRetry.Enabled = False
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' In add mode the row must be saved before its accounting can be edited. After saving, the
    ''' dialog switches to edit mode, so a later cancel does not delete it.
    ''' </summary>
    Private Sub BtnPredkontace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click

        If AddNewMode = True Then
            If MsgboxTranslated(Translator.LocalizedString(848), MsgBoxStyle.YesNo) <> Microsoft.VisualBasic.MsgBoxResult.Yes Then
                Exit Sub
            End If
            If Not ValidateForm() Then Exit Sub
            Call Ulozit()
            If SaveFailed Then Exit Sub
            AddNewMode = False
        End If

        NETCore.Accounting.UI.EditPredkontace_PolozkaDokladu(Me.iID)

    End Sub

    ''' <summary>
    ''' Same save-first sequence as the accounting button, with its own confirmation text, before
    ''' opening the VAT breakdown.
    ''' </summary>
    Private Sub BtnCleneniDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCleneniDPH.Click

        If AddNewMode = True Then
            If MsgboxTranslated(Translator.LocalizedString(849), MsgBoxStyle.YesNo) <> Microsoft.VisualBasic.MsgBoxResult.Yes Then
                Exit Sub
            End If
            If Not ValidateForm() Then Exit Sub
            Call Ulozit()
            If SaveFailed Then Exit Sub
            AddNewMode = False
        End If

        NETCore.Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(Me.iID)

    End Sub

    ''' <summary>
    ''' The "Set" editor button opens the Zaruka dialog for this row and recomputes the date on OK.
    ''' </summary>
    Private Sub txeZakukaDo_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)

        If e.Button.Key = "Set" Then
            Dim zar As New Zaruka(Me.iID)
            If zar.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Set_Zaruka()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Checks the quantity against stock available in the session's warehouse. If it is too high,
    ''' the edit is cancelled and the value capped: with 4 available and 6 entered, Value becomes 4.
    ''' </summary>
    Private Sub CtlCeny1_ValidateMnozstvi(ByRef Cancel As Boolean, ByRef Value As Double) Handles CtlCeny1.ValidateMnozstvi
        Dim p As [Shared].NETCore.Sklad.SkladoveKarty.ZustatekSkladoveKarty = Warehouse.SkladoveKarty.Karta.MJZustatek(CtlProductGroup1.IDPodprodukt, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)

        If CtlCeny1.Mnozstvi > p.MJDispozice Then
            Cancel = True
            Value = CDbl(p.MJDispozice)
            MsgboxTranslated(Translator.LocalizedString(850), MsgBoxStyle.Information)
        Else
            Me.SetButtonLayout()
        End If
    End Sub

    ''' <summary>
    ''' Called from the constructor, on product change and on quantity changes. For example,
    ''' quantity 3 with 10 points per unit gives a total of 30.
    ''' </summary>
    Private Sub SetButtonLayout()
        Me.nmCenaNakupni.Visible = False

        ' set total bonus points
        nmBodyCelkem.Value = CtlCeny1.Mnozstvi * nmBody.Value


    End Sub

    ''' <summary>
    ''' Active only once a product is chosen. Enter and Down move forward and Up moves back through
    ''' SendKeys; the arrows are suppressed so the focused editor does not also act on them.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Me.CtlProductGroup1.IDPodprodukt > 0 Then

            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.Enter
                    System.Windows.Forms.SendKeys.Send("{TAB}")
                Case System.Windows.Forms.Keys.Up
                    e.SuppressKeyPress = True
                    System.Windows.Forms.SendKeys.Send("+{TAB}")
                Case System.Windows.Forms.Keys.Down
                    e.SuppressKeyPress = True
                    System.Windows.Forms.SendKeys.Send("{TAB}")
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Keeps the total points in step with every quantity change.
    ''' </summary>
    Private Sub CtlCeny1_MnozstviChanged(ByRef Value As Double) Handles CtlCeny1.MnozstviChanged
        Me.SetButtonLayout()
    End Sub
End Class
