' Walks a MenuStrip's menu tree depth-first and records each menu item in two log files: a
' brace-wrapped line with name, form number, parent ID and owner name, and an SQL insert for a
' formmaster table. GetMenusBasedOnRights deletes today's files of those names under
' logs\yyyyMMdd, writes a header line, then hands each top-level item to GetSubMenus1, which
' recurses into drop-downs. A module-level counter supplies SrNo.
Imports ClientServer

Public Module mdlmenus
    ''' <summary>
    ''' Only ever incremented, never reset, so a second run continues numbering from where the first
    ''' stopped.
    ''' </summary>
    Dim iSrNo As Integer = 1
    Dim m_DtMenus As New DataTable
    Private oClsFormMasterExcel As New clsLog("FORMMASTER.CSV", True, False, "", "")
    Private oClsFormMasterExcel1 As New clsLog("FORMMASTER1.CSV", True, False, "", "")

    Public Sub GetMenusBasedOnRights(ByVal iAppID As Integer, ByVal menustrip As MenuStrip)
        Try

            If IO.File.Exists(Application.StartupPath & "\logs\" & Now.ToString("yyyyMMdd") & "\FormMaster.csv") Then
                IO.File.Delete(Application.StartupPath & "\logs\" & Now.ToString("yyyyMMdd") & "\FormMaster.csv")
            End If
            If IO.File.Exists(Application.StartupPath & "\logs\" & Now.ToString("yyyyMMdd") & "\FormMaster1.csv") Then
                IO.File.Delete(Application.StartupPath & "\logs\" & Now.ToString("yyyyMMdd") & "\FormMaster1.csv")
            End If
            Dim sContent As String = "SrNo, FormNo, Menu, FormName, ParentID, Mandatory, ActiveFlag, isAdminMenu, AppID, Segment"

            oClsFormMasterExcel.Add(sContent, 1)
            ' Errors for one item are caught inside GetSubMenus1, so the loop and the closing
            ' message box still run.
            For i As Integer = 0 To menustrip.Items.Count - 1
                GetSubMenus1(menustrip.Items(i), iAppID, 1)
            Next
            MsgBox(" Done ")
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Delegate Sub dgGetMenusBasedOnRights(ByVal iAppID As Integer)

    Private Delegate Sub dggetSubMenus1(ByVal oMenu As ToolStripItem, ByVal iAppID As Integer, ByVal iLevel As Integer)

    Public Sub GetSubMenus1(ByVal oMenu As ToolStripItem, ByVal iAppID As Integer, ByVal iLevel As Integer)
        Try
            'SrNo, FormNo, Menu, FormName, ParentID, Mandatory, ActiveFlag, isAdminMenu, AppID

            If oMenu.GetType Is GetType(ToolStripMenuItem) Then
                Dim oMenuItem As ToolStripMenuItem = CType(oMenu, ToolStripMenuItem)
                ' Stays -1 when the Tag holds a DataRow.
                Dim FormNo As String = "-1"
                If Not TypeOf oMenuItem.Tag Is DataRow Then
                    FormNo = CStr(oMenuItem.Tag)
                End If
                Dim oOwnerItem As ToolStripItem = oMenuItem.OwnerItem
                Dim iParentID As Integer = 0
                Dim sOwnenItemName As String = ""
                If Not IsNothing(oOwnerItem) Then
                    ' A Tag that cannot convert to Integer throws here; the catch below then skips
                    ' this item and its whole subtree without advancing SrNo.
                    iParentID = CInt(oOwnerItem.Tag)
                    sOwnenItemName = oOwnerItem.Name
                End If

                Dim sContent As String = iSrNo & "," & FormNo & "," & oMenuItem.Name & "," & oMenuItem.Text & "," & iParentID & "," & 0 & "," & 1 & "," & 0 & "," & iAppID & "," & 0

                sContent = "{" & oMenuItem.Name & ", """ & oMenuItem.Name & """, " & FormNo & ", " & iParentID & "," & sOwnenItemName & "}"
                oClsFormMasterExcel.Add(sContent, 1)
                ' Single quotes in name and text are doubled so they stay inside the SQL literals;
                ' FormNo and ParentID go in unquoted.
                sContent = "insert into formmaster(SrNo, FormNo, Menu, FormName, ParentID, Mandatory, ActiveFlag, isAdminMenu, AppID, Segment) values(" & iSrNo & "," & FormNo & ",'" & Replace(oMenuItem.Name, "'", "''") & "','" & Replace(oMenuItem.Text, "'", "''") & "'," & iParentID & "," & 0 & "," & 1 & "," & 0 & "," & iAppID & "," & 0 & ")"
                oClsFormMasterExcel1.Add(sContent, 1)

                iLevel = iLevel + 1
                ' Advanced before recursing, so numbering is pre-order: File then File > Open
                ' gives File 1 and Open 2.
                iSrNo = iSrNo + 1
                For i As Integer = 0 To oMenuItem.DropDownItems.Count - 1
                    If oMenuItem.DropDownItems(i).GetType Is GetType(ToolStripMenuItem) Then
                        GetSubMenus1(oMenuItem.DropDownItems(i), iAppID, iLevel)
                    End If
                Next
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Module
