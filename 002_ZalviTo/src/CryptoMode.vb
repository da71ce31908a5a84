''' <summary>
''' Names two hash algorithm choices, MD5 and SHA1, as enum values.
''' </summary>
Public Enum CryptoMode
    MD5
    SHA1
End Enum
