Namespace My
    Partial Friend Class MyApplication

        ''' <summary>
        ''' The start runs before the main form is made; the program ends when the user leaves it.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            If Not Global.NorreLio.PalladiumRemoteSalesTerminal.mStartup.StartTerminal() Then e.Cancel = True
        End Sub

    End Class
End Namespace
