' Gates the Activate button on a registration splash form and checks each registration field as
' the user leaves it. Every text change to the install key or activation password, and each field
' that passes its Validated check, calls GoodToGo, which recomputes cmdActivate.Enabled from the
' current control values. The install key mask must be complete first. After that, either the
' activation password alone decides (when pnlNewReg is disabled) or every registration field must
' meet its minimum length and hold a valid email.
Imports NorreLio.Obberen.Common.Settings

Namespace PalladiumRemoteSalesTerminal
Public Class frmSplashReg


    ''' <summary>
    ''' Both TextChanged handlers re-evaluate on every keystroke, so the button tracks typing
    ''' without waiting for focus to leave.
    ''' </summary>
    Private Sub mskInstallKey_TextChanged(sender As Object, e As System.EventArgs) Handles mskInstallKey.TextChanged
        GoodToGo()
    End Sub

    Private Sub txtActPwd_TextChanged(sender As Object, e As EventArgs) Handles txtActPwd.TextChanged
        GoodToGo()
    End Sub

    ''' <summary>
    ''' Holds no state of its own: each call sets cmdActivate.Enabled afresh, and an incomplete
    ''' install key mask disables it before any other test runs.
    ''' </summary>
    Private Sub GoodToGo()
        If mskInstallKey.MaskCompleted Then

        Else
            cmdActivate.Enabled = False
            Exit Sub
        End If
        ' With pnlNewReg disabled, the registration fields are ignored. For example, a complete
        ' key plus a one-character password enables Activate.
        If pnlNewReg.Enabled = False Then
            If Len(txtActPwd.Text) > 0 Then
                cmdActivate.Enabled = True
            Else
                cmdActivate.Enabled = False
            End If

            Exit Sub
        End If

        ' These thresholds match the Validated handlers: company and contact need 4 or more
        ' characters, address 5, city 3, country 2, phone 7. AndAlso stops at the first failing
        ' test, so the email check runs only when all lengths pass.
        If Len(txtCoName.Text) > 3 AndAlso _
           Len(txtContact.Text) > 3 AndAlso _
           Len(txtAddress.Text) >= 5 AndAlso _
           Len(txtCity.Text) >= 3 AndAlso _
           Len(txtCountry.Text) >= 2 AndAlso _
           Len(txtPhone.Text) >= 7 AndAlso _
           mSysFunctions.IsEmailAddress(txtEmail.Text) Then

            cmdActivate.Enabled = True

        Else
            cmdActivate.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' On failure the message is shown and focus returns to the field without calling GoodToGo,
    ''' leaving the button as the last TextChanged left it.
    ''' </summary>
    Private Sub txtCoName_Validated(sender As Object, e As System.EventArgs) Handles txtCoName.Validated
        If Len(txtCoName.Text) <= 3 Then
            MessageBox.Show("Company Name needs to be more than 3 characters.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCoName.Focus()
        Else
            GoodToGo()
        End If
    End Sub

    Private Sub txtContact_Validated(sender As Object, e As System.EventArgs) Handles txtContact.Validated
        If Len(txtContact.Text) <= 3 Then
            MessageBox.Show("Contact Name needs to be more than 3 characters.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtContact.Focus()
        Else
            GoodToGo()
        End If
    End Sub

    Private Sub txtAddress_Validated(sender As Object, e As System.EventArgs) Handles txtAddress.Validated
        If Len(txtAddress.Text) < 5 Then
            MessageBox.Show("Address needs to be more than 4 characters.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtAddress.Focus()
        Else
            GoodToGo()
        End If
    End Sub

    Private Sub txtCity_Validated(sender As Object, e As System.EventArgs) Handles txtCity.Validated
        If Len(txtCity.Text) < 3 Then
            MessageBox.Show("City/Suburb needs to be more than 2 characters.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCity.Focus()
        Else
            GoodToGo()
        End If
    End Sub

    Private Sub txtCountry_Validated(sender As Object, e As System.EventArgs) Handles txtCountry.Validated
        If Len(txtCountry.Text) < 2 Then
            MessageBox.Show("Country needs to be more than 1 character.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCountry.Focus()
        Else
            GoodToGo()
        End If
    End Sub

    Private Sub txtPhone_Validated(sender As Object, e As System.EventArgs) Handles txtPhone.Validated
        If Len(txtPhone.Text) < 7 Then
            MessageBox.Show("Phone needs to be more than 6 characters.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtPhone.Focus()
        Else
            GoodToGo()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same IsEmailAddress test as GoodToGo, so the message and the button state agree.
    ''' </summary>
    Private Sub txtEmail_Validated(sender As Object, e As System.EventArgs) Handles txtEmail.Validated
        If mSysFunctions.IsEmailAddress(txtEmail.Text) = False Then
            MessageBox.Show("The Email Address is not valid.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtEmail.Focus()
        Else
            GoodToGo()
        End If

    End Sub


End Class
End Namespace
