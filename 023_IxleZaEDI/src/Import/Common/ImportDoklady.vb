' Imports payments from a CSV, XML or Excel file and matches each one by variable symbol to a
' document of the configured type. ImportPayment picks the text encoding, loads a currency
' abbreviation map through GetMeny, and reads each record through the column or XPath mappings in
' FieldDefinition. It parses the amount and date and hands the record to ReadPayRecord.
' ReadPayRecord resolves the document with GetFakturaIDFromVSWithCheck, compares currencies,
' computes the amount to post with CheckPayment and skips same-day duplicates found by
' CheckUhradaExist. The accepted payments are created only after every record has been read, and
' the successful, ignored and failed messages are reported through WorkCompleted, with progress
' sent through OnProgress.
Imports System.Data.SqlClient
Imports Ixleza.data
Imports System.Xml
Imports System.Text
Imports Ixleza.Controls
Imports Ixleza.Uzivatele
Imports System.IO
Imports Infragistics.Documents.Excel
Imports System.Web.Mail
Imports Ixleza.SecurityManagement
Imports System.Reflection
Imports Core.Doklady
Imports Core.ISDOC
Imports System.Diagnostics
Imports Core.Platby
Imports Core.Docs
Imports Core.Model.Classes.Dokumenty
Imports Ixleza.IxleZa
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Doklady
Imports Core.NETCore.Database
Imports Core.NETCore.Doklady.Vydane.Enums

Namespace Import.Common
''' <summary>
''' Holds the import settings as public fields, which the caller sets before calling ImportPayment.
''' </summary>
Public Class ImportDoklady
    ''' <summary>
    ''' ImportPayment looks up the keys VARNUM, PAID, CURRPAY and DATE, and PAIDCM only if present.
    ''' A missing required key throws in the Collection lookup, and the outer handler turns that
    ''' into OnError.
    ''' </summary>
    Public FieldDefinition As New FieldDefClass()
    ''' <summary>
    ''' XPath that selects one node per payment in XML import. The field XPaths in FieldDefinition
    ''' are evaluated relative to each node it selects.
    ''' </summary>
    Public XMLPathInvoices As String = ""
    ''' <summary>
    ''' 1-based row number from which CSV lines and Excel rows are processed. Earlier rows are still
    ''' counted and skipped, so a value of 2 skips a single header line. A value of 0 or 1 processes
    ''' every row, and XML import does not consult it.
    ''' </summary>
    Public DataFromRow As Integer = 0
    Public HeaderRow As Integer = 0
    ''' <summary>
    ''' Matched case-insensitively against five encoding names in ImportPayment. Any other value,
    ''' including empty, falls back to Encoding.Default, and only CSV import uses it.
    ''' </summary>
    Public CodePage As String = "" 'cz-windows-1250
    Public Delimiter As String = ";" 'Default Delimiter
    ''' <summary>
    ''' When True, the file amount is posted as it stands. When False, it is treated as the running
    ''' total paid and only the difference to the stored paid amount is posted (see CheckPayment).
    ''' </summary>
    Public PaymentIsIncrement As Boolean = False
    Public ImportFormat As IMPORT_TYPE = IMPORT_TYPE.CSV
    ''' <summary>
    ''' Restricts matching to the document's foreign currency in ReadPayRecord and is passed on to
    ''' CreateByImport.
    ''' </summary>
    Public ReversedImport As Boolean = False
    ''' <summary>
    ''' Returns the ID of a document of the given type whose trimmed variable symbol equals the
    ''' trimmed argument. It returns -1 when no row matches or any exception occurs, and it does not
    ''' detect multiple matches.
    ''' </summary>
    Public Shared Function GetFakturaIDFromVS(VariabilniSymbol As String, TypDokladu As Core.NETCore.Doklady.Vydane.Enums.Typy) As Integer
        Try
            ' LTRIM/RTRIM on the column lets padded stored symbols match. The enum is concatenated
            ' as its numeric value.
            Dim cmd As New SqlCommand("SELECT ID FROM DOKLADY WHERE ID_TypDokladu=" & TypDokladu & " AND LTRIM(RTRIM(VariabilniSymbol))=@VariabilniSymbol", Database.Connection)
            cmd.Parameters.AddWithValue("@VariabilniSymbol", Trim(VariabilniSymbol))
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            ' With several matching rows, whichever row the server returns first is used, since
            ' there is no ORDER BY.
            If dr.Read Then
                GetFakturaIDFromVS = Val(dr("ID") & "")
            Else
                GetFakturaIDFromVS = -1
            End If
            Database.Close(dr, cmd)
        Catch ex As Exception
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Counts the matches first and fetches the ID only when exactly one exists, so an ambiguous
    ''' symbol is reported instead of guessed. A CentreID of -1 means no centre filter. Unlike
    ''' GetFakturaIDFromVS, the stored column is compared untrimmed. On an exception it returns
    ''' Nothing, which for a Structure yields result 0, ID 0 and an empty message; ReadPayRecord
    ''' then files it as a failure with an empty reason.
    ''' </summary>
    Public Shared Function GetFakturaIDFromVSWithCheck(VariabilniSymbol As String, TypDokladu As Core.NETCore.Doklady.Vydane.Enums.Typy, Optional CentreID As Integer = -1) As ResultFromGetFakturaIDFromVS
        Dim cmd As New SqlCommand
        Dim _result As New ResultFromGetFakturaIDFromVS

        cmd.Connection = Database.Connection
        Try
            cmd.Parameters.AddWithValue("@VariabilniSymbol", Trim(VariabilniSymbol))
            ' A CentreID of -1 leaves out the ID_Stredisko condition, so documents of every centre
            ' are counted.
            If CentreID = -1 Then
                cmd.CommandText = "SELECT count(ID) as pocet FROM DOKLADY WHERE ID_TypDokladu=" & TypDokladu & " AND VariabilniSymbol = @VariabilniSymbol"
            Else
                cmd.CommandText = "SELECT count(ID) as pocet FROM DOKLADY WHERE ID_TypDokladu=" & TypDokladu & " AND VariabilniSymbol = @VariabilniSymbol AND ID_Stredisko=" & CentreID
            End If
            ' _pocet is an untyped Object, so the comparisons below are late-bound numeric
            ' comparisons on the returned count.
            Dim _pocet = cmd.ExecuteScalar

            If _pocet = 0 Then
                _result.result = ResultsFromGetFakturaIDFromVS.Neexistuje
                _result.message = "variabilní symbol nema vazbu na zadny doklad."
            ElseIf _pocet > 1 Then
                _result.result = ResultsFromGetFakturaIDFromVS.VarSymNaViceDokladu
                _result.message = "variabilní symbol ma vazbu na více dokladu."
            ElseIf _pocet = 1 Then
                ' The same command object is reused, so the @VariabilniSymbol parameter added
                ' earlier still applies to the second query.
                If CentreID = -1 Then
                    cmd.CommandText = "SELECT ID FROM DOKLADY WHERE ID_TypDokladu=" & TypDokladu & " AND VariabilniSymbol = @VariabilniSymbol"
                Else
                    cmd.CommandText = "SELECT ID FROM DOKLADY WHERE ID_TypDokladu=" & TypDokladu & " AND VariabilniSymbol = @VariabilniSymbol AND ID_Stredisko=" & CentreID
                End If
                _result.ID = cmd.ExecuteScalar
                _result.result = ResultsFromGetFakturaIDFromVS.Uspesne
            End If
            Return _result
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            Return Nothing
        Finally
            Database.Close(cmd)
        End Try
    End Function

    ''' <summary>
    ''' Carries the lookup outcome to ReadPayRecord. ID is meaningful only when result is Uspesne,
    ''' and message is filled only for the two failure outcomes.
    ''' </summary>
    Public Structure ResultFromGetFakturaIDFromVS
        Dim message As String
        Dim result As ResultsFromGetFakturaIDFromVS
        Dim ID As Integer
    End Structure
    Enum ResultsFromGetFakturaIDFromVS
        Uspesne = 1
        VarSymNaViceDokladu = 2
        Neexistuje = 3
    End Enum
    ''' <summary>
    ''' Builds a Collection that maps each trimmed abbreviation (Val_2) to its row ID for the given
    ''' code list. For a duplicate abbreviation, the first row read wins. VB Collection keys are
    ''' case-insensitive, so "czk" finds "CZK". It returns Nothing on error, after which every
    ''' Meny.Item call in ReadPayRecord throws and each record lands in the system-error list.
    ''' </summary>
    Private Function GetMeny(IDCiselnik As Integer) As Collection
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Try
            Dim res As New Collection
            cmd.CommandText = "SELECT ID,Val_2 as Zkratka FROM a_Ciselnik WHERE CiselnikID=" & IDCiselnik
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            While dr.Read
                If Not res.Contains(Trim(dr("Zkratka") & "")) Then
                    ' Collection.Add takes the item first and the key second, so the key is the
                    ' abbreviation and the stored value is the ID.
                    res.Add(dr("ID"), Trim(dr("Zkratka") & ""))
                End If
            End While
            dr.Close()
            Return res
        Catch ex As Exception
            Return Nothing
        Finally
            Database.Close(cmd)
        End Try
    End Function
    ''' <summary>
    ''' Computes rozdil, the amount to post, and jeUhrada, which is True when the document was
    ''' already fully paid before this payment. Both stored and file amounts are made non-negative
    ''' first, then negated for a negative total. Example: Celkem 1000, Uhrazeno 200, Hrazeno 500,
    ''' with PaymentIsIncrement False, gives rozdil 300 and jeUhrada False. Credit note: Celkem
    ''' -1000 with the same inputs gives Uhrazeno -200, Hrazeno -500 and rozdil -300. Hrazeno and
    ''' Uhrazeno are ByRef, so the caller's variables change too.
    ''' </summary>
    Private Sub CheckPayment(Celkem As Double, ByRef rozdil As Double, ByRef Uhrazeno As Double, ByRef Hrazeno As Double, ByRef jeUhrada As Boolean)
        Try
            Hrazeno = Math.Abs(Hrazeno) 'Musis prevest na mensi absolutni hodnotu protoze jinak to checkne podminku kdy se jedna o uhradu
            Uhrazeno = Math.Abs(Uhrazeno) 'Tohle je dulezety, protoze jinak muzu mit v DB uhrazeno = 200K a Hrazeno = -10K a v tom pripade by se neprovedla uhrada
            If Celkem < 0 Then 'dobropis
                ' After Math.Abs Uhrazeno is never negative, so this test only leaves a zero value
                ' alone.
                If Uhrazeno > 0 Then Uhrazeno = Uhrazeno * -1

                Hrazeno = Hrazeno * -1
            End If
            If PaymentIsIncrement Then
                rozdil = Hrazeno
            Else
                rozdil = Hrazeno - Uhrazeno
            End If
            ' A zero total takes the Else branch. Uhrazeno is non-negative there, so jeUhrada is
            ' True exactly when nothing is paid yet, and ReadPayRecord then ignores the payment.
            If Celkem > 0 Then
                jeUhrada = Uhrazeno >= Celkem
            Else
                jeUhrada = Uhrazeno <= Celkem
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Two-level progress. TotalStepsIndex of TotalSteps marks the overall phase, and StepValue of
    ''' StepMax marks the position inside it. ImportPayment always reports three phases.
    ''' </summary>
    Public Event OnProgress(TotalSteps As Integer, TotalStepsIndex As Integer, TotalStepsText As String, StepMax As Integer, StepValue As Integer, StepText As String)

    ''' <summary>
    ''' Carries only an error code. The payments collected so far are not reported when this fires.
    ''' </summary>
    Public Event OnError(ErrorCode As ImportErrorCode)
    Public Event WorkCompleted(response As ImportResponse)

    Public CentreID As Integer = -1
    ''' <summary>
    ''' Used when the payment's currency text is blank. It must exist as a key in the map from
    ''' GetMeny, or every such record fails with a system error.
    ''' </summary>
    Public DefaultMena As String = "CZK"
    Public TypDokladu As Core.NETCore.Doklady.Vydane.Enums.Typy = Core.NETCore.Doklady.Vydane.Enums.Typy.FAV
    Private _RowCount As Integer = 0

    ''' <summary>
    ''' Must be set by the caller to the expected number of records. It serves only as the divisor
    ''' for the progress text and the remaining-time estimate, and nothing here counts the rows.
    ''' </summary>
    Public Property RowCount As Integer
        Get
            Return _RowCount
        End Get
        Set(value As Integer)
            _RowCount = value
        End Set
    End Property

    ''' <summary>
    ''' Resolves one payment to a document and decides whether to queue it in Uhrady or record why
    ''' it was skipped. Each outcome adds exactly one entry to UspesneImporty, IgnorovaneImporty or
    ''' ChybneImporty. Any exception, including an unknown currency key, is caught and recorded as a
    ''' system error for this symbol, so one bad record never stops the import.
    ''' </summary>
    Private Sub ReadPayRecord(Meny As Collection, VarNum As String, CastkaHrazeno As Double, MenaUhrada As String, Datum As Date, ByRef Uhrady As FormatDefinition.Uhrady, ByRef ChybneImporty As Collection, ByRef IgnorovaneImporty As Collection, ByRef UspesneImporty As Collection)
        Try
            Dim result As ResultFromGetFakturaIDFromVS = GetFakturaIDFromVSWithCheck(VarNum, TypDokladu, CentreID)

            If result.result = ResultsFromGetFakturaIDFromVS.Uspesne Then
                ' In reversed mode only the document's foreign currency is compared, and amounts
                ' are taken from the foreign-currency fields.
                If ReversedImport Then
                    Dim _IDDoklad As Integer = result.ID
                    Dim _castka As Core.NETCore.Doklady.UniversalController.CastkaDokladu
                    Dim _IDMena As Integer
                    Dim _CastkaUhrazeno As Double
                    Dim _castkaKoureni As Double

                    _castka = UniversalController.Castka(_IDDoklad)
                    'zkontroluj menu

                    MenaUhrada = MenaUhrada.Trim()
                    ' ToLower makes "Kč", "KČ" and "CZ" all become CZK. For example, " Kč " is
                    ' trimmed and then normalised to CZK.
                    If MenaUhrada.ToLower = "kč" Or MenaUhrada.ToLower = "cz" Then MenaUhrada = "CZK"
                    'zkontroluj nacteni meny z vystaveneho dokadu
                    If MenaUhrada.ToLower = "" Then
                        ' Collection.Item throws ArgumentException for an unknown key, which the
                        ' outer Catch records as a system error.
                        _IDMena = Meny.Item(DefaultMena)
                    Else
                        _IDMena = Meny.Item(MenaUhrada)
                    End If
                    'uhraz doklad pokud sedi meny
                    If _IDMena = _castka.IDMenaCizi Then
                        _castkaKoureni = _castka.Castka_Cizi
                        _CastkaUhrazeno = _castka.Castka_Uhrazeno_Cizi
                        Dim _jeUhrada As Boolean = False
                        Dim _rozdil2 As Double = 0
                        ' CastkaHrazeno is passed ByRef and comes back made absolute and, for a
                        ' credit note, negated; the zero check below still gives the same answer.
                        CheckPayment(_castkaKoureni, _rozdil2, _CastkaUhrazeno, CastkaHrazeno, _jeUhrada)
                        ' VB's And does not short-circuit, so CheckUhradaExist queries the
                        ' database for every matched record whatever the other conditions give. A
                        ' payment already recorded for the same document, amount and day is
                        ' ignored instead of duplicated.
                        If Not _jeUhrada And _rozdil2 <> 0 And CheckUhradaExist(Datum, _IDDoklad, _rozdil2, _IDMena) = False And CastkaHrazeno <> 0 Then
                            ' The final False marks the payment as not foreign in reversed mode,
                            ' even though it matched the foreign currency.
                            Uhrady.Add(New FormatDefinition.Uhrada(Datum, _IDDoklad, _rozdil2, _IDMena, False))
                            UspesneImporty.Add(VarNum)
                        Else
                            IgnorovaneImporty.Add(VarNum)
                        End If

                    Else
                        IgnorovaneImporty.Add(String.Format(TSaver.TranslateObject("Úhradu s variabilním symbolem {0} se nepodařilo naimportovat, protože úhrada byla provedena v jiné měně než byl doklad vystaven"), Trim(VarNum)))
                    End If

                Else
                    ' Normal mode accepts the payment if its currency equals either the document's
                    ' home currency or its foreign currency.
                    Dim _IDDoklad As Integer = result.ID
                    Dim _castka As Core.NETCore.Doklady.UniversalController.CastkaDokladu
                    Dim _IDMena As Integer
                    Dim _CastkaUhrazeno As Double
                    Dim _castkaKoureni As Double
                    Dim _maCiziMenu As Boolean = False

                    _castka = UniversalController.Castka(_IDDoklad)
                    'zkontroluj menu

                    'zkontroluj nacteni meny z vystaveneho dokadu
                    MenaUhrada = MenaUhrada.Trim()
                    If MenaUhrada.ToLower = "kč" Or MenaUhrada.ToLower = "cz" Then MenaUhrada = "CZK"
                    If MenaUhrada.ToLower = "" Then
                        _IDMena = Meny.Item(DefaultMena)
                    Else
                        _IDMena = Meny.Item(MenaUhrada)
                    End If
                    'uhraz doklad pokud sedi meny
                    If _castka.IDMena = _IDMena Or
                        _castka.IDMenaCizi = _IDMena Then
                        ' When both currency IDs equal the payment currency, the home-currency
                        ' amounts take precedence.
                        If _castka.IDMena = _IDMena Then
                            _CastkaUhrazeno = _castka.Castka_Uhrazeno
                            _castkaKoureni = _castka.Castka
                        ElseIf _castka.IDMenaCizi = _IDMena Then
                            _CastkaUhrazeno = _castka.Castka_Uhrazeno_Cizi
                            _castkaKoureni = _castka.Castka_Cizi
                        Else
                            _maCiziMenu = True
                        End If

                        Dim _jeUhrada As Boolean = False
                        Dim _rozdil2 As Double = 0
                        CheckPayment(_castkaKoureni, _rozdil2, _CastkaUhrazeno, CastkaHrazeno, _jeUhrada)
                        If _maCiziMenu Then
                            IgnorovaneImporty.Add(String.Format(TSaver.TranslateObject("Úhradu s variabilním symbolem {0} se nepodařilo naimportovat, protože měna úhrady neodpovídá měnám dokladu. Úhradu zaúčtujte ručně!")), VarNum)
                        ElseIf Not _jeUhrada And _rozdil2 <> 0 And CheckUhradaExist(Datum, _IDDoklad, _rozdil2, _IDMena) = False And CastkaHrazeno <> 0 Then
                            ' The last argument is True only when the match was on the foreign
                            ' currency, and CreateByImport receives it as IsCizi.
                            Uhrady.Add(New FormatDefinition.Uhrada(Datum, _IDDoklad, _rozdil2, _IDMena, _castka.IDMena <> _IDMena))
                            UspesneImporty.Add(VarNum)
                        Else
                            IgnorovaneImporty.Add(VarNum)
                        End If

                    Else
                        IgnorovaneImporty.Add(String.Format(TSaver.TranslateObject("Úhradu s variabilním symbolem {0} se nepodařilo naimportovat, protože úhrada byla provedena v jiné měně než byl doklad vystaven"), Trim(VarNum)))
                    End If

                End If
            Else
                ' Appends the reason text from GetFakturaIDFromVSWithCheck, for example that no
                ' document or several documents carry the symbol.
                ChybneImporty.Add(String.Format(TSaver.TranslateObject("Úhradu s variabilním symbolem {0} se nepodařilo naimportovat, protože {1}"), Trim(VarNum), result.message))
            End If
        Catch ex As Exception
            ChybneImporty.Add(String.Format(TSaver.TranslateObject("Úhradu s variabilním symbolem {0} se nepodařilo naimportovat. Systémová chyba!"), Trim(VarNum)))
        End Try
    End Sub

    Public Enum IMPORT_TYPE
        XML = 1
        CSV = 2
        XLS = 3
    End Enum
    Public Enum ImportErrorCode
        NA = -1
        SYSTEM_ERROR = 99
    End Enum

    ''' <summary>
    ''' ImportPayment acts on F_NUM_DBL_DOT for amounts and on the three F_DATE values for dates.
    ''' Other values parse amounts with no character replacement and leave the date unassigned.
    ''' </summary>
    Public Enum FIELD_TYPES
        F_NA = -1
        F_TEXT = 0
        F_NUM_INT = 1
        F_NUM_DBL_DOT = 2
        F_NUM_DBL_DASH = 3
        F_DATE_DD_MM_YYYY = 4
        F_DATE_YYYY_MM_DD = 5
        F_DATE_DEFAULT = 6
    End Enum

    ''' <summary>
    ''' Keyed store of field mappings built on a VB Collection. Keys are case-insensitive, and Add
    ''' ignores a name already present, so the first definition of a field is kept.
    ''' </summary>
    Public Class FieldDefClass
        Private iCol As New Collection

        Public Sub New()

        End Sub
        Public Sub Add(FieldName As String, FieldTargetName As String, FieldType As ImportDoklady.FIELD_TYPES)
            If Not iCol.Contains(FieldName) Then
                iCol.Add(New FieldDefItem(FieldName, FieldTargetName, FieldType), FieldName)
            End If
        End Sub
        Public Sub Remove(FieldName As String)
            If iCol.Contains(FieldName) Then
                iCol.Remove(FieldName)
            End If
        End Sub
        ''' <summary>
        ''' Describes one mapping. FieldColID is a 0-based index into the split CSV line or the
        ''' Excel DataRow. FieldTargetName is the XPath used for XML import.
        ''' </summary>
        Public Class FieldDefItem
            Private iFieldName As String = ""
            Private iFieldTargetName As String = ""
            Private iFieldFound As Boolean = False
            Private iFieldXMLPath As String = ""
            Private iFieldColID As Integer = 0
            Private iFieldType As ImportDoklady.FIELD_TYPES = ImportDoklady.FIELD_TYPES.F_NA
            Public Sub New(FieldName As String, FieldTargetName As String, FieldType As ImportDoklady.FIELD_TYPES)
                iFieldName = FieldName
                iFieldTargetName = FieldTargetName
                iFieldType = FieldType
            End Sub
            ''' <summary>
            ''' Sets the column index at construction. With the other constructor it stays 0, the
            ''' first column.
            ''' </summary>
            Public Sub New(FieldName As String, FieldTargetName As String, FieldType As ImportDoklady.FIELD_TYPES, ColID As Integer)
                iFieldName = FieldName
                iFieldTargetName = FieldTargetName
                iFieldType = FieldType
                iFieldColID = ColID
            End Sub
            Public Property FieldFound As Boolean
                Get
                    Return iFieldFound
                End Get
                Set(value As Boolean)
                    iFieldFound = value
                End Set
            End Property

            Public Property FieldColID As Integer
                Get
                    Return iFieldColID
                End Get
                Set(value As Integer)
                    iFieldColID = value
                End Set
            End Property

            Public ReadOnly Property FieldName As String
                Get
                    Return iFieldName
                End Get
            End Property

            Public ReadOnly Property FieldTargetName As String
                Get
                    Return iFieldTargetName
                End Get
            End Property

            Public ReadOnly Property FieldType As ImportDoklady.FIELD_TYPES
                Get
                    Return iFieldType
                End Get
            End Property

        End Class
        ''' <summary>
        ''' VB Collection indexing is 1-based, so Item(1) is the first definition added.
        ''' </summary>
        Default Public ReadOnly Property Item(Index As Integer) As FieldDefItem
            Get
                Return iCol.Item(Index)
            End Get
        End Property
        ''' <summary>
        ''' Throws for a missing key, so callers use ItemExist first for optional fields such as
        ''' PAIDCM.
        ''' </summary>
        Default Public ReadOnly Property Item(Key As String) As FieldDefItem
            Get
                Return iCol.Item(Key)
            End Get
        End Property
        Public ReadOnly Property ItemExist(Key As String) As Boolean
            Get
                Return iCol.Contains(Key)
            End Get
        End Property
        Public Sub ClearAll()
            iCol.Clear()
        End Sub

        ''' <summary>
        ''' Returns the internal Collection itself, so changes through it affect this object.
        ''' </summary>
        Public ReadOnly Property Items As Collection
            Get
                Return iCol
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return iCol.Count
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Returns a boxed Boolean, because no return type is declared. It is True when the document
    ''' already has a payment with this exact amount on the same calendar day. The amount is
    ''' rendered into SQL through cSQLnum.
    ''' </summary>
    Public Shared Function CheckUhradaExist(DatumUhrady As Date, IDDoklad As Integer, Castka As Double, IDMena As Integer)
        Dim cmd As SqlCommand
        Dim sql As String

        ' Comparing YEAR, MONTH and DAY separately ignores the time part of both the stored and
        ' the new date.
        sql = "SELECT ID FROM DOKLADY_UHRADY WHERE ID_Doklad=" & IDDoklad & " AND Castka_Uhrady=" & cSQLnum(Castka) & " AND YEAR(Datum)=" & DatumUhrady.Year & " AND MONTH(Datum)=" & DatumUhrady.Month & " AND DAY(Datum)=" & DatumUhrady.Day & " "
        cmd = New SqlClient.SqlCommand(sql, Database.Connection)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        If dr.Read() Then
            Database.Close(dr, cmd)
            Return True
        Else
            Database.Close(dr, cmd)
            Return False
        End If

    End Function

    ''' <summary>
    ''' Round-trips the text through the given charset: the Unicode bytes are converted to it and
    ''' decoded back with it. Characters the charset cannot represent come back as that encoding's
    ''' fallback character. It returns Nothing after reporting any error, such as an unknown charset
    ''' name.
    ''' </summary>
    Private Function EncodeString(ByRef SourceData As String, ByRef CharSet As String) As String
        Try
            Dim bytes() As Byte = Encoding.Unicode.GetBytes(SourceData)
            'now encode
            Dim win1250 As System.Text.Encoding = System.Text.Encoding.GetEncoding(CharSet)
            Dim Iso As System.Text.Encoding = System.Text.Encoding.GetEncoding(CharSet)
            Return (win1250.GetString(System.Text.Encoding.Convert(System.Text.Encoding.Unicode, Iso, bytes)))
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Formats a duration as H:MM:SS with at least two-digit hours taken from TotalHours, so long
    ''' durations do not wrap at 24. Example: 3725000 ms gives "01:02:05".
    ''' </summary>
    Private Function mSecToHMS(ByVal millSec As Double) As String
        Dim tspan As TimeSpan
        tspan = TimeSpan.FromMilliseconds(millSec)
        Dim H As Integer = Math.Truncate(tspan.TotalHours)
        Dim o As String = ""
        Dim sH As String = Format(H, "0#") & ":"
        Dim sM As String = Format(tspan.Minutes, "0#") & ":"
        Dim sS As String = Format(tspan.Seconds, "0#")
        o = sH & sM & sS
        Return o
    End Function

    ''' <summary>
    ''' Opens an OLE DB connection and returns its table list, for Excel one row per sheet or named
    ''' range. It returns Nothing on failure, and the connection is closed in every case.
    ''' </summary>
    Public Shared Function GetSchemaTable(ByVal connectionString As String) As DataTable
        Dim cn As OleDb.OleDbConnection
        cn = New OleDb.OleDbConnection(connectionString)
        Try
            cn.Open()
            Dim t As DataTable
            ' The restriction array is catalog, schema, table name and table type, so only entries
            ' of type TABLE are returned.
            t = cn.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
            Return t
        Catch ex As Exception
            Return Nothing
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Runs the whole import in three reported phases: initialisation, reading the file into the
    ''' pending list, and creating the payments. Reading is format-specific, but every branch ends
    ''' in ReadPayRecord with an absolute amount, a currency string and a parsed date. Records with
    ''' a zero amount are ignored before any lookup.
    ''' </summary>
    Public Sub ImportPayment(File As String)
        Dim uhrada As FormatDefinition.Uhrada = Nothing
        Dim uhrady As New FormatDefinition.Uhrady
        Dim uhrady2 As New FormatDefinition.Uhrady
        Dim chybneImporty As New Collection
        Dim ignorovaneImporty As New Collection
        Dim UspesneImporty As New Collection
        Dim radek As Integer = 0
        Dim fileEncoding As System.Text.Encoding = Nothing
        Try
            Select Case CodePage.ToLower.Trim
                Case "windows-1250"
                    fileEncoding = System.Text.Encoding.GetEncoding("windows-1250")
                Case "utf-8"
                    fileEncoding = System.Text.Encoding.GetEncoding("utf-8")
                Case "utf-7"
                    fileEncoding = System.Text.Encoding.GetEncoding("utf-7")
                Case "utf-32"
                    fileEncoding = System.Text.Encoding.GetEncoding("utf-32")
                Case "iso-8859-1"
                    fileEncoding = System.Text.Encoding.GetEncoding("iso-8859-1")
                Case Else
                    ' fileEncoding is still Nothing at this point, so the default encoding is
                    ' always applied for an unrecognised name.
                    If IsNothing(fileEncoding) Then
                        fileEncoding = System.Text.Encoding.Default
                    End If
            End Select

            RaiseEvent OnProgress(3, 1, "Import úhrad", 2, 1, "Inicializace dat")
            ' Loads the abbreviation-to-ID map that ReadPayRecord uses to turn each payment's
            ' currency text into an ID.
            Dim Meny As Collection = GetMeny(19)

            RaiseEvent OnProgress(3, 1, "Import úhrad", 2, 2, "Inicializace dat")
            Dim st As New Stopwatch
            ' The stopwatch is started and stopped around each record without being reset, so
            ' currDur is the total time spent on all records so far.
            Dim currDur As Long = 0 'Trvani iterace v milisekundach


            Select Case ImportFormat
                Case IMPORT_TYPE.CSV
                    Dim rdr As Microsoft.VisualBasic.FileIO.TextFieldParser
                    rdr = New Microsoft.VisualBasic.FileIO.TextFieldParser(File, fileEncoding) 'ENCODING
                    Try
                    Dim s As String = ""
                    Dim radka As Integer = 1
                    Dim strData() As String
                    While Not rdr.EndOfData
                        st.Start()
                        ' Remaining time is extrapolated linearly. For example, row 25 of 100
                        ' after 5000 ms gives an estimated 20000 ms in total and 15000 ms left,
                        ' shown as "00:00:15". A RowCount of 0 makes the ratio infinite, which
                        ' gives an estimate of 0.
                        Dim percComplete As Double = radka / RowCount
                        Dim estDur As Double = (1 / percComplete) * currDur 'Delka Requestu
                        Dim durLeft As Double = estDur - currDur 'Zbyvajici trvani requestu 
                        Dim strDurLeft As String = mSecToHMS(durLeft) 'Zbyvajici cas
                        RaiseEvent OnProgress(3, 2, "Import úhrad", 2, 1, "Načtení úhrad ze souboru (řádek: " & radka & "/" & RowCount & ") Předpokládaný čas procesu: " & strDurLeft)

                        ' The parser is used only to read raw lines, and splitting is done
                        ' manually below.
                        s = rdr.ReadLine
                        If radka >= DataFromRow Then
                            strData = s.Split(Delimiter)
                            ' An index past the end of a short line throws
                            ' IndexOutOfRangeException. That aborts the whole import through the
                            ' outer Catch before any payment has been created.
                            Dim varnum As String = strData(FieldDefinition("VARNUM").FieldColID)
                            Dim paiddbl As String = strData(FieldDefinition("PAID").FieldColID)
                            If FieldDefinition("PAID").FieldType = FIELD_TYPES.F_NUM_DBL_DOT Then
                                ' Converts a dot decimal separator to a comma before the value is
                                ' handed to cSysnum.
                                paiddbl = paiddbl.Replace(".", ",")
                            End If

                            Dim paid As Double = cSysnum(paiddbl)
                            Dim paidcm As Double = 0
                            If FieldDefinition.ItemExist("PAIDCM") Then
                                Dim paidcmdbl As String = strData(FieldDefinition("PAIDCM").FieldColID)
                                If FieldDefinition("PAIDCM").FieldType = FIELD_TYPES.F_NUM_DBL_DOT Then
                                    paidcmdbl = paidcmdbl.Replace(".", ",")
                                End If
                                paidcm = cSysnum(paidcmdbl)
                            End If
                            ' In CSV import a positive PAIDCM value replaces PAID, whereas the
                            ' Excel branch replaces it for any non-zero value.
                            If paidcm > 0 Then paid = paidcm
                            Dim mena As String = strData(FieldDefinition("CURRPAY").FieldColID)
                            Dim dt As String = strData(FieldDefinition("DATE").FieldColID)
                            ' The sign is dropped here, and CheckPayment reapplies a negative sign
                            ' when the document total is negative.
                            paid = Math.Abs(paid)
                            If paid = 0 Then
                                ignorovaneImporty.Add(String.Format(TSaver.TranslateObject("Úhradu s variabilním symbolem {0} nelze naimportovat, protože úhrada se rovná nule"), Trim(varnum)))
                            Else
                                Dim datum As Date
                                ' DD_MM_YYYY takes the first 10 characters and turns dashes into
                                ' dots, for example dd-MM-yyyy becomes dd.MM.yyyy. YYYY_MM_DD
                                ' rebuilds dd.MM.yyyy from positions 0, 5 and 8. CDate then parses
                                ' using the current culture, and any other field type leaves datum
                                ' at its default Date value.
                                Select Case FieldDefinition("DATE").FieldType
                                    Case FIELD_TYPES.F_DATE_DEFAULT
                                        datum = CDate(dt)
                                    Case FIELD_TYPES.F_DATE_DD_MM_YYYY
                                        datum = CDate(dt.Substring(0, 10).Replace("-", "."))
                                    Case FIELD_TYPES.F_DATE_YYYY_MM_DD
                                        datum = CDate(dt.Substring(8, 2) & "." & dt.Substring(5, 2) & "." & dt.Substring(0, 4))
                                End Select


                                ReadPayRecord(Meny, varnum, paid, mena, datum, uhrady, chybneImporty, ignorovaneImporty, UspesneImporty)
                            End If
                        End If


                        radka += 1

                        st.Stop()
                        currDur = st.ElapsedMilliseconds
                    End While
                    Finally
                    rdr.Close()
                    rdr.Dispose()
                    End Try


                ' XML import ignores DataFromRow and PAIDCM. A field node missing from a record
                ' makes SelectSingleNode return Nothing, and the resulting exception aborts the
                ' import.
                Case IMPORT_TYPE.XML
                    Dim xml As New XmlDocument
                    xml.Load(File)
                    Dim Invoices As XmlNodeList = xml.SelectNodes(XMLPathInvoices)
                    Dim _r As Integer = 1
                    For Each Invoice As XmlNode In Invoices
                        st.Start()
                        Dim percComplete As Double = _r / RowCount
                        Dim estDur As Double = (1 / percComplete) * currDur 'Delka Requestu
                        Dim durLeft As Double = estDur - currDur 'Zbyvajici trvani requestu 
                        Dim strDurLeft As String = mSecToHMS(durLeft) 'Zbyvajici cas
                        RaiseEvent OnProgress(3, 2, "Import úhrad", 2, 1, "Načtení úhrad ze souboru (řádek: " & _r & "/" & RowCount & ") Předpokládaný čas procesu: " & strDurLeft)

                        Dim varnum As String = Invoice.SelectSingleNode(FieldDefinition("VARNUM").FieldTargetName).InnerText
                        Dim paiddbl As String = Invoice.SelectSingleNode(FieldDefinition("PAID").FieldTargetName).InnerText
                        If FieldDefinition("PAID").FieldType = FIELD_TYPES.F_NUM_DBL_DOT Then
                            paiddbl = paiddbl.Replace(".", ",")
                        End If
                        Dim paid As Double = cSysnum(paiddbl)
                        Dim mena As String = Invoice.SelectSingleNode(FieldDefinition("CURRPAY").FieldTargetName).InnerText
                        Dim dt As String = Invoice.SelectSingleNode(FieldDefinition("DATE").FieldTargetName).InnerText
                        paid = Math.Abs(paid)
                        If paid = 0 Then
                            ignorovaneImporty.Add(String.Format(TSaver.TranslateObject("Úhradu s variabilním symbolem {0} nelze naimportovat, protože úhrada se rovná nule"), Trim(varnum)))
                        Else
                            Dim datum As Date
                            Select Case FieldDefinition("DATE").FieldType
                                Case FIELD_TYPES.F_DATE_DEFAULT
                                    datum = CDate(dt)
                                Case FIELD_TYPES.F_DATE_DD_MM_YYYY
                                    datum = CDate(dt.Substring(0, 10).Replace("-", "."))
                                Case FIELD_TYPES.F_DATE_YYYY_MM_DD
                                    datum = CDate(dt.Substring(8, 2) & "." & dt.Substring(5, 2) & "." & dt.Substring(0, 4))
                            End Select

                            ReadPayRecord(Meny, varnum, paid, mena, datum, uhrady, chybneImporty, ignorovaneImporty, UspesneImporty)
                        End If
                        _r += 1
                        st.Stop()
                        currDur = st.ElapsedMilliseconds
                    Next

                    xml = Nothing


                ' Reads the first table listed by the Jet OLE DB schema. HDR=NO keeps the header
                ' as an ordinary row, so row numbers line up with DataFromRow, and IMEX=1 with
                ' ImportMixedTypes=Text reads mixed columns as text.
                Case IMPORT_TYPE.XLS

                    Dim DataTable1 As New DataTable("data")
                    Dim objConnection As New OleDb.OleDbConnection
                    Dim objCmd As New OleDb.OleDbCommand

                    objConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & File & ";Extended Properties='Excel 8.0;IMEX=1;HDR=NO;ImportMixedTypes=Text;TypeGuessRows=0;'"

                    Dim schemaTable As DataTable = GetSchemaTable(objConnection.ConnectionString)
                    Dim sheetName As String = schemaTable.Rows(0)("TABLE_NAME")
                    ' Appends "$" unless the name, after trimming a trailing quote, already ends
                    ' with it. For example, Sheet1 becomes [Sheet1$], while 'My Sheet$' stays as
                    ' it is.
                    objCmd.CommandText = "SELECT * FROM [" & sheetName & If(sheetName.TrimEnd("'"c).EndsWith("$"), "", "$") & "]"
                    objCmd.Connection = objConnection

                    Using da As New OleDb.OleDbDataAdapter
                        da.SelectCommand = objCmd
                        da.Fill(DataTable1)
                    End Using

                    objCmd.Dispose()
                    objConnection.Close()

                    Dim _r As Integer = 1
                    For Each row As DataRow In DataTable1.Rows
                        st.Start()
                        Dim percComplete As Double = _r / RowCount
                        Dim estDur As Double = (1 / percComplete) * currDur 'Delka Requestu
                        Dim durLeft As Double = estDur - currDur 'Zbyvajici trvani requestu 
                        Dim strDurLeft As String = mSecToHMS(durLeft) 'Zbyvajici cas
                        RaiseEvent OnProgress(3, 2, "Import úhrad", 2, 1, "Načtení úhrad ze souboru (řádek: " & _r & "/" & RowCount & ") Předpokládaný čas procesu: " & strDurLeft)

                        If _r >= DataFromRow Then
                            ' Concatenating with "" turns a DBNull cell into an empty string
                            ' instead of throwing.
                            Dim varnum As String = row(FieldDefinition("VARNUM").FieldColID) & ""
                            Dim paiddbl As String = row(FieldDefinition("PAID").FieldColID).ToString.Trim & ""
                            If FieldDefinition("PAID").FieldType = FIELD_TYPES.F_NUM_DBL_DOT Then
                                paiddbl = paiddbl.Replace(".", ",")
                            End If
                            Dim paid As Double = cSysnum(paiddbl)
                            Dim paidcm As Double = 0
                            If FieldDefinition.ItemExist("PAIDCM") Then
                                Dim paidcmd As String = row(FieldDefinition("PAIDCM").FieldColID).ToString.Trim & ""
                                If FieldDefinition("PAIDCM").FieldType = FIELD_TYPES.F_NUM_DBL_DOT Then
                                    paidcmd = paidcmd.Replace(".", ",")
                                End If
                                paidcm = cSysnum(paidcmd)
                            End If
                            If paidcm <> 0 Then paid = paidcm
                            paid = Math.Abs(paid)
                            If paid = 0 Then
                                ignorovaneImporty.Add(String.Format(TSaver.TranslateObject("Úhradu s variabilním symbolem {0} nelze naimportovat, protože částka úhrady se rovná nule"), Trim(varnum)))
                            Else
                                Dim mena As String = row(FieldDefinition("CURRPAY").FieldColID).ToString.Trim & ""
                                Dim dt As String = row(FieldDefinition("DATE").FieldColID) & ""
                                Dim _datumIsDate As Boolean = False
                                ' Blank date cells leave _datumIsDate False, so the record is
                                ' ignored with the invalid-date message instead of failing.
                                If dt.Trim.Length > 0 Then

                                    ' A numeric cell is an OLE Automation serial number, days
                                    ' since the OLE base date with the fraction as time of day. It
                                    ' is converted with FromOADate and rewritten in the sortable
                                    ' "s" format, so dt becomes yyyy-MM-ddTHH:mm:ss, which the
                                    ' YYYY_MM_DD positions below read correctly.
                                    If IsNumeric(dt) Then
                                        Dim _DateValue As Double = Convert.ToDouble(dt)
                                        Dim _DateTime As Date = DateTime.FromOADate(_DateValue)
                                        Dim _datum As Date
                                        If DateTime.TryParse(_DateTime.ToString, _datum) Then
                                            _datumIsDate = True
                                            dt = _datum.ToString("s")
                                        End If
                                    Else
                                        ' Textual dates are only validated here; the parsed value
                                        ' is discarded, and the original text is still interpreted
                                        ' by the field-type Select below.
                                        Dim datum3 As Date
                                        Try
                                            datum3 = Date.Parse(dt)
                                            _datumIsDate = True
                                        Catch ex As Exception
                                        End Try

                                    End If

                                End If
                                If _datumIsDate Then
                                    Dim datum As Date
                                    Select Case FieldDefinition("DATE").FieldType
                                        Case FIELD_TYPES.F_DATE_DEFAULT
                                            datum = CDate(dt)
                                        Case FIELD_TYPES.F_DATE_DD_MM_YYYY
                                            datum = CDate(dt.Substring(0, 10).Replace("-", "."))
                                        Case FIELD_TYPES.F_DATE_YYYY_MM_DD
                                            datum = CDate(dt.Substring(8, 2) & "." & dt.Substring(5, 2) & "." & dt.Substring(0, 4))
                                    End Select
                                    ReadPayRecord(Meny, varnum, paid, mena, datum, uhrady, chybneImporty, ignorovaneImporty, UspesneImporty)
                                Else
                                    ignorovaneImporty.Add(String.Format(TSaver.TranslateObject("Úhradu s variabilním symbolem {0} nelze naimportovat, protože obsahuje neplatný datum likvidace"), Trim(varnum)))
                                End If
                            End If
                        End If


                        _r += 1
                        st.Stop()
                        currDur = st.ElapsedMilliseconds
                    Next
                    DataTable1.Dispose()
            End Select

            RaiseEvent OnProgress(3, 2, "Import úhrad", 2, 2, "Načtení úhrad ze souboru")


            ' Payments are created only after the whole file has been read, so a read failure
            ' creates none. The loop indexes the pending list from 1 to Count.
            For i = 1 To uhrady.Count
                RaiseEvent OnProgress(3, 3, "Import úhrad", uhrady.Count, i, "Zpracování úhrad")

                uhrada = uhrady.Item(i)
                ' An exception here stops the loop and raises OnError, leaving the payments
                ' created in earlier iterations in place.
                Core.Uhrady.Uhrada.CreateByImport(uhrada.IDDoklad, uhrada.Castka, uhrada.DatumUhrady, uhrada.IsCizi, ReversedImport)
            Next

            ' Reports success together with the three message lists gathered by ReadPayRecord and
            ' by the zero-amount and invalid-date checks.
            RaiseEvent WorkCompleted(New ImportResponse(True, Nothing, UspesneImporty, ignorovaneImporty, chybneImporty))
        Catch ex As Exception
            RaiseEvent OnError(ImportErrorCode.SYSTEM_ERROR)
        End Try


    End Sub
End Class
End Namespace
