''' <summary>
''' The two values of GlobalS.LanguageFlag (0 English, 1 Spanish), as BarcoderFrm.ConfirmSerialNumbers.vb names them;
''' it compares other 0/1 settings against them too.
''' </summary>
Public Enum EngSpanFlag As Byte
    EnglishFlag = 0
    SpanishFlag = 1
End Enum
