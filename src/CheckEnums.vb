'Unità di misura della temperatura (Gradi) e lingua (Lingua)
Public Enum CheckGradi
    centigrado = 0
    Fahrenheit = 1
    Kelvin = 2
End Enum

Public Enum CheckLingua
    ital = 0
    Eng = 1
End Enum
