Namespace NETCore.Project.Enums
''' <summary>
''' Posledni akce ukolu (PROJECT_Items.IDState; 0 = nenastaveno). Seznamy ukolu ji znaji pod
''' ruznymi jmeny; jmena jedne hodnoty stoji na jednom radku.
''' </summary>
Public Enum TasktStates
    NotSet = 0 : undefined = 0
    [New] = 1 : New_created = 1 : TaskCreated = 1
    Request = 2 : Actions_undefined = 2 : Reported = 2
    PaymentConfirmed = 3 : Chargement_confirmed = 3
    PromisedForSupport = 4 : Info_SentApprove = 4 : Accepted = 4
    WaitingForSupport = 5 : Info_Approve = 5 : CanceledOnHold = 5
    Approoved = 6 : generalerror_TITLE = 6 : StateActions_ManagerTaskApproved = 6
    Changed = 7 : Record_changed = 7 : TaskChanged = 7
End Enum
End Namespace
