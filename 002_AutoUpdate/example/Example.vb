' Lists each file of a folder (the first argument, else this program's folder) with its version
' and last-write time, as the update server reports them.
Module Example
    Sub Main(ByVal args() As String)
        Dim sPath As String = If(args.Length > 0, args(0), System.AppDomain.CurrentDomain.BaseDirectory)
        Dim resp As ClassLibrary.mdlStructure.FuncResponse = AutoUpdate.mdlAutoUpdateServer.getVersions4AllFiles(sPath)
        If Not resp.bStatus Then
            System.Console.WriteLine(resp.Msg)
            Return
        End If
        For Each de As System.Collections.DictionaryEntry In CType(resp.oRetObject, System.Collections.SortedList)
            Dim al As System.Collections.ArrayList = CType(de.Value, System.Collections.ArrayList)
            System.Console.WriteLine(de.Key & "  " & If(al(0), "-") & "  " & al(1))
        Next
    End Sub
End Module
