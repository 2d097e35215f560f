' What the tests of both tabs share: their own SQL beside the program's.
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
End Module

' The program's window, shown for a test and closed after it.
Public MustInherit Class FormTests
    Implements IDisposable

    Protected ReadOnly Form As New TestMySql.MySQLConnection

    Protected Sub New()
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.btnCloseConnect.PerformClick()
        Form.Dispose()
    End Sub

    ' The tree holds the table with its columns, each with its type, and the list holds the table.
    Protected Sub AssertTableShown(ByVal table As String, ByVal columns As String(), ByVal types As String())
        Dim node As TreeNode = Form.trvStructure.Nodes(table)
        Assert.Equal(columns, node.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal(types, node.Nodes.Cast(Of TreeNode).Select(Function(n) n.Nodes(0).Text))
        Assert.True(Form.lstvTables.Items.ContainsKey(table))
    End Sub

    ' The list raises no SelectedIndexChanged while its tab is hidden.
    Protected Sub SelectTable(ByVal table As String)
        Form.TabControl1.SelectedTab = Form.tabValuesInTables
        Form.lstvTables.Items(table).Selected = True
    End Sub

    Protected Sub EditCell(ByVal row As Integer, ByVal column As String, ByVal value As String)
        Form.dgvValues.CurrentCell = Form.dgvValues.Rows(row).Cells(column)
        Form.dgvValues.BeginEdit(False)
        Form.dgvValues.EditingControl.Text = value
        Form.dgvValues.EndEdit()
    End Sub
End Class
