' Shows a machine identifier in four 4-character boxes and takes a licence number that it stores
' in the local-machine registry. The GenMachID flag, set before the form loads, puts the form in
' one of two modes: generating the identifier, or entering the licence. After saving, a licence
' check closes the form with OK if it passes.
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports System.Drawing
Imports System
Imports System.Reflection
Imports System.io

Public Class frmLicence
#Region "variables/Properties"
    Private m_bGenMachID As Boolean
    ''' <summary>
    ''' Read only in the Load handler, so changing it after the form is shown has no effect.
    ''' </summary>
    Public Property GenMachID() As Boolean
        Get
            Return m_bGenMachID
        End Get
        Set(ByVal value As Boolean)
            m_bGenMachID = value
        End Set
    End Property
#End Region

    Public Sub btnGenMachID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenMachID.Click
        Try
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            Dim clsMName As New ClassLibrary.clsMachineID
            Dim sMName As String = clsMName.GetMachineID
            ' The identifier must have at least 16 characters, or Substring throws and the error
            ' text is shown in a message box.
            Me.txtMachID1.Text = sMName.Substring(0, 4)
            Me.txtMachID2.Text = sMName.Substring(4, 4)
            Me.txtMachID3.Text = sMName.Substring(8, 4)
            Me.txtMachID4.Text = sMName.Substring(12, 4)
            ' Dashes are inserted from the highest index down so earlier positions stay valid,
            ' e.g. "ABCDEFGHIJKLMNOP" becomes "ABCD-EFGH-IJKL-MNOP".
            Clipboard.SetText(sMName.Insert(12, "-").Insert(8, "-").Insert(4, "-"))
            Cursor = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnUpdLicNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdLicNo.Click
        Try
            If SaveLicNo2Registry(Me.txtLicNo.Text) Then
                MsgBox(" Licence Registered ")
                '--check licence
                Dim ObjLic As New clsxLicence
                ' Only a passing check sets OK and closes the dialog; otherwise the form stays
                ' open.
                If ObjLic.ChkLicence Then
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
            Else
                MsgBox(" Licence Not Registered ")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub


    Private Sub frmLicence_load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The two modes are exclusive: generation disables licence entry and vice versa.
            Me.btnGenMachID.Enabled = m_bGenMachID
            Me.txtLicNo.Enabled = Not m_bGenMachID
            Me.btnUpdLicNo.Enabled = Not m_bGenMachID
        Catch ex As Exception
            'COMMON MODULE 
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Try
            Clipboard.SetText(Me.txtMachID1.Text & "-" & Me.txtMachID2.Text & "-" & Me.txtMachID3.Text & "-" & Me.txtMachID4.Text)
        Catch ex As Exception
            'COMMON MODULE 
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
    End Sub

#Region "Write Registry"
    Public Function SaveLicNo2Registry(ByVal sLicNo As String) As Boolean
        Try
            Dim key As RegistryKey
            key = Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
            key.CreateSubKey("LorsaDex")
            key.Close()
            key = Registry.LocalMachine.OpenSubKey("SOFTWARE\LorsaDex", True)
            ' The value name is the product name plus "LicNo", and the number is normalised, e.g.
            ' " abcd-efgh " is stored as "ABCDEFGH".
            key.SetValue(System.Windows.Forms.Application.ProductName & "LicNo", sLicNo.Trim.ToUpper.Replace("-", ""))
            key.Close()
            Return True
        Catch ex As Exception
            'COMMON MODULE 
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
        ' Reached only after a failure such as lacking write access to the key, which has already
        ' been logged.
        Return False
    End Function
#End Region

End Class
