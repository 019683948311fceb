Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.AccessControl
Imports System.Text.RegularExpressions

''' <summary>
''' Methods used to work with Palladium SQL databases.
''' </summary>
''' <remarks></remarks>
Public Class clDBOpts
    ''' <summary>
    ''' Shared connection that every command in the class runs on. The caller supplies it already
    ''' open, and this class never opens or closes it. RestoreDB and RestoreDBAsNew switch its
    ''' current database to master with ChangeDatabase and leave it there, so later calls on the
    ''' same object that use cn.Database or unqualified table names then target master.
    ''' </summary>
    Private cn As SqlConnection
    ''' <summary>
    ''' Fixed at construction. Each public method reads it to refuse Server2014 (and, in some
    ''' methods, RemoteSalesTerminal2014), to pick which script resource to load, and to choose
    ''' which version numbers to write.
    ''' </summary>
    Private CurrentPalladiumApplication As PalladiumApplication
    ''' <summary>
    ''' Last step of the Individual/Business upgrade track. UpgradeDB has a case labelled with this
    ''' constant that loads Database79, and NewDB writes it into both version columns of a new
    ''' Individual2014 or Business2014 company.
    ''' </summary>
    Public Const DatabaseVersion As Integer = 79
    ''' <summary>
    ''' Version stamped into an Enterprise2014 company by NewDB and by
    ''' UpgradeDBEnterpriseCross2Relationships. It equals the highest case of the 1001–1213 upgrade
    ''' track, so for a database stamped with it UpgradeDB looks for 1214, finds no case and stops
    ''' at once.
    ''' </summary>
    Public Const DatabaseVersionEnterprise As Integer = 1213
    ''' <summary>
    ''' Highest step of the 100002–100062 upgrade track and the value NewDB writes for a new
    ''' RemoteSalesTerminal2014 database; the Enterprise2014 version row also carries it as an extra
    ''' column.
    ''' </summary>
    Public Const DatabaseVersionRST As Integer = 100062
    ''' <summary>
    ''' Used only as the Case label for upgrade step 20 in UpgradeDB.
    ''' </summary>
    Public Const DatabaseVersionSMS As Integer = 20
    ''' <summary>
    ''' Passed by UpgradeDBforEnterpriseCross to UpgradeDB; its value is the same as
    ''' DatabaseVersion.
    ''' </summary>
    Public Const CrossToEnterpriseDBNumber As Integer = 79
    Public Const CrossToEnterpriseDBNumberEnterprise As Integer = 1213
    ''' <summary>
    ''' Written as the year column of the tblVersion row by NewDB and as intYear by
    ''' UpgradeDBEnterpriseCross2Relationships.
    ''' </summary>
    Public Const ProductYearVersion As Integer = 2014
    Public ProductSoftVersion As String = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
    'alterations to the constants below will probably require modificaiotn to the Palladium Accounting Manager program (commands.vb)
    Public Const DatabasePrefixRST As String = "palrs"
    ''' <summary>
    ''' Company databases are named with this prefix in front of the company name (remote sales
    ''' terminal databases use DatabasePrefixRST instead), so "Acme" becomes paldbAcme.
    ''' IsPalladiumCompanyDatabase tests for it, RestoreHeaderListOnly strips it, and CopyDB repeats
    ''' the same five letters literally when naming restored files. ReturnCoNameWithoutPrefix relies
    ''' on both prefixes being five characters long.
    ''' </summary>
    Public Const DatabasePrefix As String = "paldb"
    Public Const DefaultUserName As String = "sa"
    Public Const DefaultPassword As String = "YOUR_DEFAULT_PASSWORD"


    ''' <summary>
    ''' Selects the product behaviour of an instance. The numbers are not in name order
    ''' (Business2014 is 0, Individual2014 is 1, and 2 is unassigned), and they are separate from
    ''' the DB number constants below that go into tblVersion. For example, Individual2014 is 1 here
    ''' but its stored DB number is 0. Of the _SampleDataOnly members, the 2012 and 2013 ones are
    ''' matched by RestoreSampleDB2012 and RestoreSampleDB2013.
    ''' </summary>
    Public Enum PalladiumApplication
        Individual2014 = 1
        Business2014 = 0
        Enterprise2014 = 3
        Server2014 = 4
        Premium2009_SampleDataOnly = 5
        Enterprise2009_SampleDataOnly = 6
        RemoteSalesTerminal2014 = 7
        Individual2010_SampleDataOnly = 8
        Business2010_SampleDataOnly = 9
        Enterprise2010_SampleDataOnly = 10
        RemoteSalesTerminal2010_SampleDataOnly = 11
        Individual2011_SampleDataOnly = 12
        Business2011_SampleDataOnly = 13
        Enterprise2011_SampleDataOnly = 14
        RemoteSalesTerminal2011_SampleDataOnly = 15
        Individual2012_SampleDataOnly = 16
        Business2012_SampleDataOnly = 17
        Enterprise2012_SampleDataOnly = 18
        RemoteSalesTerminal2012_SampleDataOnly = 19
        Individual2013_SampleDataOnly = 20
        Business2013_SampleDataOnly = 21
        Enterprise2013_SampleDataOnly = 22
        RemoteSalesTerminal2013_SampleDataOnly = 23

    End Enum

    ''' <summary>
    ''' Product codes stored in the DB number column of tblVersion (intDBVersion in the UPDATE
    ''' statements) by NewDB, by upgrade step 31 and by the Enterprise cross-grade. They are
    ''' distinct from the PalladiumApplication values.
    ''' </summary>
    Public Const IndividualDBNumber As Integer = 0
    Public Const BusinessDBNumber As Integer = 1
    Public Const ExpressDBNumber As Integer = 2
    Public Const EnterpriseDBNumber As Integer = 3


    ''' <summary>
    ''' Create a new database options object. Must pass an open SQL connection
    ''' </summary>
    ''' <param name="OpenConnection">Open SQL connection object</param>
    ''' <remarks></remarks>
    Public Sub New(ByRef OpenConnection As SqlConnection, ByVal PalladApp As PalladiumApplication)
        ' Only the reference is kept. The connection must already be open, because every method
        ' executes commands on it directly, and the caller stays responsible for closing it.
        cn = OpenConnection
        CurrentPalladiumApplication = PalladApp
    End Sub

    ''' <summary>
    ''' Loads the standard chart of accounts for the current product into an empty company.
    ''' Server2014 and RemoteSalesTerminal2014 are refused, and any existing account stops it.
    ''' Enterprise2014 also needs a home currency code, which is written into the template in place
    ''' of the default one. For a product value with no case below, the command text is still empty
    ''' when it is executed.
    ''' </summary>
    Public Sub InsertGLTemplate(Optional ByVal HomeCurrencyEnterpriseOnly As String = "")
        ' Both refusals happen before any SQL is sent; every other product value goes on to the
        ' account check.
        If CurrentPalladiumApplication = PalladiumApplication.Server2014 Then
            Throw New ArgumentException("Server Application Not Allowed in Database Library Functions.")
        End If
        If CurrentPalladiumApplication = PalladiumApplication.RemoteSalesTerminal2014 Then
            Throw New ArgumentException("Remote Sales Terminal Not Allowed in Database Library Functions.")
        End If

        ' The template is laid only onto an empty chart. COUNT returns 0 for an empty tblAccounts,
        ' and any positive count throws before anything is written. The Object from ExecuteScalar
        ' is converted implicitly to Integer.
        Dim cmChk As New SqlCommand("SELECT COUNT(intGLNumber) FROM tblAccounts", cn)
        Dim AcctCount As Integer = cmChk.ExecuteScalar
        If AcctCount <> 0 Then
            Throw New ArgumentException("Cannot insert accounts template while accounts exist in company.")
        End If

        ' Built without text; the Select below fills CommandText according to the product.
        Dim cm As New SqlCommand()
        cm.Connection = cn

        Select Case CurrentPalladiumApplication
            Case PalladiumApplication.Individual2014
                cm.CommandText = My.Resources.LedgerTemplates.GLIndGeneric()
            Case PalladiumApplication.Business2014
                cm.CommandText = My.Resources.LedgerTemplates.GLBusinessGeneric()
            Case PalladiumApplication.Enterprise2014
                ' Len of Nothing is 0, so an omitted or Nothing currency code is refused the same
                ' way as an empty one; the Individual and Business paths ignore the argument.
                If Len(HomeCurrencyEnterpriseOnly) = 0 Then
                    Throw New ArgumentException("Cannot insert accounts without home currency code.")
                End If
                ' The Enterprise template carries its currency as N'ZAR string prefixes. Every
                ' such prefix is replaced by N' followed by the caller's code with single quotes
                ' doubled, so the value stays inside the T-SQL literal. With "USD", each N'ZAR
                ' becomes N'USD.
                Dim TheCommand As String = My.Resources.LedgerTemplates.GLEntGeneric()
                'substitute the home currency into the text first.
                TheCommand = Replace(TheCommand, "N'ZAR", "N'" & Replace(HomeCurrencyEnterpriseOnly, "'", "''"))
                cm.CommandText = TheCommand
        End Select

        ' Sent as one batch rather than through RunScript, so the template text must not contain
        ' GO separator lines.
        cm.ExecuteNonQuery()

    End Sub


    ''' <summary>
    ''' Same checks and flow as InsertGLTemplate, but loading the extended chart templates; the two
    ''' methods differ only in the resource chosen for each product.
    ''' </summary>
    Public Sub InsertExtendedGLTemplate(Optional ByVal HomeCurrencyEnterpriseOnly As String = "")
        If CurrentPalladiumApplication = PalladiumApplication.Server2014 Then
            Throw New ArgumentException("Server Application Not Allowed in Database Library Functions.")
        End If
        If CurrentPalladiumApplication = PalladiumApplication.RemoteSalesTerminal2014 Then
            Throw New ArgumentException("Remote Sales Terminal Not Allowed in Database Library Functions.")
        End If


        ' Refuses to run unless tblAccounts is empty, so the extended chart can never be laid over
        ' the standard one or over accounts entered by hand.
        Dim cmChk As New SqlCommand("SELECT COUNT(intGLNumber) FROM tblAccounts", cn)
        Dim AcctCount As Integer = cmChk.ExecuteScalar
        If AcctCount <> 0 Then
            Throw New ArgumentException("Cannot insert accounts template while accounts exist in company.")
        End If


        Dim cm As New SqlCommand()
        cm.Connection = cn

        Select Case CurrentPalladiumApplication
            Case PalladiumApplication.Individual2014
                cm.CommandText = My.Resources.LedgerTemplates.GLIndExtended()
            Case PalladiumApplication.Business2014
                cm.CommandText = My.Resources.LedgerTemplates.GLBusinessExtended()
            Case PalladiumApplication.Enterprise2014
                ' Same rule as in InsertGLTemplate: Nothing or an empty string has length 0 and is
                ' refused before the template is loaded.
                If Len(HomeCurrencyEnterpriseOnly) = 0 Then
                    Throw New ArgumentException("Cannot insert accounts without home currency code.")
                End If
                ' As in InsertGLTemplate, every N'ZAR prefix in the Enterprise text becomes N'
                ' plus the caller's currency code with quotes doubled; for example, "EUR" turns
                ' N'ZAR into N'EUR.
                Dim TheCommand As String = My.Resources.LedgerTemplates.GLEntExtended()
                'substitute the home currency into the text first.
                TheCommand = Replace(TheCommand, "N'ZAR", "N'" & Replace(HomeCurrencyEnterpriseOnly, "'", "''"))
                cm.CommandText = TheCommand
        End Select

        ' One batch on cn, without GO splitting.
        cm.ExecuteNonQuery()

    End Sub


    ''' <summary>
    ''' Creates a new company database. It chooses the creation script for the product, injects the
    ''' prefixed company name, and runs the script batch by batch. It then writes the first
    ''' tblVersion row and any product-specific seed data. Unlike the chart template methods, it
    ''' accepts RemoteSalesTerminal2014, which gets the palrs prefix and its own script.
    ''' </summary>
    Public Sub NewDB(ByVal CompanyName As String)
        If CurrentPalladiumApplication = PalladiumApplication.Server2014 Then
            Throw New ArgumentException("Server Application Not Allowed in Database Library Functions.")
        End If


        Dim Script As String
        ' Enterprise2014 and RemoteSalesTerminal2014 have their own scripts; every other product
        ' value, including the sample-only ones, falls to the generic script.
        If CurrentPalladiumApplication = PalladiumApplication.Enterprise2014 Then
            Script = My.Resources.NewCompany.PalladiumNewEnt.ToString()
        ElseIf CurrentPalladiumApplication = PalladiumApplication.RemoteSalesTerminal2014 Then
            Script = My.Resources.NewCompany.PalladiumNewRST.ToString()
        Else
            Script = My.Resources.NewCompany.PalladiumNew.ToString()
        End If

        'the company database name is used both as a bracketed identifier and inside string literals in the script.
        If CompanyName Is Nothing OrElse CompanyName.IndexOfAny(New Char() {"'"c, "]"c, "["c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
            ' Runs before any SQL is sent. The name lands both inside [ ] identifiers and inside
            ' '...' literals of the script, so apostrophes, square brackets, carriage returns,
            ' line feeds and Nothing are all refused. "Smith & Sons" passes, while "Bob's" throws.
            Throw New ArgumentException("Company name contains characters that cannot be used in a database name.")
        End If

        'substitute the company database name into the script first.
        If CurrentPalladiumApplication <> PalladiumApplication.RemoteSalesTerminal2014 Then
            ' Every <<CompName>> placeholder gets the prefixed name: "Acme" becomes paldbAcme for
            ' the accounting products and palrsAcme for a remote sales terminal.
            Script = Replace(Script, "<<CompName>>", DatabasePrefix & CompanyName)
        Else
            Script = Replace(Script, "<<CompName>>", DatabasePrefixRST & CompanyName)
        End If

        ' RunScript sends each GO-separated batch separately. The tblVersion insert that follows
        ' names no database, so it lands in the new company only if the script leaves that
        ' database current on cn.
        RunScript(Script)

        'once the database is created, insert the initial version. Note that app company specific data is added in the application.
        Dim cm As New SqlCommand("", cn)

        ' Used only on the Enterprise2014 path, to load the currency dictionary.
        Dim cmCCD As SqlCommand

        'Depending on version, insert the initial version information.
        Select Case CurrentPalladiumApplication
            Case PalladiumApplication.Individual2014
                ' The VALUES list is positional, so it depends on the column order of tblVersion:
                ' current version twice, product year, quoted soft version, DB number and a new
                ' GUID. With the constants above, an Individual company gets
                ' 79,79,2014,'major.minor',0,NewID().
                cm.CommandText = "INSERT INTO [dbo].[tblVersion] VALUES (" & DatabaseVersion & "," & DatabaseVersion & "," & ProductYearVersion & ",'" & ProductSoftVersion & "'," & NorreLio.Obberen.Common.Database.clDBOpts.IndividualDBNumber & ",NewID())"
                ' Deposit slip denomination rows are loaded by their own script before the version
                ' row is inserted.
                RunScript(My.Resources.LedgerTemplates.DepositSlipDenom)
            Case PalladiumApplication.Business2014

                ' Same row shape as the Individual one, with DB number 1.
                cm.CommandText = "INSERT INTO [dbo].[tblVersion] VALUES (" & DatabaseVersion & "," & DatabaseVersion & "," & ProductYearVersion & ",'" & ProductSoftVersion & "'," & NorreLio.Obberen.Common.Database.clDBOpts.BusinessDBNumber & ",NewID())"
                RunScript(My.Resources.LedgerTemplates.DepositSlipDenom)
            Case PalladiumApplication.Enterprise2014
                ' The Enterprise row has two more positional values than the Individual/Business
                ' row: the remote sales terminal version and a trailing 0. This gives
                ' 1213,1213,2014,'major.minor',3,NewID(),100062,0.
                cm.CommandText = "INSERT INTO [dbo].[tblVersion] VALUES (" & NorreLio.Obberen.Common.Database.clDBOpts.DatabaseVersionEnterprise & "," & NorreLio.Obberen.Common.Database.clDBOpts.DatabaseVersionEnterprise & "," & ProductYearVersion & ",'" & ProductSoftVersion & "'," & NorreLio.Obberen.Common.Database.clDBOpts.EnterpriseDBNumber & ",NewID()," & NorreLio.Obberen.Common.Database.clDBOpts.DatabaseVersionRST & ", 0)"
                ' The currency dictionary goes in as a single batch, before the deposit slip
                ' script and before the version row.
                cmCCD = New SqlCommand()
                cmCCD.Connection = cn
                cmCCD.CommandText = My.Resources.LedgerTemplates.CurrencyDictionary()
                cmCCD.ExecuteNonQuery()
                RunScript(My.Resources.LedgerTemplates.DepositSlipDenom)
            Case PalladiumApplication.RemoteSalesTerminal2014
                ' The remote sales terminal row has no DB number column:
                ' 100062,100062,2014,'major.minor',NewID(). No deposit slip data is loaded for
                ' this product.
                cm.CommandText = "INSERT INTO [dbo].[tblVersion] VALUES (" & NorreLio.Obberen.Common.Database.clDBOpts.DatabaseVersionRST & "," & NorreLio.Obberen.Common.Database.clDBOpts.DatabaseVersionRST & "," & ProductYearVersion & ",'" & ProductSoftVersion & "',NewID())"
        End Select

        ' The version row is written last, after all seed scripts for the product have run.
        cm.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Create a new database as a copy of the current database by backing it up and restoring the backup under the new company name.
    ''' </summary>
    ''' <param name="NewCompanyName">The new company name to use</param>
    ''' <remarks></remarks>
    Public Sub CopyDB(ByVal NewCompanyName As String)
        ' The data directory is looked up first, from the files of the database cn is currently
        ' on, so a failure there stops the copy before any file is written.
        Dim DBDir As String = GetSQLDataDirectory()
        'backup the current database
        Dim cmBC As New SqlCommand
        cmBC.Connection = cn
        ' The backup file goes into a subfolder of the current user's roaming application data
        ' folder and is named after the new company with a .palbk extension, e.g. Acme.palbk.
        ' BACKUP TO DISK is carried out by the SQL Server service, so that path is opened on the
        ' server's machine under the service's account.
        Dim File2Backup As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Palladium\", NewCompanyName & ".palbk")


        'make sure everyone has read/write access to the Palladium application data folder. This is needed so the individual programs can write files here.
        Dim dinfo As New DirectoryInfo(System.IO.Path.GetDirectoryName(File2Backup))
        ' Adds an inheritable Modify allow rule for Everyone to the backup folder's ACL before the
        ' backup runs. ContainerInherit and ObjectInherit make the rule apply to files and
        ' subfolders created later in it. GetAccessControl needs the folder to exist already.
        Dim dsecurity As DirectorySecurity = dinfo.GetAccessControl()
        dsecurity.AddAccessRule(New FileSystemAccessRule("Everyone", FileSystemRights.Modify, InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, PropagationFlags.None, AccessControlType.Allow))
        dinfo.SetAccessControl(dsecurity)

        ' BACKUP DATABASE accepts variables for both the database name and the disk path, so both
        ' are passed as parameters. INIT overwrites any backup sets already in a file of that
        ' name, and SKIP skips the expiry and name checks, so a leftover Acme.palbk from an
        ' earlier copy is simply overwritten.
        Dim CmdText As String = "BACKUP DATABASE @SQDatabase"
        Dim CmdText2 As String = " TO DISK = @SQFileName WITH DESCRIPTION = 'Palladium', INIT, SKIP"
        cmBC.CommandText = CmdText & CmdText2
        ' The source is whatever database cn is using at this moment.
        cmBC.Parameters.AddWithValue("@SQDatabase", cn.Database())
        cmBC.Parameters.AddWithValue("@SQFileName", File2Backup)
        ' 900 seconds, i.e. fifteen minutes, for the backup of a large company; the restore below
        ' uses the same limit.
        cmBC.CommandTimeout = 900
        cmBC.ExecuteNonQuery()

        'restore the database as the new db
        Dim NewDB As String = DatabasePrefix & NewCompanyName

        'Find the name of the file that contains the database and log
        Dim FileList As New SqlCommand("RESTORE FILELISTONLY FROM DISK = @SQFileName", cn)
        ' RESTORE FILELISTONLY returns one row per file in the backup. Ordinal 0 is read as the
        ' logical name and ordinal 2 as the file type, D for data and L for log. The logical names
        ' are needed because the MOVE clauses below refer to them.
        FileList.Parameters.AddWithValue("@SQFileName", File2Backup)
        Dim MDBName As String = ""
        Dim LDBName As String = ""

        ' The reader is read to the end so every file row is seen, and Using closes it before the
        ' restore command runs on the same connection.
        Using dr As SqlDataReader = FileList.ExecuteReader
            Do While dr.Read
                ' Exact, case-sensitive comparison on the trimmed type. If a backup held several
                ' data or log files, the last row of each type wins; rows of any other type are
                ' ignored.
                If StrComp(Trim(dr(2)), "D") = 0 Then
                    MDBName = Trim(dr(0))
                ElseIf StrComp(Trim(dr(2)), "L") = 0 Then
                    LDBName = Trim(dr(0))
                End If
            Loop
            dr.Close()
        End Using


        Dim cmR0 As New SqlCommand
        cmR0.Connection = cn

        ' Restores the backup as a new database named DatabasePrefix plus NewCompanyName and moves
        ' both files into the data directory. With "Acme" and C:\Data, the result is database
        ' paldbAcme with files C:\Data\paldbAcme.mdf and C:\Data\paldbAcme.ldf. Without REPLACE,
        ' SQL Server refuses when paldbAcme already exists; WITH RECOVERY brings the copy online
        ' at once.
        Dim CmdR0Text As String = "RESTORE DATABASE @SQNewDB FROM DISK = @SQFileName WITH RECOVERY, MOVE @SQMDBName TO @SQMDFFile, MOVE @SQLDBName TO @SQLDFFile"
        cmR0.CommandText = CmdR0Text
        cmR0.Parameters.AddWithValue("@SQNewDB", NewDB)
        cmR0.Parameters.AddWithValue("@SQFileName", File2Backup)
        cmR0.Parameters.AddWithValue("@SQMDBName", MDBName)
        cmR0.Parameters.AddWithValue("@SQMDFFile", DBDir & "\paldb" & NewCompanyName & ".mdf")
        cmR0.Parameters.AddWithValue("@SQLDBName", LDBName)
        cmR0.Parameters.AddWithValue("@SQLDFFile", DBDir & "\paldb" & NewCompanyName & ".ldf")
        cmR0.CommandTimeout = 900
        cmR0.ExecuteNonQuery()

        'delete the backup file.
        Try
            ' Cleanup: any error is swallowed, so a locked file cannot turn a finished copy into a
            ' failure. The file is removed only on this path; if the backup or restore above
            ' throws, it is left in place. File.Exists runs on the client, so it finds the file
            ' only when the client sees the same path as the server.
            If File.Exists(File2Backup) Then
                File.Delete(File2Backup)
            End If
        Catch

        End Try

    End Sub


    ''' <summary>
    ''' Replace an existing database with the sample database again. All company data is lost.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RestoreSampleDB2014()
        ' Overwrites the current database with the 2014 sample data for the product. Any product
        ' value without a case below, including every _SampleDataOnly value, runs nothing.
        If CurrentPalladiumApplication = PalladiumApplication.Server2014 Then
            Throw New ArgumentException("Server Application Not Allowed in Database Library Functions.")
        End If


        Select Case CurrentPalladiumApplication
            Case PalladiumApplication.Individual2014
                ' Each sample script runs batch by batch on cn with no enclosing transaction, so a
                ' failing batch leaves the earlier ones applied.
                RunScript(My.Resources.Sample2014.SampleIndividual2014)
            Case PalladiumApplication.Business2014
                RunScript(My.Resources.Sample2014.SampleBusiness2014)
            Case PalladiumApplication.Enterprise2014
                RunScript(My.Resources.Sample2014.SampleEnterprise2014)
            Case PalladiumApplication.RemoteSalesTerminal2014
                RunScript(My.Resources.Sample2014.SampleRST2014)
        End Select

    End Sub


    ''' <summary>
    ''' Replace an existing database with the sample database again. All company data is lost.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RestoreSampleDB2013()
        ' Only the four 2013 _SampleDataOnly values select a script; an instance built with a 2014
        ' product value passes the guard but runs nothing here.
        If CurrentPalladiumApplication = PalladiumApplication.Server2014 Then
            Throw New ArgumentException("Server Application Not Allowed in Database Library Functions.")
        End If

        Select Case CurrentPalladiumApplication
            Case PalladiumApplication.Individual2013_SampleDataOnly
                RunScript(My.Resources.Sample2013.SampleIndividual2013)
            Case PalladiumApplication.Business2013_SampleDataOnly
                RunScript(My.Resources.Sample2013.SampleBusiness2013)
            Case PalladiumApplication.Enterprise2013_SampleDataOnly
                RunScript(My.Resources.Sample2013.SampleEnterprise2013)
            Case PalladiumApplication.RemoteSalesTerminal2013_SampleDataOnly
                RunScript(My.Resources.Sample2013.SampleRST2013)

        End Select

    End Sub


    ''' <summary>
    ''' Replace an existing database with the sample database again. All company data is lost.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RestoreSampleDB2012()
        ' Same pattern for the 2012 sample data: only the 2012 _SampleDataOnly values match, and
        ' every other non-server value does nothing.
        If CurrentPalladiumApplication = PalladiumApplication.Server2014 Then
            Throw New ArgumentException("Server Application Not Allowed in Database Library Functions.")
        End If

        Select Case CurrentPalladiumApplication
            Case PalladiumApplication.Individual2012_SampleDataOnly
                RunScript(My.Resources.Sample2012.SampleIndividual2012)
            Case PalladiumApplication.Business2012_SampleDataOnly
                RunScript(My.Resources.Sample2012.SampleBusiness2012)
            Case PalladiumApplication.Enterprise2012_SampleDataOnly
                RunScript(My.Resources.Sample2012.SampleEnterprise2012)
            Case PalladiumApplication.RemoteSalesTerminal2012_SampleDataOnly
                RunScript(My.Resources.Sample2012.SampleRST2012)
        End Select

    End Sub


    ''' <summary>
    ''' Finds the folder used for data and log files by CopyDB, RestoreDB and RestoreDBAsNew. The
    ''' first attempt takes the folder of cn's current database file. If that throws or yields
    ''' nothing, the second takes the folder of master's primary data file. Only failures of the
    ''' second attempt reach the caller.
    ''' </summary>
    Public Function GetSQLDataDirectory() As String
        'returns the default SQL directory where the SQL Server Databse Files are located.
        'there should always be a data file. The log file may be on a difference (super-fast) drive.
        Dim StrMDBFile As String = ""

        ' Exceptions from the first attempt are swallowed so that the fallback below still runs.
        Try

            ' sp_helpfile without arguments lists the files of cn's current database. The first
            ' row is read, and its ordinal 2 is taken as the physical file path. If there are no
            ' rows, reading dr(2) throws and the fallback takes over.
            Dim cm As New SqlCommand("sp_helpfile", cn)
            cm.CommandType = System.Data.CommandType.StoredProcedure
            ' Only the first row is read, and Using closes the reader before the next command is
            ' issued on cn, which needs no other open reader.
            Using dr As SqlDataReader = cm.ExecuteReader
                dr.Read()
                StrMDBFile = dr(2)
                dr.Close()
            End Using

            ' An empty or blank path skips straight to the fallback instead of returning an empty
            ' folder.
            StrMDBFile = Trim(StrMDBFile)
            If Len(StrMDBFile) > 0 Then
                'strip any database file names off the end of the string. Keep up with the last slash, where the database file is located
                Dim fi2 As New FileInfo(StrMDBFile)
                StrMDBFile = fi2.DirectoryName
                Return StrMDBFile
            End If

        Catch ex As Exception
            ' Any failure here, such as no rows or a DBNull path, is ignored, and the fallback
            ' below is tried.
            StrMDBFile = ""
        End Try


        'if we haven't found it yet, try something less appealing.
        Try
            ' Looks up master's primary data file (database_id 1, file_id 1) and keeps the text
            ' before "master.mdf", matched case-insensitively through LOWER.
            ' C:\SQL\DATA\master.mdf yields C:\SQL\DATA\ with its backslash. If the name does not
            ' contain master.mdf, CHARINDEX returns 0 and SUBSTRING gets a negative length, which
            ' the server rejects with an error.
            Dim cm2 As New SqlCommand("SELECT SUBSTRING(physical_name, 1, CHARINDEX(N'master.mdf', LOWER(physical_name)) - 1) FROM master.sys.master_files WHERE database_id = 1 AND file_id = 1", cn)
            ' If the query returns no row, ExecuteScalar gives Nothing; Trim turns that into an
            ' empty string, and the length test falls through to the "cannot be located"
            ' exception.
            StrMDBFile = cm2.ExecuteScalar()
            StrMDBFile = Trim(StrMDBFile)

            If Len(StrMDBFile) > 0 Then
                'strip any database file names off the end of the string. Keep up with the last slash, where the database file is located
                Dim fi2 As New FileInfo(StrMDBFile)
                ' A path ending in a backslash has an empty file name, so DirectoryName only
                ' removes the trailing separator: C:\SQL\DATA\ becomes C:\SQL\DATA.
                StrMDBFile = fi2.DirectoryName
                Return StrMDBFile
            End If

            ' Reached only when the fallback produced an empty path; it is caught just below and
            ' rethrown like any other failure here.
            Throw New Exception("Default SQL data directory cannot be located.")

        Catch ex As Exception
            ' Every failure of the fallback, including the one thrown above, goes to the caller,
            ' so CopyDB and both restore methods stop before issuing their backup or restore.
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Reads only the first row of RESTORE HEADERONLY, i.e. the first backup set in the file, and
    ''' copies chosen ordinals of it into a string array for display. If the file holds no backup
    ''' set, Read returns False and the first ordinal access throws.
    ''' </summary>
    Public Function RestoreHeaderListOnly(ByVal FileToRestore As String) As String()
        ' The path goes in as a parameter value and is opened by the SQL Server service on its own
        ' machine.
        Dim cm = New SqlCommand("RESTORE HEADERONLY FROM DISK = @SQFileName", cn)
        cm.Parameters.AddWithValue("@SQFileName", FileToRestore)

        ' info(10) declares upper bound 10, so the array has 11 slots, 0 to 10; slots 0 to 9 are
        ' filled below, and slot 10 stays Nothing.
        Dim info(10) As String
        'element 0 = backup name
        'element 1 = backup description
        'element 2 = date back up FINISHED
        'element 3 = database name that was backed up
        'element 4 = version of the program that was backed up. Versions were different, so we need to keep track.
        'element 5 = date database was created
        'element 6 = date database was last backed up for media meaning the last time the file was actually successful.
        'element 7 = date database was last backed up for the entire DB
        'element 8 = version of SQL SERVER Backup was made on
        'element 9 = old company name from a previous restore operation.

        Using sr As SqlDataReader = cm.ExecuteReader
            sr.Read()
            ' Ordinal 1 is the only value tested for DBNull; a DBNull in any other ordinal read
            ' below makes the implicit conversion to String throw.
            If Not sr.IsDBNull(1) Then
                info(0) = sr(1) 'the the name of the backup
            Else
                info(0) = ""
            End If

            info(1) = sr(7) 'the description of the backup
            info(2) = sr(8) 'this is the file backup FINISHED date, not the backup itself.
            ' Replace removes every case-sensitive occurrence of paldb, not only a leading one:
            ' paldbAcme gives Acme.
            info(3) = Replace(sr(9), DatabasePrefix, "") 'remove the prefix and just get the company name
            info(4) = sr(10) 'version of database backed up
            ' Each date ordinal goes through CDate and the named format "General Date", which
            ' follows the current culture, so the text depends on the client's regional settings.
            info(5) = Format(CDate(sr(11)), "GENERAL DATE")
            info(6) = Format(CDate(sr(17)), "GENERAL DATE")
            info(7) = Format(CDate(sr(18)), "GENERAL DATE")
            Dim iSQLVer As String = sr(23)
            iSQLVer = Trim(iSQLVer)
            ' Text comparison on the trimmed value. "80", "90" and "100" map to fixed labels; any
            ' other value is copied unchanged from ordinal 23.
            If StrComp(iSQLVer, "80", CompareMethod.Text) = 0 Then
                info(8) = "SQL Server 2000"
            ElseIf StrComp(iSQLVer, "90", CompareMethod.Text) = 0 Then
                info(8) = "SQL Server 2005"
            ElseIf StrComp(iSQLVer, "100", CompareMethod.Text) = 0 Then
                info(8) = "SQL Server 2008"
            Else
                info(8) = sr(23) 'unknown now and future versions
            End If

            ' Ordinal 28 fills slot 9, the last slot this method sets.
            info(9) = sr(28)
            sr.Close()
        End Using

        Return info
    End Function

    ''' <summary>
    ''' Restores FileToRestore over the database DatabaseName, replacing it if it exists. Unlike
    ''' CopyDB, the caller passes the full database name, which is used as is for the database and
    ''' as the stem of the .mdf and .ldf file names. Returns the logical data file name read from
    ''' the backup, or "" when the backup has no D row.
    ''' </summary>
    Public Function RestoreDB(ByVal DatabaseName As String, ByVal FileToRestore As String) As String
        'This overwrites the existing database with the newest backup copy by defintion. Replace is used to perform this. Once restored, we rename the new database name to whatever the user wants.
        'Restore the DB with a new company name. Rename the new database at the end to the company name specified.
        Dim DBDir As String = GetSQLDataDirectory()

        ' Moves this connection off the database being restored, because a restore over an
        ' existing database needs it free of connections, including this one. The connection stays
        ' on master after the method returns.
        cn.ChangeDatabase("Master")

        'Find the name of the file that contains the database and log
        Dim FileList As New SqlCommand("RESTORE FILELISTONLY FROM DISK = @SQFileName", cn)
        ' Same FILELISTONLY pass as in CopyDB: ordinal 0 is the logical name, ordinal 2 the type,
        ' and the last D and L rows win.
        FileList.Parameters.AddWithValue("@SQFileName", FileToRestore)
        Dim MDBName As String = ""
        Dim LDBName As String = ""

        Using dr As SqlDataReader = FileList.ExecuteReader
            Do While dr.Read
                If StrComp(Trim(dr(2)), "D") = 0 Then
                    MDBName = Trim(dr(0))
                ElseIf StrComp(Trim(dr(2)), "L") = 0 Then
                    LDBName = Trim(dr(0))
                End If
            Loop
            dr.Close()
        End Using


        Dim RestoreDBCommand As New SqlCommand
        RestoreDBCommand.Connection = cn

        ' REPLACE lets the restore overwrite an existing database of that name, and RECOVERY
        ' brings it online. With DatabaseName paldbAcme and directory C:\Data, the files become
        ' C:\Data\paldbAcme.mdf and C:\Data\paldbAcme.ldf.
        Dim C2 As String = "RESTORE DATABASE @SQDatabase FROM DISK = @SQFileName WITH MOVE @SQMDBName TO @SQMDFFile, MOVE @SQLDBName TO @SQLDFFile, RECOVERY, REPLACE"
        RestoreDBCommand.CommandText = C2
        RestoreDBCommand.Parameters.AddWithValue("@SQDatabase", DatabaseName)
        RestoreDBCommand.Parameters.AddWithValue("@SQFileName", FileToRestore)
        RestoreDBCommand.Parameters.AddWithValue("@SQMDBName", MDBName)
        ' The database name becomes the physical file stem as well, so it must also be valid in a
        ' Windows file name.
        RestoreDBCommand.Parameters.AddWithValue("@SQMDFFile", DBDir & "\" & DatabaseName & ".mdf")
        RestoreDBCommand.Parameters.AddWithValue("@SQLDBName", LDBName)
        RestoreDBCommand.Parameters.AddWithValue("@SQLDFFile", DBDir & "\" & DatabaseName & ".ldf")
        RestoreDBCommand.CommandTimeout = 900
        RestoreDBCommand.ExecuteNonQuery()
        ' The logical data file name found in the FILELISTONLY loop, or "" if none was found.
        Return MDBName
    End Function


    ''' <summary>
    ''' Restore the selected file to the new database name. Restore move function unused at this time.
    ''' </summary>
    ''' <param name="FileToRestore"></param>
    ''' <param name="NewCoName"></param>
    ''' <remarks></remarks>
    Public Sub RestoreDBAsNew(ByVal FileToRestore As String, ByVal NewCoName As String)
        'Restore the DB with a new company name.
        Dim DBDir As String = GetSQLDataDirectory()

        ' Same order as RestoreDB: the data directory is taken from the caller's database first,
        ' then the connection switches to master and stays there after the call.
        cn.ChangeDatabase("Master")

        'Find the name of the file that contains the database and log
        Dim FileList As New SqlCommand("RESTORE FILELISTONLY FROM DISK = @SQFileName", cn)
        FileList.Parameters.AddWithValue("@SQFileName", FileToRestore)
        Dim MDBName As String = ""
        Dim LDBName As String = ""

        Using dr As SqlDataReader = FileList.ExecuteReader
            Do While dr.Read
                If StrComp(Trim(dr(2)), "D") = 0 Then
                    MDBName = Trim(dr(0))
                ElseIf StrComp(Trim(dr(2)), "L") = 0 Then
                    LDBName = Trim(dr(0))
                End If
            Loop
            dr.Close()
        End Using


        Dim RestoreDBCommand As New SqlCommand
        RestoreDBCommand.Connection = cn

        ' Without REPLACE, SQL Server refuses to restore over an existing database. NewCoName is
        ' used unchanged as the database name and file stem, and no DatabasePrefix is added, so
        ' IsPalladiumCompanyDatabase recognises the result only if the caller included the prefix.
        Dim C2 As String = "RESTORE DATABASE @SQDatabase FROM DISK = @SQFileName WITH MOVE @SQMDBName TO @SQMDFFile, MOVE @SQLDBName TO @SQLDFFile, RECOVERY"
        RestoreDBCommand.CommandText = C2
        RestoreDBCommand.Parameters.AddWithValue("@SQDatabase", NewCoName)
        RestoreDBCommand.Parameters.AddWithValue("@SQFileName", FileToRestore)
        RestoreDBCommand.Parameters.AddWithValue("@SQMDBName", MDBName)
        ' For NewCoName paldbShop and directory C:\Data, the files are C:\Data\paldbShop.mdf and
        ' C:\Data\paldbShop.ldf.
        RestoreDBCommand.Parameters.AddWithValue("@SQMDFFile", DBDir & "\" & NewCoName & ".mdf")
        RestoreDBCommand.Parameters.AddWithValue("@SQLDBName", LDBName)
        RestoreDBCommand.Parameters.AddWithValue("@SQLDFFile", DBDir & "\" & NewCoName & ".ldf")
        RestoreDBCommand.CommandTimeout = 900
        RestoreDBCommand.ExecuteNonQuery()

    End Sub


    ''' <summary>
    ''' Writes a full backup of cn's current database to FileLocation, a path opened by the SQL
    ''' Server service on its own machine. INIT overwrites existing backup sets in that file, SKIP
    ''' skips their expiry checks, and the timeout is fifteen minutes.
    ''' </summary>
    Public Sub BackupCurrent(ByVal FileLocation As String)
        'Store backup in whatever location is in clMain
        Dim cmBC As New SqlCommand("BACKUP DATABASE @SQDataBase TO DISK = @SQFileName WITH DESCRIPTION = 'Palladium Accounting Company Backup', INIT, SKIP", cn)
        ' cn.Database names the connection's current database, which is master after RestoreDB or
        ' RestoreDBAsNew has run on the same object.
        cmBC.Parameters.AddWithValue("@SQDatabase", cn.Database)
        cmBC.Parameters.AddWithValue("@SQFileName", FileLocation)
        cmBC.CommandTimeout = 900
        cmBC.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Attach a database data file under a new database name, rebuilding the log file.
    ''' </summary>
    ''' <param name="NewDatabaseName">New database name to be used when attaching</param>
    ''' <param name="DataFile">The MDF data file to attach</param>
    ''' <remarks>Use built in admin functions to detach the database to make a copy and then reattach.</remarks>
    Public Sub AttachDatabase(ByVal NewDatabaseName As String, ByVal DataFile As String)
        ' Both values are pasted into the statement. The name goes inside [ ] with each ] doubled,
        ' and the path goes inside '...' with each ' doubled, so a name A]B becomes [A]]B]. FOR
        ' ATTACH_REBUILD_LOG attaches only the data file and creates a new log, so no .ldf has to
        ' be supplied.
        Dim cmBC As New SqlCommand("CREATE DATABASE [" & Replace(NewDatabaseName, "]", "]]") & "] ON (FILENAME = '" & Replace(DataFile, "'", "''") & "') FOR ATTACH_REBUILD_LOG", cn)
        cmBC.CommandTimeout = 240 ' 4 minutes, large database may take longer to attach the newly data and log files. 
        cmBC.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Detach the database so its MDF and LDF files can be copied to a new location. Once complete, attach all databases again and you can re-resetore the old file.
    ''' </summary>
    ''' <param name="DatabaseName">Name of the database to detach</param>
    ''' <remarks>Use built in admin functions to detach the database to make a copy and then reattach.</remarks>
    Public Sub DetachDatabase(ByVal DatabaseName As String)
        ' Runs sp_detach_db on the named database. With @skipchecks 'False', the server updates
        ' statistics before detaching, which adds time on large databases. Detaching fails while
        ' the database is in use, including when it is cn's current database.
        Dim cmBC As New SqlCommand("sp_detach_db", cn)
        cmBC.CommandType = System.Data.CommandType.StoredProcedure
        ' The name is passed as a parameter value, so it needs no bracket quoting here, unlike
        ' AttachDatabase.
        cmBC.Parameters.AddWithValue("@dbname", DatabaseName)
        cmBC.Parameters.AddWithValue("@skipchecks", "False")
        cmBC.CommandTimeout = 240
        cmBC.ExecuteNonQuery()
    End Sub


    ''' <summary>
    ''' Case-insensitive test of the first five characters, the length of DatabasePrefix.
    ''' "PALDBAcme" and "paldbAcme" give True; "pal" gives False because Mid returns only the three
    ''' characters present.
    ''' </summary>
    Public Function IsPalladiumCompanyDatabase(ByVal DatabaseName As String) As Boolean
        'validates whether the database name is a Palladium company set or not.
        If StrComp(Mid(DatabaseName, 1, Len(DatabasePrefix)), DatabasePrefix, CompareMethod.Text) = 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Same test with DatabasePrefixRST: "palrsShop" gives True, "paldbShop" gives False.
    ''' </summary>
    Public Function IsRemoteSalesTerminalDatabase(ByVal DatabaseName As String) As Boolean
        'validates whether the database name is a remote sales terminal database or not.
        If StrComp(Mid(DatabaseName, 1, Len(DatabasePrefixRST)), DatabasePrefixRST, CompareMethod.Text) = 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Drops Len(DatabasePrefix), i.e. five characters, whichever prefix is present; this fits both
    ''' prefixes only because each is five characters long. "paldbAcme" and "palrsAcme" both give
    ''' "Acme", and a name of five characters or fewer gives "".
    ''' </summary>
    Public Function ReturnCoNameWithoutPrefix(ByVal DatabaseName As String) As String
        'note... assumes it is at least an RST or palDb database.
        Return Mid(DatabaseName, Len(DatabasePrefix) + 1)
    End Function

    ''' <summary>
    ''' Only an Enterprise2014 instance may run this. It then upgrades step by step through
    ''' UpgradeDB, passing CrossToEnterpriseDBNumber.
    ''' </summary>
    Public Sub UpgradeDBforEnterpriseCross()
        If CurrentPalladiumApplication <> PalladiumApplication.Enterprise2014 Then
            Throw New ArgumentException("Upgrade to Enterprise is only allowed to be performed by Enterprise application.")
        End If

        'upgrades now only go to the current version defined above. At a later date these need to be updated to 100XXX values.
        UpgradeDB(CrossToEnterpriseDBNumber)

    End Sub

    ''' <summary>
    ''' Creates the Enterprise-side objects through the EnterpriseCross1 script and then seeds the
    ''' currency dictionary and two payment terms. Unlike UpgradeDBforEnterpriseCross and the second
    ''' cross step, it makes no product check, and it writes nothing to tblVersion.
    ''' </summary>
    Public Sub UpgradeDBEnterpriseCross1Tables()
        'upgrades now only go to the current version defined above. At a later date these need to be updated to 100XXX values.
        RunScript(My.Resources.EnterpriseCross.EnterpriseCross1)

        'Go ahead and add the currency dictionary to enterprise when the application is upgraded from 2010 or 2009 R3 (SP1) because the currency dictionary will be added
        Dim cmCCD As New SqlCommand()
        ' Runs after the cross script, as a single batch without GO splitting; it is the same
        ' dictionary load that NewDB performs for new Enterprise companies.
        cmCCD.Connection = cn
        cmCCD.CommandText = My.Resources.LedgerTemplates.CurrencyDictionary()
        cmCCD.ExecuteNonQuery()


        'Add terms here
        Dim cmEntTerm As New SqlCommand("INSERT INTO [dbo].[tblTerms] VALUES ('30 Days From Invoice',2,30,0,0,10,0,0,0,1,1,0,1,0,0)", cn)
        ' Both terms are inserted positionally, 15 values each, so they rely on the column order
        ' of tblTerms after the cross script; running this step twice inserts them twice.
        cmEntTerm.ExecuteNonQuery()

        Dim cmEntTerm2 As New SqlCommand("INSERT INTO [dbo].[tblTerms] VALUES ('End of Following Calendar Month',2,30,1,0,10,0,0,0,0,0,1,1,0,0)", cn)
        cmEntTerm2.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Second cross step: runs EnterpriseCross2 and then stamps the database as Enterprise.
    ''' </summary>
    Public Sub UpgradeDBEnterpriseCross2Relationships()
        If CurrentPalladiumApplication <> PalladiumApplication.Enterprise2014 Then
            Throw New ArgumentException("Upgrade to Enterprise is only allowed to be performed by Enterprise application.")
        End If

        'upgrades now only go to the current version defined above. At a later date these need to be updated to 100XXX values.
        RunScript(My.Resources.EnterpriseCross.EnterpriseCross2)

        'now update the version to cross to enterprise
        Dim cmVer As New SqlCommand("UPDATE tblVersion SET intVersion = @SQVersion, intYear = @SQYear,intDBVersion = @SQDBVersion", cn)
        ' The UPDATE has no WHERE, so every tblVersion row gets intVersion 1213, intYear 2014 and
        ' intDBVersion 3. A later UpgradeDB call then reads 1213, looks for 1214, finds no case
        ' and stops.
        cmVer.Parameters.AddWithValue("@SQVersion", NorreLio.Obberen.Common.Database.clDBOpts.DatabaseVersionEnterprise)
        cmVer.Parameters.AddWithValue("@SQYear", NorreLio.Obberen.Common.Database.clDBOpts.ProductYearVersion)

        cmVer.Parameters.AddWithValue("@SQDBVersion", NorreLio.Obberen.Common.Database.clDBOpts.EnterpriseDBNumber)
        cmVer.ExecuteNonQuery()

    End Sub


    ''' <summary>
    ''' Upgrades the current database one version at a time until no further upgrade script is available.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UpgradeDB(ByVal SoftwareDBVersion As Integer)
        ' Moves the database forward one version per pass until no script exists for the next
        ' number. The stored intVersion alone chooses the track: 17–79 for Individual and
        ' Business, 1001–1213 for Enterprise, 100002–100062 for remote sales terminals. The
        ' product value only affects the guard and the jumps computed below.
        If CurrentPalladiumApplication = PalladiumApplication.Server2014 Then
            Throw New ArgumentException("Server Application Not Allowed in Database Library Functions.")
        End If

        ' Each pass re-reads the stored version, so whatever the previous script wrote decides the
        ' next step.
        Do
            ' ExecuteScalar returns intVersion from the first row only. This loop never writes
            ' intVersion itself, so each upgrade script has to store its own new number; otherwise
            ' the same step is chosen again on the next pass.
            Dim cmV As New SqlCommand("SELECT intVersion FROM tblVersion", cn)
            Dim DBVersion As Integer = cmV.ExecuteScalar
            'upgrade it one version with a check. We are checking the current value with the desired value. It doesn't matter if we don't save at least one version between each.

            'this is just a temporary fix... Added in so upgrades can more easily from 1031 (2010) to enterprise cross
            If DBVersion = 1031 And CurrentPalladiumApplication = PalladiumApplication.Enterprise2014 Then
                ' Enterprise at 1031 jumps straight to 1036, since there are no cases for 1032 to
                ' 1035. Any other product at 1031 gets 1032, which has no case and ends the loop.
                DBVersion = 1036
            ElseIf DBVersion = 100023 And CurrentPalladiumApplication = PalladiumApplication.RemoteSalesTerminal2014 Then
                ' A remote sales terminal at 100023 goes to 100030, past the numbers that have no
                ' script.
                DBVersion = 100030
            ElseIf CurrentPalladiumApplication = PalladiumApplication.Enterprise2014 And (DBVersion >= 1179 And DBVersion <= 1199) Then
                ' Any Enterprise version from 1179 to 1199 goes to 1200, so a database at 1179
                ' runs Database1200 next, and one at 1185 would as well.
                DBVersion = 1200
            ElseIf CurrentPalladiumApplication = PalladiumApplication.RemoteSalesTerminal2014 And (DBVersion >= 100040 And DBVersion <= 100059) Then
                ' Remote sales terminals from 100040 to 100059 go to 100060 in the same way.
                DBVersion = 100060
            Else
                ' Otherwise the next step is one higher: 78 becomes 79, and 1212 becomes 1213.
                DBVersion += 1
            End If

            ' Each case only chooses the script and may drop columns immediately. The chosen
            ' script runs once after the Select, so every UpgradeDBVersionDropDefaultColumn call
            ' in a case executes before that case's script, whether it is written above or below
            ' the Script assignment.
            Dim Script As String = ""
            Select Case DBVersion
                Case 2 To 16 'unsupported
                    ' Reached for stored versions 1 to 15, whose next step falls in 2–16, and
                    ' nothing is changed. A stored 0 gives 1, which has no case and simply ends
                    ' the loop.
                    Throw New Exception("Database Version earlier than 16 not supported.")
                Case 17
                    Script = My.Resources.Upgrade2008.Database17
                    ' The column is removed now, before Database17 runs after the Select.
                    UpgradeDBVersionDropDefaultColumn("tblInvCat", "decMarkup")
                Case 18
                    Script = My.Resources.Upgrade2008.Database18
                    UpgradeDBVersionDropDefaultColumn("tblForms", "strSTQ")
                Case 19
                    Script = My.Resources.Upgrade2008.Database19
                ' DatabaseVersionSMS is 20, so this is simply step 20 of the Individual/Business
                ' track.
                Case NorreLio.Obberen.Common.Database.clDBOpts.DatabaseVersionSMS
                    Script = My.Resources.Upgrade2008.Database20
                Case 21
                    Script = My.Resources.Upgrade2008.Database21
                Case 22
                    Script = My.Resources.Upgrade2008.Database22
                Case 23
                    Script = My.Resources.Upgrade2008.Database23
                Case 24
                    Script = My.Resources.Upgrade2008.Database24
                Case 25
                    Script = My.Resources.Upgrade2008.Database25
                Case 26
                    Script = My.Resources.Upgrade2008.Database26
                Case 27
                    Script = My.Resources.Upgrade2008.Database27
                Case 28
                    Script = My.Resources.Upgrade2008.Database28
                Case 29
                    Script = My.Resources.Upgrade2008.Database29
                Case 30
                    Script = My.Resources.Upgrade2008.Database30
                Case 31
                    Script = My.Resources.Upgrade2008.Database31
                    'add the default values for October's release of enterprise.
                    'also add the default value for Ent net.
                    Dim cmDBV As New SqlCommand("UPDATE tblVersion SET intDBVersion = @SQDBVersion", cn)
                    ' Before the version 31 script runs, intDBVersion of every tblVersion row is
                    ' set to the current product's code; for example, Business2014 stores 1. Only
                    ' the three 2014 accounting products add the parameter.
                    Select Case CurrentPalladiumApplication
                        Case PalladiumApplication.Individual2014
                            cmDBV.Parameters.AddWithValue("@SQDBVersion", clDBOpts.IndividualDBNumber).SqlDbType = SqlDbType.Int
                        Case PalladiumApplication.Business2014
                            cmDBV.Parameters.AddWithValue("@SQDBVersion", clDBOpts.BusinessDBNumber).SqlDbType = SqlDbType.Int
                        Case PalladiumApplication.Enterprise2014
                            cmDBV.Parameters.AddWithValue("@SQDBVersion", clDBOpts.EnterpriseDBNumber).SqlDbType = SqlDbType.Int
                    End Select
                    cmDBV.ExecuteNonQuery()
                Case 32
                    Script = My.Resources.Upgrade2008.Database32
                Case 33
                    Script = My.Resources.Upgrade2008.Database33
                Case 34
                    Script = My.Resources.Upgrade2008.Database34
                    UpgradeDBVersionDropDefaultColumn("tblTax", "bitProcessed")
                Case 35
                    Script = My.Resources.Upgrade2008.Database35
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnPOSItem")
                Case 36
                    Script = My.Resources.Upgrade2008.Database36
                Case 37
                    Script = My.Resources.Upgrade2009.Database37
                Case 38
                    Script = My.Resources.Upgrade2009.Database38
                Case 39
                    Script = My.Resources.Upgrade2009.Database39
                Case 40
                    Script = My.Resources.Upgrade2009.Database40
                Case 41
                    Script = My.Resources.Upgrade2009.Database41
                Case 42
                    Script = My.Resources.Upgrade2010.Database42
                Case 43 'here POS is removed
                    'check that all POS drawers are closed here.
                    Dim cmCP As New SqlCommand("SELECT COUNT(strDrawerName) FROM tblPOSDrs WHERE intStatus <> 3", cn)
                    ' Counts drawers whose intStatus is not 3. Any such drawer stops the upgrade
                    ' here with the database still at 42, before the columns are dropped or
                    ' Database43 runs.
                    Dim TermCount As Integer = cmCP.ExecuteScalar
                    If TermCount > 0 Then
                        Throw New ArgumentException("All POS drawers must be closed before upgrading data. POS is no longer supported in Premium beginning in 2010. Please upgrade to Enterprise Edition")
                    End If

                    Script = My.Resources.Upgrade2010.Database43
                    ' All eight user columns in this case are removed before Database43 runs.
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnPOS")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnPOSCash")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnPOSDrop")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnPOSReports")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnWHRec")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnWHPick")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnWHBatch")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnWHReports")
                Case 44
                    ' As in every case, these drops run first and Database44 runs afterwards.
                    UpgradeDBVersionDropDefaultColumn("tblInvoiceDocP", "bitExpenseEntry")
                    UpgradeDBVersionDropDefaultColumn("tblInvoiceDocP", "bitMakeOtherPayment")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnAPExpEnt")
                    UpgradeDBVersionDropDefaultColumn("tblLastIDs", "lngEENumber")
                    UpgradeDBVersionDropDefaultColumn("tblCoOpts", "bitPCExp")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnAPDirect")
                    UpgradeDBVersionDropDefaultColumn("tblLastIDs", "lngPDNumber")
                    UpgradeDBVersionDropDefaultColumn("tblCoOpts", "bitPCDirect")
                    UpgradeDBVersionDropDefaultColumn("tblForms", "strPOS")
                    UpgradeDBVersionDropDefaultColumn("tblFormsP", "strPOS")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnGLExpense")
                    Script = My.Resources.Upgrade2010.Database44
                Case 45
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnSMS")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnReports")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnBusMgr")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnCashBook")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnReminders")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnMarketing")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnCollection")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnBusReports")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnSMSCredits")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnBulkSMS")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnFiles")
                    UpgradeDBVersionDropDefaultColumn("tblCoOpts", "intCashStatus")
                    UpgradeDBVersionDropDefaultColumn("tblSMSControl", "bitDisableSMS")
                    Script = My.Resources.Upgrade2010.Database45
                Case 46
                    UpgradeDBVersionDropDefaultColumn("tblInvBOM", "strPartDesc")
                    Script = My.Resources.Upgrade2010.Database46
                Case 47
                    Script = My.Resources.Upgrade2010.Database47
                Case 48
                    Script = My.Resources.Upgrade2010.Database48
                Case 49
                    Script = My.Resources.Upgrade2011.Database49
                Case 50
                    Script = My.Resources.Upgrade2011.Database50
                Case 51
                    Script = My.Resources.Upgrade2011.Database51
                Case 52
                    Script = My.Resources.Upgrade2011.Database52
                Case 53
                    Script = My.Resources.Upgrade2011.Database53
                Case 54
                    Script = My.Resources.Upgrade2011.Database54
                Case 55
                    Script = My.Resources.Upgrade2011.Database55
                Case 56
                    Script = My.Resources.Upgrade2011.Database56
                Case 57
                    Script = My.Resources.Upgrade2011.Database57
                Case 58
                    Script = My.Resources.Upgrade2012.Database58
                Case 59
                    Script = My.Resources.Upgrade2012.Database59
                Case 60
                    Script = My.Resources.Upgrade2012.Database60
                Case 61
                    Script = My.Resources.Upgrade2012.Database61
                Case 62
                    Script = My.Resources.Upgrade2012.Database62
                Case 63
                    Script = My.Resources.Upgrade2012.Database63
                Case 64
                    Script = My.Resources.Upgrade2012.Database64
                Case 65
                    Script = My.Resources.Upgrade2012.Database65
                Case 66
                    Script = My.Resources.Upgrade2012.Database66
                Case 67
                    Script = My.Resources.Upgrade2012.Database67
                Case 68
                    Script = My.Resources.Upgrade2012.Database68
                Case 69
                    Script = My.Resources.Upgrade2012.Database69
                Case 70
                    Script = My.Resources.Upgrade2012.Database70
                Case 71
                    Script = My.Resources.Upgrade2012.Database71
                Case 72
                    Script = My.Resources.Upgrade2012.Database72
                Case 73
                    Script = My.Resources.Upgrade2012.Database73
                Case 74
                    Script = My.Resources.Upgrade2012.Database74
                Case 75
                    Script = My.Resources.Upgrade2012.Database75
                Case 76
                    Script = My.Resources.Upgrade2012.Database76
                Case 77
                    Script = My.Resources.Upgrade2012.Database77
                Case 78
                    Script = My.Resources.Upgrade2012.Database78
                ' DatabaseVersion is 79, so this is the last step of the 17–79 track; the next
                ' pass looks for 80, finds no case and ends.
                Case NorreLio.Obberen.Common.Database.clDBOpts.DatabaseVersion
                    Script = My.Resources.Upgrade2013.Database79
                Case 1000
                    'final version for 2007.
                Case 1001 'first version for 2009
                    Script = My.Resources.Upgrade2009.Database1001
                Case 1002
                    Script = My.Resources.Upgrade2009.Database1002
                Case 1003
                    Script = My.Resources.Upgrade2009.Database1003
                Case 1004
                    Script = My.Resources.Upgrade2009.Database1004
                Case 1005
                    Script = My.Resources.Upgrade2009.Database1005
                Case 1006
                    Script = My.Resources.Upgrade2009.Database1006
                Case 1007
                    Script = My.Resources.Upgrade2009.Database1007
                Case 1008
                    Script = My.Resources.Upgrade2009.Database1008
                Case 1009
                    Script = My.Resources.Upgrade2009.Database1009
                Case 1010
                    Script = My.Resources.Upgrade2009.Database1010
                Case 1011
                    Script = My.Resources.Upgrade2009.Database1011
                Case 1012
                    Script = My.Resources.Upgrade2009.Database1012
                Case 1013
                    Script = My.Resources.Upgrade2009.Database1013
                Case 1014
                    Script = My.Resources.Upgrade2009.Database1014
                Case 1015
                    ' The Enterprise track removes these columns at step 1015, again before the
                    ' step's script runs.
                    UpgradeDBVersionDropDefaultColumn("tblInvoiceDocP", "bitExpenseEntry")
                    UpgradeDBVersionDropDefaultColumn("tblUsers", "blnAPExpEnt")
                    UpgradeDBVersionDropDefaultColumn("tblUsersDocs", "strEENumber")
                    UpgradeDBVersionDropDefaultColumn("tblLastIDs", "lngEENumber")
                    UpgradeDBVersionDropDefaultColumn("tblCoOpts", "bitPCExp")
                    Script = My.Resources.Upgrade2010.Database1015
                Case 1016
                    UpgradeDBVersionDropDefaultColumn("tblInvBOM", "strPartDesc")
                    Script = My.Resources.Upgrade2010.Database1016
                Case 1017
                    Script = My.Resources.Upgrade2010.Database1017
                Case 1018
                    Script = My.Resources.Upgrade2010.Database1018
                Case 1019
                    Script = My.Resources.Upgrade2010.Database1019
                Case 1020
                    Script = My.Resources.Upgrade2010.Database1020
                Case 1021
                    Script = My.Resources.Upgrade2010.Database1021

                    'upgrades for 2011 (first version)
                Case 1022
                    Script = My.Resources.Upgrade2011.Database1022
                Case 1023
                    Script = My.Resources.Upgrade2011.Database1023
                Case 1024
                    Script = My.Resources.Upgrade2011.Database1024
                Case 1025
                    Script = My.Resources.Upgrade2011.Database1025
                Case 1026
                    Script = My.Resources.Upgrade2011.Database1026
                Case 1027
                    Script = My.Resources.Upgrade2011.Database1027
                Case 1028
                    Script = My.Resources.Upgrade2011.Database1028
                Case 1029
                    Script = My.Resources.Upgrade2011.Database1029
                Case 1030
                    Script = My.Resources.Upgrade2011.Database1030
                ' Reached from 1030 by adding one; after it, the Enterprise jump sends the next
                ' pass to 1036.
                Case 1031
                    Script = My.Resources.Upgrade2012.Database1031
                Case 1036
                    Script = My.Resources.Upgrade2012.Database1036
                Case 1037
                    Script = My.Resources.Upgrade2012.Database1037
                Case 1038
                    Script = My.Resources.Upgrade2012.Database1038
                Case 1039
                    Script = My.Resources.Upgrade2012.Database1039
                Case 1040
                    Script = My.Resources.Upgrade2012.Database1040
                Case 1041
                    Script = My.Resources.Upgrade2012.Database1041
                Case 1042
                    Script = My.Resources.Upgrade2012.Database1042
                Case 1043
                    Script = My.Resources.Upgrade2012.Database1043
                Case 1044
                    Script = My.Resources.Upgrade2012.Database1044
                Case 1045
                    Script = My.Resources.Upgrade2012.Database1045
                Case 1046
                    Script = My.Resources.Upgrade2012.Database1046
                Case 1047
                    Script = My.Resources.Upgrade2012.Database1047
                Case 1048
                    Script = My.Resources.Upgrade2012.Database1048
                Case 1049
                    Script = My.Resources.Upgrade2012.Database1049
                Case 1050
                    Script = My.Resources.Upgrade2012.Database1050
                Case 1051
                    Script = My.Resources.Upgrade2012.Database1051
                Case 1052
                    Script = My.Resources.Upgrade2012.Database1052
                Case 1053
                    Script = My.Resources.Upgrade2012.Database1053
                Case 1054
                    Script = My.Resources.Upgrade2012.Database1054
                Case 1055
                    Script = My.Resources.Upgrade2012.Database1055
                Case 1056
                    Script = My.Resources.Upgrade2012.Database1056
                Case 1057
                    Script = My.Resources.Upgrade2012.Database1057
                Case 1058
                    Script = My.Resources.Upgrade2012.Database1058
                Case 1059
                    Script = My.Resources.Upgrade2012.Database1059
                Case 1060
                    Script = My.Resources.Upgrade2012.Database1060
                Case 1061
                    Script = My.Resources.Upgrade2012.Database1061
                Case 1062
                    Script = My.Resources.Upgrade2012.Database1062
                Case 1063
                    Script = My.Resources.Upgrade2012.Database1063
                Case 1064
                    Script = My.Resources.Upgrade2012.Database1064
                Case 1065
                    Script = My.Resources.Upgrade2012.Database1065
                Case 1066
                    Script = My.Resources.Upgrade2012.Database1066
                Case 1067
                    Script = My.Resources.Upgrade2012.Database1067
                Case 1068
                    Script = My.Resources.Upgrade2012.Database1068
                Case 1069
                    Script = My.Resources.Upgrade2012.Database1069
                Case 1070
                    Script = My.Resources.Upgrade2012.Database1070
                Case 1071
                    Script = My.Resources.Upgrade2012.Database1071
                Case 1072
                    Script = My.Resources.Upgrade2012.Database1072
                Case 1073
                    Script = My.Resources.Upgrade2012.Database1073
                Case 1074
                    Script = My.Resources.Upgrade2012.Database1074
                Case 1075
                    Script = My.Resources.Upgrade2012.Database1075
                Case 1076
                    Script = My.Resources.Upgrade2012.Database1076
                Case 1077
                    Script = My.Resources.Upgrade2012.Database1077
                Case 1078
                    Script = My.Resources.Upgrade2012.Database1078
                Case 1079
                    Script = My.Resources.Upgrade2012.Database1079
                Case 1080
                    Script = My.Resources.Upgrade2012.Database1080
                Case 1081
                    Script = My.Resources.Upgrade2012.Database1081
                Case 1082
                    Script = My.Resources.Upgrade2012.Database1082
                Case 1083
                    Script = My.Resources.Upgrade2012.Database1083
                Case 1084
                    Script = My.Resources.Upgrade2012.Database1084
                Case 1085
                    Script = My.Resources.Upgrade2012.Database1085
                Case 1086
                    Script = My.Resources.Upgrade2012.Database1086
                Case 1087
                    Script = My.Resources.Upgrade2012.Database1087
                Case 1088
                    Script = My.Resources.Upgrade2012.Database1088
                Case 1089
                    Script = My.Resources.Upgrade2012.Database1089
                Case 1090
                    Script = My.Resources.Upgrade2012.Database1090
                Case 1091
                    Script = My.Resources.Upgrade2012.Database1091
                Case 1092
                    Script = My.Resources.Upgrade2012.Database1092
                Case 1093
                    Script = My.Resources.Upgrade2012.Database1093
                Case 1094
                    Script = My.Resources.Upgrade2012.Database1094
                Case 1095
                    Script = My.Resources.Upgrade2012.Database1095
                Case 1096
                    Script = My.Resources.Upgrade2012.Database1096
                Case 1097
                    Script = My.Resources.Upgrade2012.Database1097
                Case 1098
                    Script = My.Resources.Upgrade2012.Database1098
                Case 1099
                    Script = My.Resources.Upgrade2012.Database1099
                Case 1100
                    Script = My.Resources.Upgrade2012.Database1100
                Case 1101
                    Script = My.Resources.Upgrade2012.Database1101
                Case 1102
                    Script = My.Resources.Upgrade2013.Database1102
                Case 1103
                    Script = My.Resources.Upgrade2013.Database1103
                Case 1104
                    Script = My.Resources.Upgrade2013.Database1104
                Case 1105
                    Script = My.Resources.Upgrade2013.Database1105
                Case 1106
                    Script = My.Resources.Upgrade2013.Database1106
                Case 1107
                    Script = My.Resources.Upgrade2013.Database1107
                Case 1108
                    Script = My.Resources.Upgrade2013.Database1108
                Case 1109
                    Script = My.Resources.Upgrade2013.Database1109
                Case 1110
                    Script = My.Resources.Upgrade2013.Database1110
                Case 1111
                    Script = My.Resources.Upgrade2013.Database1111
                Case 1112
                    Script = My.Resources.Upgrade2013.Database1112
                Case 1113
                    Script = My.Resources.Upgrade2013.Database1113
                Case 1114
                    Script = My.Resources.Upgrade2013.Database1114
                Case 1115
                    Script = My.Resources.Upgrade2013.Database1115
                Case 1116
                    Script = My.Resources.Upgrade2013.Database1116
                Case 1117
                    Script = My.Resources.Upgrade2013.Database1117
                Case 1118
                    Script = My.Resources.Upgrade2013.Database1118
                Case 1119
                    Script = My.Resources.Upgrade2013.Database1119
                Case 1120
                    Script = My.Resources.Upgrade2013.Database1120
                Case 1121
                    Script = My.Resources.Upgrade2013.Database1121
                Case 1122
                    Script = My.Resources.Upgrade2013.Database1122
                Case 1123
                    Script = My.Resources.Upgrade2013.Database1123
                Case 1124
                    Script = My.Resources.Upgrade2013.Database1124
                Case 1125
                    Script = My.Resources.Upgrade2013.Database1125
                Case 1126
                    Script = My.Resources.Upgrade2013.Database1126
                Case 1127
                    Script = My.Resources.Upgrade2013.Database1127
                Case 1128
                    Script = My.Resources.Upgrade2013.Database1128
                Case 1129
                    Script = My.Resources.Upgrade2013.Database1129
                Case 1130
                    Script = My.Resources.Upgrade2013.Database1130
                Case 1131
                    Script = My.Resources.Upgrade2013.Database1131
                Case 1132
                    Script = My.Resources.Upgrade2013.Database1132
                Case 1133
                    Script = My.Resources.Upgrade2013.Database1133
                Case 1134
                    Script = My.Resources.Upgrade2013.Database1134
                Case 1135
                    Script = My.Resources.Upgrade2013.Database1135
                Case 1136
                    Script = My.Resources.Upgrade2013.Database1136
                Case 1137
                    Script = My.Resources.Upgrade2013.Database1137
                Case 1138
                    Script = My.Resources.Upgrade2013.Database1138
                Case 1139
                    Script = My.Resources.Upgrade2013.Database1139
                Case 1140
                    Script = My.Resources.Upgrade2013.Database1140
                Case 1141
                    Script = My.Resources.Upgrade2013.Database1141
                Case 1142
                    Script = My.Resources.Upgrade2013.Database1142
                Case 1143
                    Script = My.Resources.Upgrade2013.Database1143
                Case 1144
                    Script = My.Resources.Upgrade2013.Database1144
                Case 1145
                    Script = My.Resources.Upgrade2013.Database1145
                Case 1146
                    Script = My.Resources.Upgrade2013.Database1146
                Case 1147
                    Script = My.Resources.Upgrade2013.Database1147
                Case 1148
                    Script = My.Resources.Upgrade2013.Database1148
                Case 1149
                    Script = My.Resources.Upgrade2013.Database1149
                Case 1150
                    Script = My.Resources.Upgrade2013.Database1150
                Case 1151
                    Script = My.Resources.Upgrade2013.Database1151
                Case 1152
                    Script = My.Resources.Upgrade2013.Database1152
                Case 1153
                    Script = My.Resources.Upgrade2013.Database1153
                Case 1154
                    Script = My.Resources.Upgrade2014.Database1154
                Case 1155
                    Script = My.Resources.Upgrade2014.Database1155
                Case 1156
                    Script = My.Resources.Upgrade2014.Database1156
                Case 1157
                    Script = My.Resources.Upgrade2014.Database1157
                Case 1158
                    Script = My.Resources.Upgrade2014.Database1158
                Case 1159
                    Script = My.Resources.Upgrade2014.Database1159
                Case 1160
                    Script = My.Resources.Upgrade2014.Database1160
                Case 1161
                    Script = My.Resources.Upgrade2014.Database1161
                Case 1162
                    Script = My.Resources.Upgrade2014.Database1162
                Case 1163
                    Script = My.Resources.Upgrade2014.Database1163
                Case 1164
                    Script = My.Resources.Upgrade2014.Database1164
                Case 1165
                    Script = My.Resources.Upgrade2014.Database1165
                Case 1166
                    Script = My.Resources.Upgrade2014.Database1166
                Case 1167
                    Script = My.Resources.Upgrade2014.Database1167
                Case 1168
                    Script = My.Resources.Upgrade2014.Database1168
                Case 1169
                    Script = My.Resources.Upgrade2014.Database1169
                Case 1170
                    Script = My.Resources.Upgrade2014.Database1170
                Case 1171
                    Script = My.Resources.Upgrade2014.Database1171
                Case 1172
                    Script = My.Resources.Upgrade2014.Database1172
                Case 1173
                    Script = My.Resources.Upgrade2014.Database1173
                Case 1174
                    Script = My.Resources.Upgrade2014.Database1174
                Case 1175
                    Script = My.Resources.Upgrade2014.Database1175
                Case 1176
                    Script = My.Resources.Upgrade2014.Database1176
                Case 1177
                    Script = My.Resources.Upgrade2014.Database1177
                Case 1178
                    Script = My.Resources.Upgrade2014.Database1178
                ' After this step, the range rule above sends an Enterprise database from 1179 to
                ' 1200.
                Case 1179
                    Script = My.Resources.Upgrade2014.Database1179
                Case 1200
                    Script = My.Resources.Upgrade2014.Database1200
                Case 1201
                    Script = My.Resources.Upgrade2014.Database1201
                Case 1202
                    Script = My.Resources.Upgrade2014.Database1202
                Case 1203
                    Script = My.Resources.Upgrade2014.Database1203
                Case 1204
                    Script = My.Resources.Upgrade2014.Database1204
                Case 1205
                    Script = My.Resources.Upgrade2014.Database1205
                Case 1206
                    Script = My.Resources.Upgrade2014.Database1206
                Case 1207
                    Script = My.Resources.Upgrade2014.Database1207
                Case 1208
                    Script = My.Resources.Upgrade2014.Database1208
                Case 1209
                    Script = My.Resources.Upgrade2014.Database1209
                Case 1210
                    Script = My.Resources.Upgrade2014.Database1210
                Case 1211
                    Script = My.Resources.Upgrade2014.Database1211
                Case 1212
                    Script = My.Resources.Upgrade2014.Database1212
                ' 1213 equals DatabaseVersionEnterprise; the next pass looks for 1214 and stops.
                Case 1213
                    Script = My.Resources.Upgrade2014.Database1213

                ' Start of the remote sales terminal track; a stored 100001 leads here first.
                Case 100002 'RST
                    Script = My.Resources.Upgrade2011.Database100002
                Case 100003 'RST
                    Script = My.Resources.Upgrade2011.Database100003
                Case 100004
                    Script = My.Resources.Upgrade2011.Database100004
                Case 100005
                    Script = My.Resources.Upgrade2011.Database100005
                Case 100006
                    Script = My.Resources.Upgrade2011.Database100006
                Case 100007
                    Script = My.Resources.Upgrade2011.Database100007
                Case 100008
                    Script = My.Resources.Upgrade2011.Database100008
                Case 100009
                    Script = My.Resources.Upgrade2011.Database100009
                Case 100010 '2012 RST versions
                    Script = My.Resources.Upgrade2012.Database100010
                Case 100011
                    Script = My.Resources.Upgrade2012.Database100011
                Case 100012
                    Script = My.Resources.Upgrade2012.Database100012
                Case 100013
                    Script = My.Resources.Upgrade2012.Database100013
                Case 100014
                    Script = My.Resources.Upgrade2012.Database100014
                Case 100015
                    Script = My.Resources.Upgrade2012.Database100015
                Case 100016
                    Script = My.Resources.Upgrade2012.Database100016
                Case 100017
                    Script = My.Resources.Upgrade2012.Database100017
                Case 100018
                    Script = My.Resources.Upgrade2012.Database100018
                Case 100019
                    Script = My.Resources.Upgrade2012.Database100019
                Case 100020
                    Script = My.Resources.Upgrade2012.Database100020
                Case 100021
                    Script = My.Resources.Upgrade2012.Database100021
                Case 100022
                    Script = My.Resources.Upgrade2012.Database100022
                ' After this step, the remote sales terminal jump sends the next pass to 100030.
                Case 100023
                    Script = My.Resources.Upgrade2012.Database100023
                Case 100030
                    Script = My.Resources.Upgrade2013.Database100030
                Case 100031
                    Script = My.Resources.Upgrade2013.Database100031
                Case 100032
                    Script = My.Resources.Upgrade2013.Database100032
                Case 100033
                    Script = My.Resources.Upgrade2014.Database100033
                Case 100034
                    Script = My.Resources.Upgrade2014.Database100034
                Case 100035
                    Script = My.Resources.Upgrade2014.Database100035
                Case 100036
                    Script = My.Resources.Upgrade2014.Database100036
                Case 100037
                    Script = My.Resources.Upgrade2014.Database100037
                Case 100038
                    Script = My.Resources.Upgrade2014.Database100038
                Case 100039
                    Script = My.Resources.Upgrade2014.Database100039
                ' After 100040, the range rule sends the next pass to 100060.
                Case 100040
                    Script = My.Resources.Upgrade2014.Database100040
                Case 100060
                    Script = My.Resources.Upgrade2014.Database100060
                Case 100061
                    Script = My.Resources.Upgrade2014.Database100061
                ' 100062 equals DatabaseVersionRST and ends this track.
                Case NorreLio.Obberen.Common.Database.clDBOpts.DatabaseVersionRST
                    Script = My.Resources.Upgrade2014.Database100062
                    'databases going forward need to take into account the fact that individual and business are different from enterprise.
                Case Else
                    ' No script for the computed number, e.g. 80, 1214 or 100063, means the
                    ' database is current, and the loop ends without running anything.
                    Exit Do
            End Select


            ' Runs the chosen script batch by batch. An exception from any batch leaves the loop,
            ' and the steps already finished stay in the database.
            RunScript(Script)
        Loop

    End Sub

    ''' <summary>
    ''' Removes a column together with its default constraint, whose name the server generated and
    ''' so is not known in advance. Table and column go unquoted into the SQL text, which suits the
    ''' fixed identifiers UpgradeDB passes.
    ''' </summary>
    Private Sub UpgradeDBVersionDropDefaultColumn(ByVal Table As String, ByVal Column As String)
        'find out what the scalar value of the default constraint on a column is for sql. Finds the name of the default constraint which is created randomly.

        Dim cmDefault As New SqlCommand("SELECT cdefault FROM syscolumns WHERE id = object_id('" & Table & "') AND name = '" & Column & "'", cn)
        ' syscolumns.cdefault holds the object id of the column's default, or 0 when it has none.
        ' If the table or column does not exist, no row comes back and ExecuteScalar gives
        ' Nothing, which becomes 0. Only the DROP COLUMN below is then tried, and it fails on the
        ' server.
        Dim DefObjNum As Long = cmDefault.ExecuteScalar()
        If DefObjNum > 0 Then
            ' OBJECT_NAME with one argument resolves the id in the current database. The FROM
            ' master.sys.objects only supplies rows, and DISTINCT collapses the repeated result to
            ' a single name.
            Dim cmFindDefault As New SqlCommand("SELECT DISTINCT OBJECT_NAME(" & DefObjNum & ") FROM master.sys.objects", cn)
            Dim DefName As String = cmFindDefault.ExecuteScalar()
            ' The default is dropped first because SQL Server will not drop a column while a
            ' default constraint is bound to it.
            Dim cmDropDefault As New SqlCommand("ALTER TABLE " & Table & " DROP CONSTRAINT " & DefName, cn)
            cmDropDefault.ExecuteNonQuery()
        End If

        'now drop the column
        Dim cmDropColumn As New SqlCommand("ALTER TABLE " & Table & " DROP COLUMN " & Column, cn)
        ' Runs whether or not a default existed.
        cmDropColumn.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Splits wherever the letters GO, in any case, are directly followed by a CR LF pair; the
    ''' pattern is not tied to the start of a line. "CREATE TABLE a(x int)\r\nGO\r\nINSERT ..."
    ''' yields "CREATE TABLE a(x int)\r\n" and "INSERT ...". A script with bare LF line endings is
    ''' not split at all.
    ''' </summary>
    Private Function ParseScriptToCommands(ByVal Script As String) As String()
        ' split the script on "GO" commands
        Dim scriptRegex As New Regex("GO\r\n", RegexOptions.IgnoreCase)
        Return scriptRegex.Split(Script)
    End Function

    ''' <summary>
    ''' Executes each piece from ParseScriptToCommands as its own command with a 240-second timeout.
    ''' There is no transaction, so if one batch fails, the batches before it stay applied and the
    ''' exception goes to the caller.
    ''' </summary>
    Private Sub RunScript(ByVal ScriptFromFile As String)
        ' Split the script into different commands
        Dim commands As String() = ParseScriptToCommands(ScriptFromFile)
        For Each command As String In commands
            ' Ignore empty commands
            If Len(command) > 0 Then
                ' Empty pieces, such as the one after a final GO line, are skipped; a piece
                ' holding only spaces or line breaks still has a length and is sent.
                Dim cm As New SqlCommand(command, cn)
                cm.CommandTimeout = 240
                cm.ExecuteNonQuery()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs the three programmability resources in a fixed order (functions, then views, then
    ''' stored procedures), skipping any that is empty. The three public methods below run the same
    ''' resources one at a time.
    ''' </summary>
    Private Sub RunAdditionalScripts()
        'Subroutine to run additional programmability scripts. This is not yet being used.
        Dim FxScript As String = My.Resources.ProgrammabilityScripts.Functions()
        If FxScript.Length > 0 Then
            RunScript(FxScript)
        End If

        Dim ViewScript As String = My.Resources.ProgrammabilityScripts.Views()
        If ViewScript.Length > 0 Then
            RunScript(ViewScript)
        End If

        Dim SPScript As String = My.Resources.ProgrammabilityScripts.StoredProcedures()
        If SPScript.Length > 0 Then
            RunScript(SPScript)
        End If

    End Sub

    ''' <summary>
    ''' Runs only the functions resource, through RunScript, when it is not empty.
    ''' </summary>
    Public Sub RunScriptFunctions()
        'Subroutine to run additional programmability scripts. This is not yet being used.
        Dim FxScript As String = My.Resources.ProgrammabilityScripts.Functions()
        If FxScript.Length > 0 Then
            RunScript(FxScript)
        End If
    End Sub

    ''' <summary>
    ''' Runs only the views resource, through RunScript, when it is not empty.
    ''' </summary>
    Public Sub RunScriptViews()
        'Subroutine to run additional programmability scripts. This is not yet being used.
        Dim ViewScript As String = My.Resources.ProgrammabilityScripts.Views()
        If ViewScript.Length > 0 Then
            RunScript(ViewScript)
        End If

    End Sub

    ''' <summary>
    ''' Runs only the stored procedures resource, through RunScript, when it is not empty.
    ''' </summary>
    Public Sub RunScriptSPs()
        'Subroutine to run additional programmability scripts. This is not yet being used.
        Dim SPScript As String = My.Resources.ProgrammabilityScripts.StoredProcedures()
        If SPScript.Length > 0 Then
            RunScript(SPScript)
        End If

    End Sub

End Class
