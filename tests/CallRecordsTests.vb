' Exercises the call-records screens against the database that the Core connection points to. Each
' test inserts partner and call rows, stores a PBX type in the global setting table, then opens
' either the list by date or the whole form and checks grid cells. Its Finally block deletes those
' rows and the setting again. Value is the only route to SQL, and SetPBXType and AddRecord build
' on it. UI work is pumped with Application.DoEvents, and dialogs that run their own message loop
' are driven from a WinForms Timer whose ticks arrive inside that loop.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Core.NETCore.Hardware.PBX
Imports Infragistics.Win.UltraWinGrid
Imports ixleza.callrecords

''' <summary>
''' Menu key KONTAKTY_HOVORY (frmCallRecords) through 014's own code on the SQL Server stand-in:
''' the list by date (SeznamDatum), hosted as frmCallRecords hosts it, with its search and the
''' player that keeps a note on each record; and frmCallRecords itself with the list by customer
''' (SeznamZákazník) on its second tab, where 046's ctlPartner picks the customer.
''' </summary>
<Collection("Start")>
Public Class CallRecordsTests

    ''' <summary>
    ''' Key of the Z_SYSTEM_GLOBAL_SETTING row in which the PBX type is stored; tests write it
    ''' through SetPBXType and delete it in Finally.
    ''' </summary>
    Private Const PBXTypeSetID As Integer = 200002001

    Public Sub New(Fixture As StartFixture)
        ' The user, main form and language are set before any form is built, so the grid captions
        ' asserted below come out in the cs language.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
    End Sub

#Region "Helpers"
    ''' <summary>
    ''' Runs one batch and returns the first column of its first row, or Nothing when the batch
    ''' yields no result set, as the DELETE-only batches do.
    ''' </summary>
    Private Shared Function Value(Sql As String, ParamArray Args As Object()) As Object
        Using cn = Core.NETCore.Database.Connection
            Using cmd As New SqlCommand(Sql, cn)
                ' Arguments are bound by position: Args(0) becomes @P0, Args(1) becomes @P1, and
                ' so on, so each SQL string must use the same order.
                For i = 0 To Args.Length - 1
                    cmd.Parameters.AddWithValue("@P" & i, Args(i))
                Next
                ' For INSERT ... SELECT SCOPE_IDENTITY() this is the new ID as a decimal, which
                ' callers narrow with CInt.
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Private Shared Sub SetPBXType(Type As PBXInterfaceType)
        ' Deleting before inserting keeps exactly one row for the key, whatever an earlier run
        ' left behind; the enum goes in as its integer written as text.
        Value("DELETE Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=@P0; INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (@P0, @P1)", PBXTypeSetID, CStr(CInt(Type)))
    End Sub

    Private Shared Function AddRecord(IDKontakt As Integer, Datum As Date, FileName As String, Volajici As String, Smer As Integer, Optional Recording As Byte() = Nothing) As Integer
        ' A Nothing recording is sent as DBNull, because AddWithValue with Nothing would not pass
        ' SQL NULL. The callee number is the same fixed value for every record.
        Return CInt(Value("INSERT INTO PHONE_CallsRecords (Datum, IDKontakt, FileName, CisloVolaneho, CisloVolajiciho, Smer, CallRecord) VALUES (@P0, @P1, @P2, N'222333444', @P3, @P4, @P5); SELECT SCOPE_IDENTITY()",
                               Datum, IDKontakt, FileName, Volajici, Smer, If(Recording, CType(DBNull.Value, Object))))
    End Function

    ''' <summary>The first tab of frmCallRecords: the list by date, loaded as frmCallRecords loads it.</summary>
    Private Shared Function Open() As Form
        ' The list is loaded before the form is shown, and DoEvents then lets the grid finish its
        ' pending layout before callers read rows.
        Dim F As New Form With {.Width = 1144, .Height = 604, .ShowInTaskbar = False}
        Dim Seznam As New SeznamDatum With {.Name = "SeznamDatum1", .Dock = DockStyle.Fill}
        F.Controls.Add(Seznam)
        Seznam.Nacist()
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>
    ''' Rows are read in grid order, so a test can assert on sorting as well as on content.
    ''' </summary>
    Private Shared Function Rows(F As Form) As List(Of UltraGridRow)
        Return Find(Of Core.IxleZaGrid)(F, "grd").Rows.Cast(Of UltraGridRow).ToList()
    End Function

    ''' <summary>A WAV file of the given length in seconds (8 kHz, 8 bit, mono, silence).</summary>
    Private Shared Function Wav(Seconds As Integer) As Byte()
        ' At 8000 one-byte samples per second, Data is the sample byte count; Wav(3) gives 24000
        ' bytes, and the RIFF size field becomes 36 + 24000 = 24036.
        Dim Data = 8000 * Seconds
        Using m As New IO.MemoryStream, w As New IO.BinaryWriter(m)
            w.Write("RIFF".ToCharArray) : w.Write(36 + Data) : w.Write("WAVE".ToCharArray)
            ' The fmt chunk holds PCM format 1, 1 channel, 8000 Hz, a byte rate of 8000, a block
            ' align of 1 and 8 bits per sample.
            w.Write("fmt ".ToCharArray) : w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(8000) : w.Write(CShort(1)) : w.Write(CShort(8))
            ' 128 is the midpoint of unsigned 8-bit PCM, so every sample is silence.
            w.Write("data".ToCharArray) : w.Write(Data) : w.Write(Enumerable.Repeat(CByte(128), Data).ToArray)
            w.Flush()
            Return m.ToArray
        End Using
    End Function
#End Region

    <Fact>
    Public Sub KONTAKTY_HOVORY_ListsTodaysCallsAndFindsByPartner()
        Dim Novak = CInt(Value("INSERT INTO SYSTEM_KONTAKTY (NazevFirmy) VALUES (N'Novák Doprava s.r.o.'); SELECT SCOPE_IDENTITY()"))
        Dim Kral = CInt(Value("INSERT INTO SYSTEM_KONTAKTY (NazevFirmy) VALUES (N'Král a syn'); SELECT SCOPE_IDENTITY()"))
        SetPBXType(PBXInterfaceType.SitelNone)
        ' Direction 0 and 1 give the two directions; the record dated ten days back must stay out
        ' of today's list.
        Dim Prichozi = AddRecord(Novak, Now, "C:\rec\in1.wav", "777111222", 0)
        Dim Odchozi = AddRecord(Kral, Now, "C:\rec\out1.wav", "777333444", 1)
        Dim Stary = AddRecord(Novak, Now.AddDays(-10), "C:\rec\old.wav", "777111222", 0)
        Try
            Using F = Open()
                ' Today's calls only, the newest first, with the partner's name and the direction.
                Dim R = Rows(F)
                ' Other rows in the table are filtered out. Odchozi is inserted after Prichozi, so
                ' its Now is later and newest-first puts it first.
                Assert.Equal({Odchozi, Prichozi}, R.Where(Function(x) {Prichozi, Odchozi, Stary}.Contains(CInt(x.Cells("ID").Value))).Select(Function(x) CInt(x.Cells("ID").Value)))
                Dim Out = R.First(Function(x) CInt(x.Cells("ID").Value) = Odchozi)
                Assert.Equal("Král a syn", Out.Cells("Nazev").Value)
                Assert.Equal("Odchozí", Out.Cells("SmerHovoru").Value)
                Assert.Equal("Příchozí", R.First(Function(x) CInt(x.Cells("ID").Value) = Prichozi).Cells("SmerHovoru").Value)

                ' Search by the partner's name, as the caption's search button starts it.
                Find(Of Core.IxlezaCaption)(F, "IxlezaCaption1").SearchText = "Novák"
                ' After the search, exactly Prichozi must remain: Stary matches the name but not
                ' today's date, and Kral's call does not match the name.
                Find(Of Button)(F, "BtnSearch").PerformClick()
                Application.DoEvents()
                Assert.Equal({Prichozi}, Rows(F).Select(Function(x) CInt(x.Cells("ID").Value)))
            End Using
        Finally
            ' Removes the calls before the partners they point to, then the PBX setting, so no
            ' global type leaks into other tests.
            Value("DELETE PHONE_CallsRecords WHERE ID IN (@P0, @P1, @P2); DELETE SYSTEM_KONTAKTY WHERE ID IN (@P3, @P4)", Prichozi, Odchozi, Stary, Novak, Kral)
            Value("DELETE Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=@P0", PBXTypeSetID)
        End Try
    End Sub

    <Fact>
    Public Sub IxlezaSkillsExchangesCountDirectionOneAsIncoming()
        ' With this PBX type, direction 1 is expected to show as incoming, the reverse of the
        ' SitelNone mapping in the first test.
        SetPBXType(PBXInterfaceType.TapiIxlezaSkills)
        ' IDKontakt -1 gives a call with no partner; the row must still be listed.
        Dim ID = AddRecord(-1, Now, "C:\rec\skills.wav", "600100200", 1)
        Try
            Using F = Open()
                Dim Row = Rows(F).First(Function(x) CInt(x.Cells("ID").Value) = ID)
                Assert.Equal("Příchozí", Row.Cells("SmerHovoru").Value)
            End Using
        Finally
            Value("DELETE PHONE_CallsRecords WHERE ID=@P0", ID)
            Value("DELETE Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=@P0", PBXTypeSetID)
        End Try
    End Sub

    <Fact>
    Public Sub KONTAKTY_HOVORY_PlayerShowsTheRecordingAndSavesItsNote()
        Dim Partner = CInt(Value("INSERT INTO SYSTEM_KONTAKTY (NazevFirmy) VALUES (N'Dvořák Stavby'); SELECT SCOPE_IDENTITY()"))
        SetPBXType(PBXInterfaceType.NextImportServer)
        ' A GUID-based name keeps the file the player writes distinct between runs, so the cleanup
        ' below deletes only this test's file.
        Dim Soubor = "rec_" & Guid.NewGuid.ToString("N") & ".wav"
        Dim ID = AddRecord(Partner, Now, Soubor, "603000111", 0, Wav(3))
        Try
            Using F = Open()
                Dim Grid = Find(Of Core.IxleZaGrid)(F, "grd")
                Dim Seznam = Find(Of SeznamDatum)(F, "SeznamDatum1")
                ' The toolbar manager is a non-public property, so it is reached by reflection to
                ' check the Play button's enabled state.
                Dim Tools = CType(GetType(SeznamDatum).GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Seznam), Ixleza.Controls.IToolbar)
                ' Play, Export and Email need a selected row.
                Grid.Selected.Rows.Clear()
                Application.DoEvents()
                Assert.False(Tools.Tools("Play").SharedProps.Enabled)
                Rows(F).First(Function(x) CInt(x.Cells("ID").Value) = ID).Selected = True
                Application.DoEvents()
                Assert.True(Tools.Tools("Play").SharedProps.Enabled)

                Dim Shown As String = Nothing, Length As String = Nothing
                Dim Done As Boolean = False
                ' The player only returns control after it closes, so the test drives it from
                ' Timer ticks that fire inside that message loop.
                Using Tick As New Timer With {.Interval = 100}
                    AddHandler Tick.Tick, Sub()
                                              ' Done makes later ticks no-ops, so the dialog is
                                              ' handled only once even if more ticks fire before
                                              ' it closes.
                                              If Done Then Return
                                              Dim Dlg = Application.OpenForms.OfType(Of SoundPlayer).LastOrDefault()
                                              If Dlg Is Nothing OrElse Not Dlg.Visible Then Return
                                              Done = True
                                              Shown = Find(Of Label)(Dlg, "lblPartnerNazev").Text
                                              Length = Find(Of Label)(Dlg, "lblDelka").Text
                                              ' The note is saved when its editor is left.
                                              Dim Note = Find(Of Ixleza.Controls.ITextEditor)(Dlg, "txtPoznamka")
                                              Note.Focus()
                                              Note.Text = "Zavolat zpět v pondělí"
                                              ' Moving focus off the note editor triggers the save
                                              ' on leave; the click is posted with BeginInvoke so
                                              ' the focus change is processed first.
                                              Find(Of Button)(Dlg, "BtnEnd").Focus()
                                              Dlg.BeginInvoke(New MethodInvoker(Sub() Find(Of Button)(Dlg, "BtnEnd").PerformClick()))
                                          End Sub
                    Tick.Start()
                    ' Enter on the selected row plays it, as a double click does.
                    Dim KeyDown = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                    ' OnKeyDown is protected, so reflection invokes it; this call returns only
                    ' after the player has been closed.
                    KeyDown.Invoke(Grid, {New KeyEventArgs(Keys.Enter)})
                    Tick.Stop()
                End Using
                Assert.True(Done)
                ' The player shows the partner name in upper case.
                Assert.Equal("DVOŘÁK STAVBY", Shown)
                ' 24000 bytes at 8000 bytes per second is 3 seconds, shown as 00:03.
                Assert.Equal("00:03", Length)
                Assert.Equal("Zavolat zpět v pondělí", Value("SELECT Poznamka FROM PHONE_CallsRecords WHERE ID=@P0", ID))
                ' The download request is withdrawn when the player has the recordings.
                Assert.Equal(-1, CInt(Value("SELECT DownloadCallRecordRequest FROM PHONE_CallsRecords WHERE ID=@P0", ID)))
                ' The list is read again after the player closes, with the note.
                Assert.Equal("Zavolat zpět v pondělí", Rows(F).First(Function(x) CInt(x.Cells("ID").Value) = ID).Cells("Poznamka").Value)
            End Using
        Finally
            ' The player writes the recording beside the program.
            IO.File.Delete(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(SoundPlayer).Assembly.Location), Soubor.ToUpper))
            ' The file name is deleted upper-cased because the player writes it beside its
            ' assembly under that name.
            Value("DELETE PHONE_CallsRecords WHERE ID=@P0; DELETE SYSTEM_KONTAKTY WHERE ID=@P1", ID, Partner)
            Value("DELETE Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=@P0", PBXTypeSetID)
        End Try
    End Sub

    <Fact>
    Public Sub KONTAKTY_HOVORY_ListByCustomerShowsTheFoundPartnersCalls()
        ' Unlike the other tests' partners, these rows also set Je_Provozovna to 0 and ID_Vlastnik
        ' to 1.
        Dim Horak = CInt(Value("INSERT INTO SYSTEM_KONTAKTY (NazevFirmy, Je_Provozovna, ID_Vlastnik) VALUES (N'Horák Elektro', 0, 1); SELECT SCOPE_IDENTITY()"))
        Dim Benes = CInt(Value("INSERT INTO SYSTEM_KONTAKTY (NazevFirmy, Je_Provozovna, ID_Vlastnik) VALUES (N'Beneš Servis', 0, 1); SELECT SCOPE_IDENTITY()"))
        SetPBXType(PBXInterfaceType.SitelNone)
        Dim Jeho = AddRecord(Horak, Now, "C:\rec\horak.wav", "777555666", 1)
        Dim Cizi = AddRecord(Benes, Now, "C:\rec\benes.wav", "777888999", 0)
        Dim Shown As New List(Of String)
        Try
            Using F As New frmCallRecords, Tick As New Timer With {.Interval = 150}
                AddHandler Tick.Tick, Sub()
                                          ' Any visible modal form is logged by caption and its
                                          ' private msgbox_text field, then closed, so the search
                                          ' cannot hang on a message box.
                                          Dim d = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                          ' The null-conditional yields an empty text when the
                                          ' dialog has no such field.
                                          If d IsNot Nothing Then Shown.Add(d.Text & ": " & CStr(d.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(d))) : d.Close()
                                      End Sub
                Tick.Start()
                F.Show()
                Application.DoEvents()
                Dim Seznam = Find(Of SeznamZákazník)(F, "SeznamZákazník1")
                ' The customer is found by name in ctlPartner's search field (Enter).
                Dim Hledat = Find(Of Control)(Seznam, "TxtHledatFirmu")
                Hledat.Text = "Horák Elektro"
                ' Enter is sent through the protected OnKeyDown, as in the player test.
                GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Hledat, {New KeyEventArgs(Keys.Enter)})
                Application.DoEvents()
                Tick.Stop()
                ' Any dialog caught while the search ran would fail the test here, with its text
                ' in the message.
                Assert.Empty(Shown)
                Dim R = Find(Of Core.IxleZaGrid)(Seznam, "grd").Rows.Cast(Of UltraGridRow).ToList
                ' Only Jeho is expected: Cizi is today's call too, but it belongs to the other
                ' partner.
                Assert.Equal({Jeho}, R.Select(Function(x) CInt(x.Cells("ID").Value)))
                Assert.Equal("Horák Elektro", R(0).Cells("Nazev").Value)
                Assert.Equal("Odchozí", R(0).Cells("SmerHovoru").Value)
            End Using
        Finally
            ' Calls are deleted before their partners, then the PBX setting, as in the other
            ' tests.
            Value("DELETE PHONE_CallsRecords WHERE ID IN (@P0, @P1); DELETE SYSTEM_KONTAKTY WHERE ID IN (@P2, @P3)", Jeho, Cizi, Horak, Benes)
            Value("DELETE Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=@P0", PBXTypeSetID)
        End Try
    End Sub

End Class
