Public Class RegistrationBox

    Public userRegKey As String = ""
    Public prodNumber As String = ""

    'Compares the techniques and codes for a user entered registration key with the current program prodNumber in order to determine validity
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles regOKButton.Click
        'get user-entered key and RegKey stored in program
        userRegKey = regBox1.Text & "-" & regBox2.Text & "-" & regBox3.Text & "-" & regBox4.Text & "-" & regBox5.Text
        Dim codeFromProgramNumber As String

        'in order to accomplish the key comparison, perform string reversal on the prodNumber
        codeFromProgramNumber = StrReverse(prodNumber)

        'set up array to compare to user reg key
        Dim codeToCompare As Char() = codeFromProgramNumber.ToCharArray
        Dim i As Integer
        For i = 0 To codeToCompare.Length - 1
            If (codeToCompare(i).Equals(Convert.ToChar("0"))) Then
                codeToCompare(i) = Convert.ToChar("9")
            Else
                codeToCompare(i) = Convert.ToChar(Convert.ToInt32(codeToCompare(i)) - 1)
            End If
        Next
        codeFromProgramNumber = Convert.ToString(codeToCompare)

        'assume code is correct until proven false
        Dim equal As Boolean = True
        Dim regKeyToCompare As String = ""

        'if one of the strings is too short the key stays empty and the comparison fails
        Try
            Dim keySplit As String() = {regBox1.Text.Chars(0), regBox2.Text.Chars(1), regBox3.Text.Chars(2), regBox4.Text.Chars(3), regBox5.Text.Chars(4)}
            regKeyToCompare = String.Concat(keySplit)
        Catch ex As Exception
            equal = False
        End Try

        'secondly compare the user reg key with the newly reversed prodNumber key
        If codeFromProgramNumber.Equals(regKeyToCompare) Then
            MessageBox.Show("Validation Successful!" & vbCrLf & "Please enjoy Study Cardz!", "Program Authenticated", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Else 'if key incorrect
            'alert user that this key is incorrect
            invalidLabel.Visible = True
            regBox1.Text = ""
            regBox2.Text = ""
            regBox3.Text = ""
            regBox4.Text = ""
            regBox5.Text = ""
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles regCancelButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub RegistrationBox_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'initial setup
        productNumberLabel.Text += prodNumber
        firstTextBox.Focus()
    End Sub

    Private Sub validateButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles validateButton.Click
        'get the info from the web
        'navigate to the validation page and give the script the product number and the user's details
        Dim validationPage As String = "http://cards-registration.example/scval.php"
        Dim prodStr As String = "?pn=" + prodNumber
        Dim firstStr As String = "&first=" + Uri.EscapeDataString(firstTextBox.Text)
        Dim lastStr As String = "&last=" + Uri.EscapeDataString(lastTextBox.Text)
        Dim emailStr As String = "&email=" + Uri.EscapeDataString(emailTextBox.Text)
        Dim locStr As String = "&location=" + Uri.EscapeDataString(locationTextBox.Text)
        regBrowser.Navigate(validationPage + prodStr + firstStr + lastStr + emailStr + locStr, False)
        firstTextBox.Enabled = False
        lastTextBox.Enabled = False
        emailTextBox.Enabled = False
        locationTextBox.Enabled = False
        validateButton.Text = "Loading Registration Key..."
        validateButton.Enabled = False
    End Sub

    Private Sub infoEmailLinkLabel_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles noInternetLinkLabel.LinkClicked, errorLinkLabel.LinkClicked
        If sender.Equals(errorLinkLabel) Then
            errorLinkLabel.LinkVisited = True
        Else
            noInternetLinkLabel.LinkVisited = True
        End If
        System.Diagnostics.Process.Start("mailto:info@cards-registration.example")
    End Sub

    Private Sub regBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles regBox5.KeyUp
        If e.KeyCode.Equals(Keys.Enter) Then
            OK_Button_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub regBox_TextChanged(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles regBox4.KeyPress, regBox3.KeyPress, regBox2.KeyPress, regBox1.KeyPress, regBox5.KeyPress
        'force capital letters
        If (Char.IsLetter(e.KeyChar)) AndAlso (Char.IsLower(e.KeyChar)) Then
            e.KeyChar = Char.ToUpper(e.KeyChar)
        End If
    End Sub
End Class
