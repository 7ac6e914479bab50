' Shows one SMERNICE record as RTF text, with its creation and modification stamps, its
' attachments and whether the current user has signed it. The record ID is held in iID, which
' every query and button state depends on. Callers start with the public Nacist(ID); the private
' Nacist then reloads content, attachments and signature state, and finally sets the toolbar.
' Editing reloads the view and raises SmerniceUlozena, and signing reloads it and raises Podpis.
Imports Ixleza.Controls


Public Class SmerniceView
    ''' <summary>
    ''' -1 means no record is selected; the reload and toolbar logic both branch on this value.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Nacte smernice
    ''' </summary>
    ''' <param name="IDSmernice"></param>
    ''' <remarks></remarks>
    Public Sub Nacist(ByVal IDSmernice As Integer)
        iID = IDSmernice
        Nacist()
    End Sub

    ''' <summary>
    ''' Nacte smernice
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Nacist()
        ' With no record, the text and stamp labels are cleared rather than left showing the
        ' previous record.
        If iID <> -1 Then
            LoadSmernice(iID)
            IFormMainBarExtender1.Visible = True
        Else
            IFormMainBarExtender1.Visible = False
            TxtObsah.Text = ""
            CreatedByLabel.Text = ""
            LblUpravil.Text = ""
        End If
        ' Attachments are loaded in both branches, so with no record selected they are requested
        ' with ID -1.
        FilesDokumenty.Nacist(iID, Core.IO.Files.Enums.AttachDocType.FORM_SMERNICE)
        ' Order matters: NacistPodpis sets BtnPodpis.Visible, which SetTlacitka reads to enable
        ' the Podepsat tool.
        NacistPodpis()
        SetTlacitka()
    End Sub


    ''' <summary>
    ''' Nacte podpis
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub NacistPodpis()
        Dim cmd As New SqlClient.SqlCommand("SELECT Podepsano,Podepsano_Datum" _
                                            & " FROM SMERNICE_Uzivatele" _
                                            & " WHERE ID_Uzivatel=@ID_Uzivatel" _
                                            & " AND ID_Smernice=@ID_Smernice", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID_Uzivatel", Core.CurrentConnection.mdCurrent.User.ID)
        cmd.Parameters.AddWithValue("@ID_Smernice", iID)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        ' No row means the current user is not listed for this record, so signing is not offered
        ' at all.
        If dr.Read Then
            ' Appending "" turns DBNull into an empty string, which Val reads as 0, so a null
            ' Podepsano counts as unsigned and the sign button is shown.
            If Val(dr!Podepsano & "") = 1 Then
                Me.lblPodepsano.Text = "Přečtení této směrnice jste podepsal(a) : " & dr!Podepsano_Datum
                Me.lblPodepsano.Visible = True
                BtnPodpis.Visible = False
                Me.UltraToolbarsManager1.Tools("Podepsat").SharedProps.Enabled = False
            Else
                Me.UltraToolbarsManager1.Tools("Podepsat").SharedProps.Enabled = True
                BtnPodpis.Visible = True
                Me.lblPodepsano.Visible = False
            End If
        Else
            BtnPodpis.Visible = False
            Me.lblPodepsano.Visible = False
            Me.UltraToolbarsManager1.Tools("Podepsat").SharedProps.Enabled = False
        End If
        Core.NETCore.Database.Close(dr, cmd)
    End Sub

    ''' <summary>
    ''' Naplni ovladaci prvky
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadSmernice(ByVal IDSmernice As Integer)
        Dim cmd As New SqlClient.SqlCommand("SELECT * FROM SMERNICE WHERE ID=@ID", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", IDSmernice)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        If dr.Read Then
            ' Obsah is loaded as RTF; a null value becomes an empty string.
            TxtObsah.Rtf = Trim(dr!Obsah & "")
            CreatedByLabel.Text = ""
            LblUpravil.Text = ""
            ' Each label reads "date - user name" and stays empty when the user ID is null or 0.
            If Val(dr!ID_Zavedl & "") > 0 Then
                CreatedByLabel.Text = Trim(dr!Datum_Zavedeni & "") & " - " & Core.NETCore.Users.User.JmenoUzivatele(CInt(Val(dr!ID_Zavedl & "")), "")
            End If
            If Val(dr!ID_Upravil & "") > 0 Then
                LblUpravil.Text = Trim(dr!Datum_Upravy & "") & " - " & Core.NETCore.Users.User.JmenoUzivatele(CInt(Val(dr!ID_Upravil & "")), "")
            End If
        End If
        Core.NETCore.Database.Close(dr, cmd)
    End Sub

    ''' <summary>
    ''' Tlacitka
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' These keys must match the tool keys defined on the toolbar manager.
        Select Case e.Tool.Key
            Case "Edit" : Edit()
            Case "Export" : Export()
            Case "Aktualizovat" : Nacist()
            Case "Podepsat" : Podepsat()
        End Select
    End Sub

    Private Sub Edit()
        ' Without access right 254 the edit dialog is never opened.
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(254) Then
            Exit Sub
        End If
        Dim frmSmernice As New AddSmernice(iID)
        ' Only an OK result reloads the view and raises the event; cancelling leaves everything
        ' unchanged.
        If frmSmernice.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
            RaiseEvent SmerniceUlozena(iID)
        End If
    End Sub

    ''' <summary>
    ''' Potrvzeni pres
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Podepsat()
        ' The user must confirm their password before any signature is written.
        If Not Core.NETCore.Users.UI.ConfirmPasswordDialog() Then
            Exit Sub
        End If
        ' An UPDATE only, so a user with no existing SMERNICE_Uzivatele row for this record gets
        ' no signature row; the date comes from the database server.
        Dim cmd As New SqlClient.SqlCommand("UPDATE SMERNICE_Uzivatele" _
                                            & " SET Podepsano=1 ,Podepsano_Datum=GetDate()" _
                                            & " WHERE ID_Uzivatel=@ID_Uzivatel" _
                                            & " AND ID_Smernice=@ID_Smernice", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID_Uzivatel", Core.CurrentConnection.mdCurrent.User.ID)
        cmd.Parameters.AddWithValue("@ID_Smernice", iID)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
        ' Reloading hides the sign button and shows the signed date before listeners are told
        ' through Podpis.
        Nacist()
        RaiseEvent Podpis()
    End Sub

    Public Event Podpis()

    Public Event SmerniceUlozena(ByVal ID As Integer)

    Private Sub Export()

    End Sub

    Private Sub SetTlacitka()
        ' With no record every tool is disabled; otherwise Podepsat follows the sign button's
        ' visibility.
        If iID = -1 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Export").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Aktualizovat").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Podepsat").SharedProps.Enabled = False
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Export").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Aktualizovat").SharedProps.Enabled = True
            If BtnPodpis.Visible Then
                Me.UltraToolbarsManager1.Tools("Podepsat").SharedProps.Enabled = True
            Else
                Me.UltraToolbarsManager1.Tools("Podepsat").SharedProps.Enabled = False
            End If

        End If
    End Sub

    Private Sub BtnPodpis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPodpis.Click
        ' The form button and the toolbar tool both go through the same password-checked signing
        ' path.
        Podepsat()
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
