Namespace Global

    ''' <summary>
    ''' Stands in for the border-style values of the group-border control library that 006's frmSummary designer
    ''' names (`xtb.BorderStyle1 = GrpBorder.eBorder.Flat`); BorderStyle1 is a number on xtb, as with eBorderStyle.
    ''' </summary>
    Public Class GrpBorder
        Public Enum eBorder
            None = 0
            Flat = 1
        End Enum
    End Class

End Namespace
