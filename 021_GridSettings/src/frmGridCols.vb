' Lets the user pick which grid columns are visible by editing the column-definition array passed
' to the constructor. The load handler fills a checked list with the columns the user may toggle,
' ticked according to their current visibility, and records which array entry each list row came
' from. The OK handler uses that record to write each row's tick back to the matching entry's
' Visible flag. The select-all box only changes ticks in the list.
Imports ClassLibrary

Public Class frmGridCols

#Region "Enum Defintion"
    Public Enum eAction
        HideColumns
        ShowColumns
    End Enum
#End Region

#Region "Member Variables"
    ''' <summary>
    ''' Holds the array given to the constructor, which SourceColDefn also returns, so the OK
    ''' handler's changes show through either.
    ''' </summary>
    Private m_objSourceColDefn() As clsGridSettings.ColDefn
    Private m_sUserID As String
    Private m_objSettings As clsSettings
    Private m_Action As eAction
    ''' <summary>
    ''' Maps each list row to its array index, because skipped columns make the two numberings
    ''' differ: if entry 1 is AlwaysHidden, rows 0 and 1 map to indexes 0 and 2.
    ''' </summary>
    Private m_nItemColIndex As New System.Collections.Generic.List(Of Integer)
#End Region

#Region "Properties"
    Public ReadOnly Property SourceColDefn() As clsGridSettings.ColDefn()
        Get
            Return m_objSourceColDefn
        End Get
    End Property
    Public Property UserID() As String
        Get
            Return m_sUserID
        End Get
        Set(ByVal value As String)
            m_sUserID = value
            m_objSettings.UserId = value
        End Set
    End Property
#End Region

#Region "Constructor"
    Public Sub New(ByRef objCD() As clsGridSettings.ColDefn)
        m_objSettings = New clsSettings
        m_objSourceColDefn = objCD
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        m_objSettings.ParentForm = Me
        ' UserID, set after the constructor returns, passes the user on as well.
        m_objSettings.UserId = m_sUserID
        m_objSettings.CloseOnEscapeKey = True
        Me.KeyPreview = True
        ' Add any initialization after the InitializeComponent() call.
    End Sub
#End Region

#Region "Properties"
    Public Property Action() As eAction
        Get
            Return m_Action
        End Get
        Set(ByVal value As eAction)
            m_Action = value
        End Set
    End Property
#End Region

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Dim nRow As Integer
            Dim nIndex As Integer
            For nRow = 0 To clstColumns.Items.Count - 1
                ' Depends on the load handler having added exactly one index per list item, in the
                ' same order.
                nIndex = m_nItemColIndex(nRow)
                m_objSourceColDefn(nIndex).Visible = clstColumns.GetItemCheckState(nRow) = CheckState.Checked
            Next nRow
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        Try
            Dim nRow As Integer
            Dim bCheckState As Boolean = chkAll.Checked
            If bCheckState Then
                chkAll.Text = "Deselect All"
            Else
                chkAll.Text = "Select All"
            End If
            ' Ticks change in the list only; nothing reaches the column definitions until OK is
            ' clicked.
            For nRow = 0 To clstColumns.Items.Count - 1
                clstColumns.SetItemChecked(nRow, bCheckState)
            Next nRow
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub frmGridCols_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim sString As String = String.Empty
            Dim nRow As Integer
            For nRow = 0 To m_objSourceColDefn.GetUpperBound(0)
                ' Only entries that are not AlwaysHidden, have a Position of 1 or more and have a
                ' non-blank caption are offered.
                If Not m_objSourceColDefn(nRow).AlwaysHidden AndAlso m_objSourceColDefn(nRow).Position >= 1 Then
                    If m_objSourceColDefn(nRow).Caption.Trim.Length > 0 Then
                        clstColumns.Items.Add(m_objSourceColDefn(nRow).Caption, m_objSourceColDefn(nRow).Visible)
                        m_nItemColIndex.Add(nRow)
                    End If
                End If
            Next nRow
            clstColumns.Focus()
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Function GetColIndex(ByVal sCaption As String) As Integer
        Try
            Dim nRow As Integer
            For nRow = 0 To m_objSourceColDefn.GetUpperBound(0)
                ' The first matching caption wins; with no match or an error the function returns
                ' 0, the Integer default, which is also the first column's index.
                If m_objSourceColDefn(nRow).Caption = sCaption Then
                    Return nRow
                End If
            Next nRow
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Function
End Class
