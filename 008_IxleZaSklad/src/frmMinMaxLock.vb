''' <summary>
''' Form that shows and edits a min/max lock, either for one Karta given by its ID or for one
''' Skupina within a Sklad. The constructor used decides which IDs are set, and Nacist then copies
''' the stored lock into the controls. When the base form raises OnSaveForm, a new lock built from
''' the controls is written back through the same LockMinMax property. The reason and validity date
''' can be edited only while the lock box is checked.
''' </summary>
Public Class frmMinMaxLock


    ''' <summary>
    ''' -1 means unset. The group constructor leaves iIDSkladKarta at -1, so the group path is
    ''' taken.
    ''' </summary>
    Private iIDSkupina As Integer = -1
    Private iIDSklad As Integer = -1
    Private iIDSkladKarta As Integer = -1

    Public Sub New(ByVal IDSkupina As Integer, ByVal IDSklad As Integer)

        ' Toto volání je vyžadováno Návrhářem.
        InitializeComponent()
        iIDSkupina = IDSkupina
        iIDSklad = IDSklad

        ' Přidejte libovolnou inicializaci za volání InitializeComponent().
        Nacist()
    End Sub

    Public Sub New(ByVal IDSkladKarta As Integer)

        ' Toto volání je vyžadováno Návrhářem.
        InitializeComponent()
        iIDSkladKarta = IDSkladKarta
        ' Přidejte libovolnou inicializaci za volání InitializeComponent().
        Nacist()

    End Sub

    Private Sub Nacist()

        ' Any card ID of zero or below, including the default -1, falls through to the group
        ' lookup.
        If iIDSkladKarta > 0 Then
            With Core.NETCore.Warehouse.SkladoveKarty.Karta.LockMinMax(iIDSkladKarta)
                chkUzamceno.Checked = .HoldMin
                lblDatumUzamceni.Text = Core.NETCore.Database.cStringDate(.HoldMinDate)
                lblUzamknul.Text = Core.NETCore.Users.User.JmenoUzivatele(.HoldMinIDUser)
                dtPlatnost.Value = .HoldMinDateValid
                txtDuvod.Text = .HoldMinReason
            End With
        Else
            With Core.NETCore.Warehouse.SkladoveKarty.Skupina.LockMinMax(iIDSkupina, iIDSklad)
                chkUzamceno.Checked = .HoldMin
                lblDatumUzamceni.Text = Core.NETCore.Database.cStringDate(.HoldMinDate)
                lblUzamknul.Text = Core.NETCore.Users.User.JmenoUzivatele(.HoldMinIDUser)
                dtPlatnost.Value = .HoldMinDateValid
                txtDuvod.Text = .HoldMinReason
            End With
        End If
        ' Setting Checked raises CheckedChanged only when the value changes. For example, a stored
        ' False on a box that starts False raises nothing, so this explicit call is needed to set
        ' the enabled state.
        SetTlacitka()

    End Sub

    Private Sub frmMinMaxLock_OnSaveForm() Handles MyBase.OnSaveForm

        If iIDSkladKarta > 0 Then
            ' Each save writes a new lock stamped with Date.Now and the current user ID, even if
            ' nothing was changed. The reason and date are stored even when the box is unchecked.
            Core.NETCore.Warehouse.SkladoveKarty.Karta.LockMinMax(iIDSkladKarta) = _
                 New Core.NETCore.Warehouse.SkladoveKarty.Karta.MinMaxLock(chkUzamceno.Checked, Date.Now, txtDuvod.Text, _
                                                       Core.CurrentConnection.mdCurrent.User.ID, _
                                                       dtPlatnost.Value)
        Else
            Core.NETCore.Warehouse.SkladoveKarty.Skupina.LockMinMax(iIDSkupina, iIDSklad) = _
                New Core.NETCore.Warehouse.SkladoveKarty.Skupina.MinMaxLock(chkUzamceno.Checked, Date.Now, txtDuvod.Text, _
                                                       Core.CurrentConnection.mdCurrent.User.ID, _
                                                       dtPlatnost.Value)

        End If

    End Sub

    Private Sub chkUzamceno_CheckedChanged(sender As Object, e As EventArgs) Handles chkUzamceno.CheckedChanged

        SetTlacitka()
    End Sub

    Private Sub SetTlacitka()

        txtDuvod.Enabled = chkUzamceno.Checked
        dtPlatnost.Enabled = chkUzamceno.Checked

    End Sub
End Class
