''' <summary>
''' Loads and saves one contact's invoicing settings in SYSTEM_Kontakty: the billing mode, the
''' document kind and a day count. The public Nacist stores the partner ID and then calls the
''' private Nacist, which reads the row into the radio buttons and nm_Dny. Ulozit writes those
''' controls back to the same row, so Nacist(ID) must run first. SetTlacitka enables the day field
''' and its labels only in delivery-note mode, and it runs after each load and on either mode option
''' change.
''' </summary>
Public Class Synaptic_Kontakty_Fakturace

    ''' <summary>
    ''' Stays -1 until Nacist(ID) is called, and Ulozit uses it in its WHERE clause.
    ''' </summary>
    Private iIDPartner As Integer = -1


    Public Sub Nacist(ByVal IDPartner As Integer)
        Me.iIDPartner = IDPartner
        Me.Nacist()
    End Sub


    Private Sub Nacist()
        Try
            Dim oCmd As SqlClient.SqlCommand
            Dim oDr As SqlClient.SqlDataReader


            Try
                oCmd = New SqlClient.SqlCommand("SELECT ID_TypFakturace, ID_TypFakturace_DruhDokladu, Fakturace_Den " & _
                                                "FROM SYSTEM_Kontakty with (nolock) where ID=" & Me.iIDPartner, _
                                                Core.NETCore.Database.Connection)

                oDr = oCmd.ExecuteReader

                If oDr.Read Then
                    ' Appending "" turns a DBNull into an empty string, which Val reads as 0, so a
                    ' null column selects OptNaFakturu; any other value leaves both options
                    ' unchanged.
                    Select Case Val(oDr("ID_TypFakturace") & "")
                        Case 0
                            OptNaFakturu.Checked = True
                        Case 1
                            OptNaDodaciList.Checked = True
                    End Select

                    ' A value matching neither FA nor PP checks no option here.
                    Select Case CInt(Val(oDr("ID_TypFakturace_DruhDokladu") & ""))
                        Case Core.NETCore.Doklady.Vydane.Enums.Druhy.FA
                            optFaktura.Checked = True
                        Case Core.NETCore.Doklady.Vydane.Enums.Druhy.PP
                            optParagon.Checked = True
                    End Select

                    Try
                        ' If the conversion or the assignment throws, for example on a value
                        ' outside nm_Dny's range, the day count falls back to 1.
                        nm_Dny.Value = Core.NETCore.Database.cSysnum(oDr("Fakturace_Den") & "")
                    Catch ex As Exception
                        nm_Dny.Value = 1
                    End Try

                End If
                Core.NETCore.Database.Close(oDr, oCmd)

            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            End Try
        Finally
            ' Runs in Finally so the enabled state matches the options even when the read failed.
            SetTlacitka()
        End Try
    End Sub

    Public Sub Ulozit()
        Try
            Dim oCmd As SqlClient.SqlCommand
            Dim iVyplatniPolicko As Integer = 0

            If OptNaFakturu.Checked Then
                iVyplatniPolicko = 0
            ElseIf Me.OptNaDodaciList.Checked Then
                iVyplatniPolicko = 1
            End If


            ' Remains -1 and is saved as -1 when neither document option is checked.
            Dim eTypDokladu As Core.NETCore.Doklady.Vydane.Enums.Druhy = -1

            If optFaktura.Checked Then
                eTypDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.FA
            ElseIf optParagon.Checked Then
                eTypDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.PP
            End If

            oCmd = New SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty SET ID_TypFakturace=" & iVyplatniPolicko & ", " & _
                                            "ID_TypFakturace_DruhDokladu=" & eTypDokladu & ", " & _
                                            "Fakturace_Den=" & nm_Dny.Value & _
                                            " where ID = " & Me.iIDPartner, _
                                            Core.NETCore.Database.Connection)
            oCmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(oCmd)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub SetTlacitka()
        If Me.OptNaDodaciList.Checked Then
            nm_Dny.Enabled = True
            Label6.Enabled = True
            Label9.Enabled = True
        Else
            nm_Dny.Enabled = False
            Label6.Enabled = False
            Label9.Enabled = False
        End If
    End Sub

    Private Sub OptNaDodaciList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptNaDodaciList.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptNaFakturu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptNaFakturu.CheckedChanged
        SetTlacitka()
    End Sub
End Class
