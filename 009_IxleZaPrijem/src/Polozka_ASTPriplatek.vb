' Edits one existing DOKLADY_Polozky row, identified by iID, as a modal dialog. The constructor
' stores the document context, fills the currency labels and loads the row through Nacist. Prices
' are typed in the iIDMenaCizi currency; Prepocet_Cizi rounds them, multiplies them by the
' quantity and converts them with iKurz into the iIDMena fields, and Prepocet_DPH then derives
' gross totals from the VAT percentage. Closing with OK or Retry runs ValidateForm and then
' Ulozit, which writes the row back with one UPDATE signed by optPlusem/optMinusem, and a failed
' save keeps the form open. Cancelling in AddNewMode deletes the row, so the row must already
' exist before the form opens.
Imports System.Math
Imports System.Data.SqlClient
Imports Ixleza
Imports Core
Imports Core.NETCore.Database
Public Class Polozka_ASTPriplatek
    Inherits Ixleza.Controls.IForm

#Region "Proměnné"

    Private Enum SerialNumStateChangeMode

        ZmenaKartyProduktu = 1
        ZmenaPoctuSeriovychCisel = 2

    End Enum

    ''' <summary>
    ''' While True, Nacist picks a default VAT rate and sign instead of the stored ones, Cancel
    ''' deletes the row, and Down/Enter lead to BtnRetry. It is cleared after the
    ''' Predkontace/CleneniDPH buttons save, or after the serial-number count handler calls Ulozit,
    ''' so a later Cancel keeps the row.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Becomes True only at the end of the constructor. Handlers that test it ignore the
    ''' ValueChanged/OnSearch events raised while Nacist fills the controls, and Prepocet_Cizi
    ''' returns at once until then.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' When set, the constructor locks every input and the OK/Retry/accounting buttons, and shows
    ''' iReadOnlyMsg in InfoLabel1.
    ''' </summary>
    Private iReadOnly As Boolean = False
    Private iReadOnlyMsg As String = ""

    ''' <summary>
    ''' Rate between the Cizi and own-currency prices. Prepocet_Cizi multiplies by it unless iDivide
    ''' is set: a Cizi unit price of 10 with a rate of 25 gives 250, or 0.4 when dividing. It is
    ''' also saved in the Kurz column.
    ''' </summary>
    Private iKurz As Double = 1.0
    ''' <summary>
    ''' Code-list IDs whose item column 2 fills the currency labels. Only iIDMenaCizi is saved, as
    ''' ID_Mena.
    ''' </summary>
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    ''' <summary>
    ''' Supplier contact, passed to the product controls, the price-list lookup and the VAT-rate
    ''' lookups.
    ''' </summary>
    Private iIDKontakt As Integer = -1


    ''' <summary>
    ''' Primary key of the row that Nacist reads, Ulozit updates and DeleteOnCancelNew deletes.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Written into ID_Doklad or ID_DodaciList, depending on iTypZobrazeni. Any other display type
    ''' writes neither column.
    ''' </summary>
    Private iIDDoklad As Integer = -1

    Private iTypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.PodleFaktur

    ''' <summary>
    ''' Forces the 0% VAT rate in Nacist (new rows) and in GetInfo.
    ''' </summary>
    Private iJeBezDPH As Boolean = False
    Private iJeZahranicni As Boolean = False
    ''' <summary>
    ''' For new rows only, preselects optMinusem instead of optPlusem.
    ''' </summary>
    Private iJeDobropis As Boolean = False
    Private iDivide As Boolean = False
    ''' <summary>
    ''' Mirrors PrijmutoNaSklad = 1. When it is set, the product controls are locked and Ulozit
    ''' leaves the document, product, type and PrijmoutNaSklad columns unchanged.
    ''' </summary>
    Private iPrijatoNaSklad As Boolean = False
    ''' <summary>
    ''' Reset to False at the start of Ulozit and set True only after ExecuteNonQuery returns.
    ''' Callers test it to decide whether to close or continue.
    ''' </summary>
    Private iUlozeno As Boolean = False
#End Region

    ''' <summary>
    ''' The fields must be assigned before Nacist runs, because Nacist reads iID, AddNewMode,
    ''' iJeBezDPH, iJeDobropis and iIDKontakt. Loaded is set last, so events raised while the
    ''' controls are filled are ignored.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal Kurz As Double, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal AddNewMode As Boolean, ByVal JeZahranicni As Boolean, ByVal JeBezDPH As Boolean, ByVal Material As Boolean, ByVal JeDobropis As Boolean, ByVal TypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek, ByVal IsReadOnly As Boolean, ByVal IsReadOnlyMSg As String, ByVal ExRateDivide As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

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

        iJeDobropis = JeDobropis

        iReadOnly = IsReadOnly
        iReadOnlyMsg = IsReadOnlyMSg

        ' Each currency label pair shows column 2 of the code-list item for that currency ID.
        lblMena_Cizi1.Text = NETCore.Ciselniky.Ciselnik.GetItem(iIDMenaCizi, 2)
        lblMena_Cizi2.Text = lblMena_Cizi1.Text
        lblMena_Cizi6.Text = lblMena_Cizi1.Text
        lblMena_1.Text = NETCore.Ciselniky.Ciselnik.GetItem(iIDMena, 2)
        lblMena_2.Text = lblMena_1.Text
        lblMena_6.Text = lblMena_1.Text

        ' Set before Nacist assigns IDSkupina to the same control.
        CtlProductGroup1.IDDodavatel = iIDKontakt

        Nacist()

        ' Read-only mode locks the inputs and disables OK, Retry and both accounting buttons.
        ' BtnStorno is left enabled, so the dialog can still be closed.
        If iReadOnly Then

            nmeMnozstvi.ReadOnly = True
            CtlProductGroup1.isReadOnly = True
            CtlMinicrossItem1.isReadOnly = True

            optPlusem.Enabled = False
            optMinusem.Enabled = False

            nm_Cena_Celkem.ReadOnly = True
            nm_Cena_Celkem_Cizi.ReadOnly = True

            nm_Cena_MJ.ReadOnly = True
            nm_Cena_MJ_Cizi.ReadOnly = True

            nm_Cena_PoSleve_SDPH.ReadOnly = True

            cboMJednotky.ReadOnly = True
            cboSazbaDPH.ReadOnly = True

            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
            BtnOK.Enabled = False
            BtnRetry.Enabled = False
            BtnPredkontace.Enabled = False
            BtnCleneniDPH.Enabled = False

            nmDPHProcenta.ReadOnly = True

        Else

            InfoLabel1.ResetInfoText()

        End If

        Loaded = True

    End Sub

#Region "Nacteni a ulozeni"

    ''' <summary>
    ''' Loads the row by iID. If no row matches, the controls keep their designer values, but the
    ''' VAT recalculation and the rate label still run. Amounts are shown as absolute values, and
    ''' their sign is carried by optPlusem/optMinusem.
    ''' </summary>
    Private Sub Nacist()

        Dim MySQLReader As SqlDataReader = Nothing
        Dim MySQLcmd As New SqlCommand

        Try
            MySQLcmd.CommandText = "SELECT * from DOKLADY_Polozky where ID=" & iID
            MySQLcmd.Connection = NETCore.Database.Connection

            MySQLReader = MySQLcmd.ExecuteReader

            If MySQLReader.Read Then

                ' The product group is derived from the stored ID_Produkt. An empty value gives
                ' Val = 0.
                CtlProductGroup1.IDSkupina = NETCore.Produkty.Produkt.IDSkupina(Val(MySQLReader("ID_Produkt") & ""))

                ' Appending "" turns DBNull into an empty string before Trim.
                CtlMinicrossItem1.Init(Trim(MySQLReader!Cizi_Kod & ""), Trim(MySQLReader!Cizi_Nazev & ""), Trim(MySQLReader!Cizi_Znacka & ""), iIDKontakt, "")

                If AddNewMode Then

                    If iJeBezDPH = True Then
                        NETCore.Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, NETCore.Accounting.VAT.UI.GetDPHIDByValue(0.0))
                        nmDPHProcenta.Value = 0.0
                    Else
                        NETCore.Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Setting.SettingForSkladProdukty.KartaProduktuDPHSazba)
                        ' The percentage is looked up for the selected VAT ID and the supplier,
                        ' not taken from the row.
                        nmDPHProcenta.Value = NETCore.Accounting.VAT.UI.GetDPHValue(cboSazbaDPH.SelectedItem.DataValue, iIDKontakt)
                    End If

                Else
                    ' Existing rows keep their stored VAT ID and stored percentage, even if the
                    ' current rate for that ID differs.
                    NETCore.Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Val(MySQLReader("ID_DPH") & ""))
                    nmDPHProcenta.Value = cSysnum(MySQLReader!DPHSazba & "")
                End If

                ' The quantity is displayed without sign; the sign is restored into the option
                ' buttons below.
                nmeMnozstvi.Value = Math.Abs(cSysnum(MySQLReader!Mnozstvi_Prijem & ""))

                NETCore.Ciselniky.Ciselnik.FillList(Core.Ciselniky.Type.MERNA_JEDNOTKA, cboMJednotky, 2, Val(MySQLReader!ID_MJednotka & ""), False, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))

                If AddNewMode = False Then

                    ' A positive stored quantity selects Plusem, while zero or negative selects
                    ' Minusem. For example, -3 shows 3 with Minusem checked.
                    If Val(MySQLReader!Mnozstvi_Prijem & "") > 0.0 Then
                        optPlusem.Checked = True
                    Else
                        optMinusem.Checked = True
                    End If

                Else
                    If iJeDobropis = True Then
                        optMinusem.Checked = True
                    Else
                        optPlusem.Checked = True
                    End If
                End If


                nm_Cena_MJ.Value = Math.Abs(cSysnum(MySQLReader!Cena_MJ & ""))
                nm_Cena_MJ_Cizi.Value = Math.Abs(cSysnum(MySQLReader!Cena_MJ_Cizi & ""))

                nm_Cena_Celkem.Value = Math.Abs(cSysnum(MySQLReader!Cena_Celkem & ""))
                nm_Cena_Celkem_Cizi.Value = Math.Abs(cSysnum(MySQLReader!Cena_Celkem_Cizi & ""))

                TxtPoznamka.Text = Trim(MySQLReader!Poznamka & "")

                ' Once the row has been received into stock, the product can no longer be changed
                ' here.
                If Val(MySQLReader!PrijmutoNaSklad & "") = 1 Then
                    'prijate na sklad nelze menit

                    iPrijatoNaSklad = True

                    CtlProductGroup1.isReadOnly = True
                    CtlMinicrossItem1.isReadOnly = True

                Else
                    iPrijatoNaSklad = False
                    CtlProductGroup1.isReadOnly = False
                    CtlMinicrossItem1.isReadOnly = False

                End If

            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally

            ' The reader and the command are closed on both the success path and the error path.
            NETCore.Database.Close(MySQLReader, MySQLcmd)

        End Try

        ' Only the VAT step runs here, so the loaded own-currency prices are kept as stored rather
        ' than recomputed from iKurz. Prepocet_Cizi would return at once anyway while Loaded is
        ' False.
        Prepocet_DPH()

        ' Shows the rate with four decimals; 25.5 becomes "kurz : 25.5000 ".
        LblKurz_1.Text = "kurz : " & Format(iKurz, "#0.0000") & " "

    End Sub

    ''' <summary>
    ''' Builds a single UPDATE for iID. Numbers are inserted through cSQLnum, and the four texts go
    ''' through parameters truncated to 80, 50, 50 and 100 characters. A wait cursor is shown on
    ''' this form and on the main form for the duration.
    ''' </summary>
    Private Sub Ulozit()

        ' DoEvents around the cursor change lets it repaint before the blocking query runs.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)

        Application.DoEvents()

        Try

            iUlozeno = False

            Dim MySQLTxt As String

            MySQLTxt = "UPDATE DOKLADY_Polozky SET "

            If iPrijatoNaSklad = False Then

                If iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.PodleFaktur Then
                    MySQLTxt = MySQLTxt & " ID_Doklad=" & iIDDoklad & ", "
                ElseIf iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.PodleDodacichListu Then
                    MySQLTxt = MySQLTxt & " ID_DodaciList=" & iIDDoklad & ", "
                End If

                ' The product ID is resolved from the selected group and the supplier by
                ' Produkt.GetID.
                MySQLTxt = MySQLTxt & " ID_Produkt=" & NETCore.Produkty.Produkt.GetID(CtlProductGroup1.IDSkupina, iIDKontakt, True) & ", "
                MySQLTxt = MySQLTxt & " ID_Skupina=" & CtlProductGroup1.IDSkupina & ", "

                MySQLTxt = MySQLTxt & " ID_DruhPohybu=" & NETCore.Sklady.Enums.DruhPohybuZbo.PRIJEM & ", "
                MySQLTxt = MySQLTxt & " ID_Typ=" & CInt(NETCore.Doklady.Prijate.Enums.TypPolozky.NormalniBezNakladu) & ", "

                MySQLTxt = MySQLTxt & " PrijmoutNaSklad=" & 0 & ", "

            End If

            ' Uses the selected unit's DataValue, so a unit must be selected.
            MySQLTxt = MySQLTxt & " ID_MJednotka=" & cboMJednotky.SelectedItem.DataValue & ", "

            MySQLTxt = MySQLTxt & " Cizi_Nazev=@Cizi_Nazev, "
            MySQLTxt = MySQLTxt & " Cizi_Kod=@Cizi_Kod, "
            MySQLTxt = MySQLTxt & " Cizi_Znacka=@Cizi_Znacka, "


            ' Plusem writes every amount and the quantity as absolute values, and Minusem writes
            ' them negated. If neither is checked, no quantity or price columns are written.
            ' Discounts are always zeroed, and the PoSleve and Nakupni columns copy the base
            ' prices.
            If optPlusem.Checked = True Then

                MySQLTxt = MySQLTxt & "Mnozstvi_Prijem=" & cSQLnum(Math.Abs(nmeMnozstvi.Value)) & ", "

                MySQLTxt = MySQLTxt & "Cena_MJ_Pult=" & cSQLnum(0.0) & ", "

                MySQLTxt = MySQLTxt & "Cena_MJ=" & cSQLnum(Math.Abs(nm_Cena_MJ.Value), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                MySQLTxt = MySQLTxt & "Cena_MJ_Cizi=" & cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value)) & ", "
                MySQLTxt = MySQLTxt & "Cena_Celkem=" & cSQLnum(Math.Abs(nm_Cena_Celkem.Value), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                MySQLTxt = MySQLTxt & "Cena_Celkem_Cizi=" & cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value)) & ", "

                MySQLTxt = MySQLTxt & "Sleva_Procenta=" & "0.0" & ", "
                MySQLTxt = MySQLTxt & "Sleva_Castka=" & "0.0" & ", "
                MySQLTxt = MySQLTxt & "Sleva_Castka_Cizi=0.0" & ", "

                MySQLTxt = MySQLTxt & "Cena_MJ_PoSleve=" & cSQLnum(Math.Abs(nm_Cena_MJ.Value), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                MySQLTxt = MySQLTxt & "Cena_MJ_PoSleve_Cizi=" & cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value)) & ", "

                MySQLTxt = MySQLTxt & "Cena_Celkem_PoSleve=" & cSQLnum(Math.Abs(nm_Cena_Celkem.Value), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                MySQLTxt = MySQLTxt & "Cena_Celkem_PoSleve_Cizi=" & cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value)) & ", "

                MySQLTxt = MySQLTxt & "Cena_MJ_Nakupni=" & cSQLnum(Math.Abs(nm_Cena_MJ.Value), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "

                ' VAT per unit is (gross total − net total) / quantity. For example, net 1000,
                ' gross 1210 and quantity 4 give a total VAT of 210 and a unit VAT of 52.5.
                ' ValidateForm rejects a zero quantity before the closing paths reach here.
                MySQLTxt = MySQLTxt & "Cena_MJ_DPH=" & cSQLnum((nm_Cena_PoSleve_SDPH.Value - nm_Cena_Celkem.Value) / nmeMnozstvi.Value, NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                MySQLTxt = MySQLTxt & "Cena_Celkem_DPH=" & cSQLnum((nm_Cena_PoSleve_SDPH.Value - nm_Cena_Celkem.Value), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                ' Cizi amounts are passed to cSQLnum without RoundDigits, unlike the own-currency
                ' ones.
                MySQLTxt = MySQLTxt & "Cena_Celkem_DPH_Cizi=" & cSQLnum((nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_Celkem_Cizi.Value)) & ", "

                MySQLTxt = MySQLTxt & "Cena_Naklady=0.0" & ", "
                MySQLTxt = MySQLTxt & "Cena_Naklady_Cizi= 0.0 , "

            ElseIf optMinusem.Checked = True Then

                ' The minus branch mirrors the plus branch with every value forced negative: for
                ' example, a quantity of 3 is stored as -3.
                MySQLTxt = MySQLTxt & "Mnozstvi_Prijem=" & cSQLnum(Math.Abs(nmeMnozstvi.Value) * (-1)) & ", "
                MySQLTxt = MySQLTxt & "Cena_MJ_Pult=" & cSQLnum(0.0) & ", "


                MySQLTxt = MySQLTxt & "Cena_MJ=" & cSQLnum(Math.Abs(nm_Cena_MJ.Value) * (-1), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                MySQLTxt = MySQLTxt & "Cena_MJ_Cizi=" & cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value) * (-1)) & ", "
                MySQLTxt = MySQLTxt & "Cena_Celkem=" & cSQLnum(Math.Abs(nm_Cena_Celkem.Value) * (-1), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                MySQLTxt = MySQLTxt & "Cena_Celkem_Cizi=" & cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value) * (-1)) & ", "

                MySQLTxt = MySQLTxt & "Sleva_Procenta=" & "0.0" & ", "
                MySQLTxt = MySQLTxt & "Sleva_Castka=" & "0.0" & ", "
                MySQLTxt = MySQLTxt & "Sleva_Castka_Cizi=0.0" & ", "

                MySQLTxt = MySQLTxt & "Cena_MJ_PoSleve=" & cSQLnum(Math.Abs(nm_Cena_MJ.Value) * (-1), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                MySQLTxt = MySQLTxt & "Cena_MJ_PoSleve_Cizi=" & cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value) * (-1)) & ", "
                MySQLTxt = MySQLTxt & "Cena_Celkem_PoSleve=" & cSQLnum(Math.Abs(nm_Cena_Celkem.Value) * (-1), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                MySQLTxt = MySQLTxt & "Cena_Celkem_PoSleve_Cizi=" & cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value) * (-1)) & ", "

                MySQLTxt = MySQLTxt & "Cena_MJ_Nakupni=" & cSQLnum(Math.Abs(nm_Cena_MJ.Value) * (-1), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "

                ' Abs is applied before negating, so the stored VAT is negative whatever the sign
                ' of the difference: 210 or -210 both become -210.
                MySQLTxt = MySQLTxt & "Cena_MJ_DPH=" & cSQLnum(Math.Abs((nm_Cena_PoSleve_SDPH.Value - nm_Cena_Celkem.Value) / nmeMnozstvi.Value) * (-1), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                MySQLTxt = MySQLTxt & "Cena_Celkem_DPH=" & cSQLnum(Math.Abs(nm_Cena_PoSleve_SDPH.Value - nm_Cena_Celkem.Value) * (-1), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                MySQLTxt = MySQLTxt & "Cena_Celkem_DPH_Cizi=" & cSQLnum(Math.Abs(nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_Celkem_Cizi.Value) * (-1)) & ", "

                MySQLTxt = MySQLTxt & "Cena_Naklady=0.0" & ", "
                MySQLTxt = MySQLTxt & "Cena_Naklady_Cizi= 0.0 , "

            End If

            MySQLTxt = MySQLTxt & "ID_Mena=" & iIDMenaCizi & ", "

            MySQLTxt = MySQLTxt & "ID_DPH=" & cboSazbaDPH.SelectedItem.DataValue & ", "
            MySQLTxt = MySQLTxt & "DPHSazba=" & cSQLnum(nmDPHProcenta.Value) & ", "

            MySQLTxt = MySQLTxt & "Kurz=" & cSQLnum(iKurz) & ", "

            MySQLTxt = MySQLTxt & "Poznamka=@Poznamka, "

            ' Warranty is always reset to zero. Zaruka_Roky is the last SET item and carries no
            ' comma, so the clause before WHERE stays valid.
            MySQLTxt = MySQLTxt & "Zaruka_Dny=0, "
            MySQLTxt = MySQLTxt & "Zaruka_Mesice=0, "
            MySQLTxt = MySQLTxt & "Zaruka_Roky=0 "

            MySQLTxt = MySQLTxt & "WHERE ID=" & iID

            Dim MySQLcmd As New SqlCommand(MySQLTxt, NETCore.Database.Connection)
            MySQLcmd.Parameters.AddWithValue("@Cizi_Nazev", Strings.Left(CtlMinicrossItem1.Nazev & "", 80))
            MySQLcmd.Parameters.AddWithValue("@Cizi_Kod", Strings.Left(CtlMinicrossItem1.Kod & "", 50))
            MySQLcmd.Parameters.AddWithValue("@Cizi_Znacka", Strings.Left(CtlMinicrossItem1.Znacka & "", 50))
            MySQLcmd.Parameters.AddWithValue("@Poznamka", Strings.Left(TxtPoznamka.Text & "", 100))
            ' The inner Finally closes the command even if the update throws. The exception then
            ' reaches the outer Catch, with iUlozeno still False.
            Try
                MySQLcmd.ExecuteNonQuery()
            Finally
                NETCore.Database.Close(MySQLcmd)
            End Try

            iUlozeno = True

        Catch ex As Exception
            ' Errors are reported here and not rethrown; callers check iUlozeno to see whether
            ' the update ran.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        ' The cursor is restored whether the update succeeded or failed.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

#End Region

#Region "GUI funkce"

#Region "MJ"

    ''' <summary>
    ''' The "Get" editor button opens the unit code-list picker, preselected with the current unit.
    ''' A cn_ID of -1 means nothing was picked; otherwise the list is refilled with the chosen unit
    ''' selected.
    ''' </summary>
    Private Sub cboMJednotky_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboMJednotky.EditorButtonClick

        If e.Button.Key = "Get" Then

            Dim myCiselnik As New Core.Ciselniky.Ciselnik

            Dim odpoved As CoreOld.structure_CntrResponse

            odpoved = Core.Ciselniky.Ciselnik.GetCiselnik(Core.Ciselniky.Type.MERNA_JEDNOTKA, Val(cboMJednotky.SelectedItem.DataValue), Me, "")

            If Not odpoved.cn_ID = -1 Then
                NETCore.Ciselniky.Ciselnik.FillList(Core.Ciselniky.Type.MERNA_JEDNOTKA, cboMJednotky, 2, odpoved.cn_ID, False, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
            End If

        End If

    End Sub

    ''' <summary>
    ''' When the product tracks serial numbers, the quantity is set to the item count and the row is
    ''' saved at once, after which AddNewMode is cleared. The Cizi prices are then recomputed in
    ''' every case, and exceptions are swallowed.
    ''' </summary>
    Private Sub AX_SerialNum1_event_ItemsCountChange(ByVal Items As Integer)

        Try

            If NETCore.Produkty.Produkt.EvidovatSerioveCisla(CtlProductGroup1.IDPodprodukt) = True Then
                nmeMnozstvi.Value = Items
                Ulozit()
                If AddNewMode = True Then
                    AddNewMode = False
                End If


            End If

            Prepocet_Cizi()

        Catch ex As Exception

        End Try

    End Sub


#End Region

    ''' <summary>
    ''' Ignored before loading finishes and in read-only mode. A found group is selected and focus
    ''' moves to the quantity. -1 clears the product group, and GetInfo then returns immediately.
    ''' </summary>
    Private Sub ctlMinicrossItem1_ev_IDCahnge(ByVal IDSkupina As Integer, ByVal Match As Boolean) Handles CtlMinicrossItem1.OnSearch
        If Loaded = False Then Exit Sub
        If iReadOnly = True Then Exit Sub


        If IDSkupina <> -1 Then

            CtlProductGroup1.IDSkupina = IDSkupina

            nmeMnozstvi.Focus()
            nmeMnozstvi.SelectAll()

        Else

            'rozhodovacka
            CtlProductGroup1.Delete()

        End If

        GetInfo()

    End Sub

    ''' <summary>
    ''' The search control is reinitialised with the new group for this supplier. Focus moves and
    ''' defaults load only for a positive ID.
    ''' </summary>
    Private Sub ctlProductGroup1_ev_IDCahnge(ByVal NewID As Integer) Handles CtlProductGroup1.OnIDCahnge

        If Loaded = False Then Exit Sub

        CtlMinicrossItem1.Init(NewID, iIDKontakt)

        If NewID > 0 Then

            nmeMnozstvi.Focus()
            nmeMnozstvi.SelectAll()

            GetInfo()

        End If

    End Sub

    ''' <summary>
    ''' Fills defaults for the chosen group: its VAT rate (0% when iJeBezDPH is set), the supplier
    ''' price-list price, and the group's base unit. The unit list here is filled with column 1,
    ''' whereas Nacist uses column 2.
    ''' </summary>
    Private Sub GetInfo()

        If CtlProductGroup1.IDSkupina = -1 Then
            Exit Sub
        End If

        If iJeBezDPH = False Then

            NETCore.Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, NETCore.Produkty.Skupina.DPHSazba(CtlProductGroup1.IDSkupina, iIDKontakt).IDSazba)

        Else

            NETCore.Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, NETCore.Accounting.VAT.UI.GetDPHIDByValue(0.0))

        End If

        Dim Cena As Double = 0.0

        Cena = NETCore.Partneri.Dodavatel.Cenik.Cena(CtlProductGroup1.IDSkupina, iIDKontakt)

        ' The price-list price fills the Cizi unit price only when that field is empty. For
        ' example, 0 with a price of 12.5 becomes 12.5 and is recomputed, while an entered 8 is
        ' kept.
        If nm_Cena_MJ_Cizi.Value = 0.0 And Cena <> 0.0 Then

            nm_Cena_MJ_Cizi.Value = Cena

            Prepocet_Cizi()

        End If

        Core.NETCore.Ciselniky.Ciselnik.FillList(Core.Ciselniky.Type.MERNA_JEDNOTKA, cboMJednotky, 1, Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(CtlProductGroup1.IDSkupina), False, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))

        nmeMnozstvi.Focus()
        nmeMnozstvi.SelectAll()

    End Sub

    ''' <summary>
    ''' Requires a selected group and a non-zero quantity, focusing the offending control. For an
    ''' archived card, it first offers reactivation; the second check prompts only if the card is
    ''' still archived after that step.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        Dim Odpoved_Msg As MsgBoxResult

        If CtlProductGroup1.IDSkupina < 1 Then

            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1231), MsgBoxStyle.Information, Nothing, "")
            CtlProductGroup1.Focus()
            Return False

        ElseIf nmeMnozstvi.Value = 0 Then

            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1232), MsgBoxStyle.Information, Nothing, "")
            nmeMnozstvi.Focus()
            nmeMnozstvi.SelectAll()
            Return False

        End If

        If CtlProductGroup1.IDSkupina > 0 Then

            If NETCore.Produkty.Skupina.Archived(CtlProductGroup1.IDSkupina) Then

                Odpoved_Msg = Ixleza.Controls.UI.MsgboxTranslated("Karta je archivována. Přejete si tuto kartu znovu aktivovat?", MsgBoxStyle.YesNo, Nothing, "")
                If Not Odpoved_Msg = MsgBoxResult.Yes Then
                    Return False
                Else
                    NETCore.Produkty.Skupina.Aktivovat(CtlProductGroup1.IDSkupina)
                End If

            End If

        End If

        If NETCore.Produkty.Skupina.Archived(CtlProductGroup1.IDSkupina) = True Then

            Odpoved_Msg = Ixleza.Controls.UI.MsgboxTranslated("Snažíte se udělat příjem na archivovanou položku. Pokračovat?", MsgBoxStyle.YesNo, Nothing, "")
            If Odpoved_Msg = MsgBoxResult.No Then
                Return False
            End If

        End If

        Return True

    End Function

    ''' <summary>
    ''' Serial-number rows referencing the item are deleted first, then the item row itself. Errors
    ''' are reported but not rethrown.
    ''' </summary>
    Private Sub DeleteOnCancelNew()

        Dim MySQLcmd As New SqlCommand

        MySQLcmd.Connection = NETCore.Database.Connection

        Try

            MySQLcmd.CommandText = "DELETE DOKLADY_Polozky_SerNum where ID_Polozka_In=" & iID

            MySQLcmd.ExecuteNonQuery()

            NETCore.Database.DeleteRecord("DOKLADY_Polozky", iID, False, "")

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally

            NETCore.Database.Close(MySQLcmd)

        End Try


    End Sub

#Region "Buttonz"

    ''' <summary>
    ''' The buttons only set DialogResult and close. Validation and saving happen in the Closing
    ''' handler, which can cancel the close.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click

        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' OK and Retry both validate and save, and cancel the close if validation or saving fails, so
    ''' the user's input stays on screen. Cancel in AddNewMode deletes the pre-created row.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

            If ValidateForm() = True Then

                Ulozit()
                If iUlozeno = False Then e.Cancel = True

            Else

                e.Cancel = True

            End If

        End If

        If Me.DialogResult = Windows.Forms.DialogResult.Retry Then

            'uloz vstupy

            If ValidateForm() = True Then

                Ulozit()
                If iUlozeno = False Then e.Cancel = True

            Else

                e.Cancel = True

            End If

        End If


        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then


            If AddNewMode = True Then

                ' vymaz vsechny modifikatory ..
                DeleteOnCancelNew()

            End If

        End If

    End Sub

#End Region
#End Region

    ''' <summary>
    ''' Steps, in order: round the Cizi unit price; Cizi total = unit × quantity; own unit = Cizi
    ''' unit × or ÷ iKurz; own total = own unit × quantity; then VAT. For example, unit 10.004,
    ''' quantity 3, rate 25 and 2 digits give 10.00, 30.00, 250.00 and 750.00. Errors are swallowed.
    ''' </summary>
    Private Sub Prepocet_Cizi()
        Try

            If (Loaded = False) Then Exit Sub

            nm_Cena_MJ_Cizi.Value = Math.Round(nm_Cena_MJ_Cizi.Value, NETCore.Doklady.Prijate.UI.RoundDigits)

            nm_Cena_Celkem_Cizi.Value = Math.Round(nm_Cena_MJ_Cizi.Value * nmeMnozstvi.Value, NETCore.Doklady.Prijate.UI.RoundDigits)

            If iDivide = False Then
                nm_Cena_MJ.Value = Math.Round(nm_Cena_MJ_Cizi.Value * iKurz, NETCore.Doklady.Prijate.UI.RoundDigits)
            Else
                nm_Cena_MJ.Value = Math.Round(nm_Cena_MJ_Cizi.Value / iKurz, NETCore.Doklady.Prijate.UI.RoundDigits)
            End If

            nm_Cena_Celkem.Value = Math.Round(nm_Cena_MJ.Value * nmeMnozstvi.Value, NETCore.Doklady.Prijate.UI.RoundDigits)

            Prepocet_DPH()

        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Both gross totals come from the net totals and nmDPHProcenta via the Celkem member of
    ''' NUMERIC_DPH_Vypocet. There is no Loaded check, so this also runs while Nacist sets the
    ''' percentage.
    ''' </summary>
    Private Sub Prepocet_DPH()

        Dim uDPH As CoreOld.structure_DPH

        uDPH = CoreOld.NUMERIC_DPH_Vypocet(nm_Cena_Celkem_Cizi.Value, nmDPHProcenta.Value)
        nm_Cena_PoSleve_SDPH_Cizi.Value = Math.Round(uDPH.Celkem, NETCore.Doklady.Prijate.UI.RoundDigits)

        uDPH = CoreOld.NUMERIC_DPH_Vypocet(nm_Cena_Celkem.Value, nmDPHProcenta.Value)
        nm_Cena_PoSleve_SDPH.Value = Math.Round(uDPH.Celkem, NETCore.Doklady.Prijate.UI.RoundDigits)

    End Sub

    Private Sub Prepocet_Vlastni()
        Try

        Catch
        End Try
    End Sub


#Region "Zmeny hodnot"

    ''' <summary>
    ''' Ignored during loading, so the percentage that Nacist read from DPHSazba is not replaced by
    ''' the current rate.
    ''' </summary>
    Private Sub cboSazbaDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSazbaDPH.ValueChanged
        If Loaded = False Then Exit Sub

        nmDPHProcenta.Value = NETCore.Accounting.VAT.UI.GetDPHValue(cboSazbaDPH.SelectedItem.DataValue, iIDKontakt)

        Prepocet_DPH()
    End Sub

    ''' <summary>
    ''' Bound to Leave rather than ValueChanged, so the recalculation happens once, when focus
    ''' leaves the field.
    ''' </summary>
    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_MJ_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    ''' <summary>
    ''' Prepocet_Cizi recomputes the Cizi total from unit × quantity, so a total typed here is
    ''' replaced on Leave.
    ''' </summary>
    Private Sub nm_Cena_Celkem_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Sleva_Procenta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Sleva_Castka_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_PoSleve_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Prepocet_Cizi()
    End Sub


    ''' <summary>
    ''' Leaving the own-currency price fields recomputes nothing, because Prepocet_Vlastni has an
    ''' empty body.
    ''' </summary>
    Private Sub nm_Cena_MJ_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_Celkem_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Sleva_Castka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_PoSleve_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Prepocet_Vlastni()
    End Sub


#End Region

    Private Sub Polozka_Cross1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    Private Sub Polozka_Cross1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    ''' <summary>
    ''' Selecting all on focus lets a typed value replace the old one.
    ''' </summary>
    Private Sub nmeMnozstvi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.GotFocus
        nmeMnozstvi.SelectAll()
    End Sub
    Private Sub nm_Cena_MJ_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_Cizi.GotFocus
        nm_Cena_MJ_Cizi.SelectAll()
    End Sub
    Private Sub nm_Cena_Celkem_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem_Cizi.GotFocus
        nm_Cena_Celkem_Cizi.SelectAll()
    End Sub
    Private Sub nm_Cena_PoSleve_SDPH_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_SDPH_Cizi.GotFocus
        nm_Cena_PoSleve_SDPH_Cizi.SelectAll()
    End Sub
    Private Sub nm_Cena_MJ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ.GotFocus
        nm_Cena_MJ.SelectAll()
    End Sub
    Private Sub nm_Cena_Celkem_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem.GotFocus
        nm_Cena_Celkem.SelectAll()
    End Sub
    Private Sub nm_Cena_PoSleve_SDPH_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_SDPH.GotFocus
        nm_Cena_PoSleve_SDPH.SelectAll()
    End Sub

    ''' <summary>
    ''' Arrow/Enter navigation chain: product → quantity → Cizi unit price → Cizi total → BtnRetry
    ''' in AddNewMode, or BtnOK otherwise.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown
        If e.KeyData = Keys.Up Then
            CtlProductGroup1.Focus()
        ElseIf e.KeyData = Keys.Down Then
            nm_Cena_MJ_Cizi.Focus()
        ElseIf e.KeyData = Keys.Enter Then
            nm_Cena_MJ_Cizi.Focus()
        End If
    End Sub

    Private Sub nm_Cena_MJ_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_MJ_Cizi.KeyDown
        If e.KeyData = Keys.Up Then
            nmeMnozstvi.Focus()
        ElseIf e.KeyData = Keys.Down Then
            nm_Cena_Celkem_Cizi.Focus()
        ElseIf e.KeyData = Keys.Enter Then
            nm_Cena_Celkem_Cizi.Focus()
        End If
    End Sub

    Private Sub nm_Cena_Celkem_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_Celkem_Cizi.KeyDown
        If e.KeyData = Keys.Up Then
            nm_Cena_MJ_Cizi.Focus()
        ElseIf e.KeyData = Keys.Down Then
            If AddNewMode = True Then
                BtnRetry.Focus()
            Else
                BtnOK.Focus()
            End If
        ElseIf e.KeyData = Keys.Enter Then
            If AddNewMode = True Then
                BtnRetry.Focus()
            Else
                BtnOK.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' New rows start in the search control, existing rows in the quantity field. Focus errors are
    ''' ignored.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Try

            If AddNewMode = True Then
                CtlMinicrossItem1.Focus()
            Else
                nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Posting settings need a saved row. In AddNewMode the user is asked to save first, and after
    ''' a successful save AddNewMode is cleared, so Cancel no longer deletes the row.
    ''' </summary>
    Private Sub BtnPredkontace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click

        If AddNewMode = True Then

            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(871), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then

                Ulozit()
                If iUlozeno = False Then Exit Sub

                AddNewMode = False

            Else
                Exit Sub
            End If

        End If

        NETCore.Accounting.UI.EditPredkontace_PolozkaDokladu(iID)

    End Sub

    ''' <summary>
    ''' Same save-first rule as the posting button, before the VAT breakdown editor opens.
    ''' </summary>
    Private Sub BtnCleneniDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCleneniDPH.Click

        If AddNewMode = True Then

            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(872), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then

                Ulozit()
                If iUlozeno = False Then Exit Sub

                AddNewMode = False

            Else
                Exit Sub
            End If

        End If

        NETCore.Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(iID)

    End Sub

    Private Sub ChkMinusem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Any percentage change, typed or set by code, recomputes both gross totals.
    ''' </summary>
    Private Sub nmDPHProcenta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmDPHProcenta.ValueChanged
        Prepocet_DPH()
    End Sub

    Private Sub nmPriplatkyCizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Up Then
            nm_Cena_Celkem_Cizi.Focus()
        ElseIf e.KeyData = Keys.Down Then
            If AddNewMode = True Then
                BtnRetry.Focus()
            Else
                BtnOK.Focus()
            End If
        ElseIf e.KeyData = Keys.Enter Then
            If AddNewMode = True Then
                BtnRetry.Focus()
            Else
                BtnOK.Focus()
            End If
        End If
    End Sub

    Private Sub nmPriplatkyCizi_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Prepocet_Cizi()
    End Sub

End Class
