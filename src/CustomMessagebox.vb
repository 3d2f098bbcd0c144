Public Class CustomMessagebox

#Region "Declarations and Code"

    ''' <summary>
    ''' The label exists only after InitializeComponent, so the message is set afterwards.
    ''' </summary>
    Sub New(ByVal message As String)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        lbl_Message.Text = message
    End Sub

    Private Sub lnk_url_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_url.LinkClicked
        ' Opens the address in the default browser.
        Process.Start("http://vendor.example/")
    End Sub

#End Region

End Class
