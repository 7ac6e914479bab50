Imports Ixleza.Controls

Public Class frmDoporucenyNakup

    ''' <summary>
    ''' Overwrites the fixed designer caption with localized string 667, so it must follow
    ''' InitializeComponent.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AxCaption1.Caption = LocalizedString(667)


    End Sub

  
End Class
