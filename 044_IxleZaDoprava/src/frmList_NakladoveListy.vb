' Hosts a list control: the constructor sets the caption texts from localized strings, Load fills
' the control by calling Nacist with -1, and the control's print event prints the chosen record
' and then tells the user where it went.
Imports Core
Imports Ixleza.Controls

Public Class frmList_NakladoveListy

#Region "Inicializace"
    Sub New()
        InitializeComponent()

        AxCaption1.Caption = Translator.LocalizedString(134)
        AxCaption1.Description = Translator.LocalizedString(135)

    End Sub

    Private Sub Seznam_NakladoveListy_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AX_NakladoveListy1.Nacist(-1)
    End Sub


#End Region

#Region "Udalosti"

#End Region

#Region "Tisk"
    Private Sub AX_NakladoveListy1_event_Print(ByVal ID_Naklist As Integer, ByVal DefaultDocID As Integer, ByVal Poukazka As Boolean, ByVal ID_Poukazka As Integer, ByVal Prijemce As String) Handles AX_NakladoveListy1.event_Print




        ' DefaultDocID selects both the document to print and its stored printer options.
        Dim zdroj As Core.[Shared].Setting.Structures.PrintDocumentSetting = Setting.SettingForPrint.DocumentSetting(DefaultDocID)


        ' The WHERE filter restricts printing to the record whose ID equals ID_Naklist.
        Core.Printing.Print.Print(DefaultDocID, zdroj.DocName & " : ", "WHERE ID=" & ID_Naklist, , , , , CurrentConnection.mdCurrent.User.UserName, zdroj.Printer, zdroj.Copies, zdroj.Quality, zdroj.PaperSource)
        UI.MsgboxTranslated(Translator.LocalizedString(180) & zdroj.Printer, MsgBoxStyle.Information)

    End Sub
#End Region

End Class
