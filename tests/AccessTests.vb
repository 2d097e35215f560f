' The Access tab, through the stand-in in stubs/OleDb.vb, on a SQLite file that the test makes,
' with a table and a column whose names SQL takes only in brackets.
Public Class AccessTests
    Inherits FormTests

    ''' <summary>
    ''' The file has a fixed name in the temp folder, and each test's constructor deletes and
    ''' rebuilds it; the assembly attribute in MySqlTests turns off parallel runs, so no two tests
    ''' touch it at once.
    ''' </summary>
    Private ReadOnly File As String = IO.Path.Combine(IO.Path.GetTempPath(), "testmysql-access.db")
    ''' <summary>
    ''' The tests' own ODBC string for seeding and checking the file directly; it leaves out the
    ''' NoCreat=1 that the form's connection adds, so Execute can create the file again after the
    ''' delete.
    ''' </summary>
    Private ReadOnly Database As String = "DRIVER={SQLite3};Database=" & File & ";"

    Public Sub New()
        ' IO.File.Delete raises no error when the file is absent, so the first run works, and
        ' every test starts from the same two rows.
        IO.File.Delete(File)
        ' The brackets are needed because the table name holds a space and order is an SQL
        ' keyword; the second row's date is NULL.
        Execute(Database, "CREATE TABLE [office goods] ([order] INTEGER, title TEXT, made DATE)",
                "INSERT INTO [office goods] VALUES (1, 'Chair', '2020-01-02'), (2, 'Table', NULL)")
    End Sub

    ''' <summary>
    ''' The Access tab is selected before the path is typed and the button clicked.
    ''' </summary>
    Private Sub Connect(ByVal path As String)
        Form.TabControl2.SelectedTab = Form.TabPage5
        Form.txtboxPathToAccess.Text = path
        Form.btnConnectToAccess.PerformClick()
    End Sub

    Private Sub SelectGoods()
        Connect(File)
        SelectTable("office goods")
    End Sub

    <Fact>
    Public Sub ConnectShowsTablesColumnsAndTypes()
        Connect(File)
        Assert.Contains("Соединение прошло удачно.", Form.txtboxConnectionString.Text)
        Assert.Contains("Процедура заполнения полей прошла удачно", Form.txtboxConnectionString.Text)
        ' INTEGER, TEXT and DATE give type codes 3, 130 and 7 in TypeCode, and the tree is
        ' expected to show them as int, txt and date.
        AssertTableShown("office goods", {"order", "title", "made"}, {"int", "txt", "date"})
    End Sub

    <Fact>
    Public Sub ConnectToAMissingFileLogsTheErrorAndMakesNoFile()
        Dim missing As String = IO.Path.Combine(IO.Path.GetTempPath(), "testmysql-missing.db")
        Connect(missing)
        Assert.Contains("Соединение не осущесвилось!", Form.txtboxConnectionString.Text)
        ' With NoCreat=1 the open of an absent file fails inside ODBC, and the log carries the
        ' exception's type name.
        Assert.Contains("OdbcException", Form.txtboxConnectionString.Text)
        Assert.False(IO.File.Exists(missing))
    End Sub

    <Fact>
    Public Sub SelectingATableFillsTheGrid()
        SelectGoods()
        Assert.Equal("made", Form.dgvValues.Columns(2).Name)
        Assert.Equal("Table", Form.dgvValues.Rows(1).Cells("title").Value)
        ' The text '2020-01-02' in a DATE column must reach the grid as a Date value, not as a
        ' string.
        Assert.Equal(New Date(2020, 1, 2), Form.dgvValues.Rows(0).Cells("made").Value)
    End Sub

    <Fact>
    Public Sub EditingACellUpdatesTheRowItStandsIn()
        SelectGoods()
        ' Grid row 1 is the second insert, order 2; the second assertion checks that row 1 was
        ' left alone.
        EditCell(1, "title", "Desk")
        Assert.Equal("Desk", Scalar(Database, "SELECT title FROM [office goods] WHERE [order] = 2"))
        Assert.Equal("Chair", Scalar(Database, "SELECT title FROM [office goods] WHERE [order] = 1"))
    End Sub

    <Fact>
    Public Sub EditingAnAddedRowInsertsIt()
        SelectGoods()
        ' Rows.Add returns the new row's index, so the edit lands on a row that has no match in
        ' the table.
        EditCell(Form.dgvValues.Rows.Add(), "title", "Lamp")
        Assert.Equal(1, CInt(Scalar(Database, "SELECT COUNT(*) FROM [office goods] WHERE title = 'Lamp'")))
    End Sub

    <Fact>
    Public Sub CloseEndsTheSession()
        Connect(File)
        Form.btnCloseConnect.PerformClick()
        Assert.Contains("Закрытие прошло удачно." & vbNewLine, Form.txtboxConnectionString.Text)
    End Sub
End Class
