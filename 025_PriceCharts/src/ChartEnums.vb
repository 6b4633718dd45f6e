''' <summary>
''' The kinds of chart, chart types and studies that frmMain, frmChart, frmStudies and mdlSettings name.
''' eChartType follows the order of frmMain's chart type list and of SetChartType's "LBC".
''' </summary>
Public Enum eChart
    EoD
    IntraDay
End Enum

Public Enum eChartType
    Line
    Bar
    CandleStick
End Enum

Public Enum eMainStudyType
    MovingAverage
    Bollinger_Bands
    AverageTrueRange
    WilliamsPercentageR
    RelativeStrengthIndex
    PriceRateofChange
    MoneyFlowIndex
    MACD
    Stochastics
    OnBalanceVolume
    Momentum
End Enum
