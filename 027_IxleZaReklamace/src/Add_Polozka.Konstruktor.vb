' Sets up the form for one item record. The constructor stores the item, return, contact and
' recipient IDs and the add-new flag in fields, then calls Nacist while iLoaded is still False.
' Only after that does it set the currency abbreviation label and mark the form loaded.
Partial Public Class Add_Polozka
    Inherits Ixleza.Controls.IForm

#Region "Deklarace"

    Dim iID As Integer = -1 'ID v TPolozka !!!
    Dim iIDKontakt As Integer = -1
    Dim iIDPrijemce As Integer = -1
    Dim iIDVratka As Integer = -1

    Dim AddNewMode As Boolean = False

    ''' <summary>
    ''' Becomes True only as the constructor's last step, after Nacist and the currency label.
    ''' </summary>
    Dim iLoaded As Boolean = False
    Dim iIDPolozkaDoklad As Integer = -1

    Dim IsOnStock As Boolean = False


#End Region

#Region "Konstruktor"

    Public Sub New(ByVal ID As Integer, ByVal IDVratka As Integer, ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal AddNewMode As Boolean)

        InitializeComponent()

        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        iID = ID
        iIDKontakt = IDKontakt
        iIDPrijemce = IDPrijemce
        iIDVratka = IDVratka
        ' Me is required here because the parameter has the same name as the field and hides it.
        Me.AddNewMode = AddNewMode


        Nacist()

        lblMena1.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        iLoaded = True

    End Sub

#End Region

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        ' The components container may be Nothing, so it is disposed only when it exists and
        ' disposing is True.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If

        ' The base class disposes on every call, managed or not.
        MyBase.Dispose(disposing)

    End Sub

#Region "UI elementy"

    Public WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel

    Public WithEvents CboDuvodKulanc As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label15 As Ixleza.Controls.ILabel
    Public WithEvents CboDuvodNeuznani As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label10 As Ixleza.Controls.ILabel
    Public WithEvents CboDuvodVraceni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Public WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents LblInfo As Ixleza.Controls.ILabel
    Public WithEvents ILabel3 As Ixleza.Controls.ILabel
    Public WithEvents LblDatumVydeje As Ixleza.Controls.ILabel
#End Region

End Class
