Namespace NETCore.Accounting.GUI
''' <summary>
''' Likvidace dokladu: zapisy ucetniho deniku (UCTO_Denik) dokladu ID.
''' </summary>
Public Class Ucto_Denik_Likvidace
    Inherits UserControl

    Public WithEvents Grd As New Core.IxleZaGrid With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(Grd)
    End Sub

    Protected Overridable Function Dotaz() As String
        Return "SELECT ID, Datum, Text, UCT_MD_Raw AS UCT_MD, UCT_DL_Raw AS UCT_DL, UCT_MD_Castka AS Castka FROM UCTO_Denik WHERE ID_Doklad=@ID ORDER BY Datum, ID"
    End Function

    Public Sub Nacist(ByVal ID As Integer, ByVal Typ As Enums.TypVazbyDeniku)
        Dim t As DataTable = NETCore.Database.Tabulka(If(Typ = Enums.TypVazbyDeniku.Prijemka, Dotaz().Replace("ID_Doklad=@ID", "ID_Prijemka=@ID"), Dotaz()), "@ID", ID)
        ' Zapisy prijemky nesou jeji ID v UCTO_Denik.ID_Prijemka.
        Grd.DataSource = t
    End Sub
End Class
End Namespace
