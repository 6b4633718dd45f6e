' Lays a WinForms Button over one C1FlexGrid cell and keeps it aligned with that cell. The
' constructor adds the button to the grid's controls and positions it immediately. Nothing here
' listens to grid events, so UpdatePosition has to be called again after scrolling, resizing or
' row changes for the button to follow its cell.
Imports C1.Win.C1FlexGrid
Public Class clsHostedButton

    Friend _flex As C1FlexGrid
    Private m_btn As Button
    Private m_row As Row
    Private m_col As Column
    Private m_seg As Integer
    Private irow As Integer
    Friend Sub New(ByVal flex As C1FlexGrid, ByVal btn As Button, ByVal row As Integer, ByVal col As Integer, ByVal iSeg As Integer, ByVal sText As String, ByVal bState As Boolean)
        Try

            _flex = flex
            m_btn = btn
            ' The Row and Column objects are kept instead of indices, so UpdatePosition re-reads
            ' their current Index and follows the cell if rows or columns move.
            m_row = flex.Rows(row)
            m_col = flex.Cols(col)
            m_seg = iSeg
            m_btn.Tag = iSeg
            m_btn.Enabled = bState
            m_btn.BackColor = SystemColors.Control
            m_btn.Text = sText
            _flex.Controls.Add(m_btn)
            irow = row
            UpdatePosition()
        Catch ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
    End Sub
    Friend Function UpdatePosition() As Boolean
        Try

            Dim row As Integer = m_row.Index
            Dim col As Integer = m_col.Index

            If row < 0 OrElse col < 0 Then
                ' A negative index means the row or column is no longer placed in the grid, and
                ' the button is left untouched.
                Return False
            End If

            ' nothing to show?
            Dim rc As Rectangle = _flex.GetCellRect(row, col, False)
            ' A cell with no area or one scrolled outside the client area hides the button, which
            ' still counts as success.
            If rc.Width <= 0 OrElse rc.Height <= 0 OrElse Not rc.IntersectsWith(_flex.ClientRectangle) Then
                m_btn.Visible = False
                Return True
            End If

            m_btn.Bounds = rc
            m_btn.Visible = True
            Return True
        Catch ex As Exception
            ' After an error the function returns the Boolean default, False.
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
    End Function

    Friend Sub UpdateCaption(ByVal sText As String)
        Try

            m_btn.Text = sText
        Catch ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
    End Sub

End Class
