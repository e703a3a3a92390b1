Public Class dlgAbout
    ''' <summary>
    ''' A click on any bare part of the form closes the dialog; clicks on child controls go to those
    ''' controls instead.
    ''' </summary>
    Private Sub dlgAbout_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Double-clicks close the dialog too.
    ''' </summary>
    Private Sub dlgAbout_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDoubleClick
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Starts Internet Explorer by name with the site address, not the default browser.
        System.Diagnostics.Process.Start("IExplore", "http://www.tools-site.example")
    End Sub
End Class
