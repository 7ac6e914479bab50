Namespace RALMETECRetRec
    ''' <summary>
    ''' Reprezentace technických parametrů cévamu
    ''' </summary>
    ''' <remarks>Struktura je založena na reálných datových položkách. Hodnoty True a False jsou volitelné.</remarks> 
    Public Class CevamVyskyt
        ''' <summary>
        ''' True: "v závislosti na otáčkách"; False: nezvoleno
        ''' </summary>
        Public Property PodleOtacek() As Boolean
        ''' <summary>
        ''' True: "pouze občas"; False: nezvoleno
        ''' </summary>
        Public Property JenNekdy() As Boolean
        ''' <summary>
        ''' True: "pouze za studena"; False: nezvoleno
        ''' </summary>
        Public Property StudenyMotor() As Boolean
        ''' <summary>
        ''' True: "pouze po zahřátí motoru"; False: nezvoleno
        ''' </summary>
        Public Property ZahratyMotor() As Boolean
        ''' <summary>
        ''' True: "není uvedeno"; False: nezvoleno
        ''' </summary>
        Public Property Neuvedeno() As Boolean
    End Class

    ''' <summary>
    ''' Reprezentace technických parametrů cévamu
    ''' </summary>
    ''' <remarks>Struktura je založena na reálných datových položkách. Hodnoty True a False jsou volitelné.</remarks>
    Public Class Cevam
        ''' <summary>
        ''' True: "vadné vedení, suchý běh, upíchnutí"; False: nezvoleno
        ''' </summary>
        Public Property VadneLozisko() As Boolean

        ''' <summary>
        ''' True: "zlomena osička"; False: nezvoleno
        ''' </summary>
        Public Property ZlomenaOsicka() As Boolean

        ''' <summary>
        ''' True: "spínač zapínání startéru automatické převodovky"; False: nezvoleno
        ''' </summary>
        Public Property SpinacStarteru() As Boolean

        ''' <summary>
        ''' True: "nenabíhá, motor nezabírá na starteru"; False: nezvoleno
        ''' </summary>
        Public Property Nenabiha() As Boolean
        ''' <summary>
        ''' True: "přepětí"; False: nezvoleno
        ''' </summary>
        Public Property Prepeti() As Boolean

        ''' <summary>
        ''' True: "nenabíjí"; False: nezvoleno
        ''' </summary>
        Public Property Nenabiji() As Boolean

        ''' <summary>
        ''' True: "kontrolka rozsvícená ve vypnutém stavu"; False: nezvoleno
        ''' </summary>
        Public Property Kontrolka() As Boolean
        ''' <summary>
        ''' True: "stále jde ztížka"; False: nezvoleno
        ''' </summary>
        Public Property JdeZtezka() As Boolean

        ''' <summary>
        ''' True: "poškozené tělo"; False: nezvoleno
        ''' </summary>
        Public Property PoskozeneTelo() As Boolean

        ''' <summary>
        ''' True: "nefunkční vyvažování"; False: nezvoleno
        ''' </summary>
        Public Property NefunkcniVyveva() As Boolean

        ''' <summary>
        ''' True: "uniká olej"; False: nezvoleno
        ''' </summary>
        Public Property UnikaOlej() As Boolean

        ''' <summary>
        ''' True: "poškozené řemenice"; False: nezvoleno
        ''' </summary>
        Public Property PoskozenaRemenice() As Boolean

        ''' <summary>
        ''' True: "zjištěn zkrat"; False: nezvoleno
        ''' </summary>
        Public Property ZjistenZkrat() As Boolean

        ''' <summary>
        ''' True: "hlučné"; False: nezvoleno
        ''' </summary>
        Public Property Hlucne() As Boolean

        ''' <summary>
        ''' True: "vyměněný cévam v NZD firmou"; False: nezvoleno
        ''' </summary>
        Public Property Zamena() As Boolean

        ''' <summary>
        ''' Kdy se závada projevuje
        ''' </summary>
        Public Property Vyskyt() As CevamVyskyt
    End Class

End Namespace
