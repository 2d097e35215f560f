Imports System.Text
Imports System.Data.Odbc
Imports System.Data.OleDb


''' <summary>
''' Shared data-access layer that works against either a MySQL server over ODBC or an Access
''' database over OleDb, and fills WinForms TreeView, ListView and DataGridView controls from it.
''' One of the two Connect functions must succeed first. Each later call branches on ConnectionType
''' and reuses the module-level connection and command that connect call created. CloseConnect
''' resets the type to 0, after which the other functions skip their database work and still return
''' True. Every public operation reports through a ByRef status string (connection state, executed
''' SQL or exception text) and returns False instead of throwing. Table and column names go through
''' QuoteName for the active dialect, while values and WHERE conditions are spliced in as raw SQL
''' text.
''' </summary>
Module AConnectionsModule
    ''' <summary>
    ''' Selects the active back end: 0 means none (the Byte default and the value after
    ''' CloseConnect), 1 means MySQL over ODBC, 2 means Access over OleDb. The connect functions set
    ''' it only after everything inside their Try succeeds.
    ''' </summary>
    Public ConnectionType As Byte

    ''' <summary>
    ''' Each successful or failed ConnectToBDMySQL call replaces this pair. The command stays bound
    ''' to that connection and is reused for every MySQL statement, so each reader has to be closed
    ''' before the next ExecuteReader.
    ''' </summary>
    Public MySQLConnection As OdbcConnection
    Public MySQLCommand As OdbcCommand

    ''' <summary>
    ''' Access counterpart of the MySQL pair, replaced by each ConnectToBDAccess call and reused for
    ''' every Access statement.
    ''' </summary>
    Public AccessConnection As OleDbConnection
    Public AccessCommand As OleDbCommand

    ''' <summary>
    ''' Encoding instances are created once, when the module loads. Cdos and Cwin are the pair the
    ''' converters below use.
    ''' </summary>
    Public Cdos As Encoding = Encoding.GetEncoding(866)
    Public Cwin As Encoding = Encoding.GetEncoding(1251)
    Public Cascii As Encoding = Encoding.ASCII
    Public Cunicode As Encoding = Encoding.Unicode
    Public Cutf8 As Encoding = Encoding.UTF8
    Public Ckoi8r As Encoding = Encoding.GetEncoding("koi8-r")
    Public Cdefault As Encoding = Encoding.Default

    ''' <summary>
    ''' Encodes the text to code page 866 bytes, then decodes those same bytes as code page 1251.
    ''' Each character therefore becomes the 1251 character with the same byte value, and characters
    ''' missing from 866 first pass through the encoder's fallback.
    ''' </summary>
    Function DosToWin(ByVal s As String) As String
        Return Cwin.GetString(Cdos.GetBytes(s))
    End Function

    ''' <summary>
    ''' Returns the code page 866 bytes themselves, not a decoded string.
    ''' </summary>
    Function WinToDos(ByVal s As String) As Byte()
        Return Cdos.GetBytes(s)
    End Function

    ''' <summary>
    ''' Returns False when the upper-cased base type name is one of the listed numeric MySQL types,
    ''' and True for anything else, including an empty string.
    ''' </summary>
    Function CheckValues(ByVal TypeValue As String) As Boolean
        TypeValue = UCase(TypeValue)
        ' Drops everything from the first parenthesis on. For example, "int(11) unsigned" becomes
        ' "INT" and returns False, while "varchar(255)" becomes "VARCHAR" and returns True.
        If InStr(TypeValue, "(", CompareMethod.Text) > 0 Then TypeValue = Left(TypeValue, InStr(TypeValue, "(", CompareMethod.Text) - 1)
        Select Case TypeValue
            Case "INT" : Return False
            Case "TINYINT" : Return False
            Case "BIT" : Return False
            Case "BOOL " : Return False
            Case "MEDIUMINT" : Return False
            Case "INT" : Return False
            Case "INTEGER" : Return False
            Case "BIGINT" : Return False
            Case "FLOAT" : Return False
            Case "DOUBLE" : Return False
            Case "DOUBLE PRECISION" : Return False
            Case "REAL" : Return False
            Case Else : Return True
        End Select
    End Function


    ''' <summary>
    ''' Maps the integer DATA_TYPE codes from the OleDb column schema to short labels shown in the
    ''' tree. When two cases match the same value, Select Case takes the first one, and any unlisted
    ''' code yields "".
    ''' </summary>
    Function TypeAccessToString(ByVal TypeValue As Integer) As String
        Select Case TypeValue
            Case 2 : Return "int"
            Case 3 : Return "int"
            Case 4 : Return "int"
            Case 5 : Return "int"
            Case 6 : Return "int"
            Case 7 : Return "date"
            Case 7 : Return "int"
            Case 72 : Return "int"
            Case 11 : Return "byl"
            Case 130 : Return "txt"
            Case 128 : Return "ole"
            Case 131 : Return "int"
            Case Else : Return ""

        End Select
    End Function

    ' A table or column name as SQL takes it even with a space or a reserved word: `name` for MySQL, [name] for Access.
    Function QuoteName(ByVal Name As String) As String
        ' Any embedded backtick is doubled, so a`b becomes `a``b`. Every ConnectionType other than
        ' 1, including 0, gets the bracket form.
        If ConnectionType = 1 Then Return "`" + Name.Replace("`", "``") + "`"
        Return "[" + Name + "]"
    End Function

    ''' <summary>
    ''' Prepends a separator line and the new text, so the newest entry stays at the top of the box
    ''' and older entries move down.
    ''' </summary>
    Public Sub AddToLog(ByVal LogTextBox As TextBox, ByVal StringAddToLog As String)
        LogTextBox.Text = "-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------" & vbNewLine & _
                           StringAddToLog & vbNewLine & _
                           LogTextBox.Text
    End Sub

    ''' <summary>
    ''' Joins the parts as-is into "Provider=...;User ID=...;Password=...;Data Source=...;Mode=...;"
    ''' without quoting any value.
    ''' </summary>
    Public Function StringConnectToBDAccess(ByVal tProvider As String, ByVal tUserID As String, ByVal tPassword As String, ByVal tDataSource As String, ByVal tMode As String) As String
        StringConnectToBDAccess = "Provider=" + tProvider + ";User ID=" + tUserID + ";Password=" + tPassword + ";Data Source=" + tDataSource + ";Mode=" + tMode + ";"
    End Function

    ''' <summary>
    ''' Opens a new Access connection, binds the shared Access command to it, and on success
    ''' switches ConnectionType to 2. On failure it returns False with the exception text and leaves
    ''' ConnectionType untouched.
    ''' </summary>
    Public Function ConnectToBDAccess(ByVal MyConnectionString As String, ByRef StatusConnection As String) As Boolean
        Try
            AccessConnection = New OleDbConnection(MyConnectionString)
            AccessCommand = New OleDbCommand
            AccessCommand.Connection = AccessConnection

            ' Open is the step that can fail. Because the globals were already replaced above, a
            ' failed call still leaves AccessConnection pointing at the unopened connection.
            AccessConnection.Open()
            StatusConnection = "Connection State::" & AccessConnection.State.ToString

            ' Set last, so ConnectionType 2 implies the open succeeded.
            ConnectionType = 2
            Return True
        Catch myerror As OleDbException
            StatusConnection = myerror.ToString
            Return False
        Catch myerror As Exception
            StatusConnection = myerror.ToString
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds "DRIVER=...;SERVER=...;DATABASE=...;UID=...;PASSWORD=...;OPTION=...;" from the raw
    ''' parts.
    ''' </summary>
    Public Function StringConnectToBDMySQL(ByVal tDriver As String, ByVal tServer As String, ByVal tDB As String, ByVal tUID As String, ByVal tPass As String, ByVal tOpt As String) As String
        StringConnectToBDMySQL = "DRIVER=" + tDriver + ";SERVER=" + tServer + ";DATABASE=" + tDB + ";UID=" + tUID + ";PASSWORD=" + tPass + ";OPTION=" + tOpt + ";"
    End Function
    ''' <summary>
    ''' Opens the ODBC connection, binds the shared MySQL command, and sets the session character
    ''' set before marking ConnectionType as 1.
    ''' </summary>
    Public Function ConnectToBDMySQL(ByVal MyConnectionString As String, ByRef StatusConnection As String) As Boolean
        Try
            MySQLConnection = New OdbcConnection(MyConnectionString)
            MySQLCommand = New OdbcCommand
            MySQLCommand.Connection = MySQLConnection

            MySQLConnection.Open()
            StatusConnection = "Connection State::" & MySQLConnection.State.ToString

            MySQLCommand.CommandType = CommandType.Text
            ' Runs on the freshly opened connection, so the server exchanges text in cp1251 for
            ' this session. If this statement fails, the connection stays open but ConnectionType
            ' is not changed.
            MySQLCommand.CommandText = "SET CHARACTER SET cp1251"
            MySQLCommand.ExecuteNonQuery()

            ConnectionType = 1
            Return True
        Catch myerror As OdbcException
            StatusConnection = myerror.ToString
            Return False
        Catch myerror As Exception
            StatusConnection = myerror.ToString
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Closes whichever connection ConnectionType names and reports its new state, typically
    ''' "Closed". With type 0 nothing is closed, yet the call still returns True.
    ''' </summary>
    Public Function CloseConnect(ByRef StatusConnection As String) As Boolean
        Try

            Select Case ConnectionType
                Case 1 : MySQLConnection.Close() : StatusConnection = MySQLConnection.State.ToString()
                Case 2 : AccessConnection.Close() : StatusConnection = AccessConnection.State.ToString()

            End Select
            ' Reached only when Close did not throw. After a failed Close the module still treats
            ' the old connection as active.
            ConnectionType = 0
            Return True
        Catch myerror As OdbcException
            StatusConnection = myerror.ToString
            Return False
        Catch myerror As OleDbException
            StatusConnection = myerror.ToString
            Return False
        Catch myerror As Exception
            StatusConnection = myerror.ToString
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Rebuilds the schema tree and the table list from the active connection. Each table node is
    ''' keyed by the table name, with image 0 and Tag "Table". Each column is a child keyed "table,
    ''' column" with image 1. Each column also gets a grandchild keyed "table, column, data type"
    ''' whose text is the type.
    ''' </summary>
    Public Function TablesToList(ByRef StatusConnection As String, ByVal TreeViewList As System.Windows.Forms.TreeView, ByVal DataListView As System.Windows.Forms.ListView) As Boolean

        ' Both controls are cleared before the Try, so they stay empty if reading the schema
        ' fails.
        TreeViewList.Nodes.Clear()
        DataListView.Clear()

        Try
            Select Case ConnectionType
                Case 1
                    '--------------------------------------------------------------MySQL---------MySQL------------MySQL---------------------------------------------
                    MySQLCommand.CommandType = CommandType.Text
                    MySQLCommand.CommandText = "SHOW TABLE STATUS"
                    ' For MySQL, StatusConnection is ByRef and is appended to, so the caller's
                    ' previous text is kept and every executed statement is added after it.
                    StatusConnection += "SHOW TABLE STATUS, "

                    Dim res As OdbcDataReader = MySQLCommand.ExecuteReader

                    While res.Read
                        ' The first column of SHOW TABLE STATUS is the table name; it serves as
                        ' both the node key and its text.
                        TreeViewList.Nodes.Add(res.GetString(0), res.GetString(0), 0, 0)

                        TreeViewList.Nodes(res.GetString(0)).Tag = "Table"
                        DataListView.Items.Add(res.GetString(0), res.GetString(0), 0)
                    End While

                    ' The tables reader must be closed before the same command runs DESCRIBE for
                    ' each table.
                    res.Close()

                    For i = 0 To TreeViewList.Nodes.Count - 1
                        MySQLCommand.CommandType = CommandType.Text
                        MySQLCommand.CommandText = "DESCRIBE " + QuoteName(TreeViewList.Nodes(i).Text)
                        StatusConnection += "DESCRIBE " + TreeViewList.Nodes(i).Text + ", "
                        res = MySQLCommand.ExecuteReader
                        While res.Read
                            ' Column nodes are found through the parent's key, so keys must be
                            ' unique. A table named "a, b" could clash with column keys only
                            ' inside its own subtree.
                            TreeViewList.Nodes.Item(TreeViewList.Nodes(i).Text).Nodes.Add(TreeViewList.Nodes(i).Text + ", " + res.GetString(0), res.GetString(0), 1, 1)
                            ' DESCRIBE's second field is the column type as the server spells it,
                            ' for example "int(11)" or "varchar(255)".
                            TreeViewList.Nodes.Item(TreeViewList.Nodes(i).Text).Nodes.Item(TreeViewList.Nodes(i).Text + ", " + res.GetString(0)).Nodes.Add(TreeViewList.Nodes(i).Text + ", " + res.GetString(0) + ", data type", res.GetString(1), 1, 1)
                        End While

                        res.Close()
                    Next

                    '----------------------------------------------------------MySQL------------END------MySQL-----------------------------MySQL---------------------------
                    '--------------------------------------------------------------Access---------Access------------Access-----------------------------------------------
                Case 2
                    ' The restriction array is catalog, schema, table name and table type. Only
                    ' the type is filtered here, to "Table".
                    Dim AccessTablesSchema As DataTable = AccessConnection.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "Table"})
                    Dim AccessFieldsSchema As DataTable

                    For cTables = 0 To AccessTablesSchema.Rows.Count - 1
                        TreeViewList.Nodes.Add(AccessTablesSchema.Rows.Item(cTables).Item("Table_Name").ToString(), AccessTablesSchema.Rows.Item(cTables).Item("Table_Name").ToString(), 0, 0)

                        TreeViewList.Nodes(AccessTablesSchema.Rows.Item(cTables).Item("Table_Name").ToString()).Tag = "Table"
                        DataListView.Items.Add(AccessTablesSchema.Rows.Item(cTables).Item("Table_Name").ToString(), AccessTablesSchema.Rows.Item(cTables).Item("Table_Name").ToString(), 0)
                        'Columns

                        AccessFieldsSchema = AccessConnection.GetOleDbSchemaTable(OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, AccessTablesSchema.Rows.Item(cTables).Item("Table_Name").ToString(), Nothing})

                        ' The column schema is fetched per table by putting the table name in the
                        ' third restriction slot. It lists each column with its COLUMN_NAME and
                        ' numeric DATA_TYPE.
                        For cFields = 0 To AccessFieldsSchema.Rows.Count - 1

                            TreeViewList.Nodes.Item(AccessTablesSchema.Rows.Item(cTables).Item("Table_Name").ToString()).Nodes.Add(AccessTablesSchema.Rows.Item(cTables).Item("Table_Name").ToString() + ", " + AccessFieldsSchema.Rows.Item(cFields).Item("COLUMN_NAME").ToString(), AccessFieldsSchema.Rows.Item(cFields).Item("COLUMN_NAME").ToString(), 1, 1)
                            ' The DATA_TYPE cell is an Object passed to an Integer parameter,
                            ' relying on Visual Basic's implicit conversion, and is then turned
                            ' into a short label by TypeAccessToString.
                            TreeViewList.Nodes.Item(AccessTablesSchema.Rows.Item(cTables).Item("Table_Name").ToString()).Nodes.Item(AccessTablesSchema.Rows.Item(cTables).Item("Table_Name").ToString() + ", " + AccessFieldsSchema.Rows.Item(cFields).Item("COLUMN_NAME").ToString()).Nodes.Add(AccessTablesSchema.Rows.Item(cTables).Item("Table_Name").ToString() + ", " + AccessFieldsSchema.Rows.Item(cFields).Item("COLUMN_NAME").ToString() + ", data type", TypeAccessToString(AccessFieldsSchema.Rows.Item(cFields).Item("DATA_TYPE")), 1, 1)
                        Next

                    Next
                    ' Unlike the MySQL branch, Access overwrites the caller's status with a fixed
                    ' message instead of appending.
                    StatusConnection = ("Получение полей завершено")
            End Select
            Return True
        Catch myerror As OdbcException
            StatusConnection = myerror.ToString
            Return False
        Catch myerror As OleDbException
            StatusConnection = myerror.ToString
            Return False
        Catch myerror As Exception
            StatusConnection = myerror.ToString
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Loads every row of TableName into the grid. It first builds one grid column per table
    ''' column, named after it, then runs a SELECT listing those same columns in the same order, so
    ''' reader field i always lands in grid cell i.
    ''' </summary>
    Public Function AddValuesToValuesTable(ByRef StatusConnection As String, ByVal dgvValues As System.Windows.Forms.DataGridView, ByVal TableName As String) As Boolean
        Dim DSSQL As String = ""
        Try
            Select Case ConnectionType
                Case 1
                    '-------------------------------------------------------------MySQL--------------------MySQL-----------MySQL----------------------------------------------------
                    MySQLCommand.CommandType = CommandType.Text
                    ' DESCRIBE returns one row per column, with the column name in field 0.
                    MySQLCommand.CommandText = "DESCRIBE " + QuoteName(TableName)
                    Dim res As OdbcDataReader = MySQLCommand.ExecuteReader
                    ' Setting ColumnCount to 0 removes all existing columns and rows, so no data
                    ' from a previous table survives.
                    dgvValues.ColumnCount = 0

                    DSSQL = "SELECT "
                    While res.Read
                        dgvValues.ColumnCount += 1
                        If dgvValues.ColumnCount > 1 Then DSSQL += ", "
                        dgvValues.Columns(dgvValues.ColumnCount - 1).Name = res.GetString(0)
                        ' Builds the select list as columns are added. For columns id and name
                        ' this yields "SELECT `id`, `name`", completed below to "SELECT `id`,
                        ' `name` FROM `t`".
                        DSSQL += QuoteName(dgvValues.Columns(dgvValues.ColumnCount - 1).Name)
                    End While

                    res.Close()

                    DSSQL += " FROM " + QuoteName(TableName)
                    MySQLCommand.CommandType = CommandType.Text
                    MySQLCommand.CommandText = DSSQL

                    res = MySQLCommand.ExecuteReader

                    ' Resets the grid to one row before filling it.
                    dgvValues.RowCount = 1
                    ' A local counter, not the grid's RowCount, tracks the row being filled.
                    ' Starting it at -1 puts the first record at index 0, while each Rows.Add
                    ' keeps the grid one row ahead.
                    Dim RowCount As Integer = -1
                    While res.Read
                        dgvValues.Rows.Add()
                        RowCount += 1
                        For i = 0 To res.FieldCount - 1
                            ' NULL fields are skipped and leave their cell empty. Every other
                            ' field is stored as the provider's native value.
                            If Not res.IsDBNull(i) Then dgvValues.Rows(RowCount).Cells(i).Value = res.GetValue(i)
                        Next
                    End While

                    res.Close()
                    '-------------------------------------------------------------MySQL----------Ende-----MySQL----------------------------------------------------------

                Case 2
                    '-------------------------------------------------------------Access-------Access---------------Access---------------------------------------------
                    dgvValues.ColumnCount = 0
                    DSSQL = "SELECT "
                    Dim AccessFieldsSchema As DataTable
                    ' For Access the column list comes from the OleDb column schema rather than a
                    ' query, restricted to this table by name.
                    AccessFieldsSchema = AccessConnection.GetOleDbSchemaTable(OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, TableName, Nothing})
                    dgvValues.ColumnCount = 0
                    For i = 0 To AccessFieldsSchema.Rows.Count - 1
                        dgvValues.ColumnCount += 1
                        If dgvValues.ColumnCount > 1 Then DSSQL += ", "
                        dgvValues.Columns(dgvValues.ColumnCount - 1).Name = AccessFieldsSchema.Rows.Item(i).Item("COLUMN_NAME").ToString()
                        DSSQL += QuoteName(dgvValues.Columns(dgvValues.ColumnCount - 1).Name)
                    Next

                    DSSQL += " FROM " + QuoteName(TableName)

                    AccessCommand.CommandType = CommandType.Text
                    AccessCommand.CommandText = DSSQL
                    Dim res As OleDbDataReader = AccessCommand.ExecuteReader()

                    dgvValues.RowCount = 1
                    Dim RowCount As Integer = -1
                    While res.Read
                        dgvValues.Rows.Add()
                        RowCount += 1
                        For i = 0 To res.FieldCount - 1
                            If Not res.IsDBNull(i) Then dgvValues.Rows(RowCount).Cells(i).Value = res.GetValue(i)
                        Next
                    End While
                    res.Close()

                    '--------------------------------------------------------------Access-----------Ende-----Access------------------------------------------------------------
            End Select

            ' On success the status is the SELECT that was run. It stays "" when ConnectionType is
            ' 0.
            StatusConnection = DSSQL

            Return True
        Catch myerror As OdbcException
            ' On failure the partial statement prefixes the error. If DESCRIBE itself fails, DSSQL
            ' is still "", so the message starts with ", ".
            StatusConnection = DSSQL + ", " + myerror.ToString
            Return False
        Catch myerror As OleDbException
            StatusConnection = DSSQL + ", " + myerror.ToString
            Return False
        Catch myerror As Exception
            StatusConnection = DSSQL + ", " + myerror.ToString
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Inserts one value into one column of TableName. ValueToTable goes into the SQL exactly as
    ''' given, so text must arrive already quoted: "t", "name" and "'Bob'" give INSERT INTO `t`
    ''' (`name`) VALUES ('Bob') on MySQL, or [t] and [name] on Access.
    ''' </summary>
    Public Function AddNewValuesToTable(ByRef StatusConnection As String, ByVal ValueToTable As String, ByVal ColumnName As String, ByVal TableName As String) As Boolean
        Dim DSSQL As String = ""
        Try

            Select Case ConnectionType
                Case 1
                    '-------------------------------------------------------------MySQL-------------MySQL----------MySQL------------------------------------------------------
                    MySQLCommand.CommandType = CommandType.Text
                    MySQLCommand.CommandText = "INSERT INTO " + QuoteName(TableName) + " (" + QuoteName(ColumnName) + ") VALUES (" + ValueToTable + ")"

                    ' Captured before execution, so the error message can show the statement that
                    ' failed.
                    DSSQL = MySQLCommand.CommandText
                    MySQLCommand.ExecuteNonQuery()
                    StatusConnection = MySQLCommand.CommandText
                    '---------------------------------------------------------------MySQL-----------Ende-----MySQL-----------------------------------------------------------
                Case 2
                    '--------------------------------------------------------------Access-----------Access---------Access-----------------------------------------------------
                    AccessCommand.CommandType = CommandType.Text
                    AccessCommand.CommandText = "INSERT INTO " + QuoteName(TableName) + " (" + QuoteName(ColumnName) + ") VALUES (" + ValueToTable + ")"

                    DSSQL = AccessCommand.CommandText
                    AccessCommand.ExecuteNonQuery()
                    StatusConnection = AccessCommand.CommandText
                    '---------------------------------------------------------------Access----------Ende--Access--------------------------------------------------------------
            End Select
            ' With ConnectionType 0 no branch runs, and the caller's StatusConnection is returned
            ' unchanged.
            Return True
        Catch myerror As OdbcException
            StatusConnection = DSSQL + ", " + myerror.ToString
            Return False
        Catch myerror As OleDbException
            StatusConnection = DSSQL + ", " + myerror.ToString
            Return False
        Catch myerror As Exception
            StatusConnection = DSSQL + ", " + myerror.ToString
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sets one column to a raw SQL value in every row matching idString. idString is used verbatim
    ''' as the WHERE condition; for example "id=3" gives UPDATE [t] SET [name]='Bob' WHERE id=3 on
    ''' Access.
    ''' </summary>
    Public Function UpdateValuesToTable(ByRef StatusConnection As String, ByVal ValueToTable As String, ByVal ColumnName As String, ByVal TableName As String, ByVal idString As String) As Boolean
        Dim DSSQL As String = ""
        Try
            Select Case ConnectionType
                Case 1
                    '-----------------------------------------------------------MySQL---------MySQL-------MySQL------------------------------------------------------------
                    MySQLCommand.CommandType = CommandType.Text
                    MySQLCommand.CommandText = "UPDATE " + QuoteName(TableName) + " SET " + QuoteName(ColumnName) + "=" + ValueToTable + " WHERE " + idString

                    DSSQL = MySQLCommand.CommandText
                    MySQLCommand.ExecuteNonQuery()
                    '-------------------------------------------------------------MySQL-----------Ende-----MySQL---------------------------------------------------------
                Case 2
                    '-------------------------------------------------------------Access----------Access-------Access----------------------------------------------------
                    AccessCommand.CommandType = CommandType.Text
                    AccessCommand.CommandText = "UPDATE " + QuoteName(TableName) + " SET " + QuoteName(ColumnName) + "=" + ValueToTable + " WHERE " + idString

                    DSSQL = AccessCommand.CommandText
                    AccessCommand.ExecuteNonQuery()
                    '-------------------------------------------------------------Access---------Ende-----Access---------------------------------------------------------
            End Select

            ' The status is always overwritten here, so with ConnectionType 0 the caller gets ""
            ' back even though nothing ran.
            StatusConnection = DSSQL
            Return True
        Catch myerror As OdbcException
            StatusConnection = DSSQL + ", " + myerror.ToString
            Return False
        Catch myerror As OleDbException
            StatusConnection = DSSQL + ", " + myerror.ToString
            Return False
        Catch myerror As Exception
            StatusConnection = DSSQL + ", " + myerror.ToString
            Return False
        End Try
    End Function

End Module
