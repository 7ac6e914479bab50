' A form for operating a fiscal device through an FM520Control built from saved serial port
' settings. On construction it tests communication and, depending on the result, enables or
' disables the toolbar actions. Each action opens the connection if needed, runs one device
' command, reports any status other than OK_WithESC, and closes the connection again. After a
' successful shift opening or closing, the form writes the new date into FM520Control's
' per-computer shift and closing dates, keyed by computer name, and refreshes the labels from
' them.
Imports Ixleza.Controls
Imports Core.NETCore.Hardware

Public Class FM520_Ovladani

    ''' <summary>
    ''' Device connection created in Nacist and used by every action. The port is reopened on demand
    ''' and closed after each command.
    ''' </summary>
    Private fiskal As FM520Control

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Nacist()

    End Sub

    ''' <summary>
    ''' Builds the connection from the stored port settings, then decides whether the module is
    ''' usable. The labels are refreshed whether or not the device answered.
    ''' </summary>
    Private Sub Nacist()
        Dim NavratovyStav As FM520Control.NavratovyStav

        Dim navrat As FM520_SerialPortSettings.SerialPortSettings = FM520_SerialPortSettings.LoadSerPortSettings()
        fiskal = New FM520Control(navrat.Port, navrat.Baud, navrat.DataBits, navrat.StopBits, navrat.Parity, navrat.HandShake, navrat.TimeOutInterval)

        ' Only OK_WithESC counts as success here and in every action below; any other status
        ' disables the device actions.
        NavratovyStav = fiskal.TestKomunikace
        If NavratovyStav <> FM520Control.NavratovyStav.OK_WithESC Then
            ' This path turns the status into text with GetErrorString, while the actions below
            ' show only the enum name via ToString.
            MsgboxTranslated("Inicializace modulu se nezdařila. Popis chyby : " & FM520Control.GetErrorString(NavratovyStav), MsgBoxStyle.OkOnly, Nothing, "")
            FunctionDisable()
        Else
            FunctionEnable()
        End If

        NacistInfo()

    End Sub

    ''' <summary>
    ''' Fills the three labels from the per-computer dates. A year of 1900 marks "no value". For
    ''' example, a shift date of 1.1.1900 shows "žádná aktivní směna", while any other year shows
    ''' the date converted to text.
    ''' </summary>
    Private Sub NacistInfo()
        If FM520Control.AktualniSmena(FiscalRegister.GetComputerInfo.ComputerName).Year <> 1900 Then
            lblPosledniSmena.Text = FM520Control.AktualniSmena(FiscalRegister.GetComputerInfo.ComputerName)
        Else : lblPosledniSmena.Text = "žádná aktivní směna"
        End If
        If FM520Control.PosledniDenniUzaverka(FiscalRegister.GetComputerInfo.ComputerName).Year <> 1900 Then
            lblPosledniDenniUzaverka.Text = FM520Control.PosledniDenniUzaverka(FiscalRegister.GetComputerInfo.ComputerName)
        Else : lblPosledniDenniUzaverka.Text = "neprovedena denní uzávěrka"
        End If
        If FM520Control.PosledniMesicniUzaverka(FiscalRegister.GetComputerInfo.ComputerName).Year <> 1900 Then
            lblPosledniMesicniUzaverka.Text = FM520Control.PosledniMesicniUzaverka(FiscalRegister.GetComputerInfo.ComputerName)
        Else : lblPosledniMesicniUzaverka.Text = "neprovedena měsíční uzávěrka"
        End If
    End Sub

    ''' <summary>
    ''' Toggles the same eight tools as FunctionDisable. "InitModul" is in neither list, so it stays
    ''' usable after a failed test and can re-enable the rest through InitModul.
    ''' </summary>
    Private Sub FunctionEnable()
        Me.UltraToolbarsManager1.Tools.Item("OpenSmena").SharedProps.Enabled = True
        Me.UltraToolbarsManager1.Tools.Item("UzavDen").SharedProps.Enabled = True
        Me.UltraToolbarsManager1.Tools.Item("UzavMes").SharedProps.Enabled = True
        Me.UltraToolbarsManager1.Tools.Item("VypisGrand").SharedProps.Enabled = True
        Me.UltraToolbarsManager1.Tools.Item("KontrolaDenSum").SharedProps.Enabled = True
        Me.UltraToolbarsManager1.Tools.Item("KontrolaMesSum").SharedProps.Enabled = True
        Me.UltraToolbarsManager1.Tools.Item("KopieDenniUzav").SharedProps.Enabled = True
        Me.UltraToolbarsManager1.Tools.Item("KopieMesUzav").SharedProps.Enabled = True
    End Sub

    Private Sub FunctionDisable()
        Me.UltraToolbarsManager1.Tools.Item("OpenSmena").SharedProps.Enabled = False
        Me.UltraToolbarsManager1.Tools.Item("UzavDen").SharedProps.Enabled = False
        Me.UltraToolbarsManager1.Tools.Item("UzavMes").SharedProps.Enabled = False
        Me.UltraToolbarsManager1.Tools.Item("VypisGrand").SharedProps.Enabled = False
        Me.UltraToolbarsManager1.Tools.Item("KontrolaDenSum").SharedProps.Enabled = False
        Me.UltraToolbarsManager1.Tools.Item("KontrolaMesSum").SharedProps.Enabled = False
        Me.UltraToolbarsManager1.Tools.Item("KopieDenniUzav").SharedProps.Enabled = False
        Me.UltraToolbarsManager1.Tools.Item("KopieMesUzav").SharedProps.Enabled = False
    End Sub

    ''' <summary>
    ''' Closes the device connection and drops the reference before closing the form.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        fiskal.Close()
        fiskal = Nothing
        Me.Close()
    End Sub

    ''' <summary>
    ''' Dispatches on the tool Key. The keys must match the ones used in FunctionEnable and
    ''' FunctionDisable; unknown keys are ignored.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "OpenSmena" : OtevritSmenu()
            Case "UzavDen" : DenniUzaverka()
            Case "UzavMes" : MesicniUzaverka()
            Case "VypisGrand" : VypisGrandTotalu()
            Case "InitModul" : InitModul()
            Case "KontrolaDenSum" : KontrolDennichSum()
            Case "KontrolaMesSum" : KontrolMesicnichSum()
            Case "KopieDenniUzav" : KopieDenniUzaverky()
            Case "KopieMesUzav" : KopieMesicniUzaverky()

        End Select
    End Sub

    ''' <summary>
    ''' Prints a copy of the last daily closing. Like the other simple actions, it follows the same
    ''' open, call, report, close sequence.
    ''' </summary>
    Private Sub KopieDenniUzaverky()
        Dim NavratovyStav As FM520Control.NavratovyStav
        If fiskal.IsOpen = False Then fiskal.Open()
        NavratovyStav = fiskal.KopiePosledniDenniUzaverky()
        If NavratovyStav <> FM520Control.NavratovyStav.OK_WithESC Then
            MsgboxTranslated("Chyba : " & NavratovyStav.ToString, MsgBoxStyle.OkOnly, Nothing, "")
        End If
        fiskal.Close()
    End Sub

    Private Sub KopieMesicniUzaverky()
        Dim NavratovyStav As FM520Control.NavratovyStav
        If fiskal.IsOpen = False Then fiskal.Open()
        NavratovyStav = fiskal.KopiePosledniMesicniUzaverky()
        If NavratovyStav <> FM520Control.NavratovyStav.OK_WithESC Then
            MsgboxTranslated("Chyba : " & NavratovyStav.ToString, MsgBoxStyle.OkOnly, Nothing, "")
        End If
        fiskal.Close()
    End Sub

    ''' <summary>
    ''' Asks for a date range and prints totals for it. The device is called only if the dialog
    ''' returns OK.
    ''' </summary>
    Private Sub VypisGrandTotalu()
        Dim NavratovyStav As FM520Control.NavratovyStav

        Dim vyb As VyberDatum = New VyberDatum

        vyb.ShowDialog()

        ' The port is opened before the dialog result is checked, so a cancelled dialog still
        ' opens and then closes the connection.
        If fiskal.IsOpen = False Then fiskal.Open()

        If vyb.DialogResult = DialogResult.OK Then
            NavratovyStav = fiskal.VypisCelkovychSouctuOdDo(vyb.DatumOd, vyb.DatumDo)
            If NavratovyStav <> FM520Control.NavratovyStav.OK_WithESC Then
                MsgboxTranslated("Chyba : " & NavratovyStav.ToString, MsgBoxStyle.OkOnly, Nothing, "")
            End If
        End If
        vyb.Dispose()

        fiskal.Close()
    End Sub

    ''' <summary>
    ''' After a Yes answer, runs the monthly closing dated now. On success, it records now as the
    ''' last monthly closing for this computer.
    ''' </summary>
    Private Sub MesicniUzaverka()
        Dim NavratovyStav As FM520Control.NavratovyStav
        If MsgboxTranslated("Přejete si provést měsíční uzávěrku ke dni : " & Now.ToString, MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            If fiskal.IsOpen = False Then fiskal.Open()

            NavratovyStav = fiskal.MesicniUzaverka(Now)

            If NavratovyStav <> FM520Control.NavratovyStav.OK_WithESC Then
                MsgboxTranslated("Chyba : " & NavratovyStav.ToString, MsgBoxStyle.OkOnly, Nothing, "")
            Else
                FM520Control.PosledniMesicniUzaverka(FiscalRegister.GetComputerInfo.ComputerName) = Now
                NacistInfo()
            End If
        End If

        ' This runs whichever answer was given, including when the port was never opened in this
        ' call.
        fiskal.Close()
    End Sub

    ''' <summary>
    ''' The confirmation text and the command both use the current shift date stored for this
    ''' computer, not the current time.
    ''' </summary>
    Private Sub DenniUzaverka()
        Dim NavratovyStav As FM520Control.NavratovyStav
        If MsgboxTranslated("Přejete si provést denní uzávěrku ke dni : " & FM520Control.AktualniSmena(FiscalRegister.GetComputerInfo.ComputerName).ToString, MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            If fiskal.IsOpen = False Then fiskal.Open()

            NavratovyStav = fiskal.DenniUzaverka(FM520Control.AktualniSmena(FiscalRegister.GetComputerInfo.ComputerName))

            If NavratovyStav <> FM520Control.NavratovyStav.OK_WithESC Then
                MsgboxTranslated("Chyba : " & NavratovyStav.ToString, MsgBoxStyle.OkOnly, Nothing, "")
            Else
                ' On success, the current shift is cleared and the daily closing is stamped with
                ' now, so a new shift must be opened before the next daily closing.
                FM520Control.AktualniSmena(FiscalRegister.GetComputerInfo.ComputerName) = Nothing
                FM520Control.PosledniDenniUzaverka(FiscalRegister.GetComputerInfo.ComputerName) = Now
                NacistInfo()
            End If
        End If
        fiskal.Close()
    End Sub

    Private Sub KontrolDennichSum()
        Dim NavratovyStav As FM520Control.NavratovyStav
        If fiskal.IsOpen = False Then fiskal.Open()
        NavratovyStav = fiskal.KontrolaDennichSum()
        If NavratovyStav <> FM520Control.NavratovyStav.OK_WithESC Then
            MsgboxTranslated("Chyba : " & NavratovyStav.ToString, MsgBoxStyle.OkOnly, Nothing, "")
        End If
        fiskal.Close()
    End Sub

    Private Sub KontrolMesicnichSum()
        Dim NavratovyStav As FM520Control.NavratovyStav
        If fiskal.IsOpen = False Then fiskal.Open()
        NavratovyStav = fiskal.KontrolaMesicnichSum()
        If NavratovyStav <> FM520Control.NavratovyStav.OK_WithESC Then
            MsgboxTranslated("Chyba : " & NavratovyStav.ToString, MsgBoxStyle.OkOnly, Nothing, "")
        End If
        fiskal.Close()
    End Sub

    ''' <summary>
    ''' Opens a shift at the current time. Unlike the closings, the port is opened before the user
    ''' is asked.
    ''' </summary>
    Private Sub OtevritSmenu()
        Dim NavratovyStav As FM520Control.NavratovyStav
        If fiskal.IsOpen = False Then fiskal.Open()
        If MsgboxTranslated("Otevřít směnu " & Now.ToString & " ? ", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            NavratovyStav = fiskal.OtevritSmenu(Now)
            If NavratovyStav <> FM520Control.NavratovyStav.OK_WithESC Then
                MsgboxTranslated("Chyba : " & NavratovyStav.ToString, MsgBoxStyle.OkOnly, Nothing, "")
            Else
                ' The stored shift date is only updated when the device accepts the command, so
                ' the label never shows a shift the device refused.
                FM520Control.AktualniSmena(FiscalRegister.GetComputerInfo.ComputerName) = Now
                NacistInfo()
            End If
        End If
        fiskal.Close()
    End Sub

    ''' <summary>
    ''' Sends the device Init command. The result re-enables or disables the toolbar actions, the
    ''' same way the startup test does.
    ''' </summary>
    Private Sub InitModul()
        Dim NavratovyStav As FM520Control.NavratovyStav
        If fiskal.IsOpen = False Then fiskal.Open()
        NavratovyStav = fiskal.Init()
        If NavratovyStav = FM520Control.NavratovyStav.OK_WithESC Then
            FunctionEnable()
        Else
            MsgboxTranslated("Chyba : " & NavratovyStav.ToString, MsgBoxStyle.OkOnly, Nothing, "")
            FunctionDisable()
        End If
        fiskal.Close()
    End Sub

    ''' <summary>
    ''' Double-clicking the shift label lets the user pick an open shift by hand. This changes only
    ''' the stored date; no command is sent to the device.
    ''' </summary>
    Private Sub lblPosledniSmena_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPosledniSmena.DoubleClick
        Dim vyb As VyberOtevrenouSmenu = New VyberOtevrenouSmenu
        vyb.ShowDialog()

        If vyb.DialogResult = DialogResult.OK Then
            FM520Control.AktualniSmena(FiscalRegister.GetComputerInfo.ComputerName) = vyb.AktualniSmena
            NacistInfo()
        End If
        vyb.Dispose()

    End Sub

End Class
