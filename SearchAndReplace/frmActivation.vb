' Lets the user activate or deactivate a licence by email and serial number against a remote
' activation service, keeping the result in isolated storage through MyIsoStorage. On load, the
' validator is set up, and any stored activation fills the fields and swaps which button is
' enabled. Activation asks the service for an ID, activates that ID, and then saves email, serial
' and ID locally before closing. Deactivation reads the stored ID, sends it to the service, and
' then deletes the local file.
Imports System.IO.IsolatedStorage
Imports FormValidation

Public Class frmActivation
    ''' <summary>
    ''' Configured once in Load and checked on each Activate click.
    ''' </summary>
    Dim objValidator As New Validator
    Private Sub frmActivation_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub


    Private Sub frmActivation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        objValidator.SetErrorProvider = ErrorProvider1
        objValidator.Add(txtEmail, FormValidation.Validator.ControlType.TextBox, "^[a-z0-9_\-]+(\.[_a-z0-9\-]+)*@([_a-z0-9\-]+\.)+([a-z]{2}|aero|arpa|biz|com|coop|edu|gov|info|int|jobs|mil|museum|name|nato|net|org|pro|travel)$", "Invalid email address")
        objValidator.Add(txtSerialNumber, FormValidation.Validator.ControlType.TextBox)
        'Load up already activated info
        Dim objStorage As MyIsoStorage = New MyIsoStorage()
        If objStorage.ReadFile() Then
            ' Only a stored ID above zero counts as activated, so a file holding 0 leaves the form
            ' ready for a new activation.
            If objStorage.ID > 0 Then
                txtEmail.Text = objStorage.Email
                txtSerialNumber.Text = objStorage.SerialNum
                cmdDeActivate.Enabled = True
                cmdActivate.Enabled = False
                lblStatus.Text = "You must be connected to the internet to de-activate."
            End If
        End If
    End Sub

    Private Sub cmdActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdActivate.Click
        ' Clears markers from an earlier attempt so that only the current failures show.
        ErrorProvider1.Clear()
        If objValidator.IsValid Then
            Cursor = Cursors.WaitCursor
            Using objActivation As New gsractivation.activation()
                lblStatus.Text = "Connnecting to server..."
                ' The handler runs on the UI thread, so this repaints the status label before the
                ' blocking service call.
                Application.DoEvents()

                ' A positive ID means the pair can be activated and is passed to
                ' ActivateSerialNum. Zero or less takes the message at the outer Else.
                Dim intID As Integer = objActivation.VerifyAvailableActivations(txtEmail.Text, txtSerialNumber.Text)
                If intID > 0 Then
                    lblStatus.Text = "Verified able to be activated.  Activating now..."
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(2000)
                    If objActivation.ActivateSerialNum(intID) Then
                        lblStatus.Text = "Activation successful.  Unlocking application now..."
                        Application.DoEvents()
                        System.Threading.Thread.Sleep(2000)
                        'Save to Local Drive
                        UnlockApplication(intID)
                        System.Threading.Thread.Sleep(2000)
                        Me.Close()
                    Else
                        lblStatus.Text = "Unable to activate that serial number."
                    End If
                Else
                    lblStatus.Text = "Unable to activate.  Unable to verify information provided"
                End If
            End Using
            Cursor = Cursors.Arrow
        End If
    End Sub

    Private Sub cmdDeActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeActivate.Click
        Try
            Using objActivation As New gsractivation.activation()
                Dim objStorage As MyIsoStorage = New MyIsoStorage()
                ' If the file cannot be read, the click ends without any message.
                If objStorage.ReadFile() Then
                    If objStorage.ID > 0 Then
                        ' The server is told before the local file is deleted. If this call
                        ' throws, the Catch leaves the stored activation in place.
                        objActivation.DeActivateSerialNum(objStorage.ID)
                        objStorage.DeleteFile()
                        lblStatus.Text = "Application Deactivated.  Application locked."
                        MsgBox("Deactivation completed.", MsgBoxStyle.Information, "Completed")
                        Me.Close()
                    Else
                        MsgBox("Unable to deactivate.", MsgBoxStyle.Critical, "Error")
                    End If
                End If
            End Using
        Catch ex As Exception
            MsgBox("Unable to deactivate.", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    'Saves the email and serial number in a file, and completes all needed processes to unlock the application
    Private Sub UnlockApplication(ByVal intID As Integer)
        Try
            ' The three values given here are what SaveFile writes and what ReadFile later
            ' restores.
            Dim objStorage As MyIsoStorage = New MyIsoStorage(txtEmail.Text, txtSerialNumber.Text, intID)
            If objStorage.SaveFile Then
                lblStatus.Text = "Application successfully unlocked."
                Application.DoEvents()
                MsgBox("Application successfully unlocked.", MsgBoxStyle.Information, "Unlocked")
            Else
                MsgBox("Unable to unlock application", MsgBoxStyle.Critical, "Error")
            End If
        Catch ex As Exception
            ' An exception shows the same message as a False result from SaveFile.
            MsgBox("Unable to unlock application", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
End Class
