Imports System.Data.Odbc
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs in a new temporary folder as the current directory, with a database made from
''' the shipped schema, since the program keeps its files relative to it.
''' </summary>
Public MustInherit Class workspace
    Implements IDisposable

    Protected Const log As String = "c:\data\transaction_log.trx"

    Protected Sub New()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "sytania-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        Using connection As New OdbcConnection("Driver=SQLite3;Database=transactions.db;")
            connection.Open()
            Call New OdbcCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "transactions.sql")), connection).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Writes the credentials and the business information that a merchant sets on a first run.
    ''' </summary>
    Protected Shared Sub set_up_merchant()
        File.WriteAllLines("config.pos", {"user1", "secret", "PayPal", "vendor1"})
        File.WriteAllLines("info.pos", {"Acme Shop", "1 Main St, Salem", "555-0100"})
    End Sub

    ''' <summary>
    ''' Stores an approved deal of 12.50 the way a charge does.
    ''' </summary>
    Protected Shared Sub store(ByVal trxn As String, ByVal name As String)
        SytaNia.dbase.get_transaction(trxn, "1111", "12/27", "123", name, "Acme", "1 Elm St", "Austin", "TX", "78701", "US", "5125550100", name & "@example.com", "Transaction was approved.", "RESULT = 0", 12.5D, DateTime.Now)
    End Sub

    ''' <summary>
    ''' Shows the main window as the program starts, answering the dialogs that it opens.
    ''' </summary>
    Protected Shared Function start(ParamArray replies() As Object) As SytaNia.Form1
        Dim f As New SytaNia.Form1
        answer(Sub() f.Show(), replies)
        Return f
    End Function

    ''' <summary>
    ''' Fills in a charge of 12.50 on card, expiring in December of year, and submits it.
    ''' </summary>
    Protected Shared Function charge(ByVal f As SytaNia.Form1, ByVal card As String, ByVal year As Integer, ParamArray replies() As Object) As List(Of String)
        f.TextBox1.Text = card
        f.TextBox3.Text = "12"
        f.TextBox4.Text = (year Mod 100).ToString("00")
        f.TextBox5.Text = "123"
        f.ComboBox1.SelectedIndex = 4
        f.TextBox6.Text = "JOHNDOE"
        f.TextBox7.Text = "JOHN"
        f.TextBox8.Text = "DOE"
        f.TextBox9.Text = "1 Elm St"
        f.TextBox10.Text = "Austin"
        f.TextBox11.Text = "TX"
        f.TextBox12.Text = "78701"
        f.TextBox13.Text = "5125550100"
        f.TextBox19.Text = "12.50"
        Return answer(Sub() f.Button1.PerformClick(), replies)
    End Function

    ''' <summary>
    ''' Runs action and answers each modal dialog it opens, in order: a DialogResult for a message
    ''' box, text for an input box (DialogResult.Cancel cancels it), for another form a Sub(Form)
    ''' that looks at it, or anything else, and then it is closed; dialogs past the replies get OK.
    ''' Gives each message box's "caption: message" and each other dialog's title.
    ''' </summary>
    Public Shared Function answer(ByVal action As Action, ParamArray replies() As Object) As List(Of String)
        Dim seen As New List(Of String)
        Dim handled As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If handled.Contains(f) Or Not f.Visible Or Not f.Modal Then Continue For
                                       handled.Add(f)
                                       Dim reply As Object = If(seen.Count < replies.Length, replies(seen.Count), DialogResult.OK)
                                       Dim message As FieldInfo = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       Dim box As TextBox = f.Controls.OfType(Of TextBox).FirstOrDefault
                                       seen.Add(If(message IsNot Nothing, f.Text & ": " & message.GetValue(f), f.Text))
                                       If message IsNot Nothing Then
                                           f.DialogResult = reply
                                       ElseIf box IsNot Nothing And f.GetType Is GetType(Form) Then
                                           box.Text = If(TypeOf reply Is String, reply, "")
                                           f.Controls.OfType(Of Button).First(Function(b) b.DialogResult = If(TypeOf reply Is String, DialogResult.OK, reply)).PerformClick()
                                       Else
                                           If TypeOf reply Is Action(Of Form) Then CType(reply, Action(Of Form))(f)
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>
    ''' Closes the windows a test left open, the main window answering Yes to its confirmation.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            answer(Sub() f.Close(), DialogResult.Yes)
            f.Dispose()
        Next
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
    End Sub
End Class
