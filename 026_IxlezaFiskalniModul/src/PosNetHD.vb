' Drives a form that prints a cash-register document on a PosNet fiscal printer, either an
' original deposit or withdrawal or a copy of one. A caller sets IDPokladniDoklad and
' iTypPokladnihoDokladu, then calls the public Nacist. Nacist reads the document's print type,
' fills both payment-type combos from the fiscal settings and loads the stored amount and purpose
' into the one visible tab. Print checks the input for an original and hands off to PrintVklad or
' PrintVyber, which call Core.Printing.Print with the document ID. All database reads use the
' shared Core connection and key on iIDPokladniDoklad.
Imports Core
Imports Infragistics.Win.UltraWinEditors
Imports System.Data.SqlClient
Imports Ixleza.Controls
Public Class PosNetHD

#Region "Enums"
    ''' <summary>
    ''' Carries the row that LoadDokladInfo reads; Nacist copies Castka and Ucel into the visible
    ''' tab.
    ''' </summary>
    Public Structure DokladInfo
        Dim Castka As Double
        Dim Ucel As String
        Dim IDMena As Integer
    End Structure
    ''' <summary>
    ''' The value of iTypPokladnihoDokladu picks which tab Nacist shows and which print routine
    ''' Print calls.
    ''' </summary>
    Public Enum TypPokladnihoDokladu
        PrijmovyPokladniDoklad = 1
        VydajovyPokladniDoklad = 2
    End Enum
    Public Enum TypOperace
        Zadny = -1
        VkladDoPokladny = 1
        VyberzPokladny = 2
    End Enum

#End Region
#Region "Variables"

    Dim FrmLoaded As Boolean = False
    ''' <summary>
    ''' Key for every query and print call. It stays -1 until IDPokladniDoklad is set, so it must be
    ''' set before Nacist runs.
    ''' </summary>
    Dim iIDPokladniDoklad As Integer = -1
    ''' <summary>
    ''' True when the public Nacist was asked for a copy; Print then skips all input checks.
    ''' </summary>
    Dim iPrintKopie As Boolean = False
    ''' <summary>
    ''' Set by GetKopieType during the public Nacist.
    ''' </summary>
    Dim iKopieType As Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu
    Public Property iTypPokladnihoDokladu As TypPokladnihoDokladu = TypPokladnihoDokladu.PrijmovyPokladniDoklad
    Private iPrintableCopy As Boolean = True

#End Region

#Region "Properties"

    Public ReadOnly Property PrintableCopy As Boolean
        Get
            Return iPrintableCopy
        End Get
    End Property


#End Region
#Region "Methods"
    Public Sub New()
        InitializeComponent()

    End Sub

    Public WriteOnly Property IDPokladniDoklad() As Integer
        Set(ByVal value As Integer)
            iIDPokladniDoklad = value
        End Set
    End Property

    ''' <summary>
    ''' Reads FiskalPrintType for the current document. A missing row, a negative value or any
    ''' exception gives 0. A NULL column becomes "" and Val("") is 0, so it also gives 0; a stored 3
    ''' returns 3, and -1 returns 0. The Finally block closes the reader and command on every path,
    ''' including the early returns.
    ''' </summary>
    Function GetKopieType() As Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Dim Rd As SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT  FiskalPrintType FROM DOKLADY_PrijmoveDoklady WITH (NOLOCK) " _
                                & "WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", iIDPokladniDoklad)
            Rd = cmd.ExecuteReader()

            If Rd.Read() Then
                If Val(Rd("FiskalPrintType") & "") > -1 Then
                    Return CInt(Val(Rd("FiskalPrintType") & ""))
                Else
                    Return 0
                End If
            Else
                Return 0
            End If

        Catch
            Return 0
        Finally
            NETCore.Database.Close(Rd, cmd)
        End Try

    End Function

    Private Sub FillComboFiskalType(cbo As UltraComboEditor)

        ' Cleared first, so calling Nacist again does not duplicate entries.
        cbo.Items.Clear()

        ' Each enabled Show flag adds one payment type with its display text, in this fixed order.
        ' The entry's DataValue is the enum value that is later passed to the printer call.
        Dim fset As Core.NETCore.Hardware.PosNet_FiskalSettings.Settings = Core.NETCore.Hardware.PosNet_FiskalSettings.LoadFiskalSettings()

        If fset.ShowPL0Cash Then
            cbo.Items.Add(Core.NETCore.Hardware.PosNetControl.FiskalPaymentType.PL2Hotove, "Hotově")
        End If

        If fset.ShowPL2Card Then
            cbo.Items.Add(Core.NETCore.Hardware.PosNetControl.FiskalPaymentType.PL5PlatebniKartou, "Karta")
        End If

        If fset.ShowPL3Check Then
            cbo.Items.Add(Core.NETCore.Hardware.PosNetControl.FiskalPaymentType.PL6Sek, "Šek")
        End If

        If fset.ShowPL4GiftVoucher Then
            cbo.Items.Add(Core.NETCore.Hardware.PosNetControl.FiskalPaymentType.PL7DarkovyPoukaz, "Dárkový poukaz")
        End If

        If fset.ShowPL5Credit Then
            cbo.Items.Add(Core.NETCore.Hardware.PosNetControl.FiskalPaymentType.PL8Kredit, "Kredit")
        End If

        If fset.ShowPL6Other Then
            cbo.Items.Add(Core.NETCore.Hardware.PosNetControl.FiskalPaymentType.PL9Ostatni, "Ostatní")
        End If

        If fset.ShowPL7Voucher Then
            cbo.Items.Add(Core.NETCore.Hardware.PosNetControl.FiskalPaymentType.PL10Poukaz, "Poukaz")
        End If

        If fset.ShowPL8ClientAccount Then
            cbo.Items.Add(Core.NETCore.Hardware.PosNetControl.FiskalPaymentType.PL11KlientskyUcet, "Klientský účet")
        End If

        ' Preselects the first shown type. If every flag is off, the combo stays empty and Print
        ' refuses an original with a message.
        If cbo.Items.Count > 0 Then
            cbo.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' iKopieType is taken from the database through GetKopieType, not from the KopieType argument.
    ''' </summary>
    Public Sub Nacist(ByVal printkopie As Boolean, ByVal KopieType As Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu)
        iPrintKopie = printkopie
        iKopieType = GetKopieType()

        FillComboFiskalType(cboVkladPaymentType)
        FillComboFiskalType(cboVyberPaymentType)

        Nacist()
    End Sub
    ''' <summary>
    ''' Shows only the tab that matches the document type and fills it from the stored row. Any
    ''' other type value leaves the tabs unchanged.
    ''' </summary>
    Private Sub Nacist()
        Dim Dokladinfo As DokladInfo = LoadDokladInfo()

        Select Case iTypPokladnihoDokladu
            Case TypPokladnihoDokladu.PrijmovyPokladniDoklad
                UltraTabControl1.Tabs("Vklad").Visible = True
                UltraTabControl1.Tabs("Vyber").Visible = False
                txtVkladUcel.Text = Dokladinfo.Ucel
                vkladCastka.Value = Dokladinfo.Castka
            Case TypPokladnihoDokladu.VydajovyPokladniDoklad
                UltraTabControl1.Tabs("Vklad").Visible = False
                UltraTabControl1.Tabs("Vyber").Visible = True
                txtVyberUcel.Text = Dokladinfo.Ucel
                vyberCastka.Value = Dokladinfo.Castka
        End Select

        ' For a copy, the None tab is displayed instead of the entry tab.
        If iPrintKopie Then
            UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("None")
        End If

        ' Set only after every control holds its loaded value.
        FrmLoaded = True

    End Sub
    ''' <summary>
    ''' An original needs a payment type and a purpose that is not blank after trimming; a copy
    ''' skips those checks.
    ''' </summary>
    Public Function Print() As Boolean
        ' Any path that reaches End Function without a Return, such as a type value outside both
        ' cases, yields False.
        Select Case iPrintKopie
            Case False
                Select Case iTypPokladnihoDokladu
                    Case TypPokladnihoDokladu.PrijmovyPokladniDoklad
                        If cboVkladPaymentType.SelectedItem Is Nothing Then
                            Ixleza.Controls.UI.MsgboxTranslated("Vyberte typ platby.", MsgBoxStyle.Information, Nothing, "")
                            Return False
                        End If
                        ' Trim makes a purpose that contains only spaces count as empty.
                        If Trim(txtVkladUcel.Text).Length > 0 Then
                            PrintVklad(iPrintKopie)
                            Return True
                        Else
                            Ixleza.Controls.UI.MsgboxTranslated("Zadejte popis účelu vkladu.", MsgBoxStyle.Information, Nothing, "")
                            Return False
                        End If
                    Case TypPokladnihoDokladu.VydajovyPokladniDoklad
                        If cboVyberPaymentType.SelectedItem Is Nothing Then
                            Ixleza.Controls.UI.MsgboxTranslated("Vyberte typ platby.", MsgBoxStyle.Information, Nothing, "")
                            Return False
                        End If
                        If Trim(txtVyberUcel.Text).Length > 0 Then
                            PrintVyber(iPrintKopie)
                            Return True
                        Else
                            Ixleza.Controls.UI.MsgboxTranslated("Zadejte popis účelu výběru.", MsgBoxStyle.Information, Nothing, "")
                            Return False
                        End If
                    End Select
            Case True
                Select Case iTypPokladnihoDokladu
                    Case TypPokladnihoDokladu.PrijmovyPokladniDoklad
                        PrintVklad(True)
                        Return True
                    Case TypPokladnihoDokladu.VydajovyPokladniDoklad
                        PrintVyber(True)
                        Return True
                End Select
        End Select

    End Function

    ''' <summary>
    ''' An original sends the amount, the selected payment type's DataValue and the purpose text;
    ''' Print has already ensured that SelectedItem is not Nothing. A copy reprints the document by
    ''' ID as TypNofiskal, whatever iKopieType holds.
    ''' </summary>
    Private Sub PrintVyber(ByVal PrintKopie As Boolean)
        If Not PrintKopie Then
            Core.Printing.Print.PrintVyberOnFiskal_PosNet(iIDPokladniDoklad,
                                              vyberCastka.Value, cboVyberPaymentType.SelectedItem.DataValue, txtVyberUcel.Text)
        Else
            Core.Printing.Print.PrintKopieOnFiskal_PosNet(iIDPokladniDoklad, Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu.TypNofiskal)
        End If

    End Sub
    ''' <summary>
    ''' Same split as PrintVyber, for a deposit: the original reads the Vklad tab's controls, and a
    ''' copy goes out as TypNofiskal.
    ''' </summary>
    Private Sub PrintVklad(ByVal PrintKopie As Boolean)
        If Not PrintKopie Then
            Core.Printing.Print.PrintVkladOnFiskal_PosNet(iIDPokladniDoklad,
                                              vkladCastka.Value, cboVkladPaymentType.SelectedItem.DataValue, txtVkladUcel.Text)
        Else
            Core.Printing.Print.PrintKopieOnFiskal_PosNet(iIDPokladniDoklad, Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu.TypNofiskal)
        End If


    End Sub

    ''' <summary>
    ''' Reads amount, purpose and currency from DOKLADY_PrijmoveDoklady for both document types.
    ''' Ucel is trimmed, and appending "" turns a NULL into an empty string. With no matching row it
    ''' returns amount 0, an empty purpose and the currency from
    ''' Core.Setting.SettingForMenaKurz.HlavniObchodniMena.
    ''' </summary>
    Private Function LoadDokladInfo() As DokladInfo
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(" SELECT ID_Druh,Castka,Ucel,ID_Mena FROM DOKLADY_PrijmoveDoklady where ID=@ID", NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", iIDPokladniDoklad)
        Dim Rd As SqlClient.SqlDataReader = cmd.ExecuteReader
        Dim info As DokladInfo
        If Rd.Read Then
            info.Castka = NETCore.Database.cSysnum(CStr(Rd("Castka")))
            info.Ucel = Trim((Rd("Ucel") & ""))
            info.IDMena = Val(Rd("ID_Mena") & "")
        Else
            info.Castka = 0
            info.Ucel = ""
            info.IDMena = Core.Setting.SettingForMenaKurz.HlavniObchodniMena
        End If
        NETCore.Database.Close(Rd, cmd)
        Return info
    End Function

    ''' <summary>
    ''' Switches the whole tab control at once, so every entry field inside it follows.
    ''' </summary>
    Public Sub EnableControls()
        UltraTabControl1.Enabled = True
    End Sub

    ''' <summary>
    ''' Counterpart of EnableControls.
    ''' </summary>
    Public Sub DisableControls()
        UltraTabControl1.Enabled = False
    End Sub
#End Region

End Class
