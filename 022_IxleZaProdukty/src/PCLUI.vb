' Implements the product UI interface with selection dialogs. Each method shows a list or picker
' modally and returns the chosen ID, or -1 when the user cancels. The list forms are disposed
' after use, in Finally or through Using.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.Produkty.Validace

Public Class PCLUI
    Implements Core.NETCore.Produkty.IxlezaInterface_UI
    Public Shared ReadOnly Property GetNew() As PCLUI
        Get
            Return New PCLUI
        End Get
    End Property
    ''' <summary>
    ''' Search text, card type, search method, archive visibility, the no-search flag and the search
    ''' area go to the list. On an error the handler reports it and -1 is returned.
    ''' </summary>
    Public Function GetProdukt(ByVal HledanyText As String, ByVal TypKarty As Core.NETCore.Produkty.Enums.TypKarty, ByVal HledatJak As Core.Enums.MetodaHledani, ByVal ZobrazitArchivovane As Boolean, ByVal Nehledat As Boolean, ByVal PanelHledani As Boolean, ByVal OblastHledani As Core.NETCore.Produkty.Enums.FindOptions) As Integer Implements NETCore.Produkty.IxlezaInterface_UI.GetProdukt
        Dim f As New frmList_Skupiny(HledanyText, TypKarty, HledatJak, ZobrazitArchivovane, Nehledat, OblastHledani, True)
        Try
            If f.ShowDialog = DialogResult.OK Then
                Return f.Grd.SelectedID
            Else
                Return -1
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return -1
        Finally
            f.Dispose()
        End Try
    End Function
    Public Function VyberDodavatele(ByVal HledanyText As String) As Integer Implements NETCore.Produkty.IxlezaInterface_UI.VyberDodavatele
        Using F As New Get_Dodavatel(HledanyText)
            ' Val turns the picker's ID into a number, so text without a leading number gives 0,
            ' not -1.
            If F.ShowDialog = DialogResult.OK Then Return Val(F.ID)
        End Using
        Return -1
    End Function
    ''' <summary>
    ''' Same selection as GetProdukt, but the list is built from a single flag with no search
    ''' arguments.
    ''' </summary>
    Public Function GetProductFullForm() As Integer Implements NETCore.Produkty.IxlezaInterface_UI.GetProductFullForm
        Using f As New frmList_Skupiny(True)
            If f.ShowDialog = DialogResult.OK Then
                Return f.Grd.SelectedID
            Else
                Return -1
            End If
        End Using
    End Function

End Class
