' Edits one row of IOS_PravidlaParovaci, identified by the rule ID passed to the constructor. The
' constructor stores the rule and supplier IDs, sets the open mode and calls Nacist. Nacist reads
' the row and passes its ID_Vyrobce and Typ to FillVyrobci and FillPravidla, which fill and
' preselect both combos, and then sets the text boxes. On save, every field is written back with
' one UPDATE keyed on the same rule ID, taking the type letter from SelectedRule and the contact
' from the stored supplier ID.
Imports Ixleza.Controls
Imports Core.NETCore.UI
Imports Ixleza.Controls.Enums
Imports Core.NETCore
Imports System.ComponentModel
Imports System.Data.SqlClient


Public Class FDParovaciPravidlo
    ''' <summary>
    ''' Both IDs hold -1 only until the constructor overwrites them. Every query here is keyed on
    ''' iIDPravidlo, and iIDSupplier is written into ID_Kontakt on save.
    ''' </summary>
    Private iIDPravidlo As Integer = -1
    Private iIDSupplier As Integer = -1
    Sub New(ByVal IDPravidlo As Integer, ByVal IDSupplier As Integer, ByVal Mode As OpenModeList)

        ' This call is required by the designer.
        InitializeComponent()

        iIDPravidlo = IDPravidlo
        iIDSupplier = IDSupplier
        Me.OpenMode = Mode

        ' Nacist must follow InitializeComponent because it fills the combos and text boxes that
        ' call creates.
        Nacist()

    End Sub

    Private Sub Nacist()

        Dim Cmd As New SqlCommand
        Dim RD As SqlDataReader = Nothing

        Cmd.Connection = Database.Connection

        Try

            Cmd.CommandText = "SELECT * FROM IOS_PravidlaParovaci WHERE ID=" & iIDPravidlo
            RD = Cmd.ExecuteReader

            ' When no row has this ID, neither combo is filled and the text boxes keep their
            ' designer values.
            If RD.Read Then

                ' A NULL ID_Vyrobce becomes an empty string, and Val turns that into 0. That
                ' matches no brand unless one has id 0, so "<not set>" stays selected.
                FillVyrobci(CInt(Val(RD("ID_Vyrobce") & "")))
                FillPravidla(Trim(RD("Typ") & ""))

                txtPreklad.Text = Trim(RD("Preklad") & "")
                txtVzor.Text = Trim(RD("Vzor") & "")
                txtPoznamka.Text = Trim(RD("Poznamka") & "")

            End If

            RD.Close()

        Catch ex As Exception

            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally

            Database.Close(RD, Cmd)

        End Try

    End Sub

    Private Sub FillPravidla(ByVal SelectedID As String)

        cboPravidlo.Items.Clear()



        cboPravidlo.Items.Add(IOS.IOS.PravidlaParovaci.Individualni, "i - Individuální")
        cboPravidlo.Items.Add(IOS.IOS.PravidlaParovaci.Skupinove, "s - Skupinové")
        cboPravidlo.Items.Add(IOS.IOS.PravidlaParovaci.DleDodavatele, "d - Dle dodavatele")

        ' Index 0 (Individualni) is the fallback; the loop below moves the selection only when the
        ' mapped value is found.
        cboPravidlo.SelectedIndex = 0


        Dim iPravidlo As IOS.IOS.PravidlaParovaci
        iPravidlo = IOS.IOS.PravidlaParovaci.Individualni

        ' Any Typ other than "i", "s" or "d", including an empty one, falls back to Individualni;
        ' for example, "x" selects "i - Individuální".
        Select Case SelectedID
            Case "i"
                iPravidlo = IOS.IOS.PravidlaParovaci.Individualni
            Case "s"
                iPravidlo = IOS.IOS.PravidlaParovaci.Skupinove
            Case "d"
                iPravidlo = IOS.IOS.PravidlaParovaci.DleDodavatele
        End Select

        Dim I As Integer
        For I = 0 To cboPravidlo.Items.Count - 1
            If cboPravidlo.Items(I).DataValue = iPravidlo Then
                cboPravidlo.SelectedIndex = I
                Exit For
            End If
        Next
    End Sub

    Private ReadOnly Property SelectedRule() As String
        Get
            ' Numeric values 1, 2 and 3 become the letters "i", "s" and "d" stored in Typ, and any
            ' other value also yields "i".
            Select Case CInt(cboPravidlo.SelectedItem.DataValue)
                Case 1
                    Return "i"
                Case 2
                    Return "s"
                Case 3
                    Return "d"
            End Select
            Return "i"
        End Get
    End Property

    Private Sub FillVyrobci(ByVal SelectdID As Integer)

        Dim Cmd As New SqlCommand
        Dim RD As SqlDataReader = Nothing

        Cmd.Connection = Database.Connection

        Try

            cboVyrobce.Items.Clear()
            ' The -1 entry means no manufacturer, and it is what is saved as ID_Vyrobce while it
            ' stays selected.
            cboVyrobce.Items.Add(-1, "<not set>")

            Cmd.CommandText = "select TecDoc_id as ID_Vyrobce, Name as Nazev from TecDoc_Brands order by Nazev"
            RD = Cmd.ExecuteReader

            While RD.Read

                ' Each item's value is the brand's TecDoc id and its text is "id - name", sorted
                ' by name.
                cboVyrobce.Items.Add(RD("ID_Vyrobce"), RD("ID_Vyrobce") & " - " & RD("Nazev"))

            End While

            cboVyrobce.SelectedIndex = 0

            For i% = 0 To cboVyrobce.Items.Count - 1
                If cboVyrobce.Items(i).DataValue = SelectdID Then
                    cboVyrobce.SelectedIndex = i
                    Exit For
                End If
            Next

        Catch ex As Exception

            ' Errors in this method go to a message box rather than to ErrorHandler as in the
            ' other methods.
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & System.Reflection.MethodBase.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation, Nothing, "")

        Finally

            Database.Close(RD, Cmd)

        End Try

    End Sub

    Private Sub FDParovaciPravidlo_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled


        Dim Cmd As New SqlCommand

        Cmd.Connection = Database.Connection

        Try

            ' Deletes the row keyed on iIDPravidlo whenever the form raises OnDeleteNewCanceled.
            Cmd.CommandText = "DELETE IOS_PravidlaParovaci WHERE ID=" & iIDPravidlo
            Cmd.ExecuteNonQuery()

        Catch ex As Exception

            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally

            Database.Close(Cmd)

        End Try

    End Sub

    Private Sub FDParovaciPravidlo_OnSaveForm() Handles Me.OnSaveForm

        Dim Cmd As New SqlCommand
        Cmd.Connection = Database.Connection

        Try

            ' The tab pairs only separate SQL tokens. Each text field goes through
            ' CorrectSQLStringRaw with 100 as its second argument before being quoted. ID_Vyrobce
            ' takes the selected brand's value, which is -1 for "<not set>".
            Cmd.CommandText = "UPDATE" & vbTab & vbTab & "IOS_PravidlaParovaci SET" & _
                                vbTab & vbTab & "ID_Kontakt=" & iIDSupplier & "," & _
                                vbTab & vbTab & vbTab & "Typ='" & SelectedRule & "', " & _
                                vbTab & vbTab & vbTab & "ID_Vyrobce=" & cboVyrobce.SelectedItem.DataValue & ", " & _
                                vbTab & vbTab & vbTab & "Poznamka='" & Database.CorrectSQLStringRaw(txtPoznamka.Text, 100) & "', " & _
                                vbTab & vbTab & vbTab & "Preklad='" & Database.CorrectSQLStringRaw(txtPreklad.Text, 100) & "', " & _
                                vbTab & vbTab & vbTab & "Vzor='" & Database.CorrectSQLStringRaw(txtVzor.Text, 100) & "' " & _
                                "WHERE" & vbTab & vbTab & "ID=" & iIDPravidlo

            Cmd.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally
            Database.Close(Cmd)
        End Try
    End Sub

    Private Sub FDParovaciPravidlo_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        ' No field is checked, so this handler never blocks the save.
        Valid = True
    End Sub

End Class
