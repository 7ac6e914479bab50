Namespace NETCore.Payments.Enums
''' <summary>
''' Forma uhrady (ID_FormaUhrady) a druhy seznamu forem uhrady.
''' </summary>
Public Enum PaymentTypes
    ''' <summary>Hotove.</summary>
    Cash = 1
    All = -1
    Hotove = 1
    BankTransfer = 2
    Prevodem = BankTransfer
    DopravniSluzba = 3
    ''' <summary>Factoringova smlouva.</summary>
    FactoringContract = 5
    Zapocet = 4
    ' Kontaktni centrum (016): popisek formy uhrady partnera.
    CashMoney = Cash
    Transfers = BankTransfer
    ' Jak je jmenuji okna prijatych dokladu (009).
    Doklad = All
    Prijata = All
    Recieved = All
    ' Vychozi forma uhrady v editorech vydanych dokladu (052): paragon hotove, ostatni prevodem.
    Vydej = Cash
    ReceivedInvoice = BankTransfer
    FaktureZalohova = BankTransfer
    Incoming = BankTransfer
    Pohledavka = BankTransfer
    ' Jak je jmenuje realizace objednavek (053 FrmVydejObjednavekInfo).
    Prevodni_prikaz = BankTransfer
    Platba_v_hotovosti = Cash
    ' Jak je jmenuje uzavreni kosiku (016 frmFinishBasket).
    Bank = BankTransfer
End Enum
End Namespace
