''' <summary>
''' A Windows Forms screen for browsing and editing tables in a MySQL or Access database. Either
''' connect button builds and logs a connection string, opens the connection, and fills the
''' structure tree and the table list. Picking a table loads its rows into the grid. Finishing a
''' cell edit writes that one value back as an insert or an update and then reloads the grid. Two
''' pieces of state are shared across the handlers: the selected table's name, kept in the list
''' view's Tag, and a flag set by RowsAdded, which decides between insert and update.
''' </summary>
Public Class MySQLConnection
    ''' <summary>
    ''' Last connection string built by either connect button; it is echoed to the log before the
    ''' connection is tried.
    ''' </summary>
    Dim ConnectionString As String
    ''' <summary>
    ''' True once the grid raises RowsAdded since the last reset; the next committed cell edit then
    ''' becomes an insert instead of an update, whichever row it is in.
    ''' </summary>
    Dim DataGridViewRowsAdded As Boolean

    ''' <summary>
    ''' Finds the column's data-type node by the composite keys TablesToList is expected to create
    ''' and lets CheckValues judge its text; callers treat True as "quote this value". For table
    ''' users and column name, the path is users → "users, name" → "users, name, data type". A
    ''' missing node makes the indexer return Nothing.
    ''' </summary>
    Private Function ReturnTypeOfTrv(ByVal TableName As String, ByVal ColumnName As String, ByVal trvStructure As TreeView) As Boolean
        Return AConnectionsModule.CheckValues(trvStructure.Nodes(TableName).Nodes(TableName + ", " + ColumnName).Nodes(TableName + ", " + ColumnName + ", data type").Text)
    End Function

    Private Sub btnConnectToMySQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnectToMySQL.Click
        ' The six text boxes are passed in a fixed order that must match StringConnectToBDMySQL's
        ' parameter list.
        ConnectionString = AConnectionsModule.StringConnectToBDMySQL(txtboxDriverToMySQL.Text, _
                                                                          txtboxIPToMySQL.Text, _
                                                                          txtboxBDToMySQL.Text, _
                                                                          txtboxUserToMySQL.Text, _
                                                                          txtboxPassToMySQL.Text, _
                                                                          txtboxAccessToMySQL.Text)

        AConnectionsModule.AddToLog(txtboxConnectionString, ConnectionString)

        Dim strState As String
        If AConnectionsModule.ConnectToBDMySQL(ConnectionString, strState) Then
            AConnectionsModule.AddToLog(txtboxConnectionString, "Соединение прошло удачно.")
            AConnectionsModule.AddToLog(txtboxConnectionString, "Строка состояния: " + strState)

            ' The state string is cleared so TablesToList reports only its own queries.
            strState = ""

            If AConnectionsModule.TablesToList(strState, trvStructure, lstvTables) Then
                AConnectionsModule.AddToLog(txtboxConnectionString, "Запросы " + strState + " прошли удачно")
            Else
                AConnectionsModule.AddToLog(txtboxConnectionString, "Запрос не заполнился!")
                AConnectionsModule.AddToLog(txtboxConnectionString, "Строка состояния: " + strState)
            End If
        Else
            AConnectionsModule.AddToLog(txtboxConnectionString, "Соединение не осущесвилось!")
            AConnectionsModule.AddToLog(txtboxConnectionString, "Строка состояния: " + strState)
        End If
        ' A fresh connection starts in update mode, even though filling the views may have raised
        ' RowsAdded.
        DataGridViewRowsAdded = False
    End Sub

    Private Sub btnConnectToAccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnectToAccess.Click
        ConnectionString = AConnectionsModule.StringConnectToBDAccess(txtboxProviderToAccess.Text, _
                                                                      txtboxUserToAccess.Text, _
                                                                      txtboxPassToAccess.Text, _
                                                                      txtboxPathToAccess.Text, _
                                                                      txtboxAccessToAccess.Text)

        AConnectionsModule.AddToLog(txtboxConnectionString, ConnectionString)

        Dim strState As String
        If AConnectionsModule.ConnectToBDAccess(ConnectionString, strState) Then
            AConnectionsModule.AddToLog(txtboxConnectionString, "Соединение прошло удачно.")
            AConnectionsModule.AddToLog(txtboxConnectionString, "Строка состояния: " + strState)

            ' strState still holds the connect message when it is handed to TablesToList.
            If AConnectionsModule.TablesToList(strState, trvStructure, lstvTables) Then
                AConnectionsModule.AddToLog(txtboxConnectionString, "Процедура заполнения полей прошла удачно")
            Else
                AConnectionsModule.AddToLog(txtboxConnectionString, "Запрос не заполнился!")
                AConnectionsModule.AddToLog(txtboxConnectionString, "Строка состояния: " + strState)
            End If
        Else
            AConnectionsModule.AddToLog(txtboxConnectionString, "Соединение не осущесвилось!")
            AConnectionsModule.AddToLog(txtboxConnectionString, "Строка состояния: " + strState)
        End If
        ' Same reset as the MySQL path, so the Access path also starts in update mode.
        DataGridViewRowsAdded = False
    End Sub

    Private Sub btnCloseConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseConnect.Click
        Dim strState As String
        ' Both outcomes log the state string returned by CloseConnect.
        If AConnectionsModule.CloseConnect(strState) Then
            AConnectionsModule.AddToLog(txtboxConnectionString, "Закрытие прошло удачно.")
            AConnectionsModule.AddToLog(txtboxConnectionString, "Строка состояния: " + strState)
        Else
            AConnectionsModule.AddToLog(txtboxConnectionString, "Закрытие не осущесвилось!")
            AConnectionsModule.AddToLog(txtboxConnectionString, "Строка состояния: " + strState)
        End If
    End Sub

    Private Sub trvStructure_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles trvStructure.DoubleClick
        If trvStructure.SelectedNode IsNot Nothing Then
            ' Double-clicking a node starts in-place editing of its label.
            trvStructure.SelectedNode.BeginEdit()
        End If
    End Sub

    Private Sub dgvValues_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvValues.CellEndEdit
        Dim strsql As String

        ' The selected item's Name is copied into Tag so the table name is still known after the
        ' selection changes. If nothing is selected, Tag keeps the previous table.
        If Me.lstvTables.SelectedItems.Count > 0 Then
            Me.lstvTables.Tag = Me.lstvTables.SelectedItems(0).Name
        End If

        ' An empty committed cell writes nothing, and the grid is not reloaded.
        If dgvValues.CurrentCell.Value = Nothing Then
        Else
            If DataGridViewRowsAdded = True Then
                Dim strValue As String = ""
                ' Text-like columns are wrapped in single quotes, with embedded quotes doubled.
                ' For example, O'Brien becomes 'O''Brien'. Other values are sent as their plain
                ' ToString.
                If Not ReturnTypeOfTrv(Me.lstvTables.Tag, Me.dgvValues.Columns(Me.dgvValues.CurrentCellAddress.X).Name, Me.trvStructure) Then
                    strValue = Me.dgvValues.CurrentCell.Value.ToString
                Else
                    strValue = "'" + Me.dgvValues.CurrentCell.Value.ToString.Replace("'", "''") + "'"
                End If

                ' The insert carries only the edited column and its value; AddNewValuesToTable
                ' returns the SQL it ran through strsql.
                If AConnectionsModule.AddNewValuesToTable(strsql, strValue, Me.dgvValues.Columns(Me.dgvValues.CurrentCellAddress.X).Name, Me.lstvTables.Tag) Then
                    AConnectionsModule.AddToLog(txtboxConnectionString, "Запрос на добавление полей: " + strsql + ", прошел удачно")
                    ' strsql is cleared before being reused as TablesToList's state output, so the
                    ' structure refresh starts from an empty string.
                    strsql = ""
                    AConnectionsModule.TablesToList(strsql, trvStructure, Me.lstvTables)
                Else
                    AConnectionsModule.AddToLog(txtboxConnectionString, "Добавление не осущесвилось!")
                    AConnectionsModule.AddToLog(txtboxConnectionString, "Запрос: " + strsql)
                End If
            Else
                ' The row is located by every other non-empty cell in the edited row, joined with
                ' AND; the edited column itself is left out. For example, editing name in a row
                ' with id 5 and city Paris gives QuoteName(id)=5 AND QuoteName(city)='Paris'.
                Dim strWhere As String = ""
                For iii = 0 To Me.dgvValues.ColumnCount - 1
                    If Me.dgvValues.CurrentCellAddress.X <> iii Then
                        If Not Me.dgvValues.Rows(Me.dgvValues.CurrentCellAddress.Y).Cells(iii).Value = Nothing Then
                            ' The separator is added only between terms, so the first match has no
                            ' leading AND.
                            If strWhere <> "" Then
                                strWhere += " AND "
                            End If

                            If Not ReturnTypeOfTrv(Me.lstvTables.Tag, Me.dgvValues.Columns(iii).Name, Me.trvStructure) Then
                                strWhere += AConnectionsModule.QuoteName(Me.dgvValues.Columns(iii).Name) + "=" + Me.dgvValues.Rows(Me.dgvValues.CurrentCellAddress.Y).Cells(iii).Value.ToString
                            Else
                                strWhere += AConnectionsModule.QuoteName(Me.dgvValues.Columns(iii).Name) + "='" + Me.dgvValues.Rows(Me.dgvValues.CurrentCellAddress.Y).Cells(iii).Value.ToString.Replace("'", "''") + "'"
                            End If

                        End If
                    End If
                Next

                Dim strValue As String = ""
                If Not ReturnTypeOfTrv(Me.lstvTables.Tag, Me.dgvValues.Columns(Me.dgvValues.CurrentCellAddress.X).Name, Me.trvStructure) Then
                    strValue = Me.dgvValues.CurrentCell.Value.ToString
                Else
                    strValue = "'" + Me.dgvValues.CurrentCell.Value.ToString.Replace("'", "''") + "'"
                End If

                ' The update sets one column to strValue, limited by strWhere. An empty strWhere
                ' is passed through unchanged when no other cell in the row has a value.
                If AConnectionsModule.UpdateValuesToTable(strsql, strValue, Me.dgvValues.Columns(Me.dgvValues.CurrentCellAddress.X).Name, Me.lstvTables.Tag, strWhere) Then
                    AConnectionsModule.AddToLog(txtboxConnectionString, "Запрос на обновление полей: " + strsql + " прошел удачно")
                    ' After a successful update, strsql is reused as the state output without
                    ' being cleared.
                    AConnectionsModule.TablesToList(strsql, trvStructure, Me.lstvTables)
                Else
                    AConnectionsModule.AddToLog(txtboxConnectionString, "Обновление полей не осуществилось!")
                    AConnectionsModule.AddToLog(txtboxConnectionString, "Запрос: " + strsql)
                End If
            End If

            ' The grid is reloaded from the table whether the write succeeded or failed, so it
            ' shows what the database now holds.
            AConnectionsModule.AddValuesToValuesTable(strsql, Me.dgvValues, Me.lstvTables.Tag)
            ' Cleared after the reload, so any rows the reload adds do not make the next edit an
            ' insert.
            DataGridViewRowsAdded = False
        End If
    End Sub

    Private Sub lstvTables_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstvTables.SelectedIndexChanged
        Dim strState As String

        If Me.lstvTables.SelectedItems.Count > 0 Then
            Me.lstvTables.Tag = Me.lstvTables.SelectedItems(0).Name
        End If

        ' Reloads the grid for the table named in Tag and logs the query or the failure state.
        If AConnectionsModule.AddValuesToValuesTable(strState, Me.dgvValues, Me.lstvTables.Tag) _
            Then
            AConnectionsModule.AddToLog(txtboxConnectionString, "Запрос " + strState + " прошел удачно")
        Else
            AConnectionsModule.AddToLog(txtboxConnectionString, "Добавление не осущесвилось!")
            AConnectionsModule.AddToLog(txtboxConnectionString, "Строка состояния: " + strState)
        End If
        ' Rows loaded for a newly chosen table count as existing data, so the flag returns to
        ' update mode.
        DataGridViewRowsAdded = False
    End Sub

    Private Sub dgvValues_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgvValues.RowsAdded
        ' Raised for any added rows, including a new row the user starts typing in.
        DataGridViewRowsAdded = True
    End Sub
End Class
