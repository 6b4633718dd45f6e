Namespace Global.xScreenTrader

    ''' <summary>
    ''' The header line under the name 006's cash peak margin report declares it (xScreenTrader.HeaderLine).
    ''' </summary>
    Public Class HeaderLine
        Inherits Global.HeaderLine.HeaderLine
    End Class

End Namespace
