' Edits one SMERNICE row, whose ID the caller puts in the form's Tag. The caller sets Layer and
' AddNewMode, then calls Nacist, which fills CboTrida with candidate parents and loads the row
' into the controls. The candidates are std_TridySmernic rows for layer 1, or SMERNICE rows with
' ID_Vrstva one lower for layers 2–4. Ulozit writes the controls back to the same row, and BtnOK
' closes the dialog only when m_Ulozeno shows that the save finished. Changing NumericUpDown1
' resets Layer and rebuilds the parent list.
Imports Core
Imports Ixleza.Controls
Imports ADODB

Public Class FrmAddSmernice

    ''' <summary>
    ''' When True, Nacist leaves the parent selection alone and Ulozit stamps Datum with the server
    ''' date.
    ''' </summary>
    Public AddNewMode As Boolean = False
    ''' <summary>
    ''' Set only by Ulozit and read by BtnOK_Click to decide whether the dialog may close.
    ''' </summary>
    Private m_Ulozeno As Boolean = False
#Region "Properties"
    Private m_ID_Parent As Integer
    ''' <summary>
    ''' The setter ignores values of 0 or less, so the stored ID keeps its previous value, which
    ''' starts at 0.
    ''' </summary>
    Public Property p_Parent() As Integer
        Get
            Return m_ID_Parent
        End Get
        Set(ByVal New_Parent As Integer)
            If New_Parent > 0 Then
                m_ID_Parent = New_Parent
            End If
        End Set
    End Property

    Private m_Vrstva As Integer
    ''' <summary>
    ''' Same guard as p_Parent: setting 0 or a negative leaves the layer unchanged.
    ''' </summary>
    Public Property Layer() As Integer
        Get
            Return m_Vrstva
        End Get
        Set(ByVal New_Vrstva As Integer)
            If New_Vrstva > 0 Then
                m_Vrstva = New_Vrstva
            End If
        End Set
    End Property
#End Region
    Public Sub Nacist()
        Dim rs As New ADODB.Recordset
        'Nadřazené položky
        If m_Vrstva > 1 Then
            ' The list must be filled before Set_cboParent runs below, or no item could be
            ' selected.
            Nacist_Smernice(m_Vrstva)
        ElseIf m_Vrstva = 1 Then
            Nacist_TridySmernic()
        End If

        'Načte konkrétní položky
        rs.Open("SELECT * from SMERNICE where ID=" & Val(Tag), CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not rs.EOF Then
            TxtNazev.Text = Trim(rs.Fields("Nazev").Value & "")
            TxtPopis.Text = Trim(rs.Fields("Text").Value & "")
            TxtKod.Text = Trim(rs.Fields("Kod").Value & "")
            ' Setting the value can raise NumericUpDown1_ValueChanged, which rebuilds the list for
            ' the same layer. Set_cboParent still runs afterwards, so the selection survives.
            If m_Vrstva > 0 And m_Vrstva < 5 Then
                NumericUpDown1.Value = m_Vrstva
            End If
            ' A null Je_Zruseno becomes "" and Val gives 0, so the box is left unchecked.
            If Val(rs.Fields("Je_Zruseno").Value & "") = 1 Then
                ChkZruseno.Checked = True
            Else
                ChkZruseno.Checked = False
            End If
            If Not AddNewMode Then
                ' A null ID_Parent gives 0, which selects nothing unless an item has DataValue 0.
                Set_cboParent(CInt(Val(Trim(rs.Fields("ID_Parent").Value & ""))))
            End If
        End If

        rs.Close()
        rs = Nothing
    End Sub


    Private Sub Nacist_TridySmernic()
        Dim rs As New ADODB.Recordset
        CboTrida.Items.Clear()
        rs.Open("SELECT * FROM std_TridySmernic ORDER BY Kod", CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockReadOnly)
        While Not rs.EOF
            Dim cboItem As New Infragistics.Win.ValueListItem
            ' Val returns a Double, so Set_cboParent converts DataValue with CInt before
            ' comparing.
            cboItem.DataValue = Val(rs.Fields("ID").Value)
            cboItem.DisplayText = Trim(rs.Fields("Kod").Value & "") & " " & Trim(rs.Fields("Nazev").Value & "")
            CboTrida.Items.Add(cboItem)
            cboItem = Nothing
            rs.MoveNext()
        End While
        rs.Close()
        rs = Nothing
    End Sub
    Private Sub Nacist_Smernice(ByVal VrstvaID As Integer)
        Dim rs As New ADODB.Recordset
        If VrstvaID > 0 And VrstvaID < 5 Then
            CboTrida.Items.Clear()
            ' For example, VrstvaID 3 lists rows with ID_Vrstva 2. Outside 1–4 the existing items
            ' are kept as they are.
            rs.Open("SELECT * FROM SMERNICE WHERE ID_Vrstva=" & VrstvaID - 1 & " ORDER BY Kod", CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockReadOnly)
            While Not rs.EOF
                Dim cboItem As New Infragistics.Win.ValueListItem
                cboItem.DataValue = Val(rs.Fields("ID").Value)
                cboItem.DisplayText = Trim(rs.Fields("Kod").Value & "") & " " & Trim(rs.Fields("Nazev").Value & "")
                CboTrida.Items.Add(cboItem)
                cboItem = Nothing
                rs.MoveNext()
            End While
            rs.Close()
        End If
        rs = Nothing
    End Sub
    Private Sub Set_cboParent(ByVal parentID As Integer)
        ' The loop does not stop at a match, so the last matching item stays selected.
        For i As Integer = 0 To CboTrida.Items.Count - 1
            If CInt(CboTrida.Items(i).DataValue) = parentID Then
                CboTrida.SelectedIndex = i
            End If
        Next
    End Sub

    Public Sub Ulozit()
        m_Ulozeno = False
        Try
            Dim rs As New ADODB.Recordset
            ' A non-numeric Tag gives ID 0. The dynamic, optimistic cursor is what lets rs.Update
            ' write the row.
            rs.Open("SELECT * from SMERNICE where ID=" & Val(Tag), CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If Not rs.EOF Then
                rs.Fields("Nazev").Value = TxtNazev.Text
                rs.Fields("Text").Value = TxtPopis.Text
                rs.Fields("Kod").Value = TxtKod.Text
                ' If nothing is selected this throws, the catch shows the error, and m_Ulozeno
                ' stays False.
                rs.Fields("ID_Parent").Value = Val(CboTrida.SelectedItem.DataValue)
                rs.Fields("ID_Vrstva").Value = m_Vrstva 'ID vrstvy
                If ChkZruseno.Checked Then
                    rs.Fields("Je_Zruseno").Value = 1
                Else
                    rs.Fields("Je_Zruseno").Value = 0
                End If
                If AddNewMode Then
                    rs.Fields("Datum").Value = Global.Core.DateTime.ServerDateTime.ServerDate
                End If
                rs.Update()
            End If
            rs.Close()
            rs = Nothing
            ' Reached only without an exception. This includes the case where no row matched and
            ' nothing was written.
            m_Ulozeno = True
        Catch ex As Exception
            UI.MsgboxTranslated(ex.ToString, MsgBoxStyle.OkOnly, Nothing, "")
        End Try


    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Ulozit()
        ' The designer gives BtnOK DialogResult OK, so a failed save clears it to keep the dialog open.
        If Not m_Ulozeno Then
            Me.DialogResult = Windows.Forms.DialogResult.None
            Return
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub BtnCis_DPH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCis_DPH.Click
        If CboTrida.SelectedItem Is Nothing Then Return
        Dim frm As New frmAddRoot
        ' Passes the selected parent's ID through Tag before Nacist, the same convention this form
        ' uses. Nothing happens if no parent is selected.
        frm.Tag = Val(CboTrida.SelectedItem.DataValue)
        frm.Nacist()
        frm.ShowDialog()
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' The layer is taken from the control's new value and the list is rebuilt from it.
        Layer = CInt(NumericUpDown1.Value)
        If m_Vrstva > 1 Then
            Nacist_Smernice(m_Vrstva)
        ElseIf m_Vrstva = 1 Then
            Nacist_TridySmernic()
        End If
    End Sub
End Class
