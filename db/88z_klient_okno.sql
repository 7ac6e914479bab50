-- 020 main window's telephone panes (dpPhoneLines): what a line may do in others' calls
-- (Core.PBX.UI.CanListen/CanWhisper/CanBarge) and the call requests the exchange's helper server
-- carries out (RequestListenCall, RequestWhisperCall, RequestBargeCall, RequestPickupCall, RequestTransferCall).
ALTER TABLE NETCOM_PhoneLines ADD CanListen int NULL, CanWhisper int NULL, CanBarge int NULL
GO

CREATE TABLE PHONE_CallRequests (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Line int NULL,
    Target nvarchar(100) NULL,
    Request nvarchar(20) NULL,
    ID_Uzivatel int NULL,
    Datum datetime NULL
)
GO

-- Whether a user may switch the warehouse in the main window (Core.NETCore.Users.User.PovolitZmenuSkladu).
ALTER TABLE UZIVATELE ADD PovolitZmenuSkladu int NULL
GO

-- A centre's colour scheme for the main window's header (Core.NETCore.Strediska.UI.BranchScheme).
ALTER TABLE PROVOZOVNY_CIS_Strediska ADD ColorScheme int NULL
GO

-- The telephone panes' code lists, a line's state (dpPhoneLines: Current_StateID; 0 idle,
-- 1 ringing, 2 dialling, 3 in a call) and a call's direction (dpPhoneCalls: ID_Smer; 1 incoming,
-- 2 outgoing), with what the panes read of a line (its current call, which lines the pane
-- watches, in what order, calls waiting in the group) and of a call (CallTime: TimeSpan ticks).
CREATE TABLE NETCOM_PhoneLines_CIS_State (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Text nvarchar(50) NULL
)
GO

CREATE TABLE NETCOM_PhoneLines_CIS_SmerHovoru (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Text nvarchar(50) NULL
)
GO

ALTER TABLE NETCOM_PhoneLines ADD
    Current_StateID int NULL,
    Current_IDKontakt int NULL,
    Current_IDProvozovna int NULL,
    Current_IDOsoba int NULL,
    Current_UserID int NULL,
    Current_CallerID nvarchar(50) NULL,
    Typ int NULL,
    RingStart datetime NULL,
    DialStart datetime NULL,
    CallStart datetime NULL,
    CallID int NULL,
    IsLoggedInGroup int NULL,
    DND int NULL,
    Is_Controled int NULL,
    Is_Active int NULL,
    SortIndex int NULL,
    WaitingCalls int NULL
GO

ALTER TABLE NETCOM_PhoneLines_Log ADD CallTime bigint NULL
GO
