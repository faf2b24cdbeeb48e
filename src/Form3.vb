''' <summary>
''' Starts on a new, empty customer row and, on Button1, saves it to the database through the table
''' adapter, or closes without saving if the user confirms after a failed save. It then reloads
''' Form2, puts Form2's current cell on the last grid row and returns OK.
''' </summary>
Public Class Form3
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Tbl_customerTableAdapter1.Fill(Customer_vbDataSet1.tbl_customer)
        BindingSource1.AddNew()
        ' Mono's AddNew leaves the position where it was: move onto the new row.
        BindingSource1.MoveLast()
        Me.Text = "【" + Application.ProductName + "】" + "新規"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' SaveRecords has already shown the error message; answering No keeps the form open with
        ' the typed values intact.
        If (SaveRecords() = False) Then
            If (MsgBox("保存しないで閉じますか?", vbQuestion + vbYesNo) <> vbYes) Then
                Return
            End If
        End If

        Form2.Form2_Load(sender, e)
        Dim row As Integer
        Dim i As Integer
        Dim last As Integer
        ' row equals last, so the loop walks the current cell down to the last grid row.
        row = Form2.DataGridView1.Rows.Count - 1
        last = Form2.DataGridView1.Rows.Count - 1
        For i = 0 To last
            Form2.DataGridView1.CurrentCell = Form2.DataGridView1.Item(0, i)
            Form2.DataGridView1.Select()
            If (i = row) Then
                Exit For
            End If
        Next
        Form2.DataGridView1.Rows(row).Selected = True

        Me.DialogResult = DialogResult.OK
        Close()
    End Sub
    Private Function SaveRecords() As Boolean
        Try
            ' Validate and EndEdit commit pending edits to the row before Update sends it.
            Me.Validate()
            Me.BindingSource1.EndEdit()
            Tbl_customerTableAdapter1.Update(Me.Customer_vbDataSet1.tbl_customer)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
End Class
