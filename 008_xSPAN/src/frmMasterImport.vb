Imports ClassLibrary
Public Class frmMasterImport
    ''' <summary>
    ''' Key of the grid column holding each row's import checkbox; the same constant is used to read
    ''' and to clear that flag.
    ''' </summary>
    Private Const cIMPORT As String = "Import"
    Private Const cFILETYPE As String = "FileType"
    Private Const cFILENAME As String = "FileName"
    Private Const cFileGroup As String = "SPAN"
    Private Const cGridName As String = "MasterImport"

    ''' <summary>
    ''' Supplies the rows for the grid and saves changed file paths back to the database when the
    ''' form closes.
    ''' </summary>
    Private objclsFormFunction As New clsFormFunction

    ''' <summary>
    ''' Replaced with a new instance for every checked row during an import; because it is
    ''' WithEvents, its UpdateStatus event is handled by UpdateStatus for whichever instance is
    ''' current.
    ''' </summary>
    Private WithEvents objUploadFile As clsUploadFile

    Public Event UploadedSuccessfully()
    Public Event ErrorinUploading()

    ''' <summary>
    ''' Index of the grid row being imported; btnImport_Click sets it and OnUpdationEnd reads it to
    ''' uncheck that row.
    ''' </summary>
    Private iPos As Integer = 0
    Private m_sFileGroup As String

    Public ReadOnly Property FileGroup() As String
        Get
            Return m_sFileGroup
        End Get
    End Property
    ''' <summary>
    ''' The grid is filled from AfterFormLoad, which the grid settings object raises, rather than
    ''' from the form's Load handler.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Try
            Me.InitializeComponent()
            m_sFileGroup = cFileGroup

            Dim objGridSettings As New GridSettings.clsGridSettings
            With objGridSettings
                .ParentForm = Me
                .Grid = cfgImport
                .GridName = cGridName
                .UserId = ""
                .CloseOnEscapeKey = True

                AddHandler .AfterFormLoad, AddressOf Me.AfterFormLoad
            End With


        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Close()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Try
            btnImport.Enabled = False
            btnClose.Enabled = False
            Cursor = Cursors.WaitCursor

            ' Data rows start at 1 because PopulateGrid leaves one fixed header row and writes its
            ' entries to rows i + 1.
            For i As Integer = 1 To cfgImport.Rows.Count - 1
                iPos = i

                If CBool(cfgImport.Rows(i).Item(cIMPORT)) = True Then
                    Dim objData As clsUploadData = cfgImport.Rows(i).UserData
                    objUploadFile = New clsUploadFile(g_sSpanConnStr, objData)
                    ' A successful upload unchecks the row, so a second click does not import it
                    ' again. A failure shows the uploader's ErrMsg and the loop goes on to the
                    ' next checked row.
                    If objUploadFile.FileToTable() Then
                        cfgImport.Rows.Item(iPos).Item(cIMPORT) = False
                        RaiseEvent UploadedSuccessfully()
                    Else
                        UpdateStatus(objUploadFile.ErrMsg)
                        RaiseEvent ErrorinUploading()
                    End If
                End If
            Next
            Me.Cursor = Cursors.Default

            btnClose.Enabled = True
            btnImport.Enabled = True
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the ellipsis button that AfterFormLoad adds to the FileName column. Buttons in any
    ''' other column are ignored.
    ''' </summary>
    Private Sub cfgImport_CellButtonClick(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles cfgImport.CellButtonClick
        Try
            Dim ofrmOpenFileDlg As New OpenFileDialog
            If e.Col = cfgImport.Cols.Item(cFILENAME).Index Then
                Dim objData As clsUploadData = cfgImport.Rows(e.Row).UserData

                ofrmOpenFileDlg.InitialDirectory = objData.Folder
                ofrmOpenFileDlg.Filter = objData.Filter
                If ofrmOpenFileDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The chosen path goes into the row's clsUploadData, the cell shows its
                    ' ShortPath, and the row is checked for import; FormClosing later uses that
                    ' object's Changed flag.
                    objData.Update(ofrmOpenFileDlg.FileName)
                    cfgImport.Item(e.Row, e.Col) = objData.ShortPath
                    cfgImport.Rows(e.Row).Item(cIMPORT) = True
                    cfgImport.Rows(e.Row).UserData = objData
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub cfgImport_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cfgImport.MouseMove
        Try
            Dim sTooltip As String = String.Empty
            With cfgImport
                ' MouseRow is above 0 only over a data row, so the header and the area outside the
                ' grid give an empty tooltip.
                If .MouseRow > 0 AndAlso Not .Rows(.MouseRow).UserData Is Nothing Then
                    sTooltip = .Rows(.MouseRow).UserData.ToString
                End If
                ' The tooltip is set again only when its text differs, so moving the mouse within
                ' the same row does not reset it.
                If sTooltip <> ToolTip1.GetToolTip(cfgImport) Then
                    ToolTip1.SetToolTip(cfgImport, sTooltip)
                End If
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        Try
            ' IndexOf returns -1 when no Import column exists, and in that case no row is touched.
            If Not cfgImport.Cols.IndexOf(cIMPORT) = -1 Then
                For i As Integer = 1 To cfgImport.Rows.Count - 1
                    cfgImport.Rows(i).Item(cIMPORT) = chkAll.Checked
                Next
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub frmFileImport_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Each data row is expected to carry a clsUploadData in UserData, as PopulateGrid sets
            ' it. Only objects flagged Changed are saved under their FileType and this form's file
            ' group.
            For i As Integer = 1 To cfgImport.Rows.Count - 1
                Dim objData As clsUploadData = cfgImport.Rows(i).UserData
                If objData.Changed Then
                    objclsFormFunction.UpdateFileNameInDataBase(objData.FullPath, objData.FileType, m_sFileGroup)
                End If
            Next
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub frmFileImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Private Sub AfterFormLoad()
        Try
            PopulateGrid()
            ' Setting ComboList to "..." turns each FileName cell into an ellipsis button that
            ' raises CellButtonClick.
            cfgImport.Cols(cFILENAME).ComboList = "..."
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Private Sub PopulateGrid()
        Try
            ' PopulateData returns Nothing when the group has no entries; the grid is then left as
            ' it is and a message is shown.
            Dim objDataCol As clsUploadData() = objclsFormFunction.PopulateData(m_sFileGroup)

            If Not IsNothing(objDataCol) Then
                ' Cutting the row count back to the fixed rows clears any earlier data rows. Three
                ' entries then become rows 1 to 3, each checked by default and holding its
                ' clsUploadData as UserData.
                cfgImport.Rows.Count = cfgImport.Rows.Fixed
                For i As Integer = 0 To objDataCol.GetUpperBound(0)
                    cfgImport.Rows.Add()
                    cfgImport.Rows.Item(i + 1).Item(cIMPORT) = True
                    cfgImport.Rows.Item(i + 1).Item(cFILETYPE) = objDataCol(i).FileType.ToString
                    cfgImport.Rows.Item(i + 1).Item(cFILENAME) = objDataCol(i).ShortPath
                    cfgImport.Rows.Item(i + 1).UserData = objDataCol(i)
                Next
            Else
                MsgBox("SPAN Upload Not Found")
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Public Sub UpdateStatus(ByVal sStatus As String) Handles objUploadFile.UpdateStatus
        Try
            ' When called off the UI thread, the same method runs again on the UI thread through
            ' Invoke and takes the else branch there. The progress methods below follow the same
            ' pattern.
            If Me.InvokeRequired Then
                Dim dgUpdateStatusCls As New dgUpdateStatus(AddressOf UpdateStatus)
                Me.Invoke(dgUpdateStatusCls, New Object() {sStatus})
            Else
                lblStatus.Text = sStatus
                lblStatus.Refresh()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' iCnt counts calls for the caller. The bar only moves by 2 on calls where iCnt is a multiple
    ''' of iStep.
    ''' </summary>
    Public Sub IncrementPgb(ByVal iStep As Integer, ByRef iCnt As Integer)
        Try
            If Me.InvokeRequired Then
                Dim dgIncrementPgbCls As New dgIncrementPgb(AddressOf IncrementPgb)
                ' Both arguments are boxed into an array for the cross-thread call. The count is
                ' then read back from that array, so the caller's ByRef variable receives the
                ' incremented value.
                Dim oArgs As Object() = New Object() {iStep, iCnt}
                Me.Invoke(dgIncrementPgbCls, oArgs)
                iCnt = CInt(oArgs(1))
            Else
                ' With iStep = 20 from InitPgb(1000), calls with iCnt 0, 20, 40, …, 980 each add
                ' 2. That is 50 advances over 1000 calls, 100 units in total.
                If iCnt Mod iStep = 0 Then
                    pgb.Value += 2
                    pgb.Refresh()
                    Application.DoEvents()
                End If
                iCnt += 1
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the call interval for IncrementPgb, so that about 50 advances cover iMax items. For
    ''' example, 1000 / 50 rounds up to 20. An iMax of 0 yields 0, and an exception returns the
    ''' Integer default of 0.
    ''' </summary>
    Public Function InitPgb(ByVal iMax As Integer) As Integer
        Try
            If Me.InvokeRequired Then
                Dim dgInitPgbCls As New dgInitPgb(AddressOf InitPgb)
                Return CInt(Me.Invoke(dgInitPgbCls, New Object() {iMax}))
            Else
                pgb.Visible = True
                pgb.Value = 0
                Return CInt(Math.Ceiling(iMax / 50))
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    Public Sub OnUpdationStart(ByVal iApproxRecs As Long, ByVal Exch As String, ByVal ExchType As String)
        Try
            If Me.InvokeRequired Then
                Dim dgOnUpdationStartCls As New dgOnUpdationStart(AddressOf OnUpdationStart)
                Me.Invoke(dgOnUpdationStartCls, New Object() {iApproxRecs, Exch, ExchType})
            Else
                pgb.Visible = True
                pgb.Value = 0
                ' The maximum comes from the caller's approximate record count. IncrPrgBar
                ' therefore clamps values beyond it.
                pgb.Maximum = CInt(iApproxRecs)

                lblStatus.Text = "Updating Master for " & GetExchDetails(Exch, ExchType) & ". No of Recs: " & iApproxRecs
                lblStatus.Refresh()
                Application.DoEvents()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Public Sub IncrPrgBar(ByVal iVal As Long, ByVal Exch As String, ByVal ExchType As String)
        Try
            If Me.InvokeRequired Then
                Dim dgIncrPrgBarCls As New dgIncrPrgBar(AddressOf IncrPrgBar)
                Me.Invoke(dgIncrPrgBarCls, New Object() {iVal, Exch, ExchType})
            Else
                ' A Value above Maximum would make the ProgressBar throw, so larger counts are
                ' pinned to the maximum.
                If iVal <= pgb.Maximum Then
                    pgb.Value = CInt(iVal)
                Else
                    pgb.Value = pgb.Maximum
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Public Sub OnUpdationEnd(ByVal Exch As String, ByVal ExchType As String)
        Try
            If Me.InvokeRequired Then
                Dim dgOnUpdationEndCls As New dgOnUpdationEnd(AddressOf OnUpdationEnd)
                Me.Invoke(dgOnUpdationEndCls, New Object() {Exch, ExchType})
            Else
                ' Resets and hides the bar. It then unchecks the row at iPos, the row
                ' btnImport_Click was processing, and reports success.
                pgb.Maximum = 0
                pgb.Visible = False

                lblStatus.Text = "Updated Master for " & GetExchDetails(Exch, ExchType)
                lblStatus.Refresh()
                cfgImport.Rows.Item(iPos).Item(cIMPORT) = False
                RaiseEvent UploadedSuccessfully()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only raises ErrorinUploading on the UI thread. The exchange arguments are not used.
    ''' </summary>
    Public Sub OnMstUpdErr(ByVal Exch As String, ByVal ExchType As String)
        Try
            If Me.InvokeRequired Then
                Dim dgOnMstUpdErrCls As New dgOnMstUpdErr(AddressOf OnMstUpdErr)
                Me.Invoke(dgOnMstUpdErrCls, New Object() {Exch, ExchType})
            Else
                RaiseEvent ErrorinUploading()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#Region "Delegates"

    ''' <summary>
    ''' Each delegate matches the signature of the method that creates it, so Invoke can re-enter
    ''' that method on the UI thread.
    ''' </summary>
    Private Delegate Sub dgOnUpdationStart(ByVal iApproxRecs As Long, ByVal Exch As String, ByVal ExchType As String)
    Private Delegate Sub dgIncrPrgBar(ByVal iVal As Long, ByVal Exch As String, ByVal ExchType As String)
    Private Delegate Sub dgOnUpdationEnd(ByVal Exch As String, ByVal ExchType As String)
    Private Delegate Sub dgOnMstUpdErr(ByVal Exch As String, ByVal ExchType As String)

    Private Delegate Sub dgUpdateStatus(ByVal sStatus As String)
    ''' <summary>
    ''' Keeps iCnt ByRef so that IncrementPgb can be bound to it.
    ''' </summary>
    Private Delegate Sub dgIncrementPgb(ByVal iStep As Integer, ByRef iCnt As Integer)
    Private Delegate Function dgInitPgb(ByVal iMax As Integer) As Integer

#End Region

End Class
