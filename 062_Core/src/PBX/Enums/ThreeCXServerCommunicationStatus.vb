Namespace PBX.Enums
''' <summary>
''' Stav pozadavku na stazeni nahravky hovoru (PHONE_CallsRecords.DownloadCallRecordRequest);
''' -1 (NULL) = zadny pozadavek.
''' </summary>
Public Enum ThreeCXServerCommunicationStatus
    ''' <summary>Pozadavek odeslan, nahravka se stahuje z ustredny.</summary>
    DownloadInProgress = 1
    ''' <summary>Nahravka je ulozena v PHONE_CallsRecords.CallRecord.</summary>
    Downloaded = 3
End Enum
End Namespace
