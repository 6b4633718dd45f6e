''' <summary>
''' Shows a row or column of auto-sized labels as one control, growing or shrinking the set when
''' NoOfLabels is assigned. New labels are placed next to the previous one according to Arrange, and
''' ReArrange lines up every label again from the first one's position. Mouse down, move and up
''' events from child controls are forwarded as this control's own events. Before Load, handlers
''' come from MultiLabel_Load; after Load, the NoOfLabels setter attaches them to each label it
''' creates.
''' </summary>
Public Class MultiLabel

#Region "Standard Class Functionality"

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region "Declarations"

#Region "Events"

    Public Event MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Event MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Event MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

#End Region

#Region "Variables"

    ''' <summary>
    ''' Starts as an empty array with upper bound -1, so Length is 0 and the first resize in
    ''' NoOfLabels creates labels from index 0.
    ''' </summary>
    Private m_Labels(-1) As Label
    Private m_iNoOfLabels As Integer

#End Region

#Region "Properties"

#Region "PROPERTY - Labels"

    ''' <summary>
    ''' The index must lie within 0 to NoOfLabels - 1. Assigning removes the old label from Controls
    ''' before the new one is stored and added, so the old label stops being shown.
    ''' </summary>
    Public Property Labels(ByVal i As Integer) As Label
        Get
            Return m_Labels(i)
        End Get
        Set(ByVal Value As Label)
            Me.Controls.Remove(m_Labels(i))
            m_Labels(i) = Value
            Me.Controls.Add(Value)
        End Set
    End Property

#End Region

#Region "PROPERTY - NoOfLabels"

    Public Property NoOfLabels() As Integer
        Get
            Return m_iNoOfLabels
        End Get
        Set(ByVal Value As Integer)

            Dim iOldSize As Integer
            Dim iCount As Integer

            m_iNoOfLabels = Value

            ' Removes labels beyond the new count. For example, going from 4 to 2 removes indices
            ' 2 and 3. A zero or negative value is clamped to 0, so every label is removed.
            For iCount = Math.Max(m_iNoOfLabels, 0) To m_Labels.Length - 1
                Me.Controls.Remove(m_Labels(iCount))
            Next iCount

            If m_iNoOfLabels > 0 Then

                iOldSize = m_Labels.Length

                ' Preserve keeps existing labels. Shrinking drops the removed tail, and growing
                ' leaves new slots empty until the loop below fills them.
                ReDim Preserve m_Labels(m_iNoOfLabels - 1)

                For iCount = iOldSize To m_iNoOfLabels - 1

                    m_Labels(iCount) = New Label
                    m_Labels(iCount).AutoSize = True
                    Me.Controls.Add(m_Labels(iCount))
                    ' Before the control is created, the Load handler wires every child, so
                    ' attaching here as well would make each event fire twice.
                    If Me.Created Then
                        AddHandler m_Labels(iCount).MouseDown, AddressOf ctlMouseDown
                        AddHandler m_Labels(iCount).MouseMove, AddressOf ctlMouseMove
                        AddHandler m_Labels(iCount).MouseUp, AddressOf ctlMouseUp
                    End If

                    If iCount > 0 Then

                        ' Only the coordinate along the arrangement is set. The other coordinate
                        ' stays at its default, and ReArrange copies it from the previous label.
                        If m_Arrange = eArrange.Horizontal Then
                            m_Labels(iCount).Left = m_Labels(iCount - 1).Left + m_Labels(iCount - 1).Width + 1
                        ElseIf m_Arrange = eArrange.Vertical Then
                            m_Labels(iCount).Top = m_Labels(iCount - 1).Top + m_Labels(iCount - 1).Height + 1
                        End If
                    End If

                Next iCount

            Else
                ' Resets to an empty array so Length matches a count of zero.
                ReDim m_Labels(-1)
            End If

        End Set
    End Property

#End Region

#Region "PROPERTY - Arrange"

    Public Enum eArrange
        Horizontal
        Vertical
    End Enum

    Private m_Arrange As eArrange = eArrange.Horizontal

    Public Property Arrange() As eArrange
        Get
            Return m_Arrange
        End Get
        Set(ByVal Value As eArrange)
            ' Existing labels are not moved by this setter. Call ReArrange to apply the new
            ' layout.
            m_Arrange = Value
        End Set
    End Property

#End Region

#End Region

#End Region

#Region "Methods"

#Region "METHOD - ReArrange"

    ''' <summary>
    ''' Each label's position is taken from the one before it, so label 0 stays fixed and the loop
    ''' must run upward. Horizontally, a label 50 wide at Left 10 puts the next one at Left 61.
    ''' </summary>
    Public Sub ReArrange()

        Dim iCount As Integer

        For iCount = 1 To m_iNoOfLabels - 1

            If m_Arrange = eArrange.Horizontal Then
                m_Labels(iCount).Left = m_Labels(iCount - 1).Left + m_Labels(iCount - 1).Width + 1
                m_Labels(iCount).Top = m_Labels(iCount - 1).Top
            ElseIf m_Arrange = eArrange.Vertical Then
                m_Labels(iCount).Top = m_Labels(iCount - 1).Top + m_Labels(iCount - 1).Height + 1
                m_Labels(iCount).Left = m_Labels(iCount - 1).Left
            End If

        Next iCount

    End Sub

#End Region

#Region "METHOD - MultiLabel_Load"

    Private Sub MultiLabel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ctl As Control

        For Each ctl In Me.Controls

            ' Handlers are attached here to controls present at Load; labels created by
            ' NoOfLabels after Load get their handlers when they are created.
            AddHandler ctl.MouseDown, AddressOf ctlMouseDown
            AddHandler ctl.MouseMove, AddressOf ctlMouseMove
            AddHandler ctl.MouseUp, AddressOf ctlMouseUp

        Next

    End Sub

#End Region

#Region "METHOD - ctlEvents"

    ''' <summary>
    ''' The sender passed on is the child control that was clicked, not this MultiLabel.
    ''' </summary>
    Private Sub ctlMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        RaiseEvent MouseDown(sender, e)
    End Sub

    Private Sub ctlMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        RaiseEvent MouseMove(sender, e)
    End Sub

    Private Sub ctlMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        RaiseEvent MouseUp(sender, e)
    End Sub

#End Region

#End Region

End Class
