Option Strict Off
Option Explicit On 
Imports PriceCharts.frmChart
Imports PriceCharts.frmChart.StudiesType
Imports System.Linq.Enumerable
Imports PK
Imports ClassLibrary.Profiler

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmChart
    Inherits System.Windows.Forms.Form

    '''<summary>
    ''' Required by the Windows Form Designer.
    '''</summary>
    Private components As System.ComponentModel.IContainer

#Region "Declarations and Types"

    Private objSW As ClassLibrary.clsStopWatch

    ''' <summary>
    ''' This instance is created with the form and never replaced here. Because it is WithEvents,
    ''' its Handles clauses stay attached to this one object for the life of the window.
    ''' </summary>
    Private WithEvents oFrmChartProperties As New frmChartProperties

    ''' <summary>
    ''' This field has no initializer and stays Nothing until assigned. objBL further down is a
    ''' separate instance that is created with the form.
    ''' </summary>
    Private objBusLogic As clsBusLogic
    Private iLastInterval As Short
    Private bShowHGridLines As Boolean
    Private bShowVGridLines As Boolean
    ''' <summary>
    ''' These flags start False, so no zoom or Ctrl state carries into a new window.
    ''' </summary>
    Private bCtrlPressed As Boolean = False
    Private bStartZoom As Boolean = False
    Private MinMgn As stMargin
    Private AddlMgn As stMargin
    Private sngMgn4PriceLbls As Single = 33
    ''' <summary>
    ''' The field is Single, so fractional values are kept.
    ''' </summary>
    Private iLastPicVolHeightProp As Single
    Private bShowCrossHair As Boolean
    ''' <summary>
    ''' These start as empty strings, not Nothing, so members such as Length work before the first
    ''' assignment.
    ''' </summary>
    Private sTxt1 As String = String.Empty
    Private sTxt2 As String = String.Empty
#Region "Chart Property vars"
#End Region 'Chart Property vars

#Region "New Implementation"
    ''' <summary>
    ''' This field is created with the form, so it is never Nothing after construction.
    ''' </summary>
    Private objBL As New clsBusLogic
    Private m_bSptChtMvd As Boolean
    Private m_bSptVolMvd As Boolean
    ''' <summary>
    ''' A new window starts as an EoD chart drawn as a line, until settings or the menu change it.
    ''' </summary>
    Private m_Chart As eChart = eChart.EoD
    Private m_ChartType As eChartType = eChartType.Line
    ''' <summary>
    ''' By default the studies pane starts hidden and the volume pane starts shown.
    ''' </summary>
    Private m_bShowStudiesChart As Boolean = False
    Private m_bVolumeChartisDisplayed As Boolean = True
    Private m_DrawTrendLine As Boolean = False
    Private m_sngDragStartPosition As Single = 0.0
    Private m_ScripToken As Int64 = 0
    ''' <summary>
    ''' This starts False while m_bVolumeChartisDisplayed starts True. They are separate fields, and
    ''' setting one does not change the other.
    ''' </summary>
    Private m_bisVolumeDisplayed As Boolean = False
    ''' <summary>
    ''' This starts True, so every window takes the save-on-close path unless this flag is cleared
    ''' first.
    ''' </summary>
    Private m_bSaveSettingsOnClose As Boolean = True
#End Region
#End Region

    ''' <summary>
    ''' Field initializers run before this body, so oFrmChartProperties and objBL already
    ''' exist when InitializeComponent starts. The stopwatch reads Kernel32's performance counter;
    ''' where that library is missing (Mono on Linux) the form opens without it. The controls are Nothing until InitializeComponent
    ''' has run, so no code may touch them before that call.
    ''' </summary>
    Public Sub New()
        Try
            objSW = New ClassLibrary.clsStopWatch
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Dispose(True) comes from an explicit Dispose or Close. Dispose(False) comes from the
    ''' finalizer, where other managed objects may already have been finalized.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is disposed only on the disposing path, and only when the designer created
        ' it. A form with no component-tray items leaves it Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths. It releases the window handle and disposes the child
        ' controls in the Controls collection, so the controls above are not disposed here one by
        ' one.
        MyBase.Dispose(disposing)
    End Sub
End Class
