Imports System.IO

Public Class FileIOTests

    <Fact>
    Public Sub BinaryFileAndMultiLineLogAreReadBackWhole()
        Dim sFile As String = Path.GetTempFileName()
        Try
            ' The first four bytes are one 4-byte UTF-8 character, on which BinaryReader.PeekChar throws.
            Dim aData As Byte() = {&HF0, &H9F, &H98, &H80, 0, 1}
            File.WriteAllBytes(sFile, aData)
            Assert.Equal(aData, New clsFileIO().ReadFromBin(sFile))

            File.WriteAllText(sFile, "line1" & vbCrLf & "line2" & vbCrLf)
            Assert.Equal("line1" & vbCrLf & "line2", New clsFileIO().ReadLog(sFile))
        Finally
            File.Delete(sFile)
        End Try
    End Sub

    <Fact>
    Public Sub ClosedByteWriterHasWrittenWhatItQueued()
        Dim sFile As String = Path.GetTempFileName()
        Try
            Dim writer As New clsWriteBytes(sFile)
            writer.Add(New Byte() {1, 2, 3})
            writer.Close()
            Assert.Equal(New Byte() {1, 2, 3, 88, 116, 114, 101, 109}, File.ReadAllBytes(sFile))   ' record and "Xtrem"
        Finally
            File.Delete(sFile)
        End Try
    End Sub

End Class
