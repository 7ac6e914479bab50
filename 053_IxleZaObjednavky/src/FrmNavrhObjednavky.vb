Option Strict On

Imports Ixleza.Controls
Imports Core.NETCore
Imports IxleZa.Objednavky.NavrharObjednavek

''' <summary>
''' formular pro navrh objednavek
''' </summary>
Public Class FrmNavrhObjednavky

    ''' <summary>
    ''' inicializace, predani predpokladu
    ''' </summary>
    Public Sub New(ByVal iNavrh As IxleZa.Objednavky.NavrharObjednavek.NavrhObjednavky)
        ' Must run first, because it creates Synaptic_Objednavky_Navrh1; calling Activate before
        ' it would hit Nothing.
        Me.InitializeComponent()

        ' registrace do resource manageru
        SystemResources.ResourceManager.RegisterForm(Me)

        ' inicializace
        Me.Synaptic_Objednavky_Navrh1.Activate(iNavrh)

    End Sub

End Class
