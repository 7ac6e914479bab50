' Looks up a company identification number in the public ARES business register and collects the
' result for callers. ProcessData first reduces the input to digits and downloads the register
' extract as XML through GetHTMLPage. It then fills the AresInfoStruct held in iOutput with the
' name, address, legal form, file mark and insolvency flag. Next, GetDIC fetches the tax number,
' and Common.OvereniPlatce queries the VAT payer reliability service for it, adding published bank
' accounts. Outcomes are left in instance fields that the read-only properties expose, so callers
' run ProcessData first and read the properties after WorkCompleted fires.
Imports System.Xml
Imports System.Web
Imports System.Web.Services
Imports System.Net
Imports System.IO

''' <summary>
''' Implements IARES by keeping every outcome of the last ProcessData call in private fields that
''' the interface properties simply return.
''' </summary>
Public Class ARESInfo

    Implements IARES

    Public ReadOnly Property ErrorText As String Implements Global.Core.Ares.IARES.ErrorText
        Get
            Return iErrorText
        End Get
    End Property

    ''' <summary>
    ''' Stays empty unless the register response carries an error other than a not-found message.
    ''' </summary>
    Private iErrorText As String = ""
    ''' <summary>
    ''' Set only after an extract was loaded: True when the response had no D_ET error element,
    ''' False otherwise.
    ''' </summary>
    Private iIsValid As Boolean = False

    Public ReadOnly Property isValid As Boolean Implements Global.Core.Ares.IARES.isValid
        Get
            Return iIsValid
        End Get
    End Property

    ''' <summary>
    ''' Created once per instance and filled field by field, so values from an earlier ProcessData
    ''' call remain unless that call overwrites them.
    ''' </summary>
    Private iOutput As AresInfoStruct = New AresInfoStruct()

    Public ReadOnly Property OutputData As AresInfoStruct Implements Global.Core.Ares.IARES.OutputData
        Get
            Return iOutput
        End Get
    End Property

    ''' <summary>
    ''' Holds a user-facing verdict of the last lookup; it is set on each path through ProcessData
    ''' except a register error that is not a not-found message.
    ''' </summary>
    Private iValidationText As String = ""

    Public ReadOnly Property ValidationText As String Implements Global.Core.Ares.IARES.ValidationText
        Get
            Return iValidationText
        End Get
    End Property

    ''' <summary>
    ''' Takes 1 for a verified valid number, 2 for a verified invalid one and 3 for register errors,
    ''' bad input or exceptions; -1 means not yet set.
    ''' </summary>
    Private iValidationColor As Integer = -1

    Public ReadOnly Property ValidationColor As Integer Implements Global.Core.Ares.IARES.ValidationColor
        Get
            Return iValidationColor
        End Get
    End Property

    ''' <summary>
    ''' Raised to True only when name, city, street line and postal code are all non-empty;
    ''' ProcessData never sets it back to False.
    ''' </summary>
    Private iAllowTransfer As Boolean = False

    Public ReadOnly Property AllowTransfer As Boolean Implements Global.Core.Ares.IARES.AllowTransfer
        Get
            Return iAllowTransfer
        End Get
    End Property

    ''' <summary>
    ''' Event that is thrown after the job has been done
    ''' </summary>
    Public Event WorkCompleted As IARES.WorkCompletedEventHandler Implements Global.Core.Ares.IARES.WorkCompleted

    ''' <summary>
    ''' Event thrown when an error occures
    ''' </summary>
    Public Event OnError As IARES.OnErrorEventHandler Implements Global.Core.Ares.IARES.OnError

    ''' <summary>
    ''' Event for checking the cancellation
    ''' </summary>
    Public Event OnCheckCancel As IARES.OnCheckCancelEventHandler Implements Global.Core.Ares.IARES.OnCheckCancel

    ''' <summary>
    ''' Event for progress
    ''' </summary>
    Public Event OnProgress As IARES.OnProgressEventHandler Implements Global.Core.Ares.IARES.OnProgress

    ''' <summary>
    ''' Reads information from ARES
    ''' </summary>
    ''' <param name="IC"></param>
    ''' <remarks></remarks>
    Public Sub ProcessData(ByVal IC As System.String, ByVal CountryID As Int32) Implements Global.Core.Ares.IARES.ProcessData
        ' Any exception inside the lookup lands in the outer Catch, which still raises
        ' WorkCompleted so listeners are always told the work ended.
        Try

            ' Progress calls move the first two numbers from 4,1 up to 4,4 across the stages,
            ' while the next pair counts sub-steps within a stage, e.g. 2,1 then 2,2.
            RaiseEvent OnProgress(4, 1, Ixleza.Controls.TSaver.TranslateObject("Ověření a stažení dat ze systému ARES"), 2, 1, Ixleza.Controls.TSaver.TranslateObject("Připrava dat"))
            ' Clean up the ico
            IC = IC.Replace(" ", "").Trim

            Dim strXMLcomplete As String = ""
            Dim szSpisZnacka As String = ""
            Dim szICO_OR As String = ""


            ' X for non material, still it is the issue here as non numberic characters are unwanted
            Dim szCoTesting As String = Core.Utils.UtilsString.ExtractNumbers(IC, False)
            ' Only the digits are stored, so an input like "123 45x" is kept as "12345".
            iOutput.IC = szCoTesting
            RaiseEvent OnProgress(4, 1, Ixleza.Controls.TSaver.TranslateObject("Ověření a stažení dat ze systému ARES"), 2, 2, Ixleza.Controls.TSaver.TranslateObject("Připrava dat"))

            ' An input with no digits skips every network call and ends with the wrong-format
            ' message and color 3.
            If szCoTesting.Length > 0 Then
                RaiseEvent OnProgress(4, 2, Ixleza.Controls.TSaver.TranslateObject("Ověření a stažení dat ze systému ARES"), 2, 1, Ixleza.Controls.TSaver.TranslateObject("Připojení a načtení základních dat"))
                ' Zkusime stahovat data
                'odp=xml (der xml dokument holen) darv_bas.cgi vs. darv_or.cgi

                Dim strHTMLpage As String = GetHTMLPage(ServiceAddress.Ares("http://wwwinfo.mfcr.cz/cgi-bin/ares/darv_or.cgi?ICO=" + IC + "&odp=html&jazyk=cz&xml=true"), System.Text.Encoding.UTF8, False, "", 0, "", "", "")
                Dim xmlDoc As New XmlDocument
                ' Clearing the resolver stops LoadXml from fetching DTDs or entities the response
                ' refers to.
                xmlDoc.XmlResolver = Nothing
                ' Turning colons into underscores makes prefixed names such as "are:Odpoved" plain
                ' element names like "are_Odpoved", so the XPath queries below work without a
                ' namespace manager.
                Dim str1 As String = strHTMLpage.Replace(":", "_")
                xmlDoc.LoadXml(str1)

                Dim dataNode As XmlNode = xmlDoc.SelectSingleNode("//are_Odpoved/D_Vypis_RES/D_ZAU")

                Dim xmlErrors = xmlDoc.GetElementsByTagName("D_ET")
                Dim szData As String = ""

                Dim strSplit() As String = Nothing
                iErrorText = ""
                ' A D_ET element marks a failed lookup; text containing "nenalezeno" is treated as
                ' a plain not-found result and leaves iErrorText empty, so the later else branch
                ' reports the number as invalid with color 2.
                If xmlErrors.Count > 0 Then
                    iOutput.Valid = False
                    iIsValid = False
                    ' Parse error text
                    If Not xmlErrors(0).InnerText.Contains("nenalezeno") Then
                        iErrorText = "Interní chyba systému ARES" & vbNewLine & "(" & xmlErrors(0).InnerText & ")"
                        iValidationColor = 3
                    End If
                Else
                    iIsValid = True
                    iOutput.Valid = True
                End If

                ' Each field below is read in its own Try, so a missing element only blanks that
                ' one field instead of aborting the lookup.
                If iOutput.Valid Then
                    ' Name of company

                    Try
                        ' For some reason there was a problem with direct attribute getter
                        iOutput.Nazev = Trim(xmlDoc.SelectSingleNode("//are_Odpoved/D_Vypis_OR/D_ZAU/D_OF").InnerText)
                    Catch
                        iOutput.Nazev = ""
                    End Try

                    ' All address parts are read from the D_SI element of the extract.
                    dataNode = xmlDoc.SelectSingleNode("//are_Odpoved/D_Vypis_OR/D_ZAU/D_SI")

                    ' zapis.obec, ulice.cislo

                    ' No Key not an error
                    Try
                        iOutput.AdresaUlice = Trim(dataNode("D_NU").InnerText)
                    Catch
                        iOutput.AdresaUlice = ""
                    End Try

                    Try
                        iOutput.CisloPopisne = Trim(dataNode("D_CD").InnerText)
                    Catch
                        iOutput.CisloPopisne = ""
                    End Try

                    Try
                        iOutput.CisloOrientacni = Trim(dataNode("D_CO").InnerText)
                    Catch
                        iOutput.CisloOrientacni = ""
                    End Try

                    ' With a descriptive number "123" and an orientation number "5", the result is
                    ' "123/5".
                    If iOutput.CisloPopisne.Length > 0 And iOutput.CisloOrientacni.Length > 0 Then
                        iOutput.CisloPopisne = iOutput.CisloPopisne & "/" & iOutput.CisloOrientacni
                    End If

                    ' When no descriptive number exists, the D_CA element is used as the house
                    ' number instead.
                    If iOutput.CisloPopisne.Length = 0 Then
                        Try
                            iOutput.CisloPopisne = Trim(dataNode("D_CA").InnerText)
                        Catch
                            iOutput.CisloPopisne = ""
                        End Try

                    End If

                    Try
                        iOutput.AdresaMesto = Trim(dataNode("D_N").InnerText)
                    Catch
                        iOutput.AdresaMesto = ""
                    End Try

                    ' An empty street falls back to the city name, so street "" in city "Town"
                    ' with number "12" gives "Town 12".
                    iOutput.AdresaUlice = IIf(iOutput.AdresaUlice.Length > 0, iOutput.AdresaUlice, iOutput.AdresaMesto) & " " & Trim(iOutput.CisloPopisne)
                    iOutput.AdresaUlice = iOutput.AdresaUlice.Trim

                    ' zapis(psč)
                    Try
                        iOutput.AdresaPSC = Trim(dataNode("D_PSC").InnerText)
                    Catch
                        iOutput.AdresaPSC = ""
                    End Try

                    ' okres
                    Try
                        iOutput.AdresaOkres = Trim(dataNode("D_NOK").InnerText)
                    Catch
                        iOutput.AdresaOkres = ""
                    End Try

                    'pravnia forma
                    dataNode = xmlDoc.SelectSingleNode("//are_Odpoved/D_Vypis_OR/D_ZAU/D_PFO")

                    Try
                        iOutput.PravniFormaSlovy = Trim(dataNode("D_NPF").InnerText)
                    Catch
                        ' A missing legal form name yields a single space, not an empty string.
                        iOutput.PravniFormaSlovy = " "
                    End Try

                    ' Non existing key should rases not existing fla
                    Try
                        ' The legal form code picks the enum value; any other code, or a missing
                        ' D_KPF element, gives NoTypInfo.
                        Dim test As String = dataNode("D_KPF").InnerText
                        Select Case test
                            Case 101 ' Fyzicka osoba
                                iOutput.PravniForma = PravniForma.FyzickaOsobaNazapsanavOR
                                ' For a natural person the trimmed name is split on spaces: "Ing.
                                ' X Y" gives prefix "Ing.", first name "X" and surname "Y", while
                                ' "X Y" gives first name "X" and surname "Y".
                                strSplit = Split(Trim(iOutput.Nazev), " ")
                                If strSplit.Length > 1 Then
                                    If strSplit.Length = 2 Then
                                        iOutput.Jmeno = strSplit(0).ToString
                                        iOutput.Prijmeni = strSplit(1).ToString
                                    End If
                                    If strSplit.Length >= 3 And Right(strSplit(0).ToString, 1) = "." Then
                                        iOutput.Privlastek = strSplit(0).ToString
                                        iOutput.Jmeno = strSplit(1).ToString
                                        iOutput.Prijmeni = strSplit(2).ToString
                                    Else
                                        iOutput.Jmeno = strSplit(0).ToString
                                        iOutput.Prijmeni = strSplit(1).ToString
                                    End If
                                End If

                            Case 112 'Spolecnost s rucenim omezenym
                                iOutput.PravniForma = PravniForma.SpolecnostsRucenimOmezenym

                            Case 121 ' Akciova spolecnost
                                iOutput.PravniForma = PravniForma.AkciovaSpolecnost

                            Case Else
                                iOutput.PravniForma = PravniForma.NoTypInfo

                        End Select

                    Catch
                        iOutput.PravniForma = PravniForma.NoTypInfo
                    End Try


                    RaiseEvent OnProgress(4, 2, Ixleza.Controls.TSaver.TranslateObject("Ověření a stažení dat ze systému ARES"), 2, 2, Ixleza.Controls.TSaver.TranslateObject("Připojení a načtení základních dat"))

                    RaiseEvent OnProgress(4, 3, Ixleza.Controls.TSaver.TranslateObject("Ověření a stažení dat ze systému ARES"), 4, 1, Ixleza.Controls.TSaver.TranslateObject("Načtení informací z insolvenčního rejstříku"))

                    'spis. znacka
                    Dim xmlNode1 As XmlNode = xmlDoc.SelectSingleNode("//are_Odpoved/D_Vypis_OR/D_REG/D_SZ/D_SD/D_T")
                    Dim xmlNode2 As XmlNode = xmlDoc.SelectSingleNode("//are_Odpoved/D_Vypis_OR/D_REG/D_SZ/D_OV")
                    ' The file mark joins the section text, with double spaces collapsed, to the
                    ' court text with all spaces removed.
                    Dim spisZnacka As String = xmlNode1.InnerText.Trim.Replace("  ", " ") & " " & xmlNode2.InnerText.Trim.Replace(" ", "") & ""
                    If spisZnacka.Trim.Length > 0 Then iOutput.Spis = spisZnacka

                    ' insolvence
                    Dim insolvence As Boolean = False
                    Try
                        Dim xmlNode3 As XmlNode = xmlDoc.SelectSingleNode("//are_Odpoved/D_Vypis_OR/D_KV/D_Ukon")
                        ' The company counts as insolvent when the D_Ukon markup mentions
                        ' "insolvence" in any letter case; a missing node leaves the flag False.
                        If xmlNode3.InnerXml.ToLower.Contains("insolvence") Then
                            insolvence = True
                        End If
                    Catch ex As Exception

                    End Try
                    iOutput.Insolvence = insolvence
                    iOutput.Valid = True
                    'stat
                    iOutput.AdresaStat = 15797

                    ' ===== DODATECNE INFORMACE ==== DIC + Spolehlivost

                    RaiseEvent OnProgress(4, 3, Ixleza.Controls.TSaver.TranslateObject("Ověření a stažení dat ze systému ARES"), 4, 2, Ixleza.Controls.TSaver.TranslateObject("Načtení DIČ ze systému ARES"))
                    'DIC
                    iOutput.DIC = GetDIC(IC)

                    ' Reset before the optional VAT check, so it stays False when no tax number
                    ' was found.
                    iOutput.overeniPlatceStatus = False
                    ' Overeni platce DPH
                    If iOutput.DIC.Trim.Length > 0 Then

                        RaiseEvent OnProgress(4, 4, Ixleza.Controls.TSaver.TranslateObject("Ověření a stažení dat ze systému ARES"), 4, 3, Ixleza.Controls.TSaver.TranslateObject("Kontrola spolehlivosti plátce"))
                        'spolehlivost

                        Dim crp As Common.CRPDPHStruct = Common.OvereniPlatce(iOutput.DIC)
                        ' Status code 0 from the reliability service means the query succeeded;
                        ' only then is the reliability answer used.
                        If crp.OvereniStatus = 0 Then
                            iOutput.overeniPlatceStatus = True
                        End If

                        'Pokud jsme platce (reaguje na sluzbu) ani nespadame do polici
                        If iOutput.overeniPlatceStatus Then
                            ' Only ANO marks the payer as unreliable; NE and NENALEZEN both leave
                            ' it False.
                            Select Case crp.SpolehlivyPlatce.nespolehlivyPlatce
                                Case Ares.CRPDPH.NespolehlivyPlatceType.ANO
                                    iOutput.NespolehlivyPlatce = True
                                Case Ares.CRPDPH.NespolehlivyPlatceType.NE
                                    iOutput.NespolehlivyPlatce = False
                                Case Ares.CRPDPH.NespolehlivyPlatceType.NENALEZEN
                                    iOutput.NespolehlivyPlatce = False
                            End Select

                            'pokud jsme ne - nebo nespoleh, tak nacteme bankovni ucty!
                            If crp.SpolehlivyPlatce.nespolehlivyPlatce = Ares.CRPDPH.NespolehlivyPlatceType.ANO Or crp.SpolehlivyPlatce.nespolehlivyPlatce = CRPDPH.NespolehlivyPlatceType.NE Then
                                ' scan accounts possible
                                If crp.SpolehlivyPlatce.zverejneneUcty.Length > 0 Then
                                    Dim i As Integer = 0
                                    For i = 0 To crp.SpolehlivyPlatce.zverejneneUcty.Length - 1
                                        Dim acc As Ares.CRPDPH.ZverejnenyUcetType = crp.SpolehlivyPlatce.zverejneneUcty(i)
                                        Dim ACCn As String = ""
                                        Try
                                            'static
                                            Dim b As String = DirectCast(acc.Item, Ares.CRPDPH.StandardniUcetType).cislo & ""
                                            Dim p As String = DirectCast(acc.Item, Ares.CRPDPH.StandardniUcetType).predcisli & ""
                                            Dim bapi As String = DirectCast(acc.Item, Ares.CRPDPH.StandardniUcetType).kodBanky & ""
                                            If p.Trim.Length > 0 Then
                                                ' The bank code is left-padded to four digits, so
                                                ' prefix "19", number "123456" and code "300" give
                                                ' "19-123456/0300".
                                                ACCn = p & "-" & b & "/" & bapi.PadLeft(4, "0")
                                            Else
                                                ACCn = b & "/" & bapi.PadLeft(4, "0")
                                            End If

                                        Catch ex As Exception
                                            ACCn = ""
                                        End Try

                                        If ACCn.Length > 0 Then
                                            ' The list is created on first use and then appended
                                            ' to.
                                            If IsNothing(iOutput.BankUcty) Then iOutput.BankUcty = New List(Of String)
                                            iOutput.BankUcty.Add(ACCn)
                                        End If

                                    Next
                                End If
                            End If
                        End If

                        RaiseEvent OnProgress(4, 4, Ixleza.Controls.TSaver.TranslateObject("Ověření a stažení dat ze systému ARES"), 4, 4, Ixleza.Controls.TSaver.TranslateObject("Kontrola spolehlivosti plátce"))

                    End If
                    ' Reached only for a valid extract, whether or not a tax number was found.
                    iValidationText = "Zadané IČ bylo ověřeno a je platné"
                    iValidationColor = 1

                Else
                    ' A register error has already left its text in iErrorText, so the not-valid
                    ' message is written only when that text is empty.
                    If iErrorText.Length = 0 Then
                        iValidationText = "Zadané IČ bylo ověřeno a není platné!"
                        iValidationColor = 2
                    End If

                End If

                'If data filled in
                If Trim(iOutput.AdresaMesto & "").Length > 0 And Trim(iOutput.AdresaUlice & "").Length > 0 And Trim(iOutput.AdresaPSC & "").Length > 0 And Trim(iOutput.Nazev & "").Length > 0 Then
                    iAllowTransfer = True
                End If

                RaiseEvent OnProgress(4, 4, Ixleza.Controls.TSaver.TranslateObject("Ověření a stažení dat ze systému ARES"), 1, 1, Ixleza.Controls.TSaver.TranslateObject("Data úspěšně stažena"))
            Else
                RaiseEvent OnProgress(4, 4, Ixleza.Controls.TSaver.TranslateObject("Ověření a stažení dat ze systému ARES"), 1, 1, Ixleza.Controls.TSaver.TranslateObject("Data nebyla stažena"))
                iValidationText = "Nesprávný vstupní formát IČ pro ověření!"
                iValidationColor = 3
            End If
            ' Raised after both the lookup and the bad-format paths.
            RaiseEvent WorkCompleted()

        Catch ex As Exception
            iValidationText = "Nastala systémová chyba při ověření!"
            iValidationColor = 3
            ' Listeners get the exception message, followed by WorkCompleted as on the other
            ' paths.
            RaiseEvent OnError(ex.Message)
            RaiseEvent WorkCompleted()

        End Try

    End Sub

    ''' <summary>
    ''' Reads the data from service
    ''' </summary>
    ''' <param name="URL"></param>
    ''' <param name="Encoding"></param>
    ''' <param name="UseProxy"></param>
    ''' <param name="ProxyAddress"></param>
    ''' <param name="ProxyPort"></param>
    ''' <param name="UserName"></param>
    ''' <param name="PassWord"></param>
    ''' <param name="Domain"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetHTMLPage(ByVal URL As String, ByVal Encoding As System.Text.Encoding, Optional ByVal UseProxy As Boolean = False, Optional ByVal ProxyAddress As String = "", Optional ByVal ProxyPort As Integer = 0, Optional ByVal UserName As String = "", Optional ByVal PassWord As String = "", Optional ByVal Domain As String = "") As String
        ' Sends a GET request and returns the whole response body decoded with the given encoding;
        ' the proxy is used only when UseProxy is True.
        Try
            Dim oReq As WebRequest = WebRequest.Create(URL)
            If UseProxy Then
                Dim oProxy As WebProxy = New WebProxy(ProxyAddress, ProxyPort)
                ' The domain-qualified credential is used only when a domain is given.
                If Domain <> "" Then
                    oProxy.Credentials = New NetworkCredential(UserName, PassWord, Domain)
                Else
                    oProxy.Credentials = New NetworkCredential(UserName, PassWord)
                End If
                oReq.Proxy = oProxy
            End If
            oReq.Method = "GET"
            ' 2 * 60 * 1000 milliseconds is a two-minute timeout.
            oReq.Timeout = 2 * 60 * 1000
            Dim oResp As WebResponse = oReq.GetResponse
            Dim sr As StreamReader = New StreamReader(oResp.GetResponseStream, Encoding)
            Dim output As String = sr.ReadToEnd
            sr.Close()
            Return output
        Catch e As Exception
            ' Any failure is rethrown with the original exception kept as the inner exception, so
            ' callers see one message type.
            Throw New Exception("Could not read html page, since an error happened!", e)
        End Try

    End Function

    ' Gets information if registered insolvency RES_Insolvence_OR shows number of elementrs
    Private Sub GetExternalInfo(ByVal ICO_OR As String, ByRef bInsolvence As Boolean, ByRef szSpisZnacka As String)

        ' Reports progress to the main form, then reads the insolvency flag and file mark through
        ' the ByRef arguments.
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(5, 2, "Kontrola insolvence ... ")
        ' Zkusime stahovat data
        'odp=xml (der xml dokument holen) darv_bas.cgi vs. darv_or.cgi
        Try
            Dim strHTMLpage As String = GetHTMLPage(ServiceAddress.Ares("http://wwwinfo.mfcr.cz/cgi-bin/ares/darv_or.cgi?ICO=" + ICO_OR + "&odp=html&jazyk=cz&xml=true"), System.Text.Encoding.UTF8, False, "", 0, "", "", "")
            Dim xmlDoc As New XmlDocument
            xmlDoc.XmlResolver = Nothing
            Dim str1 As String = strHTMLpage.Replace(":", "_")
            xmlDoc.LoadXml(str1)
            ' Any D_Insolvence element at all counts as insolvency.
            Dim iCount As Int32 = xmlDoc.GetElementsByTagName("D_Insolvence").Count
            If iCount > 0 Then bInsolvence = True Else bInsolvence = False
            ' Spisova ziyhacka
            Dim xmlNode1 As XmlNode = xmlDoc.SelectSingleNode("//are_Odpoved/D_Vypis_OR/D_REG/D_SZ/D_SD/D_T")
            Dim xmlNode2 As XmlNode = xmlDoc.SelectSingleNode("//are_Odpoved/D_Vypis_OR/D_REG/D_SZ/D_OV")
            szSpisZnacka = xmlNode1.InnerText.Trim.Replace("  ", " ") & " " & xmlNode2.InnerText.Trim.Replace(" ", "")

        Catch ex As Exception
            ' On any failure both outputs are reset, so the caller never keeps stale values.
            bInsolvence = False
            szSpisZnacka = ""
        End Try

    End Sub

    ' Drops out all the numbers
    Private Function DropNums(ByVal str As String) As String
        ' Removes the digits 0 to 9 one at a time and returns whatever characters are left, e.g.
        ' "A1B2" becomes "AB".
        str = Replace(str, "1", "")
        str = Replace(str, "2", "")
        str = Replace(str, "3", "")
        str = Replace(str, "4", "")
        str = Replace(str, "5", "")
        str = Replace(str, "6", "")
        str = Replace(str, "7", "")
        str = Replace(str, "8", "")
        str = Replace(str, "9", "")
        str = Replace(str, "0", "")
        Return str

    End Function

    ' Get DIC from system
    Private Function GetDIC(ByVal ICO As String) As String
        ' Reports progress to the main form, then reads the tax number from a separate register
        ' query.
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(5, 4, "Načítání DIČ ... ")
        ' Zkusime stahovat data
        Dim strHTMLpage As String = GetHTMLPage(ServiceAddress.Ares("http://wwwinfo.mfcr.cz/cgi-bin/ares/ares_es.cgi?ico=" + ICO), System.Text.Encoding.UTF8, False, "", 0, "", "", "")
        Try
            Dim xmlDoc As New XmlDocument
            xmlDoc.XmlResolver = Nothing
            Dim str1 As String = strHTMLpage.Replace(":", "_")
            xmlDoc.LoadXml(str1)

            Dim dataNode As XmlNode = xmlDoc.SelectSingleNode("//are_Odpoved/dtt_V/dtt_S/dtt_p_dph")
            ' The dtt_p_dph text is expected as "key=value"; "dic=123" returns "CZ123", and any
            ' other key returns "".
            Dim sX() As String = Split(dataNode.InnerText.ToString, "=")
            If sX.Length > 0 Then
                If sX(0).ToString.Trim.ToLower = "dic" Then
                    Return "CZ" & sX(1).ToString.Trim
                End If
            End If
            Return ""
        Catch
            Return ""
        End Try

    End Function


    ' Saves XML file to the desired location
    Public Function SaveTextToFile(ByVal strData As String, ByVal FullPath As String, Optional ByVal ErrInfo As String = "") As Boolean
        ' Returns True only when the whole text was written to FullPath.
        Dim bAns As Boolean = False
        Try
            Dim objReader As New StreamWriter(FullPath)
            objReader.Write(strData)
            objReader.Close()
            bAns = True
        Catch Ex As Exception
            ErrInfo = Ex.Message
        End Try
        Return bAns
    End Function


End Class

''' <summary>
''' Holds the VAT payer reliability query used by ARESInfo.
''' </summary>
Public Class Common

    ''' <summary>
    ''' Carries the status code and the payer information returned by the reliability service.
    ''' </summary>
    Public Structure CRPDPHStruct
        ''' <summary>
        ''' OvereniStatus = 0 (every other value means disregarding warning)
        ''' </summary>
        Public OvereniStatus As Integer
        ''' <summary>
        ''' Less important information, what is really important is the SpolehlivyPlatce.nespolehlivyPlatce value -> NespolehlivyPlatceType.ANO, NE, NENALEZEN
        ''' </summary>
        Public SpolehlivyPlatce As Ares.CRPDPH.InformaceOPlatciType
        ''' <summary>
        ''' Replaced by SpolehlivyPlatce.zverejneneUcty
        ''' </summary>
        Public BankovniUcty As List(Of String)
    End Structure

    ''' <summary>
    ''' Queries the reliability service for one payer and returns its status code, adding the payer
    ''' record when the status is 0.
    ''' </summary>
    Public Shared Function OvereniPlatce(ByVal DIC As String) As CRPDPHStruct
        Try
            Dim rtn As New CRPDPHStruct
            Dim proxy As New Ares.CRPDPH.rozhraniCRPDPHClient
            Dim overeniStatus As Ares.CRPDPH.StatusType
            Dim informace() As Ares.CRPDPH.InformaceOPlatciType = Nothing
            Dim pole(0) As String
            ' The service gets digits only, so "CZ123" is sent as "123".
            pole(0) = Utils.UtilsString.ExtractNumbers(DIC, False)
            ' The payer records come back through the ByRef informace array, and the status is the
            ' return value.
            overeniStatus = proxy.getStatusNespolehlivyPlatce(pole, informace)
            rtn.OvereniStatus = overeniStatus.statusCode

            If rtn.OvereniStatus = 0 Then
                ' Only the first record is taken, matching the single number sent in pole.
                rtn.SpolehlivyPlatce = informace(0)
            End If
            Return rtn
        Catch ex As Exception
            ' On any exception the structure is returned as Nothing.
            Return Nothing
        End Try
    End Function

End Class
