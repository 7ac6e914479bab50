' Sets up one partner's purchased-goods overview form through three constructors that follow the
' same steps: register search and date columns on the main bar, store the IDs, put the partner's
' name in the title and in a non-dropdown custom menu, set button visibility, then call Nacist.
' The fields are assigned before Nacist runs, so it sees the values passed in. They differ only in
' which fields they set and which panels they toggle.
Imports Ixleza.Controls
Imports Ixleza.EDI
Imports Core.NETCore.Partneri

Partial Public Class frmPrehledProdeje
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Defaults to -1, and every constructor overwrites it before the partner name is looked up.
    ''' </summary>
    Dim iIDPartner As Integer = -1
    ''' <summary>
    ''' Stays -1 when the two-argument constructor is used, because only the other two constructors
    ''' assign it.
    ''' </summary>
    Dim iIDSkupina As Integer = -1


    ''' <summary>
    ''' Stays False unless the four-argument constructor is used.
    ''' </summary>
    Dim iJenNevracene As Boolean = False
    ''' <summary>
    ''' Leaves the group at -1 and is the only constructor that calls CreateCustomActionTable.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer, ByVal ShowControlPanel As Boolean)
        Me.InitializeComponent()

        Me.IFormMainBar1.AddSearchColumn("Číslo položky", "Kod_Zbozi")
        Me.IFormMainBar1.AddSearchColumn("Název položky", "Nazev", False)
        Me.IFormMainBar1.AddSearchColumn("Číslo dokladu", "CisloDokladu", False)
        Me.IFormMainBar1.AddSearchColumn("Číslo výdejky", "CisloVydejky", False)
        Me.IFormMainBar1.AddSearchColumn("Číslo objednávky", "CisloObjednavky", False)
        Me.IFormMainBar1.AddDateColumn("Datum výdeje", "Datum")

        ' Stored first because the title and menu text are built from the partner name looked up
        ' by this ID.
        iIDPartner = IDPartner
        Dim NazevPartner As String = Partner.Nazev(iIDPartner)
        Me.Text = TSaver.TranslateObject("Přehled koupeného zboží") & " - " & NazevPartner
        Dim cm As New IFormMainBarCustomMenu
        cm.Text = NazevPartner
        cm.IsDropDown = False
        Me.IFormMainBar1.CustomMenus.Add(cm)
        ' In this constructor, ShowControlPanel controls only the OK button's visibility.
        If ShowControlPanel = True Then
            btnOK.Visible = True
        Else
            btnOK.Visible = False
        End If
        ' Runs before Nacist, so the custom action table exists before data is loaded.
        CreateCustomActionTable()
        Nacist()
    End Sub

    ''' <summary>
    ''' Does the same as the first constructor plus storing the group, but does not call
    ''' CreateCustomActionTable.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer, ByVal IDSkupina As Integer, ByVal ShowControlPanel As Boolean)
        Me.InitializeComponent()

        Me.IFormMainBar1.AddSearchColumn("Číslo položky", "Kod_Zbozi")
        Me.IFormMainBar1.AddSearchColumn("Název položky", "Nazev", False)
        Me.IFormMainBar1.AddSearchColumn("Číslo dokladu", "CisloDokladu", False)
        Me.IFormMainBar1.AddSearchColumn("Číslo výdejky", "CisloVydejky", False)
        Me.IFormMainBar1.AddSearchColumn("Číslo objednávky", "CisloObjednavky", False)
        Me.IFormMainBar1.AddDateColumn("Datum výdeje", "Datum")

        iIDPartner = IDPartner
        iIDSkupina = IDSkupina

        Dim NazevPartner As String = Partner.Nazev(iIDPartner)
        Me.Text = TSaver.TranslateObject("Přehled koupeného zboží") & " - " & NazevPartner
        Dim cm As New IFormMainBarCustomMenu
        cm.Text = NazevPartner
        cm.IsDropDown = False
        Me.IFormMainBar1.CustomMenus.Add(cm)
        If ShowControlPanel = True Then
            btnOK.Visible = True
        Else
            btnOK.Visible = False
        End If

        Nacist()
    End Sub

    ''' <summary>
    ''' Also stores the flag, and swaps the side panel's visibility against the OK button.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer, ByVal IDSkupina As Integer, ByVal ShowControlPanel As Boolean, JenNevracene As Boolean)
        Me.InitializeComponent()

        Me.IFormMainBar1.AddSearchColumn("Číslo položky", "Kod_Zbozi")
        Me.IFormMainBar1.AddSearchColumn("Název položky", "Nazev", False)
        Me.IFormMainBar1.AddSearchColumn("Číslo dokladu", "CisloDokladu", False)
        Me.IFormMainBar1.AddSearchColumn("Číslo výdejky", "CisloVydejky", False)
        Me.IFormMainBar1.AddSearchColumn("Číslo objednávky", "CisloObjednavky", False)
        Me.IFormMainBar1.AddDateColumn("Datum výdeje", "Datum")

        iIDPartner = IDPartner
        iIDSkupina = IDSkupina
        iJenNevracene = JenNevracene

        Dim NazevPartner As String = Partner.Nazev(iIDPartner)
        Me.Text = TSaver.TranslateObject("Přehled koupeného zboží") & " - " & NazevPartner
        Dim cm As New IFormMainBarCustomMenu
        cm.Text = NazevPartner
        cm.IsDropDown = False
        Me.IFormMainBar1.CustomMenus.Add(cm)
        ' Panel3 and the splitter are always the opposite of btnOK: True hides them, and False
        ' shows them.
        If ShowControlPanel = True Then
            btnOK.Visible = True

            Panel3.Visible = False
            IFormSplitter1.Visible = False
        Else
            btnOK.Visible = False

            Panel3.Visible = True
            IFormSplitter1.Visible = True
        End If

        ' Called last so that all three fields already hold the passed values.
        Nacist()
    End Sub
    ''' <summary>
    ''' VB runs field initializers before each constructor body, so DT is already created when
    ''' Nacist is called.
    ''' </summary>
    Dim DT As New DataTable

End Class
