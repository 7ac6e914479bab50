Imports System.ComponentModel
Namespace PropertyTranslate
Public Class UI
    ''' <summary>
    ''' Get the values from an enumeration and return a string array
    ''' holding the customized description variables
    ''' </summary>
    ''' <param name="T">Type of enumeration</param>
    ''' <returns>Array of String</returns>
    ''' <remarks>Use this array to add values to an arbitrary control</remarks>
    Public Shared Function GetEnumDescriptions(ByVal T As Type) As String()

        Try

            ' A type that is not an enumeration yields an empty array rather than an error; a null
            ' type still throws.
            If Not T.IsEnum Then Return New String() {}

            ' --- for each enum value create a property combo value
            Dim a As Array = [Enum].GetValues(T)
            Dim vals As New List(Of String)()
            For Each i As Object In a
                ' Order follows Enum.GetValues, which sorts by value.
                vals.Add(GetEnumDescription(CType(i, [Enum])))
            Next

            Return vals.ToArray()

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Shared Function GetEnumDescription(ByVal EnumConstant As [Enum]) As String
        Try

            ' The constant must be a named member: an undefined or combined value has no field, so
            ' fi is Nothing and the next line throws.
            Dim fi As System.Reflection.FieldInfo = EnumConstant.GetType().GetField(EnumConstant.ToString())

            Dim aattr() As DescriptionAttribute = DirectCast(fi.GetCustomAttributes(GetType(DescriptionAttribute), False), DescriptionAttribute())

            If aattr.Length > 0 Then
                ' Only the first Description is used, passed through TSaver.TranslateObject;
                ' members without one show their untranslated name.
                Return TSaver.TranslateObject(aattr(0).Description)
            Else
                Return EnumConstant.ToString()
            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Shared Sub FillEnumCombo(ByRef cmb As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByRef T As Type, Optional ByVal DefaultValue As String = "0", _
                                    Optional ByVal SortStyle As Infragistics.Win.ValueListSortStyle = Infragistics.Win.ValueListSortStyle.None)
        Try
            cmb.Items.Clear()

            ' --- table to hold the values

            Dim ProblemsTable As String = ""

            Dim a As Array = [Enum].GetValues(T)
            Dim vals As New List(Of String)()

            ' --- for each enum value create a property combo value
            For Each i As Object In a
                ' Item value is the numeric enum value, so values outside Integer range throw
                ' OverflowException.
                cmb.Items.Add(CInt(i), GetEnumDescription(CType(i, [Enum])))
            Next

            ' --- check if any rows were added
            If cmb.Items.Count > 0 Then
                ' DefaultValue and SortStyle are applied only when the enum had members; an empty
                ' enum leaves the combo cleared.
                cmb.Value = DefaultValue

                ' --- sort the values if required
                cmb.SortStyle = SortStyle

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Shared Sub FillEnumValueList(ByRef data As Infragistics.Win.ValueList, ByRef T As Type)


        Try
            data.ValueListItems.Clear()

            ' --- table to hold the values

            Dim ProblemsTable As String = ""

            Dim a As Array = [Enum].GetValues(T)
            Dim vals As New List(Of String)()

            Dim aInt As Integer

            ' --- for each enum value create a property combo value
            For Each i As Object In a
                aInt = CInt(i)
                data.ValueListItems.Add(aInt, GetEnumDescription(CType(i, [Enum])))
            Next

            ' --- check if any rows were added
            If data.ValueListItems.Count > 0 Then
                ' Always starts on the first item; no default can be passed.
                data.SelectedIndex = 0
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Shared Sub FillEnumListView(ByRef lv As IListView, ByRef T As Type, ByVal DefaultIndex As Integer)
        Try
            lv.Items.Clear()
            ' --- table to hold the values

            Dim ProblemsTable As String = ""

            Dim a As Array = [Enum].GetValues(T)
            Dim vals As New List(Of String)()

            ' --- for each enum value create a property combo value
            For Each i As Object In a

                Dim itm As New Infragistics.Win.UltraWinListView.UltraListViewItem
                itm.Key = CType(i, [Enum]).ToString
                itm.Value = GetEnumDescription(CType(i, [Enum])).ToString
                lv.Items.Add(itm)

                ' DefaultIndex is compared with the numeric enum value, not the item's position;
                ' if nothing matches, nothing is selected.
                If CInt(i) = DefaultIndex Then
                    itm.Activate()
                    lv.SelectedItems.Add(itm)
                End If


            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


End Class
End Namespace
