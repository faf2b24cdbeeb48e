Public Class Form4
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' RemoveCurrent only marks the row deleted; Update writes the delete before Form2 reloads
        ' its list. A failure (no row, or the database refuses it) shows its message, and the list
        ' then shows what the database holds.
        Try
            BindingSource1.RemoveCurrent()
            Tbl_customerTableAdapter1.Update(Customer_vbDataSet1.tbl_customer)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Form2.Form2_Load(sender, e)
        Close()
    End Sub

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Tbl_customerTableAdapter1.Fill(Customer_vbDataSet1.tbl_customer)
        Me.Text = "【" + Application.ProductName + "】" + "削除"
    End Sub
End Class
