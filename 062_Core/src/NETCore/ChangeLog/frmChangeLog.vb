' Shows the change log with its date, user, record type and number, change type and old and new
' values. It joins to the user table for the user's name. A list opened through the parameterless
' constructor shows the whole log, and the two-argument constructor limits it to one record.
Namespace NETCore.ChangeLog
''' <summary>
''' Zaznam zmen (SYSTEM_ChangeLog): kdy, kdo, u jakeho zaznamu (druh a ID) a co se zmenilo
''' (popis, puvodni a nova hodnota). Seznam se jen prohlizi a hleda v textu a obdobi.
''' </summary>
Public Class frmChangeLog
    Inherits SeznamTabulkyForm

    Public Sub New()
        ' With the ID DESC order, the newest entries come first.
        MyBase.New("Záznam změn", Razeni:="ID DESC")
        ' The date filter works on Datum, and text search covers the description, the user and
        ' both values.
        IxlezaCaption1.ViewDate = True
        IxlezaCaption1.AddSearchColumn("Popis", "Popis")
        IxlezaCaption1.AddSearchColumn("Uživatel", "Uzivatel")
        IxlezaCaption1.AddSearchColumn("Původní hodnota", "OldValue")
        IxlezaCaption1.AddSearchColumn("Nová hodnota", "NewValue")
        IxlezaCaption1.AddDateColumn("Datum", "Datum")
    End Sub

    Protected Overrides Function Dotaz() As String
        ' The filter is added only for a record ID above 0. The default of -1 leaves the whole
        ' log. Both values are integers, so they are concatenated straight into the SQL.
        Return "SELECT L.ID, L.Datum, U.Uzivatel, L.RecordType, L.ID_Record, L.ChangeType, L.Popis, L.OldValue, L.NewValue " &
               "FROM SYSTEM_ChangeLog L LEFT JOIN std_Uzivatele U ON U.ID=L.ID_Uzivatel" &
               If(iIDRecord > 0, " WHERE L.RecordType=" & CInt(iRecordType) & " AND L.ID_Record=" & iIDRecord, "")
    End Function

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        With e.Layout.Bands(0)
            .Columns("ID").Hidden = True
            ' Changes are shown to the minute.
            .Columns("Datum").Format = "dd.MM.yyyy HH:mm"
            .Columns("Uzivatel").Header.Caption = "Uživatel"
            ' RecordType and ChangeType show the stored numbers, which are not turned into names
            ' here.
            .Columns("RecordType").Header.Caption = "Druh záznamu"
            .Columns("ID_Record").Header.Caption = "Záznam"
            .Columns("ChangeType").Header.Caption = "Změna"
            .Columns("OldValue").Header.Caption = "Původní hodnota"
            .Columns("NewValue").Header.Caption = "Nová hodnota"
        End With
    End Sub

    Private ReadOnly iRecordType As Enums.RecordTypes = Enums.RecordTypes.NotSet
    Private ReadOnly iIDRecord As Integer = -1

    ''' <summary>Jen zmeny zaznamu IDRecord druhu RecordType.</summary>
    Public Sub New(ByVal RecordType As Enums.RecordTypes, ByVal IDRecord As Integer)
        ' Me.New() sets up the title, sort and search columns first, and then the filter fields
        ' are set.
        Me.New()
        iRecordType = RecordType
        iIDRecord = IDRecord
    End Sub
End Class
End Namespace
