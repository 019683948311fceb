Partial Public Class clProdSet

    ''' <summary>
    ''' Reads the lease file that SavePRODLease writes: the last successful lease check and the
    ''' count of failed checks, each encrypted with the lease GUID and guarded by its SHA-512 chain.
    ''' A missing, unreadable or altered file counts as too many errors, which forces a re-activation.
    ''' </summary>
    Private Sub GetPRODLease()
        Try
            Dim ProdToTest As String = ""
            Select Case AppSettingFor
                Case PalladiumApplication.Business2014
                    ProdToTest = BusinessProdSetL
                Case PalladiumApplication.Enterprise2014
                    ProdToTest = EnterpriseProdSetL
                Case PalladiumApplication.MobiSales2014
                    ProdToTest = MobiSalesProdSetL
                Case Else
                    'No lease file for this product (see SavePRODLease)
                    Exit Sub
            End Select
            If System.IO.File.Exists(ProdToTest) = False Then Throw New SoftwareActivationException("Lease file is missing.")

            Dim ds As New dsProdSetL
            ds.ReadXml(ProdToTest, XmlReadMode.IgnoreSchema)
            Dim dr As dsProdSetL.tblProdSetLRow = ds.tblProdSetL.Rows(0)
            If StrComp(oEnc.uDecryptString(dr.ProdID, AppGUIDLease), ProductID, vbBinaryCompare) <> 0 Then Throw New SoftwareActivationException("Lease does not match the product.")

            Dim oSecure As New clHash
            Dim LeaseLastCheckString As String = oEnc.uDecryptString(dr.Set1, AppGUIDLease)
            If Not LeaseChainValid(oSecure, LeaseLastCheckString, dr.Set2, dr.Set3, dr.Set4) Then Throw New SoftwareActivationException("Lease has been altered.")
            Dim LeaseErrorCountString As String = oEnc.uDecryptString(dr.Set5, AppGUIDLease)
            If Not LeaseChainValid(oSecure, LeaseErrorCountString, dr.Set6, dr.Set7, dr.Set8) Then Throw New SoftwareActivationException("Lease has been altered.")

            LeaseLastCheck = Date.ParseExact(LeaseLastCheckString, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture)
            LeaseErrorCount = CInt(LeaseErrorCountString)
        Catch ex As Exception
            LeaseLastCheck = Date.Today
            LeaseErrorCount = 999
        End Try
    End Sub

    Private Function LeaseChainValid(ByVal oSecure As clHash, ByVal Value As String, ByVal Hash1 As String, ByVal Hash2 As String, ByVal Hash3 As String) As Boolean
        Dim Lease1Hash As String = oSecure.Compute(Value, clHash.GenOp.ghdoSHA512)
        Dim Lease2Hash As String = oSecure.Compute(Value & Lease1Hash, clHash.GenOp.ghdoSHA512)
        Dim Lease3Hash As String = oSecure.Compute(Value & Lease2Hash, clHash.GenOp.ghdoSHA512)
        Return Lease1Hash = Hash1 And Lease2Hash = Hash2 And Lease3Hash = Hash3
    End Function

End Class
