' Edits one goods row of an offer, stored in NABIDKY_Polozky under the key iID, which must already
' exist because saving only updates a found row and never inserts. The constructor stores the
' keys, fills the controls through Nacist and then applies the read-only state. The buttons only
' set DialogResult; the Closing handler does the work. OK or Retry validates and then saves, while
' any other result in add-new mode deletes the pre-created row. The total price is kept as unit
' price times quantity by Prepocet whenever either value changes.
Imports Ixleza.Controls
Imports Core.NETCore.UI

Namespace Dodavatele
Public Class Add_Polozka_Zbozi
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' When True, the row was created just for this dialog: cancelling deletes it, quantity starts
    ''' at 1 and Enter on the unit price moves to Retry instead of OK.
    ''' </summary>
    Dim AddNewMode As Boolean = False
    Dim Loaded As Boolean = False

    Dim iIDNabidka As Integer = -1
    ''' <summary>
    ''' Key of the row that is loaded, updated and, on cancel in add-new mode, deleted.
    ''' </summary>
    Dim iID As Integer = -1
    Dim iIDDodavatel As Integer = -1
    Dim iIDPripad As Integer = -1

    Dim iReadOnly As Boolean = False
    Dim iReadOnlyMsg As String = ""

    Public Sub New(ByVal ID As Integer, IDNabidka As Integer, IDDodavatel As Integer, IDPripad As Integer, ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean, ByVal isReadOnlyMsg As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        iID = ID
        iIDNabidka = IDNabidka
        iIDDodavatel = IDDodavatel
        iIDPripad = IDPripad
        Me.AddNewMode = AddNewMode
        iReadOnly = isReadOnly
        iReadOnlyMsg = isReadOnlyMsg
        ' Nacist runs before the read-only handling, so the controls are filled even when they end
        ' up disabled.
        Call Nacist()

        ' Read-only disables the tab control and TbMain and shows the message sized to the form
        ' height; otherwise both are re-enabled and the message cleared.
        If iReadOnly Then
            Call InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
            UltraTabControl1.Enabled = False
            TbMain.Enabled = False
        Else
            UltraTabControl1.Enabled = True
            TbMain.Enabled = True
            InfoLabel1.ResetInfoText()
        End If

        Loaded = True


    End Sub

#Region "Load"
    Private Sub Nacist()
        Dim RS As New ADODB.Recordset
        ' When no row matches iID, the controls keep their designer values and only the add-new
        ' defaults below apply.
        RS.Open("SELECT * from NABIDKY_Polozky where ID=" & iID, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If Not RS.EOF Then
            'zobrazení obchodního případu
            AX_ObchodniPripad1.IDKontakt = -1
            ' Appending "" turns a Null field into an empty string, which Val reads as 0, so
            ' missing keys become 0 rather than throwing.
            AX_ObchodniPripad1.IDPripad = CInt(Val(RS.Fields("ID_Pripad").Value & ""))

            'Skupina produktu
            Polozka_Produkt1.IDSkupina = CInt(Val(RS.Fields("ID_Produkt").Value & ""))

            'Množství 
            nmeMnozstvi.Value = Core.NETCore.Database.cSysnum(RS.Fields("Mnozstvi").Value & "")

            'MJ
            Core.NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 1, CInt(Val(RS.Fields("ID_MJednotka").Value & "")), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)

            'Poznamka
            TxtPoznamka.Text = Trim(RS.Fields("Poznamka").Value & "")

            'Cena za MJ
            nm_Cena_MJ.Value = Core.NETCore.Database.cSysnum(RS.Fields("Cena_MJ").Value & "")

            'Celková cena
            nm_Cena_Celkem.Value = Core.NETCore.Database.cSysnum(RS.Fields("Cena_Celkem").Value & "")

        End If
        RS.Close()
        RS = Nothing

        ' Applied after loading, so in add-new mode quantity is always 1 and a positive iIDPripad
        ' replaces whatever case the row held.
        If AddNewMode Then
            nmeMnozstvi.Value = 1
            If iIDPripad > 0 Then
                AX_ObchodniPripad1.IDPripad = iIDPripad
            End If
        End If

    End Sub
#End Region

#Region "Ulozit"
    Private Sub Ulozit()
        Dim ID_PolozkaUni As Integer = -1

        Dim RS As New ADODB.Recordset

        ' Re-reads the row at save time; if it no longer exists nothing is written and no error is
        ' raised.
        RS.Open("SELECT * from NABIDKY_Polozky where ID=" & iID, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Try

        If Not RS.EOF Then

            ' Every row saved here gets type 1.
            RS.Fields("ID_Typ").Value = 1

            RS.Fields("ID_Nabidka").Value = iIDNabidka
            RS.Fields("ID_Produkt").Value = Polozka_Produkt1.IDSkupina
            ' With no unit selected SelectedItem is Nothing and this throws; the Closing handler
            ' shows the message and keeps the dialog open.
            RS.Fields("ID_MJednotka").Value = cboMJednotky.SelectedItem.DataValue
            RS.Fields("Mnozstvi").Value = nmeMnozstvi.Value
            RS.Fields("Poznamka").Value = TxtPoznamka.Text
            RS.Fields("ID_Pripad").Value = AX_ObchodniPripad1.IDPripad
            ' The description is rebuilt on each save as the group code and group name joined by a
            ' space.
            RS.Fields("Popis").Value = Core.NETCore.Produkty.Skupina.KodSkupiny(Polozka_Produkt1.IDSkupina) & " " & Core.NETCore.Produkty.Skupina.Nazev(Polozka_Produkt1.IDSkupina)

            RS.Fields("Cena_MJ").Value = nm_Cena_MJ.Value
            RS.Fields("Cena_Celkem").Value = nm_Cena_Celkem.Value

            RS.Update()

        End If
        Finally
            ' If an assignment threw before Update, the pending edit is cancelled so Close does
            ' not fail on an edited record; EOF is tested first because EditMode needs a current
            ' record.
            If Not RS.EOF AndAlso RS.EditMode <> ADODB.EditModeEnum.adEditNone Then RS.CancelUpdate()
            RS.Close()
            RS = Nothing
        End Try

    End Sub
#End Region

#Region "Ovladani"

    ''' <summary>
    ''' Enter or Down moves to the unit price with its text selected; Up returns to the product code
    ''' box.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown
        Select Case e.KeyCode
            Case Keys.Return, Keys.Down
                nm_Cena_MJ.Focus()
                nm_Cena_MJ.SelectAll()
            Case Keys.Up
                Polozka_Produkt1.txt_KodZbozi.Focus()

        End Select


    End Sub

    Private Sub nm_Cena_MJ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_MJ.KeyDown
        Select Case e.KeyCode
            Case Keys.Return, Keys.Down
                If AddNewMode Then
                    BtnRetry.Focus()
                Else
                    BtnOK.Focus()
                End If

            Case Keys.Up
                nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
        End Select

    End Sub
    ''' <summary>
    ''' Up on any of the three buttons returns focus to the quantity.
    ''' </summary>
    Private Sub BtnOK_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnOK.KeyUp, BtnStorno.KeyUp, BtnRetry.KeyUp
        If e.KeyCode = Keys.Up Then
            nmeMnozstvi.Focus()
        End If
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnRetry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "ValidateForm"

    ''' <summary>
    ''' Starts as True and returns False on the first failed check, after showing a message and
    ''' focusing the field; an IDSkupina of -1 means no product, and only a quantity of exactly 0 is
    ''' rejected, so negative quantities pass.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        ValidateForm = True

        If Polozka_Produkt1.IDSkupina = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Nevybrali jste kartu zboží.", MsgBoxStyle.Information, Nothing, "")
            Polozka_Produkt1.txt_KodZbozi.Focus()
            Return False
        End If

        If nmeMnozstvi.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Množství nesmí být rovno 0.", MsgBoxStyle.Information, Nothing, "")
            nmeMnozstvi.Focus()
            Return False
        End If

    End Function

#End Region

#Region "DeleteOnCancelNew"

    Private Sub DeleteOnCancelNew()
        Call Core.NETCore.Database.DeleteRecord("NABIDKY_Polozky", iID, False, "")
    End Sub

#End Region

#Region "Closing"

    ''' <summary>
    ''' A failed validation or a save exception sets e.Cancel, so the dialog stays open with the
    ''' entered values.
    ''' </summary>
    Private Sub Add_Polozka_text_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Or Me.DialogResult = System.Windows.Forms.DialogResult.Retry Then

            If ValidateForm() Then
                Try
                    Ulozit()
                Catch ex As Exception
                    Ixleza.Controls.UI.MsgboxTranslated(ex.Message, MsgBoxStyle.Critical, Nothing, "")
                    e.Cancel = True
                End Try
            Else
                e.Cancel = True
            End If
        ElseIf AddNewMode Then
            DeleteOnCancelNew()
        End If
    End Sub

#End Region

    Private Sub btnCiselnikMJ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCiselnikMJ.Click

        Dim MJedn As New Core.Ciselniky.Ciselnik
        ' Opens code list 20 with the current unit preselected; cn_ID of -1 means nothing was
        ' picked, otherwise the combo is refilled with the picked unit selected.
        Dim cRes As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(20, CInt(Val(cboMJednotky.SelectedItem.DataValue)), Me, "")
        If cRes.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 1, cRes.cn_ID, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If

    End Sub

    'Maskovani MJ
    Private Sub CboMJednotky_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMJednotky.SelectionChanged
        Try
            ' Column 4 of the selected unit's code-list item becomes the quantity display format,
            ' while the input mask allows up to seven digit positions; any failure goes to
            ' ErrorHandler instead of escaping the event.
            Dim sMask As String = Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(cboMJednotky.SelectedItem.DataValue), 4)
            nmeMnozstvi.FormatString = sMask
            nmeMnozstvi.MaskInput = "nnnnnnn"
            nmeMnozstvi.Refresh()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Add_Polozka_Zbozi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both Load and Activated focus the product code box; On Error Resume Next ignores a
        ' failed focus.
        On Error Resume Next
        Polozka_Produkt1.txt_KodZbozi.Focus()
    End Sub

    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        Polozka_Produkt1.txt_KodZbozi.Focus()
    End Sub

    Private Sub Polozka_Produkt1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Polozka_Produkt1.Load

    End Sub

    ''' <summary>
    ''' Choosing a product with a positive ID moves straight to the quantity, selecting its text.
    ''' </summary>
    Private Sub Polozka_Produkt1_ev_IDCahnge(ByVal NewID As Integer) Handles Polozka_Produkt1.ev_IDCahnge
        If NewID > 0 Then
            nmeMnozstvi.Focus()
            nmeMnozstvi.SelectAll()
        End If
    End Sub

    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.ValueChanged
        Prepocet()
    End Sub

    Private Sub nm_Cena_MJ_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ.ValueChanged
        Prepocet()
    End Sub

    ''' <summary>
    ''' Total is unit price times quantity, e.g. 12.5 × 4 = 50; if the multiplication throws, the
    ''' total is set to 0 instead of leaving a stale value.
    ''' </summary>
    Private Sub Prepocet()
        Try
            nm_Cena_Celkem.Value = nm_Cena_MJ.Value * nmeMnozstvi.Value
        Catch ex As Exception
            nm_Cena_Celkem.Value = 0
        End Try

    End Sub

End Class
End Namespace
