' A dialog that offers a product or a service choice. OK creates a new record through
' Skupina.GetNew for the checked option and closes; Storno closes with no change. Both option
' handlers call SetTlacitka.
Imports Core.NETCore.Produkty
Public Class Frm_GetType

#Region " Buttons management "
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' The two checks are separate Ifs, so OK still closes the form when neither option is
        ' checked, and in that case nothing is created.
        If OptProdukt.Checked Then
            Skupina.GetNew.AddGroupFastMode("", "", "", -1, "", 0, False, True, True)
        End If

        If OptSluzba.Checked Then
            Skupina.GetNew.Add(Enums.TypKarty.Sluzba, False)
        End If

        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub
#End Region
    Private Sub OptProdukt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptProdukt.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub SetTlacitka()

    End Sub
    Private Sub OptSluzba_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptSluzba.CheckedChanged
        SetTlacitka()
    End Sub
End Class
