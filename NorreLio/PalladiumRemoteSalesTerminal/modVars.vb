Imports NorreLio.Obberen.Common.Settings
Imports NorreLio.Obberen.Common.Modules.CurrencyFormat
Imports System.Reflection
Imports System.Data.SqlClient

Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' Every field here is module-level and Friend, so any code in the assembly reads and writes the
''' same single copy.
''' </summary>
Module modVars
    ''' <summary>
    ''' Starts as Nothing until other code assigns a connection.
    ''' </summary>
    Friend cn As SqlClient.SqlConnection
    Friend MainForm As frmMain
    Friend ErrorDialog As frmErrorDialog
    Friend oCurrencyFormat As clCurrencyFormat
    Friend RSTTerminalNumber As Integer
    ''' <summary>
    ''' Departments stay off until something sets this flag.
    ''' </summary>
    Friend PL_DepartmentsEnabled As Boolean = False
    ''' <summary>
    ''' Without initializers, these flags start False and the currency code starts as Nothing.
    ''' </summary>
    Friend PL_MulticurrencyEnabled As Boolean
    Friend PL_HomeCurrencyCode As String
    Friend PL_InvSortDescription As Boolean
    Friend PL_CreditRequestActive As Boolean
    ''' <summary>
    ''' These region labels keep their defaults until other code assigns them.
    ''' </summary>
    Friend PL_NameStateProv As String = "Province"
    Friend PL_NamePostal As String = "Postal"
    Friend PL_NameBusinessNo As String = "Reg No."
    Friend PL_NameCheque As String = "Cheque"
    Friend PL_NameCustomer As String = "Customer"
    Friend PL_NameVendors As String = "Vendor"
    Friend PL_NameRecord As String = "Record"
    ''' <summary>
    ''' Built once at startup from Major.Minor.Build with the revision dropped, so version
    ''' 6.2.1405.7 gives "6.2.1405", the same form as the /buildstr argument passed to the updater.
    ''' </summary>
    Friend PL_ProductVersion As String = My.Application.Info.Version.Major & "." & _
                                         My.Application.Info.Version.Minor & "." & _
                                         My.Application.Info.Version.Build
End Module
End Namespace
