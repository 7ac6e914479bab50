' Reads and writes a fixed set of string settings, each stored as one row of the
' EDI_SETTINGS_Pohoda table. Each property is tied to one hard-coded SET_ID from 3000 to 3021.
' Every getter and setter first calls VerifySetID so a row for its ID exists. It then runs a
' single SELECT or UPDATE on the shared Core.NETCore.Database.Connection and passes the command to
' Core.NETCore.Database.Close. Nothing is cached, so each read or write costs two round trips and
' always sees the current table contents.
Namespace Settings.Export.Symfonia
    ''' <summary>
    ''' Holds only shared members, so callers use it without creating an instance. The brackets let
    ''' the class be named Shared, which is otherwise a Visual Basic keyword.
    ''' </summary>
    Public Class [Shared]

        ''' <summary>Skupina států kontaktu (a_Ciselnik_CIS_SkupinyStatu.ID): tuzemsko, EU, ostatní.</summary>
        Public Enum Location
            ''' <summary>
            ''' The numbers are set explicitly, so reordering the members keeps their values.
            ''' Changing a number breaks the link to IDs already stored elsewhere.
            ''' </summary>
            S = 1
            WDT = 2
            DEX = 3
        End Enum

        ''' <summary>
        ''' Sets the pattern every property below repeats: the getter returns the trimmed SET_VALUE
        ''' of its row and the setter overwrites that row. IDs must stay unique across the class,
        ''' because two properties with the same number would read and write the same row.
        ''' </summary>
        Public Shared Property KontoWN As String
            Get
                ' The key lives in a local used both for VerifySetID and in the SQL text. The
                ' getter and setter each carry their own copy of the literal, so changing a key
                ' means editing both and keeping them equal.
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3000
                ' Runs before the SELECT so that a row for the key exists. For a key never
                ' written, the read then finds the row VerifySetID just inserted instead of
                ' finding nothing.
                VerifySetID(ID)
                ' The integer is concatenated into the query text, so ID 3000 yields "where
                ' SET_ID=3000". The nolock hint lets SQL Server read the row without waiting on
                ' locks held by concurrent writers.
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                ' ExecuteScalar returns the first column of the first row. Appending an empty
                ' string turns a Nothing result into text before Trim runs. Trim removes outer
                ' spaces, so a stored "  604 " comes back as "604".
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                ' The setter uses the same key as the getter. VerifySetID must run before the
                ' UPDATE, because an UPDATE that matches no row changes nothing and raises no
                ' error, so a first write to a missing key would be silently lost.
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3000
                VerifySetID(ID)
                ' The value passes through CorrectSQLString and is wrapped in single quotes. It is
                ' stored untrimmed and only the getter trims, so writing " 604" and reading it
                ' back yields "604".
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3001, one above KontoWN, with the same verify, query and close steps. Only the
        ''' key differs.
        ''' </summary>
        Public Shared Property KontoWNWaluta As String
            Get
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3001
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3001
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3002. As in every property here, the getter and setter repeat the literal
        ''' separately, so both must change together.
        ''' </summary>
        Public Shared Property KontoMA As String
            Get
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3002
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand

                Dim ID As Integer = 3002
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3003 with the same verify-then-query order. Reading and writing this key never
        ''' touches the row of any other property.
        ''' </summary>
        Public Shared Property KontoMAVat As String
            Get
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3003
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand

                Dim ID As Integer = 3003
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3004. This is the last key of the first run whose names reappear with a Prijate
        ''' suffix further down.
        ''' </summary>
        Public Shared Property KontoMAZahranicni As String
            Get
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3004
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get
            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand

                Dim ID As Integer = 3004
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Transport, Logistic and Samochod each appear twice. The plain names use IDs 3005 to 3007
        ''' and the ID-suffixed names use 3008 to 3010, so each name maps to two separate rows.
        ''' </summary>
        Public Shared Property KontoMATransport As String
            Get
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3005
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand

                Dim ID As Integer = 3005
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3006. It is paired by name with KontoMALogisticID at 3009, but the two rows are
        ''' stored independently.
        ''' </summary>
        Public Shared Property KontoMALogistic As String
            Get
                Dim Cmd As SqlClient.SqlCommand

                Dim ID As Integer = 3006
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand

                Dim ID As Integer = 3006
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3007. This is the last of the three plain names before the ID-suffixed block
        ''' starts at 3008.
        ''' </summary>
        Public Shared Property KontoMASamochod As String
            Get
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3007
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand

                Dim ID As Integer = 3007
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3008, three above KontoMATransport at 3005. Nothing in this class keeps the two
        ''' rows consistent with each other.
        ''' </summary>
        Public Shared Property KontoMATransportID As String
            Get
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3008
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3008
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3009, the ID-suffixed partner of KontoMALogistic at 3006. It is read and written
        ''' on its own.
        ''' </summary>
        Public Shared Property KontoMALogisticID As String
            Get
                Dim Cmd As SqlClient.SqlCommand

                Dim ID As Integer = 3009
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3009
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3010, which closes the block of ID-suffixed keys. It is three above
        ''' KontoMASamochod at 3007.
        ''' </summary>
        Public Shared Property KontoMASamochodID As String
            Get
                Dim Cmd As SqlClient.SqlCommand

                Dim ID As Integer = 3010
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3010
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3011, the key just before the Prijate block. As elsewhere, the value is trimmed
        ''' only on read.
        ''' </summary>
        Public Shared Property TrescOpis As String
            Get
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3011
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3011
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property


        'Přijaté
        Public Shared Property KontoWNPrijate As String
            Get
                ' Uses ID 3012, the first of keys 3012 to 3017. Their names repeat KontoWN,
                ' KontoWNWaluta, KontoMA, KontoMAVat, KontoMAZahranicni and TrescOpis with a
                ' Prijate suffix. The earlier keys 3000 to 3004 and 3011 are separate rows, so
                ' writing one leaves its counterpart unchanged.
                Dim Cmd As SqlClient.SqlCommand

                Dim ID As Integer = 3012
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand

                Dim ID As Integer = 3012
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3013, the Prijate counterpart of KontoWNWaluta at 3001. The difference between
        ''' the two keys is twelve.
        ''' </summary>
        Public Shared Property KontoWNWalutaPrijate As String
            Get
                Dim Cmd As SqlClient.SqlCommand

                Dim ID As Integer = 3013
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3013
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3014, the Prijate counterpart of KontoMA at 3002. The steps are the same as
        ''' every other getter and setter.
        ''' </summary>
        Public Shared Property KontoMAPrijate As String
            Get
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3014
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand

                Dim ID As Integer = 3014
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3015, the Prijate counterpart of KontoMAVat at 3003. Each access still issues
        ''' the VerifySetID batch first.
        ''' </summary>
        Public Shared Property KontoMAVatPrijate As String
            Get
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3015
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand

                Dim ID As Integer = 3015
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3016, the Prijate counterpart of KontoMAZahranicni at 3004. This completes the
        ''' run of offset-twelve pairs.
        ''' </summary>
        Public Shared Property KontoMAZahranicniPrijate As String
            Get
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3016
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand

                Dim ID As Integer = 3016
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3017, whose counterpart TrescOpis sits at 3011. This pair is six apart, not
        ''' twelve, so the Prijate keys cannot be computed by a fixed offset from their partners.
        ''' </summary>
        Public Shared Property TrescOpisPrijate As String
            Get
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3017
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3017
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Keys 3018 to 3021 begin here. They are handled like every other key: stored and returned
        ''' as plain strings, with no validation beyond trimming on read.
        ''' </summary>
        Public Shared Property txtWNWntNT As String
            Get
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3018
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3018
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3019, immediately after txtWNWntNT. The same two round trips happen per read or
        ''' write.
        ''' </summary>
        Public Shared Property txtWNWntBT As String
            Get
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3019
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3019
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3020. As with all keys, a write followed by a read returns the written text with
        ''' outer spaces removed.
        ''' </summary>
        Public Shared Property txtMAWntNT As String
            Get
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3020
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3020
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Uses ID 3021, the highest key in this class. A new setting needs a number no property
        ''' uses yet, or it will share a row with an existing one.
        ''' </summary>
        Public Shared Property txtMAWntBT As String
            Get
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3021
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Core.NETCore.Database.Connection)
                Dim Vysl As String
                Vysl = Trim(cmd.ExecuteScalar & "")
                Core.NETCore.Database.Close(cmd)
                Return Vysl
            End Get

            Set(value As String)
                Dim Cmd As SqlClient.SqlCommand
                Dim ID As Integer = 3021
                VerifySetID(ID)
                cmd = New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(value) & "' where SET_ID=" & ID, Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            End Set
        End Property

        ''' <summary>
        ''' Creates the row for ID when none exists and leaves an existing row untouched. Calling it
        ''' before every access therefore costs only an extra round trip and never overwrites a
        ''' stored value. DefaultValue is written only on insert, and no caller in this class passes
        ''' it, so newly created rows take the optional default.
        ''' </summary>
        Public Shared Sub VerifySetID(ID As Integer, Optional DefaultValue As String = "")
            Dim Cmd As SqlClient.SqlCommand
            ' The existence check and the INSERT are sent as one batch; for ID 3000 the text reads
            ' "IF NOT EXISTS(... SET_ID=3000) BEGIN INSERT ... SELECT 3000,'...' END". The default
            ' goes through CorrectSQLString with a second argument of 50 before it is quoted.
            Cmd = New SqlClient.SqlCommand("IF NOT EXISTS(SELECT * FROM EDI_SETTINGS_Pohoda WHERE  SET_ID=" & ID & ") " &
                "BEGIN INSERT INTO EDI_SETTINGS_Pohoda (SET_ID,SET_VALUE)  SELECT " & ID & ",'" & Core.NETCore.Database.CorrectSQLString(DefaultValue, 50) & "' " &
                "END ", Core.NETCore.Database.Connection)
            ' Runs the batch. When the row already exists, the INSERT branch is skipped and the
            ' table is unchanged, so repeated calls for the same ID do not add rows.
            cmd.ExecuteNonQuery()
            ' Close is called on this command as on every query in the class. The caller's own
            ' SELECT or UPDATE then builds a fresh command on the same connection.
            Core.NETCore.Database.Close(cmd)
        End Sub

    End Class
End Namespace
