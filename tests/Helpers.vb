' What the tests of both tabs share: their own SQL beside the program's, and a cell edited as a user edits it.
Module Helpers

    Sub Execute(ByVal connectionString As String, ByVal ParamArray sql As String())
        Using connection As New OdbcConnection(connectionString)
            connection.Open()
            For Each statement In sql
                Call New OdbcCommand(statement, connection).ExecuteNonQuery()
            Next
        End Using
    End Sub

    Function Scalar(ByVal connectionString As String, ByVal sql As String) As Object
        Using connection As New OdbcConnection(connectionString)
            connection.Open()
            Return New OdbcCommand(sql, connection).ExecuteScalar()
        End Using
    End Function

    Sub EditCell(ByVal form As TestMySql.MySQLConnection, ByVal row As Integer, ByVal column As String, ByVal value As String)
        form.dgvValues.CurrentCell = form.dgvValues.Rows(row).Cells(column)
        form.dgvValues.BeginEdit(False)
        form.dgvValues.EditingControl.Text = value
        form.dgvValues.EndEdit()
    End Sub
End Module
