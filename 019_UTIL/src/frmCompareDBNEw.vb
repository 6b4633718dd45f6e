' Extracts a version string from text content: getFirstLine looks for the "[VER NO: " marker line
' near the top of the text, and getVersion strips that line down to the bare version. The form
' also keeps the menu item that opened it and the shared GlobalVars record; the parameterized
' constructor or the gblVar setter can supply the latter.
Option Explicit On
Option Strict On

Public Class frmCompareDBNEw

    Dim g_oSPDiffLog As New clsLog("DB_Diff_SP.txt", True, False, "", "")

    Public Property CallingMenu() As System.Windows.Forms.ToolStripMenuItem
        Get
            Return m_CallingMenu
        End Get
        Set(ByVal value As System.Windows.Forms.ToolStripMenuItem)
            m_CallingMenu = value
        End Set
    End Property

    Public Property gblVar() As xCommonStruct.mdlCommon.GlobalVars
        Get
            Return m_gblVar
        End Get
        Set(ByVal value As xCommonStruct.mdlCommon.GlobalVars)
            m_gblVar = value
        End Set
    End Property

    Private m_CallingMenu As System.Windows.Forms.ToolStripMenuItem
    Private m_gblVar As xCommonStruct.mdlCommon.GlobalVars

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Stores the passed GlobalVars in the same field that the gblVar property reads and writes.
    ''' </summary>
    Public Sub New(ByVal _gblVar As xCommonStruct.mdlCommon.GlobalVars) 'Pass Global dastructure

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_gblVar = _gblVar

    End Sub


    ''' <summary>
    ''' Returns "" when the content is empty or when no marker appears in the first 21 lines.
    ''' </summary>
    Private Function getFirstLine(ByVal sContent As String) As String

        getFirstLine = ""
        Try
            Dim iCount As Integer = 0
            Dim sLine() As String
            If sContent <> "" Then
                ' Dropping LF and splitting on CR handles both CRLF and bare CR line endings.
                sLine = sContent.Replace(vbLf, "").Split(CChar(vbCr))
                If Not IsNothing(sLine) AndAlso sLine.Length > 0 Then
                    For Each l As String In sLine
                        If l.Contains("[VER NO: ") Then
                            getFirstLine = l
                            Exit For
                        End If
                        If iCount >= 20 Then
                            Exit For
                        End If
                        iCount += 1
                    Next
                End If
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Function

    Private Function getVersion(ByVal sContent As String) As String

        getVersion = ""
        Try

            Dim sLine As String
            sLine = getFirstLine(sContent)

            ' Removes every hyphen from the line. For example, "-- [VER NO: 1-2] --" becomes "**
            ' [VER NO: 1*-2] *-" after the first Replace, " [VER NO: 1*-2] *-" after the second,
            ' and " [VER NO: 12] " after the third; the next steps then yield "12".
            getVersion = Replace(Replace(Replace(sLine, "-", "*-"), "-*", ""), "*-", "")
            getVersion = Replace(getVersion, "[VER NO: ", "")
            getVersion = Replace(getVersion, "]", "")
            getVersion = Trim(getVersion)

        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

    End Sub

    Private Sub chkSelectDeSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectDeSelectAll.CheckedChanged

    End Sub

    Private Sub btnUpdateDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateDB.Click

    End Sub

    Private Function BackupSp(ByVal spName As String) As Boolean
        BackupSp = False
        Try

        Catch ex As Exception
            ErrorLog_Autodownload(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Function


    Private htSpContent As Hashtable
    Private htflContent As Hashtable

End Class
