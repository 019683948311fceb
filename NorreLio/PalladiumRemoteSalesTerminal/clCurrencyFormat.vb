Namespace Obberen.Common.Modules.CurrencyFormat
''' <summary>
''' Formats amounts for display in a currency: its symbol (from the culture whose currency has that
''' ISO code, else the code itself) and two decimals.
''' </summary>
Public Class clCurrencyFormat
    Private dicSymbols As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Public Sub New()
        For Each oCulture As Globalization.CultureInfo In Globalization.CultureInfo.GetCultures(Globalization.CultureTypes.SpecificCultures)
            Try
                Dim strCode As String = New Globalization.RegionInfo(oCulture.Name).ISOCurrencySymbol
                If Not dicSymbols.ContainsKey(strCode) Then dicSymbols.Add(strCode, oCulture.NumberFormat.CurrencySymbol)
            Catch ex As ArgumentException
            End Try
        Next
    End Sub

    Public Function FormatNumberToCurrency(ByVal Amount As Decimal, ByVal CurrencyCode As String) As String
        Dim strSymbol As String = CurrencyCode & " "
        If CurrencyCode IsNot Nothing AndAlso dicSymbols.ContainsKey(CurrencyCode) Then strSymbol = dicSymbols(CurrencyCode)
        If Amount < 0 Then Return "-" & strSymbol & Format(-Amount, "#,##0.00")
        Return strSymbol & Format(Amount, "#,##0.00")
    End Function

End Class
End Namespace
