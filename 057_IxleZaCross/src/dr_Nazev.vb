' A dialog that writes the ID taken from the first selected grid row's first cell into ID_Nazev
' for a batch of records: the sn_Vlastni IDs in SKLAD_Produkty and the sn_Vyrobce IDs in
' CROSS_Oem. Nacist receives the selection and disables the checkbox of any kind with no IDs.
' Set_Tlacitka keeps OK and the second-name box in step with the checkboxes. OK runs Ulozit, which
' issues one UPDATE per ID, and closes the form only if every statement succeeded.
Option Explicit On
Option Strict On

Imports Core
Imports Ixleza.Controls
Public Class dr_Nazev
    Private Items As New Selected_Numbers


    ''' <summary>
    ''' Item(type) gives the count of IDs of that kind and Item(type, index) gives one ID. Call this
    ''' before showing the form, because Ulozit reads only what was stored here.
    ''' </summary>
    Public Sub Nacist(ByVal cItems As Selected_Numbers)

        Items = cItems

        If Items.Item(Selected_Numbers.sn_TypCisla.sn_Vlastni) = 0 Then
            ChkVlastni.Enabled = False
        End If

        If Items.Item(Selected_Numbers.sn_TypCisla.sn_Vyrobce) = 0 Then
            ChkOem.Enabled = False
        End If

        ' Brings OK and the second-name box in line with the checkboxes' starting state.
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Val turns non-numeric grid text into 0. For example, with two sn_Vlastni IDs and ChkOem
    ''' unchecked, this runs two updates on SKLAD_Produkty and none on CROSS_Oem. Statements run one
    ''' at a time with no surrounding transaction, so updates made before a failure remain.
    ''' </summary>
    Private Function Ulozit() As Boolean

        Try

            Dim J As Integer
            Dim UJ As Integer

            Dim rst1 As New ADODB.Recordset

            If ChkVlastni.Checked Then
                For J = 0 To Items.Item(Selected_Numbers.sn_TypCisla.sn_Vlastni) - 1
                    If ChkDruhyNazev.Checked = False Then
                        rst1.Open("UPDATE SKLAD_Produkty SET ID_Nazev = " & Val((AX_DF_Nazvy1.Grd.Selected.Rows(0).Cells(0).Text)) & " WHERE ID=" & Items.Item(Selected_Numbers.sn_TypCisla.sn_Vlastni, J), _
                                CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    Else
                        ' Trims the second name and doubles any single quote in it, so it stays
                        ' inside the SQL string literal.
                        rst1.Open("UPDATE SKLAD_Produkty SET ID_Nazev = " & Val((AX_DF_Nazvy1.Grd.Selected.Rows(0).Cells(0).Text)) & ", Nazev_2='" & Replace(Trim(TxtDruhyNazev.Text), "'", "''") & "' WHERE ID=" & Items.Item(Selected_Numbers.sn_TypCisla.sn_Vlastni, J), _
                                                      CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    End If
                Next
            End If

            ' Independent of the block above, so one save can update both tables.
            If ChkOem.Checked Then
                For UJ = 0 To Items.Item(Selected_Numbers.sn_TypCisla.sn_Vyrobce) - 1
                    If ChkDruhyNazev.Checked = False Then
                        rst1.Open("UPDATE CROSS_Oem SET ID_Nazev = " & Val((AX_DF_Nazvy1.Grd.Selected.Rows(0).Cells(0).Text)) & " WHERE ID=" & Items.Item(Selected_Numbers.sn_TypCisla.sn_Vyrobce, UJ), _
                                CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    Else
                        rst1.Open("UPDATE CROSS_Oem SET ID_Nazev = " & Val((AX_DF_Nazvy1.Grd.Selected.Rows(0).Cells(0).Text)) & ", Nazev_2='" & Replace(Trim(TxtDruhyNazev.Text), "'", "''") & "' WHERE ID=" & Items.Item(Selected_Numbers.sn_TypCisla.sn_Vyrobce, UJ), _
                                     CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    End If
                Next
            End If

            rst1 = Nothing
            Return True
        Catch ex As Exception
            ' Any failure is shown to the user, and BtnOK_Click keeps the form open.
            UI.MsgboxTranslated(ex.Message, MsgBoxStyle.OkOnly, Nothing, "")
            Return False
        End Try

    End Function


    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If Not Ulozit() Then Exit Sub
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' OK is enabled only while at least one target checkbox is checked. TxtDruhyNazev is enabled
    ''' only while ChkDruhyNazev is checked, which is also the only case in which Ulozit writes
    ''' Nazev_2.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If (ChkOem.Checked Or ChkVlastni.Checked) Then
            BtnOK.Enabled = True
        Else
            BtnOK.Enabled = False
        End If

        If ChkDruhyNazev.Checked Then
            TxtDruhyNazev.Enabled = True
        Else
            TxtDruhyNazev.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Each checkbox change re-runs Set_Tlacitka.
    ''' </summary>
    Private Sub ChkVlastni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkVlastni.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub ChkOem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkOem.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub ChkDruhyNazev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDruhyNazev.CheckedChanged
        Set_Tlacitka()
    End Sub

End Class
