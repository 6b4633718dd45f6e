' Overlays a WinForms Button on one C1FlexGrid cell so it looks like a button inside the grid. The
' constructor keeps the grid's Row and Column objects, adds the button to the grid's child
' controls and places it. The button's bounds are set only in UpdatePosition, so that call must be
' repeated after the grid scrolls, resizes or changes layout. Tag points back to this object, so a
' handler holding only the Button can reach the row, column and upload type.
Option Strict On
Imports System.Drawing
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports ClassLibrary

Public Class HostedButton
    Private _flex As C1FlexGrid
    Private m_btn As Button
    ''' <summary>
    ''' Row and Column objects are kept instead of integers, and their Index is read on every
    ''' UpdatePosition call rather than cached.
    ''' </summary>
    Private m_row As Row
    Private m_col As Column
    Private m_UploadType As mdlCommon.eUploadType

    ReadOnly Property Row As Row
        Get
            Return m_row
        End Get
    End Property

    ReadOnly Property Col As Column
        Get
            Return m_col
        End Get
    End Property

    ReadOnly Property UploadType As mdlCommon.eUploadType
        Get
            Return m_UploadType
        End Get
    End Property


    Public Sub New(flex As C1FlexGrid, btn As Button, row As Integer, col As Integer, _UploadType As mdlCommon.eUploadType, _
                   sText As String, bState As Boolean)
        Try
            _flex = flex
            m_btn = btn
            m_row = flex.Rows(row)
            m_col = flex.Cols(col)
            m_UploadType = _UploadType
            ' A shared Click handler can cast sender.Tag back to this HostedButton to learn which
            ' cell and upload type were clicked.
            m_btn.Tag = Me

            m_btn.Enabled = bState
            m_btn.BackColor = SystemColors.Control
            m_btn.Text = sText
            _flex.Controls.Add(m_btn)
            UpdatePosition()
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Function UpdatePosition() As Boolean
        Try
            ' A negative Index means the row or column cannot be located; False is returned and
            ' the button's visibility is left as it was.
            Dim row As Integer = m_row.Index, col As Integer = m_col.Index
            If row < 0 OrElse col < 0 Then Return False
            Dim rc As Rectangle = _flex.GetCellRect(row, col, False)
            ' A zero-width or zero-height cell, or one outside the client area, hides the button
            ' instead of letting it draw over headers or beyond the grid, and this still counts as
            ' success. If an exception is caught, the function falls through and returns False.
            If rc.Width <= 0 OrElse rc.Height <= 0 OrElse Not rc.IntersectsWith(_flex.ClientRectangle) Then
                m_btn.Visible = False
                Return True
            End If
            m_btn.Bounds = rc
            m_btn.Visible = True
            Return True
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Function

    Public Sub UpdateCaption(sText As String)
        Try
            m_btn.Text = sText
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub UpdateState(NewState As Boolean)
        Try
            m_btn.Enabled = NewState
        Catch ex As Exception
            mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

End Class
