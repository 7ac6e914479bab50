' Translates user-interface texts through XML files in an LT folder beside the application, and
' writes base-language texts into the same files. A control is mapped to a file by the assembly of
' its enclosing form or user control plus that owner's name, and to an element by
' owner.control.property, cleaned by CorrectKey. Lookups read the active language's attribute into
' the LoadedFiles cache, which the ActiveLanguage setter clears before raising LanguageChange. The
' on-demand routines skip that cache and take an explicit language. EnableTranslationMode decides
' whether TranslateObject reads, writes or passes texts through.
Imports System.IO
Imports System.Xml
Imports System.Text.RegularExpressions


''' <summary>
''' Translator
''' </summary>
''' <remarks></remarks>
Public Class TSaver
    ''' <summary>
    ''' Single shared instance that listeners subscribe to for language changes; the ActiveLanguage
    ''' setter raises its event.
    ''' </summary>
    Public Shared TranslateEventHandler As New TranslateEventHandlerClass
    Public Class TranslateEventHandlerClass
        ' Language change on-fly event
        Public Event LanguageChange(Lang As Languages)

        ''' <summary>
        ''' Declared Friend, so only code in this assembly can raise LanguageChange.
        ''' </summary>
        Friend Sub RaiseChange(Lang As Languages)
            RaiseEvent LanguageChange(Lang)
        End Sub
    End Class

    ''' <summary>
    ''' In TranslateObject, _ShowTranslated and _ShowUntranslated still translate but add marker
    ''' prefixes, _WriteUntranslated records texts instead of translating them, and _Disable returns
    ''' texts unchanged; the TR_ members are aliases with the same values.
    ''' </summary>
    Public Enum TranslatorMode
        _Disable
        _Translate
        _ShowUntranslated
        _ShowTranslated
        _WriteUntranslated
        _TranslateOnDemand = 9
        ''' <summary>
        ''' Rezimy, jak je voli prepinace spusteni programu (020 IxlezaAppFramework): bez prepinace a /tr
        ''' prekladat, /dtr neprekladat, /str zapisovat neprelozene, /sutr ukazat neprelozene,
        ''' /wutr prekladat na vyzadani, /tod ukazat prelozene.
        ''' </summary>
        TR_Explorer = _Translate
        TR_None = _Disable
        TR_ServerUpdate = _WriteUntranslated
        TR_SemiUpdate = _ShowUntranslated
        TR_WebUpdate = _TranslateOnDemand
        TR_CreateOutdays = _ShowTranslated
    End Enum
    ''' <summary>
    ''' Global switch read by TranslateObject and by the prefix logic of both LoadObject and
    ''' LoadObjectOnDemand.
    ''' </summary>
    Public Shared Property EnableTranslationMode As TranslatorMode = TranslatorMode._Translate
    ''' <summary>
    ''' Member names are used through ToString as XML attribute names, for example cs="..." on an
    ''' element, so renaming a member changes which attribute is read or written.
    ''' </summary>
    Public Enum Languages
        _NA = -1
        cs = 0
        pl = 1
        en = 2
        de = 3
        sk = 4
        hu = 5
        nl = 6
        ru = 7
        et = 8
        lv = 9
        lt = 10
        ar = 11
        fr = 12
        it = 13
        pt = 14
        ro = 15
        es = 16
        tr = 17
    End Enum
    ''' <summary>
    ''' Same languages in a different numeric order; for example en is 2 in Languages but EN is 3
    ''' here, so values must be converted with GetV8Language and never cast.
    ''' </summary>
    Public Enum LanguagesV8
        CZ = 0
        PL = 1
        SK = 2
        EN = 3
        NL = 4
        DE = 5
        HU = 6
        RU = 7
        ET = 8
        LV = 9
        LT = 10
        AR = 11
        FR = 12
        IT = 13
        PT = 14
        RO = 15
        ES = 16
        TR = 17
        _NA = -1
    End Enum
    ''' <summary>
    ''' Starts as _NA, which differs from BasicLanguage cs, so until it is set, lookups go to the
    ''' files and look for an attribute named "_NA".
    ''' </summary>
    Private Shared iActiveLanguage As Languages = Languages._NA
    Public Shared Property ActiveLanguage As Languages
        Get
            Return iActiveLanguage
        End Get
        Set(value As Languages)
            ' Setting the same language again does nothing: the cache is kept and no event is
            ' raised.
            If iActiveLanguage <> value Then
                iActiveLanguage = value
                ' Cached files hold only the old language's values, so they must be dropped before
                ' listeners re-translate in the handler raised next.
                LoadedFiles.Clear()
                ' On-Fly language change event
                TranslateEventHandler.RaiseChange(value)
            End If
        End Set
    End Property
    Public Shared Property BasicLanguage As Languages = Languages.cs
    ''' <summary>
    ''' Sum of DateTime ticks (100 ns units) spent in the control overloads of LoadObject and
    ''' LoadObjectOnDemand; only those overloads add to it.
    ''' </summary>
    Private Shared iTranslateTime As Long = 0
    Public Shared ReadOnly Property TranslateTime As Long
        Get
            Return iTranslateTime
        End Get
    End Property
    ''' <summary>
    ''' Converts by name rather than by number; for example sk (4) becomes SK (2), and _NA or any
    ''' unlisted value falls to Case Else and returns _NA.
    ''' </summary>
    Public Shared Function GetV8Language(lang As Languages) As LanguagesV8
        Select Case lang
            Case Languages.cs
                Return LanguagesV8.CZ
            Case Languages.pl
                Return LanguagesV8.PL
            Case Languages.en
                Return LanguagesV8.EN
            Case Languages.de
                Return LanguagesV8.DE
            Case Languages.sk
                Return LanguagesV8.SK
            Case Languages.hu
                Return LanguagesV8.HU
            Case Languages.nl
                Return LanguagesV8.NL
            Case Languages.ru
                Return LanguagesV8.RU
            Case Languages.et
                Return LanguagesV8.ET
            Case Languages.lv
                Return LanguagesV8.LV
            Case Languages.lt
                Return LanguagesV8.LT
            Case Languages.ar
                Return LanguagesV8.AR
            Case Languages.fr
                Return LanguagesV8.FR
            Case Languages.it
                Return LanguagesV8.IT
            Case Languages.pt
                Return LanguagesV8.PT
            Case Languages.ro
                Return LanguagesV8.RO
            Case Languages.es
                Return LanguagesV8.ES
            Case Languages.tr
                Return LanguagesV8.TR
            Case Else
                Return LanguagesV8._NA
        End Select
    End Function
    ''' <summary>
    ''' Cached contents of one translator file for the active language: Key is the file path, and
    ''' Items maps each cleaned element name to its translated text.
    ''' </summary>
    Public Class TranslatedFile
        Private iKey As String = ""
        Public ReadOnly Property Key As String
            Get
                Return iKey
            End Get
        End Property
        ''' <summary>
        ''' Filled by LoadTranslatorFile with "#" already turned back into line breaks, and holding
        ''' no empty values.
        ''' </summary>
        Public Property Items As New SortedList(Of String, String)
        Public Sub New(Key As String)
            iKey = Key
        End Sub
    End Class

    ''' <summary>
    ''' Keyed by the full file path, so each file is parsed once per language until ActiveLanguage
    ''' changes or SaveObjectOnDemand reloads it.
    ''' </summary>
    Public Shared Property LoadedFiles As New SortedList(Of String, TranslatedFile)
    ''' <summary>
    ''' Translate text using UNIVERSAL_AUTO_KEY filter
    ''' </summary>
    ''' <param name="Text"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function TranslateObject(Text As String) As String
        ' The text itself becomes the property part of the key, and the fixed type
        ' UNIVERSAL_AUTO_KEY serves as assembly, path and owner; for example "Save file" is looked
        ' up as UNIVERSAL_AUTO_KEY.Savefile in
        ' LT\Translator.UNIVERSAL_AUTO_KEY.UNIVERSAL_AUTO_KEY.xml.
        Dim iPropertyName As String = Text
        If iPropertyName.Length = 0 Then iPropertyName = Mid(Replace(UCase(Regex.Replace(Text.ToString.Normalize(System.Text.NormalizationForm.FormD), "[^A-Za-z 0-9]*", String.Empty).Trim), " ", "_"), 1, 80)
        Return TranslateObject("UNIVERSAL_AUTO_KEY", iPropertyName, Text)
    End Function
    ''' <summary>
    ''' Translate text using Type as a filter
    ''' </summary>
    ''' <param name="Type"></param>
    ''' <param name="PropertyName"></param>
    ''' <param name="Text"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function TranslateObject(ByVal Type As String, ByVal PropertyName As String, ByVal Text As String) As String
        Dim FinalText As String
        Try
            ' Any other mode, _Disable included, leaves the text as it is.
            Select Case EnableTranslationMode
                Case TranslatorMode._Translate, TranslatorMode._ShowUntranslated, TranslatorMode._ShowTranslated, TranslatorMode._TranslateOnDemand
                    FinalText = LoadObject(Type, Type, Type, PropertyName, Text)
                Case TranslatorMode._WriteUntranslated
                    ' Records the text as a base-language value for translators to fill in later,
                    ' and shows it untranslated.
                    SaveObject(Type, Type, Type, PropertyName, Text)
                    Return Text
                Case Else
                    FinalText = Text
            End Select
        Catch ex As Exception
            ' Any failure in reading or writing is shown as the original text with a "[TE]"
            ' prefix, so errors are visible in the user interface rather than thrown.
            FinalText = "[TE]" & Text
        End Try
        Return FinalText
    End Function
    ''' <summary>
    ''' Saves translation string to the translator file
    ''' </summary>
    ''' <param name="Control"></param>
    ''' <param name="PropertyName"></param>
    ''' <param name="Text"></param>
    ''' <remarks></remarks>
    Public Shared Sub SaveObject(ByRef Control As Control, PropertyName As String, Text As String)
        ' Spaces are removed from the property name, and empty texts are not recorded at all.
        If Text.Length > 0 Then SaveObject(GetAssemblyHolder(Control), GetFullPath(Control), GetOwner(Control), Replace(PropertyName, " ", ""), Text)
    End Sub
    Public Shared Sub SaveObjectOnDemand(ByRef Control As Control, PropertyName As String, Text As String, Lang As Languages)
        If Text.Length > 0 Then SaveObjectOnDemand(GetAssemblyHolder(Control), GetFullPath(Control), GetOwner(Control), Replace(PropertyName, " ", ""), Text, Lang)
    End Sub
    ''' <summary>
    ''' Loads translation string from the translator file
    ''' </summary>
    ''' <param name="Control"></param>
    ''' <param name="PropertyName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function LoadObject(ByRef Control As Control, PropertyName As String, DefaultText As String) As String
        ' A Nothing control returns the default unchanged, and neither looks anything up nor adds
        ' to TranslateTime.
        If Control Is Nothing Then Return DefaultText
        Dim tStart As Date = Now
        If DefaultText.Length > 0 Then
            Dim R As String = LoadObject(GetAssemblyHolder(Control), GetFullPath(Control), GetOwner(Control), PropertyName, DefaultText)
            ' The time is added before the return on both paths, so empty defaults are counted
            ' too.
            iTranslateTime += (Now.Ticks - tStart.Ticks)
            Return R
        End If
        iTranslateTime += (Now.Ticks - tStart.Ticks)
        Return ""
    End Function
    ''' <summary>
    ''' Returns root owner of the given class
    ''' </summary>
    ''' <param name="Control"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetOwner(ByRef Control As Control) As String
        ' The owner name becomes part of the file name, so a Nothing control falls into a shared
        ' placeholder file.
        If Control Is Nothing Then Return "OWNER_OF_NO_CONTROL_SPECIFIED"
        Dim TempControl As Control = Control
        Try
            If TypeOf TempControl Is IForm _
                OrElse TypeOf TempControl Is UserControl Then
                Return TempControl.Name
            End If
            ' Walks up the parent chain and stops at the first IForm or UserControl; if there is
            ' none, the top-most control's name is used.
            Do While TempControl.Parent IsNot Nothing
                TempControl = TempControl.Parent
                If TypeOf TempControl Is IForm _
                    OrElse TypeOf TempControl Is UserControl Then
                    Return TempControl.Name
                End If
            Loop
            ' Any exception gives an empty name, which produces a file name such as
            ' Translator.MyAssembly..xml.
            Return TempControl.Name
        Catch ex As Exception
            Return ""
        Finally
            TempControl = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns full path to the control
    ''' </summary>
    ''' <param name="Control"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetFullPath(ByRef Control As Control) As String
        ' Gives only two levels, owner and control, and leaves out the containers in between; for
        ' example button btnOk in a panel on form frmMain gives "frmMain.btnOk", and a form or
        ' user control gives just its own name.
        If Control Is Nothing Then Return "PATH_OF_NO_CONTROL_SPECIFIED"
        Dim TempControl As Control = Control
        Try
            If TypeOf TempControl Is IForm _
                OrElse TypeOf TempControl Is UserControl Then
                Return TempControl.Name
            End If
            Do While TempControl.Parent IsNot Nothing
                TempControl = TempControl.Parent
                If TypeOf TempControl Is IForm _
                    OrElse TypeOf TempControl Is UserControl Then
                    ' Uses the original control's name, not the name of the intermediate
                    ' TempControl.
                    Return TempControl.Name & "." & Control.Name
                End If
            Loop
            Return TempControl.Name & "." & Control.Name
        Catch ex As Exception
            Return ""
        Finally
            TempControl = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Get the name of the enclosing assembly for the control c
    ''' </summary>
    ''' <param name="c"></param>
    ''' <returns></returns>
    Private Shared Function GetAssemblyHolder(ByRef c As Control) As String
        ' get the control at the root of c
        If c Is Nothing Then Return "ASSEMBLY_OF_NO_CONTROL_SPECIFIED"
        ' Uses the same stopping rule as GetOwner, so a control and its owner resolve to the same
        ' assembly and owner name.
        Dim tc As Control = c
        Try
            ' search for the top control
            If Not TypeOf tc Is IForm _
                AndAlso Not TypeOf tc Is UserControl Then
                Do While tc.Parent IsNot Nothing
                    tc = tc.Parent
                    If TypeOf tc Is IForm _
                        OrElse TypeOf tc Is UserControl _
                            Then Exit Do
                Loop
            End If

            ' The assembly that defines the owner's type, so controls from one library used on a
            ' form in another are filed under the form's assembly.
            Return System.Reflection.Assembly.GetAssembly(tc.GetType).GetName.Name
        Catch ex As Exception
            Return ""
        Finally
            tc = Nothing
        End Try
    End Function

    ''' <summary>
    ''' SaveObject
    ''' </summary>
    ''' <param name="Assembly"></param>
    ''' <param name="Path"></param>
    ''' <param name="Owner"></param>
    ''' <param name="PropertyName"></param>
    ''' <param name="Label"></param>
    ''' <remarks></remarks>
    Public Shared Sub SaveObject(Assembly As String, Path As String, Owner As String, PropertyName As String, Label As String)
        Try
            ' Line breaks are stored as "#" so the value fits in a single-line attribute;
            ' LoadTranslatorFile turns "#" back into CrLf, which also changes any literal "#" in a
            ' text.
            Label = Replace(Label, vbCrLf, "#")
            Path = Path & "." & PropertyName ' Save to to the file as path to the exact property of the control
            Path = CorrectKey(Path)
            ' Every file sits in LT under the application directory; for example assembly MyApp
            ' and owner frmMain give LT\Translator.MyApp.frmMain.xml.
            If Not Directory.Exists(My.Application.Info.DirectoryPath & "\LT") Then Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\LT")
            Dim FilePath As String = My.Application.Info.DirectoryPath & "\LT\Translator." & Assembly & "." & Owner & ".xml"
            Dim xmlDoc As New XmlDocument
            ' No resolver is set, so the parser does not fetch external DTDs or entities while
            ' loading.
            xmlDoc.XmlResolver = Nothing
            ' A new file gets the declaration and the root element, and is saved at once so the
            ' file exists before it is edited.
            If Not File.Exists(FilePath) Then
                Dim createxmlDeclaration As XmlDeclaration = xmlDoc.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
                xmlDoc.AppendChild(createxmlDeclaration)
                Dim createxmlRootElement As XmlElement = xmlDoc.CreateElement("Ixleza.ITranslation")
                xmlDoc.AppendChild(createxmlRootElement)
                xmlDoc.Save(FilePath)
            Else
                xmlDoc.Load(FilePath) 'Load the Xml file 
            End If
            Dim xmlroot As XmlElement = xmlDoc.SelectSingleNode("Ixleza.ITranslation") 'Selects the root node          
            ' Each key is its own element directly under the root, for example <frmMain.btnOk.Text
            ' cs="OK" LastModify="..."/>, and the key doubles as the XPath for finding it.
            If xmlroot.SelectSingleNode(Path) Is Nothing Then
                Dim xmlnewElement As XmlNode = xmlDoc.CreateElement(Path)
                xmlroot.AppendChild(xmlnewElement)
            End If
            Dim xmlnode As XmlElement = xmlroot.SelectSingleNode(Path) ' Select the newly created node 
            ' LastModify is set when the element is new; later it changes only when the active
            ' language is the base language and the stored base text differs from Label, and this
            ' check has to run before that attribute is overwritten below.
            If xmlnode.Attributes("LastModify") Is Nothing Then
                Dim xmlAttribute As XmlAttribute = xmlDoc.CreateAttribute("LastModify")
                xmlnode.Attributes.Append(xmlAttribute)
                xmlnode.Attributes("LastModify").Value = Now
            Else
                ' Only if the baseline is modified
                If ActiveLanguage = BasicLanguage AndAlso xmlnode.Attributes(BasicLanguage.ToString) IsNot Nothing AndAlso xmlnode.Attributes(BasicLanguage.ToString).Value <> Label Then xmlnode.Attributes("LastModify").Value = Now
            End If

            ' Always writes the BasicLanguage attribute, whatever language is active;
            ' SaveObjectOnDemand writes a chosen language instead.
            If xmlnode.Attributes(BasicLanguage.ToString) Is Nothing Then
                Dim xmlAttribute As XmlAttribute = xmlDoc.CreateAttribute(BasicLanguage.ToString)
                xmlnode.Attributes.Append(xmlAttribute)
                xmlnode.Attributes(BasicLanguage.ToString).Value = Label
            Else
                xmlnode.Attributes(BasicLanguage.ToString).Value = Label
            End If
            ' The file is loaded and saved on every call, and the LoadedFiles cache is not updated
            ' here.
            xmlDoc.Save(FilePath)
        Catch ex As Exception
            ' Failures are shown to the user in a message box and never reach the caller.
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Save object for a given language on-demand. It is a more expensive operation (current file is re-loaded)
    ''' </summary>
    ''' <param name="Assembly"></param>
    ''' <param name="Path"></param>
    ''' <param name="Owner"></param>
    ''' <param name="PropertyName"></param>
    ''' <param name="Label"></param>
    ''' <param name="Lang"></param>
    ''' <remarks></remarks>
    Public Shared Sub SaveObjectOnDemand(Assembly As String, Path As String, Owner As String, PropertyName As String, Label As String, Lang As Languages)
        Try
            Label = Replace(Label, vbCrLf, "#")
            Path = Path & "." & PropertyName ' Save to to the file as path to the exact property of the control
            Path = CorrectKey(Path)
            If Not Directory.Exists(My.Application.Info.DirectoryPath & "\LT") Then Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\LT")
            Dim FilePath As String = My.Application.Info.DirectoryPath & "\LT\Translator." & Assembly & "." & Owner & ".xml"
            Dim xmlDoc As New XmlDocument
            xmlDoc.XmlResolver = Nothing
            If Not File.Exists(FilePath) Then
                Dim createxmlDeclaration As XmlDeclaration = xmlDoc.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
                xmlDoc.AppendChild(createxmlDeclaration)
                Dim createxmlRootElement As XmlElement = xmlDoc.CreateElement("Ixleza.ITranslation")
                xmlDoc.AppendChild(createxmlRootElement)
                xmlDoc.Save(FilePath)
            Else
                xmlDoc.Load(FilePath) 'Load the Xml file 
            End If
            Dim xmlroot As XmlElement = xmlDoc.SelectSingleNode("Ixleza.ITranslation") 'Selects the root node          
            If xmlroot.SelectSingleNode(Path) Is Nothing Then
                Dim xmlnewElement As XmlNode = xmlDoc.CreateElement(Path)
                xmlroot.AppendChild(xmlnewElement)
            End If
            Dim xmlnode As XmlElement = xmlroot.SelectSingleNode(Path) ' Select the newly created node 
            If xmlnode.Attributes("LastModify") Is Nothing Then
                Dim xmlAttribute As XmlAttribute = xmlDoc.CreateAttribute("LastModify")
                xmlnode.Attributes.Append(xmlAttribute)
                xmlnode.Attributes("LastModify").Value = Now
            Else
                ' Only if the baseline is modified
                If Lang = BasicLanguage AndAlso xmlnode.Attributes(BasicLanguage.ToString) IsNot Nothing AndAlso xmlnode.Attributes(BasicLanguage.ToString).Value <> Label Then xmlnode.Attributes("LastModify").Value = Now
            End If

            ' Same element and LastModify handling as SaveObject, but the value goes into the
            ' attribute of the given language.
            If xmlnode.Attributes(Lang.ToString) Is Nothing Then
                Dim xmlAttribute As XmlAttribute = xmlDoc.CreateAttribute(Lang.ToString)
                xmlnode.Attributes.Append(xmlAttribute)
                xmlnode.Attributes(Lang.ToString).Value = Label
            Else
                xmlnode.Attributes(Lang.ToString).Value = Label
            End If
            xmlDoc.Save(FilePath)
            ' Reloads the cache entry right away; the reload reads ActiveLanguage values, so the
            ' new text appears in LoadObject results only when Lang is the active language.
            LoadTranslatorFile(FilePath)
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' LoadObject
    ''' </summary>
    ''' <param name="Assembly"></param>
    ''' <param name="Path"></param>
    ''' <param name="Owner"></param>
    ''' <param name="PropertyName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function LoadObject(Assembly As String, Path As String, Owner As String, PropertyName As String, DefaultText As String) As String
        ' When the base language is active, the default text is the translation, so no file is
        ' read and no prefix is added.
        If BasicLanguage = ActiveLanguage Then Return DefaultText
        ' "I:" marks every result in _ShowTranslated mode, and "NT:" marks fallbacks to the
        ' default in _ShowUntranslated mode.
        Dim tShowTranslated As String = IIf(EnableTranslationMode = TranslatorMode._ShowTranslated, "I:", "")
        Dim tShowUntranslated As String = IIf(EnableTranslationMode = TranslatorMode._ShowUntranslated, "NT:", "")
        Path = Path & "." & PropertyName ' Load from to the file by path to the exact property of the control
        Path = CorrectKey(Path)
        Dim FilePath As String = My.Application.Info.DirectoryPath & "\LT\Translator." & Assembly & "." & Owner & ".xml"
        ' The file is parsed only when it is not cached yet; a missing file is never cached, so
        ' each lookup for it checks the disk again.
        If Not LoadedFiles.ContainsKey(FilePath) AndAlso Not LoadTranslatorFile(FilePath) Then
            ' "CRF:" replaces "NT:" to mark that the file itself could not be loaded, rather than
            ' a missing key.
            tShowUntranslated = IIf(EnableTranslationMode = TranslatorMode._ShowUntranslated, "CRF:", "")
            Return tShowTranslated & tShowUntranslated & DefaultText
        Else
            If LoadedFiles.ContainsKey(FilePath) Then
                If LoadedFiles(FilePath).Items.ContainsKey(Path) Then
                    If LoadedFiles(FilePath).Items(Path).Length > 0 Then
                        Return tShowTranslated & LoadedFiles(FilePath).Items(Path)
                    Else
                        Return tShowTranslated & tShowUntranslated & DefaultText
                    End If
                Else
                    Return tShowTranslated & tShowUntranslated & DefaultText
                End If
            End If
        End If
        Return tShowTranslated & tShowUntranslated & DefaultText
    End Function
    Private Shared Function LoadTranslatorFile(File As String) As Boolean
        Try
            ' Returns False without touching the cache, which LoadObject reads as an unloadable
            ' file.
            If Not IO.File.Exists(File) Then Return False
            Dim xmlDoc As New XmlDocument
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(File) 'Load the Xml file 
            Dim xmlroot As XmlElement = xmlDoc.SelectSingleNode("Ixleza.ITranslation") 'Selects the root node
            Dim tFile As New TranslatedFile(File)
            For Each xmlNode As XmlNode In xmlroot.ChildNodes
                ' Only the active language's attribute is kept, which is why the ActiveLanguage
                ' setter has to clear the cache.
                If xmlNode.Attributes(ActiveLanguage.ToString) IsNot Nothing Then
                    Dim tValue As String = xmlNode.Attributes(ActiveLanguage.ToString).Value
                    ' Two elements with the same name make Add throw, so the file is reported as
                    ' not loaded and is not cached.
                    If tValue.Length > 0 Then tFile.Items.Add(xmlNode.Name, Replace(tValue, "#", vbCrLf))
                End If
            Next
            ' Replaces any earlier entry, as SaveObjectOnDemand needs after it writes.
            If LoadedFiles.ContainsKey(File) Then LoadedFiles.Remove(File)
            LoadedFiles.Add(File, tFile)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A Nothing control is not checked here; the helpers return their placeholder names, so the
    ''' lookup goes to a placeholder file.
    ''' </summary>
    Public Shared Function LoadObjectOnDemand(ByRef Control As Control, PropertyName As String, DefaultText As String, Lang As Languages, OnEmptyReturnOrigin As Boolean) As String
        Dim tStart As Date = Now
        If DefaultText.Length > 0 Then
            Dim R As String = LoadObjectOnDemand(GetAssemblyHolder(Control), GetFullPath(Control), GetOwner(Control), PropertyName, DefaultText, Lang, OnEmptyReturnOrigin)
            iTranslateTime += (Now.Ticks - tStart.Ticks)
            Return R
        End If
        iTranslateTime += (Now.Ticks - tStart.Ticks)
        Return ""
    End Function

    ''' <summary>
    ''' LoadObject
    ''' </summary>
    ''' <param name="Assembly"></param>
    ''' <param name="Path"></param>
    ''' <param name="Owner"></param>
    ''' <param name="PropertyName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function LoadObjectOnDemand(Assembly As String, Path As String, Owner As String, PropertyName As String, DefaultText As String, Lang As Languages, OnEmptyReturnOrigin As Boolean) As String
        ' Compares the given language, not ActiveLanguage, with the base language.
        If Lang = BasicLanguage Then Return DefaultText
        Dim tShowTranslated As String = IIf(EnableTranslationMode = TranslatorMode._ShowTranslated, "I:", "")
        Dim tShowUntranslated As String = IIf(EnableTranslationMode = TranslatorMode._ShowUntranslated, "NT:", "")
        Path = Path & "." & PropertyName ' Load from to the file by path to the exact property of the control
        Path = CorrectKey(Path)
        Dim FilePath As String = My.Application.Info.DirectoryPath & "\LT\Translator." & Assembly & "." & Owner & ".xml"
        ' A temporary table that is thrown away after the call: the file is parsed on every call
        ' and LoadedFiles is not used.
        Dim t As New TranslatedFile(FilePath)
        If IO.File.Exists(FilePath) Then
            Dim xmlDoc As New XmlDocument
            xmlDoc.XmlResolver = Nothing
            ' Unlike LoadObject, exceptions from a missing root or bad XML are not caught here and
            ' reach the caller.
            xmlDoc.Load(FilePath) 'Load the Xml file 
            Dim xmlroot As XmlElement = xmlDoc.SelectSingleNode("Ixleza.ITranslation") 'Selects the root node
            For Each xmlNode As XmlNode In xmlroot.ChildNodes
                If xmlNode.Attributes(Lang.ToString) IsNot Nothing Then
                    Dim tValue As String = xmlNode.Attributes(Lang.ToString).Value
                    If tValue.Length > 0 Then t.Items.Add(xmlNode.Name, Replace(tValue, "#", vbCrLf))
                End If
            Next
            If t.Items.ContainsKey(Path) Then
                If t.Items(Path).Length > 0 Then
                    Return tShowTranslated & t.Items(Path)
                Else
                    ' When there is no translation, OnEmptyReturnOrigin picks between an empty
                    ' string and the default text; the "NT:" prefix is not used on this path.
                    Return IIf(Not OnEmptyReturnOrigin, "", DefaultText)
                End If
            Else
                Return IIf(Not OnEmptyReturnOrigin, "", DefaultText)
            End If
        End If
        Return IIf(Not OnEmptyReturnOrigin, "", DefaultText)
    End Function
    Private Shared Function CorrectKey(k As String) As String
        ' Removes every character outside digits, letters, underscore and dot, so the key
        ' can serve as an XML element name and as the XPath in SelectSingleNode. Example: "frm
        ' Main.lbl-1.Text" becomes "frmMain.lbl1.Text". A key that still starts with a digit makes
        ' CreateElement throw.
        Return String.Join(Nothing, System.Text.RegularExpressions.Regex.Split(k, "[^\d0-9A-Za-z_.]"))
    End Function
    ''' <summary>Preklad vlastnosti PropertyName ovladaciho prvku s vychozi hodnotou typu T (text).</summary>
    Public Shared Function LoadObject(Of T)(ByRef Control As Control, PropertyName As String, DefaultText As T) As T
        ' The default is passed on as text via CStr, and the string result is cast back to T.
        Return CType(CObj(LoadObject(Control, PropertyName, CStr(CObj(DefaultText)))), T)
    End Function
End Class
