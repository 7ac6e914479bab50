''' <summary>
''' Stav telefonni linky uzivatele v kontaktnim centru (016 frmContactCenter, zalozka LineState).
''' Udalosti vyvola prichozi hovor telefonni ustredny (PhoneServer licence); bez ustredny zustane prazdny.
''' </summary>
Public Class ctlPhoneLine
    Inherits System.Windows.Forms.UserControl

    ''' <summary>Uzivatel vybral volajiciho partnera (provozovnu, osobu).</summary>
    Public Event OnSelectKontakt(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal IDOsoba As Integer)
    ''' <summary>Volajici neni v kontaktech: nabidne se jeho zalozeni (cislo volajiciho).</summary>
    Public Event OnAddKontakt(ByVal Kontakt As String)
End Class
