' Settings form for a partner's e-shop account. The constructor checks an access right and locks
' the settings tabs and the OK button if it is missing. It then fills lstBranch with the head
' office followed by the branches read from SYSTEM_Kontakty, and selects the head office. Only
' after that selection does it call Nacist and set the caption. DisableControls and EnableControls
' switch the same six tabs and the OK button off and on.
Imports Infragistics.Win.UltraWinListView
Imports Ixleza.Controls
Imports System.ComponentModel

Imports System.Data.SqlClient

Imports Core.NETCore.Partneri.Partner

Imports Core.NETCore.UI
Imports Core.NETCore.Docs

Imports Core.Reporty3
Imports Core.NETCore.Partneri
Imports Core.Ares
Imports Core.NETCore.Database

Partial Public Class SetingEshop
    Inherits Ixleza.Controls.IForm

    ''' <summary>Iniciline kontakt</summary>
    Private iIDKontakt As Integer = -1
    ''' <summary>
    ''' Branch being edited; -1 until the constructor sets it, and the constructor replaces any
    ''' value below 1 with the contact ID.
    ''' </summary>
    Private iIDProvozovna As Integer = -1
    Public WithEvents ITextEditor1 As Ixleza.Controls.ITextEditor
    Friend WithEvents CtlShopVisits1 As ctlShopVisits
    ''' <summary>
    ''' Becomes True only as the last step of a constructor that finished without an exception, so a
    ''' failed construction leaves it False.
    ''' </summary>
    Dim Loaded As Boolean = False
    Friend WithEvents IFormSplitter1 As Ixleza.Controls.IFormSplitter
    Friend WithEvents ITab1 As Ixleza.Controls.ITab
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents ILabel8 As Ixleza.Controls.ILabel
    Public WithEvents ILabel7 As Ixleza.Controls.ILabel
    Public WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents cboAdvanced_Mechanic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents cboAdvanced_TecRMI As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents cboAdvanced_Laximo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents cboAdvanced_Subshop As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnGenerateLogin As Ixleza.Controls.IFormButton
    Friend WithEvents CboViewSleva As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Private components As System.ComponentModel.IContainer
    Dim iJeProvozovna As Boolean = False


    ''' <summary>
    ''' IDKontakt is the head office contact; IDProvozovna may be 0 or negative, meaning "no
    ''' separate branch".
    ''' </summary>
    Public Sub New(ByVal IDKontakt As Integer, ByVal IDProvozovna As Integer)


        ' Tato metoda se volá pro návrháře formuláře
        InitializeComponent()

        ' Přidejte libovolný inicializační kód po volání InitializeComponent()
        Try
            ' Admin mode can be switched only by supervisors, whatever the access check below
            ' decides.
            chkAdminMode.Enabled = Core.CurrentConnection.mdCurrent.User.IsSupervisor
            iIDKontakt = IDKontakt
            iIDProvozovna = IDProvozovna
            ' Fallback example: IDKontakt 120 with IDProvozovna -1 gives iIDProvozovna 120, so the
            ' head office itself is treated as the branch.
            If iIDProvozovna < 1 Then
                iIDProvozovna = iIDKontakt
            End If

            ' Without this right the form still loads its data, but the settings tabs and OK stay
            ' disabled; supervisors get an extra flag on the warning panel.
            If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(470, False) Then
                IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", Translator.LocalizedString(105), Core.IxlezaInfoPanel.LabelTypes.elt_Warning, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
                DisableControls()

            End If

            lstBranch.Items.Clear()
            'pokud je iIDKontakt=-1, bude se jednat o přidání nového kontaktu
            Dim Cmd As SqlCommand

            Dim itemX As New UltraListViewItem(iIDKontakt)
            itemX.Value = "[SÍDLO FIRMY]"
            itemX.Appearance.ForeColor = Drawing.Color.Crimson
            lstBranch.Items.Add(itemX)

            Dim infoHlavni As Core.NETCore.Partneri.Partner.PartnerData
            infoHlavni = Core.NETCore.Partneri.Partner.PartnerInfo(iIDKontakt, -1)

            itemX.SubItems("Ulice").Value = infoHlavni.Adresa_Ulice
            itemX.SubItems("Mesto").Value = infoHlavni.Adresa_Mesto

            itemX.SubItems("Ulice").Appearance.ForeColor = Drawing.Color.Black
            itemX.SubItems("Mesto").Appearance.ForeColor = Drawing.Color.Black

            itemX.Appearance.Image = My.Resources.Resources.Business_Partners_Blue_Female_Blue_Male

            ' Branches are contacts flagged Je_Provozovna=1 whose ID_Centraly is this contact,
            ' read through the form's shared Connection.
            Cmd = New SqlCommand("SELECT * FROM SYSTEM_Kontakty with (nolock) where Je_Provozovna=1 and ID_Centraly=@ID_Centraly", Connection)
            Cmd.Parameters.AddWithValue("@ID_Centraly", IDKontakt)

            Dim Reader As SqlDataReader
            Reader = Cmd.ExecuteReader
            Dim item As UltraListViewItem
            While Reader.Read
                ' Appending "" turns a DBNull into an empty string, which Val converts to 0.
                item = New UltraListViewItem(Val(Reader("ID") & ""))
                ' Branch caption is "name : city"; nulls become empty strings before Trim, so a
                ' missing city leaves "name : ".
                item.Value = Trim(CStr(Reader("NazevFirmy") & "")) & " : " & Trim(Reader("Mesto") & "")
                lstBranch.Items.Add(item)
                item.SubItems("Ulice").Value = Trim(Reader("Ulice") & "")
                ' Unlike the head office row, branch rows show postcode and city together, e.g.
                ' PSC "12345" and Mesto "X" give "12345 X".
                item.SubItems("Mesto").Value = Trim(Reader("PSC") & "") & " " & Trim(Reader("Mesto") & "")
            End While
            ' Reader and command are closed before Nacist runs, so the connection is free again.
            Core.NETCore.Database.Close(Reader, Cmd)

            ' Selecting the head office before Nacist means the first load works on that entry.
            lstBranch.SelectedItems.Add(lstBranch.Items.Item(0), True)
            Nacist()


            ICaptionEditForm1.Description = Core.NETCore.Partneri.Partner.Nazev(iIDKontakt)

            Loaded = True

        Catch ex As Exception
            ' Any failure ends construction early, leaving the list partly filled and Loaded
            ' False.
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub DisableControls()
        ITab1.Tabs("BaseOptions").Enabled = False
        ITab1.Tabs("Services").Enabled = False
        ITab1.Tabs("ViewSetting").Enabled = False
        ITab1.Tabs("EDI").Enabled = False
        ITab1.Tabs("Security").Enabled = False
        ITab1.Tabs("Visits").Enabled = False
        BtnOK.Enabled = False
    End Sub

    ''' <summary>
    ''' Exact inverse of DisableControls; both must name the same tab keys to stay symmetric.
    ''' </summary>
    Private Sub EnableControls()
        ITab1.Tabs("BaseOptions").Enabled = True
        ITab1.Tabs("Services").Enabled = True
        ITab1.Tabs("ViewSetting").Enabled = True
        ITab1.Tabs("EDI").Enabled = True
        ITab1.Tabs("Security").Enabled = True
        ITab1.Tabs("Visits").Enabled = True
        BtnOK.Enabled = True
    End Sub

End Class
