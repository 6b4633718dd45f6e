Imports System.IO

Public Class PersistValuesTests

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub WrittenValueIsReadBackFromTheSavedFile(ByVal bEncrypt As Boolean)
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "pv" & Guid.NewGuid().ToString("N") & ".cfg")
        Try
            Dim pv As New clsPersistValues(sFile)
            pv.WriteValue("IP", "127.0.0.1")
            pv.WriteValue("PORT", "9100")
            pv.WriteValue("PORT", "9200")
            pv.SaveToFile(bEncrypt)

            Dim pvRead As New clsPersistValues(sFile)
            Assert.True(pvRead.isDataLoaded)
            Assert.Equal("127.0.0.1", pvRead.ReadValue("IP"))
            Assert.Equal("9200", pvRead.ReadValue("PORT"))
            Assert.Equal("", pvRead.ReadValue("MISSING"))
            Assert.Equal(bEncrypt, Not File.ReadAllText(sFile).Contains("127.0.0.1"))
        Finally
            File.Delete(sFile)
        End Try
    End Sub

    <Fact>
    Public Sub UnreadableFileLeavesTheValuesEmpty()
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "pv" & Guid.NewGuid().ToString("N") & ".cfg")
        Try
            File.WriteAllText(sFile, "not a config")
            Dim pv As New clsPersistValues(sFile)
            Assert.False(pv.isDataLoaded)
            Assert.Equal("", pv.ReadValue("IP"))
        Finally
            File.Delete(sFile)
        End Try
    End Sub

End Class
