' Numbers the settings sections and the bank account print options.
Namespace Setting.Enums
''' <summary>
''' Section codes are banded by prefix, but declaration order is not numeric; for example, PS_Sidlo
''' 22 comes before PS_Provozovna 20, and UZ_ 10 to 12 come late, so check all values before adding
''' one.
''' </summary>
Public Enum SectionList
  Licence = 1
  CiselneRady = 2


  MN_Manager = 5

  PS_Sidlo = 22
  PS_Provozovna = 20
  PS_Strediska = 21

  SP_ProduktoveKarty = 31
  SP_SkladoveKarty = 32
  SP_PrijemVydej = 33
  SP_Sklady = 34


  DF_MenyKurzy = 41
  DF_PrijateDoklady = 42
  DF_VydaneDoklady = 43
  DF_ZavazkyPohledavky = 44
  DF_AutomatickaFakturace = 45
  DF_AutomatickePolozky = 46

  DF_ZpusobyPlatby = 47

  OB_Dodavatel = 131
  OB_Odberatel = 132

  BP_BankovniUcty = 51
  BP_Banka = 52
  BP_Pokladna = 53


  PS_Mzdy = 61
  PS_Mzdy_Skupiny = 62

  IP_Eshop = 71

  RZ_Reklamace = 81
  RZ_ZpetneListy = 82


  DP_Dopravy = 91
  DP_DopravyVazbyUhrady = 92
  DP_ExportyDoprav = 93

  TI_Nastaveni = 101
  TI_Tiskopisy = 102

  UZ_Uzivatele = 10
  UZ_Seznam = 11

  UZ_Skupiny = 12


  UC_Predkontace = 111
  UC_DPH = 112

  OS_CenikCD = 1001
  OS_Ostatni = 1009

  CR_CallRecorder = 100001
  CR_MatrixRec = 100002
  'call recorder


  OS_TecDoc = 200001

  HW_PBX = 200002

End Enum

''' <summary>
''' No member is zero, so an unset VolbyTisku field holds an unnamed value.
''' </summary>
Public Enum VolbyTiskuBankovnihoUctu
  TisknoutUcet = 1
  TisknoutIBAN = 2
End Enum
End Namespace
