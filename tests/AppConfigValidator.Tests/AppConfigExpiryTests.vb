Imports System.IO
Imports CSStructure
Imports Xunit

Public Class AppConfigExpiryTests

    <Fact>
    Public Sub ConfigPastItsExpiryDateIsRefused()
        ' appconfig.cfg is read from the program's folder.
        Dim sFile As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "appconfig.cfg")
        Assert.False(File.Exists(sFile))
        Try
            Dim stConfig As New AppConfigStruct
            stConfig.stAppDetails.ApplicationName = "Risk"
            stConfig.stAppDetails.ClientName = "Client"
            stConfig.UserID = "u"
            stConfig.Password = "p"
            stConfig.ExpiryDate = Date.Today.AddDays(-1)
            File.WriteAllBytes(sFile, LicenceStructures.mdlCommon.Struct2Bytes(stConfig))

            Dim resp As ClassLibrary.mdlStructure.FuncResponse = New AppConfigValidator.clsAppConfigValidator().GetnValidateConfig()
            Assert.False(resp.bStatus)
            Assert.Equal("Application has been expired", resp.Msg)
            Assert.Equal("Client", CType(resp.oRetObject, AppDetails).ClientName)
        Finally
            File.Delete(sFile)
        End Try
    End Sub

End Class
