' The typed data set of tbl_customer, with the members the forms call.
Public Class customer_vbDataSet
    Inherits DataSet

    Public ReadOnly Property tbl_customer As New tbl_customerDataTable()

    Public Sub New()
        Tables.Add(tbl_customer)
    End Sub

    Public Class tbl_customerDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("tbl_customer")
            ' New rows take temporary ids below zero until the database numbers them.
            Dim id = Columns.Add("customer_id", GetType(Integer))
            id.AutoIncrement = True
            id.AutoIncrementSeed = -1
            id.AutoIncrementStep = -1
            PrimaryKey = {id}
            Columns.Add("customer_name", GetType(String))
            Columns.Add("customer_kana", GetType(String))
        End Sub
    End Class
End Class

Namespace customer_vbDataSetTableAdapters
    ' Reads and writes tbl_customer in MariaDB.
    Public Class tbl_customerTableAdapter
        Public Property ClearBeforeFill As Boolean = True

        Private Function CreateAdapter() As MySqlDataAdapter
            Dim connectionString = Configuration.ConfigurationManager.ConnectionStrings("customer_vbConnectionString").ConnectionString
            Return New MySqlDataAdapter("SELECT customer_id, customer_name, customer_kana FROM tbl_customer ORDER BY customer_id", connectionString)
        End Function

        Public Function Fill(dataTable As customer_vbDataSet.tbl_customerDataTable) As Integer
            If ClearBeforeFill Then
                dataTable.Clear()
            End If
            Return CreateAdapter().Fill(dataTable)
        End Function

        ' Writes the added, changed and deleted rows with the builder's parameterised commands.
        Public Function Update(dataTable As customer_vbDataSet.tbl_customerDataTable) As Integer
            Dim adapter = CreateAdapter()
            Dim builder As New MySqlCommandBuilder(adapter)
            Return adapter.Update(dataTable)
        End Function
    End Class
End Namespace
