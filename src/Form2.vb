''' <summary>
''' Loads every customer into the data set when the form opens and titles the window with the
''' product name, then opens Form3 for a new customer or Form4 positioned on the selected customer's
''' id.
''' </summary>
Public Class Form2
    Public Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Tbl_customerTableAdapter1.Fill(Customer_vbDataSet1.tbl_customer)
        Me.Text = "【" + Application.ProductName + "】" + "一覧"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Using form As New Form3
            form.ShowDialog()
        End Using
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' With an empty list Current is Nothing, so id becomes Nothing instead of the lookup
        ' throwing.
        Dim id = BindingSource1.Current?("customer_id")
        Using form As New Form4
            ' Runs after Form4's own Load has filled its table: moves it to the selected customer.
            AddHandler form.Load, Sub() form.BindingSource1.Position = form.BindingSource1.Find("customer_id", id)
            form.ShowDialog()
        End Using
    End Sub
End Class
