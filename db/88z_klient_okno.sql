-- 020 main window's telephone panes (dpPhoneLines): what a line may do in others' calls
-- (Core.PBX.UI.CanListen/CanWhisper/CanBarge) and the call requests the exchange's helper server
-- carries out (RequestListenCall, RequestWhisperCall, RequestPickupCall, RequestTransferCall).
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
