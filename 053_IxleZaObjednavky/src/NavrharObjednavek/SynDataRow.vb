' Holds one product row made of two parts: fixed stock figures in the St_ properties, and one
' DYN_Cols entry for each supplier in the Vyrobci passed to the constructor. Supplier entries are
' found by supplier ID through the default Item property. DYN_Cols_String turns these entries into
' text and rebuilds them from text, writing back through Item so that only IDs already present get
' filled.
Namespace NavrharObjednavek
Public Class SynDataRow
    Private iVyrobci As NavrharObjednavek.Vyrobci
    Public ReadOnly Property Vyrobci As NavrharObjednavek.Vyrobci
        Get
            Return iVyrobci
        End Get
    End Property

    Sub New(Vyrobci As Vyrobci)
        iVyrobci = Vyrobci

        ' Uses the same spare-slot pattern as Data, so with three suppliers iDyn_Col has four
        ' slots, and slots 0 to 2 carry the supplier IDs in Vyrobci order.
        ReDim Preserve iDyn_Col(0)
        Dim mDC As DYN_Cols
        For a As Integer = 0 To Vyrobci.Pocet - 1
            ReDim Preserve iDyn_Col(iDyn_Col.Length)
            mDC = New DYN_Cols
            mDC.IDDodavatel = Vyrobci.Item(a).ID
            iDyn_Col(iDyn_Col.Length - 2) = mDC
        Next
    End Sub

    Private iDyn_Col() As DYN_Cols

    ''' <summary>
    ''' Searches by supplier ID, not by position. The getter returns the first match, or a new
    ''' DYN_Cols that is not stored, so changes to that object never reach the row. The setter
    ''' overwrites every matching entry and does nothing when the ID is absent.
    ''' </summary>
    Default Property Item(ByVal IDDodavatel As Integer) As DYN_Cols
        Get
            Dim mRet As New DYN_Cols
            For a As Integer = 0 To iDyn_Col.Length - 1
                If iDyn_Col(a).IDDodavatel = IDDodavatel Then Return iDyn_Col(a)
            Next
            Return mRet
        End Get
        Set(value As DYN_Cols)
            For a As Integer = 0 To iDyn_Col.Length - 1
                If iDyn_Col(a).IDDodavatel = IDDodavatel Then iDyn_Col(a) = value
            Next
        End Set
    End Property

    Public Property DYN_Cols_String As String
        Get
            ' Writes the first Pocet entries as ten fields joined by "#ITEM#", with each record
            ' ending in "#NEXT#", for example ID#ITEM#price#ITEM#...#ITEM#True#NEXT#. TypCeny is
            ' written as its integer value and Valid as True or False.
            Dim mRet As String = ""
            For a As Integer = 0 To iVyrobci.Pocet - 1
                mRet &= iDyn_Col(a).IDDodavatel
                mRet &= "#ITEM#" & iDyn_Col(a).Cena
                mRet &= "#ITEM#" & iDyn_Col(a).Skladem
                mRet &= "#ITEM#" & iDyn_Col(a).Min
                mRet &= "#ITEM#" & iDyn_Col(a).Max
                mRet &= "#ITEM#" & iDyn_Col(a).Mena.ID
                mRet &= "#ITEM#" & iDyn_Col(a).Mena.Nazev
                mRet &= "#ITEM#" & iDyn_Col(a).Mena.Zkratka
                mRet &= "#ITEM#" & CInt(iDyn_Col(a).TypCeny)
                mRet &= "#ITEM#" & iDyn_Col(a).Valid.ToString
                mRet &= "#NEXT#"
            Next
            Return mRet
        End Get
        Set(value As String)
            Dim mRet() As String = Split(value, "#NEXT#")
            ' The trailing "#NEXT#" leaves an empty last piece after Split, so the loop stops one
            ' short of it. An empty input gives a single piece and no iterations, which leaves
            ' every entry untouched.
            For a As Integer = 0 To mRet.Length - 2
                Dim mdat() As String = Split(mRet(a), "#ITEM#")
                Dim mDC As New DYN_Cols
                mDC.IDDodavatel = mdat(0)
                ' Cena is taken only when the parsed value is positive; zero or a negative value
                ' keeps the default of the new DYN_Cols.
                If Core.NETCore.Database.cSysnum(mdat(1) & "") > 0 Then mDC.Cena = Core.NETCore.Database.cSysnum(mdat(1) & "")
                mDC.Skladem = Core.NETCore.Database.cSysnum(mdat(2) & "")
                mDC.Min = Core.NETCore.Database.cSysnum(mdat(3) & "")
                mDC.Max = Core.NETCore.Database.cSysnum(mdat(4) & "")

                mDC.Mena.ID = Val(mdat(5) & "")
                mDC.Mena.Nazev = Trim(mdat(6) & "")
                mDC.Mena.Zkratka = Trim(mdat(7) & "")
                mDC.TypCeny = Trim(mdat(8) & "")
                ' Accepts "1" or "True" in any case, which matches the True written by the getter;
                ' any other text sets Valid to False.
                If Trim(mdat(9) & "") = "1" OrElse String.Equals(Trim(mdat(9) & ""), "True", StringComparison.OrdinalIgnoreCase) Then
                    mDC.Valid = CBool(True)
                Else
                    mDC.Valid = False
                End If
                ' Stores through the Item setter keyed by the record's supplier ID, so a record
                ' whose ID is not among this row's suppliers is dropped.
                Me(mdat(0)) = mDC

            Next
        End Set
    End Property


    Public Enum ColKeys
        iSt_IDProdukt
        iSt_KodZbozi
        iSt_Nazev
        iSt_MJ_Skladem
        iSt_MJ_Min
        iSt_MJ_Max
        iSt_MJ_Prodej
        iSt_Pocet_Prodej
        iSt_MJ_NaCeste
        iSt_MJ_Poptavka_Presna
        iSt_MJ_Poptavka_Orientacni
        iSt_Result_Dodavatel
    End Enum

    Private iSt_IDProdukt As Integer
    Public Property St_IDProdukt As Integer
        Get
            Return iSt_IDProdukt
        End Get
        Set(value As Integer)
            iSt_IDProdukt = value
        End Set
    End Property

    Private iSt_KodZbozi As String
    Public Property St_KodZbozi As String
        Get
            Return iSt_KodZbozi
        End Get
        Set(value As String)
            iSt_KodZbozi = value
        End Set
    End Property

    Private iSt_Nazev As String
    Public Property St_Nazev As String
        Get
            Return iSt_Nazev
        End Get
        Set(value As String)
            iSt_Nazev = value
        End Set
    End Property

    Private iSt_MJ_Skladem As Double
    Public Property St_MJ_Skladem As Double
        Get
            Return iSt_MJ_Skladem
        End Get
        Set(value As Double)
            iSt_MJ_Skladem = value
        End Set
    End Property

    ''' <summary>
    ''' The backing field is Integer although the property is Double, so the setter rounds to a
    ''' whole number using half-to-even rounding: 2.7 stores 3 and 2.5 stores 2. St_MJ_Max behaves
    ''' the same way.
    ''' </summary>
    Private iSt_MJ_Min As Integer
    Public Property St_MJ_Min As Double
        Get
            Return iSt_MJ_Min
        End Get
        Set(value As Double)
            iSt_MJ_Min = value
        End Set
    End Property

    Private iSt_MJ_Max As Integer
    Public Property St_MJ_Max As Double
        Get
            Return iSt_MJ_Max
        End Get
        Set(value As Double)
            iSt_MJ_Max = value
        End Set
    End Property

    Private iSt_MJ_Prodej As Double
    Public Property St_MJ_Prodej As Double
        Get
            Return iSt_MJ_Prodej
        End Get
        Set(value As Double)
            iSt_MJ_Prodej = value
        End Set
    End Property

    Private iSt_Pocet_Prodej As Integer
    Public Property St_Pocet_Prodej As Integer
        Get
            Return iSt_Pocet_Prodej
        End Get
        Set(value As Integer)
            iSt_Pocet_Prodej = value
        End Set
    End Property

    Private iSt_MJ_NaCeste As Double
    Public Property St_MJ_NaCeste As Double
        Get
            Return iSt_MJ_NaCeste
        End Get
        Set(value As Double)
            iSt_MJ_NaCeste = value
        End Set
    End Property

    Private iSt_MJ_Poptavka_Presna As Double
    Public Property St_MJ_Poptavka_Presna As Double
        Get
            Return iSt_MJ_Poptavka_Presna
        End Get
        Set(value As Double)
            iSt_MJ_Poptavka_Presna = value
        End Set
    End Property

    Private iSt_MJ_Poptavka_Orientacni As Double
    Public Property St_MJ_Poptavka_Orientacni As Double
        Get
            Return iSt_MJ_Poptavka_Orientacni
        End Get
        Set(value As Double)
            iSt_MJ_Poptavka_Orientacni = value
        End Set
    End Property

    ''' <summary>
    ''' Holds a strVyrobci, the same type as the entries kept by Vyrobci.
    ''' </summary>
    Private iSt_Result_Dodavatel As strVyrobci
    Property St_Result As strVyrobci
        Get
            Return iSt_Result_Dodavatel
        End Get
        Set(value As strVyrobci)
            iSt_Result_Dodavatel = value
        End Set
    End Property


End Class

End Namespace
