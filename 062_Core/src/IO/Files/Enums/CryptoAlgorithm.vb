Namespace IO.Files.Enums
''' <summary>
''' Sifrovaci algoritmus souboru (FILES.Encrypted_IDAlg): 1 AES, 2 TripleDES, 3 DES, 4 Rijndael.
''' </summary>
Public Enum CryptoAlgorithm
    AES = 1
    TripleDES = 2
    DES = 3
    Rijndael = 4
    RC2 = 5
    Sapphire = 6
    Serpent = 7
    Twofish = 8
End Enum
End Namespace
