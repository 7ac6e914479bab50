Public Class frmSerialNumAdd

    Public Sub New(ByVal ID As Integer, ByVal IDSkupina As Integer, ByVal IDDoklad As Integer, ByVal IDDodavatel As Integer, ByVal isReadOnly As Boolean)

        ' Toto volání je vyžadováno návrháři.
        InitializeComponent()
        ' AX_SerialNum1 is created in InitializeComponent, so loading must come after it.
        AX_SerialNum1.Nacist(ID, IDSkupina, IDDoklad, IDDodavatel)
        ' Replaces the designer default of isReadOnly = False.
        AX_SerialNum1.isReadOnly = isReadOnly


        ' Přidejte sem jakýkoli kód inicializace po volání InitializeComponent().

    End Sub

End Class
