''' <summary>
''' Knihovna tiskopisu (PRINT_Report, jak je nabizi Core.Printing.UI a nastaveni tisku): nazev,
''' skupina tiskopisu, poradi, vychozi tiskarna a pocet kopii.
''' </summary>
Public Class FrmPrintLibrary
    Inherits SeznamTabulkyForm

    ''' <summary>
    ''' ID breaks ties between reports with the same SortIndex in a group.
    ''' </summary>
    Public Sub New()
        MyBase.New("Tiskové sestavy", Razeni:="ID_Skupina, SortIndex, ID")
        IxlezaCaption1.AddSearchColumn("Název", "Nazev")
        IxlezaCaption1.AddSearchColumn("Tiskárna", "Default_Printer")
    End Sub

    ''' <summary>
    ''' Every report is listed, with no filter on group.
    ''' </summary>
    Protected Overrides Function Dotaz() As String
        Return "SELECT ID, ID_Skupina, Nazev, SortIndex, Default_Printer, Copies FROM PRINT_Report"
    End Function

    ''' <summary>
    ''' Nazev and Default_Printer are given no field type, unlike the three numeric fields.
    ''' </summary>
    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        Return New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("Nazev", "Název"),
            New EditorZaznamu.Pole("ID_Skupina", "Skupina", EditorZaznamu.TypPole.Cislo),
            New EditorZaznamu.Pole("SortIndex", "Pořadí", EditorZaznamu.TypPole.Cislo),
            New EditorZaznamu.Pole("Default_Printer", "Tiskárna"),
            New EditorZaznamu.Pole("Copies", "Počet kopií", EditorZaznamu.TypPole.Cislo)}
    End Function

    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        Return Zapis(ID, h, "Nazev", "Není zadán název tiskopisu.", "INSERT INTO PRINT_Report (Nazev, ID_Skupina, SortIndex, Default_Printer, Copies) VALUES (@p0, @p1, @p2, @p3, @p4)",
                     "UPDATE PRINT_Report SET Nazev=@p0, ID_Skupina=@p1, SortIndex=@p2, Default_Printer=@p3, Copies=@p4 WHERE ID=@p5", "Nazev", "ID_Skupina", "SortIndex", "Default_Printer", "Copies")
    End Function

    ''' <summary>
    ''' The report row is deleted by ID with no check for groups or printers that use it.
    ''' </summary>
    Protected Overrides Sub Odstranit(ByVal ID As Integer)
        Prikaz("DELETE FROM PRINT_Report WHERE ID=@p0", ID)
    End Sub

    ''' <summary>
    ''' Only ID is hidden; the group stays visible as a raw number.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        With e.Layout.Bands(0)
            .Columns("ID").Hidden = True
            .Columns("ID_Skupina").Header.Caption = "Skupina"
            .Columns("Nazev").Header.Caption = "Název"
            .Columns("SortIndex").Header.Caption = "Pořadí"
            .Columns("Default_Printer").Header.Caption = "Tiskárna"
            .Columns("Copies").Header.Caption = "Kopií"
        End With
    End Sub

End Class
