' A Windows Forms control for picking a service product by code and then getting its price. The
' chosen product ID lives only in the control's Tag. Setting p_SluzbaID reloads the code and name
' from SKLAD_Produkty, raises OnKartaChange and enables or disables the buttons. A search selects
' the one matching service directly, or shows a list dialog when there are several. Get_Ceny then
' takes the price either from a price-list dialog or from the customer price lookup for
' iID_Kontakt, and reports it through event_OnCenaChange.
Imports System.Data.SqlClient
Imports InterfaceDefinition.RALMETEC
Imports Ixleza.Controls
Imports Ixleza

Public Class Synaptic_Vydej_Sluzba
    Inherits System.Windows.Forms.UserControl
    Public Event OnKartaChange(ByVal cSluzbaID As Integer)
    Public Event event_OnCenaChange(ByVal NovaCena As InterfaceDefinition.RALMETEC.CatalogItemPrice)
    Public Property p_SluzbaID() As Integer
        Get
            ' The ID is read back from Tag, so every method that uses Val(Me.Tag) sees the same
            ' selection as this property.
            Return Microsoft.VisualBasic.Val(Me.Tag)
        End Get
        Set(ByVal value As Integer)
            ' Tag is set first, so Nacist, the OnKartaChange handlers and Set_Tlacitka all see the
            ' new ID.
            Me.Tag = value
            Call Nacist()
            RaiseEvent OnKartaChange(value)
            Set_Tlacitka()

        End Set
    End Property
    ''' <summary>
    ''' Customer contact passed to the price-level lookup in Get_Ceny; -1 is its initial value.
    ''' </summary>
    Public iID_Kontakt As Integer = -1
    Public Enum TypCeny
        zHladiny = 0
        zCeniku = 1
    End Enum
    ''' <summary>
    ''' Holds the pricing path that Get_Ceny last took; Get_Ceny overwrites it on each call.
    ''' </summary>
    Private iTypVypoctuCeny As TypCeny
    Public Property p_VypocetCeny() As TypCeny
        Get
            Return iTypVypoctuCeny
        End Get
        Set(ByVal value As TypCeny)
            iTypVypoctuCeny = value
        End Set
    End Property


    ''' <summary>
    ''' Fills the code box and name label from the product row whose ID is in Tag. When no row
    ''' matches, for example with ID -1 after a cancel, both are cleared.
    ''' </summary>
    Public Sub Nacist()
        Dim cmd As New SqlCommand
        Dim rd As SqlDataReader = Nothing

        cmd.Connection = Core.NETCore.Database.Connection

        Try

            cmd.CommandText = "SELECT * from SKLAD_Produkty WITH (NOLOCK) WHERE ID=" & Val(Me.Tag)
            rd = cmd.ExecuteReader
            If rd.Read Then
                TxtKodZbozi.Text = Trim(rd("Kod_Zbozi") & "")

                ' The name is the ID_Nazev entry from SKLAD_CIS_Nazvy plus a space plus Nazev_2.
                ' When Nazev_2 is empty, a trailing space remains.
                Me.LblNazev.Text = Trim(GetNazevZTabulky("SKLAD_CIS_Nazvy", Val(rd("ID_Nazev") & ""))) & " " & Trim(rd("Nazev_2") & "")

            Else
                TxtKodZbozi.Text = ""
                Me.LblNazev.Text = ""
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(rd, cmd)
        End Try

    End Sub
    ''' <summary>
    ''' Typ selects the price source. zCeniku opens a price-list dialog for the product in Tag.
    ''' zHladiny asks the customer price lookup for iID_Kontakt and IDSluzba. Errors go to a message
    ''' box, not to the error handler.
    ''' </summary>
    Private Sub Get_Ceny(ByVal IDSluzba As Integer, ByVal Typ As TypCeny)
        Try
            Select Case Typ
                Case TypCeny.zCeniku
                    iTypVypoctuCeny = TypCeny.zCeniku
                    Dim sf As New Sluzba_Polozky_Ceniku
                    sf.i_ID_Produkt = Val(Me.Tag)
                    Call sf.Nacist()
                    ' On cancel no event is raised, and the current price stays as it was.
                    If sf.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        RaiseEvent event_OnCenaChange(sf.i_Cena)
                    End If

                Case TypCeny.zHladiny
                    iTypVypoctuCeny = TypCeny.zHladiny
                    Dim oCena As InterfaceDefinition.RALMETEC.CatalogItemPrice
                    oCena = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(iID_Kontakt, -1, IDSluzba, False)
                    RaiseEvent event_OnCenaChange(oCena)

            End Select
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub
    ''' <summary>
    ''' Returns the trimmed Nazev of the row with the given ID from the named table. It returns an
    ''' empty string when there is no such row, or after an error has been reported.
    ''' </summary>
    Public Function GetNazevZTabulky(ByVal cTabulka As String, ByVal cID As Integer) As String
        Dim cmd As New SqlCommand
        Dim rd As SqlDataReader = Nothing

        cmd.Connection = Core.NETCore.Database.Connection

        Try

            cmd.CommandText = "SELECT * from [" & cTabulka & "] WITH (NOLOCK) WHERE ID=" & cID
            rd = cmd.ExecuteReader
            If rd.Read Then
                Return Trim(rd("Nazev") & "")
            Else
                Return ""
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Return ""
        Finally
            Core.NETCore.Database.Close(rd, cmd)
        End Try
    End Function
    Public Sub Upresnit()

        ' Searches only when nothing is selected yet.
        If p_SluzbaID = -1 Then
            Call BtnFind_Click(New Object, New System.EventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Uses the same filter as BtnFind_Click, so the count matches the rows that search returns.
    ''' Returns 0 on error.
    ''' </summary>
    Private Function GetPocetSluzeb() As Integer
        Dim cmd As New SqlCommand

        cmd.Connection = Core.NETCore.Database.Connection

        Try

            cmd.CommandText = "SELECT COUNT(ID) as Pocet from SKLAD_Produkty WITH (NOLOCK) where isnull(Je_Sluzba,0)>0 AND Kod_Zbozi like @KodZbozi  "
            cmd.Parameters.AddWithValue("@KodZbozi", "%" & TxtKodZbozi.Text & "%")
            Return Val(cmd.ExecuteScalar & "")


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Return 0
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Function

    Private Sub BtnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFind.Click
        Dim cmd As New SqlCommand
        Dim rd As SqlDataReader = Nothing

        cmd.Connection = Core.NETCore.Database.Connection

        Try
            ' The code text is wrapped in %, so an empty box matches every service with Je_Sluzba
            ' above 0.
            cmd.CommandText = "SELECT * from SKLAD_Produkty WITH (NOLOCK) where isnull(Je_Sluzba,0)>0 AND Kod_Zbozi like @KodZbozi  "
            cmd.Parameters.AddWithValue("@KodZbozi", "%" & TxtKodZbozi.Text & "%")
            rd = cmd.ExecuteReader

            If rd.Read Then
                ' Exactly one match selects the first row directly. A count of 0 caused by a
                ' failed count query falls through to the list dialog.
                If GetPocetSluzeb() = 1 Then
                    p_SluzbaID = Val(rd("ID") & "")
                    ' Je_Sluzba 1 takes the pricing type from Cena_IndividualniNastaveni: 0 means
                    ' zHladiny and 1 means zCeniku. Je_Sluzba 2 always uses the price level. Any
                    ' other value selects the service but gets no price.
                    Select Case Val(rd("Je_Sluzba") & "")
                        Case 1
                            Call Get_Ceny(p_SluzbaID, Val(rd("Cena_IndividualniNastaveni") & ""))
                        Case 2
                            'cena z hladiny
                            Call Get_Ceny(p_SluzbaID, TypCeny.zHladiny)
                    End Select
                Else
                    ' The list dialog returns the chosen ID in its Tag. Je_Sluzba and the pricing
                    ' type come from the first selected grid row.
                    Dim fs As New Sluzba_Seznam_Sluzeb
                    Call fs.Nacist(TxtKodZbozi.Text)
                    If fs.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        p_SluzbaID = Val(fs.Tag)
                        Dim Je_Sluzba As Double = Val(fs.Grd.Selected.Rows(0).Cells("Je_Sluzba").Value & "")
                        Select Case Je_Sluzba
                            Case 1
                                Get_Ceny(p_SluzbaID, Val(fs.Grd.Selected.Rows(0).Cells("Cena_IndividualniNastaveni").Value & ""))
                            Case 2
                                'cena z hladiny
                                Call Get_Ceny(p_SluzbaID, TypCeny.zHladiny)
                        End Select
                    End If
                    ' Disposed whether the dialog was confirmed or cancelled.
                    fs.Dispose()
                End If

            Else
                ' No service code contains the entered text.
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(168), MsgBoxStyle.Information, Nothing, "")

            End If


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(rd, cmd)
        End Try

    End Sub

    Private Sub TxtKodZbozi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKodZbozi.KeyPress
        ' Enter (13) runs the search. Esc (27) only clears the code text and leaves the selected
        ' ID unchanged.
        If Asc(e.KeyChar) = 13 Then
            Call BtnFind_Click(sender, New System.EventArgs)
        End If
        If Asc(e.KeyChar) = 27 Then
            TxtKodZbozi.Text = ""
        End If
    End Sub

    Private Sub BtnOpenAK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpenAK.Click
        ' Opens the currently selected product.
        Core.NETCore.Produkty.Skupina.GetNew.Open(Val(Me.Tag))
    End Sub
    Private Sub BtnZrusit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnZrusit.Click
        ' The setter already reloads, raises OnKartaChange(-1) and disables the buttons. The
        ' following Nacist reloads the same empty ID again.
        p_SluzbaID = -1
        Call Nacist()
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        ' Starts adding a new item without changing the current selection.
        Call Core.NETCore.Produkty.Skupina.GetNew.Add()
    End Sub
    Private Sub Set_Tlacitka()
        ' Any ID other than -1 counts as selected, including 0.
        If p_SluzbaID <> -1 Then
            Me.BtnOpenAK.Enabled = True
            Me.BtnZrusit.Enabled = True
        Else
            Me.BtnOpenAK.Enabled = False
            Me.BtnZrusit.Enabled = False
        End If
    End Sub

    Private Sub TxtKodZbozi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtKodZbozi.ValueChanged

    End Sub
End Class
