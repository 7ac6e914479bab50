''' <summary>
''' Prikaz SQL s kratsim casovym limitem, jak ho casti volaji (Core.IxlezaSQLCommand): je to
''' Core.Shared.IxlezaSQLCommand z 038, ktery bez zadaneho spojeni bere spojeni databaze
''' (NETCore.Database.Connection); casti ho tak rovnou spousti.
''' </summary>
Public Class IxlezaSQLCommand
    Inherits Global.Core.Shared.IxlezaSQLCommand
    Public Sub New()
        MyBase.New("", NETCore.Database.Connection)
    End Sub
    Public Sub New(cmdText As String)
        MyBase.New(cmdText, NETCore.Database.Connection)
    End Sub
    Public Sub New(cmdText As String, connection As SqlConnection)
        MyBase.New(cmdText, connection)
    End Sub

    ''' <summary>Druh prikazu, ktery casti predavaji ExecuteNonQuery (jako pocet opakovani: 0, jeden pokus).</summary>
    Public Enum ExecuteType
        Insert = 0
        Update = 0
        Delete = 0
    End Enum

    ''' <summary>Databaze, na kterou prikaz miri; vse je jedna databaze (jako pocet opakovani: 0).</summary>
    Public Enum enumDatabases
        CommonDB = 0
    End Enum

    ''' <summary>
    ''' Prikaz SQL, jak ho spousti cast Ceny (043) s pozadavkem na transakci: jeho davka jde na server
    ''' jednim volanim; transakci nikdo z volajicich nepotvrzuje, proto se zde neotevira.
    ''' </summary>
    Public Sub New(cmdText As String, UseTransaction As Boolean, Isolation As System.Data.IsolationLevel)
        MyBase.New(cmdText, NETCore.Database.Connection)
    End Sub

End Class
