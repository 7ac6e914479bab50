' Stand-in for Infragistics.Win small values (DefaultableInteger, Margins) and the link that
' copies an Appearance onto a Windows Forms control; written from what the project's files call.
Imports System.ComponentModel

Namespace Infragistics.Win

    ''' <summary>An integer that may be left at its default (-1).</summary>
    Public Structure DefaultableInteger
        Private _value As Integer, _set As Boolean
        Public Sub New(value As Integer)
            _value = value : _set = True
        End Sub
        Public ReadOnly Property IsDefault As Boolean
            Get
                Return Not _set
            End Get
        End Property
        Public ReadOnly Property Value As Integer
            Get
                Return If(_set, _value, -1)
            End Get
        End Property
        Public Shared ReadOnly Property [Default] As DefaultableInteger
            Get
                Return New DefaultableInteger
            End Get
        End Property
        Public Shared Widening Operator CType(v As Integer) As DefaultableInteger
            Return New DefaultableInteger(v)
        End Operator
        Public Shared Narrowing Operator CType(v As DefaultableInteger) As Integer
            Return v.Value
        End Operator
        Public Overrides Function ToString() As String
            Return Value.ToString
        End Function
    End Structure

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class Margins
        Public Sub New()
        End Sub
        Public Sub New(left As Integer, top As Integer, right As Integer, bottom As Integer)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
        Public Sub Reset()
            Left = 0 : Top = 0 : Right = 0 : Bottom = 0
        End Sub
    End Class

    ''' <summary>Keeps an appearance and copies its values onto a control whenever it or they change.</summary>
    Public Class AppearanceHolder
        Private ReadOnly _target As Control
        Private _value As Appearance
        Public Sub New(target As Control)
            _target = target
        End Sub
        Public Property Value As Appearance
            Get
                If _value Is Nothing Then
                    _value = New Appearance
                    AddHandler _value.PropertyChanged, AddressOf Apply
                End If
                Return _value
            End Get
            Set(v As Appearance)
                If _value IsNot Nothing Then RemoveHandler _value.PropertyChanged, AddressOf Apply
                _value = If(v, New Appearance)
                AddHandler _value.PropertyChanged, AddressOf Apply
                Apply(Nothing, Nothing)
            End Set
        End Property
        Private Sub Apply(sender As Object, e As EventArgs)
            _value.ApplyTo(_target)
            Dim img = TryCast(_value.Image, Image)
            If img IsNot Nothing Then
                If TypeOf _target Is Label Then CType(_target, Label).Image = img
                If TypeOf _target Is ButtonBase Then CType(_target, ButtonBase).Image = img
            End If
        End Sub
    End Class

End Namespace
