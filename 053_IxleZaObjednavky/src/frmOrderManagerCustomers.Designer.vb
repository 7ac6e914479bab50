Partial Class frmOrderManagerCustomers
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim Status1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Status1")
        Dim CtlVzhled11 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ctlVzhled")
        Dim mnPopUp1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim Vazby5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Vazby")
        Dim Export3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool19 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ViewDecimal1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewDecimal", "")
        Dim Aktualizovat5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Aktualizovat8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim mnPopUp2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim CreateOrder_BestPrice11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CreateOrder_BestPrice")
        Dim Createorders11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("createorders")
        Dim CreateOrder_BestPrice9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CreateOrder_BestPrice")
        Dim Createorders9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("createorders")
        Dim Export4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim mnPopUpgrid As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUpgrid")
        Dim CreateOrder_BestPrice As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CreateOrder_BestPrice")
        Dim Createorders As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("createorders")
        Dim ViewDecimal As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewDecimal", "")
        Dim Vazby1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Vazby")
        Dim Export1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Aktualizovat1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Vazby2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Vazby")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim openorder6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("openorder")
        Dim open_produkt5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("open_produkt")
        Dim open_skupina3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("open_skupina")
        Dim open_skladkarta3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("open_skladkarta")
        Dim open_odberatel3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("open_odberatel")
        Dim open_dodavatel2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("open_dodavatel")
        Dim open_nastdodavatel4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("open_nastdodavatel")
        Dim openorder3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("openorder")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim open_produkt4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("open_produkt")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim open_skupina2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("open_skupina")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim open_skladkarta2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("open_skladkarta")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim open_odberatel2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("open_odberatel")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim open_dodavatel1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("open_dodavatel")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim open_nastdodavatel3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("open_nastdodavatel")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ViewDecimal3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewDecimal", "")
        Dim Status2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Status1")
        Dim CtlVzhled12 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ctlVzhled")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnEdit As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Edit")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnGo As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Go")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnPause As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Pause")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("White", 1686858141)
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Black", 1686858142)
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Gray", 1686858143)
        Dim Appearance2Rp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("GrayLight", 1686858144)
        Dim Appearance3Rp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("BlueDark", 1686858145)
        Dim Appearance4Rp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Blue", 1686858146)
        Dim Appearance5Rp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("BlueLight", 1686858147)
        Dim Appearance6Rp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedDark", 1686858148)
        Dim Appearance7Rp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Red", 1686858149)
        Dim Appearance8Rp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedCrimson", 1686858150)
        Dim Appearance9Rp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedLight", 1686858151)
        Dim Appearance10Rp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Green", 1686858152)
        Dim Appearance11Rp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("GreenLight", 1686858153)
        Dim Appearance12Rp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("YelowDark", 1686858154)
        Dim Appearance13Rp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Yelow", 1686858155)
        Dim Appearance14Rp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("YelowLight", 1686858156)
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DIC", 1686858157)
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DR", 1686858158)
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim IDPolozkaObjednavky3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPolozkaObjednavky")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim IDObjednavka10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDObjednavka")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim IDProdukt11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDProdukt")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim CustomerInfo12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CustomerInfo1")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim CustomerInfo22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CustomerInfo2")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim CustomerInfo32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CustomerInfo3")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim IDSkupina8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSkupina")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim IDDodavatel6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDDodavatel")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim IDOdberatel6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOdberatel")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim KodSkupiny2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KodSkupiny")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NazevSkupiny2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NazevSkupiny")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Znacka2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Znacka")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Cislo2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cislo")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DatumObjednavky2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DatumObjednavky")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Odberatel12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Odberatel")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim MJObjednat2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MJObjednat")
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ObjednavkaPoznamka3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ObjednavkaPoznamka")
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ObjednavkaSkupina1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ObjednavkaSkupina")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Zavedl4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zavedl")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim WorkStateID3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkStateID")
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NazevDopravy As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NazevDopravy", 0)
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim IDPolozkaObjednavky2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDPolozkaObjednavky")
        Dim IDObjednavka13 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDObjednavka")
        Dim IDProdukt21 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDProdukt")
        Dim CustomerInfo13 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CustomerInfo1")
        Dim CustomerInfo23 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CustomerInfo2")
        Dim CustomerInfo33 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CustomerInfo3")
        Dim IDSkupina9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDSkupina")
        Dim IDDodavatel8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDDodavatel")
        Dim IDOdberatel8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDOdberatel")
        Dim KodSkupiny4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("KodSkupiny")
        Dim NazevSkupiny5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NazevSkupiny")
        Dim Znacka8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Znacka")
        Dim Cislo7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cislo")
        Dim DatumObjednavky4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DatumObjednavky")
        Dim Odberatel14 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Odberatel")
        Dim MJObjednat4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MJObjednat")
        Dim ObjednavkaPoznamka5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ObjednavkaPoznamka")
        Dim ObjednavkaSkupina3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ObjednavkaSkupina")
        Dim Zavedl6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Zavedl")
        Dim WorkStateID5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("WorkStateID")
        Dim KodSkupiny5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("KodSkupiny")
        Dim NazevSkupiny6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NazevSkupiny")
        Dim Znacka9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Znacka")
        Dim DatumObjednavky5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DatumObjednavky")
        Dim Cislo8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cislo")
        Dim MJObjednat5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MJObjednat")
        Dim ObjednavkaSkupina4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ObjednavkaSkupina")
        Dim Odberatel15 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Odberatel")
        Dim IDPolozkaObjednavky5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDPolozkaObjednavky")
        Dim IDObjednavka15 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDObjednavka")
        Dim IDProdukt23 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDProdukt")
        Dim IDSkupina10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDSkupina")
        Dim IDDodavatel10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDDodavatel")
        Dim IDOdberatel10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDOdberatel")
        Dim ObjednavkaPoznamka7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ObjednavkaPoznamka")
        Dim CustomerInfo16 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CustomerInfo1")
        Dim CustomerInfo26 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CustomerInfo2")
        Dim CustomerInfo36 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CustomerInfo3")
        Dim Zavedl7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Zavedl")
        Dim KodSkupiny6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("KodSkupiny")
        Dim NazevSkupiny7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NazevSkupiny")
        Dim Znacka10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Znacka")
        Dim DatumObjednavky6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DatumObjednavky")
        Dim Cislo9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cislo")
        Dim MJObjednat6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MJObjednat")
        Dim ObjednavkaSkupina5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ObjednavkaSkupina")
        Dim Odberatel16 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Odberatel")
        Dim IDPolozkaObjednavky6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDPolozkaObjednavky")
        Dim IDObjednavka16 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDObjednavka")
        Dim IDProdukt24 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDProdukt")
        Dim IDSkupina11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDSkupina")
        Dim IDDodavatel11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDDodavatel")
        Dim IDOdberatel11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDOdberatel")
        Dim ObjednavkaPoznamka8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ObjednavkaPoznamka")
        Dim CustomerInfo17 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CustomerInfo1")
        Dim CustomerInfo27 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CustomerInfo2")
        Dim CustomerInfo37 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CustomerInfo3")
        Dim KodSkupiny7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("KodSkupiny")
        Dim NazevSkupiny8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NazevSkupiny")
        Dim Znacka11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Znacka")
        Dim DatumObjednavky8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DatumObjednavky")
        Dim Cislo10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cislo")
        Dim MJObjednat7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MJObjednat")
        Dim ObjednavkaSkupina6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ObjednavkaSkupina")
        Dim Odberatel17 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Odberatel")
        Dim IDPolozkaObjednavky7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDPolozkaObjednavky")
        Dim IDObjednavka17 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDObjednavka")
        Dim IDProdukt25 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDProdukt")
        Dim IDSkupina12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDSkupina")
        Dim IDDodavatel7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDDodavatel")
        Dim IDOdberatel7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDOdberatel")
        Dim ObjednavkaPoznamka11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ObjednavkaPoznamka")
        Dim KodSkupiny8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("KodSkupiny")
        Dim NazevSkupiny9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NazevSkupiny")
        Dim Znacka12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Znacka")
        Dim DatumObjednavky9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DatumObjednavky")
        Dim Cislo11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cislo")
        Dim MJObjednat8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MJObjednat")
        Dim ObjednavkaSkupina7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ObjednavkaSkupina")
        Dim Odberatel18 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Odberatel")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim pocet As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("pocet")
        Dim Zkratka As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Zkratka")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim KodSkupiny9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("KodSkupiny")
        Dim NazevSkupiny10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NazevSkupiny")
        Dim Znacka13 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Znacka")
        Dim DatumObjednavky10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DatumObjednavky")
        Dim Cislo12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cislo")
        Dim MJObjednat9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MJObjednat")
        Dim ObjednavkaSkupina8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ObjednavkaSkupina")
        Dim KodSkupiny10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("KodSkupiny")
        Dim NazevSkupiny11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NazevSkupiny")
        Dim Znacka14 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Znacka")
        Dim DatumObjednavky11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DatumObjednavky")
        Dim Cislo13 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cislo")
        Dim MJObjednat10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MJObjednat")
        Dim ObjednavkaSkupina9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ObjednavkaSkupina")
        Dim Odberatel19 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Odberatel")
        Dim IDPolozkaObjednavky13 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDPolozkaObjednavky")
        Dim IDObjednavka19 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDObjednavka")
        Dim IDProdukt26 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDProdukt")
        Dim IDSkupina14 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDSkupina")
        Dim IDDodavatel9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDDodavatel")
        Dim IDOdberatel9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDOdberatel")
        Dim KodSkupiny11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("KodSkupiny")
        Dim NazevSkupiny12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NazevSkupiny")
        Dim Znacka15 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Znacka")
        Dim DatumObjednavky12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DatumObjednavky")
        Dim Cislo14 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cislo")
        Dim MJObjednat11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MJObjednat")
        Dim ObjednavkaSkupina12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ObjednavkaSkupina")
        Dim Odberatel20 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Odberatel")
        Dim IDPolozkaObjednavky15 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDPolozkaObjednavky")
        Dim IDObjednavka21 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDObjednavka")
        Dim IDProdukt28 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDProdukt")
        Dim IDSkupina16 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDSkupina")
        Dim IDDodavatel12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDDodavatel")
        Dim IDOdberatel12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDOdberatel")
        Dim ObjednavkaPoznamka13 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ObjednavkaPoznamka")
        Dim CustomerInfo110 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CustomerInfo1")
        Dim CustomerInfo210 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CustomerInfo2")
        Dim CustomerInfo310 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CustomerInfo3")
        Dim Zavedl9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Zavedl")
        Dim WorkStateID7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("WorkStateID")
        Dim IDPolozkaObjednavky17 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDPolozkaObjednavky")
        Dim IDObjednavka23 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDObjednavka")
        Dim IDProdukt32 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDProdukt")
        Dim CustomerInfo114 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CustomerInfo1")
        Dim CustomerInfo214 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CustomerInfo2")
        Dim CustomerInfo315 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CustomerInfo3")
        Dim IDSkupina18 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDSkupina")
        Dim IDDodavatel18 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDDodavatel")
        Dim IDOdberatel18 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IDOdberatel")
        Dim KodSkupiny15 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("KodSkupiny")
        Dim NazevSkupiny16 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NazevSkupiny")
        Dim Znacka18 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Znacka")
        Dim Cislo17 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cislo")
        Dim DatumObjednavky16 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DatumObjednavky")
        Dim Odberatel22 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Odberatel")
        Dim MJObjednat12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MJObjednat")
        Dim ObjednavkaPoznamka15 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ObjednavkaPoznamka")
        Dim ObjednavkaSkupina10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ObjednavkaSkupina")
        Dim Zavedl12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Zavedl")
        Dim WorkStateID9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("WorkStateID")
        Dim Appearance1Rp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrderManagerCustomers))
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.frmOrderManager_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.ClientArea_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.cboStavZpracovani = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.nmObjednat = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.grd = New Core.IxleZaGrid()
        Me.UltraDataSource9 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me._ClientArea_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraDataSource6 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraDataSource5 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraDataSource4 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraDataSource2 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.pnFilters = New System.Windows.Forms.Panel()
        Me.pnFilterBrands = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnFilterBrands_UnCheckAll = New Ixleza.Controls.IStandardButton()
        Me.btnFilterBrands_CheckAll = New Ixleza.Controls.IStandardButton()
        Me.btnApplyFilterBrand = New Ixleza.Controls.IStandardButton()
        Me.lstFilterBrands = New Ixleza.Controls.IListView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New Ixleza.Controls.IStandardButton()
        Me.chkHideBranchUnderMin = New Ixleza.Controls.IStandardCheckBox()
        Me.optPouzeDodavatele = New Ixleza.Controls.IStandardOption()
        Me.optPrednostnePobocky = New Ixleza.Controls.IStandardOption()
        Me.optVsePobocky = New Ixleza.Controls.IStandardOption()
        Me.btnNavrh = New Ixleza.Controls.IStandardButton()
        Me.btnNavrhJenSkladem = New Ixleza.Controls.IStandardButton()
        Me.chkSkrytBezCeny = New Ixleza.Controls.IStandardCheckBox()
        Me.cboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkVybraneStredisko = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSeparateGroup = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSeparate1 = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSeparate2 = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSeparate3 = New Ixleza.Controls.IStandardCheckBox()
        Me.btnVytvorit = New Ixleza.Controls.IStandardButton()
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraDataSource3 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraDataSource7 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraDataSource8 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.IFormSplitter1 = New Ixleza.Controls.IFormSplitter()
        Me.CtlVzhled1 = New Core.ctlVzhled()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmOrderManager_Fill_Panel.ClientArea.SuspendLayout()
        Me.frmOrderManager_Fill_Panel.SuspendLayout()
        Me.ClientArea_Fill_Panel.ClientArea.SuspendLayout()
        Me.ClientArea_Fill_Panel.SuspendLayout()
        CType(Me.cboStavZpracovani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmObjednat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnFilters.SuspendLayout()
        Me.pnFilterBrands.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.lstFilterBrands, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.chkHideBranchUnderMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkrytBezCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVybraneStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSeparateGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSeparate1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSeparate2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSeparate3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.frmOrderManager_Fill_Panel.ClientArea
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        Status1.InstanceProps.IsFirstInGroup = True
        Status1.InstanceProps.Width = 202
        CtlVzhled11.ControlName = "CtlVzhled1"
        CtlVzhled11.InstanceProps.IsFirstInGroup = True
        mnPopUp1.InstanceProps.IsFirstInGroup = True
        Export3.InstanceProps.IsFirstInGroup = True
        LabelTool19.InstanceProps.IsFirstInGroup = True
        Aktualizovat5.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Status1, CtlVzhled11, mnPopUp1, Vazby5, Export3, LabelTool19, ViewDecimal1, Aktualizovat5})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance6.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Refresh_16
        Aktualizovat8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        Aktualizovat8.SharedPropsInternal.Caption = "Aktualizovat"
        Aktualizovat8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Aktualizovat8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        mnPopUp2.SharedPropsInternal.Caption = "Možnosti"
        mnPopUp2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {CreateOrder_BestPrice11, Createorders11})
        CreateOrder_BestPrice9.SharedPropsInternal.Caption = "Navrhnout dodavatele (nejlepší cena)"
        CreateOrder_BestPrice9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F9
        Createorders9.SharedPropsInternal.Caption = "Vytvořit objednávky u dodavatelů"
        Createorders9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Appearance5.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Export_16
        Export4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        Export4.SharedPropsInternal.Caption = "Export"
        Export4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        LabelTool2.SharedPropsInternal.Spring = True
        mnPopUpgrid.SharedPropsInternal.Caption = "mnPopUpgrid"
        ViewDecimal.InstanceProps.IsFirstInGroup = True
        Vazby1.InstanceProps.IsFirstInGroup = True
        Export1.InstanceProps.IsFirstInGroup = True
        Aktualizovat1.InstanceProps.IsFirstInGroup = True
        mnPopUpgrid.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {CreateOrder_BestPrice, Createorders, ViewDecimal, Vazby1, Export1, Aktualizovat1})
        Appearance1.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Zastupce
        Vazby2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        Vazby2.SharedPropsInternal.Caption = "Vazby"
        open_produkt5.InstanceProps.IsFirstInGroup = True
        open_skladkarta3.InstanceProps.IsFirstInGroup = True
        open_odberatel3.InstanceProps.IsFirstInGroup = True
        open_dodavatel2.InstanceProps.IsFirstInGroup = True
        Vazby2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {openorder6, open_produkt5, open_skupina3, open_skladkarta3, open_odberatel3, open_dodavatel2, open_nastdodavatel4})
        Appearance7.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Zastupce
        openorder3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        openorder3.SharedPropsInternal.Caption = "Objednávka odběratele"
        Appearance8.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Zastupce
        open_produkt4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        open_produkt4.SharedPropsInternal.Caption = "Karta produktu"
        Appearance9.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Zastupce
        open_skupina2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        open_skupina2.SharedPropsInternal.Caption = "Karta skupina"
        Appearance2.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Zastupce
        open_skladkarta2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        open_skladkarta2.SharedPropsInternal.Caption = "Skladová karta"
        Appearance3.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Zastupce
        open_odberatel2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        open_odberatel2.SharedPropsInternal.Caption = "Karta odběratele"
        Appearance4.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Zastupce
        open_dodavatel1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        open_dodavatel1.SharedPropsInternal.Caption = "Karta dodavatele"
        Appearance11.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Zastupce
        open_nastdodavatel3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        open_nastdodavatel3.SharedPropsInternal.Caption = "Nastavení dodavatele"
        ViewDecimal3.SharedPropsInternal.Caption = "Desetiny"
        ViewDecimal3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnly
        Status2.SharedPropsInternal.Caption = "Status1"
        Status2.SharedPropsInternal.Visible = False
        Status2.SharedPropsInternal.Width = 202
        CtlVzhled12.ControlName = "CtlVzhled1"
        CtlVzhled12.SharedPropsInternal.Caption = "ctlVzhled"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Aktualizovat8, mnPopUp2, CreateOrder_BestPrice9, Createorders9, Export4, LabelTool2, mnPopUpgrid, Vazby2, openorder3, open_produkt4, open_skupina2, open_skladkarta2, open_odberatel2, open_dodavatel1, open_nastdodavatel3, ViewDecimal3, Status2, CtlVzhled12})
        '
        'frmOrderManager_Fill_Panel
        '
        '
        'frmOrderManager_Fill_Panel.ClientArea
        '
        Me.frmOrderManager_Fill_Panel.ClientArea.Controls.Add(Me.ClientArea_Fill_Panel)
        Me.frmOrderManager_Fill_Panel.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Left)
        Me.frmOrderManager_Fill_Panel.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Right)
        Me.frmOrderManager_Fill_Panel.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Bottom)
        Me.frmOrderManager_Fill_Panel.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Top)
        Me.frmOrderManager_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmOrderManager_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmOrderManager_Fill_Panel.Location = New System.Drawing.Point(259, 35)
        Me.frmOrderManager_Fill_Panel.Name = "frmOrderManager_Fill_Panel"
        Me.frmOrderManager_Fill_Panel.Size = New System.Drawing.Size(795, 608)
        Me.frmOrderManager_Fill_Panel.TabIndex = 0
        '
        'ClientArea_Fill_Panel
        '
        '
        'ClientArea_Fill_Panel.ClientArea
        '
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.CtlVzhled1)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.cboStavZpracovani)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.nmObjednat)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.grd)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo1)
        Me.ClientArea_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientArea_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientArea_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.ClientArea_Fill_Panel.Name = "ClientArea_Fill_Panel"
        Me.ClientArea_Fill_Panel.Size = New System.Drawing.Size(795, 583)
        Me.ClientArea_Fill_Panel.TabIndex = 0
        '
        'cboStavZpracovani
        '
        Appearance10.BorderColor = System.Drawing.Color.DarkGray
        Me.cboStavZpracovani.Appearance = Appearance10
        Me.cboStavZpracovani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance19.Image = Global.IxleZa.Objednavky.My.Resources.Resources.view_list_16
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance19.TextHAlignAsString = "Center"
        btnEdit.Appearance = Appearance19
        btnEdit.Key = "Edit"
        btnEdit.Text = ""
        btnEdit.Width = 22
        Appearance36.Image = Global.IxleZa.Objednavky.My.Resources.Resources.media_playback_start
        Appearance36.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance36.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance36.TextVAlignAsString = "Middle"
        btnGo.Appearance = Appearance36
        btnGo.Key = "Go"
        btnGo.Width = 22
        Appearance37.Image = Global.IxleZa.Objednavky.My.Resources.Resources.media_playback_pause
        Appearance37.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance37.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance37.TextVAlignAsString = "Middle"
        btnPause.Appearance = Appearance37
        btnPause.Key = "Pause"
        btnPause.Width = 22
        Me.cboStavZpracovani.ButtonsRight.Add(btnEdit)
        Me.cboStavZpracovani.ButtonsRight.Add(btnGo)
        Me.cboStavZpracovani.ButtonsRight.Add(btnPause)
        Me.cboStavZpracovani.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboStavZpracovani.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStavZpracovani.Location = New System.Drawing.Point(390, 297)
        Me.cboStavZpracovani.MaxDropDownItems = 20
        Me.cboStavZpracovani.Name = "cboStavZpracovani"
        Me.cboStavZpracovani.Size = New System.Drawing.Size(202, 19)
        Me.cboStavZpracovani.TabIndex = 6
        Me.cboStavZpracovani.Visible = False
        '
        'nmObjednat
        '
        Appearance58.TextHAlignAsString = "Right"
        Me.nmObjednat.Appearance = Appearance58
        Me.nmObjednat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Flat
        Me.nmObjednat.FormatString = "#0.00"
        Me.nmObjednat.Location = New System.Drawing.Point(601, 220)
        Me.nmObjednat.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmObjednat.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmObjednat.MaskInput = "nnnnn.nn"
        Me.nmObjednat.MaxValue = CType(999999.0R, Object)
        Me.nmObjednat.MinValue = CType(0.0R, Object)
        Me.nmObjednat.Name = "nmObjednat"
        Me.nmObjednat.Nullable = True
        Me.nmObjednat.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmObjednat.Size = New System.Drawing.Size(100, 21)
        Me.nmObjednat.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmObjednat.SpinIncrement = CType(1.0R, Object)
        Me.nmObjednat.TabIndex = 4
        Me.nmObjednat.Visible = False
        '
        'grd
        '
        Me.grd.AddButtonText = "Nová položka"
        Me.grd.ApprovingAutoCheck = False
        Me.grd.ApprovingFieldDocument = ""
        Me.grd.ApprovingFieldIndicator = ""
        Me.grd.ApprovingVisibleFields = CType(resources.GetObject("grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grd.AutoClipboard = True
        Me.grd.AutoTranslate = True
        Me.grd.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.grd, "mnPopUpgrid")
        Me.grd.DataSource = Me.UltraDataSource9
        Me.grd.DefaultClipboardColumn = ""
        Me.grd.DefaultPageSize = 10000
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.Color.White
        Appearance22.BackColor = System.Drawing.Color.Black
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.BorderColor = System.Drawing.Color.Black
        Appearance25.BackColor = System.Drawing.Color.DarkGray
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.Color.DarkGray
        Appearance2Rp.BackColor = System.Drawing.Color.Silver
        Appearance2Rp.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2Rp.BorderColor = System.Drawing.Color.Silver
        Appearance3Rp.BackColor = System.Drawing.Color.DarkBlue
        Appearance3Rp.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3Rp.BorderColor = System.Drawing.Color.DarkBlue
        Appearance4Rp.BackColor = System.Drawing.Color.RoyalBlue
        Appearance4Rp.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4Rp.BorderColor = System.Drawing.Color.RoyalBlue
        Appearance5Rp.BackColor = System.Drawing.Color.Cyan
        Appearance5Rp.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5Rp.BorderColor = System.Drawing.Color.Cyan
        Appearance6Rp.BackColor = System.Drawing.Color.DarkRed
        Appearance6Rp.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6Rp.BorderColor = System.Drawing.Color.DarkRed
        Appearance7Rp.BackColor = System.Drawing.Color.Red
        Appearance7Rp.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7Rp.BorderColor = System.Drawing.Color.Red
        Appearance8Rp.BackColor = System.Drawing.Color.Crimson
        Appearance8Rp.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8Rp.BorderColor = System.Drawing.Color.Crimson
        Appearance9Rp.BackColor = System.Drawing.Color.IndianRed
        Appearance9Rp.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9Rp.BorderColor = System.Drawing.Color.IndianRed
        Appearance10Rp.BackColor = System.Drawing.Color.LimeGreen
        Appearance10Rp.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10Rp.BorderColor = System.Drawing.Color.LimeGreen
        Appearance11Rp.BackColor = System.Drawing.Color.SpringGreen
        Appearance11Rp.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11Rp.BorderColor = System.Drawing.Color.SpringGreen
        Appearance12Rp.BackColor = System.Drawing.Color.Goldenrod
        Appearance12Rp.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12Rp.BorderColor = System.Drawing.Color.Goldenrod
        Appearance13Rp.BackColor = System.Drawing.Color.Gold
        Appearance13Rp.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13Rp.BorderColor = System.Drawing.Color.Gold
        Appearance14Rp.BackColor = System.Drawing.Color.Khaki
        Appearance14Rp.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14Rp.BorderColor = System.Drawing.Color.Khaki
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance24.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grd.DisplayLayout.Appearances.Add(Appearance16)
        Me.grd.DisplayLayout.Appearances.Add(Appearance22)
        Me.grd.DisplayLayout.Appearances.Add(Appearance25)
        Me.grd.DisplayLayout.Appearances.Add(Appearance2Rp)
        Me.grd.DisplayLayout.Appearances.Add(Appearance3Rp)
        Me.grd.DisplayLayout.Appearances.Add(Appearance4Rp)
        Me.grd.DisplayLayout.Appearances.Add(Appearance5Rp)
        Me.grd.DisplayLayout.Appearances.Add(Appearance6Rp)
        Me.grd.DisplayLayout.Appearances.Add(Appearance7Rp)
        Me.grd.DisplayLayout.Appearances.Add(Appearance8Rp)
        Me.grd.DisplayLayout.Appearances.Add(Appearance9Rp)
        Me.grd.DisplayLayout.Appearances.Add(Appearance10Rp)
        Me.grd.DisplayLayout.Appearances.Add(Appearance11Rp)
        Me.grd.DisplayLayout.Appearances.Add(Appearance12Rp)
        Me.grd.DisplayLayout.Appearances.Add(Appearance13Rp)
        Me.grd.DisplayLayout.Appearances.Add(Appearance14Rp)
        Me.grd.DisplayLayout.Appearances.Add(Appearance23)
        Me.grd.DisplayLayout.Appearances.Add(Appearance24)
        Band0.ColHeaderLines = 2
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance17.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        IDPolozkaObjednavky3.Header.Appearance = Appearance17
        IDPolozkaObjednavky3.Header.VisiblePosition = 8
        IDPolozkaObjednavky3.Hidden = True
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance38.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance38.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        IDObjednavka10.Header.Appearance = Appearance38
        IDObjednavka10.Header.VisiblePosition = 9
        IDObjednavka10.Hidden = True
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance39.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance39.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        IDProdukt11.Header.Appearance = Appearance39
        IDProdukt11.Header.VisiblePosition = 10
        IDProdukt11.Hidden = True
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance40.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance40.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        CustomerInfo12.Header.Appearance = Appearance40
        CustomerInfo12.Header.VisiblePosition = 15
        CustomerInfo12.Hidden = True
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance41.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance41.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        CustomerInfo22.Header.Appearance = Appearance41
        CustomerInfo22.Header.VisiblePosition = 16
        CustomerInfo22.Hidden = True
        Appearance42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance42.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance42.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        CustomerInfo32.Header.Appearance = Appearance42
        CustomerInfo32.Header.VisiblePosition = 17
        CustomerInfo32.Hidden = True
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance43.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance43.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        IDSkupina8.Header.Appearance = Appearance43
        IDSkupina8.Header.VisiblePosition = 11
        IDSkupina8.Hidden = True
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance44.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance44.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        IDDodavatel6.Header.Appearance = Appearance44
        IDDodavatel6.Header.VisiblePosition = 12
        IDDodavatel6.Hidden = True
        Appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance45.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance45.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        IDOdberatel6.Header.Appearance = Appearance45
        IDOdberatel6.Header.VisiblePosition = 13
        IDOdberatel6.Hidden = True
        Appearance46.FontData.BoldAsString = "True"
        KodSkupiny2.CellAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance47.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance47.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        KodSkupiny2.Header.Appearance = Appearance47
        KodSkupiny2.Header.VisiblePosition = 0
        KodSkupiny2.RowLayoutColumnInfo.OriginX = 0
        KodSkupiny2.RowLayoutColumnInfo.OriginY = 0
        KodSkupiny2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(127, 16)
        KodSkupiny2.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        KodSkupiny2.RowLayoutColumnInfo.SpanX = 1
        KodSkupiny2.RowLayoutColumnInfo.SpanY = 1
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance48.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        NazevSkupiny2.Header.Appearance = Appearance48
        NazevSkupiny2.Header.VisiblePosition = 1
        NazevSkupiny2.RowLayoutColumnInfo.OriginX = 2
        NazevSkupiny2.RowLayoutColumnInfo.OriginY = 0
        NazevSkupiny2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(385, 16)
        NazevSkupiny2.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        NazevSkupiny2.RowLayoutColumnInfo.SpanX = 3
        NazevSkupiny2.RowLayoutColumnInfo.SpanY = 1
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance49.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance49.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Znacka2.Header.Appearance = Appearance49
        Znacka2.Header.VisiblePosition = 2
        Znacka2.RowLayoutColumnInfo.OriginX = 1
        Znacka2.RowLayoutColumnInfo.OriginY = 0
        Znacka2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(114, 16)
        Znacka2.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        Znacka2.RowLayoutColumnInfo.SpanX = 1
        Znacka2.RowLayoutColumnInfo.SpanY = 1
        Appearance50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance50.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance50.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Cislo2.Header.Appearance = Appearance50
        Cislo2.Header.VisiblePosition = 4
        Cislo2.Hidden = True
        Cislo2.RowLayoutColumnInfo.OriginX = 8
        Cislo2.RowLayoutColumnInfo.OriginY = 2
        Cislo2.RowLayoutColumnInfo.SpanX = 2
        Cislo2.RowLayoutColumnInfo.SpanY = 2
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance51.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance51.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        DatumObjednavky2.Header.Appearance = Appearance51
        DatumObjednavky2.Header.VisiblePosition = 3
        DatumObjednavky2.Hidden = True
        DatumObjednavky2.RowLayoutColumnInfo.OriginX = 3
        DatumObjednavky2.RowLayoutColumnInfo.OriginY = 1
        DatumObjednavky2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(131, 16)
        DatumObjednavky2.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        DatumObjednavky2.RowLayoutColumnInfo.SpanX = 1
        DatumObjednavky2.RowLayoutColumnInfo.SpanY = 1
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance52.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance52.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Odberatel12.Header.Appearance = Appearance52
        Odberatel12.Header.VisiblePosition = 7
        Odberatel12.RowLayoutColumnInfo.OriginX = 0
        Odberatel12.RowLayoutColumnInfo.OriginY = 1
        Odberatel12.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(383, 0)
        Odberatel12.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        Odberatel12.RowLayoutColumnInfo.SpanX = 3
        Odberatel12.RowLayoutColumnInfo.SpanY = 1
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.TextHAlignAsString = "Right"
        Appearance53.TextVAlignAsString = "Middle"
        MJObjednat2.CellAppearance = Appearance53
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance54.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance54.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        MJObjednat2.Header.Appearance = Appearance54
        MJObjednat2.Header.VisiblePosition = 5
        MJObjednat2.RowLayoutColumnInfo.OriginX = 5
        MJObjednat2.RowLayoutColumnInfo.OriginY = 0
        MJObjednat2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(81, 16)
        MJObjednat2.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 60)
        MJObjednat2.RowLayoutColumnInfo.SpanX = 1
        MJObjednat2.RowLayoutColumnInfo.SpanY = 3
        Appearance55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance55.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance55.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        ObjednavkaPoznamka3.Header.Appearance = Appearance55
        ObjednavkaPoznamka3.Header.VisiblePosition = 14
        ObjednavkaPoznamka3.RowLayoutColumnInfo.OriginX = 3
        ObjednavkaPoznamka3.RowLayoutColumnInfo.OriginY = 2
        ObjednavkaPoznamka3.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(243, 0)
        ObjednavkaPoznamka3.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        ObjednavkaPoznamka3.RowLayoutColumnInfo.SpanX = 2
        ObjednavkaPoznamka3.RowLayoutColumnInfo.SpanY = 1
        Appearance56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance56.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance56.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        ObjednavkaSkupina1.Header.Appearance = Appearance56
        ObjednavkaSkupina1.Header.VisiblePosition = 6
        ObjednavkaSkupina1.Hidden = True
        ObjednavkaSkupina1.RowLayoutColumnInfo.OriginX = 10
        ObjednavkaSkupina1.RowLayoutColumnInfo.OriginY = 2
        ObjednavkaSkupina1.RowLayoutColumnInfo.SpanX = 2
        ObjednavkaSkupina1.RowLayoutColumnInfo.SpanY = 2
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance57.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance57.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Zavedl4.Header.Appearance = Appearance57
        Zavedl4.Header.VisiblePosition = 18
        Zavedl4.Hidden = True
        Zavedl4.RowLayoutColumnInfo.OriginX = 0
        Zavedl4.RowLayoutColumnInfo.OriginY = 4
        Zavedl4.RowLayoutColumnInfo.SpanX = 12
        Zavedl4.RowLayoutColumnInfo.SpanY = 2
        Appearance59.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance59.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance59.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        WorkStateID3.Header.Appearance = Appearance59
        WorkStateID3.Header.VisiblePosition = 19
        WorkStateID3.RowLayoutColumnInfo.OriginX = 0
        WorkStateID3.RowLayoutColumnInfo.OriginY = 2
        WorkStateID3.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(383, 0)
        WorkStateID3.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        WorkStateID3.RowLayoutColumnInfo.SpanX = 3
        WorkStateID3.RowLayoutColumnInfo.SpanY = 1
        Appearance60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance60.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance60.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        NazevDopravy.Header.Appearance = Appearance60
        NazevDopravy.Header.VisiblePosition = 20
        NazevDopravy.RowLayoutColumnInfo.OriginX = 4
        NazevDopravy.RowLayoutColumnInfo.OriginY = 1
        NazevDopravy.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(112, 0)
        NazevDopravy.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        NazevDopravy.RowLayoutColumnInfo.SpanX = 1
        NazevDopravy.RowLayoutColumnInfo.SpanY = 1
        Band0.Columns.AddRange(New Object() {IDPolozkaObjednavky3, IDObjednavka10, IDProdukt11, CustomerInfo12, CustomerInfo22, CustomerInfo32, IDSkupina8, IDDodavatel6, IDOdberatel6, KodSkupiny2, NazevSkupiny2, Znacka2, Cislo2, DatumObjednavky2, Odberatel12, MJObjednat2, ObjednavkaPoznamka3, ObjednavkaSkupina1, Zavedl4, WorkStateID3, NazevDopravy})
        Band0.IndentationGroupByRow = 25
        Band0.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        Band0.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.grd.DisplayLayout.BandsSerializer.Add(Band0)
        Me.grd.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.grd.DisplayLayout.MaxColScrollRegions = 1
        Me.grd.DisplayLayout.MaxRowScrollRegions = 1
        Me.grd.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Horizontal
        Me.grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.Both
        Me.grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Vertical
        Me.grd.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Me.grd.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        Me.grd.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.grd.DisplayLayout.Override.FilterComparisonStyle = Infragistics.Win.UltraWinGrid.FilterComparisonStyle.CaseSensitive
        Me.grd.DisplayLayout.Override.FilterComparisonType = Infragistics.Win.UltraWinGrid.FilterComparisonType.CaseSensitive
        Me.grd.DisplayLayout.Override.FilterEvaluationTrigger = Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger.OnCellValueChange
        Me.grd.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.grd.DisplayLayout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button
        Me.grd.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCells
        Appearance61.ForeColor = System.Drawing.Color.White
        Appearance61.TextHAlignAsString = "Right"
        Me.grd.DisplayLayout.Override.GroupBySummaryValueAppearance = Appearance61
        Me.grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.grd.DisplayLayout.Override.NullText = ""
        Me.grd.DisplayLayout.Override.RowFilterAction = Infragistics.Win.UltraWinGrid.RowFilterAction.HideFilteredOutRows
        Me.grd.DisplayLayout.Override.RowFilterMode = Infragistics.Win.UltraWinGrid.RowFilterMode.AllRowsInBand
        Me.grd.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.grd.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.grd.DisplayLayout.Override.SummaryDisplayArea = CType((Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.RootRowsFootersOnly), Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Appearance62.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.grd.DisplayLayout.Override.SummaryFooterAppearance = Appearance62
        Me.grd.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.grd.DisplayLayout.Override.SummaryFooterSpacingAfter = 0
        Me.grd.DisplayLayout.Override.SummaryFooterSpacingBefore = 0
        Appearance63.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance63.BorderColor = System.Drawing.Color.LightGray
        Appearance63.TextHAlignAsString = "Right"
        Appearance63.TextVAlignAsString = "Middle"
        Me.grd.DisplayLayout.Override.SummaryValueAppearance = Appearance63
        Me.grd.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grd.DisplayLayout.UseFixedHeaders = True
        Me.grd.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.HoldSelection = True
        Me.grd.iAdapter1 = Nothing
        Me.grd.iAdapter2 = Nothing
        Me.grd.iChildColumn = ""
        Me.grd.iDataSet = Nothing
        Me.grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.grd.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.grd.iParentColumn = ""
        Me.grd.iQryFind = ""
        Me.grd.iQryLevel1 = ""
        Me.grd.iQryLevel2 = ""
        Me.grd.IsSuspended = False
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.Name = "grd"
        Me.grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.grd.Pager = PagingInfo1
        Me.grd.PagerEnabled = False
        Me.grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.User
        Me.grd.RowIndicatorCondition_Black = -1
        Me.grd.RowIndicatorCondition_Blue = -1
        Me.grd.RowIndicatorCondition_BlueDark = -1
        Me.grd.RowIndicatorCondition_BlueLight = -1
        Me.grd.RowIndicatorCondition_Gray = -1
        Me.grd.RowIndicatorCondition_GrayDark = -1
        Me.grd.RowIndicatorCondition_GrayLight = -1
        Me.grd.RowIndicatorCondition_Green = -1
        Me.grd.RowIndicatorCondition_GreenLight = -1
        Me.grd.RowIndicatorCondition_Red = -1
        Me.grd.RowIndicatorCondition_RedCrimson = -1
        Me.grd.RowIndicatorCondition_RedDark = -1
        Me.grd.RowIndicatorCondition_RedLight = -1
        Me.grd.RowIndicatorCondition_White = -1
        Me.grd.RowIndicatorCondition_Yelow = -1
        Me.grd.RowIndicatorCondition_YelowDark = -1
        Me.grd.RowIndicatorCondition_YelowLight = -1
        Me.grd.RowIndicatorEnabled = False
        Me.grd.RowIndicatorFieldData = ""
        Me.grd.SetDataReadOnly = True
        Me.grd.Size = New System.Drawing.Size(795, 561)
        Me.grd.StyleSetName = "gridstyle1"
        Me.grd.TabIndex = 1
        Me.grd.Text = "IxleZaGrid1"
        Me.grd.ViewAddButton = False
        '
        'UltraDataSource9
        '
        WorkStateID5.DataType = GetType(Integer)
        Me.UltraDataSource9.Band.Columns.AddRange(New Object() {IDPolozkaObjednavky2, IDObjednavka13, IDProdukt21, CustomerInfo13, CustomerInfo23, CustomerInfo33, IDSkupina9, IDDodavatel8, IDOdberatel8, KodSkupiny4, NazevSkupiny5, Znacka8, Cislo7, DatumObjednavky4, Odberatel14, MJObjednat4, ObjednavkaPoznamka5, ObjednavkaSkupina3, Zavedl6, WorkStateID5})
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 561)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(795, 22)
        Me.AxGridInfo1.TabIndex = 5
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        '_ClientArea_Toolbars_Dock_Area_Left
        '
        Me._ClientArea_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ClientArea_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ClientArea_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._ClientArea_Toolbars_Dock_Area_Left.Name = "_ClientArea_Toolbars_Dock_Area_Left"
        Me._ClientArea_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 583)
        Me._ClientArea_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ClientArea_Toolbars_Dock_Area_Right
        '
        Me._ClientArea_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ClientArea_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ClientArea_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(795, 25)
        Me._ClientArea_Toolbars_Dock_Area_Right.Name = "_ClientArea_Toolbars_Dock_Area_Right"
        Me._ClientArea_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 583)
        Me._ClientArea_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ClientArea_Toolbars_Dock_Area_Bottom
        '
        Me._ClientArea_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ClientArea_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 608)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Name = "_ClientArea_Toolbars_Dock_Area_Bottom"
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(795, 0)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ClientArea_Toolbars_Dock_Area_Top
        '
        Me._ClientArea_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ClientArea_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ClientArea_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ClientArea_Toolbars_Dock_Area_Top.Name = "_ClientArea_Toolbars_Dock_Area_Top"
        Me._ClientArea_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(795, 25)
        Me._ClientArea_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraDataSource6
        '
        Me.UltraDataSource6.Band.Columns.AddRange(New Object() {KodSkupiny5, NazevSkupiny6, Znacka9, DatumObjednavky5, Cislo8, MJObjednat5, ObjednavkaSkupina4, Odberatel15, IDPolozkaObjednavky5, IDObjednavka15, IDProdukt23, IDSkupina10, IDDodavatel10, IDOdberatel10, ObjednavkaPoznamka7, CustomerInfo16, CustomerInfo26, CustomerInfo36, Zavedl7})
        '
        'UltraDataSource5
        '
        Me.UltraDataSource5.Band.Columns.AddRange(New Object() {KodSkupiny6, NazevSkupiny7, Znacka10, DatumObjednavky6, Cislo9, MJObjednat6, ObjednavkaSkupina5, Odberatel16, IDPolozkaObjednavky6, IDObjednavka16, IDProdukt24, IDSkupina11, IDDodavatel11, IDOdberatel11, ObjednavkaPoznamka8, CustomerInfo17, CustomerInfo27, CustomerInfo37})
        '
        'UltraDataSource4
        '
        ObjednavkaPoznamka11.DefaultValue = ""
        Me.UltraDataSource4.Band.Columns.AddRange(New Object() {KodSkupiny7, NazevSkupiny8, Znacka11, DatumObjednavky8, Cislo10, MJObjednat7, ObjednavkaSkupina6, Odberatel17, IDPolozkaObjednavky7, IDObjednavka17, IDProdukt25, IDSkupina12, IDDodavatel7, IDOdberatel7, ObjednavkaPoznamka11})
        '
        'UltraDataSource2
        '
        Me.UltraDataSource2.Band.Columns.AddRange(New Object() {KodSkupiny8, NazevSkupiny9, Znacka12, DatumObjednavky9, Cislo11, MJObjednat8, ObjednavkaSkupina7, Odberatel18})
        '
        'pnFilters
        '
        Me.pnFilters.Controls.Add(Me.pnFilterBrands)
        Me.pnFilters.Controls.Add(Me.Panel2)
        Me.pnFilters.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnFilters.Location = New System.Drawing.Point(0, 35)
        Me.pnFilters.Name = "pnFilters"
        Me.pnFilters.Size = New System.Drawing.Size(253, 608)
        Me.pnFilters.TabIndex = 2
        '
        'pnFilterBrands
        '
        Me.pnFilterBrands.BackColor = System.Drawing.Color.White
        Me.pnFilterBrands.Controls.Add(Me.Panel4)
        Me.pnFilterBrands.Controls.Add(Me.lstFilterBrands)
        Me.pnFilterBrands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnFilterBrands.Location = New System.Drawing.Point(0, 378)
        Me.pnFilterBrands.Name = "pnFilterBrands"
        Me.pnFilterBrands.Padding = New System.Windows.Forms.Padding(1)
        Me.pnFilterBrands.Size = New System.Drawing.Size(253, 230)
        Me.pnFilterBrands.TabIndex = 16
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.btnFilterBrands_UnCheckAll)
        Me.Panel4.Controls.Add(Me.btnFilterBrands_CheckAll)
        Me.Panel4.Controls.Add(Me.btnApplyFilterBrand)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(1, 201)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel4.Size = New System.Drawing.Size(251, 28)
        Me.Panel4.TabIndex = 0
        '
        'btnFilterBrands_UnCheckAll
        '
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.FontData.Name = "Tahoma"
        Appearance12.FontData.SizeInPoints = 10.0!
        Me.btnFilterBrands_UnCheckAll.Appearance = Appearance12
        Me.btnFilterBrands_UnCheckAll.AutoTranslate = True
        Me.btnFilterBrands_UnCheckAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFilterBrands_UnCheckAll.Location = New System.Drawing.Point(27, 2)
        Me.btnFilterBrands_UnCheckAll.Name = "btnFilterBrands_UnCheckAll"
        Me.btnFilterBrands_UnCheckAll.Size = New System.Drawing.Size(25, 24)
        Me.btnFilterBrands_UnCheckAll.TabIndex = 3
        Me.btnFilterBrands_UnCheckAll.Text = "-"
        '
        'btnFilterBrands_CheckAll
        '
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.FontData.SizeInPoints = 10.0!
        Me.btnFilterBrands_CheckAll.Appearance = Appearance13
        Me.btnFilterBrands_CheckAll.AutoTranslate = True
        Me.btnFilterBrands_CheckAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFilterBrands_CheckAll.Location = New System.Drawing.Point(2, 2)
        Me.btnFilterBrands_CheckAll.Name = "btnFilterBrands_CheckAll"
        Me.btnFilterBrands_CheckAll.Size = New System.Drawing.Size(25, 24)
        Me.btnFilterBrands_CheckAll.TabIndex = 2
        Me.btnFilterBrands_CheckAll.Text = "+"
        '
        'btnApplyFilterBrand
        '
        Me.btnApplyFilterBrand.AutoTranslate = True
        Me.btnApplyFilterBrand.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnApplyFilterBrand.Location = New System.Drawing.Point(192, 2)
        Me.btnApplyFilterBrand.Name = "btnApplyFilterBrand"
        Me.btnApplyFilterBrand.Size = New System.Drawing.Size(57, 24)
        Me.btnApplyFilterBrand.TabIndex = 1
        Me.btnApplyFilterBrand.Tag = "<LS:11#>"
        Me.btnApplyFilterBrand.Text = "Použít"
        '
        'lstFilterBrands
        '
        Me.lstFilterBrands.AutoTranslate = True
        Me.lstFilterBrands.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstFilterBrands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFilterBrands.Location = New System.Drawing.Point(1, 1)
        Me.lstFilterBrands.MainColumn.Key = "nazev"
        Me.lstFilterBrands.MainColumn.Text = "Dodavatel"
        Me.lstFilterBrands.MainColumn.VisiblePositionInDetailsView = 1
        Me.lstFilterBrands.Name = "lstFilterBrands"
        Me.lstFilterBrands.Size = New System.Drawing.Size(251, 228)
        pocet.Key = "pocet"
        pocet.Text = "Položky"
        pocet.VisiblePositionInDetailsView = 2
        pocet.Width = 45
        Zkratka.Key = "Zkratka"
        Zkratka.VisiblePositionInDetailsView = 0
        Zkratka.Width = 55
        Me.lstFilterBrands.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {pocet, Zkratka})
        Me.lstFilterBrands.TabIndex = 17
        Me.lstFilterBrands.Text = "UltraListView1"
        Me.lstFilterBrands.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstFilterBrands.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstFilterBrands.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstFilterBrands.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstFilterBrands.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.btnRefresh)
        Me.Panel2.Controls.Add(Me.chkHideBranchUnderMin)
        Me.Panel2.Controls.Add(Me.optPouzeDodavatele)
        Me.Panel2.Controls.Add(Me.optPrednostnePobocky)
        Me.Panel2.Controls.Add(Me.optVsePobocky)
        Me.Panel2.Controls.Add(Me.btnNavrh)
        Me.Panel2.Controls.Add(Me.btnNavrhJenSkladem)
        Me.Panel2.Controls.Add(Me.chkSkrytBezCeny)
        Me.Panel2.Controls.Add(Me.cboStredisko)
        Me.Panel2.Controls.Add(Me.chkVybraneStredisko)
        Me.Panel2.Controls.Add(Me.chkSeparateGroup)
        Me.Panel2.Controls.Add(Me.chkSeparate1)
        Me.Panel2.Controls.Add(Me.chkSeparate2)
        Me.Panel2.Controls.Add(Me.chkSeparate3)
        Me.Panel2.Controls.Add(Me.btnVytvorit)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(253, 378)
        Me.Panel2.TabIndex = 20
        '
        'btnRefresh
        '
        Appearance14.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Refresh_16
        Me.btnRefresh.Appearance = Appearance14
        Me.btnRefresh.AutoTranslate = True
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnRefresh.Location = New System.Drawing.Point(5, 89)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(243, 32)
        Me.btnRefresh.TabIndex = 32
        Me.btnRefresh.Tag = ""
        Me.btnRefresh.Text = "Aktualizovat přehled"
        '
        'chkHideBranchUnderMin
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.TextHAlignAsString = "Left"
        Me.chkHideBranchUnderMin.Appearance = Appearance15
        Me.chkHideBranchUnderMin.AutoTranslate = True
        Me.chkHideBranchUnderMin.BackColor = System.Drawing.Color.Transparent
        Me.chkHideBranchUnderMin.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkHideBranchUnderMin.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkHideBranchUnderMin.Location = New System.Drawing.Point(5, 68)
        Me.chkHideBranchUnderMin.Name = "chkHideBranchUnderMin"
        Me.chkHideBranchUnderMin.Size = New System.Drawing.Size(243, 21)
        Me.chkHideBranchUnderMin.TabIndex = 388
        Me.chkHideBranchUnderMin.Text = "Skrýt pobočky pod minimem"
        '
        'optPouzeDodavatele
        '
        Me.optPouzeDodavatele.AutoTranslate = True
        Me.optPouzeDodavatele.Checked = True
        Me.optPouzeDodavatele.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optPouzeDodavatele.Location = New System.Drawing.Point(5, 129)
        Me.optPouzeDodavatele.Name = "optPouzeDodavatele"
        Me.optPouzeDodavatele.Size = New System.Drawing.Size(243, 20)
        Me.optPouzeDodavatele.TabIndex = 30
        Me.optPouzeDodavatele.TabStop = True
        Me.optPouzeDodavatele.Text = "Objednat vše od dodavatelů"
        Me.optPouzeDodavatele.UseVisualStyleBackColor = True
        '
        'optPrednostnePobocky
        '
        Me.optPrednostnePobocky.AutoTranslate = True
        Me.optPrednostnePobocky.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optPrednostnePobocky.Location = New System.Drawing.Point(5, 149)
        Me.optPrednostnePobocky.Name = "optPrednostnePobocky"
        Me.optPrednostnePobocky.Size = New System.Drawing.Size(243, 20)
        Me.optPrednostnePobocky.TabIndex = 29
        Me.optPrednostnePobocky.Text = "Objednat přednostně z poboček"
        Me.optPrednostnePobocky.UseVisualStyleBackColor = True
        '
        'optVsePobocky
        '
        Me.optVsePobocky.AutoTranslate = True
        Me.optVsePobocky.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optVsePobocky.Location = New System.Drawing.Point(5, 169)
        Me.optVsePobocky.Name = "optVsePobocky"
        Me.optVsePobocky.Size = New System.Drawing.Size(243, 20)
        Me.optVsePobocky.TabIndex = 28
        Me.optVsePobocky.Text = "Objednat vše z poboček"
        Me.optVsePobocky.UseVisualStyleBackColor = True
        '
        'btnNavrh
        '
        Appearance26.Image = Global.IxleZa.Objednavky.My.Resources.Resources.ok_16
        Me.btnNavrh.Appearance = Appearance26
        Me.btnNavrh.AutoTranslate = True
        Me.btnNavrh.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnNavrh.Location = New System.Drawing.Point(5, 189)
        Me.btnNavrh.Name = "btnNavrh"
        Me.btnNavrh.Size = New System.Drawing.Size(243, 32)
        Me.btnNavrh.TabIndex = 21
        Me.btnNavrh.Tag = ""
        Me.btnNavrh.Text = "Navrhnout objednávku (nejlepší cena)"
        '
        'btnNavrhJenSkladem
        '
        Appearance27.Image = Global.IxleZa.Objednavky.My.Resources.Resources.ok_16
        Me.btnNavrhJenSkladem.Appearance = Appearance27
        Me.btnNavrhJenSkladem.AutoTranslate = True
        Me.btnNavrhJenSkladem.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnNavrhJenSkladem.Location = New System.Drawing.Point(5, 221)
        Me.btnNavrhJenSkladem.Name = "btnNavrhJenSkladem"
        Me.btnNavrhJenSkladem.Size = New System.Drawing.Size(243, 32)
        Me.btnNavrhJenSkladem.TabIndex = 387
        Me.btnNavrhJenSkladem.Tag = ""
        Me.btnNavrhJenSkladem.Text = "Navrhnout (cena+skladem)"
        '
        'chkSkrytBezCeny
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.TextHAlignAsString = "Left"
        Me.chkSkrytBezCeny.Appearance = Appearance18
        Me.chkSkrytBezCeny.AutoTranslate = True
        Me.chkSkrytBezCeny.BackColor = System.Drawing.Color.Transparent
        Me.chkSkrytBezCeny.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkSkrytBezCeny.Checked = True
        Me.chkSkrytBezCeny.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSkrytBezCeny.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkSkrytBezCeny.Location = New System.Drawing.Point(5, 47)
        Me.chkSkrytBezCeny.Name = "chkSkrytBezCeny"
        Me.chkSkrytBezCeny.Size = New System.Drawing.Size(243, 21)
        Me.chkSkrytBezCeny.TabIndex = 25
        Me.chkSkrytBezCeny.Text = "Skrýt dodavatele bez nákupní ceny"
        '
        'cboStredisko
        '
        Me.cboStredisko.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboStredisko.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStredisko.Location = New System.Drawing.Point(5, 26)
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(243, 21)
        Me.cboStredisko.TabIndex = 23
        '
        'chkVybraneStredisko
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.TextHAlignAsString = "Left"
        Me.chkVybraneStredisko.Appearance = Appearance20
        Me.chkVybraneStredisko.AutoTranslate = True
        Me.chkVybraneStredisko.BackColor = System.Drawing.Color.Transparent
        Me.chkVybraneStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVybraneStredisko.Checked = True
        Me.chkVybraneStredisko.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVybraneStredisko.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkVybraneStredisko.Location = New System.Drawing.Point(5, 5)
        Me.chkVybraneStredisko.Name = "chkVybraneStredisko"
        Me.chkVybraneStredisko.Size = New System.Drawing.Size(243, 21)
        Me.chkVybraneStredisko.TabIndex = 24
        Me.chkVybraneStredisko.Text = "Jen vybrané středisko"
        '
        'chkSeparateGroup
        '
        Me.chkSeparateGroup.AutoTranslate = True
        Me.chkSeparateGroup.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.chkSeparateGroup.Location = New System.Drawing.Point(5, 253)
        Me.chkSeparateGroup.Name = "chkSeparateGroup"
        Me.chkSeparateGroup.Size = New System.Drawing.Size(243, 22)
        Me.chkSeparateGroup.TabIndex = 386
        Me.chkSeparateGroup.Text = "Rozdělit objednávky podle skupin"
        '
        'chkSeparate1
        '
        Me.chkSeparate1.AutoTranslate = True
        Me.chkSeparate1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.chkSeparate1.Location = New System.Drawing.Point(5, 275)
        Me.chkSeparate1.Name = "chkSeparate1"
        Me.chkSeparate1.Size = New System.Drawing.Size(243, 22)
        Me.chkSeparate1.TabIndex = 383
        Me.chkSeparate1.Text = "Rozdělit objednávky podle čísla objednávky"
        '
        'chkSeparate2
        '
        Me.chkSeparate2.AutoTranslate = True
        Me.chkSeparate2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.chkSeparate2.Location = New System.Drawing.Point(5, 297)
        Me.chkSeparate2.Name = "chkSeparate2"
        Me.chkSeparate2.Size = New System.Drawing.Size(243, 22)
        Me.chkSeparate2.TabIndex = 384
        Me.chkSeparate2.Text = "Rozdělit objednávky podle poboček"
        '
        'chkSeparate3
        '
        Me.chkSeparate3.AutoTranslate = True
        Me.chkSeparate3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.chkSeparate3.Location = New System.Drawing.Point(5, 319)
        Me.chkSeparate3.Name = "chkSeparate3"
        Me.chkSeparate3.Size = New System.Drawing.Size(243, 22)
        Me.chkSeparate3.TabIndex = 385
        Me.chkSeparate3.Text = "Rozdělit objednávky podle depa"
        '
        'btnVytvorit
        '
        Appearance21.Image = Global.IxleZa.Objednavky.My.Resources.Resources.view
        Me.btnVytvorit.Appearance = Appearance21
        Me.btnVytvorit.AutoTranslate = True
        Me.btnVytvorit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnVytvorit.Location = New System.Drawing.Point(5, 341)
        Me.btnVytvorit.Name = "btnVytvorit"
        Me.btnVytvorit.Size = New System.Drawing.Size(243, 32)
        Me.btnVytvorit.TabIndex = 22
        Me.btnVytvorit.Tag = ""
        Me.btnVytvorit.Text = "Vytvořit objednávky u dodavatelů"
        '
        'UltraDataSource1
        '
        DatumObjednavky10.DefaultValue = "1.1.0001 0:00:00"
        MJObjednat9.DefaultValue = "0"
        Me.UltraDataSource1.Band.Columns.AddRange(New Object() {KodSkupiny9, NazevSkupiny10, Znacka13, DatumObjednavky10, Cislo12, MJObjednat9, ObjednavkaSkupina8})
        '
        'UltraDataSource3
        '
        IDPolozkaObjednavky13.DefaultValue = "0"
        IDObjednavka19.DefaultValue = "0"
        IDProdukt26.DefaultValue = "0"
        IDSkupina14.DefaultValue = "0"
        IDDodavatel9.DefaultValue = "0"
        IDOdberatel9.DefaultValue = "0"
        Me.UltraDataSource3.Band.Columns.AddRange(New Object() {KodSkupiny10, NazevSkupiny11, Znacka14, DatumObjednavky11, Cislo13, MJObjednat10, ObjednavkaSkupina9, Odberatel19, IDPolozkaObjednavky13, IDObjednavka19, IDProdukt26, IDSkupina14, IDDodavatel9, IDOdberatel9})
        '
        'UltraDataSource7
        '
        WorkStateID7.DataType = GetType(Integer)
        Me.UltraDataSource7.Band.Columns.AddRange(New Object() {KodSkupiny11, NazevSkupiny12, Znacka15, DatumObjednavky12, Cislo14, MJObjednat11, ObjednavkaSkupina12, Odberatel20, IDPolozkaObjednavky15, IDObjednavka21, IDProdukt28, IDSkupina16, IDDodavatel12, IDOdberatel12, ObjednavkaPoznamka13, CustomerInfo110, CustomerInfo210, CustomerInfo310, Zavedl9, WorkStateID7})
        '
        'UltraDataSource8
        '
        WorkStateID9.DataType = GetType(Integer)
        Me.UltraDataSource8.Band.Columns.AddRange(New Object() {IDPolozkaObjednavky17, IDObjednavka23, IDProdukt32, CustomerInfo114, CustomerInfo214, CustomerInfo315, IDSkupina18, IDDodavatel18, IDOdberatel18, KodSkupiny15, NazevSkupiny16, Znacka18, Cislo17, DatumObjednavky16, Odberatel22, MJObjednat12, ObjednavkaPoznamka15, ObjednavkaSkupina10, Zavedl12, WorkStateID9})
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 3, 14, 0, 0, 0, 0)
        Me.IFormMainBar1.DateTo = New Date(2016, 3, 14, 0, 0, 0, 0)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.All
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(1054, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.CurrentMonth
        Me.IFormMainBar1.TabIndex = 7
        Me.IFormMainBar1.Text = "Návrhář objednávek (pro odběratele)"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'IFormSplitter1
        '
        Me.IFormSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.IFormSplitter1.Location = New System.Drawing.Point(253, 35)
        Me.IFormSplitter1.Name = "IFormSplitter1"
        Me.IFormSplitter1.RestoreExtent = 0
        Me.IFormSplitter1.Size = New System.Drawing.Size(6, 608)
        Me.IFormSplitter1.TabIndex = 8
        Me.IFormSplitter1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'CtlVzhled1
        '
        Appearance1Rp.BackColor = System.Drawing.Color.Transparent
        Appearance1Rp.BackColor2 = System.Drawing.Color.Transparent
        Appearance1Rp.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1Rp.BorderColor = System.Drawing.Color.Transparent
        Appearance1Rp.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance1Rp.FontData.SizeInPoints = 8.0!
        Appearance1Rp.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1Rp.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance1Rp.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1Rp.TextHAlignAsString = "Center"
        Appearance1Rp.TextVAlignAsString = "Middle"
        Me.CtlVzhled1.Appearance = Appearance1Rp
        Me.CtlVzhled1.BackColor = System.Drawing.Color.Transparent
        Me.CtlVzhled1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CtlVzhled1.Grid = Nothing
        Me.CtlVzhled1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.CtlVzhled1.HiddenColumns = ""
        Me.CtlVzhled1.Location = New System.Drawing.Point(75, 217)
        Me.CtlVzhled1.Name = "CtlVzhled1"
        Me.CtlVzhled1.Size = New System.Drawing.Size(75, 22)
        Me.CtlVzhled1.TabIndex = 8
        '
        'frmOrderManagerCustomers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1054, 643)
        Me.Controls.Add(Me.frmOrderManager_Fill_Panel)
        Me.Controls.Add(Me.IFormSplitter1)
        Me.Controls.Add(Me.pnFilters)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "frmOrderManagerCustomers"
        Me.Text = "Návrh objednávky - odběratelé"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmOrderManager_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.frmOrderManager_Fill_Panel.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ClientArea.PerformLayout()
        Me.ClientArea_Fill_Panel.ResumeLayout(False)
        CType(Me.cboStavZpracovani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmObjednat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnFilters.ResumeLayout(False)
        Me.pnFilterBrands.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.lstFilterBrands, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.chkHideBranchUnderMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkrytBezCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVybraneStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSeparateGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSeparate1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSeparate2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSeparate3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
