' Works out which report file, and which printer name, each document type uses on this
' workstation. A local set for this machine overrides a global set, and the global set overrides a
' default path under the application's Forms folder. The constructor loads the global tblForms row
' (bitGlobal = 1), this machine's local tblForms row (bitGlobal = 0, strMachine =
' Environment.MachineName) and this machine's tblFormsP printer row into private fields, reading
' columns by ordinal. Resolving properties such as PO or INV combine the levels. Update...
' properties change one level in memory, and Read... properties return the raw per-level values
' that SaveSet writes back inside a transaction. The Delete... methods remove rows in bulk and
' leave the in-memory fields untouched.
Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' clFormsSets
''' </summary>
''' <remarks>
''' Holds all the docstrings of the form choice, the forms choice will either be taken from here 
''' or from global settings in tblForms
''' </remarks>
Class clFormsSets

    ''' <summary>
    ''' Selects which level an Update... or Read... property, or SaveSet, works on. Only GlobalSet
    ''' is ever tested in this class, so any other value, LocalSet included, selects the local
    ''' fields.
    ''' </summary>
    Friend Enum FormsSet
        GlobalSet
        LocalSet
    End Enum

    ''' <summary>
    ''' Default report paths are the last fallback of the resolving properties. Each is built from
    ''' Application.StartupPath when the instance is created, so with a startup path of C:\App this
    ''' one becomes C:\App\Forms\Ent_PurchOrder.rpt. Nothing here checks that the file exists. These
    ''' paths are never written to the database, because SaveSet stores the raw level values
    ''' instead.
    ''' </summary>
    Private PL_DefFormPO As String = Application.StartupPath & "\Forms\Ent_PurchOrder.rpt"
    Private PL_DefFormPI As String = Application.StartupPath & "\Forms\Ent_PurchInvoice.rpt"
    Private PL_DefFormRQ As String = Application.StartupPath & "\Forms\Ent_Requisition.rpt"
    Private PL_DefFormRFQ As String = Application.StartupPath & "\Forms\Ent_PurchBulkRFQ.rpt"
    Private PL_DefFormQU As String = Application.StartupPath & "\Forms\Ent_SalesQuote.rpt"
    ''' <summary>
    ''' Default for QS only. QS2 to QS5 have no default field and resolve to an empty string when
    ''' neither level sets them.
    ''' </summary>
    Private PL_DefFormQS As String = Application.StartupPath & "\Forms\Ent_SalesQuoteSystem.rpt"
    Private PL_DefFormSO As String = Application.StartupPath & "\Forms\Ent_SalesOrder.rpt"
    Private PL_DefFormCR As String = Application.StartupPath & "\Forms\Ent_CreditRequest.rpt"
    Private PL_DefFormIN As String = Application.StartupPath & "\Forms\Ent_Invoice.rpt"
    Private PL_DefFormDN As String = Application.StartupPath & "\Forms\Ent_DeliveryNote.rpt"
    Private PL_DefFormST As String = Application.StartupPath & "\Forms\Ent_Statement.rpt"
    Private PL_DefFormRC As String = Application.StartupPath & "\Forms\Ent_Receipts.rpt"
    Private PL_DefFormRM As String = Application.StartupPath & "\Forms\Ent_Remittance.rpt"
    ''' <summary>
    ''' Besides INV, this is the only invoice variant with a default. The duplicate, carbon and
    ''' other invoice forms have none and resolve to "" when unset.
    ''' </summary>
    Private PL_DefFormCopy As String = Application.StartupPath & "\Forms\Ent_CopyInvoice.rpt"
    Private PL_DefFormPOS As String = Application.StartupPath & "\Forms\Ent_Invoice80mmPOSncust.rpt"
    ''' <summary>
    ''' STBBF and STSLS have defaults of their own, separate from ST, so each statement layout falls
    ''' back independently of the others.
    ''' </summary>
    Private PL_DefFormSTBBF As String = Application.StartupPath & "\Forms\Ent_StatementBalForward.rpt"
    Private PL_DefFormSTSLS As String = Application.StartupPath & "\Forms\Ent_StatementSales.rpt"
    Private PL_DefFormGR As String = Application.StartupPath & "\Forms\Ent_GRV.rpt"
    Private PL_DefFormLBL As String = Application.StartupPath & "\Forms\Ent_ProdLabel.rpt"
    Private PL_DefFormTK As String = Application.StartupPath & "\Forms\Ent_PickTicket.rpt"
    Private PL_DefFormSP As String = Application.StartupPath & "\Forms\Ent_StockPick.rpt"
    Private PL_DefFormSH As String = Application.StartupPath & "\Forms\Ent_PackSlip.rpt"
    Private PL_DefFormMS As String = Application.StartupPath & "\Forms\Ent_Manifest.rpt"
    Private PL_DefFormSHLBL As String = Application.StartupPath & "\Forms\Ent_ShipLabel.rpt"
    Private PL_DefFormMSLBL As String = Application.StartupPath & "\Forms\Ent_ContainerLabel.rpt"
    Private PL_DefFormCol1 As String = Application.StartupPath & "\Forms\Ent_CollectionLtrRem.rpt"
    Private PL_DefFormCol2 As String = Application.StartupPath & "\Forms\Ent_CollectionLtrDem.rpt"
    Private PL_DefFormCol3 As String = Application.StartupPath & "\Forms\Ent_CollectionLtrLgl.rpt"
    Private PL_DefFormInvPL As String = Application.StartupPath & "\Forms\Ent_InvPickList.rpt"
    Private PL_DefFormInvADJ As String = Application.StartupPath & "\Forms\Ent_InvAdjustment.rpt"
    Private PL_DefFormInvTRF As String = Application.StartupPath & "\Forms\Ent_InvTransfer.rpt"
    Private PL_DefFormRMApproved As String = Application.StartupPath & "\Forms\Ent_RemittanceApproved.rpt"
    Private PL_DefFormVoucher As String = Application.StartupPath & "\Forms\Ent_InvoiceVouch.rpt"
    Private PL_DefFormDA As String = Application.StartupPath & "\Forms\Ent_DeliveryAdvice.rpt"
    Private PL_DefFormOSOS As String = Application.StartupPath & "\Forms\Ent_SalesOrderSUM.rpt"
    Private PL_DefFormHPCS As String = Application.StartupPath & "\Forms\Ent_HPStatement.rpt"

    ''' <summary>
    ''' Global-level values, filled from the tblForms row with bitGlobal = 1. An empty string means
    ''' "not set at this level", and the resolving property then drops through to the default. They
    ''' all stay "" when no global row exists.
    ''' </summary>
    Private FormIN As String = ""
    Private FormCopy As String = ""
    Private FormDup As String = ""
    Private FormCarbon As String = ""
    Private FormOtherInv As String = ""

    Private FormPO As String = ""
    Private FormPI As String = ""
    Private FormRQ As String = ""
    Private FormRFQ As String = ""
    Private FormQS As String = ""
    Private FormQU As String = ""
    Private FormSO As String = ""
    Private FormCR As String = ""
    Private FormDN As String = ""
    Private FormST As String = ""
    Private FormSTBBF As String = ""
    Private FormSTSLS As String = ""
    Private FormRC As String = ""
    Private FormRM As String = ""
    Private FormPOS As String = ""
    ''' <summary>
    ''' RecEmail and PayEmail are loaded from the same tblForms row (columns 9 and 10) as the report
    ''' paths. They resolve local-over-global in the same way but have no default beyond an empty
    ''' string.
    ''' </summary>
    Private RecEmail As String = ""
    Private PayEmail As String = ""
    Private FormGR As String = ""
    Private FormLBL As String = ""
    Private FormTK As String = ""
    Private FormSP As String = ""
    Private FormSH As String = ""
    Private FormMS As String = ""
    Private FormSHLBL As String = ""
    Private FormMSLBL As String = ""
    Private FormCol1 As String = ""
    Private FormCol2 As String = ""
    Private FormCol3 As String = ""
    ''' <summary>
    ''' QS2 to QS5 have no default path. When both levels are empty the QS2...QS5 properties return
    ''' "", so a caller has to treat "" as "no such form".
    ''' </summary>
    Private FormQS2 As String = ""
    Private FormQS3 As String = ""
    Private FormQS4 As String = ""
    Private FormQS5 As String = ""
    Private FormInvPL As String = ""
    Private FormInvADJ As String = ""
    Private FormInvTRF As String = ""
    Private FormRMApproved As String = ""
    Private FormVoucher As String = ""
    Private FormDA As String = ""
    Private FormOSOS As String = ""
    Private FormHPCS As String = ""

    ''' <summary>
    ''' Local-level values, filled from this machine's tblForms row (bitGlobal = 0). A non-empty
    ''' value here overrides the global value for the same form and hides the default.
    ''' </summary>
    Private LCLFormIN As String = ""
    Private LCLFormCopy As String = ""
    Private LCLFormDup As String = ""
    Private LCLFormCarbon As String = ""
    Private LCLFormOtherInv As String = ""

    Private LCLFormPO As String = ""
    Private LCLFormPI As String = ""
    Private LCLFormRQ As String = ""
    Private LCLFormRFQ As String = ""
    Private LCLFormQU As String = ""
    Private LCLFormQS As String = ""
    Private LCLFormSO As String = ""
    Private LCLFormCR As String = ""
    Private LCLFormDN As String = ""
    Private LCLFormST As String = ""
    Private LCLFormSTBBF As String = ""
    Private LCLFormSTSLS As String = ""
    Private LCLFormRC As String = ""
    Private LCLFormRM As String = ""
    Private LCLFormPOS As String = ""
    Private LCLRecEmail As String = ""
    Private LCLPayEmail As String = ""
    Private LCLFormGR As String = ""
    Private LCLFormLBL As String = ""
    Private LCLFormTK As String = ""
    Private LCLFormSP As String = ""
    Private LCLFormSH As String = ""
    Private LCLFormMS As String = ""
    Private LCLFormSHLBL As String = ""
    Private LCLFormMSLBL As String = ""
    Private LCLFormCol1 As String = ""
    Private LCLFormCol2 As String = ""
    Private LCLFormCol3 As String = ""
    Private LCLFormQS2 As String = ""
    Private LCLFormQS3 As String = ""
    Private LCLFormQS4 As String = ""
    Private LCLFormQS5 As String = ""
    Private LCLFormInvPL As String = ""
    Private LCLFormInvADJ As String = ""
    Private LCLFormInvTRF As String = ""
    Private LCLFormRMApproved As String = ""
    Private LCLFormVoucher As String = ""
    Private LCLFormDA As String = ""
    Private LCLFormOSOS As String = ""
    Private LCLFormHPCS As String = ""

    ''' <summary>
    ''' Printer names for this machine, loaded from its tblFormsP row. Printers have no global level
    ''' and no fallback, so the Printer... properties return an empty string unchanged.
    ''' </summary>
    Private LCLPrinterIN As String = ""
    Private LCLPrinterCopy As String = ""
    Private LCLPrinterDup As String = ""
    Private LCLPrinterCarbon As String = ""
    Private LCLPrinterOtherInv As String = ""

    Private LCLPrinterPO As String = ""
    Private LCLPrinterPI As String = ""
    Private LCLPrinterRQ As String = ""
    Private LCLPrinterRFQ As String = ""
    Private LCLPrinterQU As String = ""
    Private LCLPrinterQS As String = ""
    Private LCLPrinterSO As String = ""
    Private LCLPrinterCR As String = ""
    Private LCLPrinterDN As String = ""
    Private LCLPrinterST As String = ""
    Private LCLPrinterSTBBF As String = ""
    Private LCLPrinterSTSLS As String = ""
    Private LCLPrinterRC As String = ""
    Private LCLPrinterRM As String = ""
    Private LCLPrinterPOS As String = ""
    Private LCLPrinterGR As String = ""
    Private LCLPrinterLBL As String = ""
    Private LCLPrinterTK As String = ""
    Private LCLPrinterSP As String = ""
    Private LCLPrinterSH As String = ""
    Private LCLPrinterMS As String = ""
    Private LCLPrinterSHLBL As String = ""
    Private LCLPrinterMSLBL As String = ""
    ''' <summary>
    ''' These fields carry a "Form" infix, but they are plain printer names like their neighbours.
    ''' PrinterCollection1 to 3 and PrinterQS2 to QS5 read and write them.
    ''' </summary>
    Private LCLPrinterFormCol1 As String = ""
    Private LCLPrinterFormCol2 As String = ""
    Private LCLPrinterFormCol3 As String = ""
    Private LCLPrinterFormQS2 As String = ""
    Private LCLPrinterFormQS3 As String = ""
    Private LCLPrinterFormQS4 As String = ""
    Private LCLPrinterFormQS5 As String = ""
    Private LCLPrinterInvPL As String = ""
    Private LCLPrinterInvADJ As String = ""
    Private LCLPrinterInvTRF As String = ""
    Private LCLPrinterRMApproved As String = ""
    Private LCLPrinterVoucher As String = ""
    Private LCLPrinterDA As String = ""
    Private LCLPrinterOSOS As String = ""
    Private LCLPrinterHPCS As String = ""

    ''' <summary>
    ''' Show-totals flags for the TK and SP forms, held in tblForms columns 59 and 60.
    ''' TKShowTotalsOnDoc and SPShowTotalsOnDoc choose between them according to which level
    ''' supplies the form path, not according to the flags themselves.
    ''' </summary>
    Private ShowTotalsOnDocTK As Boolean = False
    Private ShowTotalsOnDocSP As Boolean = False
    Private LCLShowTotalsOnDocTK As Boolean = False
    Private LCLShowTotalsOnDocSP As Boolean = False


    ''' <summary>
    ''' Runs three queries as soon as an instance is created, so the database must be reachable at
    ''' construction. Any failure is rethrown to the caller, and no instance is produced.
    ''' </summary>
    Sub New()

        ' Records whether this constructor opened cn. The Finally block then closes cn only in
        ' that case and leaves open a connection the caller already had open.
        Dim CloseConnection As Boolean = False

        Try
            If cn.State <> ConnectionState.Open Then
                cn.Open()
                CloseConnection = True
            End If

            '*****************************************************
            '* retrieve the global forms set from table tblForms 
            '*****************************************************
            Dim cmd As New SqlClient.SqlCommand("SELECT * FROM tblForms WHERE bitGlobal = 1", cn)

            ' SELECT * returns columns in table order, and every read below uses a fixed ordinal.
            ' The ordinals therefore depend on the tblForms column order, which must also match
            ' the positional VALUES list of the INSERT in SaveSet. Adding or reordering a column
            ' shifts them all.
            Using dr As SqlClient.SqlDataReader = cmd.ExecuteReader

                ' check if there are rows
                If Not dr.HasRows Then
                    ' no global set exists 
                Else

                    ' Only the first row is read, and any further global rows would be ignored.
                    ' SaveSet deletes every global row before inserting, so after a save exactly
                    ' one exists.
                    dr.Read()
                    ' Each assignment converts the column value to String, or to Boolean for
                    ' ordinals 59 and 60. A NULL column arrives as DBNull, which does not convert,
                    ' so a NULL in any of these columns makes the constructor throw.
                    FormPO = dr(0)
                    FormPI = dr(1)
                    FormQU = dr(2)
                    FormSO = dr(3)
                    FormIN = dr(4)
                    FormDN = dr(5)
                    FormST = dr(6)
                    FormRC = dr(7)
                    FormRM = dr(8)
                    RecEmail = dr(9)
                    PayEmail = dr(10)
                    FormCopy = dr(11)
                    FormDup = dr(12)
                    FormCarbon = dr(13)
                    FormOtherInv = dr(14)
                    FormPOS = dr(15)
                    FormRQ = dr(16)
                    ' Ordinals 17 and 18 are skipped. In SaveSet's INSERT those positions receive
                    ' the bitGlobal literal and the machine name, which is NULL for the global
                    ' row.
                    FormSTBBF = dr(19)
                    FormQS = dr(20)
                    FormSTSLS = dr(21)
                    FormGR = dr(22)
                    FormLBL = dr(23)
                    FormTK = dr(24)
                    FormSP = dr(25)
                    FormSH = dr(26)
                    FormMS = dr(27)
                    FormSHLBL = dr(28)
                    FormMSLBL = dr(29)
                    FormCol1 = dr(30)
                    FormCol2 = dr(31)
                    FormCol3 = dr(32)
                    FormQS2 = dr(33)
                    FormQS3 = dr(34)
                    FormQS4 = dr(35)
                    FormQS5 = dr(36)
                    ' CR sits at ordinal 37, after the QS columns, so the ordinals follow the
                    ' order in which columns were added to the table, not the document grouping.
                    FormCR = dr(37)
                    FormInvPL = dr(38)
                    FormRMApproved = dr(39)
                    ' Ordinals 40 to 58 are skipped. SaveSet fills them with empty message
                    ' parameters, and this class never reads them back.
                    ShowTotalsOnDocTK = dr(59)
                    ShowTotalsOnDocSP = dr(60)
                    ' dr.Item(n) and dr(n) are the same default indexer, so mixing the two forms
                    ' changes nothing.
                    FormRFQ = dr.Item(61)
                    FormInvADJ = dr.Item(62)
                    FormInvTRF = dr.Item(63)
                    FormVoucher = dr.Item(64)
                    FormDA = dr.Item(65)
                    ' Ordinals 66 and 67 are skipped; SaveSet writes "" into both. OSOS is at 68,
                    ' 69 is skipped as another empty message column, and HPCS is at 70, the last
                    ' of the 71 columns.
                    FormOSOS = dr.Item(68)
                    FormHPCS = dr.Item(70)

                End If
                ' The reader must be closed before the next ExecuteReader on cn, which runs the
                ' local query below. The Using block also disposes the reader if a conversion
                ' above throws.
                dr.Close()
            End Using

            '*****************************************************
            '* retrieve the local forms set from table tblForms 
            '*****************************************************
            Dim cmdls As New SqlClient.SqlCommand("SELECT * FROM tblForms WHERE bitGlobal = 0 AND strMachine = @SQMachName", cn)
            ' The machine name is the only key for a local row, so two workstations reporting the
            ' same Environment.MachineName would load and overwrite the same local set.
            cmdls.Parameters.AddWithValue("@SQMachName", Environment.MachineName)

            ' Uses the same ordinal layout as the global read, because both kinds of row live in
            ' tblForms.
            Using dr As SqlClient.SqlDataReader = cmdls.ExecuteReader

                ' check if there are rows
                If Not dr.HasRows Then
                    ' no local set exists
                    ' Forms has been initialized to emptystring

                Else

                    ' When no local row exists the LCL fields keep "", and every form resolves to
                    ' the global value or, failing that, the default.
                    dr.Read()
                    LCLFormPO = dr(0)
                    LCLFormPI = dr(1)
                    LCLFormQU = dr(2)
                    LCLFormSO = dr(3)
                    LCLFormIN = dr(4)
                    LCLFormDN = dr(5)
                    LCLFormST = dr(6)
                    LCLFormRC = dr(7)
                    LCLFormRM = dr(8)
                    LCLRecEmail = dr(9)
                    LCLPayEmail = dr(10)
                    LCLFormCopy = dr(11)
                    LCLFormDup = dr(12)
                    LCLFormCarbon = dr(13)
                    LCLFormOtherInv = dr(14)
                    LCLFormPOS = dr(15)
                    LCLFormRQ = dr(16)
                    ' Ordinals 17 and 18 are skipped again. In this row 17 holds 0 and 18 holds
                    ' the machine name that the WHERE clause just matched.
                    LCLFormSTBBF = dr(19)
                    LCLFormQS = dr(20)
                    LCLFormSTSLS = dr(21)
                    LCLFormGR = dr(22)
                    LCLFormLBL = dr(23)
                    LCLFormTK = dr(24)
                    LCLFormSP = dr(25)
                    LCLFormSH = dr(26)
                    LCLFormMS = dr(27)
                    LCLFormSHLBL = dr(28)
                    LCLFormMSLBL = dr(29)
                    LCLFormCol1 = dr(30)
                    LCLFormCol2 = dr(31)
                    LCLFormCol3 = dr(32)
                    LCLFormQS2 = dr(33)
                    LCLFormQS3 = dr(34)
                    LCLFormQS4 = dr(35)
                    LCLFormQS5 = dr(36)
                    LCLFormCR = dr(37)
                    LCLFormInvPL = dr(38)
                    LCLFormRMApproved = dr(39)
                    ' Local show-totals flags come from the same columns, 59 and 60, as the global
                    ' ones. They only take effect through the resolving properties when this row
                    ' also names a TK or SP form.
                    LCLShowTotalsOnDocTK = dr(59)
                    LCLShowTotalsOnDocSP = dr(60)
                    LCLFormRFQ = dr.Item(61)
                    LCLFormInvADJ = dr.Item(62)
                    LCLFormInvTRF = dr.Item(63)
                    LCLFormVoucher = dr.Item(64)
                    LCLFormDA = dr.Item(65)
                    LCLFormOSOS = dr.Item(68)
                    LCLFormHPCS = dr.Item(70)

                End If
                dr.Close()
            End Using
            '*****************************************************
            '* retrieve the local printer forms set from table tblFormsP 
            '*****************************************************
            Dim cmdLP As New SqlClient.SqlCommand("SELECT * FROM tblFormsP WHERE strMachine = @SQMachName", cn)
            ' tblFormsP has its own layout, with no bitGlobal and no email or message columns, so
            ' its ordinals differ from tblForms. Here the copy-invoice printer is column 9, where
            ' tblForms holds RecEmail.
            cmdLP.Parameters.AddWithValue("@SQMachName", Environment.MachineName)

            Using dr As SqlClient.SqlDataReader = cmdLP.ExecuteReader

                ' check if there are rows
                If Not dr.HasRows Then
                    ' no local printer set exists
                    ' Printers have been initialized to emptystring

                Else

                    ' Only the first matching printer row is read. SaveSet deletes this machine's
                    ' printer rows before inserting, which leaves one per machine.
                    dr.Read()
                    LCLPrinterPO = dr(0)
                    LCLPrinterPI = dr(1)
                    LCLPrinterQU = dr(2)
                    LCLPrinterSO = dr(3)
                    LCLPrinterIN = dr(4)
                    LCLPrinterDN = dr(5)
                    LCLPrinterST = dr(6)
                    LCLPrinterRC = dr(7)
                    LCLPrinterRM = dr(8)
                    LCLPrinterCopy = dr(9)
                    LCLPrinterDup = dr(10)
                    LCLPrinterCarbon = dr(11)
                    LCLPrinterOtherInv = dr(12)
                    LCLPrinterPOS = dr(13)
                    LCLPrinterRQ = dr(14)
                    ' Ordinal 15 is skipped because it holds the machine name, matching the
                    ' @SQMachine position in SaveSet's tblFormsP INSERT.
                    LCLPrinterSTBBF = dr(16)
                    LCLPrinterQS = dr(17)
                    LCLPrinterSTSLS = dr(18)
                    LCLPrinterGR = dr(19)
                    LCLPrinterLBL = dr(20)
                    LCLPrinterTK = dr(21)
                    LCLPrinterSP = dr(22)
                    LCLPrinterSH = dr(23)
                    LCLPrinterMS = dr(24)
                    LCLPrinterSHLBL = dr(25)
                    LCLPrinterMSLBL = dr(26)
                    LCLPrinterFormCol1 = dr(27)
                    LCLPrinterFormCol2 = dr(28)
                    LCLPrinterFormCol3 = dr(29)
                    ' Printer columns 30 to 33 hold the QS2 to QS5 printers, loaded into the
                    ' fields with the "Form" infix.
                    LCLPrinterFormQS2 = dr(30)
                    LCLPrinterFormQS3 = dr(31)
                    LCLPrinterFormQS4 = dr(32)
                    LCLPrinterFormQS5 = dr(33)
                    LCLPrinterCR = dr(34)
                    LCLPrinterInvPL = dr(35)
                    LCLPrinterRMApproved = dr(36)
                    ' Ordinals 37 to 43 hold RFQ, InvADJ, InvTRF, Voucher, DA, OSOS and HPCS in
                    ' that order, the same order as the tail of the tblFormsP INSERT in SaveSet.
                    LCLPrinterRFQ = dr.Item(37)
                    LCLPrinterInvADJ = dr.Item(38)
                    LCLPrinterInvTRF = dr.Item(39)
                    LCLPrinterVoucher = dr.Item(40)
                    LCLPrinterDA = dr.Item(41)
                    LCLPrinterOSOS = dr.Item(42)
                    LCLPrinterHPCS = dr.Item(43)

                End If
                dr.Close()
            End Using


        Catch ex As Exception
            ' Rethrows any failure from opening cn, the queries or a column conversion. Fields
            ' assigned before the failure are lost with the unconstructed instance.
            Throw ex
        Finally
            ' Closes cn only if this constructor opened it. Errors from Close are swallowed so
            ' they cannot replace an exception already propagating from the Try.
            If CloseConnection Then
                Try
                    If cn.State <> ConnectionState.Closed Then cn.Close()
                Catch
                End Try
            End If
        End Try

    End Sub

    'returns from Form levels: 
    '  - Defaut form
    '  - global set (if not an empty string)
    '  - local set if not an empty string)
    Friend ReadOnly Property PO() As String
        Get
            ' Strings.Len returns 0 for both "" and Nothing, so a level set to Nothing through
            ' UpdatePO counts as unset. Example: LCLFormPO = "", FormPO = "X.rpt" gives "X.rpt";
            ' with both empty the result is PL_DefFormPO.
            If Len(LCLFormPO) > 0 Then
                Return LCLFormPO
            ElseIf Len(FormPO) > 0 Then
                Return FormPO
            Else
                Return PL_DefFormPO
            End If

        End Get
    End Property

    ''' <summary>
    ''' Resolves PI in the same three steps as PO. It is stored at tblForms column 1, and its
    ''' default is the Ent_PurchInvoice.rpt path.
    ''' </summary>
    Friend ReadOnly Property PI() As String
        Get
            If Len(LCLFormPI) > 0 Then
                Return LCLFormPI
            ElseIf Len(FormPI) > 0 Then
                Return FormPI
            Else
                Return PL_DefFormPI
            End If
        End Get
    End Property

    ''' <summary>
    ''' QU is stored at tblForms column 2 and falls back to the Ent_SalesQuote.rpt default.
    ''' </summary>
    Friend ReadOnly Property QU() As String
        Get
            If Len(LCLFormQU) > 0 Then
                Return LCLFormQU
            ElseIf Len(FormQU) > 0 Then
                Return FormQU
            Else
                Return PL_DefFormQU
            End If
        End Get
    End Property
    ''' <summary>
    ''' QS is stored at tblForms column 20 and falls back to Ent_SalesQuoteSystem.rpt. Its printer
    ''' is PrinterQS, at tblFormsP column 17.
    ''' </summary>
    Friend ReadOnly Property QS() As String
        Get
            If Len(LCLFormQS) > 0 Then
                Return LCLFormQS
            ElseIf Len(FormQS) > 0 Then
                Return FormQS
            Else
                Return PL_DefFormQS
            End If
        End Get
    End Property

    ''' <summary>
    ''' Has no default level, so with both levels empty the result is "" rather than a file path.
    ''' Stored at tblForms column 33.
    ''' </summary>
    Friend ReadOnly Property QS2() As String
        Get
            If Len(LCLFormQS2) > 0 Then
                Return LCLFormQS2
            ElseIf Len(FormQS2) > 0 Then
                Return FormQS2
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Same two-level rule as QS2, with "" as the final result, stored at tblForms column 34.
    ''' </summary>
    Friend ReadOnly Property QS3() As String
        Get
            If Len(LCLFormQS3) > 0 Then
                Return LCLFormQS3
            ElseIf Len(FormQS3) > 0 Then
                Return FormQS3
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' Same two-level rule as QS2, stored at tblForms column 35.
    ''' </summary>
    Friend ReadOnly Property QS4() As String
        Get
            If Len(LCLFormQS4) > 0 Then
                Return LCLFormQS4
            ElseIf Len(FormQS4) > 0 Then
                Return FormQS4
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' Same two-level rule as QS2, stored at tblForms column 36.
    ''' </summary>
    Friend ReadOnly Property QS5() As String
        Get
            If Len(LCLFormQS5) > 0 Then
                Return LCLFormQS5
            ElseIf Len(FormQS5) > 0 Then
                Return FormQS5
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' SO is stored at tblForms column 3 and falls back to the Ent_SalesOrder.rpt default.
    ''' </summary>
    Friend ReadOnly Property SO() As String
        Get
            If Len(LCLFormSO) > 0 Then
                Return LCLFormSO
            ElseIf Len(FormSO) > 0 Then
                Return FormSO
            Else
                Return PL_DefFormSO
            End If
        End Get
    End Property
    ''' <summary>
    ''' CR is stored at tblForms column 37 and falls back to the Ent_CreditRequest.rpt default.
    ''' </summary>
    Friend ReadOnly Property CR() As String
        Get
            If Len(LCLFormCR) > 0 Then
                Return LCLFormCR
            ElseIf Len(FormCR) > 0 Then
                Return FormCR
            Else
                Return PL_DefFormCR
            End If
        End Get
    End Property

    ''' <summary>
    ''' The property is named INV but reads the FormIN and LCLFormIN fields, stored at tblForms
    ''' column 4, with Ent_Invoice.rpt as the default.
    ''' </summary>
    Friend ReadOnly Property INV() As String
        Get
            If Len(LCLFormIN) > 0 Then
                Return LCLFormIN
            ElseIf Len(FormIN) > 0 Then
                Return FormIN
            Else
                Return PL_DefFormIN
            End If
        End Get
    End Property

    ''' <summary>
    ''' DN is stored at tblForms column 5 and falls back to Ent_DeliveryNote.rpt.
    ''' </summary>
    Friend ReadOnly Property DN() As String
        Get
            If Len(LCLFormDN) > 0 Then
                Return LCLFormDN
            ElseIf Len(FormDN) > 0 Then
                Return FormDN
            Else
                Return PL_DefFormDN
            End If
        End Get
    End Property
    ''' <summary>
    ''' DA is stored at tblForms column 65, one of the later columns, and falls back to
    ''' Ent_DeliveryAdvice.rpt.
    ''' </summary>
    Friend ReadOnly Property DA() As String
        Get
            If Len(LCLFormDA) > 0 Then
                Return LCLFormDA
            ElseIf Len(FormDA) > 0 Then
                Return FormDA
            Else
                Return PL_DefFormDA
            End If
        End Get
    End Property
    ''' <summary>
    ''' ST resolves independently of STBBF and STSLS, so a local ST override leaves the other
    ''' statement layouts on their own levels. Stored at tblForms column 6.
    ''' </summary>
    Friend ReadOnly Property ST() As String
        Get
            If Len(LCLFormST) > 0 Then
                Return LCLFormST
            ElseIf Len(FormST) > 0 Then
                Return FormST
            Else
                Return PL_DefFormST
            End If
        End Get
    End Property

    ''' <summary>
    ''' STBBF is stored at tblForms column 19 and falls back to Ent_StatementBalForward.rpt.
    ''' </summary>
    Friend ReadOnly Property STBBF() As String
        Get
            If Len(LCLFormSTBBF) > 0 Then
                Return LCLFormSTBBF
            ElseIf Len(FormSTBBF) > 0 Then
                Return FormSTBBF
            Else
                Return PL_DefFormSTBBF
            End If
        End Get
    End Property
    ''' <summary>
    ''' STSLS is stored at tblForms column 21 and falls back to Ent_StatementSales.rpt.
    ''' </summary>
    Friend ReadOnly Property STSLS() As String
        Get
            If Len(LCLFormSTSLS) > 0 Then
                Return LCLFormSTSLS
            ElseIf Len(FormSTSLS) > 0 Then
                Return FormSTSLS
            Else
                Return PL_DefFormSTSLS
            End If
        End Get
    End Property

    ''' <summary>
    ''' RC is stored at tblForms column 7 and falls back to Ent_Receipts.rpt.
    ''' </summary>
    Friend ReadOnly Property RC() As String
        Get
            If Len(LCLFormRC) > 0 Then
                Return LCLFormRC
            ElseIf Len(FormRC) > 0 Then
                Return FormRC
            Else
                Return PL_DefFormRC
            End If
        End Get
    End Property

    ''' <summary>
    ''' RM is stored at tblForms column 8. RMApproved resolves separately, so overriding one does
    ''' not affect the other.
    ''' </summary>
    Friend ReadOnly Property RM() As String
        Get
            If Len(LCLFormRM) > 0 Then
                Return LCLFormRM
            ElseIf Len(FormRM) > 0 Then
                Return FormRM
            Else
                Return PL_DefFormRM
            End If
        End Get
    End Property

    ''' <summary>
    ''' Not a file path: the text from tblForms column 9. With neither level set it returns "",
    ''' because no default exists.
    ''' </summary>
    Friend ReadOnly Property ReceivablesEmail() As String
        Get
            If Len(LCLRecEmail) > 0 Then
                Return LCLRecEmail
            ElseIf Len(RecEmail) > 0 Then
                Return RecEmail
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Same two-level rule as ReceivablesEmail, using tblForms column 10 and ending in "".
    ''' </summary>
    Friend ReadOnly Property PayablesEmail() As String
        Get
            If Len(LCLPayEmail) > 0 Then
                Return LCLPayEmail
            ElseIf Len(PayEmail) > 0 Then
                Return PayEmail
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' INVCOPY is stored at tblForms column 11 and is the one invoice variant with a default file,
    ''' Ent_CopyInvoice.rpt.
    ''' </summary>
    Friend ReadOnly Property INVCOPY() As String
        Get
            If Len(LCLFormCopy) > 0 Then
                Return LCLFormCopy
            ElseIf Len(FormCopy) > 0 Then
                Return FormCopy
            Else
                Return PL_DefFormCopy
            End If
        End Get
    End Property
    ''' <summary>
    ''' Uses tblForms column 12 and has no default, so "" means no duplicate form is configured at
    ''' either level.
    ''' </summary>
    Friend ReadOnly Property INVDUPLICATE() As String
        Get
            If Len(LCLFormDup) > 0 Then
                Return LCLFormDup
            ElseIf Len(FormDup) > 0 Then
                Return FormDup
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Uses tblForms column 13 and ends in "" like INVDUPLICATE.
    ''' </summary>
    Friend ReadOnly Property INVCARBON() As String
        Get
            If Len(LCLFormCarbon) > 0 Then
                Return LCLFormCarbon
            ElseIf Len(FormCarbon) > 0 Then
                Return FormCarbon
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Uses tblForms column 14 and ends in "" like INVDUPLICATE.
    ''' </summary>
    Friend ReadOnly Property INVOTHER() As String
        Get
            If Len(LCLFormOtherInv) > 0 Then
                Return LCLFormOtherInv
            ElseIf Len(FormOtherInv) > 0 Then
                Return FormOtherInv
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' POS is stored at tblForms column 15 and falls back to the Ent_Invoice80mmPOSncust.rpt
    ''' default.
    ''' </summary>
    Friend ReadOnly Property POS() As String
        Get
            If Len(LCLFormPOS) > 0 Then
                Return LCLFormPOS
            ElseIf Len(FormPOS) > 0 Then
                Return FormPOS
            Else
                Return PL_DefFormPOS
            End If
        End Get
    End Property
    ''' <summary>
    ''' RQ is stored at tblForms column 16, the last column before the bitGlobal and machine
    ''' positions.
    ''' </summary>
    Friend ReadOnly Property RQ() As String
        Get
            If Len(LCLFormRQ) > 0 Then
                Return LCLFormRQ
            ElseIf Len(FormRQ) > 0 Then
                Return FormRQ
            Else
                Return PL_DefFormRQ
            End If
        End Get
    End Property

    ''' <summary>
    ''' RFQ is stored at tblForms column 61 and falls back to Ent_PurchBulkRFQ.rpt.
    ''' </summary>
    Friend ReadOnly Property RFQ() As String
        Get
            If Len(LCLFormRFQ) > 0 Then
                Return LCLFormRFQ
            ElseIf Len(FormRFQ) > 0 Then
                Return FormRFQ
            Else
                Return PL_DefFormRFQ
            End If
        End Get
    End Property

    ''' <summary>
    ''' GR is stored at tblForms column 22 and falls back to Ent_GRV.rpt.
    ''' </summary>
    Friend ReadOnly Property GR() As String
        Get
            If Len(LCLFormGR) > 0 Then
                Return LCLFormGR
            ElseIf Len(FormGR) > 0 Then
                Return FormGR
            Else
                Return PL_DefFormGR
            End If
        End Get
    End Property

    ''' <summary>
    ''' LBL is stored at tblForms column 23 and falls back to Ent_ProdLabel.rpt.
    ''' </summary>
    Friend ReadOnly Property LBL() As String
        Get
            If Len(LCLFormLBL) > 0 Then
                Return LCLFormLBL
            ElseIf Len(FormLBL) > 0 Then
                Return FormLBL
            Else
                Return PL_DefFormLBL
            End If
        End Get
    End Property

    ''' <summary>
    ''' TK is stored at tblForms column 24. The level that supplies this path also decides which
    ''' flag TKShowTotalsOnDoc returns.
    ''' </summary>
    Friend ReadOnly Property TK() As String
        Get
            If Len(LCLFormTK) > 0 Then
                Return LCLFormTK
            ElseIf Len(FormTK) > 0 Then
                Return FormTK
            Else
                Return PL_DefFormTK
            End If
        End Get
    End Property

    ''' <summary>
    ''' SP is stored at tblForms column 25. Its level decides SPShowTotalsOnDoc in the same way.
    ''' </summary>
    Friend ReadOnly Property SP() As String
        Get
            If Len(LCLFormSP) > 0 Then
                Return LCLFormSP
            ElseIf Len(FormSP) > 0 Then
                Return FormSP
            Else
                Return PL_DefFormSP
            End If
        End Get
    End Property

    ''' <summary>
    ''' SH is stored at tblForms column 26 and falls back to Ent_PackSlip.rpt.
    ''' </summary>
    Friend ReadOnly Property SH() As String
        Get
            If Len(LCLFormSH) > 0 Then
                Return LCLFormSH
            ElseIf Len(FormSH) > 0 Then
                Return FormSH
            Else
                Return PL_DefFormSH
            End If
        End Get
    End Property

    ''' <summary>
    ''' MS is stored at tblForms column 27 and falls back to Ent_Manifest.rpt.
    ''' </summary>
    Friend ReadOnly Property MS() As String
        Get
            If Len(LCLFormMS) > 0 Then
                Return LCLFormMS
            ElseIf Len(FormMS) > 0 Then
                Return FormMS
            Else
                Return PL_DefFormMS
            End If
        End Get
    End Property

    ''' <summary>
    ''' SHLBL is stored at tblForms column 28 and falls back to Ent_ShipLabel.rpt.
    ''' </summary>
    Friend ReadOnly Property SHLBL() As String
        Get
            If Len(LCLFormSHLBL) > 0 Then
                Return LCLFormSHLBL
            ElseIf Len(FormSHLBL) > 0 Then
                Return FormSHLBL
            Else
                Return PL_DefFormSHLBL
            End If
        End Get
    End Property

    ''' <summary>
    ''' MSLBL is stored at tblForms column 29 and falls back to Ent_ContainerLabel.rpt.
    ''' </summary>
    Friend ReadOnly Property MSLBL() As String
        Get
            If Len(LCLFormMSLBL) > 0 Then
                Return LCLFormMSLBL
            ElseIf Len(FormMSLBL) > 0 Then
                Return FormMSLBL
            Else
                Return PL_DefFormMSLBL
            End If
        End Get
    End Property

    ''' <summary>
    ''' Collection1 is stored at tblForms column 30 and falls back to Ent_CollectionLtrRem.rpt. Its
    ''' printer is PrinterCollection1.
    ''' </summary>
    Friend ReadOnly Property Collection1() As String
        Get
            If Len(LCLFormCol1) > 0 Then
                Return LCLFormCol1
            ElseIf Len(FormCol1) > 0 Then
                Return FormCol1
            Else
                Return PL_DefFormCol1
            End If
        End Get
    End Property

    ''' <summary>
    ''' Collection2 is stored at tblForms column 31 and falls back to Ent_CollectionLtrDem.rpt.
    ''' </summary>
    Friend ReadOnly Property Collection2() As String
        Get
            If Len(LCLFormCol2) > 0 Then
                Return LCLFormCol2
            ElseIf Len(FormCol2) > 0 Then
                Return FormCol2
            Else
                Return PL_DefFormCol2
            End If
        End Get
    End Property
    ''' <summary>
    ''' Collection3 is stored at tblForms column 32 and falls back to Ent_CollectionLtrLgl.rpt.
    ''' </summary>
    Friend ReadOnly Property Collection3() As String
        Get
            If Len(LCLFormCol3) > 0 Then
                Return LCLFormCol3
            ElseIf Len(FormCol3) > 0 Then
                Return FormCol3
            Else
                Return PL_DefFormCol3
            End If
        End Get
    End Property

    ''' <summary>
    ''' InvPL is stored at tblForms column 38 and falls back to Ent_InvPickList.rpt.
    ''' </summary>
    Friend ReadOnly Property InvPL() As String
        Get
            If Len(LCLFormInvPL) > 0 Then
                Return LCLFormInvPL
            ElseIf Len(FormInvPL) > 0 Then
                Return FormInvPL
            Else
                Return PL_DefFormInvPL
            End If
        End Get
    End Property

    ''' <summary>
    ''' InvADJ is stored at tblForms column 62 and falls back to Ent_InvAdjustment.rpt.
    ''' </summary>
    Friend ReadOnly Property InvADJ() As String
        Get
            If Len(LCLFormInvADJ) > 0 Then
                Return LCLFormInvADJ
            ElseIf Len(FormInvADJ) > 0 Then
                Return FormInvADJ
            Else
                Return PL_DefFormInvADJ
            End If
        End Get
    End Property

    ''' <summary>
    ''' InvTRF is stored at tblForms column 63 and falls back to Ent_InvTransfer.rpt.
    ''' </summary>
    Friend ReadOnly Property InvTRF() As String
        Get
            If Len(LCLFormInvTRF) > 0 Then
                Return LCLFormInvTRF
            ElseIf Len(FormInvTRF) > 0 Then
                Return FormInvTRF
            Else
                Return PL_DefFormInvTRF
            End If
        End Get
    End Property

    ''' <summary>
    ''' RMApproved is stored at tblForms column 39 and falls back to Ent_RemittanceApproved.rpt.
    ''' </summary>
    Friend ReadOnly Property RMApproved() As String
        Get
            If Len(LCLFormRMApproved) > 0 Then
                Return LCLFormRMApproved
            ElseIf Len(FormRMApproved) > 0 Then
                Return FormRMApproved
            Else
                Return PL_DefFormRMApproved
            End If
        End Get
    End Property

    ''' <summary>
    ''' Voucher is stored at tblForms column 64 and falls back to Ent_InvoiceVouch.rpt.
    ''' </summary>
    Friend ReadOnly Property Voucher() As String
        Get
            If Len(LCLFormVoucher) > 0 Then
                Return LCLFormVoucher
            ElseIf Len(FormVoucher) > 0 Then
                Return FormVoucher
            Else
                Return PL_DefFormVoucher
            End If
        End Get
    End Property

    ''' <summary>
    ''' OSOS is stored at tblForms column 68 and falls back to Ent_SalesOrderSUM.rpt.
    ''' </summary>
    Friend ReadOnly Property OSOS() As String
        Get
            If Len(LCLFormOSOS) > 0 Then
                Return LCLFormOSOS
            ElseIf Len(FormOSOS) > 0 Then
                Return FormOSOS
            Else
                Return PL_DefFormOSOS
            End If
        End Get
    End Property

    ''' <summary>
    ''' HPCS is stored at tblForms column 70, the last column, and falls back to
    ''' Ent_HPStatement.rpt.
    ''' </summary>
    Friend ReadOnly Property HPCS() As String
        Get
            If Len(LCLFormHPCS) > 0 Then
                Return LCLFormHPCS
            ElseIf Len(FormHPCS) > 0 Then
                Return FormHPCS
            Else
                Return PL_DefFormHPCS
            End If
        End Get
    End Property
    ''' <summary>
    ''' Picks the flag that belongs to whichever level provides the TK form path, so the totals
    ''' setting always travels with the form it was set for.
    ''' </summary>
    Friend ReadOnly Property TKShowTotalsOnDoc() As Boolean
        Get
            ' If this machine names its own TK form, the local flag wins even when it is False and
            ' the global flag is True.
            If Len(LCLFormTK) > 0 Then
                Return LCLShowTotalsOnDocTK
            ElseIf Len(FormTK) > 0 Then
                Return ShowTotalsOnDocTK
            Else
                ' Neither level names a TK form, so the default report is used and the two flags
                ' are ORed. Example: local False, global True gives True; both False gives False.
                Return (LCLShowTotalsOnDocTK Or ShowTotalsOnDocTK)
            End If
        End Get

    End Property
    ''' <summary>
    ''' Applies the same rule to SP: the local flag if LCLFormSP is set, then the global flag if
    ''' FormSP is set, otherwise the OR of both.
    ''' </summary>
    Friend ReadOnly Property SPShowTotalsOnDoc() As Boolean
        Get
            If Len(LCLFormSP) > 0 Then
                Return LCLShowTotalsOnDocSP
            ElseIf Len(FormSP) > 0 Then
                Return ShowTotalsOnDocSP
            Else
                Return (LCLShowTotalsOnDocSP Or ShowTotalsOnDocSP)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Marked Default, so obj(FormsSet.LocalSet) = path is shorthand for this property. It only
    ''' changes the field; SaveSet has to run for the value to reach tblForms. Assigning "" clears
    ''' that level, and PO then falls through.
    ''' </summary>
    Default Friend WriteOnly Property UpdatePO(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormPO = value
            Else
                LCLFormPO = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Every Update... property follows this pattern: GlobalSet writes the global field, any other
    ''' value writes the LCL field, and the value is stored as given with no checking.
    ''' </summary>
    Friend WriteOnly Property UpdatePI(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormPI = value
            Else
                LCLFormPI = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Changes the QU level immediately for this instance, so QU reflects it before anything is
    ''' saved.
    ''' </summary>
    Friend WriteOnly Property UpdateQU(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormQU = value
            Else
                LCLFormQU = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes FormQS or LCLFormQS. QS2 to QS5 have their own Update properties and are not touched
    ''' here.
    ''' </summary>
    Friend WriteOnly Property UpdateQS(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormQS = value
            Else
                LCLFormQS = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting QS2 at either level makes QS2 return a path instead of "", because QS2 has no
    ''' default.
    ''' </summary>
    Friend WriteOnly Property UpdateQS2(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormQS2 = value
            Else
                LCLFormQS2 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the QS3 level. An empty value returns QS3 to "" when the other level is empty too.
    ''' </summary>
    Friend WriteOnly Property UpdateQS3(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormQS3 = value
            Else
                LCLFormQS3 = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Writes the QS4 level, persisted at tblForms column 35 by SaveSet.
    ''' </summary>
    Friend WriteOnly Property UpdateQS4(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormQS4 = value
            Else
                LCLFormQS4 = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Writes the QS5 level, persisted at tblForms column 36 by SaveSet.
    ''' </summary>
    Friend WriteOnly Property UpdateQS5(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormQS5 = value
            Else
                LCLFormQS5 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the SO level, persisted at tblForms column 3.
    ''' </summary>
    Friend WriteOnly Property UpdateSO(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormSO = value
            Else
                LCLFormSO = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the CR level, persisted at tblForms column 37.
    ''' </summary>
    Friend WriteOnly Property UpdateCR(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormCR = value
            Else
                LCLFormCR = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Named UpdateINV but writes FormIN or LCLFormIN, the fields behind INV and ReadINV.
    ''' </summary>
    Friend WriteOnly Property UpdateINV(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormIN = value
            Else
                LCLFormIN = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the DN level, persisted at tblForms column 5.
    ''' </summary>
    Friend WriteOnly Property UpdateDN(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormDN = value
            Else
                LCLFormDN = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Writes the DA level, persisted at tblForms column 65.
    ''' </summary>
    Friend WriteOnly Property UpdateDA(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormDA = value
            Else
                LCLFormDA = value
            End If
        End Set
    End Property


    ''' <summary>
    ''' Writes only ST. STBBF and STSLS keep their own values.
    ''' </summary>
    Friend WriteOnly Property UpdateST(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormST = value
            Else
                LCLFormST = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the Voucher level, persisted at tblForms column 64.
    ''' </summary>
    Friend WriteOnly Property UpdateVoucher(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormVoucher = value
            Else
                LCLFormVoucher = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the STBBF level, persisted at tblForms column 19.
    ''' </summary>
    Friend WriteOnly Property UpdateSTBBF(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormSTBBF = value
            Else
                LCLFormSTBBF = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Writes the STSLS level, persisted at tblForms column 21.
    ''' </summary>
    Friend WriteOnly Property UpdateSTSLS(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormSTSLS = value
            Else
                LCLFormSTSLS = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the RC level, persisted at tblForms column 7.
    ''' </summary>
    Friend WriteOnly Property UpdateRC(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormRC = value
            Else
                LCLFormRC = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the RM level only; RMApproved has its own property.
    ''' </summary>
    Friend WriteOnly Property UpdateRM(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormRM = value
            Else
                LCLFormRM = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the text behind ReceivablesEmail, saved to tblForms column 9 at the chosen level.
    ''' </summary>
    Friend WriteOnly Property UpdateReceivablesEmail(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                RecEmail = value
            Else
                LCLRecEmail = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the text behind PayablesEmail, saved to tblForms column 10.
    ''' </summary>
    Friend WriteOnly Property UpdatePayablesEmail(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                PayEmail = value
            Else
                LCLPayEmail = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Writes FormCopy or LCLFormCopy, the fields behind INVCOPY.
    ''' </summary>
    Friend WriteOnly Property UpdateINVCOPY(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormCopy = value
            Else
                LCLFormCopy = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Writes FormDup or LCLFormDup. With "" at both levels INVDUPLICATE returns "".
    ''' </summary>
    Friend WriteOnly Property UpdateINVDUPLICATE(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormDup = value
            Else
                LCLFormDup = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Writes FormCarbon or LCLFormCarbon, the fields behind INVCARBON.
    ''' </summary>
    Friend WriteOnly Property UpdateINVCARBON(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormCarbon = value
            Else
                LCLFormCarbon = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Writes FormOtherInv or LCLFormOtherInv, the fields behind INVOTHER.
    ''' </summary>
    Friend WriteOnly Property UpdateINVOTHER(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormOtherInv = value
            Else
                LCLFormOtherInv = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the POS level, persisted at tblForms column 15.
    ''' </summary>
    Friend WriteOnly Property UpdatePOS(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormPOS = value
            Else
                LCLFormPOS = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Writes the RQ level, persisted at tblForms column 16.
    ''' </summary>
    Friend WriteOnly Property UpdateRQ(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormRQ = value
            Else
                LCLFormRQ = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Writes the RFQ level, persisted at tblForms column 61.
    ''' </summary>
    Friend WriteOnly Property UpdateRFQ(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormRFQ = value
            Else
                LCLFormRFQ = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the GR level, persisted at tblForms column 22.
    ''' </summary>
    Friend WriteOnly Property UpdateGR(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormGR = value
            Else
                LCLFormGR = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the LBL level, persisted at tblForms column 23.
    ''' </summary>
    Friend WriteOnly Property UpdateLBL(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormLBL = value
            Else
                LCLFormLBL = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting a TK path at a level also decides which show-totals flag TKShowTotalsOnDoc returns,
    ''' so set the matching flag at the same level.
    ''' </summary>
    Friend WriteOnly Property UpdateTK(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormTK = value
            Else
                LCLFormTK = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting an SP path at a level also decides which flag SPShowTotalsOnDoc returns.
    ''' </summary>
    Friend WriteOnly Property UpdateSP(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormSP = value
            Else
                LCLFormSP = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the SH level, persisted at tblForms column 26.
    ''' </summary>
    Friend WriteOnly Property UpdateSH(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormSH = value
            Else
                LCLFormSH = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the MS level, persisted at tblForms column 27.
    ''' </summary>
    Friend WriteOnly Property UpdateMS(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormMS = value
            Else
                LCLFormMS = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the SHLBL level, persisted at tblForms column 28.
    ''' </summary>
    Friend WriteOnly Property UpdateSHLBL(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormSHLBL = value
            Else
                LCLFormSHLBL = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the MSLBL level, persisted at tblForms column 29.
    ''' </summary>
    Friend WriteOnly Property UpdateMSLBL(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormMSLBL = value
            Else
                LCLFormMSLBL = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Writes FormCol1 or LCLFormCol1, the fields behind Collection1.
    ''' </summary>
    Friend WriteOnly Property UpdateCollection1(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormCol1 = value
            Else
                LCLFormCol1 = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Writes FormCol2 or LCLFormCol2, the fields behind Collection2.
    ''' </summary>
    Friend WriteOnly Property UpdateCollection2(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormCol2 = value
            Else
                LCLFormCol2 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes FormCol3 or LCLFormCol3, the fields behind Collection3.
    ''' </summary>
    Friend WriteOnly Property UpdateCollection3(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormCol3 = value
            Else
                LCLFormCol3 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the InvPL level, persisted at tblForms column 38.
    ''' </summary>
    Friend WriteOnly Property UpdateInvPL(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormInvPL = value
            Else
                LCLFormInvPL = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the InvADJ level, persisted at tblForms column 62.
    ''' </summary>
    Friend WriteOnly Property UpdateInvADJ(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormInvADJ = value
            Else
                LCLFormInvADJ = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the InvTRF level, persisted at tblForms column 63.
    ''' </summary>
    Friend WriteOnly Property UpdateInvTRF(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormInvTRF = value
            Else
                LCLFormInvTRF = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the RMApproved level, persisted at tblForms column 39.
    ''' </summary>
    Friend WriteOnly Property UpdateRMApproved(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormRMApproved = value
            Else
                LCLFormRMApproved = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the OSOS level, persisted at tblForms column 68.
    ''' </summary>
    Friend WriteOnly Property UpdateOSOS(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormOSOS = value
            Else
                LCLFormOSOS = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writes the HPCS level, persisted at tblForms column 70.
    ''' </summary>
    Friend WriteOnly Property UpdateHPCS(ByVal SetToUpdate As FormsSet) As String
        Set(ByVal value As String)
            If SetToUpdate = FormsSet.GlobalSet Then
                FormHPCS = value
            Else
                LCLFormHPCS = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sets a flag only. Whether TKShowTotalsOnDoc uses it depends on the TK path set at the same
    ''' level.
    ''' </summary>
    Friend WriteOnly Property UpdateTKShowTotalsOnDoc(ByVal SetToUpdate As FormsSet) As Boolean
        Set(ByVal value As Boolean)
            If SetToUpdate = FormsSet.GlobalSet Then
                ShowTotalsOnDocTK = value
            Else
                LCLShowTotalsOnDocTK = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sets a flag only, with the same dependency on the SP path at that level.
    ''' </summary>
    Friend WriteOnly Property UpdateSPShowTotalsOnDoc(ByVal SetToUpdate As FormsSet) As Boolean
        Set(ByVal value As Boolean)
            If SetToUpdate = FormsSet.GlobalSet Then
                ShowTotalsOnDocSP = value
            Else
                LCLShowTotalsOnDocSP = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Returns one level's raw value with no fallback, so "" means that level is unset. SaveSet
    ''' builds its INSERT from these so that defaults and the other level's values are never copied
    ''' into a row.
    ''' </summary>
    Friend ReadOnly Property ReadPO(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormPO
            Else
                Return LCLFormPO
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw PI value of the chosen level; "" when that level has none.
    ''' </summary>
    Friend ReadOnly Property ReadPI(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormPI
            Else
                Return LCLFormPI
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw QU value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadQU(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormQU
            Else
                Return LCLFormQU
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw QS value of the chosen level. Unlike QS it never returns the default path.
    ''' </summary>
    Friend ReadOnly Property ReadQS(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormQS
            Else
                Return LCLFormQS
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw QS2 value of the chosen level. Its result matches QS2 only when the other level is
    ''' empty.
    ''' </summary>
    Friend ReadOnly Property ReadQS2(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormQS2
            Else
                Return LCLFormQS2
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw QS3 value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadQS3(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormQS3
            Else
                Return LCLFormQS3
            End If
        End Get
    End Property
    ''' <summary>
    ''' Raw QS4 value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadQS4(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormQS4
            Else
                Return LCLFormQS4
            End If
        End Get
    End Property
    ''' <summary>
    ''' Raw QS5 value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadQS5(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormQS5
            Else
                Return LCLFormQS5
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw SO value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadSO(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormSO
            Else
                Return LCLFormSO
            End If
        End Get
    End Property
    ''' <summary>
    ''' Raw CR value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadCR(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormCR
            Else
                Return LCLFormCR
            End If
        End Get
    End Property

    ''' <summary>
    ''' Reads FormIN or LCLFormIN; the counterpart of UpdateINV.
    ''' </summary>
    Friend ReadOnly Property ReadINV(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormIN
            Else
                Return LCLFormIN
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw DN value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadDN(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormDN
            Else
                Return LCLFormDN
            End If
        End Get
    End Property
    ''' <summary>
    ''' Raw DA value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadDA(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormDA
            Else
                Return LCLFormDA
            End If
        End Get
    End Property


    ''' <summary>
    ''' Raw Voucher value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadVoucher(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormVoucher
            Else
                Return LCLFormVoucher
            End If
        End Get
    End Property


    ''' <summary>
    ''' Raw ST value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadST(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormST
            Else
                Return LCLFormST
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw STBBF value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadSTBBF(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormSTBBF
            Else
                Return LCLFormSTBBF
            End If
        End Get
    End Property
    ''' <summary>
    ''' Raw STSLS value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadSTSLS(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormSTSLS
            Else
                Return LCLFormSTSLS
            End If
        End Get
    End Property


    ''' <summary>
    ''' Raw RC value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadRC(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormRC
            Else
                Return LCLFormRC
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw RM value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadRM(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormRM
            Else
                Return LCLFormRM
            End If
        End Get
    End Property

    Friend ReadOnly Property ReadReceivablesEmail(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return RecEmail
            Else
                Return LCLRecEmail
            End If
        End Get
    End Property

    Friend ReadOnly Property ReadPayablesEmail(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return PayEmail
            Else
                Return LCLPayEmail
            End If
        End Get
    End Property
    ''' <summary>
    ''' Reads FormCopy or LCLFormCopy without the Ent_CopyInvoice.rpt fallback.
    ''' </summary>
    Friend ReadOnly Property ReadINVCOPY(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormCopy
            Else
                Return LCLFormCopy
            End If
        End Get
    End Property
    ''' <summary>
    ''' Raw duplicate-invoice value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadINVDUPLICATE(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormDup
            Else
                Return LCLFormDup
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw carbon-invoice value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadINVCARBON(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormCarbon
            Else
                Return LCLFormCarbon
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw other-invoice value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadINVOTHER(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormOtherInv
            Else
                Return LCLFormOtherInv
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw POS value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadPOS(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormPOS
            Else
                Return LCLFormPOS
            End If
        End Get
    End Property
    ''' <summary>
    ''' Raw RQ value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadRQ(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormRQ
            Else
                Return LCLFormRQ
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw RFQ value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadRFQ(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormRFQ
            Else
                Return LCLFormRFQ
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw GR value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadGR(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormGR
            Else
                Return LCLFormGR
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw LBL value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadLBL(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormLBL
            Else
                Return LCLFormLBL
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw TK value of the chosen level, the same test TKShowTotalsOnDoc applies to choose a flag.
    ''' </summary>
    Friend ReadOnly Property ReadTK(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormTK
            Else
                Return LCLFormTK
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw SP value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadSP(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormSP
            Else
                Return LCLFormSP
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw SH value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadSH(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormSH
            Else
                Return LCLFormSH
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw MS value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadMS(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormMS
            Else
                Return LCLFormMS
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw SHLBL value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadSHLBL(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormSHLBL
            Else
                Return LCLFormSHLBL
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw MSLBL value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadMSLBL(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormMSLBL
            Else
                Return LCLFormMSLBL
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw FormCol1 or LCLFormCol1 value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadCollection1(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormCol1
            Else
                Return LCLFormCol1
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw FormCol2 or LCLFormCol2 value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadCollection2(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormCol2
            Else
                Return LCLFormCol2
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw FormCol3 or LCLFormCol3 value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadCollection3(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormCol3
            Else
                Return LCLFormCol3
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw InvPL value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadInvPL(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormInvPL
            Else
                Return LCLFormInvPL
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw InvADJ value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadInvADJ(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormInvADJ
            Else
                Return LCLFormInvADJ
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw InvTRF value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadInvTRF(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormInvTRF
            Else
                Return LCLFormInvTRF
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw RMApproved value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadRMApproved(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormRMApproved
            Else
                Return LCLFormRMApproved
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw OSOS value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadOSOS(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormOSOS
            Else
                Return LCLFormOSOS
            End If
        End Get
    End Property

    ''' <summary>
    ''' Raw HPCS value of the chosen level.
    ''' </summary>
    Friend ReadOnly Property ReadHPCS(ByVal SetToRead As FormsSet) As String
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return FormHPCS
            Else
                Return LCLFormHPCS
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns the stored flag itself, unlike TKShowTotalsOnDoc, which also weighs which level
    ''' names the TK form.
    ''' </summary>
    Friend ReadOnly Property ReadTKShowTotalsOnDoc(ByVal SetToRead As FormsSet) As Boolean
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return ShowTotalsOnDocTK
            Else
                Return LCLShowTotalsOnDocTK
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns the stored SP flag of the chosen level, with no dependency on the SP path.
    ''' </summary>
    Friend ReadOnly Property ReadSPShowTotalsOnDoc(ByVal SetToRead As FormsSet) As Boolean
        Get
            If SetToRead = FormsSet.GlobalSet Then
                Return ShowTotalsOnDocSP
            Else
                Return LCLShowTotalsOnDocSP
            End If
        End Get
    End Property

    ''' <summary>
    ''' Printer properties take no level argument, because printers exist only for this machine.
    ''' SaveSet writes this one to tblFormsP column 4 whichever level is being saved.
    ''' </summary>
    Friend Property PrinterIN() As String
        Get
            Return LCLPrinterIN
        End Get
        Set(ByVal value As String)
            LCLPrinterIN = value
        End Set
    End Property
    ''' <summary>
    ''' Printer for INVCOPY, saved to tblFormsP column 9.
    ''' </summary>
    Friend Property PrinterCopy() As String
        Get
            Return LCLPrinterCopy
        End Get
        Set(ByVal value As String)
            LCLPrinterCopy = value
        End Set
    End Property
    ''' <summary>
    ''' Printer for INVDUPLICATE, saved to tblFormsP column 10.
    ''' </summary>
    Friend Property PrinterDup() As String
        Get
            Return LCLPrinterDup
        End Get
        Set(ByVal value As String)
            LCLPrinterDup = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for INVCARBON, saved to tblFormsP column 11.
    ''' </summary>
    Friend Property PrinterCarbon() As String
        Get
            Return LCLPrinterCarbon
        End Get
        Set(ByVal value As String)
            LCLPrinterCarbon = value
        End Set
    End Property
    ''' <summary>
    ''' Printer for INVOTHER, saved to tblFormsP column 12.
    ''' </summary>
    Friend Property PrinterOtherInv() As String
        Get
            Return LCLPrinterOtherInv
        End Get
        Set(ByVal value As String)
            LCLPrinterOtherInv = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for PO, saved to tblFormsP column 0.
    ''' </summary>
    Friend Property PrinterPO() As String
        Get
            Return LCLPrinterPO
        End Get
        Set(ByVal value As String)
            LCLPrinterPO = value
        End Set
    End Property
    ''' <summary>
    ''' Printer for PI, saved to tblFormsP column 1.
    ''' </summary>
    Friend Property PrinterPI() As String
        Get
            Return LCLPrinterPI
        End Get
        Set(ByVal value As String)
            LCLPrinterPI = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for RQ, saved to tblFormsP column 14.
    ''' </summary>
    Friend Property PrinterRQ() As String
        Get
            Return LCLPrinterRQ
        End Get
        Set(ByVal value As String)
            LCLPrinterRQ = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for RFQ, saved to tblFormsP column 37.
    ''' </summary>
    Friend Property PrinterRFQ() As String
        Get
            Return LCLPrinterRFQ
        End Get
        Set(ByVal value As String)
            LCLPrinterRFQ = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for QU, saved to tblFormsP column 2.
    ''' </summary>
    Friend Property PrinterQU() As String
        Get
            Return LCLPrinterQU
        End Get
        Set(ByVal value As String)
            LCLPrinterQU = value
        End Set
    End Property
    ''' <summary>
    ''' Printer for QS, saved to tblFormsP column 17.
    ''' </summary>
    Friend Property PrinterQS() As String
        Get
            Return LCLPrinterQS
        End Get
        Set(ByVal value As String)
            LCLPrinterQS = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by LCLPrinterFormQS2 and saved to tblFormsP column 30.
    ''' </summary>
    Friend Property PrinterQS2() As String
        Get
            Return LCLPrinterFormQS2
        End Get
        Set(ByVal value As String)
            LCLPrinterFormQS2 = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by LCLPrinterFormQS3 and saved to tblFormsP column 31.
    ''' </summary>
    Friend Property PrinterQS3() As String
        Get
            Return LCLPrinterFormQS3
        End Get
        Set(ByVal value As String)
            LCLPrinterFormQS3 = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by LCLPrinterFormQS4 and saved to tblFormsP column 32.
    ''' </summary>
    Friend Property PrinterQS4() As String
        Get
            Return LCLPrinterFormQS4
        End Get
        Set(ByVal value As String)
            LCLPrinterFormQS4 = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by LCLPrinterFormQS5 and saved to tblFormsP column 33.
    ''' </summary>
    Friend Property PrinterQS5() As String
        Get
            Return LCLPrinterFormQS5
        End Get
        Set(ByVal value As String)
            LCLPrinterFormQS5 = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for SO, saved to tblFormsP column 3.
    ''' </summary>
    Friend Property PrinterSO() As String
        Get
            Return LCLPrinterSO
        End Get
        Set(ByVal value As String)
            LCLPrinterSO = value
        End Set
    End Property
    ''' <summary>
    ''' Printer for CR, saved to tblFormsP column 34.
    ''' </summary>
    Friend Property PrinterCR() As String
        Get
            Return LCLPrinterCR
        End Get
        Set(ByVal value As String)
            LCLPrinterCR = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for DN, saved to tblFormsP column 5.
    ''' </summary>
    Friend Property PrinterDN() As String
        Get
            Return LCLPrinterDN
        End Get
        Set(ByVal value As String)
            LCLPrinterDN = value
        End Set
    End Property
    ''' <summary>
    ''' Printer for DA, saved to tblFormsP column 41.
    ''' </summary>
    Friend Property PrinterDA() As String
        Get
            Return LCLPrinterDA
        End Get
        Set(ByVal value As String)
            LCLPrinterDA = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for Voucher, saved to tblFormsP column 40.
    ''' </summary>
    Friend Property PrinterVoucher() As String
        Get
            Return LCLPrinterVoucher
        End Get
        Set(ByVal value As String)
            LCLPrinterVoucher = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for ST, saved to tblFormsP column 6.
    ''' </summary>
    Friend Property PrinterST() As String
        Get
            Return LCLPrinterST
        End Get
        Set(ByVal value As String)
            LCLPrinterST = value
        End Set
    End Property
    ''' <summary>
    ''' Printer for STBBF, saved to tblFormsP column 16.
    ''' </summary>
    Friend Property PrinterSTBBF() As String
        Get
            Return LCLPrinterSTBBF
        End Get
        Set(ByVal value As String)
            LCLPrinterSTBBF = value
        End Set
    End Property
    ''' <summary>
    ''' Printer for STSLS, saved to tblFormsP column 18.
    ''' </summary>
    Friend Property PrinterSTSLS() As String
        Get
            Return LCLPrinterSTSLS
        End Get
        Set(ByVal value As String)
            LCLPrinterSTSLS = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for RC, saved to tblFormsP column 7.
    ''' </summary>
    Friend Property PrinterRC() As String
        Get
            Return LCLPrinterRC
        End Get
        Set(ByVal value As String)
            LCLPrinterRC = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for RM, saved to tblFormsP column 8.
    ''' </summary>
    Friend Property PrinterRM() As String
        Get
            Return LCLPrinterRM
        End Get
        Set(ByVal value As String)
            LCLPrinterRM = value
        End Set
    End Property
    ''' <summary>
    ''' Printer for POS, saved to tblFormsP column 13.
    ''' </summary>
    Friend Property PrinterPOS() As String
        Get
            Return LCLPrinterPOS
        End Get
        Set(ByVal value As String)
            LCLPrinterPOS = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for GR, saved to tblFormsP column 19.
    ''' </summary>
    Friend Property PrinterGR() As String
        Get
            Return LCLPrinterGR
        End Get
        Set(ByVal value As String)
            LCLPrinterGR = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for LBL, saved to tblFormsP column 20.
    ''' </summary>
    Friend Property PrinterLBL() As String
        Get
            Return LCLPrinterLBL
        End Get
        Set(ByVal value As String)
            LCLPrinterLBL = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for TK, saved to tblFormsP column 21.
    ''' </summary>
    Friend Property PrinterTK() As String
        Get
            Return LCLPrinterTK
        End Get
        Set(ByVal value As String)
            LCLPrinterTK = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for SP, saved to tblFormsP column 22.
    ''' </summary>
    Friend Property PrinterSP() As String
        Get
            Return LCLPrinterSP
        End Get
        Set(ByVal value As String)
            LCLPrinterSP = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for SH, saved to tblFormsP column 23.
    ''' </summary>
    Friend Property PrinterSH() As String
        Get
            Return LCLPrinterSH
        End Get
        Set(ByVal value As String)
            LCLPrinterSH = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for MS, saved to tblFormsP column 24.
    ''' </summary>
    Friend Property PrinterMS() As String
        Get
            Return LCLPrinterMS
        End Get
        Set(ByVal value As String)
            LCLPrinterMS = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for SHLBL, saved to tblFormsP column 25.
    ''' </summary>
    Friend Property PrinterSHLBL() As String
        Get
            Return LCLPrinterSHLBL
        End Get
        Set(ByVal value As String)
            LCLPrinterSHLBL = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for MSLBL, saved to tblFormsP column 26.
    ''' </summary>
    Friend Property PrinterMSLBL() As String
        Get
            Return LCLPrinterMSLBL
        End Get
        Set(ByVal value As String)
            LCLPrinterMSLBL = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by LCLPrinterFormCol1 and saved to tblFormsP column 27.
    ''' </summary>
    Friend Property PrinterCollection1() As String
        Get
            Return LCLPrinterFormCol1
        End Get
        Set(ByVal value As String)
            LCLPrinterFormCol1 = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by LCLPrinterFormCol2 and saved to tblFormsP column 28.
    ''' </summary>
    Friend Property PrinterCollection2() As String
        Get
            Return LCLPrinterFormCol2
        End Get
        Set(ByVal value As String)
            LCLPrinterFormCol2 = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by LCLPrinterFormCol3 and saved to tblFormsP column 29.
    ''' </summary>
    Friend Property PrinterCollection3() As String
        Get
            Return LCLPrinterFormCol3
        End Get
        Set(ByVal value As String)
            LCLPrinterFormCol3 = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for InvPL, saved to tblFormsP column 35.
    ''' </summary>
    Friend Property PrinterInvPL() As String
        Get
            Return LCLPrinterInvPL
        End Get
        Set(ByVal value As String)
            LCLPrinterInvPL = value
        End Set
    End Property
    ''' <summary>
    ''' Printer for InvADJ, saved to tblFormsP column 38.
    ''' </summary>
    Friend Property PrinterInvADJ() As String
        Get
            Return LCLPrinterInvADJ
        End Get
        Set(ByVal value As String)
            LCLPrinterInvADJ = value
        End Set
    End Property
    ''' <summary>
    ''' Printer for InvTRF, saved to tblFormsP column 39.
    ''' </summary>
    Friend Property PrinterInvTRF() As String
        Get
            Return LCLPrinterInvTRF
        End Get
        Set(ByVal value As String)
            LCLPrinterInvTRF = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for RMApproved, saved to tblFormsP column 36.
    ''' </summary>
    Friend Property PrinterRMApproved() As String
        Get
            Return LCLPrinterRMApproved
        End Get
        Set(ByVal value As String)
            LCLPrinterRMApproved = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for OSOS, saved to tblFormsP column 42.
    ''' </summary>
    Friend Property PrinterOSOS() As String
        Get
            Return LCLPrinterOSOS
        End Get
        Set(ByVal value As String)
            LCLPrinterOSOS = value
        End Set
    End Property

    ''' <summary>
    ''' Printer for HPCS, saved to tblFormsP column 43.
    ''' </summary>
    Friend Property PrinterHPCS() As String
        Get
            Return LCLPrinterHPCS
        End Get
        Set(ByVal value As String)
            LCLPrinterHPCS = value
        End Set
    End Property

    ''' <summary>
    ''' Both branches also replace this machine's tblFormsP row with the current printer fields, so
    ''' printer changes are saved whichever level is saved. Each row is rebuilt by
    ''' delete-then-insert, so any column not bound to a field is reset to what the INSERT supplies.
    ''' </summary>
    Friend Sub SaveSet(ByVal SetToSave As FormsSet)
        '**********************************************************************************************************************
        '* If we update the GlobalSet, we first delete all existing global sets and then write the current internal params
        '* to the tblForms table.
        '* If we update the LocalSet, we first delete the curent local machine sets and then write the current internal params
        '* to the tblForms beleonging to the current machine
        '**********************************************************************************************************************
        Dim MyTrans As SqlClient.SqlTransaction = Nothing
        ' As in the constructor, cn is closed at the end only if this method opened it.
        Dim CloseConnection As Boolean = False

        Try
            If cn.State <> ConnectionState.Open Then
                cn.Open()
                CloseConnection = True
            End If

            ' The two deletes and two inserts all run in this transaction. A failed INSERT
            ' therefore also undoes its DELETE, and the previous rows survive.
            MyTrans = cn.BeginTransaction

            '*****************************************************
            '* update tblForms with current global forms set 
            '*****************************************************
            If SetToSave = FormsSet.GlobalSet Then

                '* Delete current globals
                Dim cmd As New SqlClient.SqlCommand("DELETE FROM tblForms WHERE bitGlobal = 1", cn, MyTrans)
                ' Removes every global row, not just one, so the insert below leaves exactly one
                ' for the constructor's first-row read.
                cmd.ExecuteNonQuery()

                '* Write global set
                Dim cmdi As New SqlClient.SqlCommand("INSERT INTO tblForms VALUES " _
                        & "(@SQstrPO,@SQstrPI,@SQstrQu,@SQstrSO,@SQstrIN,@SQstrDN,@SQstrST,@SQstrRC,@SQstrRM,@SQRMsg,@SQPMsg," _
                        & "@SQCopy,@SQDup,@SQCarbon,@SQOther,@SQPOS,@SQRQ,1,NULL,@SQSTBBF,@SQQs,@SQSTSLS,@SQstrGR,@SQstrLBL,@SQstrTK,@SQstrSP,@SQstrSH,@SQstrMS,@SQstrSHLBL,@SQstrMSLBL" _
                        & ",@SQstrColFrm1,@SQstrColFrm2,@SQstrColFrm3,@SQstrQs2,@SQstrQs3,@SQstrQs4,@SQstrQs5,@SQstrCR,@SQstrInvPL,@SQstrRMApproved" _
                        & ",@SQRMsgSO,@SQRMsgSQ,@SQRMsgFQ,@SQRMsgCN,@SQRMsgCR,@SQRMsgRC,@SQRMsgCL,@SQRMsgPL,@SQRMsgST" _
                        & ",@SQPMsgPO,@SQPMsgPQ,@SQPMsgDN,@SQPMsgPY,@SQPMsgPYA" _
                        & ",@SQWHMsgGRV,@SQWHMsgSP,@SQWHMsgPS,@SQWHMsgMF,@SQWHMsgBL" _
                        & ",@SQbitShowTotalsOnDocTK,@SQbitShowTotalsOnDocSP" _
                        & ",@SQstrRFQ,@SQstrInvADJ,@SQstrInvTRF" _
                        & ",@SQstrVoucher" _
                        & ",@SQstrDA" _
                        & ",@SQRecMsgDA" _
                        & ",@SQstrRecMsgOverDueInvoices" _
                        & ",@SQstrOSOS" _
                        & ",@SQstrRecMsgOSOS" _
                        & ",@SQstrHPCS" _
                        & ")", cn, MyTrans)

                ' Values come from the Read... properties, the raw global fields. An unset form is
                ' stored as "", not as its default path, so the fallback still applies on the next
                ' load.
                cmdi.Parameters.AddWithValue("@SQstrPO", ReadPO(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrPI", ReadPI(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrQu", ReadQU(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrSO", ReadSO(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrIN", ReadINV(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrDN", ReadDN(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrST", ReadST(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrRC", ReadRC(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrRM", ReadRM(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQRMsg", ReadReceivablesEmail(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQPMsg", ReadPayablesEmail(FormsSet.GlobalSet))

                cmdi.Parameters.AddWithValue("@SQCopy", ReadINVCOPY(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQDup", ReadINVDUPLICATE(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQCarbon", ReadINVCARBON(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQOther", ReadINVOTHER(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQPOS", ReadPOS(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQRQ", ReadRQ(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQSTBBF", ReadSTBBF(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQQs", ReadQS(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQSTSLS", ReadSTSLS(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrGR", ReadGR(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrLBL", ReadLBL(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrTK", ReadTK(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrSP", ReadSP(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrSH", ReadSH(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrMS", ReadMS(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrSHLBL", ReadSHLBL(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrMSLBL", ReadMSLBL(FormsSet.GlobalSet))

                cmdi.Parameters.AddWithValue("@SQstrColFrm1", ReadCollection1(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrColFrm2", ReadCollection2(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrColFrm3", ReadCollection3(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrQs2", ReadQS2(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrQs3", ReadQS3(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrQs4", ReadQS4(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrQs5", ReadQS5(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrCR", ReadCR(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrInvPL", ReadInvPL(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrRMApproved", ReadRMApproved(FormsSet.GlobalSet))
                ' The message columns, ordinals 40 to 58, are never loaded by this class, and the
                ' old row was just deleted. Saving therefore always leaves them as empty strings.
                cmdi.Parameters.AddWithValue("@SQRMsgSO", "")
                cmdi.Parameters.AddWithValue("@SQRMsgSQ", "")
                cmdi.Parameters.AddWithValue("@SQRMsgFQ", "")
                cmdi.Parameters.AddWithValue("@SQRMsgCN", "")
                cmdi.Parameters.AddWithValue("@SQRMsgCR", "")
                cmdi.Parameters.AddWithValue("@SQRMsgRC", "")
                cmdi.Parameters.AddWithValue("@SQRMsgCL", "")
                cmdi.Parameters.AddWithValue("@SQRMsgPL", "")
                cmdi.Parameters.AddWithValue("@SQRMsgST", "")
                cmdi.Parameters.AddWithValue("@SQPMsgPO", "")
                cmdi.Parameters.AddWithValue("@SQPMsgPQ", "")
                cmdi.Parameters.AddWithValue("@SQPMsgDN", "")
                cmdi.Parameters.AddWithValue("@SQPMsgPY", "")
                cmdi.Parameters.AddWithValue("@SQPMsgPYA", "")
                cmdi.Parameters.AddWithValue("@SQWHMsgGRV", "")
                cmdi.Parameters.AddWithValue("@SQWHMsgSP", "")
                cmdi.Parameters.AddWithValue("@SQWHMsgPS", "")
                cmdi.Parameters.AddWithValue("@SQWHMsgMF", "")
                cmdi.Parameters.AddWithValue("@SQWHMsgBL", "")
                ' Binds the two Boolean flags to ordinals 59 and 60, the columns the constructor
                ' converts back to Boolean.
                cmdi.Parameters.AddWithValue("@SQbitShowTotalsOnDocTK", ReadTKShowTotalsOnDoc(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQbitShowTotalsOnDocSP", ReadSPShowTotalsOnDoc(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrRFQ", ReadRFQ(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrInvADJ", ReadInvADJ(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrInvTRF", ReadInvTRF(FormsSet.GlobalSet))

                cmdi.Parameters.AddWithValue("@SQstrVoucher", ReadVoucher(FormsSet.GlobalSet))

                cmdi.Parameters.AddWithValue("@SQstrDA", ReadDA(FormsSet.GlobalSet))
                ' Ordinals 66, 67 and 69 are message columns that are also written as empty
                ' strings, the same as 40 to 58.
                cmdi.Parameters.AddWithValue("@SQRecMsgDA", "")

                cmdi.Parameters.AddWithValue("@SQstrRecMsgOverDueInvoices", "")

                cmdi.Parameters.AddWithValue("@SQstrOSOS", ReadOSOS(FormsSet.GlobalSet))
                cmdi.Parameters.AddWithValue("@SQstrRecMsgOSOS", "")
                cmdi.Parameters.AddWithValue("@SQstrHPCS", ReadHPCS(FormsSet.GlobalSet))

                ' Without a column list the INSERT depends on the VALUES list matching all 71
                ' tblForms columns in order, so a schema change here must be mirrored in the
                ' constructor's ordinals.
                cmdi.ExecuteNonQuery()

                '*****************************************************
                '* update tblFormsP with local printer forms set 
                '*****************************************************
                '* Delete current machine local printer sets
                Dim cmdp As New SqlClient.SqlCommand("DELETE FROM tblFormsP WHERE strMachine = @SQMachine", cn, MyTrans)
                ' Only this machine's printer rows are removed; other workstations keep theirs.
                cmdp.Parameters.AddWithValue("@SQMachine", Environment.MachineName)
                ' Runs even when the global set is being saved, so the in-memory printer fields
                ' replace this machine's printer row here too.
                cmdp.ExecuteNonQuery()

                '* Write current machine local printer set
                Dim cmdpi As New SqlClient.SqlCommand("INSERT INTO tblFormsP VALUES " _
                        & "(@SQstrPO,@SQstrPI,@SQstrQu,@SQstrSO,@SQstrIN,@SQstrDN,@SQstrST,@SQstrRC,@SQstrRM," _
                        & "@SQCopy,@SQDup,@SQCarbon,@SQOther,@SQPOS,@SQRQ,@SQMachine,@SQSTBBF,@SQQs,@SQSTSLS,@SQstrGR,@SQstrLBL,@SQstrTK,@SQstrSP,@SQstrSH,@SQstrMS,@SQstrSHLBL,@SQstrMSLBL" _
                        & ",@SQstrColFrm1,@SQstrColFrm2,@SQstrColFrm3,@SQstrQs2,@SQstrQs3,@SQstrQs4,@SQstrQs5,@SQstrCR,@SQstrInvPL,@SQstrRMApproved" _
                        & ",@SQstrRFQ,@SQstrInvADJ,@SQstrInvTRF,@SQstrVoucher,@SQstrDA,@SQstrOSOS,@SQstrHPCS" _
                        & ")", cn, MyTrans)

                ' The parameter names repeat those of the tblForms INSERT but bind printer fields.
                ' Position in the VALUES list, not the name, decides the column.
                cmdpi.Parameters.AddWithValue("@SQstrPO", LCLPrinterPO)
                cmdpi.Parameters.AddWithValue("@SQstrPI", LCLPrinterPI)
                cmdpi.Parameters.AddWithValue("@SQstrQu", LCLPrinterQU)
                cmdpi.Parameters.AddWithValue("@SQstrSO", LCLPrinterSO)
                cmdpi.Parameters.AddWithValue("@SQstrIN", LCLPrinterIN)
                cmdpi.Parameters.AddWithValue("@SQstrDN", LCLPrinterDN)
                cmdpi.Parameters.AddWithValue("@SQstrST", LCLPrinterST)
                cmdpi.Parameters.AddWithValue("@SQstrRC", LCLPrinterRC)
                cmdpi.Parameters.AddWithValue("@SQstrRM", LCLPrinterRM)
                cmdpi.Parameters.AddWithValue("@SQCopy", LCLPrinterCopy)
                cmdpi.Parameters.AddWithValue("@SQDup", LCLPrinterDup)
                cmdpi.Parameters.AddWithValue("@SQCarbon", LCLPrinterCarbon)
                cmdpi.Parameters.AddWithValue("@SQOther", LCLPrinterOtherInv)
                cmdpi.Parameters.AddWithValue("@SQPOS", LCLPrinterPOS)
                cmdpi.Parameters.AddWithValue("@SQRQ", LCLPrinterRQ)
                ' Position 15 in the printer row is the ordinal the constructor skips, and this
                ' value is what its WHERE clause matches.
                cmdpi.Parameters.AddWithValue("@SQMachine", Environment.MachineName)
                cmdpi.Parameters.AddWithValue("@SQSTBBF", LCLPrinterSTBBF)
                cmdpi.Parameters.AddWithValue("@SQQs", LCLPrinterQS)
                cmdpi.Parameters.AddWithValue("@SQSTSLS", LCLPrinterSTSLS)
                cmdpi.Parameters.AddWithValue("@SQstrGR", LCLPrinterGR)
                cmdpi.Parameters.AddWithValue("@SQstrLBL", LCLPrinterLBL)
                cmdpi.Parameters.AddWithValue("@SQstrTK", LCLPrinterTK)
                cmdpi.Parameters.AddWithValue("@SQstrSP", LCLPrinterSP)
                cmdpi.Parameters.AddWithValue("@SQstrSH", LCLPrinterSH)
                cmdpi.Parameters.AddWithValue("@SQstrMS", LCLPrinterMS)
                cmdpi.Parameters.AddWithValue("@SQstrSHLBL", LCLPrinterSHLBL)
                cmdpi.Parameters.AddWithValue("@SQstrMSLBL", LCLPrinterMSLBL)

                cmdpi.Parameters.AddWithValue("@SQstrColFrm1", LCLPrinterFormCol1)
                cmdpi.Parameters.AddWithValue("@SQstrColFrm2", LCLPrinterFormCol2)
                cmdpi.Parameters.AddWithValue("@SQstrColFrm3", LCLPrinterFormCol3)
                cmdpi.Parameters.AddWithValue("@SQstrQs2", LCLPrinterFormQS2)
                cmdpi.Parameters.AddWithValue("@SQstrQs3", LCLPrinterFormQS3)
                cmdpi.Parameters.AddWithValue("@SQstrQs4", LCLPrinterFormQS4)
                cmdpi.Parameters.AddWithValue("@SQstrQs5", LCLPrinterFormQS5)
                cmdpi.Parameters.AddWithValue("@SQstrCR", LCLPrinterCR)
                cmdpi.Parameters.AddWithValue("@SQstrInvPL", LCLPrinterInvPL)
                cmdpi.Parameters.AddWithValue("@SQstrRMApproved", LCLPrinterRMApproved)
                cmdpi.Parameters.AddWithValue("@SQstrRFQ", LCLPrinterRFQ)
                cmdpi.Parameters.AddWithValue("@SQstrInvADJ", LCLPrinterInvADJ)
                cmdpi.Parameters.AddWithValue("@SQstrInvTRF", LCLPrinterInvTRF)
                cmdpi.Parameters.AddWithValue("@SQstrVoucher", LCLPrinterVoucher)
                cmdpi.Parameters.AddWithValue("@SQstrDA", LCLPrinterDA)
                cmdpi.Parameters.AddWithValue("@SQstrOSOS", LCLPrinterOSOS)
                cmdpi.Parameters.AddWithValue("@SQstrHPCS", LCLPrinterHPCS)
                ' The printer INSERT has 44 values and must follow the tblFormsP column order
                ' exactly, just as the constructor's printer ordinals do.
                cmdpi.ExecuteNonQuery()

            Else

                '*****************************************************
                '* update tblForms with current local forms set 
                '*****************************************************

                '* Delete current machine local sets
                Dim cmd As New SqlClient.SqlCommand("DELETE FROM tblForms WHERE bitGlobal = 0 AND strMachine = @SQMachine", cn, MyTrans)
                ' Only this machine's local row is removed; other workstations' local rows and the
                ' global row stay.
                cmd.Parameters.AddWithValue("@SQMachine", Environment.MachineName)
                cmd.ExecuteNonQuery()

                '* Write current machine local set
                Dim cmdi As New SqlClient.SqlCommand("INSERT INTO tblForms VALUES " _
                        & "(@SQstrPO,@SQstrPI,@SQstrQu,@SQstrSO,@SQstrIN,@SQstrDN,@SQstrST,@SQstrRC,@SQstrRM,@SQRMsg,@SQPMsg,@SQCopy,@SQDup,@SQCarbon,@SQOther,@SQPOS,@SQRQ,0,@SQMachine,@SQSTBBF,@SQQs,@SQSTSLS,@SQstrGR,@SQstrLBL,@SQstrTK,@SQstrSP,@SQstrSH,@SQstrMS,@SQstrSHLBL,@SQstrMSLBL" _
                        & ",@SQstrColFrm1,@SQstrColFrm2,@SQstrColFrm3,@SQstrQs2,@SQstrQs3,@SQstrQs4,@SQstrQs5,@SQstrCR,@SQstrInvPL,@SQstrRMApproved" _
                        & ",@SQRMsgSO,@SQRMsgSQ,@SQRMsgFQ,@SQRMsgCN,@SQRMsgCR,@SQRMsgRC,@SQRMsgCL,@SQRMsgPL,@SQRMsgST" _
                        & ",@SQPMsgPO,@SQPMsgPQ,@SQPMsgDN,@SQPMsgPY,@SQPMsgPYA" _
                        & ",@SQWHMsgGRV,@SQWHMsgSP,@SQWHMsgPS,@SQWHMsgMF,@SQWHMsgBL" _
                        & ",@SQbitShowTotalsOnDocTK,@SQbitShowTotalsOnDocSP" _
                        & ",@SQstrRFQ,@SQstrInvADJ,@SQstrInvTRF" _
                        & ",@SQstrVoucher" _
                        & ",@SQstrDA" _
                        & ",@SQRecMsgDA" _
                        & ",@SQstrRecMsgOverDueInvoices" _
                        & ",@SQstrOSOS" _
                        & ",@SQstrRecMsgOSOS" _
                        & ",@SQstrHPCS" _
                        & ")", cn, MyTrans)


                ' Same as the global branch except for the literal 0 and @SQMachine at positions
                ' 17 and 18, and Read...(FormsSet.LocalSet) as the source.
                cmdi.Parameters.AddWithValue("@SQstrPO", ReadPO(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrPI", ReadPI(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrQu", ReadQU(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrSO", ReadSO(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrIN", ReadINV(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrDN", ReadDN(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrST", ReadST(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrRC", ReadRC(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrRM", ReadRM(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQRMsg", ReadReceivablesEmail(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQPMsg", ReadPayablesEmail(FormsSet.LocalSet))

                cmdi.Parameters.AddWithValue("@SQCopy", ReadINVCOPY(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQDup", ReadINVDUPLICATE(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQCarbon", ReadINVCARBON(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQOther", ReadINVOTHER(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQPOS", ReadPOS(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQRQ", ReadRQ(FormsSet.LocalSet))
                ' The machine name at position 18 is what lets the constructor's local query find
                ' this row again.
                cmdi.Parameters.AddWithValue("@SQMachine", Environment.MachineName)
                cmdi.Parameters.AddWithValue("@SQSTBBF", ReadSTBBF(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQQs", ReadQS(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQSTSLS", ReadSTSLS(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrGR", ReadGR(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrLBL", ReadLBL(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrTK", ReadTK(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrSP", ReadSP(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrSH", ReadSH(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrMS", ReadMS(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrSHLBL", ReadSHLBL(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrMSLBL", ReadMSLBL(FormsSet.LocalSet))

                cmdi.Parameters.AddWithValue("@SQstrColFrm1", ReadCollection1(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrColFrm2", ReadCollection2(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrColFrm3", ReadCollection3(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrQs2", ReadQS2(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrQs3", ReadQS3(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrQs4", ReadQS4(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrQs5", ReadQS5(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrCR", ReadCR(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrInvPL", ReadInvPL(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrRMApproved", ReadRMApproved(FormsSet.LocalSet))
                ' As in the global branch, the message columns are reset to empty strings for this
                ' machine's row.
                cmdi.Parameters.AddWithValue("@SQRMsgSO", "")
                cmdi.Parameters.AddWithValue("@SQRMsgSQ", "")
                cmdi.Parameters.AddWithValue("@SQRMsgFQ", "")
                cmdi.Parameters.AddWithValue("@SQRMsgCN", "")
                cmdi.Parameters.AddWithValue("@SQRMsgCR", "")
                cmdi.Parameters.AddWithValue("@SQRMsgRC", "")
                cmdi.Parameters.AddWithValue("@SQRMsgCL", "")
                cmdi.Parameters.AddWithValue("@SQRMsgPL", "")
                cmdi.Parameters.AddWithValue("@SQRMsgST", "")
                cmdi.Parameters.AddWithValue("@SQPMsgPO", "")
                cmdi.Parameters.AddWithValue("@SQPMsgPQ", "")
                cmdi.Parameters.AddWithValue("@SQPMsgDN", "")
                cmdi.Parameters.AddWithValue("@SQPMsgPY", "")
                cmdi.Parameters.AddWithValue("@SQPMsgPYA", "")
                cmdi.Parameters.AddWithValue("@SQWHMsgGRV", "")
                cmdi.Parameters.AddWithValue("@SQWHMsgSP", "")
                cmdi.Parameters.AddWithValue("@SQWHMsgPS", "")
                cmdi.Parameters.AddWithValue("@SQWHMsgMF", "")
                cmdi.Parameters.AddWithValue("@SQWHMsgBL", "")
                ' Stores the local flags even if no local TK or SP form is set; TKShowTotalsOnDoc
                ' then ORs them with the global flags.
                cmdi.Parameters.AddWithValue("@SQbitShowTotalsOnDocTK", ReadTKShowTotalsOnDoc(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQbitShowTotalsOnDocSP", ReadSPShowTotalsOnDoc(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrRFQ", ReadRFQ(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrInvADJ", ReadInvADJ(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrInvTRF", ReadInvTRF(FormsSet.LocalSet))

                cmdi.Parameters.AddWithValue("@SQstrVoucher", ReadVoucher(FormsSet.LocalSet))

                cmdi.Parameters.AddWithValue("@SQstrDA", ReadDA(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQRecMsgDA", "")

                cmdi.Parameters.AddWithValue("@SQstrRecMsgOverDueInvoices", "")
                cmdi.Parameters.AddWithValue("@SQstrOSOS", ReadOSOS(FormsSet.LocalSet))
                cmdi.Parameters.AddWithValue("@SQstrRecMsgOSOS", "")
                cmdi.Parameters.AddWithValue("@SQstrHPCS", ReadHPCS(FormsSet.LocalSet))

                ' Replaces this machine's local tblForms row. The global row is not touched on
                ' this path.
                cmdi.ExecuteNonQuery()

                '*****************************************************
                '* update tblFormsP with local printer forms set 
                '*****************************************************
                '* Delete current machine local printer sets
                Dim cmdp As New SqlClient.SqlCommand("DELETE FROM tblFormsP WHERE strMachine = @SQMachine", cn, MyTrans)
                cmdp.Parameters.AddWithValue("@SQMachine", Environment.MachineName)
                ' The printer block below matches the one in the global branch, so either save
                ' rewrites the printer row once.
                cmdp.ExecuteNonQuery()

                '* Write current machine local printer set
                Dim cmdpi As New SqlClient.SqlCommand("INSERT INTO tblFormsP VALUES " _
                        & "(@SQstrPO,@SQstrPI,@SQstrQu,@SQstrSO,@SQstrIN,@SQstrDN,@SQstrST,@SQstrRC,@SQstrRM," _
                        & "@SQCopy,@SQDup,@SQCarbon,@SQOther,@SQPOS,@SQRQ,@SQMachine,@SQSTBBF,@SQQs,@SQSTSLS,@SQstrGR,@SQstrLBL,@SQstrTK,@SQstrSP,@SQstrSH,@SQstrMS,@SQstrSHLBL,@SQstrMSLBL" _
                        & ",@SQstrColFrm1,@SQstrColFrm2,@SQstrColFrm3,@SQstrQs2,@SQstrQs3,@SQstrQs4,@SQstrQs5,@SQstrCR,@SQstrInvPL,@SQstrRMApproved" _
                        & ",@SQstrRFQ,@SQstrInvADJ,@SQstrInvTRF,@SQstrVoucher,@SQstrDA,@SQstrOSOS,@SQstrHPCS" _
                        & ")", cn, MyTrans)

                cmdpi.Parameters.AddWithValue("@SQstrPO", LCLPrinterPO)
                cmdpi.Parameters.AddWithValue("@SQstrPI", LCLPrinterPI)
                cmdpi.Parameters.AddWithValue("@SQstrQu", LCLPrinterQU)
                cmdpi.Parameters.AddWithValue("@SQstrSO", LCLPrinterSO)
                cmdpi.Parameters.AddWithValue("@SQstrIN", LCLPrinterIN)
                cmdpi.Parameters.AddWithValue("@SQstrDN", LCLPrinterDN)
                cmdpi.Parameters.AddWithValue("@SQstrST", LCLPrinterST)
                cmdpi.Parameters.AddWithValue("@SQstrRC", LCLPrinterRC)
                cmdpi.Parameters.AddWithValue("@SQstrRM", LCLPrinterRM)
                cmdpi.Parameters.AddWithValue("@SQCopy", LCLPrinterCopy)
                cmdpi.Parameters.AddWithValue("@SQDup", LCLPrinterDup)
                cmdpi.Parameters.AddWithValue("@SQCarbon", LCLPrinterCarbon)
                cmdpi.Parameters.AddWithValue("@SQOther", LCLPrinterOtherInv)
                cmdpi.Parameters.AddWithValue("@SQPOS", LCLPrinterPOS)
                cmdpi.Parameters.AddWithValue("@SQRQ", LCLPrinterRQ)
                cmdpi.Parameters.AddWithValue("@SQMachine", Environment.MachineName)
                cmdpi.Parameters.AddWithValue("@SQSTBBF", LCLPrinterSTBBF)
                cmdpi.Parameters.AddWithValue("@SQQs", LCLPrinterQS)
                cmdpi.Parameters.AddWithValue("@SQSTSLS", LCLPrinterSTSLS)
                cmdpi.Parameters.AddWithValue("@SQstrGR", LCLPrinterGR)
                cmdpi.Parameters.AddWithValue("@SQstrLBL", LCLPrinterLBL)
                cmdpi.Parameters.AddWithValue("@SQstrTK", LCLPrinterTK)
                cmdpi.Parameters.AddWithValue("@SQstrSP", LCLPrinterSP)
                cmdpi.Parameters.AddWithValue("@SQstrSH", LCLPrinterSH)
                cmdpi.Parameters.AddWithValue("@SQstrMS", LCLPrinterMS)
                cmdpi.Parameters.AddWithValue("@SQstrSHLBL", LCLPrinterSHLBL)
                cmdpi.Parameters.AddWithValue("@SQstrMSLBL", LCLPrinterMSLBL)

                cmdpi.Parameters.AddWithValue("@SQstrColFrm1", LCLPrinterFormCol1)
                cmdpi.Parameters.AddWithValue("@SQstrColFrm2", LCLPrinterFormCol2)
                cmdpi.Parameters.AddWithValue("@SQstrColFrm3", LCLPrinterFormCol3)
                cmdpi.Parameters.AddWithValue("@SQstrQs2", LCLPrinterFormQS2)
                cmdpi.Parameters.AddWithValue("@SQstrQs3", LCLPrinterFormQS3)
                cmdpi.Parameters.AddWithValue("@SQstrQs4", LCLPrinterFormQS4)
                cmdpi.Parameters.AddWithValue("@SQstrQs5", LCLPrinterFormQS5)
                cmdpi.Parameters.AddWithValue("@SQstrCR", LCLPrinterCR)
                cmdpi.Parameters.AddWithValue("@SQstrInvPL", LCLPrinterInvPL)
                cmdpi.Parameters.AddWithValue("@SQstrRMApproved", LCLPrinterRMApproved)
                cmdpi.Parameters.AddWithValue("@SQstrRFQ", LCLPrinterRFQ)
                cmdpi.Parameters.AddWithValue("@SQstrInvADJ", LCLPrinterInvADJ)
                cmdpi.Parameters.AddWithValue("@SQstrInvTRF", LCLPrinterInvTRF)
                cmdpi.Parameters.AddWithValue("@SQstrVoucher", LCLPrinterVoucher)
                cmdpi.Parameters.AddWithValue("@SQstrDA", LCLPrinterDA)
                cmdpi.Parameters.AddWithValue("@SQstrOSOS", LCLPrinterOSOS)
                cmdpi.Parameters.AddWithValue("@SQstrHPCS", LCLPrinterHPCS)

                ' Last statement before the commit; a failure here rolls back all four statements.
                cmdpi.ExecuteNonQuery()

            End If
            ' Commits only after both deletes and both inserts have succeeded.
            MyTrans.Commit()
        Catch ex As Exception

            Try
                ' Rollback has its own Try so that a rollback failure, for example on a broken
                ' connection, does not replace the original exception rethrown below.
                If MyTrans IsNot Nothing Then MyTrans.Rollback()
            Catch
            End Try

            Throw ex
        Finally
            ' Errors from Close are swallowed so they cannot mask an exception from the Try.
            If CloseConnection Then
                Try
                    If cn.State <> ConnectionState.Closed Then cn.Close()
                Catch
                End Try
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Removes this machine's local form row and printer row together. The in-memory LCL fields
    ''' keep their values, so this instance still resolves forms as if the local set existed, and a
    ''' later SaveSet would write those values back.
    ''' </summary>
    Friend Sub DeleteCurrentLocalSet()

        Dim MyTrans As SqlClient.SqlTransaction = Nothing

        Try
            ' Opens cn if needed but records nothing, because the Finally below closes cn in every
            ' case.
            If cn.State <> ConnectionState.Open Then cn.Open()

            ' Both deletes share this transaction, so either both rows go or neither does.
            MyTrans = cn.BeginTransaction

            '*****************************************************
            '* Delete current machine local sets
            '*****************************************************
            Dim cmd As New SqlClient.SqlCommand("DELETE FROM tblForms WHERE bitGlobal = 0 AND strMachine = @SQMachine", cn, MyTrans)
            cmd.Parameters.AddWithValue("@SQMachine", Environment.MachineName)
            ' Removes this machine's local tblForms row; the global row and other machines' rows
            ' stay.
            cmd.ExecuteNonQuery()

            '*****************************************************
            '* Delete current machine local printer sets
            '*****************************************************
            Dim cmdp As New SqlClient.SqlCommand("DELETE FROM tblFormsP WHERE strMachine = @SQMachine", cn, MyTrans)
            cmdp.Parameters.AddWithValue("@SQMachine", Environment.MachineName)
            ' Removes this machine's tblFormsP row.
            cmdp.ExecuteNonQuery()
            ' Commits only after both deletes have succeeded.
            MyTrans.Commit()
        Catch ex As Exception

            Try
                ' A rollback failure is swallowed so that the original exception is the one
                ' rethrown.
                If MyTrans IsNot Nothing Then MyTrans.Rollback()
            Catch
            End Try

            Throw ex
        Finally
            Try
                ' Unlike SaveSet and the constructor, this closes cn even when it was already open
                ' before the call, so a caller that keeps cn open finds it closed afterwards.
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Removes the local form row and printer row of every machine, leaving only the global row.
    ''' Other workstations resolve to global values or defaults on their next load, and this
    ''' instance's fields are unchanged.
    ''' </summary>
    Friend Sub DeleteAllLocalSets()

        Dim MyTrans As SqlClient.SqlTransaction = Nothing

        Try
            ' Opens cn without tracking it, because the Finally below always closes it.
            If cn.State <> ConnectionState.Open Then cn.Open()

            MyTrans = cn.BeginTransaction

            '*****************************************************
            '* Delete all local sets
            '*****************************************************
            Dim cmd As New SqlClient.SqlCommand("DELETE FROM tblForms WHERE bitGlobal = 0", cn, MyTrans)
            ' No machine filter is applied, so the local rows of all workstations are deleted.
            cmd.ExecuteNonQuery()

            '*****************************************************
            '* Delete all local printer sets
            '*****************************************************
            Dim cmdp As New SqlClient.SqlCommand("DELETE FROM tblFormsP", cn, MyTrans)
            ' Unfiltered, because every tblFormsP row belongs to some machine.
            cmdp.ExecuteNonQuery()
            ' Commits only if both deletes succeeded; otherwise the catch rolls both back.
            MyTrans.Commit()
        Catch ex As Exception

            Try
                ' A rollback failure is swallowed so that the original exception is the one
                ' rethrown.
                If MyTrans IsNot Nothing Then MyTrans.Rollback()
            Catch
            End Try

            Throw ex
        Finally
            Try
                ' Closes cn whether or not this method opened it, the same as
                ' DeleteCurrentLocalSet.
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Empties both tables. After the next load every form resolves to its PL_Def default path, and
    ''' the entries without a default resolve to "".
    ''' </summary>
    Friend Sub DeleteAllSets()

        Dim MyTrans As SqlClient.SqlTransaction = Nothing

        Try
            ' Opens cn without tracking it, because the Finally below always closes it.
            If cn.State <> ConnectionState.Open Then cn.Open()

            MyTrans = cn.BeginTransaction

            '*****************************************************
            '* Delete all global and local sets
            '*****************************************************
            Dim cmd As New SqlClient.SqlCommand("DELETE FROM tblForms", cn, MyTrans)
            ' Removes the global row and every machine's local row in one statement.
            cmd.ExecuteNonQuery()

            '*****************************************************
            '* Delete all local printer sets
            '*****************************************************
            Dim cmdp As New SqlClient.SqlCommand("DELETE FROM tblFormsP", cn, MyTrans)
            ' Removes every machine's printer row.
            cmdp.ExecuteNonQuery()
            ' Commits only if both deletes succeeded; otherwise the catch rolls both back.
            MyTrans.Commit()
        Catch ex As Exception

            Try
                ' A rollback failure is swallowed so that the original exception is the one
                ' rethrown.
                If MyTrans IsNot Nothing Then MyTrans.Rollback()
            Catch
            End Try

            Throw ex
        Finally
            Try
                ' Closes cn whether or not this method opened it, the same as the other Delete
                ' methods.
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try

    End Sub

End Class

End Namespace
