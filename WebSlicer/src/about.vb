''' <summary>
''' Dialog whose link labels pass web page addresses to the shell to open, and whose button closes
''' the window.
''' </summary>
Public Class about

    ''' <summary>
    ''' Process.Start hands the address to the shell, which opens it in the default web handler
    ''' while the dialog stays open.
    ''' </summary>
    Private Sub label6_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles label6.LinkClicked
        'Open the product home page
        System.Diagnostics.Process.Start("http://www.garbevo.example/products/web-slicer")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        'Open store
        System.Diagnostics.Process.Start("http://www.garbevo.example/products/web-slicer/purchase")
    End Sub

    ''' <summary>
    ''' Close dismisses only this dialog.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Close form
        Me.Close()
    End Sub


End Class
