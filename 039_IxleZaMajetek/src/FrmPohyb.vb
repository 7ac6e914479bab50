' Edits one asset movement row in MAJETEK_Pohyby, identified by its ID and tied to one asset. The
' constructor stores the IDs and the mode, then Nacist reads the row, builds the kind list through
' Nacist_Druhy and fills amount, date, note and the linked document control. The save or discard
' decision happens in the Closing handler: OK validates and saves through Estate.AddPohybMajetku,
' while any other close in add-new mode deletes the row by ID.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Public Class FrmPohyb

    Dim iIDPohyb As Integer = -1, iIDMajetek As Integer = -1

    Public Sub New(ByVal ID As Integer, ByVal IDMajetek As Integer, ByVal AddNewMode As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        iIDMajetek = IDMajetek
        iIDPohyb = ID
        ' AddNewMode must be set before Nacist, because both the kind filter and the document-ID
        ' branch read it.
        Me.AddNewMode = AddNewMode
        Nacist()
    End Sub

    Public Sub Nacist()
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT * from MAJETEK_Pohyby WHERE ID=@ID", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", iIDPohyb)
        Dim sdr As SqlClient.SqlDataReader = cmd.ExecuteReader
        Try
        ' If no row matches, the controls keep their designer values and the kind list is never
        ' filled.
        If sdr.Read Then
            ' Concatenating with "" turns a DB null into an empty string, so Val yields 0 instead
            ' of failing.
            Nacist_Druhy(Val(sdr("ID_Druh") & ""))
            nm_Castka.Text = Format(Core.NETCore.Database.cSysnum(sdr("Castka") & ""), "# ### ##0.00")
            DT_Od.Value = sdr("Datum")
            TxtPoznamka.Text = Trim(sdr("Poznamka") & "")

            ' Kind 7 uses the liquidation-protocol document control, and every other kind uses the
            ' ordinary document control.
            If Val(sdr("ID_Druh") & "") = 7 Then
                AX_Doklad1.Visible = False
                AX_DokladLikvidace1.Visible = True
            Else
                AX_Doklad1.Visible = True
                AX_DokladLikvidace1.Visible = False
            End If
            ' In add-new mode the stored document links are ignored and both controls get -1.
            If Not AddNewMode Then
                AX_DokladLikvidace1.IDDoklad = Val(sdr("ID_LikvidacniProtokol") & "")
                AX_Doklad1.IDDoklad = Val(sdr("ID_Doklad") & "")
            Else
                AX_DokladLikvidace1.IDDoklad = -1
                AX_Doklad1.IDDoklad = -1
            End If
            If AddNewMode Then
                DT_Od.Value = Now
            End If
        End If
        Finally
            ' The Finally block closes the reader and command even when filling a control throws.
            Core.NETCore.Database.Close(sdr, cmd)
        End Try
        SetTlacitka()
    End Sub

    Private Sub Nacist_Druhy(ByVal ID As Integer)
        Try
            Me.CboDruh.Items.Clear()
            Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT * from MAJETEK_Pohyby_CIS_Druhy Order by SortIndex  ", Core.NETCore.Database.Connection)
            Dim sdr As SqlClient.SqlDataReader = cmd.ExecuteReader
            Dim JDoL As Boolean
            ' JDoL is true only when adding and the asset already has at least one kind-8
            ' movement.
            If AddNewMode And MaKartaMajetkuPolozkuPrvotnihoPrijmu() Then
                JDoL = True
            Else
                JDoL = False
            End If
            Do While sdr.Read

                ' Kind 8 is left out when JDoL is true, and kind 7 is never offered in add-new
                ' mode. For example, adding to an asset that already has a kind-8 row lists
                ' neither 7 nor 8.
                If (Val(sdr("ID") & "") = 8 And JDoL) Then

                ElseIf (Val(sdr("ID") & "") = 7 And AddNewMode) Then

                Else

                    CboDruh.Items.Add(sdr("ID"), Trim(sdr("Nazev") & ""))
                End If
            Loop
            Core.NETCore.Database.Close(sdr, cmd)
            ' The loop does not stop early, so the last matching item wins. With no match, the
            ' selection is left as it was.
            For i As Integer = 0 To CboDruh.Items.Count - 1
                If CboDruh.Items(i).DataValue = ID Then
                    CboDruh.SelectedIndex = i
                End If
            Next
            If CboDruh.Items.Count = 0 Then
                ' The -1 placeholder keeps the list non-empty and disables it.
                CboDruh.Items.Add(-1, "<není nastaven>")
                CboDruh.Enabled = False
            Else
                CboDruh.Enabled = True
            End If
            ' Kinds 8 and 7 lock both the kind and the amount, so they cannot be edited.
            If CboDruh.SelectedItem.DataValue = 8 Or CboDruh.SelectedItem.DataValue = 7 Then
                CboDruh.Enabled = False
                nm_Castka.Enabled = False
            Else
                CboDruh.Enabled = True
                nm_Castka.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Counts the asset's kind-8 movements and returns True when the count is above zero.
    ''' </summary>
    Function MaKartaMajetkuPolozkuPrvotnihoPrijmu() As Boolean
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT COUNT(ID) as Pocet from MAJETEK_Pohyby WHERE ID_Majetek=@IDMajetek AND ID_Druh=8", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@IDMajetek", iIDMajetek)
        Dim sdr As SqlClient.SqlDataReader = cmd.ExecuteReader
        Dim veta As Boolean
        If sdr.Read Then
            If Val(sdr("Pocet") & "") > 0 Then
                veta = True
            Else
                veta = False
            End If
        Else
            veta = False
        End If
        Core.NETCore.Database.Close(sdr, cmd)
        Return veta
    End Function

    Private Sub Ulozit()
        ' The amount and note are passed as raw text, together with the existing movement ID and
        ' the current user's ID.
        Core.NETCore.Estates.Estate.AddPohybMajetku(iIDPohyb, iIDMajetek, CboDruh.SelectedItem.DataValue, AX_DokladLikvidace1.IDDoklad, Core.CurrentConnection.mdCurrent.User.ID, DT_Od.Value, nm_Castka.Text, TxtPoznamka.Text, AX_Doklad1.IDDoklad)
        ' A kind-8 movement also writes its amount as the asset's entry price.
        If CboDruh.SelectedItem.DataValue = 8 Then
            UpdateVstupniCena()
        End If
    End Sub

    Public Sub UpdateVstupniCena()
        Core.NETCore.Estates.Estate.UpdateCenaVstupni(iIDMajetek, nm_Castka.Text)
    End Sub

    ''' <summary>
    ''' Only the date and the kind selection are checked, and a missing kind shows no message.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If DT_Od.Value Is Nothing Then
            MsgboxTranslated(StringID.picVyplnteDatum, MsgBoxStyle.OkOnly)
            DT_Od.Focus()
            Return False
        End If
        If CboDruh.SelectedItem Is Nothing Then
            CboDruh.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Setting DialogResult and closing only triggers the Closing handler, which does the
        ' actual save.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Dim AddNewMode As Boolean = False
    Private Sub FrmPrideleni_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                Else
                    ' Resetting DialogResult and cancelling keeps the form open after a failed
                    ' validation.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If


            ' Every non-OK close, including the window's close box, lands here. In add-new mode
            ' the row is deleted.
            Case Else
                If (AddNewMode = True) Then
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub

    Private Sub DeleteOnCancelNew()
        Dim command As SqlCommand
        command = New SqlCommand("DELETE FROM MAJETEK_Pohyby WHERE ID=@ID", Core.NETCore.Database.Connection)
        command.Parameters.AddWithValue("@ID", iIDPohyb)
        command.ExecuteNonQuery()
        Core.NETCore.Database.Close(command)

    End Sub

    Private Sub ChkVraceno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()

    End Sub

    Private Sub SetTlacitka()

    End Sub

    Private Sub BtnCisSkupina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCisSkupina.Click
        ' Opens the movement list modally and disposes it once the dialog returns.
        Dim PohybI As FrmSeznamPohybuMajetku = New IxleZa.Majetek.FrmSeznamPohybuMajetku
        PohybI.ShowDialog()
        PohybI.Dispose()
    End Sub

End Class
