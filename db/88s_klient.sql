-- 020 IxleZa.7.Client: the main window's scheduled-tasks pane (dpTaskScheduller) lists the task
-- sets the user may run (GLOBAL_Tasks_AllowedUsers), the average run time of finished runs
-- (GLOBAL_Tasks_History) and, for EDI tasks, the supplier (GLOBAL_Tasks.EDI_IDPartner); 046's
-- list of a supplier's EDI tasks (ctlEDIAutomatedTasks) their centre and what they fetch, and its
-- task editor (frmEDITask) the rest of the task as it saves and reloads it: orders, invoices taken
-- as delivery notes and paired, days back, centre and warehouse filters (text, 20 characters),
-- target and negative-document warehouses, error behaviour, sending orders and reinvoicing.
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
    EDI_GetInvoices int NULL, EDI_AutoCommit int NULL, EDI_FromOrders int NULL, EDI_InvoiceAsDelivery int NULL,
    EDI_InvoiceAutoPair int NULL, EDI_DaysBack int NULL, EDI_FilterBranch nvarchar(20) NULL,
    EDI_FilterWhs nvarchar(20) NULL, EDI_BaseIDSklad int NULL, EDI_Negative int NULL, EDI_NegativeIDSklad int NULL,
    EDI_ErrBehavior int NULL, EDI_SendOrders int NULL, EDI_AutoReinvoice int NULL, EDI_AutoReinvoiceIDCustomer int NULL,
    EDI_AutoReinvoiceIDCustomerBranch int NULL, EDI_AutoReinvoiceCurrencyOption int NULL
GO
