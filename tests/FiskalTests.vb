' Tests drive the fiscal register's control window and three voucher print parts against a local
' register device that records each command it receives as a string array. The constructor logs in
' an admin user and points this computer's FM520.Port setting at the device's port. Dispose stops
' the device and deletes the settings and vouchers the tests wrote. Each test clicks toolbar items
' found by caption, and WithDialogs answers any modal box those clicks raise. Assertions then read
' Register.Record and the voucher rows. Tests add their own settings and vouchers before creating
' the window or part that reads them.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Core.NETCore.Hardware
Imports Druh = Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.FiskalniModul

''' <summary>
''' Main toolbar tool 'Fiskal' (Ixleza.FiskalniModul.FM520_Ovladani) and the fiscal parts that
''' 017's cash voucher print holds (FT4000, BOWA, PosNetHD), through 026's own code, against the
''' fiscal register stand-in (stubs/FiscalRegister) that this computer's port setting points at.
''' </summary>
<Collection("Start")>
Public Class FiskalTests
    Implements IDisposable

    ''' <summary>
    ''' Not ReadOnly because a test disposes the device and creates a new one on the same port while
    ''' the window is still open.
    ''' </summary>
    Private Register As New FiscalRegister.Device
    ''' <summary>
    ''' IDs added by Voucher, so that Dispose can delete each row a test inserted.
    ''' </summary>
    Private ReadOnly Vouchers As New List(Of Integer)

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Setting("FM520.Port", "127.0.0.1:" & Register.Port)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Register.Dispose()
        ' Deletes every setting row of this computer, not only FM520.Port, so values added by
        ' Setting in one test do not reach the next.
        Sql("DELETE FROM SYSTEM_FiskalSetting WHERE ComputerName=@p0", Environment.MachineName)
        For Each ID In Vouchers
            Sql("DELETE FROM DOKLADY_PrijmoveDoklady WHERE ID=@p0", ID)
        Next
    End Sub

#Region "Helpers"
    Private Shared Function Sql(Text As String, ParamArray Args() As Object) As Object
        Using cn = Core.NETCore.Database.Connection
            Dim cm As New SqlCommand(Text, cn)
            For i = 0 To Args.Length - 1
                cm.Parameters.AddWithValue("@p" & i, Args(i))
            Next
            Return cm.ExecuteScalar()
        End Using
    End Function

    Private Shared Sub Setting(Name As String, Value As String)
        ' Always inserts and never updates, so a second call with the same name adds another row.
        Sql("INSERT INTO SYSTEM_FiskalSetting (ComputerName, Nazev, Hodnota) VALUES (@p0, @p1, @p2)", Environment.MachineName, Name, Value)
    End Sub

    ''' <summary>A cash voucher (Druh 1 receipt, 2 expense) in currency 1.</summary>
    Private Function Voucher(Druh As Integer, Castka As Double, Ucel As String) As Integer
        ' SCOPE_IDENTITY returns the ID made by this batch's insert as a decimal, and CInt turns
        ' it into the voucher ID. PrintedOnFiskal is left out and stays NULL.
        Dim ID = CInt(Sql("INSERT INTO DOKLADY_PrijmoveDoklady (ID_Druh, Castka, Ucel, ID_Mena) VALUES (@p0, @p1, @p2, 1); SELECT SCOPE_IDENTITY()", Druh, Castka, Ucel))
        Vouchers.Add(ID)
        Return ID
    End Function

    ''' <summary>Opens the window as MainForm's RunModuleInternal does for 'Fiskal'.</summary>
    Private Shared Function Open() As FM520_Ovladani
        Dim F As New FM520_Ovladani
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>A fiscal part placed on a window, as 017's voucher print holds it.</summary>
    Private Shared Function Host(Of T As Control)(Part As T) As T
        ' The host form is shown but not kept. Each test closes it through FindForm, and the Using
        ' block disposes the part.
        Dim F As New Form
        F.Controls.Add(Part)
        F.Show()
        Return Part
    End Function

    ''' <summary>The toolbar or menu item of Caption.</summary>
    Private Shared Function Tool(F As Control, Caption As String) As ToolStripItem
        ' Finds captions in tool strips at any depth, including drop-down submenus. First throws
        ' if no item has that caption, so a renamed caption fails the test here.
        Return Strips(F).SelectMany(Function(s) Items(s.Items)).First(Function(i) i.Text = Caption)
    End Function

    Private Shared Function Strips(c As Control) As IEnumerable(Of ToolStrip)
        ' Depth first: the strips inside a child come before the child itself when the child is a
        ' strip.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) Strips(x).Concat(If(TypeOf x Is ToolStrip, {DirectCast(x, ToolStrip)}, {})))
    End Function

    Private Shared Function Items(c As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        ' Each item is followed by its drop-down items, in menu order.
        Return c.Cast(Of ToolStripItem).SelectMany(Function(i) {i}.Concat(If(TypeOf i Is ToolStripDropDownItem, Items(DirectCast(i, ToolStripDropDownItem).DropDownItems), {})))
    End Function

    ''' <summary>Runs Action, handing each modal window it opens to the next step; returns their count.</summary>
    Private Shared Function WithDialogs(Action As Action, ParamArray Steps() As Action(Of Form)) As Integer
        ' Boxes already handled stay in Seen, so a box that stays open across several ticks gets
        ' only one step.
        Dim Seen As New List(Of Form)
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      ' LastOrDefault takes the most recently opened modal box
                                      ' that is visible and not yet seen.
                                      Dim Box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Seen.Contains(f))
                                      If Box Is Nothing Then Return
                                      Seen.Add(Box)
                                      Dim [Step] As Action(Of Form) = AddressOf Close
                                      ' Boxes beyond the given steps are closed. With one step and
                                      ' two boxes, the first gets the step and the second gets
                                      ' Close.
                                      If Seen.Count <= Steps.Length Then [Step] = Steps(Seen.Count - 1)
                                      ' BeginInvoke queues the step on the UI thread, so it runs
                                      ' after the tick handler returns, in the box's own message
                                      ' loop.
                                      Box.BeginInvoke(New MethodInvoker(Sub() [Step](Box)))
                                  End Sub
            Tick.Start()
            ' Action blocks while a box it shows is modal, and that box's message loop keeps the
            ' timer ticking, which is how the steps reach it.
            Action()
            Tick.Stop()
        End Using
        ' The count of distinct boxes seen; tests compare it with 1 to show that exactly one box
        ' appeared.
        Return Seen.Count
    End Function

    Private Shared Sub Close(f As Form)
        f.Close()
    End Sub

    Private Shared Function Answer(Result As DialogResult) As Action(Of Form)
        ' Setting DialogResult on a modal form closes it, and ShowDialog returns that value to the
        ' code under test.
        Return Sub(f) f.DialogResult = Result
    End Function

    Private Function Last(Command As String) As String()
        ' Element 0 of a record is the command name and the rest are its arguments. Nothing is
        ' returned when the command was never sent.
        Return Register.Record.LastOrDefault(Function(r) r(0) = Command)
    End Function
#End Region

    <Fact>
    Public Sub Fiskal_OpensAShiftAndMakesTheDailyAndMonthlyClosures()
        Dim PC = Environment.MachineName
        Using F = Open()
            Dim Smena = Find(Of Control)(F, "lblPosledniSmena")
            Assert.Equal("žádná aktivní směna", Smena.Text)
            ' The Yes answers the one confirmation box; the shift is then read back through
            ' FM520Control for this computer.
            Assert.Equal(1, WithDialogs(Sub() Tool(F, "Otevřít novou směnu").PerformClick(), Answer(DialogResult.Yes)))
            Assert.NotNull(Last("SMENA"))
            Dim Shift = FM520Control.AktualniSmena(PC)
            Assert.Equal(Date.Today, Shift.Date)
            Assert.Equal(Shift.ToString, Smena.Text)

            ' The daily closure is dated by the open shift and ends it.
            Assert.Equal(1, WithDialogs(Sub() Tool(F, "Denní uzávěrka").PerformClick(), Answer(DialogResult.Yes)))
            Assert.Equal(Shift.ToString("yyyy-MM-dd HH:mm:ss"), Last("UZAVERKA_DENNI")(1))
            Assert.Equal("žádná aktivní směna", Smena.Text)
            Assert.Equal(FM520Control.PosledniDenniUzaverka(PC).ToString, Find(Of Control)(F, "lblPosledniDenniUzaverka").Text)

            Assert.Equal(1, WithDialogs(Sub() Tool(F, "Měsíční uzávěrka").PerformClick(), Answer(DialogResult.Yes)))
            Assert.NotNull(Last("UZAVERKA_MESICNI"))
            Assert.NotEqual("neprovedena měsíční uzávěrka", Find(Of Control)(F, "lblPosledniMesicniUzaverka").Text)
            ' Answered No: nothing is sent.
            Assert.Equal(1, WithDialogs(Sub() Tool(F, "Měsíční uzávěrka").PerformClick(), Answer(DialogResult.No)))
            ' SMENA, UZAVERKA_DENNI and UZAVERKA_MESICNI: the No answer added no fourth record.
            Assert.Equal(3, Register.Record.Length)
        End Using
    End Sub

    <Fact>
    Public Sub Fiskal_PrintsGrandTotalsChecksAndCopies_AndTakesAShiftPickedByHand()
        Using F = Open()
            Assert.Equal(1, WithDialogs(Sub() Tool(F, "Výpis Grand Totálů").PerformClick(),
                                        Sub(d)
                                            ' VB date literals are month/day/year, so #12/1/2026#
                                            ' is 1 December 2026 and goes out as "2026-12-01
                                            ' 00:00:00".
                                            Find(Of UltraDateTimeEditor)(d, "dtmOd").Value = #12/1/2026#
                                            Find(Of UltraDateTimeEditor)(d, "dtmDo").Value = #12/14/2026#
                                            Find(Of Button)(d, "btnOk").PerformClick()
                                        End Sub))
            Assert.Equal({"GRAND_TOTAL", "2026-12-01 00:00:00", "2026-12-14 00:00:00"}, Last("GRAND_TOTAL"))
            ' Clicked without WithDialogs, so these four commands are expected to open no modal
            ' box.
            For Each t In {"Kontrola denních sum", "Kontrola měsíčních sum", "Kopie poslední denní uzávěrky", "Kopie poslední měsíční uzávěrky"}
                Tool(F, t).PerformClick()
            Next
            ' The sequence comparison also checks order: commands reach the register in the order
            ' they were clicked.
            Assert.Equal({"GRAND_TOTAL", "KONTROLA_DENNI", "KONTROLA_MESICNI", "KOPIE_DENNI", "KOPIE_MESICNI"}, Register.Record.Select(Function(r) r(0)))

            ' A double click on the shift label sets the open shift; only the stored date changes.
            Dim Smena = Find(Of Control)(F, "lblPosledniSmena")
            ' OnDoubleClick is protected, so it is called by reflection; it raises the label's
            ' DoubleClick handlers.
            Assert.Equal(1, WithDialogs(Sub() GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Smena, {EventArgs.Empty}),
                                        Sub(d)
                                            Find(Of UltraDateTimeEditor)(d, "dtmSmena").Value = #12/14/2026#
                                            Find(Of Button)(d, "btnOk").PerformClick()
                                        End Sub))
            Assert.Equal(#12/14/2026#, FM520Control.AktualniSmena(Environment.MachineName).Date)
            ' Still five records: choosing the shift by hand sends nothing to the register.
            Assert.Equal(5, Register.Record.Length)
        End Using
    End Sub

    <Fact>
    Public Sub Fiskal_WithoutTheRegisterOnlyInitIsOffered_UntilInitSucceeds()
        ' The port is saved before disposing, so the new device at 443 listens where FM520.Port
        ' already points.
        Dim Port = Register.Port
        Register.Dispose()
        Dim F As FM520_Ovladani = Nothing
        ' The start's test fails: the user is told, and every command but Init is off.
        Assert.Equal(1, WithDialogs(Sub() F = Open(), Answer(DialogResult.OK)))
        Using F
            Assert.False(Tool(F, "Otevřít novou směnu").Enabled)
            Assert.False(Tool(F, "Kopie poslední denní uzávěrky").Enabled)
            Assert.True(Tool(F, "Inicializace modulu").Enabled)

            Register = New FiscalRegister.Device(Port)
            Tool(F, "Inicializace modulu").PerformClick()
            Assert.True(Tool(F, "Otevřít novou směnu").Enabled)
            Assert.True(Tool(F, "Kopie poslední denní uzávěrky").Enabled)
            ' Single shows that Init was the only command sent once the device was back.
            Assert.Equal("INIT", Register.Record.Single()(0))
        End Using
    End Sub

    <Fact>
    Public Sub FT4000_PrintsACashDepositInTheCurrencysPaymentType()
        ' The setting stores the enum's integer value as text.
        Setting("FT4000.Mena_1", CInt(FT4000_FiskalSettings.TypPlatidla.Hotovost).ToString)
        Dim ID = Voucher(1, 250, "Vklad na drobné")
        Using C = Host(New FT4000)
            C.IDPokladniDoklad = ID
            C.Nacist(False, Druh.Kopie)
            ' Choosing entry 1 of the operation list is what puts the voucher amount into
            ' vkladHotovost.
            Find(Of UltraComboEditor)(C, "cboTypOperace").SelectedIndex = 1
            Assert.Equal(250.0, CDbl(Find(Of UltraNumericEditor)(C, "vkladHotovost").Value))
            Assert.True(C.Print())
            C.FindForm.Close()
        End Using
        ' The amount goes out with two decimals, so 250 becomes "250.00".
        Assert.Equal({"VKLAD", CStr(ID), "Vklad na drobné", "Hotovost=250.00"}, Register.Record.Single())
        ' A successful print marks the voucher row, setting PrintedOnFiskal to 1 and writing
        ' FiskalPrintType.
        Assert.Equal(1, CInt(Sql("SELECT PrintedOnFiskal FROM DOKLADY_PrijmoveDoklady WHERE ID=@p0", ID)))
        Assert.Equal(2, CInt(Sql("SELECT FiskalPrintType FROM DOKLADY_PrijmoveDoklady WHERE ID=@p0", ID)))
    End Sub

    <Fact>
    Public Sub FT4000_AVoucherTheRegisterDidNotTakeStaysUnmarked()
        Dim ID = Voucher(1, 40, "Vklad")
        ' With no device listening, Print fails and shows one box, which is answered OK.
        Register.Dispose()
        Using C = Host(New FT4000)
            C.IDPokladniDoklad = ID
            C.Nacist(False, Druh.Kopie)
            Find(Of UltraComboEditor)(C, "cboTypOperace").SelectedIndex = 1
            Assert.Equal(1, WithDialogs(Sub() C.Print(), Answer(DialogResult.OK)))
            C.FindForm.Close()
        End Using
        ' PrintedOnFiskal keeps the NULL that Voucher left, because the failed print writes
        ' nothing.
        Assert.True(IsDBNull(Sql("SELECT PrintedOnFiskal FROM DOKLADY_PrijmoveDoklady WHERE ID=@p0", ID)))
    End Sub

    ''' <summary>
    ''' A withdrawal already on the FT4000 register: 017's expense voucher print offers a copy, whose
    ''' operation it does not name, so printing fails and sends nothing.
    ''' </summary>
    <Fact>
    Public Sub FT4000_AVoucherAlreadyOnTheRegisterIsNotSentAgain()
        Setting("Fiskal.PouzivatFiskalniModul", "1")
        Setting("Fiskal.FiskalType", CInt(Core.NETCore.Hardware.FiscalRegister.FiskalType.Varos).ToString)
        Dim ID = Voucher(2, 120, "Nákup")
        ' The row is marked as already printed before the print form loads it.
        Sql("UPDATE DOKLADY_PrijmoveDoklady SET PrintedOnFiskal=1, FiskalPrintType=3 WHERE ID=@p0", ID)
        Using F As New IxleZa.Pokladna.Tisk_VydajovyDoklad(ID)
            Assert.False(Find(Of FT4000)(F, "FT40001").Print())
        End Using
        ' Nothing reached the register, not even a copy.
        Assert.Empty(Register.Record)
    End Sub

    <Fact>
    Public Sub BOWA_AnInvoicePaymentGoesOutNegative_AndItsCopyIsPrintable()
        Dim ID = Voucher(2, 150, "Úhrada faktury 7")
        Using C = Host(New BOWA With {.iTypPokladnihoDokladu = BOWA.TypPokladnihoDokladu.VydajovyPokladniDoklad})
            C.IDPokladniDoklad = ID
            C.Nacist(False, Druh.Kopie)
            Find(Of UltraComboEditor)(C, "cboTypOperace").SelectedIndex = 2
            ' For an expense voucher, entry 2 shows the amount negated: 150 becomes -150.
            Assert.Equal(-150.0, CDbl(Find(Of UltraNumericEditor)(C, "uhradaCastka").Value))
            Assert.True(C.Print())
            C.FindForm.Close()
        End Using
        Assert.Equal({"UHRADA", CStr(ID), "Úhrada faktury 7", "PL16=-150.00"}, Register.Record.Single())

        ' Printed once: the voucher is offered as a copy of the payment and goes out as one.
        Using C = Host(New BOWA With {.iTypPokladnihoDokladu = BOWA.TypPokladnihoDokladu.VydajovyPokladniDoklad})
            C.IDPokladniDoklad = ID
            ' Loaded with True after the first print marked the row, so the part offers a copy
            ' instead of a new payment.
            C.Nacist(True, Druh.Kopie)
            Assert.True(C.PrintableCopy)
            Assert.True(C.Print())
            C.FindForm.Close()
        End Using
        ' The copy is the second record, after UHRADA.
        Assert.Equal({"KOPIE", CStr(ID), "A_TSKopie"}, Register.Record.Last())
    End Sub

    <Fact>
    Public Sub PosNetHD_PrintsAWithdrawalInThePaymentTypeChosen_AndNothingWithoutAPurpose()
        ' The two settings turn on the two payment types counted at 531.
        Setting("PosNet.ShowPL0Cash", "1")
        Setting("PosNet.ShowPL2Card", "1")
        ' An empty purpose makes the first Print fail with one box and send nothing.
        Dim ID = Voucher(2, 80, "")
        Using C = Host(New PosNetHD With {.iTypPokladnihoDokladu = PosNetHD.TypPokladnihoDokladu.VydajovyPokladniDoklad})
            C.IDPokladniDoklad = ID
            C.Nacist(False, Druh.Kopie)
            Dim Cbo = Find(Of UltraComboEditor)(C, "cboVyberPaymentType")
            Assert.Equal(2, Cbo.Items.Count)
            Assert.Equal(1, WithDialogs(Sub() Assert.False(C.Print()), Answer(DialogResult.OK)))
            Assert.Empty(Register.Record)

            Find(Of Control)(C, "txtVyberUcel").Text = "Kancelářské potřeby"
            ' Entry 1 of the payment types decides the "PL5" key in the record below.
            Cbo.SelectedIndex = 1
            Assert.True(C.Print())
            C.FindForm.Close()
        End Using
        Assert.Equal({"VYBER", CStr(ID), "Kancelářské potřeby", "PL5=80.00"}, Register.Record.Single())
    End Sub
End Class
