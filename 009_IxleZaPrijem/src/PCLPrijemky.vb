' Exposes warehouse dialogs through IxlezaInterface_Prijemky. Each method opens one modal form
' inside a Using block and turns the dialog outcome into its return value. Because of the Using
' block, the form is disposed even though the method returns from inside it.
Imports Ixleza.Controls
Public Class PCLPrijemky
    Implements Core.NETCore.Warehouse.IxlezaInterface_Prijemky

#Region "Constructors"

    Public Sub New()
        ' no-op
    End Sub

    Public Shared ReadOnly Property GetNew() As PCLPrijemky
        Get
            Return New PCLPrijemky
        End Get
    End Property

#End Region

    Public Function Open(ByVal ID As Integer) As Boolean Implements Core.NETCore.Warehouse.IxlezaInterface_Prijemky.Open
        ' Opens Prijemka for the ID with False as its second argument. The result is True only
        ' when the dialog ends with OK.
        Using frm As New Prijemka(ID, False)
        If frm.ShowDialog = DialogResult.OK Then
            Return True
        Else
            Return False
        End If
        End Using
    End Function

    ''' <summary>
    ''' After OK, returns the CboDruhPrijmu selection's DataValue converted with CInt. Otherwise it
    ''' returns -1.
    ''' </summary>
    Public Function Get_DruhPrijmu(Optional SelectedID As Integer = -1) As Integer Implements Core.NETCore.Warehouse.IxlezaInterface_Prijemky.Get_DruhPrijmu
        Using frm As New Get_DruhPrijmu
        If frm.ShowDialog = DialogResult.OK Then
            Return CInt(frm.CboDruhPrijmu.SelectedItem.DataValue)
        Else
            Return -1
        End If
        End Using
    End Function

    ''' <summary>
    ''' True only when frmFastAdd closes with OK. This overload passes a single product ID.
    ''' </summary>
    Public Function FastInventaryAdd(ByVal IDProdukt As Integer) As Boolean Implements Core.NETCore.Warehouse.IxlezaInterface_Prijemky.FastInventaryAdd
        Using frm As New frmFastAdd(IDProdukt)
        If frm.ShowDialog = DialogResult.OK Then
            Return True
        Else
            Return False
        End If
        End Using
    End Function

    ''' <summary>
    ''' Same outcome rule as the product overload, but frmFastAdd receives IDSkupina and
    ''' IDDodavatel.
    ''' </summary>
    Public Function FastInventaryAdd(ByVal IDSkupina As Integer, ByVal IDDodavatel As Integer) As Boolean Implements Core.NETCore.Warehouse.IxlezaInterface_Prijemky.FastInventaryAdd
        Using frm As New frmFastAdd(IDSkupina, IDDodavatel)
        If frm.ShowDialog = DialogResult.OK Then
            Return True
        Else
            Return False
        End If
        End Using
    End Function
End Class
