' Builds an offset (zápočet) proposal for one customer from the DOKLADY documents that are not yet
' paid. It splits them into liabilities (ID_TypDokladu=1 or ID_DruhDokladu=8) and receivables
' (ID_TypDokladu=2 with ID_DruhDokladu<>8), and those two sets cannot overlap. Three proposal
' modes either add everything or add one side whole and fill up the other side greedily. Every
' chosen document goes through AddItem, which looks up its signed amount with GetCastkaDokladu and
' writes a DOKLADY_Zapocty row linked to i_ID_Zapocet. The OK button picks the mode, so the caller
' must set both ID fields before showing the form.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports System.Data.SqlClient

Public Class FrmNavrhar

    ''' <summary>
    ''' The numeric values 1 and 2 are written straight into DOKLADY_Zapocty.ID_Typ by AddItem, so
    ''' changing them changes the stored data.
    ''' </summary>
    Public Enum TypZobr
        Zavazky = 1
        Pohledavky = 2
    End Enum
    ''' <summary>
    ''' Both IDs start at -1 and are concatenated into SQL as they are, so with the defaults the
    ''' queries match ID_Kontakt=-1 and the rows get ID_Zapocet=-1.
    ''' </summary>
    Public i_ID_Zakaznik As Integer = -1
    Public i_ID_Zapocet As Integer = -1

    ''' <summary>
    ''' Adds every unpaid liability and then every unpaid receivable of the customer, with no
    ''' balancing between them.
    ''' </summary>
    Public Sub NavrhVse()
        ' The nested derived tables keep the OR inside the customer's own documents, and they
        ' apply Je_Uhrazeno=0 to both branches of the OR.
        Dim cmD As New SqlClient.SqlCommand("SELECT * from (SELECT * from (SELECT * from DOKLADY WHERE " & _
                                            "     ID_Kontakt=" & i_ID_Zakaznik & " " & _
                                            "            ) DTBL1 WHERE  " & _
                                            "    ID_TypDokladu=1 OR " & _
                                            "           ID_DruhDokladu=8 " & _
                                            "           ) DTBL2 WHERE " & _
                                            "     Je_Uhrazeno=0 ", Connection)

        Dim drD As SqlDataReader = cmD.ExecuteReader
        Do While drD.Read()
            Call AddItem(Val(drD.Item("ID") & ""), TypZobr.Zavazky)
        Loop
        Database.Close(drD, cmD)

        ' This is the complement of the liability filter for type 2, so a type-2 document with
        ' ID_DruhDokladu=8 counts as a liability only.
        cmD = New SqlClient.SqlCommand("SELECT * from (SELECT * from (SELECT * from DOKLADY WHERE " & _
                                        "     ID_Kontakt=" & i_ID_Zakaznik & " " & _
                                        "            ) DTBL1 WHERE  " & _
                                        "    ID_TypDokladu=2 AND " & _
                                        "           ID_DruhDokladu<>8 " & _
                                        "           ) DTBL2 WHERE " & _
                                        "     Je_Uhrazeno=0 ", Connection)

        drD = cmD.ExecuteReader
        Do While drD.Read()
            Call AddItem(Val(drD.Item("ID") & ""), TypZobr.Pohledavky)
        Loop
        Database.Close(drD, cmD)
    End Sub

    ''' <summary>
    ''' Adds all of the customer's liabilities, then adds receivables only while their running total
    ''' stays below the liability total.
    ''' </summary>
    Public Sub NavrhProZavazky()
        Dim cmD As New SqlClient.SqlCommand("SELECT * from (SELECT * from (SELECT * from DOKLADY WHERE " & _
                                            "     ID_Kontakt=" & i_ID_Zakaznik & " " & _
                                            "            ) DTBL1 WHERE  " & _
                                            "    ID_TypDokladu=1 OR " & _
                                            "           ID_DruhDokladu=8 " & _
                                            "           ) DTBL2 WHERE " & _
                                            "     Je_Uhrazeno=0 ", Connection)
        Dim SumOne As Double
        Dim drD As SqlDataReader = cmD.ExecuteReader
        Do While drD.Read()
            Call AddItem(Val(drD.Item("ID") & ""), TypZobr.Zavazky)
            SumOne = SumOne + GetCastkaDokladu(Val(drD.Item("ID") & ""), TypZobr.Zavazky)
        Loop
        ' Liability amounts come back non-positive from GetCastkaDokladu, so negating the sum
        ' gives a positive target. For example, -100 and -50 give 150.
        SumOne = SumOne * (-1)
        Database.Close(drD, cmD)

        cmD = New SqlClient.SqlCommand("SELECT * from (SELECT * from (SELECT * from DOKLADY WHERE " & _
                                        "     ID_Kontakt=" & i_ID_Zakaznik & " " & _
                                        "            ) DTBL1 WHERE  " & _
                                        "    ID_TypDokladu=2 AND " & _
                                        "           ID_DruhDokladu<>8 " & _
                                        "           ) DTBL2 WHERE " & _
                                        "     Je_Uhrazeno=0 ", Connection)
        Dim SumTwo As Double

        drD = cmD.ExecuteReader
        Do While drD.Read()
            Dim Part As Double = GetCastkaDokladu(Val(drD.Item("ID") & ""), TypZobr.Pohledavky)
            ' This is a greedy pass in the order the rows are read, using a strict less-than. With
            ' a target of 150 and receivables 80, 60 and 30, the first two are added (80, then
            ' 140) and 30 is skipped because 170 is not below 150. A receivable that would hit 150
            ' exactly is also skipped.
            If SumTwo + Part < SumOne Then
                Call AddItem(Val(drD.Item("ID") & ""), TypZobr.Pohledavky)
                SumTwo = SumTwo + GetCastkaDokladu(Val(drD.Item("ID") & ""), TypZobr.Pohledavky)
            End If
        Loop
        Database.Close(drD, cmD)
    End Sub

    ''' <summary>
    ''' This mirrors NavrhProZavazky: all receivables are added, and their summed amounts become the
    ''' target for the liabilities.
    ''' </summary>
    Public Sub NavrhProPohledavky()
        Dim cmD As New SqlClient.SqlCommand("SELECT * from (SELECT * from (SELECT * from DOKLADY WHERE " & _
                                            "     ID_Kontakt=" & i_ID_Zakaznik & " " & _
                                            "            ) DTBL1 WHERE  " & _
                                            "    ID_TypDokladu=2 AND " & _
                                            "           ID_DruhDokladu<>8 " & _
                                            "           ) DTBL2 WHERE " & _
                                            "     Je_Uhrazeno=0 ", Connection)

        Dim SumOne As Double
        Dim drD As SqlDataReader = cmD.ExecuteReader
        Do While drD.Read()
            Call AddItem(Val(drD.Item("ID") & ""), TypZobr.Pohledavky)
            SumOne = SumOne + GetCastkaDokladu(Val(drD.Item("ID") & ""), TypZobr.Pohledavky)
        Loop
        Database.Close(drD, cmD)

        cmD = New SqlClient.SqlCommand("SELECT * from (SELECT * from (SELECT * from DOKLADY WHERE " & _
                                        "     ID_Kontakt=" & i_ID_Zakaznik & " " & _
                                        "            ) DTBL1 WHERE  " & _
                                        "    ID_TypDokladu=1 OR " & _
                                        "           ID_DruhDokladu=8 " & _
                                        "           ) DTBL2 WHERE " & _
                                        "     Je_Uhrazeno=0 ", Connection)

        Dim SumTwo As Double

        drD = cmD.ExecuteReader
        Do While drD.Read()
            ' The liability amount is flipped to positive so it can be compared with the positive
            ' receivable total. For example, -40 becomes 40.
            Dim Part As Double = GetCastkaDokladu(Val(drD.Item("ID") & ""), TypZobr.Zavazky) * (-1)
            If SumTwo + Part < SumOne Then
                Call AddItem(Val(drD.Item("ID") & ""), TypZobr.Zavazky)
                SumTwo = SumTwo + GetCastkaDokladu(Val(drD.Item("ID") & ""), TypZobr.Zavazky) * (-1)
            End If
        Loop
        Database.Close(drD, cmD)
        SumTwo = SumTwo * (-1)

    End Sub

    ''' <summary>
    ''' Records one document in the current offset, storing its signed amount as Castka_Puvodni.
    ''' </summary>
    Private Sub AddItem(ByVal IDDoklad As Integer, ByVal Typ As TypZobr)
        Dim castka As Double = GetCastkaDokladu(IDDoklad, Typ)
        Dim IDZapDoklad As Integer = NewID("DOKLADY_Zapocty")
        ' This updates the DOKLADY_Zapocty row whose ID NewID returned. The enum is concatenated
        ' as its number.
        Dim cm As New SqlClient.SqlCommand("UPDATE DOKLADY_Zapocty" & _
                                                       " SET" & _
                                                       " ID_Typ=" & Typ & "," & _
                                                       " ID_Zapocet=" & i_ID_Zapocet & "," & _
                                                       " ID_Doklad=" & IDDoklad & "," & _
                                                       " Castka_Puvodni=" & cSQLnum(castka) & _
                                                       " where ID=" & IDZapDoklad, Connection)
        cm.ExecuteNonQuery()
        Database.Close(cm)
    End Sub

#Region "Dokumenty"
    ''' <summary>
    ''' Returns the document's Castka, with positive amounts negated when Typ is Zavazky. It returns
    ''' 0 when the document is missing or any error occurs, and that error is passed to
    ''' ErrorHandler.
    ''' </summary>
    Private Function GetCastkaDokladu(ByVal ID As Integer, ByVal Typ As TypZobr) As Double
        Try
            Dim cmD As New SqlClient.SqlCommand("SELECT Castka from DOKLADY where" & _
                                                " ID=" & ID, Connection)
            Dim drD As SqlDataReader = cmD.ExecuteReader()
            If drD.Read Then
                GetCastkaDokladu = cSysnum(drD.Item("Castka") & "")
                ' Liabilities are always returned as zero or negative, which the sign handling in
                ' the proposal methods depends on. For example, 250 becomes -250, while -30 stays
                ' -30.
                If Typ = TypZobr.Zavazky And GetCastkaDokladu > 0 Then
                    GetCastkaDokladu = cSysnum(drD.Item("Castka") & "") * (-1)
                End If
            Else
                GetCastkaDokladu = 0
            End If
            Database.Close(drD, cmD)
        Catch ex As Exception
            GetCastkaDokladu = 0
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Function
#End Region

#Region "Buttony"
    ''' <summary>
    ''' Each option is checked on its own, so every mode whose option is checked runs, in this
    ''' order.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If OptAll.Checked Then NavrhVse()
        If OptProZavazky.Checked Then NavrhProZavazky()
        If OptProPohledavky.Checked Then NavrhProPohledavky()
        ' OK is returned even when no option was checked and nothing was added.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

End Class
