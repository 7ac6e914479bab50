''' <summary>
''' Turns FrmObjednavkyUI into a modal picker. Both methods pass the partner, type, date range and
''' open-only filters to the form, show it, and read the grid selection only when it closes with OK.
''' ListGroup returns the selected IDs, or an empty list on cancel or error. ListItem returns one
''' ID, or -1 on cancel.
''' </summary>
Public Class PCLUI
    Inherits Core.NETCore.Objednavky.IxlezaInterface_UI

    Public Shared Shadows ReadOnly Property GetInterface() As PCLUI
        Get
            Return New PCLUI
        End Get
    End Property

    Public Overrides Function ListGroup(IDPartner As Integer, Typ As Core.NETCore.Objednavky.Enums.TypObjednavky, DatumOd As Date, DatumDo As Date, OpenOnly As Boolean) As List(Of Integer)
        Using frm As New FrmObjednavkyUI(IDPartner, Typ, DatumOd, DatumDo, OpenOnly)
            Try
                If frm.ShowDialog() = DialogResult.OK Then
                    ' SelectedIDs is read before Using disposes the form.
                    ListGroup = frm.Grd.SelectedIDs
                Else
                    ListGroup = New List(Of Integer)
                End If
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                ListGroup = New List(Of Integer)
            End Try
        End Using
    End Function


    Public Overrides Function ListItem(IDPartner As Integer, Typ As Core.NETCore.Objednavky.Enums.TypObjednavky, DatumOd As Date, DatumDo As Date, OpenOnly As Boolean) As Integer
        ' This method has no Try, so an exception from the form reaches the caller instead of
        ' ErrorHandler.
        Using frm As New FrmObjednavkyUI(IDPartner, Typ, DatumOd, DatumDo, OpenOnly)
            If frm.ShowDialog() = DialogResult.OK Then
                ListItem = frm.Grd.SelectedID
            Else
                ListItem = -1
            End If
        End Using
    End Function
End Class
