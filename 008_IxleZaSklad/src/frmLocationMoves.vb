' Passes the IDSklad and IDSkupina given to the constructor on to CtlLocationMoves1.Nacist, both
' when the form is created and on each later Nacist call.
Imports Ixleza.Controls

Public Class frmLocationMoves
    Dim iIDSklad As Integer = -1
    Dim iIDSkupina As Integer = -1
    Public Sub New(ByVal IDSklad As Integer, ByVal IDSkupina As Integer)
        InitializeComponent()
        Me.iIDSklad = IDSklad
        Me.iIDSkupina = IDSkupina
        ' Runs after InitializeComponent, which creates CtlLocationMoves1.
        Nacist()
    End Sub
    Public Sub Nacist()
        CtlLocationMoves1.Nacist(Me.iIDSklad, Me.iIDSkupina)
    End Sub
End Class
