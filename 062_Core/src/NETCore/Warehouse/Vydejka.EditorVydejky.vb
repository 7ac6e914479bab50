Imports System.Data.SqlClient
Namespace NETCore.Warehouse
''' <summary>
''' Vydejky: clenove, ktere vola editor vydejky (052 Vydejka, ctlPolozkyVydejky, frmZmenaKurzuVydejka).
''' Kde Core.Shared (038) drzi tentyz vypocet, vola se ten.
''' </summary>
Partial Public Class Vydejka

    ''' <summary>Typ vydaneho dokladu (DOKLADY.ID_TypDokladu), na nejz se vydejky fakturuji (052 frmVydejka_Editor).</summary>
    Public Const TypDokladu_Vydejka As Integer = Doklady.Vydane.Enums.Typy.Vydane

    ''' <summary>Jak se pri zmene kurzu prepocitaji castky polozek (cisla jako Core.Shared ZpusbZmenyKurzu).</summary>
    Public Enum ZpusbZmenyKurzu
        NechatCastkyVCizi = 1
        PrepocitatCastkyNaZaklMenu = 2
    End Enum

    ''' <summary>Odpoved dialogu pri odstraneni polozky: obnovit objednavku, neobnovit, nebo nic nedelat.</summary>
    Public Enum DeleteItemDialog
        Cancel = 0
        DontRestore = 1
        Restore = 2
    End Enum

    ''' <summary>Vydejka ma polozky urcene k zapisu na sklad, ktere jeste zapsane nejsou.</summary>
    Public Shared Function MaPolozkyKPrijmuti(ByVal ID As Integer) As Boolean
        Return [Shared].NETCore.Sklad.Vydejka.MaPolozkyKPrijmuti(ID)
    End Function

    ''' <summary>Smaze polozky vydejky, ktere dosud nejsou zapsane na sklad.</summary>
    Public Shared Sub DeleteUnSavedItems(ByVal ID As Integer)
        Prikaz("DELETE FROM DOKLADY_Polozky WHERE ID_Prijemka=@P0 AND isnull(PrijmutoNaSklad,0)=0", ID)
    End Sub

    ''' <summary>Smaze koncept nove vydejky (neulozenou vydejku) s jejimi polozkami; koncept se skladem nepohnul.</summary>
    Public Shared Sub DeleteConcept(ByVal ID As Integer)
        Prikaz("DELETE FROM DOKLADY_Polozky WHERE ID_Prijemka=@P0", ID)
        Prikaz("DELETE FROM DOKLADY_Prijemky WHERE ID=@P0", ID)
    End Sub

    ''' <summary>Vydejka je stornovana nebo je sama storno dokladem.</summary>
    Public Shared Function IsStornoDocumentSimple(ByVal ID As Integer) As Boolean
        Return Val(Prikaz("SELECT count(*) FROM DOKLADY_Prijemky WHERE ID=@P0 AND (isnull(Je_Storno,0)=1 OR isnull(StornoDocument,0)=1)", ID) & "") > 0
    End Function

    ''' <summary>Castka vydejky v zakladni mene: soucet polozek po sleve.</summary>
    Public Shared Function Castka(ByVal ID As Integer) As Double
        Return [Shared].NETCore.Sklad.Vydejka.Castka(ID)
    End Function

    ''' <summary>Prida k polozce IDPolozka jeji retezene sluzby, zbozi a priplatky (ze skladu relace).</summary>
    Public Shared Function AddChainedItem(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDVydejka As Integer, ByVal IDPolozka As Integer, ByVal ZapsatZbozi As Boolean) As Integer
        Return [Shared].NETCore.Sklad.Vydejka.AddChainedItem(IDVydejka, IDPolozka, ZapsatZbozi, Session.IDSklad)
    End Function

    ''' <summary>Datum vydejky lezi v uzamcenem obdobi.</summary>
    Public Shared Function IsPeriodLocked(ByVal ID As Integer) As Boolean
        Dim d As Object = Datum(ID)
        Return d IsNot Nothing AndAlso Periody.Overovani.Uzamceno(CDate(d))
    End Function

    ''' <summary>Zepta se, zda se pri odstraneni polozky ma obnovit objednavka, z niz polozka vznikla.</summary>
    Public Shared Function UIRenewOrderOnDeleteDialog() As DeleteItemDialog
        Select Case Ixleza.Controls.UI.MsgboxTranslated("Obnovit po odstranění položky objednávku, ze které vznikla?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, Nothing, "")
            Case MsgBoxResult.Yes
                Return DeleteItemDialog.Restore
            Case MsgBoxResult.No
                Return DeleteItemDialog.DontRestore
        End Select
        Return DeleteItemDialog.Cancel
    End Function

    ''' <summary>Prepocita nevyfakturovane polozky vydejky novym kurzem a zapise kurz do vydejky.</summary>
    Public Shared Function PrepocetPolozekKurzem(ByVal IDVydejka As Integer, ByVal Zpusob As ZpusbZmenyKurzu, ByVal KurzNovy As Double) As Boolean
        Return [Shared].NETCore.Sklad.Vydejka.PrepocetPolozekKurzem(IDVydejka, CType(CInt(Zpusob), [Shared].NETCore.Sklad.Vydejka.ZpusbZmenyKurzu), KurzNovy)
    End Function
End Class
End Namespace
