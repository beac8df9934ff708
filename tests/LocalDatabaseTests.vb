''' <summary>
''' The local database's rules the jobs rest on, through the program's own statements on RPOSDLL.
''' </summary>
Public Class LocalDatabaseTests

    ''' <summary>
    ''' Calls the customer save on the UI thread, then reads back both columns of the new row.
    ''' </summary>
    <Fact>
    Public Sub InsertThenIdentityReturnsTheNewCustomerWithItsValuesBoundByPosition()
        EnsureStarted()
        ' SaveCustBasic returns the new row's key. Reading ch_mobile and ch_desc_ar back
        ' separately shows that the name and the mobile each landed in their own column, not
        ' swapped.
        Dim id = OnUi(Function() SaveCustBasic("Walk In Tester", "0500000001"))
        Assert.True(id > 0UL)
        Assert.Equal("0500000001", LocalScalar("select ch_mobile from rps_chartofaccount where ch_pk = ?", CLng(id)))
        Assert.Equal("Walk In Tester", LocalScalar("select ch_desc_ar from rps_chartofaccount where ch_pk = ?", CLng(id)))
    End Sub

    <Fact>
    Public Sub TokenCountsOnlyTodaysSalesThroughDate()
        EnsureStarted()
        ' Rows numbered TOK- are cleared first so that rows left by an earlier run can't shift the
        ' token.
        LocalScalar("delete from rps_sale where sale_num like 'TOK-%'")
        ' Yesterday's row carries token 60000. If GetTokenId ignored the date, it would return at
        ' least that, and the next assert would fail.
        LocalScalar("insert into rps_sale (sale_num, sale_date, store_id, token_id, sale_status) values ('TOK-1', ?, 1, 60000, 'S')", Today.AddDays(-1))
        Dim before = OnUi(Function() New CLfrmSale1().GetTokenId())
        Assert.True(before < 60000US)
        ' The next token is today's highest plus one. If before were 3, today's row holds 9 and 10
        ' is expected.
        LocalScalar("insert into rps_sale (sale_num, sale_date, store_id, token_id, sale_status) values ('TOK-2', ?, 1, ?, 'S')", Today, before + 6)
        Assert.Equal(CUShort(before + 7), OnUi(Function() New CLfrmSale1().GetTokenId()))
        LocalScalar("delete from rps_sale where sale_num like 'TOK-%'")
    End Sub

    <Fact>
    Public Sub ConfigFlagsAndPrinterReadBackTyped()
        EnsureStarted()
        LocalScalar("update rps_config set sf_showTaxColumn = ?, sf_Netprinter2 = ?", True, "Kitchen")
        Try
            OnUi(Sub() ReadConfig())
            Assert.True(mSF_ShowTaxColumn)
            Assert.Equal("Kitchen", mSF_Netprinter2)
        Finally
            ' Restored in Finally and read again, so the module fields that other tests see go
            ' back to off and empty even after a failure.
            LocalScalar("update rps_config set sf_showTaxColumn = ?, sf_Netprinter2 = ''", False)
            OnUi(Sub() ReadConfig())
        End Try
    End Sub
End Class
