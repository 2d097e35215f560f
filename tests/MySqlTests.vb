<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The MySQL tab against the MariaDB database and user that tests/run.sh creates.
Public Class MySqlTests
    Inherits FormTests

    ''' <summary>
    ''' The tests' own connection string; its OPTION and CHARSET match what Connect types into the
    ''' access box, so both sides read text in the same encoding.
    ''' </summary>
    Private Const Driver As String = "DRIVER={MariaDB Unicode};SERVER=localhost;DATABASE=testmysql;UID=tester;PASSWORD=tester;OPTION=3;CHARSET=cp1251;"

    Public Sub New()
        ' Dropping and recreating the table restarts AUTO_INCREMENT, so Ivan always has id 1 and
        ' Olga id 2, which later tests rely on.
        Execute(Driver, "DROP TABLE IF EXISTS people",
                "CREATE TABLE people (id INT AUTO_INCREMENT PRIMARY KEY, name VARCHAR(50), city VARCHAR(50))",
                "INSERT INTO people (name, city) VALUES ('Ivan', 'Moscow'), ('Olga', 'Kazan')")
    End Sub

    ''' <summary>
    ''' No server is typed; the connect test still expects SERVER=localhost in the logged string.
    ''' </summary>
    Private Sub Connect(ByVal password As String)
        Form.txtboxDriverToMySQL.Text = "{MariaDB Unicode}"
        Form.txtboxBDToMySQL.Text = "testmysql"
        Form.txtboxUserToMySQL.Text = "tester"
        Form.txtboxPassToMySQL.Text = password
        ' The option and the charset go into one box, so the form's string ends the way Driver
        ' does.
        Form.txtboxAccessToMySQL.Text = "3;CHARSET=cp1251"
        Form.btnConnectToMySQL.PerformClick()
    End Sub

    Private Sub SelectPeople()
        Connect("tester")
        SelectTable("people")
    End Sub

    <Fact>
    Public Sub ConnectShowsTablesColumnsAndTypes()
        Connect("tester")
        Dim log As String = Form.txtboxConnectionString.Text
        ' The check stops before PASSWORD, so it does not depend on how the password is logged.
        Assert.Contains("DRIVER={MariaDB Unicode};SERVER=localhost;DATABASE=testmysql;UID=tester;", log)
        Assert.Contains("Соединение прошло удачно.", log)
        ' MariaDB reports INT as int(11), with its display width.
        AssertTableShown("people", {"id", "name", "city"}, {"int(11)", "varchar(50)", "varchar(50)"})
    End Sub

    <Fact>
    Public Sub ConnectWithWrongPasswordLogsTheError()
        Connect("wrong")
        Assert.Contains("Access denied", Form.txtboxConnectionString.Text)
        Assert.Contains("Соединение не осущесвилось!", Form.txtboxConnectionString.Text)
        ' A failed connect must leave the structure tree empty.
        Assert.Empty(Form.trvStructure.Nodes)
    End Sub

    <Fact>
    Public Sub SelectingATableFillsTheGrid()
        SelectPeople()
        Assert.Equal("city", Form.dgvValues.Columns(2).Name)
        Assert.Equal("Olga", Form.dgvValues.Rows(1).Cells("name").Value)
        Assert.Equal(1, Form.dgvValues.Rows(0).Cells("id").Value)
    End Sub

    <Fact>
    Public Sub EditingACellUpdatesTheRowItStandsIn()
        SelectPeople()
        ' A Cyrillic value checks that text passes through cp1251 both ways.
        EditCell(1, "city", "Тверь")
        ' The logged UPDATE must find the row by its old id and name; being a Contains check, it
        ' leaves the rest of the statement open.
        Assert.Contains("WHERE `id`=2 AND `name`='Olga'", Form.txtboxConnectionString.Text)
        Assert.Equal("Тверь", Scalar(Driver, "SELECT city FROM people WHERE id = 2"))
        Assert.Equal("Moscow", Scalar(Driver, "SELECT city FROM people WHERE id = 1"))
    End Sub

    <Fact>
    Public Sub EditingAnAddedRowInsertsIt()
        SelectPeople()
        ' The id cell stays empty on the new row, so AUTO_INCREMENT gives it a number.
        EditCell(Form.dgvValues.Rows.Add(), "name", "Анна")
        Assert.Equal(1, CInt(Scalar(Driver, "SELECT COUNT(*) FROM people WHERE name = 'Анна'")))
    End Sub

    <Fact>
    Public Sub CloseEndsTheSession()
        Connect("tester")
        Form.btnCloseConnect.PerformClick()
        Assert.Contains("Закрытие прошло удачно." & vbNewLine, Form.txtboxConnectionString.Text)
        ' Closed is expected in the log after the close message, and vbNewLine above checks that
        ' the message ends its line.
        Assert.Contains("Closed", Form.txtboxConnectionString.Text)
    End Sub
End Class
