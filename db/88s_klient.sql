-- 020 IxleZa.7.Client: the main window's scheduled-tasks pane (dpTaskScheduller) lists the task
-- sets the user may run (GLOBAL_Tasks_AllowedUsers), the average run time of finished runs
-- (GLOBAL_Tasks_History) and, for EDI tasks, the supplier (GLOBAL_Tasks.EDI_IDPartner); 046's
-- list of a supplier's EDI tasks (ctlEDIAutomatedTasks) their centre and what they fetch.
CREATE TABLE GLOBAL_Tasks_AllowedUsers (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDTask int NULL,
    IDUser int NULL
)
GO
CREATE TABLE GLOBAL_Tasks_History (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDTaskSet int NULL,
    DateStart datetime NULL,
    DateFinish datetime NULL
)
GO
ALTER TABLE GLOBAL_Tasks ADD EDI_IDPartner int NULL, EDI_IDStredisko int NULL, EDI_GetDeliveryNotes int NULL,
    EDI_GetInvoices int NULL, EDI_AutoCommit int NULL
GO
