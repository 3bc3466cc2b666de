Imports SytaNia

''' <summary>
''' Every test starts from a new folder and a new database made by workspace, so counts begin at
''' zero and no test sees another's deals.
''' </summary>
Public Class database_tests
    Inherits workspace

    <Fact>
    Public Sub report_lists_the_deals_and_their_customers()
        set_up_merchant()
        store("PNREF0000001", "JOHNDOE")
        store("PNREF0000002", "JANEROE")
        ' Voiding only the second deal lets the test check that its status column shows the new
        ' value while the first deal keeps the approved text.
        dbase.set_transaction("PNREF0000002", "Void")
        Dim f As Form1 = start()
        ' The grids are read while the dialog is open, since Form1 disposes it once it closes.
        Dim headers As String() = Nothing, deal As String() = Nothing, customer As String() = Nothing
        Dim status As Object = Nothing, customer_count As Integer
        Dim look As Action(Of Form) = Sub(r)
                                          Dim deals As DataGridView = CType(r, reports).DataGridView1
                                          Dim customers As DataGridView = CType(r, reports).DataGridView2
                                          headers = deals.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText).ToArray
                                          ' Only the first seven cells are read: paidon holds
                                          ' DateTime.Now from store, so it differs on every run.
                                          deal = Enumerable.Range(0, 7).Select(Function(i) deals.Rows(0).Cells(i).Value.ToString).ToArray
                                          status = deals.Rows(1).Cells("status").Value
                                          customer = Enumerable.Range(0, 9).Select(Function(i) customers.Rows(0).Cells(i).Value.ToString).ToArray
                                          customer_count = customers.Rows.Count
                                      End Sub
        ' The reports dialog is answered by running look on it and then closing it, so its title
        ' "Transactions" is the only entry recorded.
        Assert.Equal({"Transactions"}, answer(Sub() f.TransactionsToolStripMenuItem.PerformClick(), look))

        Assert.Equal({"trxn", "lastfour", "exp", "vvc", "amount", "status", "message", "paidon"}, headers)
        ' The amount 12.5D from store is shown as "12.5", and vvc is expected to be empty even
        ' though store passed "123".
        Assert.Equal({"PNREF0000001", "1111", "12/27", "", "12.5", "Transaction was approved.", "RESULT = 0"}, deal)
        Assert.Equal("Void", status)
        Assert.Equal({"JOHNDOE", "Acme", "1 Elm St", "Austin", "TX", "78701", "US", "5125550100", "JOHNDOE@example.com"}, customer)
        ' Both deals keep a customer row, the voided one's too, so two rows are expected.
        Assert.Equal(2, customer_count)
    End Sub

    <Fact>
    Public Sub report_opens_empty_without_deals()
        ' The reports form opens on its own, without Form1, and both grids must simply be empty
        ' when there are no rows.
        Dim r As New reports
        r.Show()
        Assert.Equal(0, r.DataGridView1.Rows.Count)
        Assert.Equal(0, r.DataGridView2.Rows.Count)
    End Sub

    <Fact>
    Public Sub records_counts_and_status_reads_the_deal()
        Assert.Equal(0, dbase.records)
        store("PNREF0000001", "JOHNDOE")
        store("PNREF0000002", "JANEROE")
        Assert.Equal(2, dbase.records)
        Assert.Equal("Transaction was approved.", dbase.transation_status("PNREF0000001"))
        ' set_transaction is expected to give 1 here, the one deal whose status it changed.
        Assert.Equal(1, dbase.set_transaction("PNREF0000001", "Refund"))
        Assert.Equal("Refund", dbase.transation_status("PNREF0000001"))
        ' A trxn that was never stored gives Nothing, not an empty string.
        Assert.Null(dbase.transation_status("UNKNOWN"))
    End Sub
End Class
