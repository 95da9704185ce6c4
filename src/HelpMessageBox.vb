''' <summary>
''' Help dialog whose constructor runs the designer setup, then puts the given title in the window
''' caption and the message in the body label; each link label marks itself visited and passes a
''' mail or web address to Process.Start for the system's default handler.
''' </summary>
Public NotInheritable Class HelpMessageBox

    Private Sub HelpMessageBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub emailLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles emailLinkLabel.LinkClicked

        emailLinkLabel.LinkVisited = True

        System.Diagnostics.Process.Start("mailto:info@contoso.example")

    End Sub

    Private Sub companyWebLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles companyWebLink.LinkClicked

        companyWebLink.LinkVisited = True


        System.Diagnostics.Process.Start("http://www.contoso.example")


    End Sub

    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Public Sub New(ByVal title As String, ByVal msg As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = title
        ' This is set only after InitializeComponent, because that call builds the designer's
        ' controls, including this label.
        helpBoxMessage.Text = msg

    End Sub

End Class
