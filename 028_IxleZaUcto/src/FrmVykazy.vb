''' <summary>
''' Loads both report controls once, through their Nacist methods, when the form is constructed. Two
''' buttons each open a new frmVysledovka or frmRozvaha instance by passing it to the main form's
''' AddForm.
''' </summary>
Public Class FrmVykazy

#Region "Udalost Form_load"
    Private Sub FrmVykazy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
#End Region

#Region "Otevreni formulare Vysledovka a Rozvaha+nastaveni mesice"

    Private Sub NButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NButton1.Click
        Dim Vysledovka As New frmVysledovka
        Core.NETCore.UserInterface.MainForm.GetNew.AddForm(Vysledovka)
    End Sub

    Private Sub NButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NButton2.Click
        Dim Rozvaha As New frmRozvaha
        Core.NETCore.UserInterface.MainForm.GetNew.AddForm(Rozvaha)
    End Sub


  
    Public Sub New()
        ' Inicializace, po které jsou objekty ovládacích prvků vybudovány
        '
        InitializeComponent()
        '
        ' Přidejte kód pro inicializaci po volání funkce InitializeComponent().
        '
        Me.Vykaz_Rozvaha1.Nacist()
        ' These calls must follow InitializeComponent, because that call creates Vykaz_Rozvaha1
        ' and Vykaz_Vysledovka1.
        Me.Vykaz_Vysledovka1.Nacist()
        '
    End Sub


#End Region

End Class
