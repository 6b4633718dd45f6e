' Runs the licence check: without a licence issued for this machine it is refused.
Module Example
    Sub Main()
        Dim oLic As New xLicence.clsxLicence
        AddHandler oLic.Success, Sub() System.Console.WriteLine("Licence valid until " & oLic.Expiry)
        AddHandler oLic.ErrorinLic, Sub() System.Console.WriteLine("Licence refused")
        oLic.CheckLic()
    End Sub
End Module
