' Shows a grid dialog whose header row takes its captions from one of two sets of twelve columns
' in tblOptFields, chosen by the LoadType given to the constructor. On Load the form opens the
' connection cn, runs the matching query, copies each non-empty value into row 0, columns 2 to 13,
' and closes the connection again. After a cell edit, cells outside the header and first two
' columns are turned from Nothing into an empty string and cut to 50 characters. Any exception is
' passed to ErrorDialog.Show.
Imports System.Data.SqlClient

Namespace ObberenRemoteSalesTerminal
Friend Class frmOptDocLines
    Friend Enum LoadType
        Purchases
        Sales
    End Enum
    ''' <summary>
    ''' Set only by the constructor; the Load handler reads it to choose between the Pay and Rec
    ''' caption columns.
    ''' </summary>
    Dim Loaded As LoadType

    Public Sub New(ByVal TypeToLoad As LoadType)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Loaded = TypeToLoad
    End Sub

    Private Sub frmOptDocLines_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The Finally block closes cn afterwards whether or not it was open on entry.
            If cn.State <> ConnectionState.Open Then
                cn.Open()
            End If

            Dim cmdGetData As New SqlCommand
            cmdGetData.Connection = cn
            Select Case Loaded
                Case LoadType.Purchases
                    cmdGetData.CommandText = "SELECT strPayLine1, strPayLine2, strPayLine3, strPayLine4, strPayLine5, strPayLine6, strPayLine7, strPayLine8, strPayLine9, strPayLine10, strPayLine11, strPayLine12 FROM tblOptFields"
                Case LoadType.Sales
                    cmdGetData.CommandText = "SELECT strRecLine1, strRecLine2, strRecLine3, strRecLine4, strRecLine5, strRecLine6, strRecLine7, strRecLine8, strRecLine9, strRecLine10, strRecLine11, strRecLine12 FROM tblOptFields"
            End Select

            Using sdr As SqlDataReader = cmdGetData.ExecuteReader()
                ' Each row read overwrites the captions, so with several rows the last non-empty
                ' value per column stays, and with no rows the designer captions remain.
                While sdr.Read()
                    ' Reader column i goes to grid column i + 2, so sdr(0) fills column 2 and
                    ' sdr(11) fills column 13. An empty value keeps the existing caption, and a
                    ' NULL makes CStr throw, which ends the loop in the Catch.
                    If Len(CStr(sdr(0))) > 0 Then
                        flxOptional(0, 2) = CStr(sdr(0))
                    End If
                    If Len(CStr(sdr(1))) > 0 Then
                        flxOptional(0, 3) = CStr(sdr(1))
                    End If
                    If Len(CStr(sdr(2))) > 0 Then
                        flxOptional(0, 4) = CStr(sdr(2))
                    End If
                    If Len(CStr(sdr(3))) > 0 Then
                        flxOptional(0, 5) = CStr(sdr(3))
                    End If
                    If Len(CStr(sdr(4))) > 0 Then
                        flxOptional(0, 6) = CStr(sdr(4))
                    End If
                    If Len(CStr(sdr(5))) > 0 Then
                        flxOptional(0, 7) = CStr(sdr(5))
                    End If
                    If Len(CStr(sdr(6))) > 0 Then
                        flxOptional(0, 8) = CStr(sdr(6))
                    End If
                    If Len(CStr(sdr(7))) > 0 Then
                        flxOptional(0, 9) = CStr(sdr(7))
                    End If
                    If Len(CStr(sdr(8))) > 0 Then
                        flxOptional(0, 10) = CStr(sdr(8))
                    End If
                    If Len(CStr(sdr(9))) > 0 Then
                        flxOptional(0, 11) = CStr(sdr(9))
                    End If
                    If Len(CStr(sdr(10))) > 0 Then
                        flxOptional(0, 12) = CStr(sdr(10))
                    End If
                    If Len(CStr(sdr(11))) > 0 Then
                        flxOptional(0, 13) = CStr(sdr(11))
                    End If
                End While
                sdr.Close()
            End Using

        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        Finally
            ' Errors while closing are swallowed so they cannot escape the Load handler.
            Try
                If cn.State <> ConnectionState.Closed Then
                    cn.Close()
                End If
            Catch
            End Try
        End Try
    End Sub


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub flxOptional_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles flxOptional.AfterEdit
        Try
            ' Only data cells from column 2 on are checked. The header row and columns 0 and 1 are
            ' left as edited.
            If e.Col < 2 Then
                Exit Sub
            End If
            If e.Row = 0 Then
                Exit Sub
            End If

            ' Nothing becomes "" so the CStr and Len calls below always get a string.
            If flxOptional(e.Row, e.Col) Is Nothing Then flxOptional(e.Row, e.Col) = ""

            ' A 60-character entry keeps only its first 50 characters.
            If Len(CStr(flxOptional(e.Row, e.Col))) > 50 Then
                flxOptional(e.Row, e.Col) = Mid(CStr(flxOptional(e.Row, e.Col)), 1, 50)
            End If
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        End Try
    End Sub
End Class
End Namespace
