' Fills a combo with item work states and hosts the editor window for
' OBJEDNAVKY_CIS_StavyZpracovani. The list starts with the two fixed eJobState entries and then
' appends each stored state. ShowUIOrderWorkStates opens frmOrderWorkStates modally and reports
' through its Zmeneno flag whether any state was saved or deleted, so a caller can then refill the
' combo.
Namespace NETCore.Objednavky.Odberatele
Partial Public Class UI
    ''' <summary>
    ''' Naplni Cbo stavy zpracovani polozek: Objednat (0), Na cekani (-2) a stavy ciselniku
    ''' OBJEDNAVKY_CIS_StavyZpracovani; vybere Selected (-1000 nic).
    ''' </summary>
    Public Shared Sub FillListOfOrderWorkStates(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer)
        ' The fixed states come first, with translated captions.
        Dim Polozky As New List(Of KeyValuePair(Of Integer, String)) From {
            New KeyValuePair(Of Integer, String)(Objekty.PolozkaObjednavkyInfo.eJobState.Objednat, Ixleza.Controls.TSaver.TranslateObject("Objednat")),
            New KeyValuePair(Of Integer, String)(Objekty.PolozkaObjednavkyInfo.eJobState.NaCekani, Ixleza.Controls.TSaver.TranslateObject("Na čekání"))}
        ' Table states follow, sorted by name, and each name is trimmed.
        Dim cm As New SqlCommand("SELECT ID, Nazev FROM OBJEDNAVKY_CIS_StavyZpracovani ORDER BY Nazev", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Polozky.Add(New KeyValuePair(Of Integer, String)(CInt(rd("ID")), Trim(rd("Nazev") & "")))
            End While
        Finally
            ' Closes the reader and the command even when reading fails, before the combo is
            ' filled.
            Database.Close(rd, cm)
        End Try
        Ciselniky.UI.FillCombo(Cbo, Polozky, Selected)
    End Sub

    ''' <summary>Ciselnik stavu zpracovani polozek (okno seznamu); vraci 1 po zavreni okna, kdyz se ciselnik zmenil, jinak 0.</summary>
    Public Shared Function ShowUIOrderWorkStates(ByVal ID As Integer) As Integer
        Dim f As New frmOrderWorkStates
        f.ShowDialog()
        ' Returns 1 if at least one save or delete happened while the dialog was open, else 0.
        Return If(f.Zmeneno, 1, 0)
    End Function
End Class

''' <summary>Ciselnik stavu zpracovani polozek objednavek odberatelu (OBJEDNAVKY_CIS_StavyZpracovani).</summary>
Public Class frmOrderWorkStates
    Inherits SeznamTabulkyForm

    ''' <summary>
    ''' Ulozit and Odstranit set it, and nothing resets it, so it stays True once any change is
    ''' made.
    ''' </summary>
    Public Property Zmeneno As Boolean

    Public Sub New()
        MyBase.New("Stavy zpracování položek")
        ' Adds search on the Nazev column, captioned Název.
        IxlezaCaption1.AddSearchColumn("Název", "Nazev")
    End Sub

    Protected Overrides Function Dotaz() As String
        Return "SELECT ID, Nazev FROM OBJEDNAVKY_CIS_StavyZpracovani"
    End Function

    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        Return New List(Of EditorZaznamu.Pole) From {New EditorZaznamu.Pole("Nazev", "Název")}
    End Function

    ''' <summary>
    ''' Zapis gets the required-name message and both the INSERT and UPDATE texts. Only when it
    ''' returns True is the list marked changed.
    ''' </summary>
    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        If Not Zapis(ID, h, "Nazev", "Není zadán název.", "INSERT INTO OBJEDNAVKY_CIS_StavyZpracovani (Nazev) VALUES (@p0)",
                     "UPDATE OBJEDNAVKY_CIS_StavyZpracovani SET Nazev=@p0 WHERE ID=@p1", "Nazev") Then Return False
        Zmeneno = True
        Return True
    End Function

    Protected Overrides Sub Odstranit(ByVal ID As Integer)
        Prikaz("DELETE FROM OBJEDNAVKY_CIS_StavyZpracovani WHERE ID=@p0", ID)
        ' A deletion also marks the list as changed.
        Zmeneno = True
    End Sub
End Class
End Namespace
