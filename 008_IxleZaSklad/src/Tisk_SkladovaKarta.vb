''' <summary>
''' Tisk skladove karty (okno frmSkladovaKarta: Tisk). Karta je v Tag, Nacist ji prevezme; okno
''' otevre tiskovy dialog tiskopisu skladove karty (skupina PrintGroup) s ID karty a zavre se.
''' </summary>
Public Class Tisk_SkladovaKarta
    Inherits System.Windows.Forms.Form

    Public Const PrintGroup = 26

    Private iIDKarta As Integer = -1

    Public Sub Nacist()
        iIDKarta = CInt(Val(Tag & ""))
    End Sub

    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        MyBase.OnShown(e)
        Core.Printing.UI.PrintDialog(PrintGroup, iIDKarta, "Skladová karta", Me)
        Close()
    End Sub
End Class
