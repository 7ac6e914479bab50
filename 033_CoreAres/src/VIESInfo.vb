' Checks a VAT identifier against the VIES service and turns the reply into the OutputData record,
' together with validation text, a colour code and a transfer flag that callers read after
' ProcessData returns. ProcessData splits the cleaned input into a two-letter prefix and a numeric
' part and sends both to ViesVatCheck. For CZ it also calls OvereniPlatce to get the payer status
' and account list. For CZ, SK and PL it splits the returned address into street, city and
' postcode. Progress events mark each stage, and every run ends with WorkCompleted, including
' after an exception.
Imports Core.Utils.UtilsString
Imports Core.NETCore.WorldRegions
Imports Core.Ares.Common
Imports Core.Ares.CRPDPH
Imports Ixleza.Controls

Public Class VIESInfo
    Implements Core.Ares.IVIES

    ''' <summary>
    ''' Nothing resets these fields when ProcessData starts, so values from an earlier call stay on
    ''' the instance unless a later run overwrites them.
    ''' </summary>
    Private iErrorText As String = ""
    Private iIsValid As Boolean = False
    Private iOutput As New ViesInfoStruct
    Private iValidationText As String = ""
    ''' <summary>
    ''' Stays at -1 until ProcessData sets it to 1 (valid), 2 (not valid) or 3 (bad input format or
    ''' exception).
    ''' </summary>
    Private iValidationColor As Integer = -1
    Private iAllowTransfer As Boolean = False

    Public ReadOnly Property ErrorText As String Implements Core.Ares.IVIES.ErrorText
        Get
            Return iErrorText
        End Get
    End Property

    Public ReadOnly Property isValid As Boolean Implements Core.Ares.IVIES.isValid
        Get
            Return iIsValid
        End Get
    End Property

    Public ReadOnly Property OutputData As Core.Ares.ViesInfoStruct Implements Core.Ares.IVIES.OutputData
        Get
            Return iOutput
        End Get
    End Property

    Public ReadOnly Property ValidationText As String Implements Core.Ares.IVIES.ValidationText
        Get
            Return iValidationText
        End Get
    End Property

    Public ReadOnly Property ValidationColor As Integer Implements Core.Ares.IVIES.ValidationColor
        Get
            Return iValidationColor
        End Get
    End Property

    Public ReadOnly Property AllowTransfer() As Boolean Implements Core.Ares.IVIES.AllowTransfer
        Get
            Return iAllowTransfer
        End Get
    End Property

#Region " Events "
    Public Event OnError As Core.Ares.IVIES.OnErrorEventHandler Implements Core.Ares.IVIES.OnError
    Public Event OnCheckCancel As Core.Ares.IVIES.OnCheckCancelEventHandler Implements Core.Ares.IVIES.OnCheckCancel
    Public Event OnProgress As Core.Ares.IVIES.OnProgressEventHandler Implements Core.Ares.IVIES.OnProgress
    Public Event WorkCompleted As Core.Ares.IVIES.WorkCompletedEventHandler Implements Core.Ares.IVIES.WorkCompleted
#End Region

    ''' <summary>
    ''' Runs synchronously; results are exposed only through the read-only properties and the events
    ''' raised along the way.
    ''' </summary>
    Public Sub ProcessData(DIC As String) Implements Core.Ares.IVIES.ProcessData
        Try


            RaiseEvent OnProgress(3, 1, TSaver.TranslateObject("Ověření a stažení dat ze systému VIES"), 2, 1, TSaver.TranslateObject("Připrava dat"))
            ' Removes inner spaces, so "CZ 123 456" becomes "CZ123456" before the prefix is split
            ' off.
            DIC = DIC.Replace(" ", "").Trim 'Remove possible white spaces
            Dim ulice, mesto, psc As String
            mesto = "" : ulice = "" : psc = ""

            Dim _iso2Code As String = Left(DIC, 2)
            Dim _vat As String = ExtractNumbers(DIC, False)

            RaiseEvent OnProgress(3, 1, TSaver.TranslateObject("Ověření a stažení dat ze systému VIES"), 2, 2, TSaver.TranslateObject("Připrava dat"))

            ' The input is rejected when the first two characters are numeric, e.g. "12345678", or
            ' when the extracted part is not numeric; "CZ12345678" passes with prefix "CZ".
            If Not IsNumeric(_iso2Code) And IsNumeric(_vat) Then
                RaiseEvent OnProgress(3, 2, TSaver.TranslateObject("Ověření a stažení dat ze systému VIES"), 2, 1, TSaver.TranslateObject("Připojení a načtení dat ze služby VIES"))
                Dim _VIESResult = New Core.Ares.VATChecker.ViesVatCheck
                _VIESResult.CountryCode = _iso2Code
                _VIESResult.VATNumber = _vat
                iIsValid = _VIESResult.CheckVat()

                RaiseEvent OnProgress(3, 2, TSaver.TranslateObject("Ověření a stažení dat ze systému VIES"), 2, 2, TSaver.TranslateObject("Připojení a načtení dat ze služby VIES"))

                ' The ID looked up here must be greater than zero later for iAllowTransfer to be
                ' set.
                Dim _countryID As Integer = Country.CountryID(_iso2Code)
                iOutput.CountryID = _countryID
                iOutput.Country = _iso2Code
                ' Stores the whole cleaned input with its prefix, upper-cased, not just the number
                ' sent to the service.
                iOutput.VATNum = DIC.ToUpper.Trim
                iOutput.Name = _VIESResult.Name
                iOutput.overeniPlatceStatus = False

                Select Case _iso2Code.ToUpper
                    Case "CZ"
                        RaiseEvent OnProgress(3, 3, TSaver.TranslateObject("Ověření a stažení dat ze systému VIES"), 1, 2, TSaver.TranslateObject("Kontrola spolehlivosti plátce"))
                        ' The full DIC, prefix included, is passed to the payer check.
                        Dim _CRPDPHData As CRPDPHStruct = OvereniPlatce(DIC)
                        If _CRPDPHData.OvereniStatus = OveritPlatceStatus.JEvCRPDPH_access Then
                            iOutput.overeniPlatceStatus = True
                        End If

                        If iOutput.overeniPlatceStatus = True Then
                            Select Case _CRPDPHData.SpolehlivyPlatce.nespolehlivyPlatce
                                Case NespolehlivyPlatceType.ANO
                                    iOutput.NespolehlivyPlatce = True
                                Case NespolehlivyPlatceType.NE
                                    iOutput.NespolehlivyPlatce = False
                                Case NespolehlivyPlatceType.NENALEZEN
                                    iOutput.NespolehlivyPlatce = False
                            End Select
                            ' Accounts are collected only when the status is ANO or NE; with
                            ' NENALEZEN the flag is False and no accounts are read.
                            If (_CRPDPHData.SpolehlivyPlatce.nespolehlivyPlatce = NespolehlivyPlatceType.ANO Or _CRPDPHData.SpolehlivyPlatce.nespolehlivyPlatce = NespolehlivyPlatceType.NE) AndAlso _CRPDPHData.SpolehlivyPlatce.zverejneneUcty.Length > 0 Then
                                For index As Integer = 0 To _CRPDPHData.SpolehlivyPlatce.zverejneneUcty.Length - 1
                                    Dim _ucet As ZverejnenyUcetType = CType(_CRPDPHData.SpolehlivyPlatce.zverejneneUcty(index), ZverejnenyUcetType)
                                    Dim _tempBA As String = ""
                                    Try
                                        Dim _tcislo, _tpocatek, _tkodBanky As String
                                        ' The & "" turns a Nothing member into an empty string; if
                                        ' Item is not a StandardniUcetType, the cast throws and
                                        ' the inner Catch drops that account.
                                        _tcislo = CType(_ucet.Item, StandardniUcetType).cislo & ""
                                        _tpocatek = CType(_ucet.Item, StandardniUcetType).predcisli & ""
                                        _tkodBanky = CType(_ucet.Item, StandardniUcetType).kodBanky & ""

                                        If _tpocatek.Trim.Length > 0 Then
                                            ' With predcisli "19", cislo "123456789" and kodBanky
                                            ' "800", the result is "19-123456789/0800"; without a
                                            ' prefix it would be "123456789/0800".
                                            _tempBA = _tpocatek & "-" & _tcislo & "/" & _tkodBanky.PadLeft(4, "0"c)
                                        Else
                                            _tempBA = _tcislo & "/" & _tkodBanky.PadLeft(4, "0"c)
                                        End If
                                    Catch ex As Exception
                                        _tempBA = ""
                                    End Try

                                    If _tempBA.Length > 0 Then
                                        ' The list is created on first use, so BankUcty stays
                                        ' Nothing when no account string was built.
                                        If IsNothing(iOutput.BankUcty) Then iOutput.BankUcty = New List(Of String)
                                        iOutput.BankUcty.Add(_tempBA)
                                    End If
                                Next
                            End If
                        End If

                        RaiseEvent OnProgress(3, 3, TSaver.TranslateObject("Ověření a stažení dat ze systému VIES"), 2, 2, TSaver.TranslateObject("Kontrola spolehlivosti plátce"))
                        If Not IsNothing(_VIESResult.Address) Then
                            'Zpracovani adresy
                            Dim _pom() As String = _VIESResult.Address.Split(ControlChars.Lf)

                            ' Only a three-line address is parsed: line one becomes ulice, line
                            ' two becomes mesto, and line three holds the postcode and place.
                            If _pom.Length = 3 Then
                                ulice = _pom(0)
                                ' Left returns the whole string when it is shorter than six
                                ' characters, and Mid from position 7 returns an empty string when
                                ' the line ends first.
                                psc = Left(_pom(2), 6).Trim.Replace(" ", "")
                                Dim _temp = Mid(_pom(2), 7, _pom(2).Length).Trim
                                mesto = _pom(1).Trim

                                ' With lines "A 1", "B", "110 00 C", psc is "11000", _temp is "C",
                                ' and because "B" does not contain "C", mesto becomes "C, B".
                                If Not mesto.Contains(_temp) Then mesto = _temp & ", " & mesto
                            End If
                        End If
                    Case "SK"
                        If Not IsNothing(_VIESResult.Address) Then
                            'Zpracovani adresy
                            Dim _pom() As String = _VIESResult.Address.Split(ControlChars.Lf)

                            If _pom.Length = 3 Then
                                ulice = _pom(0)
                                ' In the SK layout, the postcode and mesto come from the second
                                ' line and the third line is ignored.
                                psc = Left(_pom(1), 6).Trim.Replace(" ", "")
                                mesto = Mid(_pom(1), 7, _pom(1).Length).Trim
                            End If
                        End If
                    Case "PL"
                        If Not IsNothing(_VIESResult.Address) Then
                            'Zpracovani adresy
                            Dim _pom() As String = _VIESResult.Address.Split(ControlChars.Lf)

                            ' PL addresses can have three or two lines; the street is taken from
                            ' the line just before the one holding the postcode and place.
                            If _pom.Length = 3 Then 'Ulice a Strana 3
                                ulice = _pom(1)
                                psc = Left(_pom(2), 6).Trim.Replace(" ", "")
                                mesto = Mid(_pom(2), 7, _pom(2).Length).Trim
                            ElseIf _pom.Length = 2 Then 'Ulice a Strana 2
                                ulice = _pom(0)
                                psc = Left(_pom(1), 6).Trim.Replace(" ", "")
                                mesto = Mid(_pom(1), 7, _pom(1).Length).Trim
                            End If
                        End If
                End Select

                ' All three address parts and a positive country ID are required, so prefixes
                ' other than CZ, SK and PL never enable transfer on a fresh instance.
                If mesto.Length > 0 And ulice.Length > 0 And psc.Length > 0 And _countryID > 0 Then
                    iOutput.Ulice = ulice
                    iOutput.Mesto = mesto
                    iOutput.PSC = psc
                    iAllowTransfer = True 'Allow data tranfer to GUI
                End If

                RaiseEvent OnProgress(3, 3, TSaver.TranslateObject("Ověření a stažení dat ze systému VIES"), 1, 1, TSaver.TranslateObject("Data úspěšně stažena"))

                If iIsValid Then
                    iValidationText = "Zadané DIČ bylo ověřeno a je platné"
                    iValidationColor = 1
                    ' iOutput.isValid is only ever set to True here; the invalid branch leaves
                    ' whatever value it had before.
                    iOutput.isValid = True
                Else
                    iValidationText = "Zadané DIČ bylo ověřeno a není platné!"
                    iValidationColor = 2
                End If
            Else
                RaiseEvent OnProgress(3, 3, TSaver.TranslateObject("Ověření a stažení dat ze systému VIES"), 1, 1, TSaver.TranslateObject("Data nebyla stažena"))
                ' iIsValid is not touched on this path, so it keeps any earlier value.
                iValidationText = "Nesprávný vstupní formát DIČ pro ověření!"
                iValidationColor = 3
            End If

            RaiseEvent WorkCompleted()
        Catch ex As Exception
            iValidationText = "Nastala systémová chyba při ověření!"
            iValidationColor = 3
            RaiseEvent OnError(ex.Message)
            RaiseEvent WorkCompleted()
        End Try
    End Sub

End Class
