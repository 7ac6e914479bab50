' Gives each bank and statement-format combination a fixed integer code. None (-1) means no format
' is selected. Values are explicit and leave gaps, so adding a member never renumbers the others.
Option Explicit On
Imports System.Xml.Serialization

Public Enum e_Banky
    None = -1
    CitiBank_CZ_csv_ver0=0
    CitiBank_CZ_csv_ver1 = 1
    CitiBank_CZ_csv_ver2 = 2
    CitiBank_SK_txt_Ver0 = 10
    CitiBank_SK_csv_Ver0 = 11
    CSOB_CZ_slk_Ver0 = 15
    CSOB_CZ_GPC_Ver0 = 16
    CSOB_SK_Business_Ver0 = 17
    E_Banka_ABO_GPC = 18
    UniCredit_SK_ABO_GPC = 19
    KomercniBanka_BEST = 20
    CS_ABO_GPC = 21
    VUB_ABO_GPC = 22
    TATRA_SEPA = 23
    CSOB_CZ_GPC_Ver2 = 24
    FIO_GPC = 25
    BKS_MT940_STA = 26
    BNP_PL_CSV = 27
    CSOB_SK_SEPA = 28
    KomercniBanka_ABO_GPC = 29
End Enum
