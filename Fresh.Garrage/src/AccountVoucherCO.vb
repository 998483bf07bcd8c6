' Builds parameterized SqlCommand objects for the AccountVoucher and AccountVoucherDet tables,
' chosen by a command key. Each returned command has its SQL text and typed parameters, but no
' connection. The caller must set the values of required parameters and attach a connection before
' executing it. Optional columns are preset to DBNull, so callers set only what they have.
Imports System.Data.SqlClient

Public Class AccountVoucherCO

    ''' <summary>
    ''' The key is upper-cased before matching, so "ins_accountvoucher" selects the same case as
    ''' "INS_AccountVoucher". An unmatched key returns a command with empty text and no parameters,
    ''' and a Nothing key throws at ToUpper.
    ''' </summary>
    Function GetCommand(ByVal StrCommand As String) As SqlCommand

        Dim SqlCmd As New SqlCommand
        Select Case StrCommand.ToUpper
            ' UCase on each literal puts both sides of the comparison in upper case.
            Case UCase("INS_AccountVoucher")
                SqlCmd.CommandText = "INSERT INTO AccountVoucher " & _
                                                "(VoucherID, " & _
                                                "VoucherNo, " & _
                                                "VoucherDate, " & _
                                                "VoucherType, " & _
                                                "Narration, " & _
                                                "ChequeNo, " & _
                                                "ReconciliationDate, " & _
                                                "RefranceID, " & _
                                                "SourceType, " & _
                                                "YearID) " & _
                                                "VALUES " & _
                                                "(@VoucherID,@VoucherNo,@VoucherDate,@VoucherType,@Narration,@ChequeNo,@ReconciliationDate,@RefranceID,@SourceType,@YearID)"
                ' No ID is generated here: the caller must supply VoucherID, VoucherNo,
                ' VoucherDate, VoucherType, Narration and YearID. The sizes given cap the string
                ' lengths sent, for example 10 characters for VoucherNo.
                SqlCmd.Parameters.Add("@VoucherID", SqlDbType.Int)
                SqlCmd.Parameters.Add("@VoucherNo", SqlDbType.NVarChar, 10)
                SqlCmd.Parameters.Add("@VoucherDate", SqlDbType.DateTime)
                SqlCmd.Parameters.Add("@VoucherType", SqlDbType.NVarChar, 20)
                SqlCmd.Parameters.Add("@Narration", SqlDbType.NVarChar, 250)
                ' These four default to DBNull, so the insert stores NULL in these columns unless
                ' the caller overwrites the values.
                SqlCmd.Parameters.Add("@ChequeNo", SqlDbType.NVarChar, 20).Value = System.DBNull.Value
                SqlCmd.Parameters.Add("@ReconciliationDate", SqlDbType.DateTime).Value = System.DBNull.Value
                SqlCmd.Parameters.Add("@RefranceID", SqlDbType.Int).Value = System.DBNull.Value
                SqlCmd.Parameters.Add("@SourceType", SqlDbType.NVarChar, 10).Value = System.DBNull.Value
                SqlCmd.Parameters.Add("@YearID", SqlDbType.Int)
            ' VoucherDate, VoucherType and YearID are always overwritten. Each ISNULL column keeps
            ' its stored value while its parameter stays DBNull. For example, setting only
            ' ChequeNo to "123" changes ChequeNo and leaves Narration, ReconciliationDate,
            ' RefranceID and SourceType as they were.
            Case UCase("UPD_AccountVoucher")
                SqlCmd.CommandText = "UPDATE AccountVoucher SET " & _
                                                            "VoucherDate = @VoucherDate," & _
                                                            "VoucherType = @VoucherType," & _
                                                            "Narration = ISNULL(@Narration,Narration), " & _
                                                            "ChequeNo = ISNULL(@ChequeNo,ChequeNo)," & _
                                                            "ReconciliationDate = ISNULL(@ReconciliationDate,ReconciliationDate)," & _
                                                            "RefranceID = ISNULL(@RefranceID,RefranceID)," & _
                                                            "SourceType = ISNULL(@SourceType,SourceType), " & _
                                                            "YearID = @YearID " & _
                                            "WHERE VoucherID = @VoucherID"
                SqlCmd.Parameters.Add("@VoucherID", SqlDbType.Int)
                SqlCmd.Parameters.Add("@VoucherDate", SqlDbType.DateTime)
                SqlCmd.Parameters.Add("@VoucherType", SqlDbType.NVarChar, 20)
                ' Unlike the insert, Narration is preset to DBNull here, which makes it optional
                ' on update.
                SqlCmd.Parameters.Add("@Narration", SqlDbType.NVarChar, 250).Value = System.DBNull.Value
                SqlCmd.Parameters.Add("@ChequeNo", SqlDbType.NVarChar, 20).Value = System.DBNull.Value
                SqlCmd.Parameters.Add("@ReconciliationDate", SqlDbType.DateTime).Value = System.DBNull.Value
                SqlCmd.Parameters.Add("@RefranceID", SqlDbType.Int).Value = System.DBNull.Value
                SqlCmd.Parameters.Add("@SourceType", SqlDbType.NVarChar, 10).Value = System.DBNull.Value
                SqlCmd.Parameters.Add("@YearID", SqlDbType.Int)


            ' Inserts one detail row per ledger line of a voucher. VoucherDetID and VoucherID are
            ' supplied by the caller, and the two amounts are sent as Float, which is Double in
            ' .NET.
            Case UCase("INS_AccountVoucherDet")
                SqlCmd.CommandText = "INSERT INTO AccountVoucherDet " & _
                                                    "(" & _
                                                    "VoucherDetID, " & _
                                                    "VoucherID, " & _
                                                    "LedgerID, " & _
                                                    "DrAmount, " & _
                                                    "CrAmount" & _
                                                    ") " & _
                                                    "VALUES " & _
                                                    "(" & _
                                                    "@VoucherDetID," & _
                                                    "@VoucherID," & _
                                                    "@LedgerID," & _
                                                    "@DrAmount," & _
                                                    "@CrAmount" & _
                                                    ")"
                SqlCmd.Parameters.Add("@VoucherDetID", SqlDbType.Int)
                SqlCmd.Parameters.Add("@VoucherID", SqlDbType.Int)
                SqlCmd.Parameters.Add("@LedgerID", SqlDbType.Int)
                SqlCmd.Parameters.Add("@DrAmount", SqlDbType.Float)
                SqlCmd.Parameters.Add("@CrAmount", SqlDbType.Float)
            ' Deletes every voucher header whose RefranceID matches, but only where SourceType is
            ' the literal 'SALE'. Other source types are left alone, and this command does not
            ' touch AccountVoucherDet rows.
            Case UCase("DEL_AccountVoucher")
                SqlCmd.CommandText = "DELETE FROM AccountVoucher WHERE RefranceID=@RefranceID AND SourceType='SALE'"
                SqlCmd.Parameters.Add("@RefranceID", SqlDbType.Int)
        End Select
        ' The same SqlCommand instance is returned for every key, whether or not any case matched.
        Return SqlCmd
    End Function
End Class
