' Builds the form for a Doklad_PohledavkaMimoIS record and sets which of its controls can be
' edited. The constructor stores the record ID and mode flags, calls Nacist, and then may unlock
' the numeric amount fields. Loaded becomes True only after that. SetControls enables or disables
' the date, payment, month and year controls according to IsReadOnly.
Imports Ixleza.IxleZa_Functions
Imports Ixleza.IxleZa_Structures

Partial Public Class Doklad_PohledavkaMimoIS : Inherits Ixleza.Controls.IForm
    Dim iID As Integer = -1
    Private AddNewMode As Boolean = False ' pokud se zobrazí jako prázdný formulář, tak true
    Private IsReadOnly As Boolean = False
    Public WithEvents UltraLabel20 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel21 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel28 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel30 As Ixleza.Controls.ILabel
    Public WithEvents cboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private Loaded As Boolean = False
    Private GenerateNum As Boolean = True


    ''' <summary>
    ''' GenerateNumber defaults to True, so the amount fields are unlocked only when a caller passes
    ''' False explicitly.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean, Optional ByVal GenerateNumber As Boolean = True)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        GenerateNum = GenerateNumber
        iID = ID
        Me.AddNewMode = AddNewMode

        Call Nacist()

        ' For example, New(5, True, False) unlocks the ten numeric fields and paints them white.
        ' New(5, True) or New(5, False, False) leaves them as Nacist and the designer set them.
        If AddNewMode = True And GenerateNum = False Then
            nm_BezDPH.Enabled = True : nm_BezDPH.Appearance.BackColor = Color.White
            nm_BezDPH_Cizi.Enabled = True : nm_BezDPH_Cizi.Appearance.BackColor = Color.White
            nm_Celkem.Enabled = True : nm_Celkem.Appearance.BackColor = Color.White
            nm_Celkem_Cizi.Enabled = True : nm_Celkem_Cizi.Appearance.BackColor = Color.White
            nm_DPH.Enabled = True : nm_DPH.Appearance.BackColor = Color.White
            nm_DPH_Cizi.Enabled = True : nm_DPH_Cizi.Appearance.BackColor = Color.White
            nm_Kurz.Enabled = True : nm_Kurz.Appearance.BackColor = Color.White
            nm_Rok.Enabled = True : nm_Rok.Appearance.BackColor = Color.White
            nm_sDPH.Enabled = True : nm_sDPH.Appearance.BackColor = Color.White
            nm_sDPH_Cizi.Enabled = True : nm_sDPH_Cizi.Appearance.BackColor = Color.White
        End If

        ' This is set last, so Loaded is True only once loading and unlocking have both finished.
        Loaded = True
    End Sub

    Public Sub SetControls()
        ' nm_Rok is also switched here, so a call with IsReadOnly True disables it even when the
        ' constructor unlocked it.
        Dim bEnable As Boolean = Not (IsReadOnly)
        DT_Vystaveni.Enabled = bEnable
        DT_ZdanPlneni.Enabled = bEnable
        DT_Splatnost.Enabled = bEnable
        CboFormaUhrady.Enabled = bEnable
        CboMesic.Enabled = bEnable
        nm_Rok.Enabled = bEnable
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is disposed only on an explicit dispose, but the base call always runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Public WithEvents Label36 As Ixleza.Controls.ILabel

    ' Proměnně pro data v textboxech
    Private iID_Mena As Integer = -1
    Private iID_Mena_Cizi As Integer = -1
    Private iJeBezDPH As Boolean = False
    Private iJeZahranicni As Boolean = False
    Private iJeDobropis As Boolean = False
    Private iCisloDokladu As String = ""
End Class
