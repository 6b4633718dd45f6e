Option Explicit On
Option Strict On

Public Class frmAboutUsNew

    ''' <summary>This function is used to close the tool's About US window</summary>
    ''' <param name="sender">sender sends the object </param>
    ''' <param name="e">An System.EventArgs that contains the event data</param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Me.Close()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>This function is used to fill the tool's About US window with product, maker and version details</summary>
    ''' <param name="sender">sender sends the object </param>
    ''' <param name="e">An System.EventArgs that contains the event data</param>
    ''' <remarks></remarks>
    Private Sub frmAboutUs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The designer leaves this label empty, so the title only appears once Load runs.
            lblProductName.Text = My.Application.Info.Title
            Me.KeyPreview = True
            ' Seven 13-pixel lines starting at y 121 end near y 212, clearing the OK button at y
            ' 257. More lines would overlap it.
            lblProduct.Text = "Product Developed by " & ControlChars.NewLine & _
                              "LorsaDex Technologies Private Ltd" & ControlChars.NewLine & _
                              "100, Sample Tower," & ControlChars.NewLine & _
                              "Example Road, Off Main Street," & ControlChars.NewLine & _
                              "Example District," & ControlChars.NewLine & _
                              "Sample City – 000 000" & ControlChars.NewLine & _
                              "Phone : 000-00000000/01"
            lblVersion.Text = "Version : " & My.Application.Info.Version.ToString
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>This function is used to close the tool's About US window when the Escape key is pressed</summary>
    ''' <param name="sender">sender sends the object </param>
    ''' <param name="e">A System.Windows.Forms.KeyPressEventArgs that contains the event data</param>
    ''' <remarks></remarks>
    Private Sub frm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Try
            ' Keys.Escape is 27, the same code as the Escape character, so Chr turns it into what
            ' KeyChar reports.
            If e.KeyChar = Chr(Keys.Escape) Then Me.Close()
        Catch exp As Exception
            ErrorLog_Common(exp, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

End Class
