''' <summary>
''' Edits, for one supplier, whether it takes prices from a controlling supplier, which supplier
''' that is, and whether the basic and additional discounts are inherited from it. The constructor
''' stores the supplier ID and calls Nacist, which fills the supplier combo from the database and
''' reads each setting from the Zakaznika properties keyed by that ID. The OnSaveForm handler writes
''' the control values back to the same properties. SetButtonLayout enables the combo and both
''' discount checkboxes only while price taking is checked.
''' </summary>
Public Class FDSupplierOptions
    ''' <summary>
    ''' Stays -1 until the constructor sets it, and every setting read or written is keyed by this
    ''' ID.
    ''' </summary>
    Private iIDSupplier As Integer = -1

    Public Sub New(ByVal IDSupplier As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.iIDSupplier = IDSupplier

        ' Must come after InitializeComponent, because Nacist writes into the designer-created
        ' controls.
        Nacist()

    End Sub

    Private Sub Nacist()

        ' Fills the combo and selects the stored controlling supplier, or the placeholder entry
        ' when no item matches.
        NacistRidiciDodavatele(Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.IDRidiciDodavatel(iIDSupplier))

        chkPrejimatCeny.Checked = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.PrevzitCenyRidicihoDodavatele(iIDSupplier)

        ' Only the Ano value checks the box, and any other stored value leaves it unchecked.
        chkDeditSlevyZakladni.Checked = IIf(Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.PrevzitSlevyRidicihoDodavatele_Zakladni(iIDSupplier) = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.StanoveniZakladniSlevy.Ano, True, False)
        ChkDeditSlevyDodatecne.Checked = IIf(Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.PrevzitSlevyRidicihoDodavatele_Dodatecne(iIDSupplier) = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.StanoveniDodatecneSlevy.Ano, True, False)

        ' Called explicitly because CheckedChanged does not fire when the loaded value equals the
        ' checkbox's current state.
        SetButtonLayout()

    End Sub

    Private Sub FDSupplierOptions_OnSaveForm() Handles Me.OnSaveForm

        'ulozeni hodnot v detailu do podkladove datove struktury -----------------------------------

        Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.PrevzitCenyRidicihoDodavatele(iIDSupplier) = chkPrejimatCeny.Checked

        ' Unchecked always stores Ne, whatever value was stored before.
        Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.PrevzitSlevyRidicihoDodavatele_Zakladni(iIDSupplier) = IIf(chkDeditSlevyZakladni.Checked, Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.StanoveniZakladniSlevy.Ano, Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.StanoveniZakladniSlevy.Ne)

        Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.PrevzitSlevyRidicihoDodavatele_Dodatecne(iIDSupplier) = IIf(ChkDeditSlevyDodatecne.Checked, Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.StanoveniDodatecneSlevy.Ano, Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.StanoveniDodatecneSlevy.Ne)

        ' Saved even while price taking is unchecked, because a disabled combo keeps its
        ' selection; with no selection, the stored supplier is left unchanged.
        If CboRidiciDodavatel.SelectedItem IsNot Nothing Then
            Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.IDRidiciDodavatel(iIDSupplier) = CboRidiciDodavatel.SelectedItem.DataValue
        End If


    End Sub

    Private Sub chkPrejimatCeny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrejimatCeny.CheckedChanged

        SetButtonLayout()

    End Sub

    Private Sub NacistRidiciDodavatele(Optional ByVal SelectedID As Integer = -1)
        Try
            CboRidiciDodavatel.Items.Clear()

            Dim cmd As SqlClient.SqlCommand
            Dim dr As SqlClient.SqlDataReader
            Dim i As Integer
            Dim strsql As String

            strsql = "SELECT			ID,  " & _
                     "						Zkratka + ' - ' +  Nazev as Nazev " & _
                     "FROM				v_KONTAKTY_Dodavatele " & _
                     "WHERE         JeDodavatel = 1 " & _
                     "ORDER BY    Zkratka, Nazev "

            ' Carries -1, the same as the default SelectedID, so a stored -1 selects this entry.
            CboRidiciDodavatel.Items.Add(-1, "<---<není>--->")

            cmd = New SqlClient.SqlCommand(strsql, Core.NETCore.Database.Connection)

            dr = cmd.ExecuteReader

            Try
                While dr.Read

                    ' Appending an empty string turns a null name into text before Trim.
                    CboRidiciDodavatel.Items.Add(dr.Item("ID"), Trim(dr.Item("Nazev") & ""))

                End While


            Finally
                ' Runs even when reading fails, so the reader and command are always released.
                Core.NETCore.Database.Close(dr, cmd)
            End Try

            ' Takes the first item whose value equals SelectedID; for example, ID 15 at index 4
            ' selects index 4 and skips the fallback below.
            For i = 0 To CboRidiciDodavatel.Items.Count - 1

                If CboRidiciDodavatel.Items.Item(i).DataValue = SelectedID Then

                    CboRidiciDodavatel.SelectedIndex = i

                    Exit Sub

                End If

            Next

            CboRidiciDodavatel.SelectedIndex = 0

        Catch
            ' Any failure, including one partway through filling, is only reported, and the combo
            ' keeps whatever items were added.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub SetButtonLayout()

        If chkPrejimatCeny.Checked Then
            CboRidiciDodavatel.Enabled = True
            chkDeditSlevyZakladni.Enabled = True
            ChkDeditSlevyDodatecne.Enabled = True
        Else
            CboRidiciDodavatel.Enabled = False
            chkDeditSlevyZakladni.Enabled = False
            ChkDeditSlevyDodatecne.Enabled = False
        End If

    End Sub

End Class
