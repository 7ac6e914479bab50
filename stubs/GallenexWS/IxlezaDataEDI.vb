' Stand-in for the supplier GALLENEX's EDI web service (IxlezaDataEDI, namespace Core.wsGallenex2): the
' client that 023 calls. Each call goes over HTTP to the service at Url, the setting IXLEZA_GALLENEX_URL
' (this machine by default: GallenexWS.exe, Server.vb), with the arguments in the query and the answer
' (and an order's lines) as XML.
Imports System.Xml.Serialization

Namespace Core.wsGallenex2
    Public Class dokladPolozky
        Public APMid As String = ""
        Public TecomId As String = ""
        Public TecomDod As String = ""
        Public nazev As String = ""
        Public pocetKs As Double
        Public cena As Double
    End Class

    ''' <summary>Dodaci list dodavatele.</summary>
    Public Class doklad
        Public cislo As String = ""
        Public datum As Date
        Public polozky As dokladPolozky() = {}
    End Class

    Public Class dokladPolozky2
        Inherits dokladPolozky
        Public dodList As String = ""
    End Class

    ''' <summary>Faktura nebo dobropis dodavatele.</summary>
    Public Class doklad2
        Public cislo As String = ""
        Public datum As Date
        Public polozky As dokladPolozky2() = {}
    End Class

    ''' <summary>Radek objednavky: zbozi (article) z daneho skladu dodavatele.</summary>
    Public Class orderDef2
        Public order As Integer
        Public wareId As Integer
        Public article As String = ""
        Public quantity As Double
    End Class

    ''' <summary>Stav jednoho zbozi (article) na jednom skladu dodavatele (wareId).</summary>
    Public Class stavSkladu
        Public wareId As Integer
        Public article As String = ""
        Public quantity As Double
    End Class

    Public Class IxlezaDataEDI
        Public Property Url As String = If(Environment.GetEnvironmentVariable("IXLEZA_GALLENEX_URL"), "http://127.0.0.1:8091/")

        Private Function Zavolat(Of T)(ByVal Operace As String, ByVal Login As String, ByVal Heslo As String, ByVal Dotaz As String, Optional ByVal Telo As String = Nothing) As T
            Using wc As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
                Dim adresa As String = Url.TrimEnd("/"c) & "/" & Operace & "?login=" & Uri.EscapeDataString(Login & "") & "&heslo=" & Uri.EscapeDataString(Heslo & "") & Dotaz
                Dim odpoved As String = If(Telo Is Nothing, wc.DownloadString(adresa), wc.UploadString(adresa, Telo))
                Using r As New IO.StringReader(odpoved)
                    Return CType(New XmlSerializer(GetType(T)).Deserialize(r), T)
                End Using
            End Using
        End Function

        Private Shared Function Den(ByVal Datum As Date) As String
            Return "&datum=" & Format(Datum, "yyyy-MM-dd")
        End Function

        ''' <summary>Overeni prihlaseni: jmeno zakaznika, prazdne pri spatnem prihlaseni.</summary>
        Public Function HelloWorld(ByVal Login As String, ByVal Heslo As String) As String
            Return Zavolat(Of String)("HelloWorld", Login, Heslo, "")
        End Function

        Public Function GetDodaciListy(ByVal Login As String, ByVal Heslo As String, ByVal Datum As Date) As doklad()
            Return Zavolat(Of doklad())("GetDodaciListy", Login, Heslo, Den(Datum))
        End Function

        Public Function GetFaktury(ByVal Login As String, ByVal Heslo As String, ByVal Datum As Date) As doklad2()
            Return Zavolat(Of doklad2())("GetFaktury", Login, Heslo, Den(Datum))
        End Function

        Public Function GetDobropisy(ByVal Login As String, ByVal Heslo As String, ByVal Datum As Date) As doklad2()
            Return Zavolat(Of doklad2())("GetDobropisy", Login, Heslo, Den(Datum))
        End Function

        ''' <summary>Objedna radky ze skladu dodavatele; odpoved "STOCK:OK ORDER:ok", nebo duvod odmitnuti.</summary>
        Public Function SendOrderItemsByStock(ByVal Login As String, ByVal Heslo As String, ByVal Poznamka As String, ByVal Radky As orderDef2()) As String
            Dim sw As New IO.StringWriter
            Dim ser As New XmlSerializer(GetType(orderDef2()))
            ser.Serialize(sw, Radky)
            Return Zavolat(Of String)("SendOrderItemsByStock", Login, Heslo, "&poznamka=" & Uri.EscapeDataString(Poznamka & ""), sw.ToString)
        End Function

        ''' <summary>Stavy skladu dodavatele pro zadane zbozi: radek za kazdy sklad, ktery zbozi vede.</summary>
        Public Function GetStavySkladu(ByVal Login As String, ByVal Heslo As String, ByVal Articles As String()) As stavSkladu()
            Dim sw As New IO.StringWriter
            Call New XmlSerializer(GetType(String())).Serialize(sw, Articles)
            Return Zavolat(Of stavSkladu())("GetStavySkladu", Login, Heslo, "", sw.ToString)
        End Function
    End Class
End Namespace
