' Edits one received-document item that carries serial numbers, showing every amount in both home
' and foreign currency. The constructor copies its arguments into fields and fills the currency
' labels. It then calls Nacist to load the stored row. Last, it locks the controls when read-only,
' or shows the rule-pricing notice. Nacist reads the DOKLADY_Polozky row by iID into the controls,
' loads serial numbers through AX_SerialNum1, then runs Prepocet_DPH and shows the exchange rate.
Imports System.Data.SqlClient

Partial Public Class Polozka_ZboziSN : Inherits Ixleza.Controls.IForm

#Region "Controls"
#End Region

#Region "declarations, class propertys, properties"
    ''' <summary>
    ''' In add-new mode the VAT rate and the plus/minus sign come from settings and document type
    ''' rather than the stored row, and the discount percentage is taken from PercentAdd; the
    ''' constructor parameter of the same name is why it is assigned through Me.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Becomes True only at the very end of the constructor, after Nacist and the read-only setup
    ''' have filled and locked all controls.
    ''' </summary>
    Private Loaded As Boolean = False

    Private iReadOnly As Boolean = False                                                                         ' nastavuje formulář do režimu jen pro čtení (bez ukládání změn)
    ''' <summary>
    ''' Text passed to InfoLabel1 when the form opens read-only.
    ''' </summary>
    Private iReadOnlyMsg As String = ""

    ''' <summary>
    ''' Defaults to 1 until the constructor sets it.
    ''' </summary>
    Private iKurz As Double = 1
    Private iIDMena As Integer = -1
    
    Private iIDMenaCizi As Integer = -1
    Private iIDKontakt As Integer = -1
    ''' <summary>
    ''' Key of the DOKLADY_Polozky row that Nacist loads and that AX_SerialNum1 receives.
    ''' </summary>
    Private iID As Integer = -1
    Private iIDDoklad As Integer = -1

    Private iTypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Katalog    ' defaultní je zpětná kompatibilita
    Private iJeBezDPH As Boolean = False                                ' příjemka od soukromého dodavatele
    Private iJeZahranicni As Boolean = False                            ' příjemka ze zahraničí
    Private iJeDobropis As Boolean = False
    Private iOcenitPravidlem As Boolean = False
    Private iIDPRavidlo As Integer = -1                                 'ID pravidla
    Private iVzdyPouzitPravidlo As Boolean = False
    Private iPercentAdd As Double = 0
    Private iDivide As Boolean = False
    ''' <summary>
    ''' Set by Nacist from the PrijmutoNaSklad column; it is the only field the constructor does not
    ''' assign.
    ''' </summary>
    Private iPrijatoNaSklad As Boolean = False

#End Region


#Region "Konstruktor"
    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal Kurz As Double, ByVal IDMena As Integer, _
                   ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal AddNewMode As Boolean, ByVal JeZahranicni As Boolean, _
                   ByVal JeBezDPH As Boolean, ByVal Material As Boolean, ByVal JeDobropis As Boolean, ByVal TypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek, _
                   ByVal IsReadOnly As Boolean, ByVal IsReadOnlyMSg As String, _
                   ByVal OcenitPravidlem As Boolean, _
                   ByVal IDPRavidlo As Integer, _
                   ByVal VzdyPouzitPravidlo As Boolean, _
                   ByVal PercentAdd As Double, _
                   ByVal ExRateDivide As Boolean)

        InitializeComponent()
        iDivide = ExRateDivide
        iOcenitPravidlem = OcenitPravidlem
        iIDPRavidlo = IDPRavidlo
        iVzdyPouzitPravidlo = VzdyPouzitPravidlo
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

        iPercentAdd = PercentAdd

        lblMena_Cizi1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iIDMenaCizi, Core.NETCore.Ciselniky.Prepinace.lblPouzitiCiselnik.AbrNazev)
        lblMena_Cizi2.Text = lblMena_Cizi1.Text
        lblMena_Cizi3.Text = lblMena_Cizi1.Text
        lblMena_Cizi4.Text = lblMena_Cizi1.Text
        lblMena_Cizi5.Text = lblMena_Cizi1.Text
        lblMena_Cizi6.Text = lblMena_Cizi1.Text
        lblMena_Cizi7.Text = lblMena_Cizi1.Text

        lblMena_1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iIDMena, Core.NETCore.Ciselniky.Prepinace.lblPouzitiCiselnik.AbrNazev)
        lblMena_2.Text = lblMena_1.Text
        lblMena_3.Text = lblMena_1.Text
        lblMena_4.Text = lblMena_1.Text
        lblMena_5.Text = lblMena_1.Text
        lblMena_6.Text = lblMena_1.Text
        lblMena_7.Text = lblMena_1.Text


        ' The supplier is given to the product group control before Nacist assigns its IDSkupina.
        CtlProductGroup1.IDDodavatel = IDKontakt

        ' Nacist must run before the read-only block, because it re-enables the sign options and
        ' the product group whenever PrijmutoNaSklad is not 1; doing the lockdown first would let
        ' Nacist undo it.
        Nacist()

        If iReadOnly Then
            nmeMnozstvi.ReadOnly = True
            CtlProductGroup1.isReadOnly = True
            optPlusem.Enabled = False
            optMinusem.Enabled = False
            nm_Cena_Celkem.ReadOnly = True
            nm_Cena_Celkem_Cizi.ReadOnly = True

            nm_Cena_MJ.ReadOnly = True
            nm_Cena_MJ_Cizi.ReadOnly = True
            nm_Cena_MJ_PoSleve.ReadOnly = True
            nm_Cena_MJ_PoSleve_Cizi.ReadOnly = True
            nm_Cena_PoSleve.ReadOnly = True
            nm_Cena_PoSleve_Cizi.ReadOnly = True
            nm_Cena_PoSleve_SDPH.ReadOnly = True
            nm_Sleva_Castka.ReadOnly = True
            nm_Sleva_Castka_Cizi.ReadOnly = True
            nm_Sleva_Procenta.ReadOnly = True

            cboMJednotky.ReadOnly = True
            cboSazbaDPH.ReadOnly = True


            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)

            BtnOK.Enabled = False
            BtnRetry.Enabled = False
            BtnPredkontace.Enabled = False
            BtnCleneniDPH.Enabled = False

            nmDPHProcenta.ReadOnly = True
        Else
            ' The read-only message takes precedence; otherwise the label is cleared or shows the
            ' rule-pricing notice.
            If Not iOcenitPravidlem Then
                InfoLabel1.ResetInfoText()
            Else
                InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Information
                InfoLabel1.SetInfoText("Je zapnuto oceňování pravidlem.", 0)
            End If
        End If
        ' Runs after Nacist, so for a new item this overwrites the Sleva_Procenta value just
        ' loaded from the row.
        If Me.AddNewMode Then
            nm_Sleva_Procenta.Value = PercentAdd
        End If

        Loaded = True
    End Sub
#End Region

#Region "Načíst"

    ''' <summary>
    ''' Načítání položky
    ''' </summary>
    Private Sub Nacist()
        ' DR is left unassigned here so the Finally block can pass whatever state it reached to
        ' Database.Close together with the command.
        Dim Command As New SqlCommand
        Dim DR As SqlDataReader
        Try
            Command.CommandText = "SELECT * from DOKLADY_Polozky where ID=@ID"
            Command.Parameters.AddWithValue("@ID", iID)
            Command.Connection = Core.NETCore.Database.Connection
            DR = Command.ExecuteReader()
            ' If no row matches iID, no control is filled, but serial numbers, VAT recalculation
            ' and the rate label still run.
            If DR.Read Then
                'Grupa
                CtlProductGroup1.IDSkupina = Core.NETCore.Produkty.Produkt.IDSkupina(CInt(Val(DR("ID_Produkt") & "")))


                ' A new item takes the zero rate when iJeBezDPH is set, otherwise the default rate
                ' from the product-card setting, with the percentage looked up for that rate and
                ' iIDKontakt; an existing item keeps its stored ID_DPH and DPHSazba.
                If AddNewMode Then
                'Sazba_DPH
                    If iJeBezDPH Then
                        Core.NETCore.Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Core.NETCore.Accounting.VAT.UI.GetDPHIDByValue(0))
                        nmDPHProcenta.Value = CDbl(0.0)
                    Else
                        Core.NETCore.Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Core.Setting.SettingForSkladProdukty.KartaProduktuDPHSazba)
                        nmDPHProcenta.Value = Core.NETCore.Accounting.VAT.UI.GetDPHValue(CInt(cboSazbaDPH.SelectedItem.DataValue), iIDKontakt)
                    End If
                Else
                    Core.NETCore.Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, CInt(Val(DR("ID_DPH") & "")))
                    nmDPHProcenta.Value = Core.NETCore.Database.cSysnum(DR("DPHSazba") & "")
                End If

                ' Quantity and amounts are shown as absolute values and the sign lives in
                ' optPlusem/optMinusem, e.g. Mnozstvi_Prijem -3 shows 3 with optMinusem checked.
                nmeMnozstvi.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR("Mnozstvi_Prijem") & ""))

                Core.NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, Core.NETCore.Ciselniky.Prepinace.lblPouzitiCiselnik.AbrNazev, CInt(Val(DR("ID_MJednotka") & "")), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                If AddNewMode = False Then
                    ' Only a strictly positive stored quantity selects plus, so a zero or NULL
                    ' quantity selects minus.
                    If Val(DR("Mnozstvi_Prijem") & "") > 0 Then
                        optPlusem.Checked = True
                    Else
                        optMinusem.Checked = True
                    End If
                Else
                    ' A new item on a credit note starts as minus, any other new item as plus.
                    If iJeDobropis Then
                        optMinusem.Checked = True
                    Else
                        optPlusem.Checked = True
                    End If
                End If

                nm_Cena_MJ.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR("Cena_MJ") & ""))
                nm_Cena_MJ_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR("Cena_MJ_Cizi") & ""))
                nm_Cena_Celkem.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR("Cena_Celkem") & ""))
                nm_Cena_Celkem_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR("Cena_Celkem_Cizi") & ""))

                ' Unlike the amounts around it, the discount percentage is not passed through
                ' Math.Abs, so it keeps its stored sign.
                nm_Sleva_Procenta.Value = Core.NETCore.Database.cSysnum(DR("Sleva_Procenta") & "")

                nm_Sleva_Castka.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR("Sleva_Castka") & ""))
                nm_Sleva_Castka_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR("Sleva_Castka_Cizi") & ""))

                nm_Cena_MJ_PoSleve.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR("Cena_MJ_PoSleve") & ""))
                nm_Cena_MJ_PoSleve_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR("Cena_MJ_PoSleve_Cizi") & ""))

                nm_Cena_PoSleve.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR("Cena_Celkem_PoSleve") & ""))
                nm_Cena_PoSleve_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR("Cena_Celkem_PoSleve_Cizi") & ""))

                nmPriplatky.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR("Cena_Naklady") & ""))
                nmPriplatkyCizi.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR("Cena_Naklady_Cizi") & ""))

                TxtPoznamka.Text = Trim(DR("Poznamka") & "")


                ' A value of 1 locks the product group and the sign options; any other value,
                ' including NULL, unlocks them.
                If Val(DR("PrijmutoNaSklad") & "") = 1 Then
                    iPrijatoNaSklad = True
                    CtlProductGroup1.isReadOnly = True
                    optMinusem.Enabled = False
                    optPlusem.Enabled = False
                Else
                    iPrijatoNaSklad = False
                    CtlProductGroup1.isReadOnly = False
                    optMinusem.Enabled = True
                    optPlusem.Enabled = True
                End If
            End If
            AX_SerialNum1.Nacist(iID, CtlProductGroup1.IDSkupina, iIDDoklad, iIDKontakt)
        Catch ex As Exception
            ' Errors are reported here and not rethrown, so the method still continues to
            ' Prepocet_DPH and the rate label.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(DR, Command)
        End Try

        ' Called only after the VAT rate, percentage and prices have been placed in the controls.
        Prepocet_DPH()

        ' Shows the rate with four decimals in the current culture, e.g. the default 1 gives "kurz
        ' : 1.0000 " and 25.5 gives "kurz : 25.5000 ".
        LblKurz_1.Text = "kurz : " & Format(iKurz, "#0.0000") & " "
    End Sub

#End Region

End Class
