' Carries four quantity figures as a value type, each zero until set.
Namespace NETCore.Sklad.SkladoveKarty
Public Structure ZustatekSkladoveKarty
  Public MJSkladem As Double
  Public MJRezervace As Double
  Public MJDispozice As Double
  Public MJExpedice As Double

End Structure
End Namespace
