''' <summary>
''' Dialog that runs the DpH_Sestavy1 component's Run when Print is pressed, allows printing only
''' while that component reports exactly one item, and closes on Storno.
''' </summary>
Public Class Tisk_DPH_Volba

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        DpH_Sestavy1.Run()
    End Sub

    Private Sub DpH_Sestavy1_StateChange(ByVal ItemsCount As Integer) Handles DpH_Sestavy1.StateChange
        ' Zero or several items disable printing, so Run is reached only with one item.
        If ItemsCount <> 1 Then
            BtnPrint.Enabled = False
        Else
            BtnPrint.Enabled = True
        End If
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' NacistSestavy must follow InitializeComponent, which creates DpH_Sestavy1.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DpH_Sestavy1.NacistSestavy()
    End Sub
End Class
