' Lists the rows of Z_SYSTEM_GLOBAL_SETTING sorted by SET_ID and lets the user add, edit and
' delete them through the table editor. Saving rejects a SET_ID already used by another row, then
' passes the fields to Zapis, which runs the insert or update. Deleting removes the row by its ID.
Namespace Setting
''' <summary>
''' Globalni nastaveni (Z_SYSTEM_GLOBAL_SETTING, jeden radek na SET_ID, jak je ctou
''' Core.Shared.Setting a Configuration): cislo nastaveni a jeho hodnoty.
''' </summary>
Public Class frmNastaveni
    Inherits SeznamTabulkyForm

    Public Sub New()
        ' Besides sorting by SET_ID, the search also offers both value columns.
        MyBase.New("Nastavení", Razeni:="SET_ID")
        IxlezaCaption1.AddSearchColumn("Hodnota", "SET_VALUE")
        IxlezaCaption1.AddSearchColumn("Hodnota N", "SET_VALUE_N")
    End Sub

    Protected Overrides Function Dotaz() As String
        Return "SELECT ID, SET_ID, SET_VALUE, SET_VALUE_N FROM Z_SYSTEM_GLOBAL_SETTING"
    End Function

    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        Return New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("SET_ID", "Číslo nastavení", EditorZaznamu.TypPole.Cislo),
            New EditorZaznamu.Pole("SET_VALUE", "Hodnota"),
            New EditorZaznamu.Pole("SET_VALUE_N", "Hodnota N")}
    End Function

    ''' <summary>Cislo nastaveni je povinne a jedinecne.</summary>
    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        ' A DBNull number skips the duplicate check and reaches Zapis, which is given the message
        ' for a missing number.
        If h("SET_ID") IsNot DBNull.Value Then
            ' The entered number is converted to Long before it is used in the query and in Zapis.
            h("SET_ID") = CLng(h("SET_ID"))
            ' ID<>@p1 leaves out the edited row itself, so re-saving a row with its own unchanged
            ' number passes.
            If CInt(Prikaz("SELECT count(*) FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=@p0 AND ID<>@p1", h("SET_ID"), ID)) > 0 Then
                Ixleza.Controls.UI.MsgboxTranslated("Nastavení " & h("SET_ID") & " již existuje.", MsgBoxStyle.Exclamation, Me.Text, "")
                Return False
            End If
        End If
        ' The three trailing field names follow the same order as @p0, @p1 and @p2 in both
        ' statements.
        Return Zapis(ID, h, "SET_ID", "Není zadáno číslo nastavení.", "INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE, SET_VALUE_N) VALUES (@p0, @p1, @p2)",
                     "UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_ID=@p0, SET_VALUE=@p1, SET_VALUE_N=@p2 WHERE ID=@p3", "SET_ID", "SET_VALUE", "SET_VALUE_N")
    End Function

    Protected Overrides Sub Odstranit(ByVal ID As Integer)
        Prikaz("DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE ID=@p0", ID)
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        With e.Layout.Bands(0)
            ' ID stays in the data for editing and deleting but is not shown.
            .Columns("ID").Hidden = True
            .Columns("SET_ID").Header.Caption = "Číslo"
            .Columns("SET_VALUE").Header.Caption = "Hodnota"
            .Columns("SET_VALUE_N").Header.Caption = "Hodnota N"
        End With
    End Sub

End Class
End Namespace
