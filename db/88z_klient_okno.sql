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
