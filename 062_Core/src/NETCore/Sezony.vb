' Season register: UI.List opens frmSezony, which gives the SeznamTabulkyForm base its query, its
' editable fields and its save and delete statements for GLOBAL_CIS_Seasons.
Namespace NETCore
''' <summary>Sezony roku (GLOBAL_CIS_Seasons: nazev, od dne a mesice do dne a mesice), pro ktere ma skupina sve minimum a maximum (008 ctlSeasonMinMax).</summary>
Public Class Sezony

    Public Class UI
        ''' <summary>Seznam sezon (pridat, upravit, odstranit); ID = sezona, ktera se v seznamu vybere, -1 zadna.</summary>
        Public Shared Sub List(ByVal ID As Integer)
            Using f As New frmSezony
                f.ShowDialog()
            End Using
        End Sub
    End Class
End Class

''' <summary>Seznam sezon GLOBAL_CIS_Seasons.</summary>
Public Class frmSezony
    Inherits SeznamTabulkyForm

    Public Sub New()
        ' Sorting by FromMonth before FromDay lists the seasons in calendar order of their start.
        MyBase.New("Sezóny", Razeni:="FromMonth, FromDay")
        IxlezaCaption1.AddSearchColumn("Název", "Name")
    End Sub

    Protected Overrides Function Dotaz() As String
        Return "SELECT ID, Name, FromDay, FromMonth, ToDay, ToMonth FROM GLOBAL_CIS_Seasons"
    End Function

    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        ' Day and month are separate numeric fields, one pair for the start of the season and one
        ' for its end.
        Return New List(Of EditorZaznamu.Pole) From {New EditorZaznamu.Pole("Name", "Název"),
            New EditorZaznamu.Pole("FromDay", "Od dne", EditorZaznamu.TypPole.Cislo), New EditorZaznamu.Pole("FromMonth", "Od měsíce", EditorZaznamu.TypPole.Cislo),
            New EditorZaznamu.Pole("ToDay", "Do dne", EditorZaznamu.TypPole.Cislo), New EditorZaznamu.Pole("ToMonth", "Do měsíce", EditorZaznamu.TypPole.Cislo)}
    End Function

    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        ' The five column names at the end of the call follow the same order as the @p0 to @p4
        ' slots of both statements, and the UPDATE takes the record ID as @p5, so a new column
        ' must keep that order and move the ID slot.
        Return Zapis(ID, h, "Name", "Není zadán název.", "INSERT INTO GLOBAL_CIS_Seasons (Name, FromDay, FromMonth, ToDay, ToMonth) VALUES (@p0, @p1, @p2, @p3, @p4)",
                     "UPDATE GLOBAL_CIS_Seasons SET Name=@p0, FromDay=@p1, FromMonth=@p2, ToDay=@p3, ToMonth=@p4 WHERE ID=@p5", "Name", "FromDay", "FromMonth", "ToDay", "ToMonth")
    End Function

    Protected Overrides Sub Odstranit(ByVal ID As Integer)
        Prikaz("DELETE FROM GLOBAL_CIS_Seasons WHERE ID=@p0", ID)
    End Sub
End Class
End Namespace
