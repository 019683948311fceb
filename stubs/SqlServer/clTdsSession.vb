' Part of the stand-in for Microsoft SQL Server: one client connection, in TDS 7.4 (packets,
' PRELOGIN, LOGIN7, SQL batches, RPC, transaction-manager requests, attention) and the tokens of the
' answers. The SQL itself is run by clSqlSession.
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text

''' <summary>
''' Serves one client socket: Run reassembles each TDS message from its packets, dispatches on the
''' message type, collects the reply tokens in a MemoryStream and sends them back in packets of the
''' negotiated size. A failed login ends the loop. SQL batches, RPC calls and transaction requests
''' all go to the clSqlSession, which holds the database and transaction state for the connection.
''' Unlike SQL Server, this stub accepts only the one login the program was started with. It also
''' offers no TLS, always acknowledges TDS 7.4 whatever the client asked for, and reports every
''' column as nullable with one fixed collation.
''' </summary>
Friend Class clTdsSession

    ' SQL_Latin1_General_CP1_CI_AS
    Private Shared ReadOnly bytCollation() As Byte = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared intNextSpid As Integer = 51

    Private tcpClient As TcpClient
    Private stmNet As NetworkStream
    Private intSpid As Integer
    Private intPacketSize As Integer = 4096
    Private lngTranID As Long
    Private oSql As New clSqlSession

    Public Sub New(ByVal client As TcpClient)
        tcpClient = client
        stmNet = client.GetStream()
        intSpid = Threading.Interlocked.Increment(intNextSpid)
    End Sub

    Public Sub Run()
        Try
            Do
                Dim bytType As Byte
                Dim intStatus As Integer
                Dim bytMsg() As Byte = ReadMessage(bytType, intStatus)
                If bytMsg Is Nothing Then Exit Do
                Dim msOut As New MemoryStream
                Dim w As New BinaryWriter(msOut)
                Dim blnClose As Boolean = False
                If (intStatus And &H18) <> 0 Then
                    'reset-connection flag of a pooled connection: back to the login's state.
                    oSql.Reset()
                    WriteEnvChange(w, 18, New Byte() {}, New Byte() {})
                End If
                Select Case bytType
                    Case &H12
                        WritePrelogin(w)
                    Case &H10
                        blnClose = Not Login(bytMsg, w)
                    Case &H1
                        Dim intStart As Integer = BitConverter.ToInt32(bytMsg, 0)
                        RunSql(w, Encoding.Unicode.GetString(bytMsg, intStart, bytMsg.Length - intStart), Nothing, Nothing)
                    Case &H3
                        Rpc(bytMsg, w)
                    Case &HE
                        TransactionRequest(bytMsg, w)
                    Case &H6
                        ' Each request runs to completion before the next message is read, so an
                        ' attention only gets its DONE_ATTN acknowledgement here and cancels
                        ' nothing, whereas SQL Server stops the request that is running.
                        WriteDone(w, &HFD, &H20, 0, 0)
                End Select
                SendMessage(msOut.ToArray())
                If blnClose Then Exit Do
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
        Finally
            oSql.Close()
            tcpClient.Close()
        End Try
    End Sub

#Region "Packets"

    Private Function ReadMessage(ByRef bytType As Byte, ByRef intStatus As Integer) As Byte()
        Dim msMsg As New MemoryStream
        Dim bytHead(7) As Byte
        Do
            If Not ReadFully(bytHead) Then Return Nothing
            If msMsg.Length = 0 Then
                bytType = bytHead(0)
                intStatus = bytHead(1)
            End If
            Dim bytBody(bytHead(2) * 256 + bytHead(3) - 9) As Byte
            If Not ReadFully(bytBody) Then Return Nothing
            msMsg.Write(bytBody, 0, bytBody.Length)
            If (bytHead(1) And 1) <> 0 Then Return msMsg.ToArray()
        Loop
    End Function

    Private Function ReadFully(ByVal bytBuffer() As Byte) As Boolean
        Dim intRead As Integer = 0
        Do While intRead < bytBuffer.Length
            Dim intCount As Integer = stmNet.Read(bytBuffer, intRead, bytBuffer.Length - intRead)
            If intCount <= 0 Then Return False
            intRead += intCount
        Loop
        Return True
    End Function

    Private Sub SendMessage(ByVal bytData() As Byte)
        Dim intPos As Integer = 0
        Dim intPacket As Integer = 1
        Do
            Dim intLen As Integer = Math.Min(intPacketSize - 8, bytData.Length - intPos)
            Dim blnLast As Boolean = intPos + intLen >= bytData.Length
            Dim bytPacket(intLen + 7) As Byte
            bytPacket(0) = 4
            bytPacket(1) = CByte(If(blnLast, 1, 0))
            bytPacket(2) = CByte((intLen + 8) >> 8)
            bytPacket(3) = CByte((intLen + 8) And 255)
            bytPacket(4) = CByte(intSpid >> 8)
            bytPacket(5) = CByte(intSpid And 255)
            bytPacket(6) = CByte(intPacket And 255)
            Buffer.BlockCopy(bytData, intPos, bytPacket, 8, intLen)
            stmNet.Write(bytPacket, 0, bytPacket.Length)
            intPos += intLen
            intPacket += 1
            If blnLast Then Exit Do
        Loop
    End Sub

#End Region

#Region "Login"

    Private Sub WritePrelogin(ByVal w As BinaryWriter)
        'VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS (off); option headers are big-endian.
        Dim bytData()() As Byte = {New Byte() {11, 0, 8, 52, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim intOffset As Integer = bytData.Length * 5 + 1
        For i As Integer = 0 To bytData.Length - 1
            w.Write(CByte(i))
            w.Write(CByte(intOffset >> 8))
            w.Write(CByte(intOffset And 255))
            w.Write(CByte(0))
            w.Write(CByte(bytData(i).Length))
            intOffset += bytData(i).Length
        Next
        w.Write(CByte(&HFF))
        For Each bytOption As Byte() In bytData
            w.Write(bytOption)
        Next
    End Sub

    Private Function LoginString(ByVal bytMsg() As Byte, ByVal intAt As Integer) As String
        Return Encoding.Unicode.GetString(bytMsg, BitConverter.ToUInt16(bytMsg, intAt), BitConverter.ToUInt16(bytMsg, intAt + 2) * 2)
    End Function

    ''' <summary>
    ''' Checks LOGIN7 against the login the server was started with and opens its database.
    ''' </summary>
    Private Function Login(ByVal bytMsg() As Byte, ByVal w As BinaryWriter) As Boolean
        Dim strUser As String = LoginString(bytMsg, 40)
        Dim bytPassword() As Byte = Encoding.Unicode.GetBytes(LoginString(bytMsg, 44))
        For i As Integer = 0 To bytPassword.Length - 1
            Dim b As Integer = bytPassword(i) Xor &HA5
            bytPassword(i) = CByte(((b << 4) And &HF0) Or (b >> 4))
        Next
        Dim strDatabase As String = LoginString(bytMsg, 68)
        If strDatabase = "" Then strDatabase = "master"

        If Not String.Equals(strUser, strLoginUser, StringComparison.OrdinalIgnoreCase) OrElse Encoding.Unicode.GetString(bytPassword) <> strLoginPassword Then
            WriteError(w, New clSqlError(18456, "Login failed for user '" & strUser & "'.", 14))
            WriteDone(w, &HFD, 2, 0, 0)
            Return False
        End If
        Try
            oSql.Open(strDatabase, strUser)
        Catch ex As clSqlError
            WriteError(w, ex)
            WriteError(w, New clSqlError(18456, "Login failed for user '" & strUser & "'.", 14))
            WriteDone(w, &HFD, 2, 0, 0)
            Return False
        End Try

        WriteEnvChange(w, 1, oSql.strDatabase, "master")
        WriteEnvChange(w, 7, bytCollation, New Byte() {})
        Dim bytName() As Byte = Encoding.Unicode.GetBytes("Microsoft SQL Server")
        w.Write(CByte(&HAD))
        w.Write(CUShort(1 + 4 + 1 + bytName.Length + 4))
        w.Write(CByte(1))
        w.Write(New Byte() {&H74, 0, 0, 4})
        w.Write(CByte(bytName.Length \ 2))
        w.Write(bytName)
        w.Write(New Byte() {11, 0, 8, 52})
        Dim intAsked As Integer = BitConverter.ToInt32(bytMsg, 8)
        If intAsked >= 512 AndAlso intAsked <= 32767 Then intPacketSize = intAsked
        WriteEnvChange(w, 4, CStr(intPacketSize), "4096")
        WriteDone(w, &HFD, 0, 0, 0)
        Return True
    End Function

#End Region

#Region "Requests"

    Private Sub Rpc(ByVal bytMsg() As Byte, ByVal w As BinaryWriter)
        Dim r As New BinaryReader(New MemoryStream(bytMsg))
        r.BaseStream.Position = r.ReadInt32()
        Do While r.BaseStream.Position < r.BaseStream.Length
            Dim strProc As String
            Dim intNameLen As Integer = r.ReadUInt16()
            If intNameLen = &HFFFF Then
                Dim intProcID As Integer = r.ReadUInt16()
                ' Only procedure ID 10 is mapped to a name. Others, such as sp_prepare (11) or
                ' sp_execute (12), reach ExecuteProcedure under the name "procid N", where SQL
                ' Server would run them.
                strProc = If(intProcID = 10, "sp_executesql", "procid " & intProcID)
            Else
                strProc = Encoding.Unicode.GetString(r.ReadBytes(intNameLen * 2))
            End If
            r.ReadUInt16()
            Dim lstValues As New List(Of Object)
            Dim dicParams As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            Do While r.BaseStream.Position < r.BaseStream.Length
                Dim bytLen As Byte = r.ReadByte()
                If bytLen = &H80 OrElse bytLen = &HFF Then Exit Do
                Dim strName As String = Encoding.Unicode.GetString(r.ReadBytes(bytLen * 2))
                ' The parameter status byte is skipped, so output parameters never come back as
                ' RETURNVALUE tokens, as they would from SQL Server.
                r.ReadByte()
                Dim oValue As Object = ReadValue(r)
                lstValues.Add(oValue)
                If strName <> "" Then dicParams(strName) = oValue
            Loop
            If String.Equals(strProc, "sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                RunSql(w, CStr(lstValues(0)), dicParams, Nothing)
            Else
                RunSql(w, Nothing, dicParams, strProc)
            End If
        Loop
    End Sub

    Private Sub TransactionRequest(ByVal bytMsg() As Byte, ByVal w As BinaryWriter)
        Dim intRequest As Integer = BitConverter.ToUInt16(bytMsg, BitConverter.ToInt32(bytMsg, 0))
        Try
            ' Only begin (5), commit (7) and rollback (8) do anything. Any other request, such as
            ' a savepoint (9), gets a plain DONE. The isolation level and name sent with a begin
            ' are ignored, where SQL Server would apply them.
            Select Case intRequest
                Case 5
                    oSql.BeginTransaction()
                    lngTranID += 1
                    WriteEnvChange(w, 8, BitConverter.GetBytes(lngTranID), New Byte() {})
                Case 7
                    oSql.EndTransaction(True)
                    WriteEnvChange(w, 9, New Byte() {}, BitConverter.GetBytes(lngTranID))
                Case 8
                    oSql.EndTransaction(False)
                    WriteEnvChange(w, 10, New Byte() {}, BitConverter.GetBytes(lngTranID))
            End Select
            WriteDone(w, &HFD, 0, 0, 0)
        Catch ex As clSqlError
            WriteError(w, ex)
            WriteDone(w, &HFD, 2, 0, 0)
        End Try
    End Sub

    ''' <summary>
    ''' Runs a batch (strProc Nothing) or a named procedure and writes its results, one DONE (or
    ''' DONEINPROC inside an RPC) per statement, then the error if one stopped it.
    ''' </summary>
    Private Sub RunSql(ByVal w As BinaryWriter, ByVal strText As String, ByVal dicParams As Dictionary(Of String, Object), ByVal strProc As String)
        Dim blnRpc As Boolean = dicParams IsNot Nothing
        Dim lstResults As New List(Of clResult)
        Dim exError As clSqlError = Nothing
        Try
            If strProc Is Nothing Then
                oSql.Execute(strText, dicParams, lstResults)
            Else
                oSql.ExecuteProcedure(strProc, dicParams, lstResults)
            End If
        Catch ex As clSqlError
            exError = ex
        End Try
        For i As Integer = 0 To lstResults.Count - 1
            Dim oResult As clResult = lstResults(i)
            If oResult.strDatabase IsNot Nothing Then WriteEnvChange(w, 1, oResult.strDatabase, oResult.strOldDatabase)
            If oResult.lstColumns IsNot Nothing Then WriteRows(w, oResult)
            Dim blnMore As Boolean = blnRpc OrElse exError IsNot Nothing OrElse i < lstResults.Count - 1
            WriteDone(w, CByte(If(blnRpc, &HFF, &HFD)), If(oResult.intCmd <> 0, &H10, 0) Or If(blnMore, 1, 0), oResult.intCmd, oResult.lngCount)
        Next
        If exError IsNot Nothing Then WriteError(w, exError)
        If blnRpc Then
            w.Write(CByte(&H79))
            w.Write(If(exError Is Nothing, 0, -6))
            WriteDone(w, &HFE, If(exError Is Nothing, 0, 2), 0, 0)
        ElseIf exError IsNot Nothing OrElse lstResults.Count = 0 Then
            WriteDone(w, &HFD, If(exError Is Nothing, 0, 2), 0, 0)
        End If
    End Sub

#End Region

#Region "Values"

    ''' <summary>
    ''' Reads one RPC parameter: its TYPE_INFO, then its value (Nothing for NULL).
    ''' </summary>
    Private Function ReadValue(ByVal r As BinaryReader) As Object
        Dim bytType As Byte = r.ReadByte()
        Select Case bytType
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                'NVARCHAR, NCHAR, VARCHAR, CHAR, VARBINARY, BINARY: USHORT length (FFFF = max, sent as PLP)
                Dim intMax As Integer = r.ReadUInt16()
                If bytType <> &HA5 AndAlso bytType <> &HAD Then r.ReadBytes(5)
                Dim bytData() As Byte
                If intMax = &HFFFF Then
                    bytData = ReadPlp(r)
                Else
                    Dim intLen As Integer = r.ReadUInt16()
                    bytData = If(intLen = &HFFFF, Nothing, r.ReadBytes(intLen))
                End If
                Return Decode(bytType, bytData)
            Case &H63, &H23, &H22
                'NTEXT, TEXT, IMAGE: LONG length
                r.ReadInt32()
                If bytType <> &H22 Then r.ReadBytes(5)
                Dim intLen As Integer = r.ReadInt32()
                Return Decode(bytType, If(intLen = -1, Nothing, r.ReadBytes(intLen)))
        End Select
        Dim bytPrecision As Byte = 0
        Dim bytScale As Byte = 0
        r.ReadByte()
        If bytType = &H6A OrElse bytType = &H6C Then
            bytPrecision = r.ReadByte()
            bytScale = r.ReadByte()
        End If
        Dim bytLen As Byte = r.ReadByte()
        If bytLen = 0 Then Return Nothing
        Select Case bytType
            Case &H26 'INTN
                Select Case bytLen
                    Case 1 : Return r.ReadByte()
                    Case 2 : Return r.ReadInt16()
                    Case 4 : Return r.ReadInt32()
                    Case Else : Return r.ReadInt64()
                End Select
            Case &H68 'BITN
                Return r.ReadByte() <> 0
            Case &H6A, &H6C 'DECIMALN, NUMERICN
                Dim blnPositive As Boolean = r.ReadByte() = 1
                Dim bytMag(15) As Byte
                r.Read(bytMag, 0, bytLen - 1)
                Return New Decimal(BitConverter.ToInt32(bytMag, 0), BitConverter.ToInt32(bytMag, 4), BitConverter.ToInt32(bytMag, 8), Not blnPositive, bytScale)
            Case &H6D 'FLTN
                Return If(bytLen = 4, CDbl(r.ReadSingle()), r.ReadDouble())
            Case &H6E 'MONEYN
                If bytLen = 4 Then Return r.ReadInt32() / 10000D
                Dim lngHigh As Long = r.ReadInt32()
                Return ((lngHigh << 32) Or r.ReadUInt32()) / 10000D
            Case &H6F 'DATETIMN
                If bytLen = 4 Then Return New Date(1900, 1, 1).AddDays(r.ReadUInt16()).AddMinutes(r.ReadUInt16())
                Dim intDays As Integer = r.ReadInt32()
                Return New Date(1900, 1, 1).AddDays(intDays).AddMilliseconds(Math.Round(r.ReadUInt32() * 10 / 3.0))
            Case &H24 'GUID
                Return New Guid(r.ReadBytes(16))
        End Select
        Throw New clSqlError(8016, "The incoming RPC request has a parameter of an unsupported data type 0x" & Hex(bytType) & ".")
    End Function

    Private Shared Function Decode(ByVal bytType As Byte, ByVal bytData() As Byte) As Object
        If bytData Is Nothing Then Return Nothing
        Select Case bytType
            Case &HA5, &HAD, &H22 : Return bytData
            Case &HA7, &HAF, &H23 : Return Encoding.Default.GetString(bytData)
            Case Else : Return Encoding.Unicode.GetString(bytData)
        End Select
    End Function

    Private Shared Function ReadPlp(ByVal r As BinaryReader) As Byte()
        If r.ReadUInt64() = UInt64.MaxValue Then Return Nothing
        Dim msData As New MemoryStream
        Do
            Dim intChunk As Integer = r.ReadInt32()
            If intChunk = 0 Then Return msData.ToArray()
            msData.Write(r.ReadBytes(intChunk), 0, intChunk)
        Loop
    End Function

    Private Sub WriteRows(ByVal w As BinaryWriter, ByVal oResult As clResult)
        w.Write(CByte(&H81))
        w.Write(CUShort(oResult.lstColumns.Count))
        For Each oColumn As clColumn In oResult.lstColumns
            w.Write(0)
            w.Write(CUShort(1))
            w.Write(oColumn.bytType)
            Select Case oColumn.bytType
                Case &HE7, &HA5
                    w.Write(CUShort(oColumn.intSize))
                    If oColumn.bytType = &HE7 Then w.Write(bytCollation)
                Case &H6A
                    w.Write(CByte(oColumn.intSize))
                    w.Write(oColumn.bytPrecision)
                    w.Write(oColumn.bytScale)
                Case Else
                    w.Write(CByte(oColumn.intSize))
            End Select
            Dim bytName() As Byte = Encoding.Unicode.GetBytes(oColumn.strName)
            w.Write(CByte(bytName.Length \ 2))
            w.Write(bytName)
        Next
        For Each oRow As Object() In oResult.lstRows
            w.Write(CByte(&HD1))
            For i As Integer = 0 To oRow.Length - 1
                WriteValue(w, oResult.lstColumns(i), oRow(i))
            Next
        Next
    End Sub

    Private Shared Sub WriteValue(ByVal w As BinaryWriter, ByVal oColumn As clColumn, ByVal oValue As Object)
        Dim blnNull As Boolean = oValue Is Nothing OrElse IsDBNull(oValue)
        If oColumn.bytType = &HE7 OrElse oColumn.bytType = &HA5 Then
            Dim bytData() As Byte = Nothing
            If Not blnNull Then bytData = If(oColumn.bytType = &HA5, CType(oValue, Byte()), Encoding.Unicode.GetBytes(CStr(oValue)))
            If oColumn.intSize <> &HFFFF Then
                w.Write(CUShort(If(blnNull, &HFFFF, bytData.Length)))
                If Not blnNull Then w.Write(bytData)
            ElseIf blnNull Then
                w.Write(UInt64.MaxValue)
            Else
                w.Write(CULng(bytData.Length))
                If bytData.Length > 0 Then
                    w.Write(bytData.Length)
                    w.Write(bytData)
                End If
                w.Write(0)
            End If
            Return
        End If
        If blnNull Then
            w.Write(CByte(0))
            Return
        End If
        w.Write(CByte(oColumn.intSize))
        Select Case oColumn.bytType
            Case &H26
                Select Case oColumn.intSize
                    Case 1 : w.Write(CByte(oValue))
                    Case 2 : w.Write(CShort(oValue))
                    Case 4 : w.Write(CInt(oValue))
                    Case Else : w.Write(CLng(oValue))
                End Select
            Case &H68
                w.Write(CByte(If(CBool(oValue), 1, 0)))
            Case &H6A
                Dim decValue As Decimal = CDec(oValue)
                w.Write(CByte(If(decValue < 0, 0, 1)))
                Dim bytMag() As Byte = BigInteger.Parse(Math.Abs(decValue).ToString("F" & oColumn.bytScale).Replace(".", "")).ToByteArray()
                Array.Resize(bytMag, oColumn.intSize - 1)
                w.Write(bytMag)
            Case &H6E
                Dim lngMoney As Long = CLng(Math.Round(CDec(oValue) * 10000D))
                w.Write(CInt(lngMoney >> 32))
                w.Write(CUInt(lngMoney And &HFFFFFFFFL))
            Case &H6D
                w.Write(CDbl(oValue))
            Case &H6F
                Dim dteValue As Date = If(TypeOf oValue Is Date, CDate(oValue), Date.Parse(CStr(oValue)))
                w.Write(CInt((dteValue.Date - New Date(1900, 1, 1)).TotalDays))
                w.Write(CUInt(Math.Round(dteValue.TimeOfDay.TotalMilliseconds * 0.3)))
            Case &H24
                w.Write(If(TypeOf oValue Is Guid, CType(oValue, Guid), New Guid(CStr(oValue))).ToByteArray())
        End Select
    End Sub

#End Region

#Region "Tokens"

    Private Shared Sub WriteEnvChange(ByVal w As BinaryWriter, ByVal bytKind As Byte, ByVal strNew As String, ByVal strOld As String)
        Dim bytNew() As Byte = Encoding.Unicode.GetBytes(strNew)
        Dim bytOld() As Byte = Encoding.Unicode.GetBytes(strOld)
        w.Write(CByte(&HE3))
        w.Write(CUShort(3 + bytNew.Length + bytOld.Length))
        w.Write(bytKind)
        w.Write(CByte(strNew.Length))
        w.Write(bytNew)
        w.Write(CByte(strOld.Length))
        w.Write(bytOld)
    End Sub

    Private Shared Sub WriteEnvChange(ByVal w As BinaryWriter, ByVal bytKind As Byte, ByVal bytNew() As Byte, ByVal bytOld() As Byte)
        w.Write(CByte(&HE3))
        w.Write(CUShort(3 + bytNew.Length + bytOld.Length))
        w.Write(bytKind)
        w.Write(CByte(bytNew.Length))
        w.Write(bytNew)
        w.Write(CByte(bytOld.Length))
        w.Write(bytOld)
    End Sub

    Private Shared Sub WriteDone(ByVal w As BinaryWriter, ByVal bytToken As Byte, ByVal intStatus As Integer, ByVal intCmd As Integer, ByVal lngCount As Long)
        w.Write(bytToken)
        w.Write(CUShort(intStatus))
        w.Write(CUShort(intCmd))
        w.Write(lngCount)
    End Sub

    Private Shared Sub WriteError(ByVal w As BinaryWriter, ByVal ex As clSqlError)
        Dim bytMessage() As Byte = Encoding.Unicode.GetBytes(ex.Message)
        Dim bytServer() As Byte = Encoding.Unicode.GetBytes("localhost")
        w.Write(CByte(&HAA))
        w.Write(CUShort(4 + 1 + 1 + 2 + bytMessage.Length + 1 + bytServer.Length + 1 + 4))
        w.Write(ex.intNumber)
        w.Write(CByte(1))
        w.Write(ex.bytClass)
        w.Write(CUShort(bytMessage.Length \ 2))
        w.Write(bytMessage)
        w.Write(CByte(bytServer.Length \ 2))
        w.Write(bytServer)
        ' The procedure name is always empty and the line number always 1, where SQL Server
        ' reports the failing procedure and line.
        w.Write(CByte(0))
        w.Write(1)
    End Sub

#End Region

End Class
