' Lets a user view and change the terminal's stored connection, location, processing-mode and
' document-numbering settings, and can drop the whole local database. Load fills the location list
' first so the saved location can be matched against it, then fills the controls from the single
' settings row and the next numbers from tblLastIDs. OK validates the fields, then replaces both
' tables' contents inside one transaction. Each handler opens cn if needed and closes it in its
' Finally block, and close errors are ignored.
Imports System.Data.SqlClient
Imports NorreLio.Obberen.Common.Settings

Namespace ObberenRemoteSalesTerminal
Public Class frmSettings

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            'Open Connection
            If cn.State <> ConnectionState.Open Then cn.Open()

            'Load Locations with Blank
            Dim cm As New SqlCommand("SELECT DISTINCT ISNULL(strLocName,'') FROM tblInvLoc", cn)
            ' ISNULL maps a null location to an empty string, so together with DISTINCT the list
            ' holds at most one blank entry.
            Using drLocations As SqlDataReader = cm.ExecuteReader
                Do While drLocations.Read
                    cboLocation.Items.Add(CStr(drLocations(0)))
                Loop
                drLocations.Close()
            End Using

            'Set Controls
            Dim cmGet As New SqlCommand("SELECT * FROM tblSettings", cn)
            Using drGet As SqlDataReader = cmGet.ExecuteReader
                If drGet.HasRows Then

                    ' Only the first row is read; OK_Button_Click deletes before inserting, so the
                    ' table normally holds one row.
                    drGet.Read()

                    'Read Values from dr and use to populate UI
                    nudTerminalNo.Enabled = False
                    ' Columns are read by position 0 to 8, which must match the column order used
                    ' by the INSERT in OK_Button_Click.
                    txtServer.Text = CStr(drGet(0))
                    txtCo.Text = CStr(drGet(1))
                    Dim dec As New Obberen.Common.clEncryption
                    txtUser.Text = dec.uDecryptString(CStr(drGet(2)), "USER_ENCRYPTION_KEY")
                    txtPassword.Text = dec.uDecryptString(CStr(drGet(3)), "PASSWORD_ENCRYPTION_KEY")
                    nudPort.Value = CInt(drGet(4))
                    nudTerminalNo.Value = CInt(drGet(5))

                    If CBool(drGet(6)) = True Then
                        ' Checking this option runs optDefaultLocation_CheckedChanged, which
                        ' clears and disables the location box.
                        optDefaultLocation.Checked = True
                    Else
                        optSpecifyLocation.Checked = True
                        If Not drGet.IsDBNull(7) Then
                            'Check if in list
                            For x As Integer = 0 To cboLocation.Items.Count - 1
                                ' There is no Exit For, so if several items matched, the last one
                                ' would stay selected.
                                If CStr(cboLocation.Items(x)) = CStr(drGet(7)) Then
                                    cboLocation.SelectedIndex = x
                                End If
                            Next
                            ' A saved location missing from tblInvLoc is appended and selected so
                            ' it is not lost on the next save.
                            If cboLocation.SelectedIndex = -1 Then
                                'Location not in list so add
                                cboLocation.Items.Add(CStr(drGet(7)))
                                cboLocation.SelectedIndex = cboLocation.Items.Count - 1
                            End If
                        Else
                            'No Location, set to none
                            cboLocation.SelectedIndex = -1
                        End If

                    End If

                    'Settings Processing Mode
                    Select Case CInt(drGet(8))
                        ' A stored value matching none of the cases leaves all four options
                        ' unchecked, and OK will then refuse to save until one is picked.
                        Case mEnums.PL_Processing.Normal
                            optNormalProcessingYes.Checked = True
                        Case mEnums.PL_Processing.QuickWrap
                            optNormalProcessingNo.Checked = True
                        Case mEnums.PL_Processing.QuickPark
                            optQuickProcessingYes.Checked = True
                        Case mEnums.PL_Processing.QuickPlus
                            optQuickProcessingNo.Checked = True
                    End Select

                End If
                drGet.Close()
            End Using


            'Set Numerics
            Using drGetNumerics As SqlDataReader = New SqlCommand("SELECT ISNULL(MAX(lngSONumber), 0) + 1, ISNULL(MAX(lngQuoteNumber), 0) + 1, ISNULL(MAX(lngCRNumber), 0) + 1, ISNULL(MAX(lngQuSysNumber), 0) + 1 FROM tblLastIDs", cn).ExecuteReader
                ' The aggregate always returns exactly one row, so Read succeeds even when the
                ' table is empty; each value then shows as 1. Example: MAX(lngSONumber) = 41 shows
                ' 42.
                drGetNumerics.Read()
                nudNextSo.Value = CLng(drGetNumerics(0))
                nudNextQu.Value = CLng(drGetNumerics(1))
                nudNextCr.Value = CLng(drGetNumerics(2))
                nudNextQs.Value = CLng(drGetNumerics(3))
                drGetNumerics.Close()
            End Using


        Catch ex As Exception
            ' Any failure stops loading part way, so the controls filled so far keep their values
            ' and the rest keep their designer defaults.
            ErrorDialog.Show(ex, Me)
        Finally

            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch ex As Exception
            End Try

        End Try

    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        'Validate
        If Len(txtServer.Text) = 0 Then
            ' The checks run in order and the first failure stops the save, so only one message is
            ' shown at a time.
            MessageBox.Show("Server Name is Required", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If Len(txtCo.Text) = 0 Then
            MessageBox.Show("Obberen Company Database Name is Required", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If Len(txtUser.Text) = 0 Then
            MessageBox.Show("User Name is Required", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If Len(txtPassword.Text) = 0 Then
            MessageBox.Show("Password is Required", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' With a specific location, either a list item or typed text is accepted, so a new
        ' location can be entered by hand.
        If optSpecifyLocation.Checked And cboLocation.SelectedIndex = -1 And Len(cboLocation.Text) = 0 Then
            MessageBox.Show("Location is Required", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If optNormalProcessingYes.Checked = False And optNormalProcessingNo.Checked = False And optQuickProcessingYes.Checked = False And optQuickProcessingNo.Checked = False Then
            MessageBox.Show("Document Processing Mode is Required", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim trnMain As SqlTransaction = Nothing
        Try
            'Open Connection
            If cn.State <> ConnectionState.Open Then cn.Open()
            ' Every command below is given trnMain because a command on a connection with a
            ' pending local transaction must be enlisted in it.
            trnMain = cn.BeginTransaction

            'Clear Settings
            Dim cmDel As New SqlCommand("DELETE FROM tblSettings", cn, trnMain)
            ' Delete-then-insert inside the transaction keeps the table at one row, and a failure
            ' rolls back to the old row.
            cmDel.ExecuteNonQuery()


            Dim cm As New SqlCommand("INSERT INTO tblSettings VALUES (@SQstrServer,@SQstrCalneroCo,@SQstrUser,@SQstrPassword,@SQintPort,@SQintTerminalNo,@SQbitUseDefLocation,@SQstrLocation,@SQintProcessDocs)", cn, trnMain)

            'Encrypt User and Password
            Dim enc As New Obberen.Common.clEncryption
            cm.Parameters.AddWithValue("@SQstrServer", txtServer.Text)
            cm.Parameters.AddWithValue("@SQstrCalneroCo", txtCo.Text)
            cm.Parameters.AddWithValue("@SQstrUser", enc.uEncryptString(txtUser.Text, "USER_ENCRYPTION_KEY"))
            cm.Parameters.AddWithValue("@SQstrPassword", enc.uEncryptString(txtPassword.Text, "PASSWORD_ENCRYPTION_KEY"))
            cm.Parameters.AddWithValue("@SQintPort", CInt(nudPort.Value))
            cm.Parameters.AddWithValue("@SQintTerminalNo", CInt(nudTerminalNo.Value))
            ' With the default location chosen, cboLocation.Text was cleared by
            ' optDefaultLocation_CheckedChanged, so an empty string is stored.
            cm.Parameters.AddWithValue("@SQbitUseDefLocation", optDefaultLocation.Checked)
            cm.Parameters.AddWithValue("@SQstrLocation", cboLocation.Text)

            ' Validation has already ensured one option is checked, so the parameter is always
            ' added before the insert runs.
            If optNormalProcessingYes.Checked Then
                cm.Parameters.AddWithValue("@SQintProcessDocs", mEnums.PL_Processing.Normal)
            ElseIf optNormalProcessingNo.Checked Then
                cm.Parameters.AddWithValue("@SQintProcessDocs", mEnums.PL_Processing.QuickWrap)
            ElseIf optQuickProcessingYes.Checked Then
                cm.Parameters.AddWithValue("@SQintProcessDocs", mEnums.PL_Processing.QuickPark)
            ElseIf optQuickProcessingNo.Checked Then
                cm.Parameters.AddWithValue("@SQintProcessDocs", mEnums.PL_Processing.QuickPlus)
            End If

            cm.ExecuteNonQuery()

            Dim cmDelNos As New SqlCommand("DELETE FROM tblLastIDs", cn, trnMain)
            cmDelNos.ExecuteNonQuery()

            Dim cmSetNos As New SqlCommand("INSERT INTO tblLastIDs VALUES (@SQVal,@SQVal2,@SQVal3,@SQVal4)", cn, trnMain)
            ' One is subtracted because Load shows MAX + 1. Example: next SO number 42 is stored
            ' as 41 and reloads as 42.
            cmSetNos.Parameters.AddWithValue("@SQVal", CInt(nudNextSo.Value) - 1)
            cmSetNos.Parameters.AddWithValue("@SQVal2", CInt(nudNextQu.Value) - 1)
            cmSetNos.Parameters.AddWithValue("@SQVal3", CInt(nudNextCr.Value) - 1)
            cmSetNos.Parameters.AddWithValue("@SQVal4", CInt(nudNextQs.Value) - 1)
            cmSetNos.ExecuteNonQuery()

            trnMain.Commit()

        Catch ex As Exception
            Try
                If Not trnMain Is Nothing Then trnMain.Rollback()
            Catch ex2 As Exception
            End Try

            ' A failure is shown after the rollback; DialogResult is never set and the dialog does
            ' not close.
            ErrorDialog.Show(ex, Me)
            Exit Sub
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch ex As Exception
            End Try

        End Try

        ' Reached only after a commit and after the Finally block has closed the connection.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    Private Sub cmdDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault.Click

        ' Fills only the two text boxes; nothing is stored until OK is pressed.
        txtUser.Text = "sa"
        txtPassword.Text = "DEFAULT_PASSWORD_PLACEHOLDER"

    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Only an explicit No cancels.
        If MessageBox.Show("Warning: You are about to delete the entire local system database. This action can not be undone. Do you wish to continue?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Try
            'Open Connection
            If cn.State <> ConnectionState.Open Then cn.Open()

            'Selete Database
            Dim strDatabase As String = cn.Database
            ' The database name is kept before switching to master, because a database cannot be
            ' dropped while this connection is using it.
            cn.ChangeDatabase("Master")
            ' Closing brackets are doubled so the name stays one bracket-quoted identifier.
            Dim cmDrop As New SqlCommand("DROP DATABASE [" & strDatabase.Replace("]", "]]") & "]", cn)
            cmDrop.ExecuteNonQuery()
            ' The connection is closed explicitly because End stops the process at once without
            ' running the Finally block.
            cn.Close()

            End

        Catch ex As Exception
            ' If the drop fails, the application keeps running and the database is unchanged.
            ErrorDialog.Show(ex, Me)
        Finally

            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch ex As Exception
            End Try

        End Try

    End Sub
    Private Sub nudNextQu_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudNextQu.Enter
        ' A length of 1000 exceeds any value's text, so the whole value is selected and typing
        ' replaces it.
        nudNextQu.Select(0, 1000)
    End Sub
    Private Sub nudNextSo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudNextSo.Enter
        nudNextSo.Select(0, 1000)
    End Sub
    Private Sub nudNextCr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudNextCr.Enter
        nudNextCr.Select(0, 1000)
    End Sub
    ''' <summary>
    ''' This handler is wired to nudNextQs.
    ''' </summary>
    Private Sub nudNextFhq_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudNextQs.Enter
        nudNextQs.Select(0, 1000)
    End Sub
    Private Sub nudPort_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudPort.Enter
        nudPort.Select(0, 1000)
    End Sub
    Private Sub nudTerminalNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTerminalNo.Enter
        nudTerminalNo.Select(0, 1000)
    End Sub
    Private Sub optDefaultLocation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDefaultLocation.CheckedChanged
        If optDefaultLocation.Checked = True Then
            ' Clearing both the selection and the text means the location saved with the default
            ' option is empty.
            If cboLocation.Items.Count > 0 Then cboLocation.SelectedIndex = -1
            cboLocation.Text = ""
            cboLocation.Enabled = False
        End If
    End Sub
    Private Sub optSpecifyLocation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSpecifyLocation.CheckedChanged
        ' Only re-enables the box; the previous selection is not restored.
        If optSpecifyLocation.Checked = True Then
            cboLocation.Enabled = True
        End If
    End Sub


End Class
End Namespace
