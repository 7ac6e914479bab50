' Edits one line of DOKLADY_Polozky that holds a manual correction or rounding amount for a
' document, in both a domestic and a foreign currency. Nacist sums every other line of the same
' document into the "before" editors and loads this line into the correction editors.
' VypocetZmenouKorekce then adds the two into the "after" editors. Editing a correction field
' recomputes the after totals, editing an after field recomputes the correction through
' VypocetZmenouCastkyPoKorekci, and iKurz keeps each domestic/foreign pair in step. The iLoaded
' flag gates all these handlers so that programmatic writes do not cascade, and closing with OK or
' Retry writes the line back through Ulozit.
Imports Ixleza
Imports Ixleza.Controls
Imports Ixleza.Data
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports System.ComponentModel
Imports Ixleza.DataBaseBasic
Imports Ixleza.Data.DataAdapter
Imports Core
Imports Core.NETCore

Public Class Polozka_Korekce

#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' Stores the caller's settings before Nacist runs, because Nacist and the value handlers read
    ''' iIDDoklad, iID, iTypZobrazeni, iKurz and iDivide. ID must name an existing DOKLADY_Polozky
    ''' row, since the form only reads and updates it.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal Kurz As Double, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal AddNewMode As Boolean, ByVal JeZahranicni As Boolean, ByVal JeBezDPH As Boolean, ByVal TypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek, ByVal IsReadOnly As Boolean, ByVal IsReadOnlyMSg As String, ByVal ExRateDivide As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        iDivide = ExRateDivide
        Me.AddNewMode = AddNewMode
        iKurz = Kurz
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iJeZahranicni = JeZahranicni
        iJeBezDPH = JeBezDPH
        iIDKontakt = IDKontakt
        iIDDoklad = IDDoklad
        iTypZobrazeni = TypZobrazeni
        iID = ID
        iReadOnly = IsReadOnly
        iReadOnlyMsg = IsReadOnlyMSg

        ' Labels 1 to 8 show the abbreviation of iIDMena beside the domestic editors, and the Cizi
        ' labels show that of iIDMenaCizi. Each currency is looked up once and its text is copied
        ' to the other labels.
        lblMena_1.Text = Core.NETCore.WorldRegions.Currency.Currency(iIDMena).Zkratka
        lblMena_2.Text = lblMena_1.Text
        lblMena_3.Text = lblMena_1.Text
        lblMena_4.Text = lblMena_1.Text
        lblMena_5.Text = lblMena_1.Text
        lblMena_6.Text = lblMena_1.Text
        lblMena_7.Text = lblMena_1.Text
        lblMena_8.Text = lblMena_1.Text

        lblMena_Cizi1.Text = Core.NETCore.WorldRegions.Currency.Currency(iIDMenaCizi).Zkratka
        lblMena_Cizi2.Text = lblMena_Cizi1.Text
        lblMena_Cizi3.Text = lblMena_Cizi1.Text
        lblMena_Cizi4.Text = lblMena_Cizi1.Text
        lblMena_Cizi5.Text = lblMena_Cizi1.Text
        lblMena_Cizi6.Text = lblMena_Cizi1.Text
        lblMena_Cizi7.Text = lblMena_Cizi1.Text
        lblMena_Cizi8.Text = lblMena_Cizi1.Text

        ' Loading runs before the read-only lock is applied, so the locked editors still receive
        ' their stored values.
        Nacist()
        ' Read-only locks the correction and after-correction editors. The message is shown in both
        ' branches.
        If iReadOnly = True Then
            nm_ZakladCizi.ReadOnly = True
            nm_DanCizi.ReadOnly = True
            nm_Zaklad.ReadOnly = True
            nm_Dan.ReadOnly = True
            nmPo_BezDPH.ReadOnly = True
            nmPo_DPH.ReadOnly = True
            nmPo_BezDPH_Cizi.ReadOnly = True
            nmPo_DPH_Cizi.ReadOnly = True
            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
        Else
            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
        End If

        ' Loaded is only assigned here; the ValueChanged handlers check iLoaded, which Nacist
        ' sets.
        Loaded = True
    End Sub

#End Region

#Region "CLASS"
    Dim AddNewMode As Boolean = False
    Dim Loaded As Boolean = False
    Dim iReadOnly As Boolean = False
    Dim iReadOnlyMsg As String = ""
    ''' <summary>
    ''' Exchange rate between the two currencies; it defaults to 1 and is used as a multiplier or a
    ''' divisor depending on iDivide.
    ''' </summary>
    Dim iKurz As Double = 1
    Dim iIDMena As Integer = -1
    Dim iIDMenaCizi As Integer = -1
    Dim iIDKontakt As Integer = -1
    Dim iID As Integer = -1
    Dim iIDDoklad As Integer = -1
    ''' <summary>
    ''' Chooses whether iIDDoklad is matched against ID_DodaciList or ID_Doklad when summing and
    ''' saving.
    ''' </summary>
    Dim iTypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.DokladFaktura
    Dim iJeBezDPH As Boolean = False
    Dim iJeZahranicni As Boolean = False
    Dim iJeDobropis As Boolean = False


#Region "NACTENI"
    Private Sub Nacist()
        Dim oCmd As New SqlClient.SqlCommand
        Dim oRead As SqlClient.SqlDataReader
        Try
            ' Sums the amounts of every other line of the same document (ID<>iID), so the "before"
            ' editors show the document without this correction. An aggregate with no GROUP BY
            ' returns one row even when there are no other lines. In that case each Sum is NULL,
            ' and the & "" turns the DBNull into an empty string before cSysnum.
            oCmd.CommandText = "           SELECT  " + _
                               "           0.0000 + Sum(isnull(Cena_Celkem_PoSleve,0)) as Zaklad , " + _
                               "           0.0000 + Sum(isnull(Cena_Celkem_DPH,0)) as Dan," + _
                            "           0.0000 + (Sum(isnull(Cena_Celkem_PoSleve,0)) + Sum(isnull(Cena_Celkem_DPH,0))) as Celkem," + _
                               "           0.0000 + Sum(isnull(Cena_Celkem_PoSleve_Cizi,0)) as ZakladCizi , " + _
                               "           0.0000 + Sum(isnull(Cena_Celkem_DPH_Cizi,0)) as DanCizi," + _
                            "           0.0000 + (Sum(isnull(Cena_Celkem_PoSleve_Cizi,0)) + Sum(isnull(Cena_Celkem_DPH_Cizi,0))) as CelkemCizi" + _
                            " FROM       (SELECT * FROM DOKLADY_Polozky with (nolock) WHERE " + If(iTypZobrazeni = Doklady.Prijate.Enums.TypZobrazeniPolozek.DodaciList, "ID_DodaciList", "ID_Doklad") + "=" + CStr(iIDDoklad) + " AND ID<>" + CStr(iID) + ") DOKLADY_Polozky  "
            oCmd.Connection = Database.Connection
            oRead = oCmd.ExecuteReader
            If oRead.Read Then
                nmPred_BezDPH.Value = cSysnum(oRead("Zaklad") & "")
                nmPred_DPH.Value = cSysnum(oRead("Dan") & "")
                nmPred_Celkem.Value = cSysnum(oRead("Celkem") & "")

                nmPred_BezDPH_Cizi.Value = cSysnum(oRead("ZakladCizi") & "")
                nmPred_DPH_Cizi.Value = cSysnum(oRead("DanCizi") & "")
                nmPred_Celkem_Cizi.Value = cSysnum(oRead("CelkemCizi") & "")
            End If
            oRead.Close()


            ' Loads this line's own correction amounts and note; if no row matches, the correction
            ' editors keep their design-time values.
            oCmd.CommandText = "SELECT * from DOKLADY_Polozky where ID=" & iID
            oRead = oCmd.ExecuteReader
            If oRead.Read Then
                nm_Zaklad.Value = cSysnum(oRead("Cena_Celkem_PoSleve") & "")
                nm_Dan.Value = cSysnum(oRead("Cena_Celkem_DPH") & "")

                nm_ZakladCizi.Value = cSysnum(oRead("Cena_Celkem_PoSleve_Cizi") & "")
                nm_DanCizi.Value = cSysnum(oRead("Cena_Celkem_DPH_Cizi") & "")

                TxtPoznamka.Text = Trim(oRead("Poznamka") & "")


                ' A NULL or 0 ID_TypKorekce selects the correction option, because Val of an empty
                ' string is 0; any other value selects rounding. Ulozit writes back 0 or 1 to
                ' match.
                If Val(oRead("ID_TypKorekce") & "") = 0 Then
                    optKorekce.Checked = True
                Else
                    optZaokrouhleni.Checked = True
                End If

            End If

            ' iLoaded is still False here, so IgnoreLoaded=True is needed to force the first
            ' computation of the after editors. For the same reason, the ValueChanged handlers did
            ' nothing while the fields above were filled, so the stored domestic and foreign
            ' amounts are not re-converted through the rate.
            VypocetZmenouKorekce(True)

            setTlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(oRead, oCmd)
            ' Set in Finally so the editors become live even if loading failed.
            iLoaded = True
        End Try
    End Sub


#End Region

#Region "ULOZENI"
    ''' <summary>
    ''' This method issues an UPDATE, so the row with iID must already exist. In add mode a cancel
    ''' deletes that row. If the UPDATE fails, the error is reported and the form stays open.
    ''' </summary>
    Private Sub Ulozit()
        iUlozeniSelhalo = False
        Dim oCmd As New SqlClient.SqlCommand
        Dim sSql As String
        oCmd.Connection = Database.Connection
        Try
            ' A read-only form saves nothing, and iUlozeniSelhalo stays False, so the Closing
            ' handler still lets the dialog close with OK.
            If iReadOnly Then Exit Sub
            ' The line is saved as a standalone amount: no product, group or unit (-1), type 999,
            ' quantity 1 and no discount. The correction base is copied into every unit, total and
            ' after-discount price, so Cena_Celkem_PoSleve, which Nacist sums, equals nm_Zaklad.
            sSql = "UPDATE DOKLADY_Polozky SET "
            ' The document ID goes to ID_Doklad or ID_DodaciList depending on the display type.
            ' Nacist reads by the same column.
            If iTypZobrazeni = Doklady.Prijate.Enums.TypZobrazeniPolozek.DokladFaktura Then
                sSql &= " ID_Doklad=" & iIDDoklad & ", "
            ElseIf iTypZobrazeni = Doklady.Prijate.Enums.TypZobrazeniPolozek.DodaciList Then
                sSql &= " ID_DodaciList=" & iIDDoklad & ", "
            End If
            sSql &= " ID_Produkt=" & -1 & ", "                'ID_Produkt
            sSql &= " ID_Skupina=" & -1 & ", "                'ID_Skupina
            sSql &= " ID_DruhPohybu=" & 1 & ", "               'ID_DruhPohybu
            sSql &= " ID_Typ=" & 999 & ", "                    'ID_Typ
            sSql &= " PrijmoutNaSklad=" & 0 & ", "             'PrijmoutNaSklad
            sSql &= " ID_MJednotka=" & -1 & ", "               'ID_MJednotka
            sSql &= "Mnozstvi_Prijem=" & cSQLnum(1) & ", "
            sSql &= "Cena_MJ_Pult=" & cSQLnum(0) & ", "
            sSql &= "Cena_MJ=" & cSQLnum(nm_Zaklad.Value) & ", "
            sSql &= "Cena_MJ_Cizi=" & cSQLnum(nm_ZakladCizi.Value) & ", "
            sSql &= "Cena_Celkem=" & cSQLnum(nm_Zaklad.Value) & ", "
            sSql &= "Cena_Celkem_Cizi=" & cSQLnum(nm_ZakladCizi.Value) & ", "
            sSql &= "Sleva_Procenta=" & cSQLnum(0) & ", "
            sSql &= "Sleva_Castka=" & cSQLnum(0) & ", "
            sSql &= "Sleva_Castka_Cizi=" & cSQLnum(0) & ", "
            sSql &= "Cena_MJ_PoSleve=" & cSQLnum(nm_Zaklad.Value) & ", "
            sSql &= "Cena_MJ_PoSleve_Cizi=" & cSQLnum(nm_ZakladCizi.Value) & ", "
            sSql &= "Cena_Celkem_PoSleve=" & cSQLnum(nm_Zaklad.Value) & ", "
            sSql &= "Cena_Celkem_PoSleve_Cizi=" & cSQLnum(nm_ZakladCizi.Value) & ", "
            sSql &= "Cena_MJ_Nakupni=" & cSQLnum(nm_Zaklad.Value) & ", "
            ' The VAT amount is stored directly while ID_DPH is -1 and DPHSazba is 0, so no rate
            ' is applied to this line.
            sSql &= "Cena_Celkem_DPH=" & cSQLnum(nm_Dan.Value) & ", "
            sSql &= "Cena_Celkem_DPH_Cizi=" & cSQLnum(nm_DanCizi.Value) & ", "
            sSql &= "Cena_Naklady=" & cSQLnum(0, Doklady.Prijate.UI.RoundDigits) & ", "
            sSql &= "Cena_Naklady_Cizi=" & cSQLnum(0, Doklady.Prijate.UI.RoundDigits) & ", "
            ' ID_Mena receives the foreign currency ID, and Kurz stores the rate as passed in,
            ' without regard to iDivide.
            sSql &= "ID_Mena=" & iIDMenaCizi & ", "
            sSql &= "ID_DPH=" & -1 & ", "
            sSql &= "DPHSazba=" & 0 & ", "
            sSql &= "Kurz=" & cSQLnum(iKurz) & ", "
            ' The note goes through CorrectSQLString, with a limit argument of 100, before it is
            ' placed inside the quotes.
            sSql &= "Poznamka='" & CorrectSQLString(TxtPoznamka.Text, 100) & "', "

            If optKorekce.Checked = True Then
                sSql &= " ID_TypKorekce=0, "
            Else
                sSql &= " ID_TypKorekce=1, "
            End If

            'Save waranty
            sSql &= "Zaruka_Dny=0, "
            sSql &= "Zaruka_Mesice=0, "
            sSql &= "Zaruka_Roky=0 "

            sSql &= "WHERE ID=" & iID
            oCmd.CommandText = sSql
            oCmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
            iUlozeniSelhalo = True
        Finally
            Database.Close(oCmd)
        End Try
    End Sub


#End Region

#Region "FORM INTEGRITY"
    ''' <summary>
    ''' Returns True unconditionally, so the Closing handler goes straight to Ulozit.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Return True
    End Function
#End Region

#Region "ZRUSENI"
    ''' <summary>
    ''' Removes the row the caller created for add mode; it is called only when the dialog closes
    ''' with Cancel while AddNewMode is still True.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Database.DeleteRecord("DOKLADY_Polozky", iID, False, "")
    End Sub

#End Region

#Region "BUTTON OK"
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnRetry_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

#End Region

#Region "BUTTON STORNO"
    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "ZAVIRANI FORMU"
    ''' <summary>
    ''' OK and Retry both save, and if Ulozit sets iUlozeniSelhalo the close is cancelled so the
    ''' user keeps the entered values. Cancel saves nothing and, in add mode, deletes the row.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then Ulozit() Else e.Cancel = True
            If iUlozeniSelhalo Then e.Cancel = True
        End If
        If Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            If ValidateForm() Then Ulozit() Else e.Cancel = True
            If iUlozeniSelhalo Then e.Cancel = True
        End If
        If Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
            If AddNewMode Then DeleteOnCancelNew()
        End If
    End Sub

#End Region

#Region "KLAVESNICE"
    ''' <summary>
    ''' Up, Down and Enter move focus between the two foreign editors and the OK button, selecting
    ''' the text of the target editor.
    ''' </summary>
    Private Sub nm_DanCizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_DanCizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                nm_ZakladCizi.Focus()
                nm_ZakladCizi.SelectAll()
            Case Keys.Down
                BtnOK.Focus()
            Case Keys.Enter
                BtnOK.Focus()
        End Select
    End Sub


    Private Sub nm_ZakladCizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_ZakladCizi.KeyDown
        Select Case e.KeyData
            Case Keys.Down
                nm_DanCizi.Focus()
                nm_DanCizi.SelectAll()
            Case Keys.Enter
                nm_DanCizi.Focus()
                nm_DanCizi.SelectAll()
        End Select
    End Sub

#End Region

#Region "FORM ACTIVE"
    ''' <summary>
    ''' Runs on each activation, so focus returns to the foreign base editor every time the dialog
    ''' is brought back; any focus error is ignored.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            nm_ZakladCizi.Focus()
            nm_ZakladCizi.SelectAll()
        Catch
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' When False, domestic = foreign × iKurz; when True, domestic = foreign ÷ iKurz. With iKurz 25
    ''' and a foreign amount of 100, that gives 2500 or 4.
    ''' </summary>
    Dim iDivide As Boolean = False
    ''' <summary>
    ''' Reset at the start of Ulozit and set on error; the Closing handler reads it.
    ''' </summary>
    Dim iUlozeniSelhalo As Boolean = False
    Dim iPrijatoNaSklad As Boolean = False
    ''' <summary>
    ''' Gate for every ValueChanged handler. It is False during loading and while the recompute
    ''' methods write the editors.
    ''' </summary>
    Dim iLoaded As Boolean = False

    ''' <summary>
    ''' Converts the foreign base into the domestic base, e.g. 100 × 25 = 2500 when iDivide is
    ''' False, then recomputes the after totals. Setting nm_Zaklad can raise its own handler, which
    ''' converts back in the opposite direction. Any exception ends the handler silently and leaves
    ''' the totals as they were.
    ''' </summary>
    Private Sub nm_ZakladCizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_ZakladCizi.ValueChanged
        Try
            If Not iLoaded Then Exit Sub
            If iDivide = False Then
                nm_Zaklad.Value = nm_ZakladCizi.Value * iKurz
            Else
                nm_Zaklad.Value = nm_ZakladCizi.Value / iKurz
            End If
            VypocetZmenouKorekce(False)
        Catch
        End Try
    End Sub

    Private Sub nm_DanCizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_DanCizi.ValueChanged
        Try
            If Not iLoaded Then Exit Sub
            If iDivide = False Then
                nm_Dan.Value = nm_DanCizi.Value * iKurz
            Else
                nm_Dan.Value = nm_DanCizi.Value / iKurz
            End If
            VypocetZmenouKorekce(False)
        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Reverse of the foreign conversion: with iDivide False, 2500 ÷ 25 = 100. Because iKurz is a
    ''' Double, a zero rate gives an infinite or NaN quotient rather than a division error.
    ''' </summary>
    Private Sub nm_Zaklad_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Zaklad.ValueChanged
        Try
            If Not iLoaded Then Exit Sub
            If iDivide = False Then
                nm_ZakladCizi.Value = nm_Zaklad.Value / iKurz
            Else
                nm_ZakladCizi.Value = nm_Zaklad.Value * iKurz
            End If
            VypocetZmenouKorekce(False)
        Catch
        End Try
    End Sub

    Private Sub nm_Dan_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Dan.ValueChanged
        Try
            If Not iLoaded Then Exit Sub
            If iDivide = False Then
                nm_DanCizi.Value = nm_Dan.Value / iKurz
            Else
                nm_DanCizi.Value = nm_Dan.Value * iKurz
            End If
            VypocetZmenouKorekce(False)
        Catch
        End Try
    End Sub


    Private Sub Polozka_Korekce_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' In add mode, the row must be saved before the posting editor can open it by iID. After
    ''' saving, AddNewMode is cleared so that a later Cancel no longer deletes the row. Answering No
    ''' leaves the dialog unchanged.
    ''' </summary>
    Private Sub BtnPredkontace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click
        If AddNewMode = True Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(859), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Call Ulozit()
                AddNewMode = False
            Else
                Exit Sub
            End If
        End If

        Call NETCore.Accounting.UI.EditPredkontace_PolozkaDokladu(iID)
    End Sub


    ''' <summary>
    ''' Applies the same save-first rule as BtnPredkontace before the VAT breakdown editor is opened
    ''' for iID.
    ''' </summary>
    Private Sub BtnCleneniDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCleneniDPH.Click
        If AddNewMode = True Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(860), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Call Ulozit()
                AddNewMode = False
            Else
                Exit Sub
            End If
        End If

        Call NETCore.Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(iID)
    End Sub

    Private Sub optKorekce_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optKorekce.CheckedChanged
        setTlacitka()
    End Sub

    Private Sub optZaokrouhleni_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optZaokrouhleni.CheckedChanged
        setTlacitka()
    End Sub

    ''' <summary>
    ''' The VAT breakdown button is enabled only for the correction option on an editable form;
    ''' BtnPredkontace stays enabled in both branches.
    ''' </summary>
    Private Sub setTlacitka()
        If optKorekce.Checked = True And Not iReadOnly Then
            Me.BtnCleneniDPH.Enabled = True
            Me.BtnPredkontace.Enabled = True
        Else
            Me.BtnCleneniDPH.Enabled = False
            Me.BtnPredkontace.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' Mirrors the correction handlers for the after editors: it converts to the paired currency,
    ''' then derives the correction from the new after value.
    ''' </summary>
    Private Sub nmPo_BezDPH_Cizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmPo_BezDPH_Cizi.ValueChanged
        Try
            If Not iLoaded Then Exit Sub
            If iDivide = False Then
                nmPo_BezDPH.Value = nmPo_BezDPH_Cizi.Value * iKurz
            Else
                nmPo_BezDPH.Value = nmPo_BezDPH_Cizi.Value / iKurz
            End If
            VypocetZmenouCastkyPoKorekci()
        Catch
        End Try
    End Sub

    Private Sub nmPo_DPH_Cizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmPo_DPH_Cizi.ValueChanged
        Try
            If Not iLoaded Then Exit Sub
            If iDivide = False Then
                nmPo_DPH.Value = nmPo_DPH_Cizi.Value * iKurz
            Else
                nmPo_DPH.Value = nmPo_DPH_Cizi.Value / iKurz
            End If
            VypocetZmenouCastkyPoKorekci()
        Catch

        End Try
    End Sub


    Private Sub nmPo_BezDPH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmPo_BezDPH.ValueChanged
        Try
            If Not iLoaded Then Exit Sub
            If iDivide = False Then
                nmPo_BezDPH_Cizi.Value = nmPo_BezDPH.Value / iKurz
            Else
                nmPo_BezDPH_Cizi.Value = nmPo_BezDPH.Value * iKurz
            End If
            VypocetZmenouCastkyPoKorekci()
        Catch

        End Try
    End Sub

    Private Sub nmPo_DPH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmPo_DPH.ValueChanged
        Try
            If Not iLoaded Then Exit Sub
            If iDivide = False Then
                nmPo_DPH_Cizi.Value = nmPo_DPH.Value / iKurz
            Else
                nmPo_DPH_Cizi.Value = nmPo_DPH.Value * iKurz
            End If
            VypocetZmenouCastkyPoKorekci()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Computes after = before + correction for base and VAT in both currencies, then the totals.
    ''' For example, before 1000 base and 210 VAT plus a correction of 5 and 1 gives after 1005 and
    ''' 211, with a total of 1216. The previous iLoaded value is restored, so a call made during
    ''' loading leaves it False.
    ''' </summary>
    Private Sub VypocetZmenouKorekce(ByVal IgnoreLoaded As Boolean)
        If Not iLoaded And Not IgnoreLoaded Then Exit Sub
        Dim bLoaded As Boolean = iLoaded
        iLoaded = False

        nmPo_BezDPH.Value = nmPred_BezDPH.Value + nm_Zaklad.Value
        nmPo_DPH.Value = nmPred_DPH.Value + nm_Dan.Value

        nmPo_BezDPH_Cizi.Value = nmPred_BezDPH_Cizi.Value + nm_ZakladCizi.Value
        nmPo_DPH_Cizi.Value = nmPred_DPH_Cizi.Value + nm_DanCizi.Value

        ' iLoaded is cleared while the after-correction editors are written, so their ValueChanged
        ' handlers exit at once and do not pass the change back through
        ' VypocetZmenouCastkyPoKorekci.
        nmPo_Celkem.Value = nmPo_BezDPH.Value + nmPo_DPH.Value

        nmPo_Celkem_Cizi.Value = nmPo_BezDPH_Cizi.Value + nmPo_DPH_Cizi.Value
        iLoaded = bLoaded

    End Sub

    ''' <summary>
    ''' Inverse of VypocetZmenouKorekce: correction = after − before, e.g. after base 1000.40 with
    ''' before 1000.00 gives a correction of 0.40. iLoaded is cleared so the correction editors'
    ''' handlers do not run while they are written. It is then set back to True, since the method
    ''' only proceeds when it was True.
    ''' </summary>
    Private Sub VypocetZmenouCastkyPoKorekci()
        If Not iLoaded Then Exit Sub
        iLoaded = False
        nm_Zaklad.Value = nmPo_BezDPH.Value - nmPred_BezDPH.Value
        nm_Dan.Value = nmPo_DPH.Value - nmPred_DPH.Value

        nm_ZakladCizi.Value = nmPo_BezDPH_Cizi.Value - nmPred_BezDPH_Cizi.Value
        nm_DanCizi.Value = nmPo_DPH_Cizi.Value - nmPred_DPH_Cizi.Value

        ' The totals are rebuilt from the after base and VAT, because a change to either one
        ' alters them.
        nmPo_Celkem.Value = nmPo_BezDPH.Value + nmPo_DPH.Value

        nmPo_Celkem_Cizi.Value = nmPo_BezDPH_Cizi.Value + nmPo_DPH_Cizi.Value
        iLoaded = True
    End Sub

#End Region

End Class
