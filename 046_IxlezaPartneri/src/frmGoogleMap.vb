''' <summary>
''' Opens a Google Maps embed page in WebBrowser1, built either from latitude and longitude strings
''' inserted as given, or from city, country, street and postal code. In the address form, spaces
''' are dropped from the postal code and every other space becomes a plus, so "Praha", "CZ", "Dlouha
''' 5", "110 00" gives Praha+CZ+Dlouha+5+11000.
''' </summary>
Public Class frmGoogleMap

    Public Sub New(ByVal Lat As String, ByVal Lon As String)

        Me.InitializeComponent()
        Me.WebBrowser1.Navigate("https://maps.google.cz/maps?q=" & Lat & "," & Lon & "&ie=UTF-8&hq=&hnear=" & Lat & "," & Lon & "&gl=cz&output=embed")
    End Sub

    Public Sub New(ByVal Mesto As String, ByVal Stat As String, ByVal Ulice As String, ByVal PSC As String)
        Me.InitializeComponent()

        Dim sPozadavek As String = Mesto & "+" & Stat & "+" & Ulice & "+" & Replace(PSC, " ", "")
        sPozadavek = Replace(sPozadavek, " ", "+")
        Me.WebBrowser1.Navigate("https://maps.google.cz/maps?q=" & sPozadavek & "&hq=&hnear=" & sPozadavek & "&gl=cz&output=embed")

    End Sub

End Class
