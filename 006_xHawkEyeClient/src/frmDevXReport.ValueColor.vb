' Picks a display color for a numeric value by testing it against four inclusive value ranges held
' in form fields, returning the packed ARGB color configured for the first range that matches.
Imports UTIL.modDate
Imports UTIL.modFileIO
Imports UTIL.modFormat
Imports UTIL.modMain
Imports UTIL.modMath
Imports UTIL.modStringWrite
Imports UTIL.modStringXML
Imports UTIL.mdlLog
Imports xHawkEyeClientUtil
Imports xHawkEyeClientUtil.modControls
Imports xHawkEyeClientUtil.modHwk_Main
Imports xHawkEyeClient.Report_COMMON
Imports DevExpress.XtraCharts
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Namespace xHawkEyeClient
Partial Public Class frmDevXReport
    Inherits System.Windows.Forms.Form

    Private Function getColorBaseonValue(ByVal sngVal As Double) As System.Drawing.Color
        ' Assigning Nothing to a Color gives its default, Color.Empty, which is returned when no
        ' range matches.
        getColorBaseonValue = Nothing

        Try
            ' Ranges are checked in order and bounds are inclusive, so overlaps go to the earlier
            ' range: with ranges 0–10 and 10–20, the value 10 gets the first color.
            If (sngVal >= m_Color1FromVal AndAlso sngVal <= m_Color1ToVal) Then
                ' FromArgb on a single Integer reads it as packed ARGB, with alpha in the top
                ' byte.
                getColorBaseonValue = System.Drawing.Color.FromArgb(m_iRng1Color)

            ElseIf (sngVal >= m_Color2FromVal AndAlso sngVal <= m_Color2ToVal) Then
                getColorBaseonValue = System.Drawing.Color.FromArgb(m_iRng2Color)

            ElseIf (sngVal >= m_Color3FromVal AndAlso sngVal <= m_Color3ToVal) Then
                getColorBaseonValue = System.Drawing.Color.FromArgb(m_iRng3Color)

            ElseIf (sngVal >= m_Color4FromVal AndAlso sngVal <= m_Color4ToVal) Then
                getColorBaseonValue = System.Drawing.Color.FromArgb(m_iRng4Color)
            End If

        Catch ex As Exception
            ' After logging, the function returns whatever color was assigned before the failure.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Function


End Class
End Namespace
