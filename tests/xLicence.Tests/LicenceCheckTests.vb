Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports LicenceStructures
Imports LicenceStructures.mdlStructures
Imports Xunit
Imports xLicence

Public Class LicenceCheckTests
    Private ReadOnly m_sLicFile As String = Path.Combine(Application.StartupPath, "Licence.dat")

    <Fact>
    Public Sub MachineWithoutLicenceFileIsRefused()
        Assert.False(File.Exists(m_sLicFile))
        Using dlg As New Dialogs
            Assert.False(New clsxLicence().ChkLicence())
            ' Refused at the missing file: the unlicensed-version notice, then the machine-ID form.
            Assert.Contains(dlg.Shown, Function(s) s.Contains("Unlicenced version"))
            Assert.Contains("frmLicence", dlg.Shown)
        End Using
        Assert.False(New clsxLicence().CanRunApp())
    End Sub

    <Fact>
    Public Sub ExpiredLicenceIsRefused()
        ' A key that matches this machine, application and registered licence number in every field
        ' but its dates: installed 40 days ago with a 30-day term.
        Const sLicNo As String = "TESTLICENCE00001"
        Dim sValue As String = Application.ProductName & "LicNo"
        Dim bHadKey As Boolean = Registry.LocalMachine.OpenSubKey("SOFTWARE\LorsaDex") IsNot Nothing
        Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\LorsaDex")
        Dim bHadFile As Boolean = File.Exists(m_sLicFile)
        Try
            key.SetValue(sValue, sLicNo)
            Dim stKey As New APPKEY
            stKey.ClientApp = "Test"
            stKey.AppName = AppNameSeenByLicence()
            stKey.MachineID = New ClassLibrary.clsMachineID().GetMachineID()
            stKey.LicenceNo = sLicNo
            stKey.NoOfLicence = 1
            stKey.InstallDate = DaysFrom2000(Now.Date) - 40
            stKey.TrialDays = 30
            stKey.Expired = "N"
            stKey.InTrial = "N"
            Dim checkAppKey As MethodInfo = GetType(clsxLicence).GetMethod("CheckAppKey", BindingFlags.NonPublic Or BindingFlags.Instance)
            Using dlg As New Dialogs
                Assert.False(CBool(checkAppKey.Invoke(New clsxLicence(), New Object() {stKey})))
                Assert.Contains(dlg.Shown, Function(s) s.StartsWith("Your licence validity expired on"))
            End Using
        Finally
            key.DeleteValue(sValue, False)
            key.Close()
            If Not bHadKey Then Registry.LocalMachine.DeleteSubKey("SOFTWARE\LorsaDex", False)
            If Not bHadFile AndAlso File.Exists(m_sLicFile) Then File.Delete(m_sLicFile)
        End Try
    End Sub

    ' The name clsxLicence compares AppName with (My.Application.Info.AssemblyName of its assembly).
    Private Function AppNameSeenByLicence() As String
        Dim myProject As Type = GetType(clsxLicence).Assembly.GetType("xLicence.My.MyProject")
        Dim app As Object = myProject.GetProperty("Application", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CStr(CallByName(CallByName(app, "Info", CallType.Get), "AssemblyName", CallType.Get))
    End Function
End Class
