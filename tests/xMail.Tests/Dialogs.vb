Imports System.Windows.Forms

''' <summary>
''' Closes every dialog the code under test opens (message boxes, frmLicence) and keeps their text,
''' so the checks can run unattended and say which message they gave.
''' </summary>
Public Class Dialogs
    Implements IDisposable
    Private ReadOnly m_timer As New Timer With {.Interval = 100}
    Public ReadOnly Shown As New List(Of String)

    Public Sub New()
        AddHandler m_timer.Tick, AddressOf CloseAll
        m_timer.Start()
    End Sub

    Private Sub CloseAll(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Mono's message box keeps its message in this field.
            Dim fi = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Shown.Add(If(fi IsNot Nothing, CStr(fi.GetValue(f)), f.GetType().Name))
            f.Close()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_timer.Stop()
        m_timer.Dispose()
    End Sub
End Class
