' Holds the form for choosing and editing a supplier stock-import profile, together with the
' import run that uses such a profile. A profile is a row of GLOBAL_SuplierDownConfiguration
' holding two XML texts. Nacti reads them through the shared XML_ properties and hands them to the
' LoadFromXML methods of the nested Configuration and ConfigurationMappings classes.
' SaveConfiguration writes their SaveToXML output back to the row. RunImport takes a Configuration
' and works in order: FTP download into a temporary folder, optional unzip, semicolon-separated
' rows into stock-state batches, then a product-ID relink. Progress and errors from the import are
' reported as AddEvent log entries rather than as exceptions.
Imports Core.NETCore.Partneri.Dodavatel.OnLine.frmDodavatel

Imports System.Data
Imports System.Xml
Imports System.Threading

Imports Core.NETCore.Partneri


Public Class frmDodavatelSelection
    Inherits Ixleza.Controls.IForm

#Region " Exposed method for accessing to Configuration default db and FTP informations "
    ''' <summary>
    ''' Backing field for ActiveConfig, also read directly by TestConnection. The ActiveConfig
    ''' setter takes an IConfiguration and converts it to Configuration on assignment, so any other
    ''' implementation fails at runtime with an invalid-cast error.
    ''' </summary>
    Private iActiveConfig As Configuration = New Configuration
    ''' <summary>
    ''' Backing field for ActiveConfigMappings. It follows the same conversion rule as
    ''' iActiveConfig, but the target type is ConfigurationMappings.
    ''' </summary>
    Private iActiveConfigMappings As ConfigurationMappings = New ConfigurationMappings

    Private iImportType As ImportType = ImportType.Excel2003

    Private cn As OleDb.OleDbConnection
    Private cm As OleDb.OleDbCommand
    Private rd As DataTableReader
    ''' <summary>
    ''' Shared by every instance of the form and overwritten on each
    ''' CtlDataSourceDodavatele1_PopulateColumns call, so it always holds the most recently
    ''' delivered column list.
    ''' </summary>
    Public Shared Collumns As Microsoft.VisualBasic.Collection

    ''' <summary>
    ''' Fills both halves of profile ID, first the main settings and then the mappings. A lookup
    ''' that finds nothing yields an empty string, which LoadFromXML skips, so the current values
    ''' stay as they were. XML_Configuration matches the row by ID, while XML_ConfigurationMappings
    ''' matches it by SET_ID.
    ''' </summary>
    Public Sub Nacti(ByVal ID As Integer)
        Me.ActiveConfig.LoadFromXML(XML_Configuration(ID))
        Me.ActiveConfigMappings.LoadFromXML(XML_ConfigurationMappings(ID))
    End Sub

    ''' <summary>
    ''' Rebuilds the profile combo on the toolbar from scratch, so calling it again after a change
    ''' cannot leave stale entries. The fixed -1 entry always comes first. Every stored row then
    ''' follows in Name order with the text "ID. Name (Description)". For example, row 3 named Sklad
    ''' with a blank description is shown as "3. Sklad". Finally the entry whose value equals
    ''' IDselected is selected. If no entry matches, the selected index is not touched.
    ''' </summary>
    Private Sub NacistProfilyProfiles(ByVal IDselected As Integer)
        Dim cmdProfiles As New SqlClient.SqlCommand
        Dim rProfiles As SqlClient.SqlDataReader
        Try
            CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).ValueList.ValueListItems.Clear()
            CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).ValueList.ValueListItems.Add(-1, "-1. (základní konfigurace)")
            ' Rows with ID -1 or lower are left out, so the hard-coded -1 entry above is the only
            ' one carrying that value.
            cmdProfiles.CommandText = "SELECT * FROM GLOBAL_SuplierDownConfiguration where id>-1 Order by Name "
            cmdProfiles.Connection = Core.NETCore.Database.Connection
            rProfiles = cmdProfiles.ExecuteReader
            While rProfiles.Read
                ' Appending "" turns a DBNull description into an empty string before Trim, so
                ' rows without a description get no empty parentheses.
                CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).ValueList.ValueListItems.Add(rProfiles.Item("ID"), rProfiles.Item("ID") & ". " & rProfiles.Item("Name") & IIf(Trim(rProfiles.Item("Description") & "").Length > 0, " (" & rProfiles.Item("Description") & ")", ""))
            End While
            ' A count of one means only the fixed -1 entry exists, so there is nothing to choose
            ' and the combo is disabled.
            If CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).ValueList.ValueListItems.Count = 1 Then
                CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SharedProps.Enabled = False
            Else
                CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SharedProps.Enabled = True
            End If
            ' Linear scan comparing each item's DataValue with IDselected. The loop stops at the
            ' first match, so with duplicate values the earliest item wins.
            For i As Integer = 0 To CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).ValueList.ValueListItems.Count - 1
                If CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).ValueList.ValueListItems(i).DataValue = IDselected Then
                    CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SelectedIndex = i
                    Exit For
                End If
            Next
        Catch ex As Exception
            ' Errors are shown through the shared handler rather than passed to the caller. The
            ' Finally block still closes the reader and command whether or not the query
            ' succeeded.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(rProfiles, cmdProfiles)
        End Try
    End Sub


    Public Property ActiveConfig() As Core.NETCore.Partneri.Dodavatel.OnLine.IConfiguration
        Get
            Return iActiveConfig
        End Get
        Set(ByVal Value As Core.NETCore.Partneri.Dodavatel.OnLine.IConfiguration)
            iActiveConfig = Value
        End Set
    End Property


    Public Property ActiveConfigMappings() As Core.NETCore.Partneri.Dodavatel.OnLine.IConfiguration
        Get
            Return iActiveConfigMappings
        End Get
        Set(ByVal Value As Core.NETCore.Partneri.Dodavatel.OnLine.IConfiguration)
            iActiveConfigMappings = Value
        End Set
    End Property

    ''' <summary>
    ''' Shared, indexed by profile ID. Get returns the XmlConfig column of the row whose ID matches,
    ''' read with NOLOCK. Appending "" turns both a missing row (Nothing) and a DBNull column into
    ''' an empty string, so callers never receive Nothing. ID is an Integer, so concatenating it
    ''' into the SQL text can only add digits and a sign.
    ''' </summary>
    Public Shared Property XML_Configuration(ByVal ID As Integer) As String
        Get
            Dim cmdSQLr As New SqlClient.SqlCommand("SELECT XmlConfig from GLOBAL_SuplierDownConfiguration with (nolock) where ID=" & ID, Core.NETCore.Database.Connection)
            Dim ReturnValue As String = cmdSQLr.ExecuteScalar & ""
            Core.NETCore.Database.Close(cmdSQLr)
            Return ReturnValue
        End Get
        Set(ByVal Value As String)
            ' Set first passes ID through VerifySetID and then updates the row matched by SET_ID.
            ' The value goes in as a parameter, and If(Value, "") stores an empty string when
            ' Nothing is assigned.
            Core.Setting.Service.VerifySetID(ID, "-1")
            Dim cmdSQL As New SqlClient.SqlCommand("UPDATE GLOBAL_SuplierDownConfiguration SET XmlConfig=@Value where SET_ID=" & ID, Core.NETCore.Database.Connection)
            cmdSQL.Parameters.AddWithValue("@Value", If(Value, ""))
            cmdSQL.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmdSQL)
        End Set
    End Property

    ''' <summary>
    ''' Shared, indexed by profile ID. Get returns the XML_Configuration column of the row matched
    ''' by SET_ID, with the same empty-string result for a missing row or NULL as XML_Configuration.
    ''' Set writes that same column.
    ''' </summary>
    Public Shared Property XML_ConfigurationMappings(ByVal ID As Integer) As String
        Get
            Dim cmdSQLr As New SqlClient.SqlCommand("SELECT XML_Configuration from GLOBAL_SuplierDownConfiguration with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
            Dim ReturnValue As String = cmdSQLr.ExecuteScalar & ""
            Core.NETCore.Database.Close(cmdSQLr)
            Return ReturnValue
        End Get
        Set(ByVal Value As String)
            Core.Setting.Service.VerifySetID(ID, "-1")
            Dim cmdSQL As New SqlClient.SqlCommand("UPDATE GLOBAL_SuplierDownConfiguration SET XML_Configuration=@Value where SET_ID=" & ID, Core.NETCore.Database.Connection)
            cmdSQL.Parameters.AddWithValue("@Value", If(Value, ""))
            cmdSQL.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmdSQL)
        End Set
    End Property

    ''' <summary>
    ''' Probehne stazeni souboru z FTP a naimportuje stavy skladu do databaze
    ''' </summary>
    Function RunImport(ByVal config As Configuration) As Boolean
        'Stazeni souboru ze zdrojove FTP
        Dim local2 As Core.NETCore.Communication.FTP.Ftpclient
        ' Local folder that receives the download and, for zipped input, the extracted files. The
        ' folder is deleted as a whole at KONEC.
        Dim LocalPathFileDir As String
        Dim LocalPathToSQLDir As String
        ' Starts as the file-name part of DwnFileStock. It becomes DwnFileStockDecomp after a
        ' successful unzip, and it always names the file that the parser opens.
        Dim Filename As String
        ' Counts download attempts and starts at 1. Reaching 5 means the download is given up.
        Dim SecureCounter As Integer = 1
        Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "***********************************************************************")
        Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "Zahájení importu Fabrikam")

        'Vytvoreni slozek pro stahnut a rozbaleni archivu
        Filename = System.IO.Path.GetFileName(config.DwnFileStock)
        ' A fresh GUID in the folder name keeps every run's working folder distinct, so
        ' overlapping runs or leftovers from a failed cleanup never share files.
        LocalPathFileDir = My.Application.Info.DirectoryPath & "\FABRIKAM_IMPORT_DOWNLOAD_" & System.Guid.NewGuid.ToString
        LocalPathToSQLDir = My.Application.Info.DirectoryPath & "\FABRIKAM_IMPORT_TOSQL_" & System.Guid.NewGuid.ToString
        Try
            System.IO.Directory.CreateDirectory(LocalPathFileDir)
            ' Re-checks existence after CreateDirectory. Both this check and the Catch log the
            ' failure and jump to KONEC, so cleanup and the closing log lines still run.
            If Not (System.IO.Directory.Exists(LocalPathFileDir)) Then
                Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "#ERR# Chyba: chyba při vytváření dočasné složky pro stažení dat")
                RunImport = False
                GoTo KONEC
            End If
        Catch ex As Exception
            Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "#ERR# Chyba: chyba při vytváření dočasné složky pro stažení dat :" & ex.ToString)
            RunImport = False
            GoTo KONEC
        End Try

        ' První pokus o staženi přípojení
        Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "Stahování souboru z FTP")
        local2 = New Core.NETCore.Communication.FTP.Ftpclient
        Try
            ' Connects on port 21 with the profile's credentials. A False result and an exception
            ' are handled alike: the connection is closed, the failure is logged and control jumps
            ' to KONEC.
            If Not local2.ConnectToServer(config.FTPServer, 21, 0, config.FTPLogin, config.FTPpassword) Then
                Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "#ERR# Chyba: chyba při připojení k FTP")
                RunImport = False
                local2.CloseConnection()
                GoTo KONEC
            End If
        Catch ex As Exception
            local2.CloseConnection()
            Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "#ERR# Chyba: chyba při připojení k FTP : " & ex.ToString)
            RunImport = False
            GoTo KONEC
        End Try

        ' Pokud spojení selhalo provedu několik pokusu o stažení echo
        Try
            ' VB's And evaluates both sides, so GetFile runs on every loop check, including the
            ' check where the counter has already reached 5. Trace: first fetch fails (counter 2),
            ' second fails (3), third succeeds, the loop ends with counter 3 and the import goes
            ' on. Four failures in a row bring the counter to 5 and end the loop.
            While Not local2.GetFile(LocalPathFileDir, config.DwnFileStock) And Not SecureCounter = 5
                Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "#ERR# Chyba: chyba při stahování souboru z FTP pokus o stažení souboru č." & SecureCounter)
                ' Every retry drops the connection and reconnects. A failed reconnect skips the
                ' 5-second pause through ZMENACITACE, but it still counts as an attempt.
                local2.CloseConnection()
                Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "Pokus o nové připojení k FTP č." & SecureCounter)
                If Not local2.ConnectToServer(config.FTPServer, 21, 0, config.FTPLogin, config.FTPpassword) Then
                    Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "#ERR# Chyba: chyba při připojení k FTP č." & SecureCounter)
                    GoTo ZMENACITACE
                Else
                    Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "Pokus o připojení k FTP č." & SecureCounter & " uspěšný. ")
                    ' A successful reconnect waits 5 seconds before the next GetFile on the loop
                    ' condition.
                    System.Threading.Thread.Sleep(5000)
                End If
ZMENACITACE:
                SecureCounter += 1

            End While
            ' A counter of exactly 5 after the loop is taken as a failed download. The connection
            ' is closed and the import jumps to KONEC without touching the database.
            If SecureCounter = 5 Then
                local2.CloseConnection()
                RunImport = False
                Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "#ERR# Chyba: chyba při stahování souboru z FTP")
                GoTo KONEC
            End If
        Catch ex As Exception
            RunImport = False
            local2.CloseConnection()
            Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "#ERR# Chyba při stahování souboru z FTP : " & ex.ToString)
            GoTo KONEC
        End Try
        Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "Soubor stažen z FTP")

        Try
            ' Opens a further connection after the download. A failure here is handled like the
            ' first connect and stops the run before the unzip and the database import.
            If Not local2.ConnectToServer(config.FTPServer, 21, 0, config.FTPLogin, config.FTPpassword) Then
                Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "#ERR# Chyba: chyba při připojení k FTP")
                RunImport = False
                local2.CloseConnection()
                GoTo KONEC
            End If
        Catch ex As Exception
            local2.CloseConnection()
            Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "#ERR# Chyba: chyba při připojení k FTP : " & ex.ToString)
            RunImport = False
            GoTo KONEC
        End Try
        Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "Soubor stažen z FTP")
        ' Dekomprese ZIP souboru se zdrojovymi daty
        If config.IsDwnFileStockInComp Then
            Try
                Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "Dekomprese souboru metodou ZIP zahájena")
                Dim zip As New Chilkat.Zip()
                zip.UnlockComponent("YOUR_CHILKAT_UNLOCK_CODE")
                ' The archive is opened from the download folder, under the same file name it had
                ' on the FTP server.
                zip.OpenZip(LocalPathFileDir & "\" & Filename)
                Dim dir As String = LocalPathFileDir
                ' Backslashes in the target folder path are replaced with forward slashes before
                ' the folder is passed to Unzip, which extracts next to the archive inside the
                ' same working folder.
                dir = Replace(dir, "\", "/")
                Dim lNumExtracted As Integer = 0
                lNumExtracted = zip.Unzip(dir)
                zip.Dispose()
                ' Unzip returns the number of extracted files. Zero or a negative result counts as
                ' failure, which jumps to KONEC before any stock rows are cleared.
                If lNumExtracted <= 0 Then
                    RunImport = False
                    Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "#ERR# Chyba: Dekomprese souboru zip se nezdařila. Extrahováno 0 souborů.")
                    GoTo KONEC
                End If
                Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "Dekomprese souboru metodou ZIP dokončena")
                ' The stock file read below is the one extracted from the archive.
                Filename = config.DwnFileStockDecomp
            Catch ex As Exception
                RunImport = False
                Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "#ERR# Chyba: Dekomprese souboru zip se nezdařila : " & ex.ToString)
                GoTo KONEC
            End Try
        End If

        ' Import stavu skladu ze staženého souboru do databáze
        Try
            ' Removes the partner's existing stock rows before the new ones are added. IDPartnera
            ' is text, and CInt throws on a non-numeric value, which lands in the Catch below. Any
            ' failure in this block is only logged, and the run still continues to
            ' UpdateItems_ProduktIDs and cleanup.
            Core.NETCore.Partneri.Dodavatel.StavySkladu.ClearItems(CInt(config.IDPartnera))
            Dim InsBatch As New Core.NETCore.Import.DifferencialDatabase.InsertBatch(50)
            Dim InsStockBatch As New Core.NETCore.Import.DifferencialDatabase.InsertBatchStockState(100)
            ' The stock batch is cleared before the first row, so it starts empty for this run.
            InsStockBatch.ClearBatch()
            ' Encoding.Default is the machine's ANSI code page, so the file must use that code
            ' page for accented text to read correctly. The path uses only the file-name part of
            ' DwnFileStock; for a zip archive it is DwnFileStockDecomp, the file's name in the archive.
            Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(LocalPathFileDir & "/" & Filename, System.Text.Encoding.Default)
                ' Fields are split on semicolons only, and every record is read with no header
                ' rows skipped. Column 0 is passed as the third AddRow argument and column 1 as
                ' the sixth. A record with fewer than two fields throws, which ends the whole loop
                ' through the Catch.
                parser.TextFieldType = FileIO.FieldType.Delimited
                parser.Delimiters = New String() {";"}
                Dim currentRow As String()

                Dim radekcounter As Integer = 0
                ' Delay is held in seconds, and the multiplication turns it into the milliseconds
                ' Thread.Sleep expects. For example, a Delay of 2 gives 2000 ms, and a Delay of 0
                ' makes every pause a no-op.
                Dim Spozcas As Integer = config.Delay * 1000

                While Not parser.EndOfData
                    currentRow = parser.ReadFields

                    ' A second column longer than four characters is replaced with the fixed text
                    ' "21". For example, "12" is stored as is, while "12345" is stored as "21".
                    If currentRow(1).Length > 4 Then
                        InsStockBatch.AddRow(False, config.IDPartnera, currentRow(0), "", "", "21", "")
                    Else
                        InsStockBatch.AddRow(False, config.IDPartnera, currentRow(0), "", "", currentRow(1), "")
                    End If

                    ' radekcounter counts the rows for which OnSaveBatch reports True. It is not a
                    ' count of rows read.
                    If InsStockBatch.OnSaveBatch = True Then
                        radekcounter += 1
                    End If

                    ' The pause runs on every row read while the counter stands at exactly 7, that
                    ' is, from the seventh True result until the next one moves the counter to 8.
                    ' Before and after that window no row pauses.
                    If radekcounter = 7 Then
                        System.Threading.Thread.Sleep(Spozcas)
                    End If

                End While
                ' Called once the parser reaches end of data, still inside the Using block, before
                ' the file is closed.
                InsStockBatch.CommitAndClear()
            End Using

        Catch ex As Exception
            Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "Došlo k chybě při finálním importu: " & ex.ToString)
        End Try
        ' Logged with the current time in dd.MM.yyyy HH:mm:ss form. This entry appears even when
        ' the import block above ended in its Catch.
        Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "Import stavu skladu do databaze dokončen (" & Format(Now, "dd.MM.yyyy HH:mm:ss") & ")")

        'Probehne update prirazeni produktu do tabulky pro stav skladu
        Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "Zahájení procedury Core.NETCore.Partneri.Dodavatel.StavySkladu.UpdateItems_ProduktIDs")
        ' Runs for the same partner ID as ClearItems. It is reached on every path that did not
        ' jump to KONEC.
        Core.NETCore.Partneri.Dodavatel.StavySkladu.UpdateItems_ProduktIDs(CInt(config.IDPartnera))
        Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "Ukončení procedury Core.NETCore.Partneri.Dodavatel.StavySkladu.UpdateItems_ProduktIDs")

' Common exit for every path, successful or not. It is reached by GoTo from each failure branch
' and by falling through after the product update.
KONEC:
        ' Waits 5 seconds and then deletes the working folder recursively, taking the download and
        ' any extracted files with it. A failed delete is only logged, so the function still
        ' finishes normally.
        Threading.Thread.Sleep(5000)
        Try
            System.IO.Directory.Delete(LocalPathFileDir, True)
            Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "Provedeno odstranění dočasné pracovní složky Download")
        Catch ex As Exception
            Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "Nezdařilo se odstranění dočasné pracovní složky Download : " & ex.ToString)
        End Try
        Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "Úloha dokončena")
        Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Obecna, "***********************************************************************")
    End Function


    ''' <summary>
    ''' Probehne test spojeni na zdrojovou FTP server
    ''' </summary>
    Function TestConnection() As Integer
        ' Set from the helper thread through the lambda closure. It is read only after the fixed
        ' wait below.
        Dim CheckFlag As Boolean = False
        Dim oFtp As New Chilkat.Ftp2()
        ' Initialize the Chilkat object model
        oFtp.Hostname = Me.iActiveConfig.FTPServer
        oFtp.Username = Me.iActiveConfig.FTPLogin
        oFtp.Password = Me.iActiveConfig.FTPpassword


        ' Connect runs on a separate thread, so a slow or unreachable host cannot block the caller
        ' past the wait. No port is set, so the Ftp2 object's own default is used.
        Dim thrHelp As New System.Threading.Thread(Sub() CheckFlag = oFtp.Connect())
        thrHelp.Start()

        ' The caller allows the connection 300 ms. If Connect has not returned True by then, the
        ' test counts as failed even if the server would answer later.
        System.Threading.Thread.Sleep(300)

        If Not CheckFlag Then
            ' A connect still pending after the wait is aborted. The result is 0 in that case, and
            ' also when Connect finished but returned False.
            thrHelp.Abort()
        End If

        ' Returns 1 for a connection made within the wait and 0 otherwise. Nothing is downloaded
        ' and the connection is not closed here.
        If CheckFlag Then
            Return 1
        Else
            Return 0
        End If
    End Function

#End Region

    ''' <summary>
    ''' Keeps the delivered columns in the shared Collumns field and refills the six mapping combos.
    ''' Each combo is cleared, then gets the -1 placeholder first, then every column name in
    ''' collection order. The result is that all six combos offer identical choices, for example
    ''' placeholder, A, B for columns A and B.
    ''' </summary>
    Private Sub CtlDataSourceDodavatele1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection)
        Collumns = Cols
        Dim configMaps As New ConfigurationMappings
        Dim radek As String
        'Vyplneni mapovani 
        Me.cboPrefix.Items.Clear()
        Me.cboVyrobce.Items.Clear()
        Me.cboObjednaciKod.Items.Clear()
        Me.cboNazev.Items.Clear()
        Me.cboNakupCena.Items.Clear()
        Me.cboMinOdber.Items.Clear()


        Me.cboPrefix.Items.Add(-1, "<vyberte sloupec>")
        Me.cboVyrobce.Items.Add(-1, "<vyberte sloupec>")
        Me.cboObjednaciKod.Items.Add(-1, "<vyberte sloupec>")
        Me.cboNazev.Items.Add(-1, "<vyberte sloupec>")
        Me.cboNakupCena.Items.Add(-1, "<vyberte sloupec>")
        Me.cboMinOdber.Items.Add(-1, "<vyberte sloupec>")

        'Vyplneni sloupecku
        For Each radek In Collumns
            Me.cboPrefix.Items.Add(radek.ToString)
            Me.cboVyrobce.Items.Add(radek.ToString)
            Me.cboObjednaciKod.Items.Add(radek.ToString)
            Me.cboNakupCena.Items.Add(radek.ToString)
            Me.cboNazev.Items.Add(radek.ToString)
            Me.cboMinOdber.Items.Add(radek.ToString)
        Next
    End Sub

    Private Sub btnCeny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Only the "save as" path writes anything. It reserves a new ID, asks for a profile name and
    ''' stores both XML texts under that ID. The InputBox returns an empty string on Cancel, and
    ''' Length 0 converts to False, so nothing is written then.
    ''' </summary>
    Private Function SaveConfiguration(ByVal saveAS As Boolean)
        Dim cmdSQL As New SqlClient.SqlCommand
        cmdSQL.Connection = Core.NETCore.Database.Connection
        If saveAS Then
            Dim newID As Integer = Core.NETCore.Database.NewID("GLOBAL_SuplierDownConfiguration")
            Dim newValue As String = InputBox("Název profilu")
            If newValue.Length Then
                ' A single batch first inserts a bare row with the new ID when it is missing, then
                ' updates it, so the UPDATE always finds its target. The ID is an Integer
                ' concatenated into the text, while the name and both XML values are passed as
                ' parameters.
                cmdSQL.CommandText = " IF NOT EXISTS (SELECT * FROM GLOBAL_SuplierDownConfiguration WHERE ID=" & newID & ") BEGIN INSERT INTO GLOBAL_SuplierDownConfiguration (ID) SELECT " & newID & " END " & _
                                    "UPDATE     GLOBAL_SuplierDownConfiguration " & _
                                    "SET        Name=@Name , " & _
                                    "           XMLConfig =@XMLConfig , " & _
                                    "           XmlConfigMapings =@XmlConfigMapings " & _
                                    "WHERE      ID=" & newID
                cmdSQL.Parameters.AddWithValue("@Name", newValue)
                ' Both values come from the SaveToXML methods below, so their layout must stay
                ' readable by the matching LoadFromXML methods.
                cmdSQL.Parameters.AddWithValue("@XMLConfig", Me.ActiveConfig.SaveToXML)
                cmdSQL.Parameters.AddWithValue("@XmlConfigMapings", Me.ActiveConfigMappings.SaveToXML)
                cmdSQL.Connection = Core.NETCore.Database.Connection
                cmdSQL.ExecuteNonQuery()
            End If

        End If
    End Function

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key. "Save" passes False and "SaveAs" passes True to
    ''' SaveConfiguration.
    ''' </summary>
    Private Sub tbProfiles_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "Save"
                SaveConfiguration(False)
            Case "SaveAs"
                SaveConfiguration(True)
            Case "Delete"
        End Select
    End Sub


#Region " helpers "

    ''' <summary>
    ''' Settings of one import profile, edited through a property grid. The attributes set each
    ''' property's category and description, and some add a custom editor or converter. Text
    ''' properties default to "" and numeric ones to 0. RunImport reads the FTP, download, Delay and
    ''' IDPartnera values.
    ''' </summary>
    Public Class Configuration
        Implements Core.NETCore.Partneri.Dodavatel.OnLine.IConfiguration

        Private _FileName As String = ""
        ''' <summary>
        ''' Edited with the nested FileOpen dialog, which returns the chosen path or Nothing on
        ''' Cancel.
        ''' </summary>
        <System.ComponentModel.Editor(GetType(FileOpen), GetType(System.Drawing.Design.UITypeEditor)), _
        System.ComponentModel.Description("Nazev souboru"), _
        System.ComponentModel.Category("Vyber a parametry souboru")> Public Property FileName() As String
            Get
                Return _FileName
            End Get
            Set(ByVal Value As String)
                _FileName = Value
            End Set
        End Property


        Private _Lokalizace As Integer = 0
        <System.ComponentModel.Category("Vyber a parametry souboru"), _
        System.ComponentModel.Description("Lokalizace")> Public Property Lokalizace() As Integer
            Get
                Return _Lokalizace
            End Get
            Set(ByVal Value As Integer)
                _Lokalizace = Value
            End Set
        End Property


        Private _Kodovani As String = ""
        <System.ComponentModel.Category("Vyber a parametry souboru"), _
        System.ComponentModel.Description("Kodovani")> Public Property Kodovani() As String
            Get
                Return _Kodovani
            End Get
            Set(ByVal Value As String)
                _Kodovani = Value
            End Set
        End Property

        Private _Oddelovac As String = ""
        <System.ComponentModel.Category("Vyber a parametry souboru"), _
        System.ComponentModel.Description("Oddelovac")> Public Property Oddelovac() As String
            Get
                Return _Oddelovac
            End Get
            Set(ByVal Value As String)
                _Oddelovac = Value
            End Set
        End Property

        Private _PreskocRadky As String = ""
        <System.ComponentModel.Category("Vyber a parametry souboru"), _
        System.ComponentModel.Description("Pocet radku k preskoceni")> Public Property PreskocRadky() As String
            Get
                Return _PreskocRadky
            End Get
            Set(ByVal Value As String)
                _PreskocRadky = Value
            End Set
        End Property

        Private _IDPartnera As String = ""
        ''' <summary>
        ''' Edited with the nested StringEditor, which fills the value from the partner list.
        ''' RunImport converts it with CInt, so it must hold a whole number.
        ''' </summary>
        <System.ComponentModel.Editor(GetType(StringEditor), GetType(System.Drawing.Design.UITypeEditor)), System.ComponentModel.Category("Ostatní"), System.ComponentModel.Description("ID partnera ")> Public Property IDPartnera() As String
            Get
                Return _IDPartnera
            End Get
            Set(ByVal Value As String)
                _IDPartnera = Value
            End Set
        End Property

        Private _Delay As Integer = 0
        ''' <summary>
        ''' Whole seconds. RunImport multiplies it by 1000 for the pauses it makes while batches are
        ''' saved.
        ''' </summary>
        <System.ComponentModel.Category("Ostatní"), System.ComponentModel.Description("Spoždění importu, při importu se prodlevou sníží zatížení serveru.")> Public Property Delay() As Integer
            Get
                Return _Delay
            End Get
            Set(ByVal Value As Integer)
                _Delay = Value
            End Set
        End Property

#Region " FTP connection "

        ''' <summary>
        ''' Host passed to both FTP clients, FTP.Ftpclient in RunImport and Ftp2 in TestConnection.
        ''' </summary>
        Private _FTPServer As String = ""
        <System.ComponentModel.Description("FTP Server"), System.ComponentModel.Category("FTP")> Public Property FTPServer() As String
            Get
                Return _FTPServer
            End Get
            Set(ByVal Value As String)
                _FTPServer = Value
            End Set
        End Property

        Private _FTPLogin As String = ""
        <System.ComponentModel.Category("FTP"), System.ComponentModel.Description("FTP Přihlašovací jméno")> Public Property FTPLogin() As String
            Get
                Return _FTPLogin
            End Get
            Set(ByVal Value As String)
                _FTPLogin = Value
            End Set
        End Property
        Private _FTPpassword As String = ""
        ''' <summary>
        ''' Stored as plain attribute text by SaveToXML, like every other setting.
        ''' </summary>
        <System.ComponentModel.Category("FTP"), System.ComponentModel.Description("FTP Přihlašovací heslo")> Public Property FTPpassword() As String
            Get
                Return _FTPpassword
            End Get
            Set(ByVal Value As String)
                _FTPpassword = Value
            End Set
        End Property

#End Region

#Region " Download file stock information "
        ''' <summary>
        ''' Remote path passed to GetFile. Only its file-name part is used for the local copy.
        ''' </summary>
        Private _DwnFileStock As String = ""
        <System.ComponentModel.Category("Stahované soubory"), System.ComponentModel.Description("Jméno stahovaného souboru ")> Public Property DwnFileStock() As String
            Get
                Return _DwnFileStock
            End Get
            Set(ByVal Value As String)
                _DwnFileStock = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored in XML as the text of the Boolean. LoadFromXML converts that text back, and text
        ''' that is not a Boolean leaves the property False through the per-attribute Catch.
        ''' </summary>
        Private _IsDwnFileStockInComp As Boolean = False
        <System.ComponentModel.Category("Stahované soubory"), System.ComponentModel.Description("Stahovaný soubor je v kompresi zip")> Public Property IsDwnFileStockInComp() As Boolean
            Get
                Return _IsDwnFileStockInComp
            End Get
            Set(ByVal Value As Boolean)
                _IsDwnFileStockInComp = Value
            End Set
        End Property

        ''' <summary>
        ''' Name of the file inside the archive that is parsed after unzipping. It is used only when
        ''' IsDwnFileStockInComp is True.
        ''' </summary>
        Private _DwnFileStockDecomp As String = ""
        <System.ComponentModel.Category("Stahované soubory"), System.ComponentModel.Description("Jméno stahovaného souboru v archivu")> Public Property DwnFileStockDecomp() As String
            Get
                Return _DwnFileStockDecomp
            End Get
            Set(ByVal Value As String)
                _DwnFileStockDecomp = Value
            End Set
        End Property

        Private _FileType As String = ""
        ''' <summary>
        ''' Its text is limited to ImportType member names through the ImportTypes converter. It is
        ''' neither written by SaveToXML nor read by LoadFromXML.
        ''' </summary>
        <ComponentModel.TypeConverterAttribute(GetType(ImportTypes)), System.ComponentModel.Description("Typ stahovaneho souboru v archivu"), System.ComponentModel.Category("Stahované soubory")> Public Property FileType() As String
            Get
                Return _FileType
            End Get
            Set(ByVal Value As String)
                _FileType = Value
            End Set
        End Property

        ''' <summary>
        ''' String converter that gives the property grid a fixed drop-down of ImportType member
        ''' names in enum order. Because the list is exclusive, the grid accepts no other text.
        ''' </summary>
        Public Class ImportTypes
            Inherits ComponentModel.StringConverter

            Public lstString As New List(Of String)


            Sub New()
                NacistSloupce()
            End Sub

            ''' <summary>
            ''' Called from the constructor, so the list is built once per converter instance and
            ''' reflects the enum at that point.
            ''' </summary>
            Sub NacistSloupce()
                Dim lstImportTypes As Array = [Enum].GetValues(GetType(ImportType))
                For Each personEnum As ImportType In lstImportTypes
                    lstString.Add(personEnum.ToString())
                Next personEnum
            End Sub
            Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
                Return New ComponentModel.TypeConverter.StandardValuesCollection(lstString.ToArray)
            End Function

            Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
                Return True
            End Function

            Public Overrides Function GetStandardValuesExclusive(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
                Return True
            End Function
        End Class
#End Region

        Public Class StringEditor
            Inherits System.Drawing.Design.UITypeEditor

            ''' <summary>
            ''' Modal makes the property grid show an ellipsis button that calls EditValue.
            ''' </summary>
            Public Overrides Function GetEditStyle( _
                ByVal context As System.ComponentModel.ITypeDescriptorContext) _
                As System.Drawing.Design.UITypeEditorEditStyle

                ' Return the style to display this property as modal
                ' and supports an UI.
                Return System.Drawing.Design.UITypeEditorEditStyle.Modal
            End Function


            ' Return the partner chosen from the partner list.
            Public Overrides Function EditValue( _
                ByVal context As System.ComponentModel.ITypeDescriptorContext, _
                ByVal provider As System.IServiceProvider, _
                ByVal value As Object) As Object

                ' Try to obtain an IWindowsFormsEditorService object.
                Dim editorService As System.Windows.Forms.Design.IWindowsFormsEditorService = _
                    CType(provider.GetService(GetType(System.Windows.Forms.Design.IWindowsFormsEditorService)),  _
                    System.Windows.Forms.Design.IWindowsFormsEditorService)

                ' Ensure editorService is suitable for use
                If Not (editorService Is Nothing) Then
                    ' Runs only when the grid provides the editor service. The partner list's
                    ' result becomes the property text through CStr. Without the service, the
                    ' incoming value is returned unchanged.
                    value = CStr(Partner.GetNew.List())
                End If
                Return value
            End Function
        End Class


        Public Class FileOpen
            Inherits System.Drawing.Design.UITypeEditor


            Public Overrides Function GetEditStyle( _
                       ByVal context As System.ComponentModel.ITypeDescriptorContext) _
                       As System.Drawing.Design.UITypeEditorEditStyle

                Return System.Drawing.Design.UITypeEditorEditStyle.Modal
            End Function

            ''' <summary>
            ''' Opens a file dialog pre-filled with the current value and returns the selected path.
            ''' On Cancel it returns Nothing rather than the incoming value.
            ''' </summary>
            Public Overrides Function EditValue( _
                ByVal context As System.ComponentModel.ITypeDescriptorContext, _
                ByVal provider As System.IServiceProvider, _
                ByVal value As Object) As Object

                ' Otevre dialog pro vyber souboru
                ' Muze tak uzivatel vybrat pozadovany soubor
                Dim od1 As New System.Windows.Forms.OpenFileDialog
                od1.Filter = ""
                od1.Filter &= "Microsoft Excel 8.0 (*.xls)|*.xls|Microsoft Excel - starší formáty (*.xls)|*.xls|Access database (*.mdb)|*.mdb|DBase IV (*.dbf)|*.dbf|Textový soubor CSV oddělený středníkem (*.csv)|*.csv|Textový soubor CSV oddělený středníkem a rovnítkem (*.csv)|*.csv|Textový soubor CSV oddělený tabulátorem (*.csv)|*.csv|Textový soubor oddělený středníkem (*.txt)|*.txt|Textový soubor oddělený středníkem a rovnítkem (*.txt)|*.txt|Textový soubor oddělený tabulátorem (*.txt)|*.txt"
                ' FilterIndex is 1-based, so the dialog opens on the first filter entry, the .xls
                ' one.
                od1.FilterIndex = 1
                od1.FileName = CType(value, String)
                If od1.ShowDialog = DialogResult.OK Then
                    Return od1.FileName
                Else
                    Return Nothing
                End If
            End Function
        End Class


        ''' <summary>
        ''' An empty string changes nothing. XmlResolver is set to Nothing so no external resources
        ''' are fetched while parsing. Each attribute is read in its own Try, so a missing attribute
        ''' (Attributes returns Nothing) or a failed conversion keeps that property's previous
        ''' value, and the remaining attributes are still read. Malformed XML, or Nothing passed as
        ''' xml, reaches the outer Catch and the shared error handler.
        ''' </summary>
        Public Function LoadFromXML(ByVal xml As String) As Boolean Implements Dodavatel.OnLine.IConfiguration.LoadFromXML
            Try
                If xml.Length > 0 Then
                    Dim xmlObjects As New XmlDocument
                    xmlObjects.XmlResolver = Nothing
                    xmlObjects.InnerXml = xml
                    Try
                        Me.FileName = xmlObjects.SelectSingleNode("Configuration").Attributes("FileName").Value
                    Catch
                    End Try
                    Try
                        Me.Lokalizace = CInt(xmlObjects.SelectSingleNode("Configuration").Attributes("Lokalizace").Value)
                    Catch
                    End Try
                    Try
                        Me.Kodovani = xmlObjects.SelectSingleNode("Configuration").Attributes("Kodovani").Value
                    Catch
                    End Try
                    Try
                        Me.Oddelovac = xmlObjects.SelectSingleNode("Configuration").Attributes("Oddelovac").Value
                    Catch
                    End Try
                    Try
                        Me.PreskocRadky = xmlObjects.SelectSingleNode("Configuration").Attributes("PreskocRadky").Value
                    Catch
                    End Try
                    Try
                        Me.IDPartnera = xmlObjects.SelectSingleNode("Configuration").Attributes("IDPartnera").Value
                    Catch
                    End Try
                    Try
                        Me.Delay = CInt(xmlObjects.SelectSingleNode("Configuration").Attributes("Delay").Value)
                    Catch
                    End Try

                    Try
                        Me.FTPServer = xmlObjects.SelectSingleNode("Configuration").Attributes("FTPServer").Value
                    Catch
                    End Try
                    Try
                        Me.FTPLogin = xmlObjects.SelectSingleNode("Configuration").Attributes("FTPLogin").Value
                    Catch
                    End Try
                    Try
                        Me.FTPpassword = xmlObjects.SelectSingleNode("Configuration").Attributes("FTPpassword").Value
                    Catch
                    End Try

                    Try
                        Me.DwnFileStock = xmlObjects.SelectSingleNode("Configuration").Attributes("DwnFileStock").Value
                    Catch
                    End Try
                    Try
                        Me.IsDwnFileStockInComp = xmlObjects.SelectSingleNode("Configuration").Attributes("IsDwnFileStockInComp").Value
                    Catch
                    End Try
                    Try
                        Me.DwnFileStockDecomp = xmlObjects.SelectSingleNode("Configuration").Attributes("DwnFileStockDecomp").Value
                    Catch
                    End Try

                End If
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            End Try
        End Function


        ''' <summary>
        ''' Builds a document with a WINDOWS-1250 declaration and one Configuration element carrying
        ''' thirteen attributes, the same names LoadFromXML reads. Numbers and Booleans become their
        ''' text form, so a Delay of 5 is written as "5". InnerXml returns the declaration and
        ''' element as a single string.
        ''' </summary>
        Public Function SaveToXML() As String Implements Dodavatel.OnLine.IConfiguration.SaveToXML
            Dim xmlObjects As New XmlDocument
            Dim XmlElements As XmlElement
            Dim xmlDeclara As XmlDeclaration
            Dim AtributeValue As String = ""
            Dim XmlAttributes As XmlAttribute
            xmlDeclara = xmlObjects.CreateXmlDeclaration("1.0", "WINDOWS-1250", Nothing)
            xmlObjects.AppendChild(xmlDeclara)
            XmlElements = xmlObjects.CreateElement("Configuration")
            AtributeValue = "FileName" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.FileName : XmlElements.Attributes.Append(XmlAttributes)
            AtributeValue = "Lokalizace" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.Lokalizace : XmlElements.Attributes.Append(XmlAttributes)
            AtributeValue = "Kodovani" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.Kodovani : XmlElements.Attributes.Append(XmlAttributes)
            AtributeValue = "Oddelovac" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.Oddelovac : XmlElements.Attributes.Append(XmlAttributes)
            AtributeValue = "PreskocRadky" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.PreskocRadky : XmlElements.Attributes.Append(XmlAttributes)
            AtributeValue = "IDPartnera" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.IDPartnera : XmlElements.Attributes.Append(XmlAttributes)

            AtributeValue = "FTPServer" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.FTPServer : XmlElements.Attributes.Append(XmlAttributes)
            AtributeValue = "FTPLogin" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.FTPLogin : XmlElements.Attributes.Append(XmlAttributes)
            AtributeValue = "FTPpassword" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.FTPpassword : XmlElements.Attributes.Append(XmlAttributes)

            AtributeValue = "DwnFileStock" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.DwnFileStock : XmlElements.Attributes.Append(XmlAttributes)
            AtributeValue = "IsDwnFileStockInComp" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.IsDwnFileStockInComp : XmlElements.Attributes.Append(XmlAttributes)
            AtributeValue = "DwnFileStockDecomp" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.DwnFileStockDecomp : XmlElements.Attributes.Append(XmlAttributes)

            AtributeValue = "Delay" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.Delay : XmlElements.Attributes.Append(XmlAttributes)

            xmlObjects.AppendChild(XmlElements)
            Return xmlObjects.InnerXml
        End Function

        ''' <summary>
        ''' Auto-property required by IConfiguration. It is not part of the XML written or read by
        ''' this class.
        ''' </summary>
        Public Property AllowedStocks As List(Of Dodavatel.OnLine.StockStruct) Implements Dodavatel.OnLine.IConfiguration.AllowedStocks
    End Class

    ''' <summary>
    ''' Holds six column-mapping texts. It is persisted through the same IConfiguration pattern as
    ''' Configuration, also under a root element named Configuration.
    ''' </summary>
    Public Class ConfigurationMappings
        Implements Core.NETCore.Partneri.Dodavatel.OnLine.IConfiguration

        Private _Prefix As String = ""
        Public Property Prefix() As String
            Get
                Return _Prefix
            End Get
            Set(ByVal Value As String)
                _Prefix = Value
            End Set
        End Property

        Private _Vyrobce As String = ""
        Public Property Vyrobce() As String
            Get
                Return _Vyrobce
            End Get
            Set(ByVal Value As String)
                _Vyrobce = Value
            End Set
        End Property

        Private _ObjKod As String = ""
        Public Property ObjKod() As String
            Get
                Return _ObjKod
            End Get
            Set(ByVal Value As String)
                _ObjKod = Value
            End Set
        End Property

        Private _NakCena As String = ""
        Public Property NakCena() As String
            Get
                Return _NakCena
            End Get
            Set(ByVal Value As String)
                _NakCena = Value
            End Set
        End Property


        Private _Nazev As String = ""
        Public Property Nazev() As String
            Get
                Return _Nazev
            End Get
            Set(ByVal Value As String)
                _Nazev = Value
            End Set
        End Property

        Private _MinOdb As String = ""
        Public Property MinOdb() As String
            Get
                Return _MinOdb
            End Get
            Set(ByVal Value As String)
                _MinOdb = Value
            End Set
        End Property

        ''' <summary>
        ''' Same rules as Configuration.LoadFromXML: empty input is skipped, external resources are
        ''' not resolved, a missing attribute keeps its property's previous value, and parse errors
        ''' go to the shared error handler.
        ''' </summary>
        Public Function LoadFromXML(ByVal xml As String) As Boolean Implements Dodavatel.OnLine.IConfiguration.LoadFromXML
            Try
                If xml.Length > 0 Then
                    Dim xmlObjects As New XmlDocument
                    xmlObjects.XmlResolver = Nothing
                    xmlObjects.InnerXml = xml
                    Try
                        Me.Prefix = xmlObjects.SelectSingleNode("Configuration").Attributes("Prefix").Value
                    Catch
                    End Try
                    Try
                        Me.Vyrobce = xmlObjects.SelectSingleNode("Configuration").Attributes("Vyrobce").Value
                    Catch
                    End Try
                    Try
                        Me.ObjKod = xmlObjects.SelectSingleNode("Configuration").Attributes("ObjKod").Value
                    Catch
                    End Try
                    Try
                        Me.NakCena = xmlObjects.SelectSingleNode("Configuration").Attributes("NakCena").Value
                    Catch
                    End Try
                    Try
                        Me.Nazev = xmlObjects.SelectSingleNode("Configuration").Attributes("Nazev").Value
                    Catch
                    End Try
                    Try
                        Me.MinOdb = xmlObjects.SelectSingleNode("Configuration").Attributes("MinOdb").Value
                    Catch
                    End Try
                End If
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            End Try
        End Function

        ''' <summary>
        ''' Writes the six mapping values as attributes of a Configuration element under a
        ''' WINDOWS-1250 declaration and returns the whole document as a string.
        ''' </summary>
        Public Function SaveToXML() As String Implements Dodavatel.OnLine.IConfiguration.SaveToXML
            Dim xmlObjects As New XmlDocument
            Dim XmlElements As XmlElement
            Dim xmlDeclara As XmlDeclaration
            Dim AtributeValue As String = ""
            Dim XmlAttributes As XmlAttribute
            xmlDeclara = xmlObjects.CreateXmlDeclaration("1.0", "WINDOWS-1250", Nothing)
            xmlObjects.AppendChild(xmlDeclara)
            XmlElements = xmlObjects.CreateElement("Configuration")
            AtributeValue = "Prefix" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.Prefix : XmlElements.Attributes.Append(XmlAttributes)
            AtributeValue = "Vyrobce" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.Vyrobce : XmlElements.Attributes.Append(XmlAttributes)
            AtributeValue = "ObjKod" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.ObjKod : XmlElements.Attributes.Append(XmlAttributes)
            AtributeValue = "NakCena" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.NakCena : XmlElements.Attributes.Append(XmlAttributes)
            AtributeValue = "Nazev" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.Nazev : XmlElements.Attributes.Append(XmlAttributes)
            AtributeValue = "MinOdb" : XmlAttributes = xmlObjects.CreateAttribute(AtributeValue) : XmlAttributes.Value = Me.MinOdb : XmlElements.Attributes.Append(XmlAttributes)
            xmlObjects.AppendChild(XmlElements)
            Return xmlObjects.InnerXml
        End Function

        ''' <summary>
        ''' Required by IConfiguration. It is neither saved to nor loaded from the mapping XML.
        ''' </summary>
        Public Property AllowedStocks As List(Of Dodavatel.OnLine.StockStruct) Implements Dodavatel.OnLine.IConfiguration.AllowedStocks
    End Class

#End Region

End Class
