' Dialog that edits one goods row of NABIDKY_Polozky for an offer. The constructor stores the
' offer, currency, contact and recipient IDs, loads the row through Nacist, then applies or lifts
' read-only mode. CtlProductGroup1 picks the product and CtlCeny1 holds quantity and prices.
' Saving and discarding both happen in the Closing handler: an OK result is validated and written
' by Ulozit, and any other result in add-new mode deletes the concept row.
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Core.NETCore
Imports IxleZa.Vydej
Imports Ixleza.Controls
Imports Core

Namespace Odberatele
Partial Public Class Add_Polozka_Zbozi
    Inherits IForm

    ''' <summary>
    ''' True when the row was just created for this dialog; cancelling then deletes it, and the
    ''' quantity starts at 1.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Stays False until the constructor finishes, so product-change events raised while loading do
    ''' not reload prices.
    ''' </summary>
    Private Loaded As Boolean = False
    Private iIDNabidka As Integer = -1
    Private iID As Integer = -1
    ''' <summary>
    ''' Rate passed in by the caller; Nacist replaces it with the stored row's Kurz, and Ulozit
    ''' writes that value.
    ''' </summary>
    Private iKurz As Double = 1
    Private iIDMenaCizi As Integer = -1
    Private iIDMena As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iIDPrijemce As Integer = -1
    Public Sub New(ByVal ID As Integer, ByVal IDNabidka As Integer, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal Kurz As Double, ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean, ByVal isReadOnlyMsg As String)

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidejte libovolnou inicializaci po volání InitializeComponent().
        iID = ID
        iIDNabidka = IDNabidka
        iKurz = Kurz
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iIDKontakt = IDKontakt
        iIDPrijemce = IDPrijemce
        Me.AddNewMode = AddNewMode
        iReadOnly = isReadOnly
        iReadOnlyMsg = isReadOnlyMsg
        ' The product picker is limited to the warehouse of the current session before Nacist sets
        ' the product.
        CtlProductGroup1.IDSklad = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
        Nacist()

        ' A supervisor also gets an unlock button; InfoLabel1_OnUlock then re-enables the panel
        ' and buttons.
        If iReadOnly = True Then
            If CurrentConnection.mdCurrent.User.IsSupervisor = True Then InfoLabel1.UnlockButton = True
            InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.ReadOnly
            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
            pnContent.Enabled = False
            BtnOK.Enabled = False
            BtnRetry.Enabled = False
            CtlProductGroup1.isReadOnly = True
        Else
            pnContent.Enabled = True
            InfoLabel1.ResetInfoText()
            BtnOK.Enabled = True
            BtnRetry.Enabled = True
        End If
        SetButtonLayout()
        Loaded = True
    End Sub
    ''' <summary>
    ''' Leaves CtlProductGroup1.isReadOnly as the constructor set it, so Activated still skips
    ''' focusing the product group.
    ''' </summary>
    Private Sub InfoLabel1_OnUlock() Handles InfoLabel1.OnUlock
        pnContent.Enabled = True
        InfoLabel1.ResetInfoText()
        BtnOK.Enabled = True
        BtnRetry.Enabled = True
    End Sub

    Private iReadOnly As Boolean = False
    Private iReadOnlyMsg As String = ""
    Private OriginValue As Double = 0

    ''' <summary>
    ''' Reads the row by iID; when no row matches, only the add-new quantity default is applied.
    ''' </summary>
    Private Sub Nacist()
        Dim oCmd As New SqlClient.SqlCommand
        Dim oRec As SqlClient.SqlDataReader

        Try
            oCmd.CommandText = "SELECT * from NABIDKY_Polozky where ID=" & iID
            oCmd.Connection = Database.Connection
            oRec = oCmd.ExecuteReader

            If oRec.Read = True Then
                ' Appending "" turns a DBNull into an empty string, which Val reads as 0.
                CtlProductGroup1.IDPodprodukt = Val(oRec.Item("ID_Produkt") & "")


                ' The price control gets the constructor's rate, because iKurz is overwritten only
                ' on the next lines.
                CtlCeny1.Nacist(iID, True, iIDMena, iIDMenaCizi, iKurz, AddNewMode, Core.Setting.SettingForMenaKurz.RateDivide, _
                                iIDKontakt, iIDPrijemce, CtlProductGroup1.IDPodprodukt, Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi)



                ' From here on iKurz holds the stored rate, and Ulozit saves it back unchanged.
                iKurz = Database.cSysnum(oRec.Item("Kurz") & "")
                TxtPoznamka.Text = Trim(oRec.Item("Poznamka") & "")

            End If


            If AddNewMode = True Then
                CtlCeny1.Mnozstvi = 1
            End If




        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(oRec, oCmd)
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites the existing row in place; the add-new row was created before this dialog opened,
    ''' so no INSERT is needed.
    ''' </summary>
    Private Sub Ulozit()
        Dim oCmd As New SqlClient.SqlCommand

        Try
            ' Only the offer, product, rate, note and type columns are written here. Quantities
            ' and prices stay in CtlCeny1, which this method does not touch.
            oCmd.CommandText = _
               "UPDATE    NABIDKY_Polozky SET  " & _
               "              ID_Nabidka=" & iIDNabidka & "," & _
               "                    ID_Produkt=" & CtlProductGroup1.IDPodprodukt & "," & _
               "                    Kurz=" & Database.cSQLnum(iKurz) & "," & _
               "                    Poznamka=@Poznamka ," & _
               "                    ID_Typ=" & Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi & " WHERE      ID=" & iID
            ' The note is the only value passed as a parameter, so its text never becomes part of
            ' the SQL string.
            oCmd.Parameters.AddWithValue("@Poznamka", TxtPoznamka.Text)

            oCmd.Connection = Database.Connection
            oCmd.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(oCmd)
        End Try

    End Sub


    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Behaves exactly like OK: Closing validates and saves the row.
    ''' </summary>
    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Checks run in order and stop at the first failure: product chosen (not -1), quantity not 0,
    ''' price CenaMO not 0, then CtlCeny1's own check. Only zero is rejected, so negative values
    ''' pass these tests.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If CtlProductGroup1.IDPodprodukt = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Nevybrali jste kartu zboží.", MsgBoxStyle.Information)
            Return False
        End If
        If CtlCeny1.Mnozstvi = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Množství nesmí být rovno 0.", MsgBoxStyle.Information)
            CtlCeny1.nmeMnozstvi.Focus()
            Return False
        End If
        If CtlCeny1.CenaMO = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Cena nesmí být rovna 0.", MsgBoxStyle.Information)
            Return False
        End If
        If CtlCeny1.ValidatePrices() = False Then Return False

        Return True

    End Function
    Private Sub DeleteOnCancelNew()
        Core.NETCore.Nabidky.Odberatele.Nabidka.DeleteItemConcept(iID)
    End Sub

    ''' <summary>
    ''' Setting e.Cancel keeps the dialog open after a failed validation, so the user can correct
    ''' the entry and press OK again.
    ''' </summary>
    Private Sub Add_Polozka_text_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = DialogResult.OK Then
            If Me.ValidateForm = True Then
                Ulozit()
            Else
                e.Cancel = True
            End If
        Else
            ' Any close without OK, including Storno, removes the concept row that was created for
            ' the new item.
            If Me.AddNewMode = True Then
                Me.DeleteOnCancelNew()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Focuses the product picker when it is editable, else an editable quantity field, else
    ''' Storno; focus errors are ignored.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Try
            If CtlProductGroup1.isReadOnly = False Then
                CtlProductGroup1.Focus()
            Else
                If CtlCeny1.nmeMnozstvi.Enabled = True And CtlCeny1.nmeMnozstvi.ReadOnly = False Then
                    CtlCeny1.nmeMnozstvi.Focus()
                Else
                    BtnStorno.Focus()
                End If
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Ignored until Loaded is True. Otherwise it reloads the unit and VAT rate for the chosen
    ''' product's group, and then takes the customer's price and discount.
    ''' </summary>
    Private Sub CtlProductGroup1_ev_IDCahnge(ByVal NewID As Integer) Handles CtlProductGroup1.OnIDCahnge
        Try
            If Loaded = False Then Exit Sub
            CtlCeny1.Nacist(NETCore.Produkty.Skupina.MernaJednotka_Zakladni(CtlProductGroup1.IDSkupina), NETCore.Produkty.Skupina.DPHSazba(CtlProductGroup1.IDSkupina, iIDKontakt).IDSazba, NETCore.Produkty.Skupina.DPHSazba(CtlProductGroup1.IDSkupina, iIDKontakt).Sazba, Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDPrijemce, CtlProductGroup1.IDPodprodukt, Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi)

            ' CenaPultova becomes the price and RabatCelkem the discount percent, so any manual
            ' price entered earlier is overwritten.
            Dim PriceSale As InterfaceDefinition.RALMETEC.CatalogItemPrice = Core.[Shared].NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDKontakt, iIDPrijemce, CtlProductGroup1.IDPodprodukt, False)
            CtlCeny1.CenaMO = PriceSale.CenaPultova
            CtlCeny1.DiscountPercent = PriceSale.RabatCelkem
            CtlCeny1.nmeMnozstvi.Focus()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    Private Sub SetButtonLayout()

    End Sub

    ''' <summary>
    ''' Active only once a product is chosen (IDPodprodukt &gt; 0). Enter and Down move focus
    ''' forward, and Up moves it back with Shift+Tab.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (Me.CtlProductGroup1.IDPodprodukt > 0) Then
            Select Case e.KeyCode
                Case Keys.Enter
                    SendKeys.Send("{TAB}")
                Case Keys.Up
                    ' Suppressing the arrow key stops the focused control from also acting on it;
                    ' Enter is passed on before the Tab is sent.
                    e.SuppressKeyPress = True
                    SendKeys.Send("+{TAB}")
                Case Keys.Down
                    e.SuppressKeyPress = True
                    SendKeys.Send("{TAB}")
            End Select
        End If
    End Sub
End Class
End Namespace
