' A dialog that shows a product serial number and a registration key handed in by its creator, and
' opens the default mail client or web browser from two link labels. The constructor stores both
' strings, the Load handler copies them into labels, and the OK button closes the form.
Public NotInheritable Partial Class AboutBox

    Dim serialNumber As String
    Dim currentRegKey As String

    Public Sub New(ByVal productNumber As String, ByVal registrationKey As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The values are only kept in fields here, and the Load handler puts them into the labels
        ' when the form is first shown.
        serialNumber = productNumber
        currentRegKey = registrationKey

    End Sub

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        psnCalcLabel.Text = serialNumber
        regCalcLabel.Text = currentRegKey
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aboutOKButton.Click
        Me.Close()
    End Sub

    Private Sub emailLinkLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles emailLinkLabel.LinkClicked
        ' Marks the link visited first so it shows the visited colour once the mail handler
        ' starts.
        emailLinkLabel.LinkVisited = True
        System.Diagnostics.Process.Start("mailto:info@bluefinlearning.example")
    End Sub

    Private Sub webLinkLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles websiteLinkLabel.LinkClicked
        websiteLinkLabel.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.bluefinlearning.example")
    End Sub

End Class
