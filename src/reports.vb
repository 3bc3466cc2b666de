''' <summary>
''' When the form loads, it binds the transactions grid and then the customers grid to dbase
''' queries.
''' </summary>
Public Class reports

    Private Sub reports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridView1.DataSource = dbase.transactions_info()
        DataGridView2.DataSource = dbase.customer_info()
    End Sub
End Class
