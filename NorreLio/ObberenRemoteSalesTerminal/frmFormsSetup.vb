' Edits the global set of template file paths for four forms and a receivables email message, plus
' a printer for each form. On load a clFormsSets object is created and kept in oForms, the text
' boxes are filled from the global set, and every installed printer is listed in all four combo
' boxes. Each form's saved printer is then selected, or its checkbox is ticked when none is saved.
' OK first checks that every non-empty path exists, then writes the text boxes and printer names
' into oForms and saves the global set. Clear all deletes every set through oForms, and each
' checkbox clears and disables its combo box.
Imports NorreLio.Obberen.Common.Settings

Namespace ObberenRemoteSalesTerminal
Public Class frmFormsSetup

#Region "Dec"
  Private oForms As clFormsSets
#End Region

#Region "Loading"
  Private Sub frmFormLocations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    LoadTheForm()

    'spell check mods
    Try
      ' Spell checking of the message box is turned on only when the dictionary mode is not
      ' Hunspell. The main dictionary is loaded from the startup folder and the user dictionary
      ' from local application data.
      If mSysVariables.PL_CurrentSpellCheckDictionary <> mEnums.PL_SpellCheckMode.Hunspell Then
        Me.C1SpellChecker1.SetActiveSpellChecking(Me.txtRecMessage, True)
        Me.C1SpellChecker1.MainDictionary.FileName = Application.StartupPath & "\" & mSysFunctions.GetCurrentDictionaryFileName()
        Me.C1SpellChecker1.UserDictionary.FileName = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\CustomDict.dct"
      End If
    Catch
      'can throw a dictionary file error but doesn't really matter
    End Try
    'end mods
  End Sub

  Private Sub LoadTheForm()
    ' The machine name is appended to the caption, so the title shows which machine these settings
    ' are being edited on.
    Me.Text &= " (Local - " & Environment.MachineName & ")"

    Try
      oForms = New clFormsSets

      txtQS.Text = oForms.ReadQS(clFormsSets.FormsSet.GlobalSet)
      txtQU.Text = oForms.ReadQU(clFormsSets.FormsSet.GlobalSet)
      txtSO.Text = oForms.ReadSO(clFormsSets.FormsSet.GlobalSet)
      txtCR.Text = oForms.ReadCR(clFormsSets.FormsSet.GlobalSet)
      txtRecMessage.Text = oForms.ReadReceivablesEmail(clFormsSets.FormsSet.GlobalSet)

      Dim sPrn As String
      ' Each printer is added to all four combo boxes, so the same name can be found in any of
      ' them.
      For Each sPrn In System.Drawing.Printing.PrinterSettings.InstalledPrinters
        Me.cboQS.Items.Add(sPrn)
        Me.cboQU.Items.Add(sPrn)
        Me.cboSO.Items.Add(sPrn)
        Me.cboCR.Items.Add(sPrn)
      Next 'sprn

      'load current defaults
      If Len(Me.oForms.PrinterQS()) = 0 Then Me.chkQS.Checked = True Else Me.cboQS.SelectedIndex = Me.cboQS.FindStringExact(Me.oForms.PrinterQS())
      ' An empty saved name ticks the checkbox, whose handler clears and disables the combo box.
      ' Otherwise FindStringExact picks the exact name. A saved printer that is no longer
      ' installed gives -1, which leaves nothing selected.
      If Len(Me.oForms.PrinterQU()) = 0 Then Me.chkQU.Checked = True Else Me.cboQU.SelectedIndex = Me.cboQU.FindStringExact(Me.oForms.PrinterQU())
      If Len(Me.oForms.PrinterSO()) = 0 Then Me.chkSO.Checked = True Else Me.cboSO.SelectedIndex = Me.cboSO.FindStringExact(Me.oForms.PrinterSO())
      If Len(Me.oForms.PrinterCR()) = 0 Then Me.chkCR.Checked = True Else Me.cboCR.SelectedIndex = Me.cboCR.FindStringExact(Me.oForms.PrinterCR())

    Catch ex As Exception
      ' Any load failure shows the error and closes the form, so it is never left half filled.
      ErrorDialog.Show(ex, Me)
      Me.Close()
    Finally
      Try
        ' The connection is closed whether loading succeeded or not. Any error from closing is
        ' ignored.
        If cn.State <> ConnectionState.Closed Then cn.Close()
      Catch
      End Try
    End Try
  End Sub

#End Region

#Region "Interface"
  Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
    Try
      ' Every path is checked before anything is written, so one missing file blocks the whole
      ' save. An empty path is allowed and skips the check.
      If Len(Me.txtQS.Text) > 0 Then If Not System.IO.File.Exists(Me.txtQS.Text) Then Throw New System.IO.FileNotFoundException("Freehand Quote Form does not exist.")
      If Len(Me.txtQU.Text) > 0 Then If Not System.IO.File.Exists(Me.txtQU.Text) Then Throw New System.IO.FileNotFoundException("Sales Quote Form does not exist.")
      If Len(Me.txtSO.Text) > 0 Then If Not System.IO.File.Exists(Me.txtSO.Text) Then Throw New System.IO.FileNotFoundException("Sales Order Form does not exist.")
      If Len(Me.txtCR.Text) > 0 Then If Not System.IO.File.Exists(Me.txtCR.Text) Then Throw New System.IO.FileNotFoundException("Credit Request Form does not exist.")
    Catch ex As Exception
      ErrorDialog.Show(ex, Me)
      Exit Sub
    End Try

    Try
      Me.oForms.UpdateQS(clFormsSets.FormsSet.GlobalSet) = Me.txtQS.Text
      Me.oForms.UpdateQU(clFormsSets.FormsSet.GlobalSet) = Me.txtQU.Text
      Me.oForms.UpdateSO(clFormsSets.FormsSet.GlobalSet) = Me.txtSO.Text
      Me.oForms.UpdateCR(clFormsSets.FormsSet.GlobalSet) = Me.txtCR.Text
      Me.oForms.UpdateReceivablesEmail(clFormsSets.FormsSet.GlobalSet) = Me.txtRecMessage.Text

      ' When a checkbox is ticked its selection has been cleared, so the name written here is
      ' normally empty. Load reads an empty name back as a ticked checkbox.
      Me.oForms.PrinterQS = Me.cboQS.Text
      Me.oForms.PrinterQU = Me.cboQU.Text
      Me.oForms.PrinterSO = Me.cboSO.Text
      Me.oForms.PrinterCR = Me.cboCR.Text
      ' SaveSet must come after all the assignments above, because it stores what they set.
      Me.oForms.SaveSet(clFormsSets.FormsSet.GlobalSet)

    Catch ex As Exception
      ErrorDialog.Show(ex, Me)
      Exit Sub
    End Try

    ' This line is reached only when both the checks and the save succeed.
    Me.DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub cmdFindQS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindQS.Click
    ' All four browse buttons share one file dialog. Cancelling it leaves the path unchanged.
    If Me.ofdLocations.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
    Me.txtQS.Text = Me.ofdLocations.FileName()
  End Sub

  Private Sub cmdFindQU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindQU.Click
    If Me.ofdLocations.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
    Me.txtQU.Text = Me.ofdLocations.FileName()
  End Sub

  Private Sub cmdFindSO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindSO.Click
    If Me.ofdLocations.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
    Me.txtSO.Text = Me.ofdLocations.FileName()
  End Sub

  Private Sub cmdFindCR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindCR.Click
    If Me.ofdLocations.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
    Me.txtCR.Text = Me.ofdLocations.FileName()
  End Sub

  Private Sub cmdClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearAll.Click
    Dim lResult As DialogResult
    lResult = MessageBox.Show("All forms will revert back to the default templates in the install directories. Do you wish to continue?", Application.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
    ' Only Cancel stops the clear. The message box offers OK or Cancel.
    If lResult = Windows.Forms.DialogResult.Cancel Then Exit Sub

    Try
      Me.oForms.DeleteAllSets()
    Catch ex As Exception
      ErrorDialog.Show(ex, Me)
    End Try

    ' The form closes as cancelled even if deleting failed, so unsaved edits on the form are
    ' dropped rather than saved over the cleared sets.
    Me.Cancel_Button.PerformClick()
  End Sub

  Private Sub cmdGoForms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoForms.Click
    Try
      ' Explorer is opened on the Forms folder under the startup path.
      Dim i As New ProcessStartInfo("explorer")
      Dim s As String = Application.StartupPath & "\Forms\"
      i.Arguments = s
      Process.Start(i)
    Catch ex As Exception
      ErrorDialog.Show(ex, Me)
    End Try
  End Sub

  Private Sub chkQS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQS.CheckedChanged
    ' Ticking clears the selection and disables the combo box. Unticking enables it again with
    ' nothing selected.
    If chkQS.Checked = True Then Me.cboQS.SelectedIndex = -1
    Me.cboQS.Enabled = Not (Me.chkQS.Checked)
  End Sub

  Private Sub chkQU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQU.CheckedChanged
    If chkQU.Checked = True Then Me.cboQU.SelectedIndex = -1
    Me.cboQU.Enabled = Not (Me.chkQU.Checked)
  End Sub

  Private Sub chkSO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSO.CheckedChanged
    If chkSO.Checked = True Then Me.cboSO.SelectedIndex = -1
    Me.cboSO.Enabled = Not (Me.chkSO.Checked)
  End Sub

  Private Sub chkCR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCR.CheckedChanged
    If chkCR.Checked = True Then Me.cboCR.SelectedIndex = -1
    Me.cboCR.Enabled = Not (Me.chkCR.Checked)
  End Sub

#End Region

End Class
End Namespace
