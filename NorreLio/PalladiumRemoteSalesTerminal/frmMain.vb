Imports NorreLio.Obberen.Common.Settings

Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' The terminal's main window: it opens the screens that nothing else opens and keeps its size
''' in the global settings. The start (mStartup) has run before it loads.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' MainForm is set first, so that code reached from this window can already use it.
        MainForm = Me

        ' Only the maximized state is restored. Any other stored state opens the window normal, at
        ' the stored height and width.
        Dim oGlobalSet As New clGlobalSet(clGlobalSet.ObberenApplication.RST2014)
        Me.Height = oGlobalSet.MainHeight
        Me.Width = oGlobalSet.MainWidth
        If oGlobalSet.MainState = FormWindowState.Maximized Then Me.WindowState = FormWindowState.Maximized

        Me.Text = Application.ProductName & " - " & PL_CurrentCompanyName
        tslCoName.Text = PL_CurrentCompanyName
        ' CheckActivationValid leaves the registered company, or "Evaluation Version".
        tslLicence.Text = PL_RegisteredCompanyName
        ' An empty install key marks the evaluation version in the title bar.
        If Len(PL_InstallKey) = 0 Then Me.Text &= " (Evaluation Version)"
    End Sub

    ''' <summary>
    ''' Any error is shown, and the window still closes, since the close is never cancelled.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim oGlobalSet As New clGlobalSet(clGlobalSet.ObberenApplication.RST2014)
            oGlobalSet.MainState = Me.WindowState
            ' The size is saved only from the normal state. Closing while maximized or minimized
            ' keeps the last normal size for the next start.
            If Me.WindowState = FormWindowState.Normal Then
                oGlobalSet.MainHeight = Me.Height
                oGlobalSet.MainWidth = Me.Width
            End If
            oGlobalSet.SaveSettings()
            ' An open customer list writes its sort into the user settings as it closes.
            For Each frmList As frmCustomers In Application.OpenForms.OfType(Of frmCustomers)().ToList()
                frmList.Close()
            Next
            ' Saved after the customer lists have closed, so the sort they wrote is included.
            PL_UserSettings.SaveSettings()
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Brings the open screens up to date after their data changed (a customer saved).
    ''' </summary>
    Friend Sub RefreshAllForms()
        ' Every open window of those types is updated, not just the first one found.
        For Each frmOpen As Form In Application.OpenForms
            If TypeOf frmOpen Is frmCustomers Then CType(frmOpen, frmCustomers).RefreshForm()
            If TypeOf frmOpen Is frmSales Then CType(frmOpen, frmSales).RetrieveCustomerSettings(True)
            If TypeOf frmOpen Is frmSalesQuote Then CType(frmOpen, frmSalesQuote).RetrieveCustomerSettings(True)
        Next
    End Sub

    ''' <summary>
    ''' Shows the one open instance of a screen, or opens it.
    ''' </summary>
    Private Sub ShowSingle(Of T As {Form, New})()
        ' Looks through the open forms for the first instance of T. A minimized one is restored
        ' before being brought to the front.
        For Each frmOpen As Form In Application.OpenForms
            If TypeOf frmOpen Is T Then
                If frmOpen.WindowState = FormWindowState.Minimized Then frmOpen.WindowState = FormWindowState.Normal
                frmOpen.BringToFront()
                Exit Sub
            End If
        Next
        ' Only when no instance is open is a new one created, and it is shown modeless.
        Dim frmNew As New T
        frmNew.Show()
    End Sub

    Private Sub mnuSalesCustomers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSalesCustomers.Click
        ' The customer list is kept to one window, while each menu choice for a sales document
        ' opens a new one.
        ShowSingle(Of frmCustomers)()
    End Sub

    Private Sub mnuSalesNewOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSalesNewOrder.Click
        OpenSales(frmSales.SalesType.SalesOrder)
    End Sub

    Private Sub mnuSalesNewQuote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSalesNewQuote.Click
        OpenSales(frmSales.SalesType.Quote)
    End Sub

    Private Sub mnuSalesNewFreehandQuote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSalesNewFreehandQuote.Click
        OpenFreehandQuote()
    End Sub

    Private Sub mnuSalesNewCreditRequest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSalesNewCreditRequest.Click
        OpenSales(frmSales.SalesType.CreditRequest)
    End Sub

    ''' <summary>
    ''' A new sales document of that type in its own window.
    ''' </summary>
    Friend Function OpenSales(ByVal DocType As frmSales.SalesType) As frmSales
        ' The form is returned after Show so the caller can work with the open document.
        Dim frmDoc As New frmSales(DocType)
        frmDoc.Show()
        Return frmDoc
    End Function

    ''' <summary>
    ''' A new freehand quote in its own window.
    ''' </summary>
    Friend Function OpenFreehandQuote() As frmSalesQuote
        Dim frmDoc As New frmSalesQuote
        frmDoc.Show()
        Return frmDoc
    End Function

    Private Sub mnuFileSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSettings.Click
        Try
            Using frmSet As New frmSettings
                ' Terminal settings are read again only when the settings dialog closes with OK.
                If frmSet.ShowDialog(Me) = DialogResult.OK Then mStartup.LoadTerminalSettings()
            End Using
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        End Try
    End Sub

    Private Sub mnuFileFormsSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileFormsSetup.Click
        Try
            Using frmForms As New frmFormsSetup
                frmForms.ShowDialog(Me)
            End Using
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        End Try
    End Sub

    Private Sub mnuFileSync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSync.Click
        Try
            Using frmS As New frmSync
                frmS.ShowDialog(Me)
            End Using
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        End Try
    End Sub

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        Me.Close()
    End Sub

    Private Sub mnuHelpCheckForUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpCheckForUpdates.Click
        mThreadB.CheckForUpdates(False)
    End Sub

    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
        Using frmAbout As New frmSplashAbout
            frmAbout.ShowDialog(Me)
        End Using
    End Sub

End Class
End Namespace
