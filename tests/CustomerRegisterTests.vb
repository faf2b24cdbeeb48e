' A test for each thing the program does, through its own forms, and the table adapter's rule they rest on,
' against the MariaDB database that .ci/run sets up.
Public Class CustomerRegisterTests
    Implements IDisposable

    ''' <summary>
    ''' Returns the default instance, so every access within one test reaches the same Form2.
    ''' </summary>
    Private ReadOnly Property Form2 As Form2
        Get
            Return customer_vb.My.MyProject.Forms.Form2
        End Get
    End Property

    ''' <summary>
    ''' xUnit disposes each test's instance after it runs; clearing the default instance makes the
    ''' next test build a new Form2 that loads the table afresh.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        customer_vb.My.MyProject.Forms.Form2 = Nothing
    End Sub

    Private Shared Function Query(sql As String, ParamArray values() As Object) As Object
        Using connection As New MySqlConnection(Configuration.ConfigurationManager.ConnectionStrings("customer_vbConnectionString").ConnectionString)
            connection.Open()
            Dim command As New MySqlCommand(sql, connection)
            For i = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return command.ExecuteScalar()
        End Using
    End Function

    Private Shared Function AddCustomer(name As String) As Integer
        ' The INSERT yields no rows, so the scalar is LAST_INSERT_ID from the same connection: the
        ' new customer's id. Tests find customers by their unique name, so the kana is fixed.
        Return CInt(Query("INSERT INTO tbl_customer (customer_name, customer_kana) VALUES (@p0, 'kana'); SELECT LAST_INSERT_ID()", name))
    End Function

    ''' <summary>
    ''' Tests compare the result with 1L and 0L.
    ''' </summary>
    Private Shared Function CountOf(name As String) As Long
        Return CLng(Query("SELECT COUNT(*) FROM tbl_customer WHERE customer_name = @p0", name))
    End Function

    ' The customer names that Form2's list shows.
    Private Function ListedNames() As List(Of String)
        Return Form2.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("customer_name").Value)).ToList()
    End Function

    ' Makes the listed customer of that name Form2's current row.
    Private Sub SelectListed(name As String)
        ' Single throws unless exactly one listed row has the name. Setting CurrentCell makes that
        ' row the grid's current one.
        Form2.DataGridView1.CurrentCell = Form2.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells("customer_name").Value.Equals(name)).Cells(0)
    End Sub

    ' Clicks a button whose dialog is answered by the given action once it is open.
    Private Sub ClickWithDialog(Of T As Form)(button As Button, answer As Action(Of T))
        ' Set once the dialog is answered. It stops the handler from answering again on later Idle
        ' events and is checked after the dialog closes.
        Dim answered = False
        Dim handler As EventHandler =
            Sub()
                ' Idle fires while the modal dialog waits for input, so the handler finds the
                ' newest open form of type T. With T as Form, a nested call reaches whatever form
                ' opened last.
                Dim dialog = Application.OpenForms.OfType(Of T)().LastOrDefault()
                If dialog IsNot Nothing AndAlso dialog.Visible AndAlso Not answered Then
                    answered = True
                    answer(dialog)
                End If
            End Sub
        AddHandler Application.Idle, handler
        Try
            button.PerformClick()
        Finally
            ' Removed even if the click throws, so no handler carries over into later tests.
            RemoveHandler Application.Idle, handler
        End Try
        Assert.True(answered)
    End Sub

    <Fact>
    Public Sub Start_ListsTheCustomers()
        Dim name = "start-" & Guid.NewGuid().ToString("N")
        AddCustomer(name)
        Form2.Show()
        Dim names = ListedNames()
        ' The grid's row count must equal the table's total, so every customer is listed, not just
        ' a subset.
        Assert.Equal(CLng(Query("SELECT COUNT(*) FROM tbl_customer")), names.Count)
        Assert.Contains(name, names)
    End Sub

    <Fact>
    Public Sub NewCustomer_IsSavedAndSelectedInTheList()
        Dim firstName = "first-" & Guid.NewGuid().ToString("N")
        Dim name = "new-" & Guid.NewGuid().ToString("N")
        AddCustomer(firstName)
        Form2.Show()
        ClickWithDialog(Of Form3)(Form2.Button1,
            Sub(form)
                form.txt_customer_name.Text = name
                form.txt_customer_name.DataBindings("Text").WriteValue()
                form.TextBox3.Text = "ニュー"
                form.TextBox3.DataBindings("Text").WriteValue()
                form.Button1.PerformClick()
            End Sub)
        Assert.Equal(1L, CountOf(name))
        Assert.Equal("ニュー", Query("SELECT customer_kana FROM tbl_customer WHERE customer_name = @p0", name))
        ' The count stays 1, so saving the new customer writes no second copy of a customer that
        ' was already loaded.
        Assert.Equal(1L, CountOf(firstName))
        Assert.Equal(name, Form2.DataGridView1.SelectedRows(0).Cells("customer_name").Value)
    End Sub

    <Fact>
    Public Sub DeleteCustomer_RemovesTheSelectedOneOnly()
        Dim keptName = "kept-" & Guid.NewGuid().ToString("N")
        Dim goneName = "gone-" & Guid.NewGuid().ToString("N")
        AddCustomer(keptName)
        Dim goneId = AddCustomer(goneName)
        Form2.Show()
        SelectListed(goneName)
        Dim shownId As Object = Nothing
        ClickWithDialog(Of Form4)(Form2.Button2,
            Sub(form)
                shownId = form.BindingSource1.Current("customer_id")
                form.Button1.PerformClick()
            End Sub)
        ' Form4 opened on the customer selected in Form2.
        Assert.Equal(goneId, shownId)
        Assert.Equal(0L, CountOf(goneName))
        Assert.Equal(1L, CountOf(keptName))
        Assert.DoesNotContain(goneName, ListedNames())
    End Sub

    <Fact>
    Public Sub DeleteCustomer_RefusedByTheDatabase_ShowsTheErrorAndReloads()
        Dim goneName = "gone-" & Guid.NewGuid().ToString("N")
        Dim goneId = AddCustomer(goneName)
        Form2.Show()
        SelectListed(goneName)
        ClickWithDialog(Of Form4)(Form2.Button2,
            Sub(form)
                ' Another user deletes the customer first: the delete affects no row.
                Query("DELETE FROM tbl_customer WHERE customer_id = @p0", goneId)
                ' Answers the error dialog that Form4 opens after the refused delete by closing
                ' it.
                ClickWithDialog(Of Form)(form.Button1, Sub(message) message.Close())
            End Sub)
        Assert.DoesNotContain(goneName, ListedNames())
    End Sub

    <Fact>
    Public Sub Update_RefusesACustomerWithoutAName()
        Dim dataSet As New customer_vbDataSet()
        ' Nothing lets the auto-increment column give the row a temporary id. The empty name is
        ' what the database must refuse.
        dataSet.tbl_customer.Rows.Add(Nothing, "", "ナシ")
        Assert.Throws(Of MySqlException)(Sub() Call New customer_vbDataSetTableAdapters.tbl_customerTableAdapter().Update(dataSet.tbl_customer))
        ' No customer with this kana exists afterwards, so nothing of the refused row was written.
        Assert.Equal(0L, CLng(Query("SELECT COUNT(*) FROM tbl_customer WHERE customer_kana = 'ナシ'")))
    End Sub
End Class
