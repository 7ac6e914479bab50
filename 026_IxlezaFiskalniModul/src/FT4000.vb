' A form that lets the user pick one of three till operations (VkladDoPokladny, VyberzPokladny,
' UhradaFaktury), prefills its tab from a stored document and sends it to the FT4000 fiscal
' printer, or reprints a copy of that document. The caller sets IDPokladniDoklad, then calls the
' public Nacist, which applies the fiscal settings to labels and inputs and then fills the
' operation list. A selection change reads the document row through LoadDokladInfo and fills the
' matching tab. Print then dispatches on the selected operation. FrmLoaded, iPrintKopie and
' iKopieType carry state from loading to selection and printing.
Imports System.Data.SqlClient
Imports Core.NETCore.Hardware.FT4000_FiskalSettings

Public Class FT4000

    ''' <summary>
    ''' Guards the ValueChanged handler. It is set True only at the end of the private Nacist and is
    ''' never reset in this class.
    ''' </summary>
    Private FrmLoaded As Boolean = False
    ''' <summary>
    ''' Stays -1 until the caller sets IDPokladniDoklad. It is concatenated into the query and
    ''' passed to every print call, so it must be set before an operation is selected or Print runs.
    ''' </summary>
    Private iIDPokladniDoklad As Integer = -1
    ''' <summary>
    ''' When True, Nacist locks the form and each Print method prints a copy instead of the entered
    ''' amounts.
    ''' </summary>
    Private iPrintKopie As Boolean = False
    ''' <summary>
    ''' Read only by Nacist in copy mode, to choose which operation is preselected.
    ''' </summary>
    Private iKopieType As Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu

    ''' <summary>
    ''' These values are stored as the DataValue of the combo items and are cast back with CInt in
    ''' the handler and in Print. Zadny (-1) is the placeholder.
    ''' </summary>
    Public Enum TypOperace
        Zadny = -1
        VkladDoPokladny = 1
        VyberzPokladny = 2
        UhradaFaktury = 3
    End Enum

    Public WriteOnly Property IDPokladniDoklad() As Integer
        Set(ByVal value As Integer)
            iIDPokladniDoklad = value
        End Set
    End Property

    Public Structure DokladInfo
        Dim Castka As Double
        Dim Ucel As String
        Dim IDMena As Integer
    End Structure


    ''' <summary>
    ''' Settings are loaded fresh on each call. A PL label takes its setting's description only when
    ''' that text is non-blank after Trim, otherwise it keeps its designer text. For example, a
    ''' PL6_Popis of "  " leaves both PL6 labels unchanged. The cash inputs are not touched here.
    ''' </summary>
    Public Sub Nacist(ByVal printkopie As Boolean, ByVal KopieType As Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu)

        iPrintKopie = printkopie
        iKopieType = KopieType

        Dim myFiskalInfo As Core.NETCore.Hardware.FT4000_FiskalSettings.Settings = Core.NETCore.Hardware.FT4000_FiskalSettings.LoadFiskalSettings()


        ' In a single-line If, every colon-separated statement after Then runs only when the
        ' condition holds, so the vklad and vyber labels change together.
        If Trim(myFiskalInfo.PL6_Popis).Length > 0 Then lblVkladPL6.Text = myFiskalInfo.PL6_Popis & " :" : lblVyberPL6.Text = myFiskalInfo.PL6_Popis & " :"
        If Trim(myFiskalInfo.PL7_Popis).Length > 0 Then lblVkladPL7.Text = myFiskalInfo.PL7_Popis & " :" : lblVyberPL7.Text = myFiskalInfo.PL7_Popis & " :"
        If Trim(myFiskalInfo.PL8_Popis).Length > 0 Then lblVkladPL8.Text = myFiskalInfo.PL8_Popis & " :" : lblVyberPL8.Text = myFiskalInfo.PL8_Popis & " :"
        If Trim(myFiskalInfo.PL9_Popis).Length > 0 Then lblVkladPL9.Text = myFiskalInfo.PL9_Popis & " :" : lblVyberPL9.Text = myFiskalInfo.PL9_Popis & " :"
        If Trim(myFiskalInfo.PL10_Popis).Length > 0 Then lblVkladPL10.Text = myFiskalInfo.PL10_Popis & " :" : lblVyberPL10.Text = myFiskalInfo.PL10_Popis & " :"

        ' In a single-line If, the Else part also holds two statements, so each Show flag enables
        ' or disables the vklad and vyber inputs as a pair.
        If myFiskalInfo.ShowPlatebniKarty = True Then vkladPlatebniKarta.Enabled = True : vyberPlatebniKarta.Enabled = True Else vkladPlatebniKarta.Enabled = False : vyberPlatebniKarta.Enabled = False
        If myFiskalInfo.ShowStravenky = True Then vkladStravenky.Enabled = True : vyberStravenky.Enabled = True Else vkladStravenky.Enabled = False : vyberStravenky.Enabled = False
        If myFiskalInfo.ShowSeky = True Then vkladSeky.Enabled = True : vyberSeky.Enabled = True Else vkladSeky.Enabled = False : vyberSeky.Enabled = False

        If myFiskalInfo.Show_PL6 = True Then vkladPL6.Enabled = True : vyberPL6.Enabled = True Else vkladPL6.Enabled = False : vyberPL6.Enabled = False
        If myFiskalInfo.Show_PL7 = True Then vkladPL7.Enabled = True : vyberPL7.Enabled = True Else vkladPL7.Enabled = False : vyberPL7.Enabled = False
        If myFiskalInfo.Show_PL8 = True Then vkladPL8.Enabled = True : vyberPL8.Enabled = True Else vkladPL8.Enabled = False : vyberPL8.Enabled = False
        If myFiskalInfo.Show_PL9 = True Then vkladPL9.Enabled = True : vyberPL9.Enabled = True Else vkladPL9.Enabled = False : vyberPL9.Enabled = False
        If myFiskalInfo.Show_PL10 = True Then vkladPL10.Enabled = True : vyberPL10.Enabled = True Else vkladPL10.Enabled = False : vyberPL10.Enabled = False

        ' This call must come after iPrintKopie and iKopieType are stored, because the private
        ' Nacist reads them.
        Nacist()

    End Sub


    ''' <summary>
    ''' Clearing first prevents duplicate items on repeated calls. The Add order fixes indexes 0 to
    ''' 3, which the SelectedIndex values below rely on.
    ''' </summary>
    Private Sub Nacist()

        cboTypOperace.Items.Clear()

        cboTypOperace.Items.Add(FT4000.TypOperace.Zadny, "Vyberte typ operace ...")
        cboTypOperace.Items.Add(FT4000.TypOperace.VkladDoPokladny, "Vklad do pokladny")
        cboTypOperace.Items.Add(FT4000.TypOperace.VyberzPokladny, "Výběr z pokladny")
        cboTypOperace.Items.Add(FT4000.TypOperace.UhradaFaktury, "Úhrada faktury")


        If iPrintKopie = False Then '' nejde o KOPII - isem v EET
            cboTypOperace.SelectedIndex = 0
            UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("None")
            UltraTabControl1.Enabled = True
            UltraTabControl1.Visible = True
            cboTypOperace.Enabled = True
        Else ''je to tisk KOPIE dokladu -  jen se doplni vsechna data a vyplni se tab s danym typem
            ' Indexes 1 to 3 follow the Add order above. A KopieType outside these three cases
            ' leaves nothing selected after the Clear, so Print then returns False.
            Select Case iKopieType

                Case Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu.VkladDoPokladny
                    cboTypOperace.SelectedIndex = 1


                Case Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu.VyberZPokladny
                    cboTypOperace.SelectedIndex = 2


                Case Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu.UhradaFaktury
                    cboTypOperace.SelectedIndex = 3


            End Select

            ' Nothing is prefilled in copy mode because FrmLoaded is still False when
            ' SelectedIndex changes. The copy print uses only the document ID.
            UltraTabControl1.Enabled = False
            UltraTabControl1.Visible = False
            cboTypOperace.Enabled = False

        End If

        ' This is set last, so the selections made above do not trigger the handler's database
        ' read.
        FrmLoaded = True

    End Sub

    Private Sub cboTypOperace_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypOperace.ValueChanged

        ' Nacist sets SelectedIndex before FrmLoaded becomes True. So the first fill neither
        ' queries the database nor prefills any tab. A later Nacist clears the list, which
        ' leaves nothing selected.
        If FrmLoaded = False OrElse cboTypOperace.SelectedItem Is Nothing Then Exit Sub

        ' The row is read on every change, Zadny included. LoadDokladInfo also reads SelectedItem,
        ' which the guard above ensures is set.
        Dim oDok As DokladInfo = LoadDokladInfo()

        Select Case CInt(cboTypOperace.SelectedItem.DataValue)

            Case FT4000.TypOperace.Zadny
                UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("None")


            Case FT4000.TypOperace.VkladDoPokladny
                UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("Vklad")
                txtVkladUcel.Text = oDok.Ucel
                ' The document's currency decides which single input receives the amount. Nezadano
                ' and Hotovost both go to cash. Inputs not chosen keep any earlier values, because
                ' nothing is cleared.
                Select Case Core.NETCore.Hardware.FT4000_FiskalSettings.GetTypPlatidlaForIDMena(oDok.IDMena)
                    Case Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.PL6 : vkladPL6.Value = oDok.Castka
                    Case Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.PL7 : vkladPL7.Value = oDok.Castka
                    Case Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.PL8 : vkladPL8.Value = oDok.Castka
                    Case Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.PL9 : vkladPL9.Value = oDok.Castka
                    Case Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.PL10 : vkladPL10.Value = oDok.Castka
                    Case Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.Nezadano : vkladHotovost.Value = oDok.Castka
                    Case Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.Hotovost : vkladHotovost.Value = oDok.Castka
                    ' These payment types have no statement, so the amount is placed in no input.
                    Case Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.PlatebniKarta, Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.Stravenky, Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.Seky, Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.PL5
                End Select


            Case FT4000.TypOperace.VyberzPokladny
                UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("Vyber")
                txtVyberUcel.Text = oDok.Ucel
                ' The mapping is the same as on the vklad tab, with the vyber inputs.
                Select Case Core.NETCore.Hardware.FT4000_FiskalSettings.GetTypPlatidlaForIDMena(oDok.IDMena)
                    Case Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.PL6 : vyberPL6.Value = oDok.Castka
                    Case Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.PL7 : vyberPL7.Value = oDok.Castka
                    Case Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.PL8 : vyberPL8.Value = oDok.Castka
                    Case Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.PL9 : vyberPL9.Value = oDok.Castka
                    Case Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.PL10 : vyberPL10.Value = oDok.Castka
                    Case Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.Nezadano : vyberHotovost.Value = oDok.Castka
                    Case Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.Hotovost : vyberHotovost.Value = oDok.Castka
                    Case Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.PlatebniKarta, Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.Stravenky, Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.Seky, Core.NETCore.Hardware.FT4000_FiskalSettings.TypPlatidla.PL5
                End Select


            Case FT4000.TypOperace.UhradaFaktury
                UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("Uhrada")
                ' The amount is not split by payment type, and its sign may already have been
                ' flipped by LoadDokladInfo.
                uhradaCastka.Value = oDok.Castka
                uhradaucel.Text = oDok.Ucel

        End Select


    End Sub

    ''' <summary>
    ''' Selects the placeholder and the None tab. Once FrmLoaded is True, this also fires
    ''' ValueChanged, which runs one more query. Entered amounts are not cleared.
    ''' </summary>
    Public Sub SetNoAction()

        cboTypOperace.SelectedIndex = 0
        UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("None")


    End Sub


    Public Function Print() As Boolean

        ' DataValue holds the TypOperace value given when the item was added. False is returned,
        ' with a message, when the placeholder is chosen, and without one when a copy's type
        ' selected no operation.
        If cboTypOperace.SelectedItem Is Nothing Then Return False
        Select Case CInt(cboTypOperace.SelectedItem.DataValue)

            Case FT4000.TypOperace.VkladDoPokladny
                PrintVklad(iPrintKopie)
                Return True

            Case FT4000.TypOperace.VyberzPokladny
                PrintVyber(iPrintKopie)
                Return True

            Case FT4000.TypOperace.UhradaFaktury
                PrintUhrada(iPrintKopie)
                Return True


            Case FT4000.TypOperace.Zadny
                Ixleza.Controls.UI.MsgboxTranslated("Nemáte vybrán typ operace fiskálního modulu!", MsgBoxStyle.OkOnly, Nothing, "") : Return False


        End Select

    End Function


    ''' <summary>
    ''' In normal mode, the ten vyber amounts are passed in a fixed order: cash, card, Stravenky,
    ''' Seky, then PL6 to PL10, followed by the purpose. In copy mode only the document ID is sent,
    ''' and the entered values are ignored.
    ''' </summary>
    Private Sub PrintVyber(ByVal PrintKopie As Boolean)

        If PrintKopie = False Then

            Core.Printing.Print.PrintVyberOnFiskal_FT4000(iIDPokladniDoklad, vyberHotovost.Value, vyberPlatebniKarta.Value, vyberStravenky.Value, vyberSeky.Value, vyberPL6.Value, vyberPL7.Value, vyberPL8.Value, vyberPL9.Value, vyberPL10.Value, txtVyberUcel.Text)

        Else

            Core.Printing.Print.PrintKopieOnFiskal_FT4000(iIDPokladniDoklad, Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu.KopieVkladVyber)

        End If

    End Sub

    ''' <summary>
    ''' This mirrors PrintVyber with the vklad inputs. Both methods use the KopieVkladVyber stream
    ''' for copies.
    ''' </summary>
    Private Sub PrintVklad(ByVal PrintKopie As Boolean)

        If PrintKopie = False Then

            Core.Printing.Print.PrintVkladOnFiskal_FT4000(iIDPokladniDoklad, vkladHotovost.Value, vkladPlatebniKarta.Value, vkladStravenky.Value, vkladSeky.Value, vkladPL6.Value, vkladPL7.Value, vkladPL8.Value, vkladPL9.Value, vkladPL10.Value, txtVkladUcel.Text)

        Else

            Core.Printing.Print.PrintKopieOnFiskal_FT4000(iIDPokladniDoklad, Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu.KopieVkladVyber)

        End If

    End Sub

    ''' <summary>
    ''' A copy uses KopieUhrada. In normal mode, one amount and one purpose text are sent.
    ''' </summary>
    Private Sub PrintUhrada(ByVal PrintKopie As Boolean)


        If PrintKopie = False Then

            Core.Printing.Print.PrintUhradaOnFiskal_FT4000(iIDPokladniDoklad, uhradaCastka.Value, uhradaucel.Text)



        Else

            Core.Printing.Print.PrintKopieOnFiskal_FT4000(iIDPokladniDoklad, Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu.KopieUhrada)


        End If

    End Sub

    ''' <summary>
    ''' The result is built in the function-name variable, and only the first row read is used.
    ''' Appending "" turns a DBNull into text, so a null Ucel becomes "" and a null or non-numeric
    ''' ID_Mena becomes 0 through Val.
    ''' </summary>
    Private Function LoadDokladInfo() As DokladInfo
        Dim CMD As New SqlCommand(" SELECT ID_Druh,Castka,Ucel,ID_Mena FROM DOKLADY_PrijmoveDoklady where ID=" & iIDPokladniDoklad, Core.NETCore.Database.Connection)
        Dim DR As SqlDataReader = CMD.ExecuteReader

        If DR.Read = True Then
            LoadDokladInfo.Castka = Core.NETCore.Database.cSysnum(DR("Castka"))
            LoadDokladInfo.Ucel = Trim(DR("Ucel") & "")
            LoadDokladInfo.IDMena = Val(DR("ID_Mena") & "")

            ' And does not short-circuit, so SelectedItem must be non-null here, which the
            ' handler's guard provides. For example, an ID_Druh of 2 with Uhrada selected turns a
            ' Castka of 150 into -150. Other operations keep the sign.
            If Val(DR("ID_Druh") & "") = 2 And cboTypOperace.SelectedItem.DataValue = FT4000.TypOperace.UhradaFaktury Then
                LoadDokladInfo.Castka = LoadDokladInfo.Castka * -1
            End If
        Else
            ' When no row matches, the default is a zero amount with the main trading currency, so
            ' the prefill maps that currency's payment type.
            LoadDokladInfo.Castka = 0
            LoadDokladInfo.Ucel = ""
            LoadDokladInfo.IDMena = Core.Setting.SettingForMenaKurz.HlavniObchodniMena
        End If
        ' The reader and command are released before the function returns, whether or not a row
        ' was found.
        Core.NETCore.Database.Close(DR, CMD)
    End Function

    ''' <summary>
    ''' The handler is empty, so tab changes have no side effects.
    ''' </summary>
    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged

    End Sub
End Class
