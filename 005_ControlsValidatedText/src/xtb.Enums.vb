Namespace Global.xtb

    ''' <summary>
    ''' Value sets of the xtb designer properties Alignment, Appearance and BorderStyle1 (kept as numbers on the
    ''' control), under the names the callers' designer files use.
    ''' </summary>
    Partial Public Class xtb
        Public Enum eAlignment
            Left = 0
            AlignLeft = 0
            Right = 1
            Center = 2
        End Enum
        Public Enum eAlign
            Left = 0
            Right = 1
            Center = 2
        End Enum
        Public Enum HAlignment
            Left = 0
            Right = 1
            Center = 2
        End Enum
        Public Enum HorizontalAlignment
            Left = 0
            Right = 1
            Center = 2
        End Enum
        Public Enum eAppearance
            Flat = 0
            Normal = 1
        End Enum
        Public Enum Appear
            Flat = 0
            Normal = 1
        End Enum
        Public Enum eBorderStyle
            None = 0
            FixedSingle = 1
        End Enum
        Public Enum ExBorderStyle
            None = 0
            FixedSingle = 1
            Inset = 2
        End Enum
        Public Enum xBorderStyle
            None = 0
            FixedSingle = 1
            BottomBorder = 3
        End Enum
    End Class

End Namespace
