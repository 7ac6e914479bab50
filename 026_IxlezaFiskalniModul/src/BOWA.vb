' Drives a panel for entering a cash-register entry tied to one receipt or expense cash document,
' and for printing it or a copy of it. The caller sets the document type and document ID, then
' calls the public Nacist. It reads the stored print type, applies the fiscal settings to the
' payment-slot labels and editors, and hands over to the private Nacist, which fills the operation
' list and tabs. Choosing an operation loads the document's amount, purpose and currency from the
' database and puts the amount into the payment slot matched by currency. Print checks the input
' and passes a new entry or a copy request to the routines in Core.Printing.Print.
Imports System.Data.SqlClient
Imports Core.NETCore

Public Class BOWA
    Enum TypPokladnihoDokladu
        PrijmovyPokladniDoklad = 1
        VydajovyPokladniDoklad = 2
    End Enum


    ''' <summary>
    ''' Set at the end of the first load and never reset. Until then the operation handler ignores
    ''' selection changes, so selections made during that first load do not pull document data.
    ''' </summary>
    Private FrmLoaded As Boolean = False
    ''' <summary>
    ''' Document row ID read by GetKopieType and LoadDokladInfo and passed to every print call. It
    ''' stays -1 until the IDPokladniDoklad setter runs, so set it before calling Nacist.
    ''' </summary>
    Private iIDPokladniDoklad As Integer = -1
    ''' <summary>
    ''' True when the panel reprints a copy. It selects the locked, preselected path in the private
    ''' Nacist and the copy path in Print.
    ''' </summary>
    Private iPrintKopie As Boolean = False
    ''' <summary>
    ''' Print type read from the document row by GetKopieType during Nacist; in copy mode it decides
    ''' which operation is preselected.
    ''' </summary>
    Private iKopieType As Hardware.FiscalRegister.TypDatovehoStreamu
    ''' <summary>
    ''' Decides which operations and tabs the private Nacist offers, so it must be set before Nacist
    ''' is called.
    ''' </summary>
    Public Property iTypPokladnihoDokladu As TypPokladnihoDokladu = TypPokladnihoDokladu.PrijmovyPokladniDoklad
    Private iPrintableCopy As Boolean = False

    ''' <summary>
    ''' True only after a copy-mode load whose stored print type is 9. Types 2, 3 and 4 set it
    ''' False, and any other load leaves the previous value in place.
    ''' </summary>
    Public ReadOnly Property PrintableCopy() As Boolean
        Get
            PrintableCopy = iPrintableCopy
        End Get
    End Property



    ''' <summary>
    ''' Operation codes stored as the combo items' DataValue. Zadny is the placeholder at index 0,
    ''' and Print refuses to print when it is selected.
    ''' </summary>
    Enum TypOperace
        Zadny = -1
        VkladDoPokladny = 1
        VyberzPokladny = 2
        UhradaFaktury = 3
        UhradaPohledavky = 4
    End Enum


    ''' <summary>
    ''' Amount, purpose and currency ID of one document row, as returned by LoadDokladInfo to fill
    ''' the operation tabs.
    ''' </summary>
    Public Structure DokladInfo
        Dim Castka As Double
        Dim Ucel As String
        Dim IDMena As Integer
    End Structure

    Public WriteOnly Property IDPokladniDoklad() As Integer
        Set(ByVal value As Integer)
            iIDPokladniDoklad = value
        End Set
    End Property


    ''' <summary>
    ''' Returns the stored FiskalPrintType of the current document. Any value of -1 or below, a
    ''' missing row or any exception gives 0. The reader and command are closed in Finally on every
    ''' path.
    ''' </summary>
    Public Function GetKopieType() As Hardware.FiscalRegister.TypDatovehoStreamu
        Dim SQLCmd As New SqlClient.SqlCommand
        Dim SQLReader As SqlClient.SqlDataReader = Nothing

        SQLCmd.Connection = Database.Connection

        Try
            SQLCmd.CommandText = "SELECT  FiskalPrintType FROM DOKLADY_PrijmoveDoklady WITH (NOLOCK) WHERE ID=@ID"
            SQLCmd.Parameters.AddWithValue("@ID", iIDPokladniDoklad)

            SQLReader = SQLCmd.ExecuteReader

            If SQLReader.Read Then

                ' Appending an empty string turns DBNull into text so Val can parse it; Val
                ' returns 0 for text with no leading number, so a null column also yields 0.
                If Val(SQLReader.Item("FiskalPrintType") & "") > -1 Then
                    Return CInt(Val(SQLReader.Item("FiskalPrintType") & ""))
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch
            Return 0
        Finally
            Core.NETCore.Database.Close(SQLReader, SQLCmd)
        End Try

    End Function

    ''' <summary>
    ''' Entry point for loading the panel. It stores the copy flag, takes the print type from the
    ''' stored document via GetKopieType, and applies the fiscal settings before the private Nacist
    ''' builds the operation list.
    ''' </summary>
    Public Sub Nacist(ByVal printkopie As Boolean, ByVal KopieType As Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu)

        iPrintKopie = printkopie
        iKopieType = GetKopieType()

        ' Settings are loaded once here for labels and enabling; GetPlatidloBOWA loads them again
        ' on each call.
        Dim FiskalSettings As Hardware.BOWA_FiskalSettings.Settings = Hardware.BOWA_FiskalSettings.LoadFiskalSettings

        ' A non-blank slot description replaces both the deposit and withdrawal label texts, with
        ' " :" appended. A blank or whitespace-only description leaves the existing label text.
        If Trim(FiskalSettings.PopisPL1).Length > 0 Then
            lblVkladPL1.Text = FiskalSettings.PopisPL1 & " :"
            lblVyberPL1.Text = FiskalSettings.PopisPL1 & " :"
        End If

        If Trim(FiskalSettings.PopisPL2).Length > 0 Then
            lblVkladPL2.Text = FiskalSettings.PopisPL2 & " :"
            lblVyberPL2.Text = FiskalSettings.PopisPL2 & " :"
        End If

        If Trim(FiskalSettings.PopisPL3).Length > 0 Then
            lblVkladPL3.Text = FiskalSettings.PopisPL3 & " :"
            lblVyberPL3.Text = FiskalSettings.PopisPL3 & " :"
        End If

        If Trim(FiskalSettings.PopisPL4).Length > 0 Then
            lblVkladPL4.Text = FiskalSettings.PopisPL4 & " :"
            lblVyberPL4.Text = FiskalSettings.PopisPL4 & " :"
        End If

        If Trim(FiskalSettings.PopisPL5).Length > 0 Then
            lblVkladPL5.Text = FiskalSettings.PopisPL5 & " :"
            lblVyberPL5.Text = FiskalSettings.PopisPL5 & " :"
        End If

        If Trim(FiskalSettings.PopisPL6).Length > 0 Then
            lblVkladPL6.Text = FiskalSettings.PopisPL6 & " :"
            lblVyberPL6.Text = FiskalSettings.PopisPL6 & " :"
        End If

        If Trim(FiskalSettings.PopisPL7).Length > 0 Then
            lblVkladPL7.Text = FiskalSettings.PopisPL7 & " :"
            lblVyberPL7.Text = FiskalSettings.PopisPL7 & " :"
        End If

        If Trim(FiskalSettings.PopisPL8).Length > 0 Then
            lblVkladPL8.Text = FiskalSettings.PopisPL8 & " :"
            lblVyberPL8.Text = FiskalSettings.PopisPL8 & " :"
        End If

        ' PL16 only has its labels replaced here; unlike slots 1 to 8, this method does not change
        ' its editors' Enabled state.
        If Trim(FiskalSettings.PopisPL16).Length > 0 Then
            lblVkladPL16.Text = FiskalSettings.PopisPL16 & " :"
            lblVyberPL16.Text = FiskalSettings.PopisPL16 & " :"
        End If

        ' Each ShowPLn flag enables or disables the paired deposit and withdrawal editors
        ' together. GetPlatidloBOWA also skips slots whose flag is off, so a hidden slot never
        ' receives the loaded amount.
        If FiskalSettings.ShowPL1 Then
            vkladPL1.Enabled = True
            vyberPL1.Enabled = True
        Else
            vkladPL1.Enabled = False
            vyberPL1.Enabled = False
        End If

        If FiskalSettings.ShowPL2 Then
            vkladPL2.Enabled = True
            vyberPL2.Enabled = True
        Else
            vkladPL2.Enabled = False
            vyberPL2.Enabled = False
        End If

        If FiskalSettings.ShowPL3 Then
            vkladPL3.Enabled = True
            vyberPL3.Enabled = True
        Else
            vkladPL3.Enabled = False
            vyberPL3.Enabled = False
        End If

        If FiskalSettings.ShowPL4 Then
            vkladPL4.Enabled = True
            vyberPL4.Enabled = True
        Else
            vkladPL4.Enabled = False
            vyberPL4.Enabled = False
        End If

        If FiskalSettings.ShowPL5 Then
            vkladPL5.Enabled = True
            vyberPL5.Enabled = True
        Else
            vkladPL5.Enabled = False
            vyberPL5.Enabled = False
        End If

        If FiskalSettings.ShowPL6 Then
            vkladPL6.Enabled = True
            vyberPL6.Enabled = True
        Else
            vkladPL6.Enabled = False
            vyberPL6.Enabled = False
        End If

        If FiskalSettings.ShowPL7 Then
            vkladPL7.Enabled = True
            vyberPL7.Enabled = True
        Else
            vkladPL7.Enabled = False
            vyberPL7.Enabled = False
        End If

        If FiskalSettings.ShowPL8 Then
            vkladPL8.Enabled = True
            vyberPL8.Enabled = True
        Else
            vkladPL8.Enabled = False
            vyberPL8.Enabled = False
        End If

        ' Must run after iPrintKopie and iKopieType are set, because the private Nacist branches
        ' on both.
        Call Nacist()
    End Sub

    ''' <summary>
    ''' Rebuilds the operation list for the current document type. The placeholder always sits at
    ''' index 0 and two operations follow it, so indexes 1 and 2 mean different operations for
    ''' receipt and expense documents. In copy mode the stored print type then preselects one of
    ''' them and locks the combo.
    ''' </summary>
    Private Sub Nacist()

        cboTypOperace.Items.Clear()

        cboTypOperace.Items.Add(TypOperace.Zadny, "Vyberte typ operace ...")


        ' Example: for a receipt document index 1 is VkladDoPokladny and index 2 is
        ' UhradaPohledavky; for an expense document index 1 is VyberzPokladny and index 2 is
        ' UhradaFaktury.
        Select Case iTypPokladnihoDokladu
            Case TypPokladnihoDokladu.PrijmovyPokladniDoklad
                cboTypOperace.Items.Add(TypOperace.VkladDoPokladny, "Vklad do pokladny")
                cboTypOperace.Items.Add(TypOperace.UhradaPohledavky, "Úhrada pohledávky")
                Me.UltraTabControl1.Tabs("Vklad").Visible = True
                Me.UltraTabControl1.Tabs("Vyber").Visible = False
                Me.UltraTabControl1.Tabs("Uhrada").Visible = False

                Me.UltraTabControl1.Tabs("UhradaPohledavky").Visible = True

                Me.pnlKopieNotPosible.Visible = False
                Me.UltraTabControl1.Tabs("Warning").Visible = False

            Case TypPokladnihoDokladu.VydajovyPokladniDoklad
                cboTypOperace.Items.Add(TypOperace.VyberzPokladny, "Výdej z pokladny")
                cboTypOperace.Items.Add(TypOperace.UhradaFaktury, "Úhrada závazku (pohledávka mínusem)")
                Me.UltraTabControl1.Tabs("Vklad").Visible = False
                Me.UltraTabControl1.Tabs("Vyber").Visible = True
                Me.UltraTabControl1.Tabs("Uhrada").Visible = True

                Me.UltraTabControl1.Tabs("UhradaPohledavky").Visible = False
                Me.pnlKopieNotPosible.Visible = False
                Me.UltraTabControl1.Tabs("Warning").Visible = False

        End Select

        ' New-entry mode resets to the placeholder and the None tab and leaves the choice
        ' editable.
        If iPrintKopie = False Then
            cboTypOperace.SelectedIndex = 0
            UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("None")
            UltraTabControl1.Enabled = True
            UltraTabControl1.Visible = True

            Me.UltraTabControl1.Tabs("Warning").Visible = False
            Me.pnlKopieNotPosible.Visible = False
            Me.cboTypOperace.Enabled = True


        Else


            ' Stored types 2 and 3 select index 1, and types 4 and 9 select index 2. Only type 9
            ' hides the not-possible panel and marks the copy printable. Any other value,
            ' including the 0 GetKopieType returns on failure, changes no selection here.
            Select Case iKopieType

                Case 2
                    Me.cboTypOperace.SelectedIndex = 1
                    Me.UltraTabControl1.Tabs("Warning").Visible = False
                    Me.pnlKopieNotPosible.Visible = True
                    ' The None tab is set after the selection, so even if the selection handler
                    ' switches tabs, None ends up selected.
                    UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("None")
                    Me.iPrintableCopy = False

                Case 3
                    Me.cboTypOperace.SelectedIndex = 1
                    Me.UltraTabControl1.Tabs("Warning").Visible = False
                    UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("None")
                    Me.pnlKopieNotPosible.Visible = True
                    Me.iPrintableCopy = False

                Case 4

                    Me.cboTypOperace.SelectedIndex = 2
                    Me.UltraTabControl1.Tabs("Warning").Visible = False
                    UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("None")
                    Me.pnlKopieNotPosible.Visible = True
                    Me.iPrintableCopy = False

                Case 9

                    Me.cboTypOperace.SelectedIndex = 2
                    Me.UltraTabControl1.Tabs("Warning").Visible = False
                    UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("None")
                    Me.pnlKopieNotPosible.Visible = False
                    Me.iPrintableCopy = True


            End Select


            ' Locked so the preselected operation cannot be changed for a copy.
            Me.cboTypOperace.Enabled = False

        End If



        FrmLoaded = True
    End Sub

    ''' <summary>
    ''' Does nothing before the first load completes or when no item is selected. It reloads the
    ''' document row on every change, so the stored amount overwrites whatever is in the target
    ''' editor.
    ''' </summary>
    Private Sub cboTypOperace_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTypOperace.ValueChanged

        If FrmLoaded AndAlso cboTypOperace.SelectedItem IsNot Nothing Then

            Dim DokladInfo As DokladInfo

            DokladInfo = LoadDokladInfo()

            Select Case CInt(cboTypOperace.SelectedItem.DataValue)
                Case TypOperace.Zadny

                    UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("None")

                Case TypOperace.VkladDoPokladny

                    UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("Vklad")


                    txtVkladUcel.Text = DokladInfo.Ucel

                    ' Payment form 1 is always passed, so only the currency picks the slot.
                    ' Example: if ID_Mena equals IDMenaPL3, IDFormaUhradyPL3 is 1, ShowPL3 is on
                    ' and neither PL1 nor PL2 matches, the amount goes to vkladPL3. NotFound falls
                    ' back to PL16, the same as a PL16 match.
                    Select Case GetPlatidloBOWA(DokladInfo.IDMena, 1)

                        Case Hardware.BOWAControl.FormaPlatby.PL16

                            Me.vkladPL16.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.PL1

                            Me.vkladPL1.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.PL2

                            Me.vkladPL2.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.PL3

                            Me.vkladPL3.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.PL4

                            Me.vkladPL4.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.PL5

                            Me.vkladPL5.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.PL6

                            Me.vkladPL6.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.PL7

                            Me.vkladPL7.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.PL8

                            Me.vkladPL8.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.NotFound

                            Me.vkladPL16.Value = DokladInfo.Castka


                    End Select

                Case TypOperace.VyberzPokladny

                    UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("Vyber")

                    txtVyberUcel.Text = DokladInfo.Ucel

                    ' Uses the same slot lookup as deposits, but writes into the withdrawal
                    ' editors.
                    Select Case GetPlatidloBOWA(DokladInfo.IDMena, 1)

                        Case Hardware.BOWAControl.FormaPlatby.PL16

                            Me.vyberPL16.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.PL1

                            Me.vyberPL1.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.PL2

                            Me.vyberPL2.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.PL3

                            Me.vyberPL3.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.PL4

                            Me.vyberPL4.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.PL5

                            Me.vyberPL5.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.PL6

                            Me.vyberPL6.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.PL7

                            Me.vyberPL7.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.PL8

                            Me.vyberPL8.Value = DokladInfo.Castka

                        Case Hardware.BOWAControl.FormaPlatby.NotFound

                            Me.vyberPL16.Value = DokladInfo.Castka


                    End Select

                Case TypOperace.UhradaFaktury

                    UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("Uhrada")
                    ' When the row's ID_Druh is 2, LoadDokladInfo has already negated this amount
                    ' because this operation is selected.
                    uhradaCastka.Value = DokladInfo.Castka
                    uhradaucel.Text = DokladInfo.Ucel


                Case TypOperace.UhradaPohledavky


                    UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("UhradaPohledavky")
                    uhradaPohledavkyCastka.Value = DokladInfo.Castka
                    uhradapohledavkyucel.Text = DokladInfo.Ucel
            End Select


        End If

    End Sub

    ''' <summary>
    ''' Returns to the placeholder and the None tab. Once the form is loaded, the change also passes
    ''' through the handler's Zadny case.
    ''' </summary>
    Public Sub SetNoAction()
        cboTypOperace.SelectedIndex = 0
        UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("None")

    End Sub

    ''' <summary>
    ''' Returns True when a print routine was called and False when input is missing or no operation
    ''' applies. In new-entry mode the chosen tab's purpose text must be non-blank; copy mode makes
    ''' no such check. When no case matches, the Function returns the Boolean default, False.
    ''' </summary>
    Public Function Print() As Boolean

        Select Case Me.iPrintKopie

            Case False

                Select Case CInt(cboTypOperace.SelectedItem.DataValue)

                    Case TypOperace.VkladDoPokladny

                        If Trim(txtVkladUcel.Text).Length > 0 Then

                            PrintVklad(iPrintKopie)
                            Return True
                        Else
                            Ixleza.Controls.UI.MsgboxTranslated("Zadejte popis účelu vkladu.", MsgBoxStyle.Information, Nothing, "")
                            Return False
                        End If

                    Case TypOperace.VyberzPokladny

                        If Trim(txtVyberUcel.Text).Length > 0 Then

                            PrintVyber(iPrintKopie)
                            Return True
                        Else
                            Ixleza.Controls.UI.MsgboxTranslated("Zadejte popis účelu výběru.", MsgBoxStyle.Information, Nothing, "")
                            Return False
                        End If

                    Case TypOperace.UhradaFaktury

                        If Trim(uhradaucel.Text).Length > 0 Then

                            PrintUhrada(iPrintKopie)
                            Return True
                        Else
                            Ixleza.Controls.UI.MsgboxTranslated("Zadejte popis účelu úhrady.", MsgBoxStyle.Information, Nothing, "")
                            Return False
                        End If

                    Case TypOperace.UhradaPohledavky

                        If Trim(uhradapohledavkyucel.Text).Length > 0 Then

                            PrintUhradaPohledavky(iPrintKopie)
                            Return True
                        Else
                            Ixleza.Controls.UI.MsgboxTranslated("Zadejte popis účelu úhrady pohledávky.", MsgBoxStyle.Information, Nothing, "")
                            Return False
                        End If


                    Case TypOperace.Zadny

                        Ixleza.Controls.UI.MsgboxTranslated("Nemáte vybrán typ operace fiskálního modulu!", MsgBoxStyle.OkOnly, Nothing, "")

                        Return False
                End Select

            Case True

                ' Copy mode returns False when nothing is selected instead of reading DataValue.
                If cboTypOperace.SelectedItem Is Nothing Then Return False
                Select Case CInt(cboTypOperace.SelectedItem.DataValue)

                    Case TypOperace.VkladDoPokladny
                        ' PrintVklad and PrintVyber act only for new entries, so in copy mode
                        ' these two cases send nothing to print but still return True.
                        PrintVklad(True)
                        Return True

                    Case TypOperace.VyberzPokladny
                        PrintVyber(True)
                        Return True

                    Case TypOperace.UhradaFaktury
                        PrintUhrada(True)
                        Return True

                    Case TypOperace.UhradaPohledavky
                        PrintUhradaPohledavky(True)
                        Return True
                End Select

        End Select

    End Function
    ''' <summary>
    ''' Passes all nine withdrawal slot values (PL1 to PL8 and PL16) plus the purpose text to the
    ''' printing routine. When PrintKopie is True it does nothing.
    ''' </summary>
    Private Sub PrintVyber(ByVal PrintKopie As Boolean)
        If PrintKopie = False Then
            Core.Printing.Print.PrintVyberOnFiskal_BOWA(iIDPokladniDoklad, vyberPL1.Value, vyberPL2.Value, vyberPL3.Value, vyberPL4.Value, vyberPL5.Value, Me.vyberPL6.Value, Me.vyberPL7.Value, Me.vyberPL8.Value, Me.vyberPL16.Value, txtVyberUcel.Text)
        End If

    End Sub

    ''' <summary>
    ''' Passes all nine deposit slot values plus the purpose text to the printing routine. When
    ''' PrintKopie is True it does nothing.
    ''' </summary>
    Private Sub PrintVklad(ByVal PrintKopie As Boolean)
        If PrintKopie = False Then
            Core.Printing.Print.PrintVkladOnFiskal_BOWA(iIDPokladniDoklad, vkladPL1.Value, vkladPL2.Value, vkladPL3.Value, vkladPL4.Value, vkladPL5.Value, Me.vkladPL6.Value, Me.vkladPL7.Value, Me.vkladPL8.Value, Me.vkladPL16.Value, txtVkladUcel.Text)
        End If
    End Sub

    ''' <summary>
    ''' New entries go to the same routine as PrintUhradaPohledavky, but with this tab's amount,
    ''' which may be negative. Copies reprint the stored document with the A_TSKopie stream type.
    ''' </summary>
    Private Sub PrintUhrada(ByVal PrintKopie As Boolean)

        If PrintKopie = False Then
            Core.Printing.Print.PrintUhradaPohledavkyOnFiskal_BOWA(iIDPokladniDoklad, uhradaCastka.Value, uhradaucel.Text)
        Else
            Core.Printing.Print.PrintKopieOnFiskal_BOWA(iIDPokladniDoklad, Hardware.FiscalRegister.TypDatovehoStreamu.A_TSKopie)
        End If

    End Sub

    ''' <summary>
    ''' New entries send the receivable tab's amount and purpose; copies reprint the stored document
    ''' with the A_TSKopie stream type.
    ''' </summary>
    Private Sub PrintUhradaPohledavky(ByVal PrintKopie As Boolean)

        If PrintKopie = False Then
            Core.Printing.Print.PrintUhradaPohledavkyOnFiskal_BOWA(iIDPokladniDoklad, uhradaPohledavkyCastka.Value, uhradapohledavkyucel.Text)
        Else
            Core.Printing.Print.PrintKopieOnFiskal_BOWA(iIDPokladniDoklad, Hardware.FiscalRegister.TypDatovehoStreamu.A_TSKopie)
        End If

    End Sub

    ''' <summary>
    ''' Checks slots in fixed order, PL1 to PL8 and then PL16, and returns the first whose
    ''' configured currency and payment form match and whose Show flag is on. If two slots share a
    ''' currency, the earlier one wins. No match, or any exception while loading settings, gives
    ''' NotFound.
    ''' </summary>
    Private Function GetPlatidloBOWA(ByVal IDMena As Integer, ByVal IDFormaUhrady As Integer) As Hardware.BOWAControl.FormaPlatby
        Try

            Dim FiskalSettings As Hardware.BOWA_FiskalSettings.Settings = Hardware.BOWA_FiskalSettings.LoadFiskalSettings


            If FiskalSettings.IDMenaPL1 = IDMena And FiskalSettings.IDFormaUhradyPL1 = IDFormaUhrady And FiskalSettings.ShowPL1 Then
                Return Hardware.BOWAControl.FormaPlatby.PL1

            ElseIf FiskalSettings.IDMenaPL2 = IDMena And FiskalSettings.IDFormaUhradyPL2 = IDFormaUhrady And FiskalSettings.ShowPL2 Then
                Return Hardware.BOWAControl.FormaPlatby.PL2

            ElseIf FiskalSettings.IDMenaPL3 = IDMena And FiskalSettings.IDFormaUhradyPL3 = IDFormaUhrady And FiskalSettings.ShowPL3 Then
                Return Hardware.BOWAControl.FormaPlatby.PL3
            ElseIf FiskalSettings.IDMenaPL4 = IDMena And FiskalSettings.IDFormaUhradyPL4 = IDFormaUhrady And FiskalSettings.ShowPL4 Then
                Return Hardware.BOWAControl.FormaPlatby.PL4

            ElseIf FiskalSettings.IDMenaPL5 = IDMena And FiskalSettings.IDFormaUhradyPL5 = IDFormaUhrady And FiskalSettings.ShowPL5 Then
                Return Hardware.BOWAControl.FormaPlatby.PL5

            ElseIf FiskalSettings.IDMenaPL6 = IDMena And FiskalSettings.IDFormaUhradyPL6 = IDFormaUhrady And FiskalSettings.ShowPL6 Then
                Return Hardware.BOWAControl.FormaPlatby.PL6

            ElseIf FiskalSettings.IDMenaPL7 = IDMena And FiskalSettings.IDFormaUhradyPL7 = IDFormaUhrady And FiskalSettings.ShowPL7 Then
                Return Hardware.BOWAControl.FormaPlatby.PL7

            ElseIf FiskalSettings.IDMenaPL8 = IDMena And FiskalSettings.IDFormaUhradyPL8 = IDFormaUhrady And FiskalSettings.ShowPL8 Then
                Return Hardware.BOWAControl.FormaPlatby.PL8

            ElseIf FiskalSettings.IDMenaPL16 = IDMena And FiskalSettings.IDFormaUhradyPL16 = IDFormaUhrady And FiskalSettings.ShowPL16 Then
                Return Hardware.BOWAControl.FormaPlatby.PL16

            Else
                Return Hardware.BOWAControl.FormaPlatby.NotFound

            End If


        Catch ex As Exception
            Return Hardware.BOWAControl.FormaPlatby.NotFound
        End Try

    End Function

    ''' <summary>
    ''' Reads amount, purpose and currency for the current document. With no matching row it returns
    ''' amount 0, an empty purpose and the main trade currency from settings. The reader is closed
    ''' in Finally.
    ''' </summary>
    Private Function LoadDokladInfo() As DokladInfo

        Dim SQLCmd As New SqlCommand(" SELECT ID_Druh,Castka,Ucel,ID_Mena FROM DOKLADY_PrijmoveDoklady where ID=@ID", Database.Connection)
        SQLCmd.Parameters.AddWithValue("@ID", iIDPokladniDoklad)
        Dim SQLReader As SqlClient.SqlDataReader = SQLCmd.ExecuteReader
        Dim InfoAboutDoklad As DokladInfo

        Try
        If SQLReader.Read Then
            InfoAboutDoklad.Castka = Database.cSysnum(SQLReader.Item("Castka"))
            InfoAboutDoklad.Ucel = Trim(SQLReader.Item("Ucel") & "")
            ' A null currency column becomes empty text, and Val turns it into 0.
            InfoAboutDoklad.IDMena = CInt(Val(SQLReader.Item("ID_Mena") & ""))

            ' Example: a row with ID_Druh 2 and Castka 500, read while UhradaFaktury is selected,
            ' gives -500; any other pairing keeps the sign. And does not short-circuit, so both
            ' sides are evaluated; the handler only calls this with an item selected.
            If Val(SQLReader.Item("ID_Druh") & "") = 2 And Me.cboTypOperace.SelectedItem.DataValue = TypOperace.UhradaFaktury Then
                InfoAboutDoklad.Castka = InfoAboutDoklad.Castka * -1
            End If

        Else
            InfoAboutDoklad.Castka = 0.0
            InfoAboutDoklad.Ucel = ""
            InfoAboutDoklad.IDMena = Core.Setting.SettingForMenaKurz.HlavniObchodniMena
        End If

        Finally
        Database.Close(SQLReader, SQLCmd)
        End Try

        Return InfoAboutDoklad


    End Function

    ''' <summary>
    ''' Lets the caller unlock the operation choice and the tabs together.
    ''' </summary>
    Public Sub EnableControls()
        cboTypOperace.Enabled = True
        UltraTabControl1.Enabled = True
    End Sub

    ''' <summary>
    ''' Lets the caller lock the operation choice and the tabs together without changing the
    ''' selection.
    ''' </summary>
    Public Sub DisableControls()
        cboTypOperace.Enabled = False
        UltraTabControl1.Enabled = False
    End Sub
End Class
