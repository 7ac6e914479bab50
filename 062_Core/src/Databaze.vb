''' <summary>Databaze, na kterou prikaz IxlezaSQLCommand miri (ExecuteNonQuery); vse je jedna databaze (jako pocet opakovani: 0).</summary>
Public Enum Databaze
    CurrentConnection = 0
End Enum
