' Opens the page given on the command line (default about:blank) in the add-on browser, inside a main
' window as the program does.
Module Example
    Sub Main(ByVal args() As String)
        Dim frmMain As New System.Windows.Forms.Form With {.IsMdiContainer = True, .Text = "xAddon example", .Width = 900, .Height = 600}
        AddHandler frmMain.Shown, Sub() xAddon.mdlCommon.ShowWebPage("DEMO", frmMain, If(args.Length > 0, args(0), "about:blank"))
        System.Windows.Forms.Application.Run(frmMain)
    End Sub
End Module
