' Edits one partner's refakturace flag and percentage, and lists every supplier contact with that
' supplier's refakturace setting for this partner. The constructor loads the partner's stored flag
' and percentage, fills the supplier list and enables the percentage field only when the flag is
' checked. Closing with OK writes both values back through Partner in FormClosing, while Storno
' discards them. Double-clicking a supplier opens frmNastaveniRefakturaceUpravit for that partner
' and supplier, and the list is reloaded when that dialog returns OK.
Imports System.Reflection
Imports Infragistics.Win.UltraWinListView
Imports Core.NETCore.Database

''' <summary>
''' Nastavení refakturace pro jednotlivé dodavatele
''' </summary>
''' <remarks></remarks>
Public Class frmNastaveniRefakturace

    ''' <summary>
    ''' Stays -1 until the constructor stores the partner ID; the query, Ulozit and the edit dialog
    ''' all use it.
    ''' </summary>
    Private iIDPartner As Integer = -1


    Public Sub New(ByVal IDPartner As Integer)


        ' This call is required by the designer.
        InitializeComponent()

        Me.iIDPartner = IDPartner

        ' Set before SetButtonLayout runs, so the percentage field starts enabled or disabled to
        ' match the stored flag.
        Me.chkRefakturace.Checked = Core.NETCore.Partneri.Partner.Refakturace(IDPartner)
        Me.nmRefakturaceProcenta.Value = Core.NETCore.Partneri.Partner.RefakturaceProcenta(IDPartner)

        LoadSuppliers()
        SetButtonLayout()


    End Sub

    ''' <summary>
    ''' naèíst seznam dodavatelù pro nastavení refakturace u každého dodavatele
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadSuppliers()

        ' Keeps the selected row's position across the reload, and only when exactly one row is
        ' selected; it is kept by index rather than key, so it lands on whatever row holds that
        ' position in the new list.
        Dim iSelectedIndex As Integer = -1

        If Me.lstDodavatele.SelectedItems.Count = 1 Then
            iSelectedIndex = Me.lstDodavatele.SelectedItems(0).Index
        End If

        Me.lstDodavatele.BeginUpdate()
        Me.lstDodavatele.Items.Clear()
        Me.lstDodavatele.ViewSettingsDetails.ImageSize = Size.Empty


        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing

        cmd.Connection = Core.NETCore.Database.Connection

        Try


            ' The LEFT JOINs keep every supplier with ID above zero even when this partner has no
            ' refakturace row for it; ISNULL then yields Aktivni 0 and Procenta 0.00, which is
            ' shown as "Nenastaveno".
            cmd.CommandText = "SELECT " & _
                                "         SYSTEM_Kontakty.ID, " & _
                                "                       v_KONTAKTY_Nazev.Nazev, " & _
                                "                       SYSTEM_Kontakty.JeDodavatel_Zkratka , " & _
                                "                       isnull(PartnerRefakturace.Aktivni,0) as Aktivni,  " & _
                                "						isnull(PartnerRefakturace.Procenta , 0.00) as Procenta " & _
                                "FROM             SYSTEM_Kontakty with (nolock) " & _
                                "                       LEFT JOIN " & _
                                "                       v_KONTAKTY_Nazev with (nolock)  " & _
                                "                       ON v_KONTAKTY_Nazev.ID=SYSTEM_Kontakty.ID " & _
                                "                       LEFT JOIN " & _
                                "                       (SELECT * FROM SYSTEM_Kontakty_Refakturace with (nolock)  WHERE ID_Partner=@IDPartner) PartnerRefakturace " & _
                                "                       ON PartnerRefakturace.ID_Dodavatel=SYSTEM_Kontakty.ID " & _
                                "WHERE			 SYSTEM_Kontakty.JeDodavatel=1 AND SYSTEM_Kontakty.ID > 0 " & _
                                " ORDER BY       v_KONTAKTY_Nazev.Nazev "
            cmd.Parameters.AddWithValue("@IDPartner", iIDPartner)

            dr = cmd.ExecuteReader
            While dr.Read

                ' Skips any further row whose ID is already a key, so each supplier appears once
                ' even if the joins return it twice.
                If Not Me.lstDodavatele.Items.Exists(dr.Item("ID")) Then


                    Dim item As New UltraListViewItem(dr.Item("ID"))


                    ' Appending "" turns a DBNull name into an empty string.
                    item.Value = dr.Item("Nazev") & ""
                    Me.lstDodavatele.Items.Add(item)


                    item.SubItems("Zkratka").Value = dr.Item("JeDodavatel_Zkratka") & ""
                    item.SubItems("Setting").Value = IIf(Val(dr.Item("Aktivni") & "") = 1.0, "ANO", "Nenastaveno")

                    ' Only rows whose Aktivni evaluates to 1 fill the percent column, for example
                    ' Procenta 12.5 shows as "12.50%"; other rows leave it empty and grey out the
                    ' setting text.
                    If Val(dr.Item("Aktivni") & "") = 1 Then
                        item.SubItems("Setting").Appearance.ForeColor = Color.Black
                        item.SubItems("SettingPercent").Value = Format(dr.Item("Procenta"), "#0.00") & "%"
                    Else
                        item.SubItems("Setting").Appearance.ForeColor = Color.LightGray
                    End If

                End If

            End While

            ' Restores the remembered selection only if that index still exists, so index 5 is
            ' dropped when just four suppliers come back.
            If iSelectedIndex >= 0 AndAlso iSelectedIndex < Me.lstDodavatele.Items.Count Then
                Me.lstDodavatele.SelectedItems.Clear()

                If Me.lstDodavatele.SelectedItems.Count = 0 Then

                    Me.lstDodavatele.SelectedItems.Add(Me.lstDodavatele.Items(iSelectedIndex))

                End If

            End If

        Catch ex As Exception
            ' Query or fill errors go to the shared handler instead of propagating, leaving any
            ' rows already added in the list.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and on failure alike, releasing the reader and command.
            Core.NETCore.Database.Close(dr, cmd)
        End Try

        ' Placed after the Try, so the list leaves update mode once loading has finished or its
        ' error has been handled.
        Me.lstDodavatele.EndUpdate()

    End Sub

    ''' <summary>
    ''' Writes only the partner-level flag and percentage; the supplier list is not saved here.
    ''' </summary>
    Private Sub Ulozit()

        Core.NETCore.Partneri.Partner.Refakturace(iIDPartner) = chkRefakturace.Checked
        Core.NETCore.Partneri.Partner.RefakturaceProcenta(iIDPartner) = nmRefakturaceProcenta.Value

    End Sub

    ''' <summary>
    ''' Nastavuje zobrazovaní jednotlivých textù a políèek dle zobrazovaných funkcí
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetButtonLayout()

        ' Called from the constructor and on every checkbox change, so the percentage can be
        ' edited only while refakturace is checked.
        If Me.chkRefakturace.Checked Then
            Me.nmRefakturaceProcenta.Enabled = True
        Else
            Me.nmRefakturaceProcenta.Enabled = False

        End If
    End Sub

    Private Sub chkRefakturace_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRefakturace.CheckedChanged
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Pøi požadavku na uložení konfigurace
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        ' FormClosing saves only when it sees this result, so the result must be set before Close.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmNastaveniRefakturace_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any close without an OK result, Storno included, skips saving.
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Ulozit()
        End If
    End Sub

    Private Sub lstDodavatele_ItemActivated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstDodavatele.ItemActivated

    End Sub

    Private Sub lstDodavatele_ItemDoubleClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs) Handles lstDodavatele.ItemDoubleClick

        If Not e.Item Is Nothing Then
            ' The item key is the supplier ID from the query; Val and CInt turn it into the
            ' integer the edit dialog takes.
            Dim frm As New frmNastaveniRefakturaceUpravit(iIDPartner, CInt(Val(e.Item.Key & "")))


            If frm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                LoadSuppliers()

            End If
        End If

    End Sub
End Class
