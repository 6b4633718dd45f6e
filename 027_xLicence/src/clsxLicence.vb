Imports LicenceStructures.mdlStructures
Imports System.IO
Imports ClassLibrary.mdlCommon
Imports ClassLibrary.clsMachineID
Imports System.Timers
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports LicenceStructures
Imports ClassLibrary

''' <summary>
''' Decides whether the application may run by checking an encrypted licence file beside the
''' executable against a registry licence number and the current machine ID, and reports the result
''' through the ErrorinLic and Success events. CheckLic and ReRegisterLic both go through
''' ChkLicence, which loads the key pair with SetPKI, lets listed machine IDs through at once, and
''' otherwise uses frmLicence to prompt when the file or licence number is missing. The file is
''' decrypted into an APPKEY structure, which sets Expiry and the licence count. CheckAppKey then
''' validates that structure and, when the machine matches, writes it back re-encrypted.
''' </summary>
Public Class clsxLicence

    Private m_timer As System.Timers.Timer
    ''' <summary>
    ''' Set only when CheckAppKey rejects the key, and read by Trigger1 to size its delay.
    ''' </summary>
    Private m_Days2Expiry As Integer
    Private m_counter As Integer

    Public Event ErrorinLic()
    Public Event Success()
    Private m_objKeyPair As PKI.clsKeyPair

    ''' <summary>
    ''' Filled by ChkLicence in "dd-MMM-yy" form and returned by Expiry; it stays Nothing until
    ''' ChkLicence runs.
    ''' </summary>
    Private m_sExpiredDt As String
    ''' <summary>
    ''' Licensed client count used by CheckLicCount; it is zero until ChkLicence has loaded a key.
    ''' </summary>
    Private m_iLicCount As Long

    Public ReadOnly Property Expiry() As String
        Get
            Return m_sExpiredDt
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        ' Created here so SetPKI and CheckAppKey can assign keys to it without a null check.
        m_objKeyPair = New PKI.clsKeyPair
    End Sub

    ''' <summary>
    ''' ChkLicence catches its own exceptions and then returns False, so a failure inside it raises
    ''' ErrorinLic rather than reaching this catch.
    ''' </summary>
    Public Sub CheckLic()
        Try
            If Not ChkLicence() Then
                RaiseEvent ErrorinLic()
            Else
                RaiseEvent Success()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Sub ReRegisterLic()
        Try
            If Not ChkLicence() Then
                RaiseEvent ErrorinLic()
            Else
                RaiseEvent Success()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' True means the active clients exceed the limit, e.g. 101 active against 100 licensed gives
    ''' True; before any check the limit is 0, so any positive count gives True.
    ''' </summary>
    Public Function CheckLicCount(ByVal iActiveClientCnt As Long) As Boolean
        Try
            Return iActiveClientCnt > m_iLicCount
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' The form opens modelessly in machine-ID mode, so this returns before the user acts on it.
    ''' </summary>
    Public Sub ShowLicFrm(Optional ByVal ReRegister As Boolean = False)
        Try
            Dim objfrmLicence As New frmLicence

            objfrmLicence.GenMachID = True
            objfrmLicence.Show()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True for a listed machine or a key that passes CheckAppKey; every other path,
    ''' including any exception, returns False.
    ''' </summary>
    Public Function ChkLicence() As Boolean
        Dim stAppKey As New APPKEY
        Dim sLicNo As String
        Dim sBuff() As Byte
        Dim binRead As BinaryReader
        Dim tmpLic As FileStream
        Dim objfrmLicence As frmLicence

        Try
            SetPKI()
            If CanRunApp() Then
                ' Listed machines get an expiry three days after today and a fixed limit of 100
                ' clients.
                m_sExpiredDt = DateAdd(DateInterval.Day, 3, Now).ToString("dd-MMM-yy")
                m_iLicCount = 100
                Return True
            End If

            If Not File.Exists(Application.StartupPath & "\Licence.dat") Then
                MsgBox("This is an Unlicenced version of the Software. You will need to obtain " & vbCrLf & "a valid licence from LorsaDex Technologies Pvt Ltd to use the software. " & vbCrLf & "When you click OK you will be asked to Generate a Machine ID. This ID " & vbCrLf & "has to be provided to LorsaDex to enable them to create your licence")
                objfrmLicence = New frmLicence
                objfrmLicence.GenMachID = True
                ' After OK the form must have created Licence.dat; the second existence check
                ' returns False when it did not.
                If objfrmLicence.ShowDialog <> DialogResult.OK Then
                    Return False
                End If
                If Not File.Exists(Application.StartupPath & "\Licence.dat") Then
                    Return False
                End If
            End If


            'Verify the app Key
            sLicNo = ReadLicNo.Replace("-", "")
            ' ReadLicNo returns an empty string when the key or value is absent or cannot be read,
            ' so that case also prompts for registration.
            If sLicNo = "" Then
                MsgBox("You have not registered your software yet")
                objfrmLicence = New frmLicence


                objfrmLicence.GenMachID = False
                If objfrmLicence.ShowDialog <> DialogResult.OK Then
                    Return False
                End If
                sLicNo = ReadLicNo.Replace("-", "")
                If sLicNo = "" Then
                    Return False
                End If
            End If
            ' The whole file is read in one call because it holds exactly one encrypted APPKEY.
            tmpLic = New FileStream(Application.StartupPath & "\Licence.dat", FileMode.Open, FileAccess.Read, FileShare.None)
            binRead = New BinaryReader(tmpLic)
            sBuff = binRead.ReadBytes(CInt(tmpLic.Length))
            binRead.Close()
            tmpLic.Close()
            sBuff = DecryptBytes(sBuff)
            stAppKey = CType(Bytes2Struct(sBuff, stAppKey.GetType), APPKEY)

            m_iLicCount = stAppKey.NoOfLicence
            ' The expiry day is InstallDate plus TrialDays, e.g. 100 + 30 passes 130 to
            ' DateFrom2000; it is set even when the key later fails validation.
            m_sExpiredDt = DateFrom2000(stAppKey.InstallDate + stAppKey.TrialDays).ToString("dd-MMM-yy")

            If Not CheckAppKey(stAppKey) Then
                Dim sTmp As String

                ' Saved for Trigger1, which delays longer as this value grows.
                m_Days2Expiry = stAppKey.DaysToExpiry
                Dim objMachID As New ClassLibrary.clsMachineID

                sTmp = objMachID.GetMachineID()
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' True only when this machine's ID appears in the fixed list; a mismatch or an exception
    ''' returns the default False.
    ''' </summary>
    Public Function CanRunApp() As Boolean

        Dim CanRunMachineID() As String
        Dim clsmach_id As clsMachineID
        Dim sMachID As String
        Try
            CanRunMachineID = New String() {"764EB3FC6C451C8B", "E6C45AF86C05069F"}
            clsmach_id = New clsMachineID

            sMachID = clsmach_id.GetMachineID()
            If Array.IndexOf(CanRunMachineID, sMachID) <> -1 Then
                Return True
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Busy-waits without yielding for (days + 5)² × 0.03 seconds, e.g. m_Days2Expiry 5 gives 10² ×
    ''' 0.03 = 3 seconds.
    ''' </summary>
    Private Sub Trigger1(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)

        Dim about2sleep As Integer
        Dim awakeTime As Date
        about2sleep = m_Days2Expiry + 5
        awakeTime = DateAdd(DateInterval.Second, ((about2sleep * about2sleep) * 0.03), Now())
        Do Until Now >= awakeTime
        Loop
    End Sub

    ''' <summary>
    ''' Assigns both halves of the pair; the public key is an RSA key in XML form. CheckAppKey calls
    ''' this again if either half is Nothing.
    ''' </summary>
    Private Sub SetPKI()
        Try
            Dim objPKIKey As New PKI.clsKey

            objPKIKey.Key = "PRIVATE_KEY_PLACEHOLDER"
            m_objKeyPair.PrivateKey = objPKIKey
            objPKIKey = New PKI.clsKey
            objPKIKey.Key = "<RSAKeyValue><Modulus>tP9hBjeaU812kgQEcd5zI1aQl2b1IQzvjJb5dLpSTGiHSloP3xXYCgn7EqrVNAZRmo2cvTmtDIAWu1XL++368VO/wSf1MuCmvA86o+8B7NvgHpzsSmiZM3VN/p7EWgfYSE6t2Go5DW0US341m25bktcG3aQHHMqE3aKd62O/Mr0=</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>"
            m_objKeyPair.PublicKey = objPKIKey
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Signs and then encrypts with the key pair; returns Nothing on failure, after logging it.
    ''' </summary>
    Private Function EncryptBytes(ByVal bytes() As Byte) As Byte()
        Dim objPKISign As PKI.clsCryptFunc

        Try
            objPKISign = New PKI.clsCryptFunc
            Return objPKISign.SignAndEncrypt(m_objKeyPair, bytes)
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reverses EncryptBytes, decrypting and checking the signature; returns Nothing if that fails.
    ''' </summary>
    Private Function DecryptBytes(ByVal encBytes() As Byte) As Byte()
        Dim objPKISign As PKI.clsCryptFunc

        Try
            objPKISign = New PKI.clsCryptFunc
            Return objPKISign.DecryptAndAuthenticate(m_objKeyPair, encBytes)
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads the value named after the product name followed by "LicNo" from the local-machine
    ''' subkey.
    ''' </summary>
    Private Function ReadLicNo() As String
        Dim rg As RegistryKey
        Dim sTmp As String

        Try
            'read reg and return licence No
            rg = Registry.LocalMachine.OpenSubKey("SOFTWARE\LorsaDex", True)

            If rg Is Nothing Then
                Return ""
            End If

            sTmp = Application.ProductName & "LicNo"
            If Array.IndexOf(rg.GetValueNames, sTmp) <> -1 Then
                ReadLicNo = rg.GetValue(sTmp).ToString
            Else
                ReadLicNo = ""
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Checks the licence number, application name, machine ID, expired flag and remaining days in
    ''' that order. It returns True only when the remaining days are zero or more, and each earlier
    ''' mismatch shows its own message.
    ''' </summary>
    Private Function CheckAppKey(ByVal stAppKey As APPKEY) As Boolean
        Dim bRet As Boolean = False
        Try
            Dim sTmpDt As String
            Dim iDays As Integer

            If m_objKeyPair.PrivateKey Is Nothing OrElse m_objKeyPair.PublicKey Is Nothing Then
                SetPKI()
            End If

            If stAppKey.LicenceNo = ReadLicNo.Replace("-", "") Then
                ' Names are compared after trimming and upper-casing, so case and outer spaces do
                ' not matter.
                If stAppKey.AppName.ToUpper.Trim = My.Application.Info.AssemblyName.ToUpper.Trim Then
                    Dim objMachID As New ClassLibrary.clsMachineID
                    If stAppKey.MachineID = objMachID.GetMachineID Then
                        ' A key already flagged as expired exits here without rewriting the file,
                        ' and the function returns False.
                        If stAppKey.Expired = "Y" Then
                            Dim sTmp As String = DateFrom2000(stAppKey.InstallDate + stAppKey.TrialDays).ToString("dd-MMM-yy")
                            MsgBox("Your licence expired on " & sTmp)
                            Exit Function
                        End If
                        iDays = stAppKey.DaysToExpiry
                        If iDays < 0 Then
                            MsgBox("Your licence validity expired on " & DateFrom2000(stAppKey.InstallDate).AddDays(stAppKey.TrialDays).ToString("dd-MMM-yy"))
                            ' The flag is saved by the write below, so the next run stops at the
                            ' earlier expired branch.
                            stAppKey.Expired = "Y"
                        Else
                            If iDays = 0 Then
                                MsgBox("Your licence will expire TODAY")
                            ElseIf iDays <= 3 Then
                                sTmpDt = "Your licence will expire in " & stAppKey.DaysToExpiry & " day"
                                If iDays > 1 Then sTmpDt = sTmpDt & "s"
                                MsgBox(sTmpDt)
                            End If
                            ' Stamps today as a day count from 2000 before the key is saved.
                            stAppKey.LastUsedDate = DaysFrom2000(Now.Date)
                            bRet = True
                        End If

                        'write to licence.dat
                        Dim binWrite As BinaryWriter
                        Dim tmpLic As FileStream
                        Dim sBuff() As Byte
                        Dim encBuff() As Byte


                        sBuff = Struct2Bytes(stAppKey)
                        encBuff = EncryptBytes(sBuff)

                        ' FileMode.Create overwrites the old file, so each successful check leaves
                        ' a freshly encrypted copy with the updated fields.
                        tmpLic = New FileStream(Application.StartupPath & "\Licence.dat", FileMode.Create, FileAccess.Write, FileShare.None)
                        binWrite = New BinaryWriter(tmpLic)
                        binWrite.Write(encBuff)
                        binWrite.Close()
                        tmpLic.Close()
                    Else
                        MsgBox("This software can be used only on the machine that is it authorised for")

                    End If
                Else
                    MsgBox("This Licence is not applicable for " & My.Application.Info.AssemblyName.Trim)
                End If
            Else
                MsgBox("Licence No does not match. Please obtain fresh Licence from LorsaDex")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        Return bRet
    End Function
End Class
