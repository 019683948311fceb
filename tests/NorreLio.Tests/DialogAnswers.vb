Imports System.Windows.Forms
Imports NorreLio.PalladiumRemoteSalesTerminal

''' <summary>
''' Answers the modal dialogs that the program's own code opens during a test: a timer on the test's
''' thread looks at the open forms while the dialog's message loop runs and hands each newly shown
''' form of an answered type to its answer. Message boxes and the error dialog are recorded and
''' closed; after five of them an answered dialog is cancelled instead.
''' </summary>
Friend Class DialogAnswers
    Implements IDisposable

    Private WithEvents tmrLook As New Timer With {.Interval = 100}
    Private ReadOnly dicAnswers As New Dictionary(Of Type, Action(Of Form))
    Private ReadOnly lstAnswered As New List(Of Form)
    Friend ReadOnly Messages As New List(Of String)

    Friend Sub New()
        tmrLook.Start()
    End Sub

    Friend Function Answer(Of T As Form)(ByVal Reply As Action(Of T)) As DialogAnswers
        dicAnswers(GetType(T)) = Sub(frm) Reply(CType(frm, T))
        Return Me
    End Function

    Private Sub tmrLook_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrLook.Tick
        lstAnswered.RemoveAll(Function(frm) Not frm.Visible)
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not frm.Visible OrElse lstAnswered.Contains(frm) Then Continue For
            If dicAnswers.ContainsKey(frm.GetType()) Then
                lstAnswered.Add(frm)
                ' A dialog that keeps coming back with errors is cancelled, so the test ends.
                If Messages.Count >= 5 Then
                    frm.DialogResult = DialogResult.Cancel
                    Continue For
                End If
                ' Answered after the tick, so that a message box the answer opens is seen by the next one.
                Dim frmAnswered As Form = frm
                frm.BeginInvoke(New MethodInvoker(Sub() dicAnswers(frmAnswered.GetType())(frmAnswered)))
            ElseIf TypeOf frm Is frmErrorDialog Then
                lstAnswered.Add(frm)
                Messages.Add(CType(frm, frmErrorDialog).lblMessage.Text)
                frm.Close()
            ElseIf frm.GetType().Name = "MessageBoxForm" Then
                lstAnswered.Add(frm)
                Messages.Add(CStr(frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm)))
                frm.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmrLook.Dispose()
    End Sub

End Class
