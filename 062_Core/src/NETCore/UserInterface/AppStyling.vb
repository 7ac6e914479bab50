Imports Infragistics.Win.UltraWinToolbars
Namespace NETCore.UserInterface
''' <summary>
''' Vzhledy programu: knihovny stylu (*.isl) ve slozce programu. Aktivni je
''' CurrentConnection.mdCurrent.AppStyle (jmeno souboru).
''' </summary>
Public Class AppStyling

    ''' <summary>
    ''' Naplni nabidku stylu (PopupMenuTool hlavniho okna) knihovnami stylu ve slozce programu:
    ''' klic nastroje je jmeno souboru a "_STYLE", titulek jmeno souboru; aktivni styl je tucne.
    ''' </summary>
    Public Shared Sub GetStyleList(ByVal Tool As ToolBase)
        Dim Menu As PopupMenuTool = CType(Tool, PopupMenuTool)
        Dim Manager As UltraToolbarsManager = Menu.ToolbarsManager
        Menu.Tools.Clear()
        Dim Soubory As New List(Of String)(System.IO.Directory.GetFiles(Application.StartupPath, "*.isl"))
        Soubory.Sort(StringComparer.OrdinalIgnoreCase)
        For Each Soubor As String In Soubory
            Dim Jmeno As String = System.IO.Path.GetFileName(Soubor)
            Dim Klic As String = Jmeno & "_STYLE"
            If Not Manager.Tools.Exists(Klic) Then
                Dim Tlacitko As New ButtonTool(Klic)
                Tlacitko.SharedProps.Caption = Jmeno
                Manager.Tools.Add(Tlacitko)
            End If
            Dim Nastroj As ToolBase = Menu.Tools.AddTool(Klic)
            Nastroj.SharedProps.AppearancesSmall.Appearance.FontData.Bold = If(String.Equals(Jmeno, CurrentConnection.mdCurrent.AppStyle, StringComparison.OrdinalIgnoreCase), Infragistics.Win.DefaultableBoolean.True, Infragistics.Win.DefaultableBoolean.False)
        Next
    End Sub
End Class
End Namespace
