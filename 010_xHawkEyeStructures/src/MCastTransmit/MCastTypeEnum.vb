' Numbers nine multicast feed kinds from 0 to 8, grouped in threes of XLite, Lite and Full.
Namespace MCastTransmit
    Public Enum MCastTypeEnum As Integer
        NSECashXLite = 0
        NSECashLite = 1
        NSECashFull = 2
        BSECashXLite = 3
        BSECashLite = 4
        BSECashFull = 5
        NSEFOXLite = 6
        NSEFOLite = 7
        NSEFOFull = 8
    End Enum
End Namespace
