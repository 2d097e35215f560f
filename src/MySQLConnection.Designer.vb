<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MySQLConnection
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MySQLConnection))
        Me.txtboxConnectionString = New System.Windows.Forms.TextBox
        Me.lblConnectionString = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabConnections = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.grpboxMySQL = New System.Windows.Forms.GroupBox
        Me.txtboxAccessToMySQL = New System.Windows.Forms.TextBox
        Me.btnConnectToMySQL = New System.Windows.Forms.Button
        Me.lblAccessToMySQL = New System.Windows.Forms.Label
        Me.lblBDToMySQL = New System.Windows.Forms.Label
        Me.txtboxBDToMySQL = New System.Windows.Forms.TextBox
        Me.lblPassToMySQL = New System.Windows.Forms.Label
        Me.lblUIDToMySQL = New System.Windows.Forms.Label
        Me.lblIPToMySQL = New System.Windows.Forms.Label
        Me.lblDriverToMySQL = New System.Windows.Forms.Label
        Me.txtboxPassToMySQL = New System.Windows.Forms.TextBox
        Me.txtboxUserToMySQL = New System.Windows.Forms.TextBox
        Me.txtboxIPToMySQL = New System.Windows.Forms.TextBox
        Me.txtboxDriverToMySQL = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.grpboxAccess = New System.Windows.Forms.GroupBox
        Me.btnConnectToAccess = New System.Windows.Forms.Button
        Me.lblAccessToAccess = New System.Windows.Forms.Label
        Me.lblPassToAccess = New System.Windows.Forms.Label
        Me.txtboxUserToAccess = New System.Windows.Forms.TextBox
        Me.txtboxPathToAccess = New System.Windows.Forms.TextBox
        Me.lblUserToAccess = New System.Windows.Forms.Label
        Me.lblPathToAccess = New System.Windows.Forms.Label
        Me.lblProviderToAccess = New System.Windows.Forms.Label
        Me.txtboxAccessToAccess = New System.Windows.Forms.TextBox
        Me.txtboxPassToAccess = New System.Windows.Forms.TextBox
        Me.txtboxProviderToAccess = New System.Windows.Forms.TextBox
        Me.btnCloseConnect = New System.Windows.Forms.Button
        Me.tabTables = New System.Windows.Forms.TabPage
        Me.lblStructure = New System.Windows.Forms.Label
        Me.trvStructure = New System.Windows.Forms.TreeView
        Me.imglForTreeView = New System.Windows.Forms.ImageList(Me.components)
        Me.btnStringDel = New System.Windows.Forms.Button
        Me.btnStringAdd = New System.Windows.Forms.Button
        Me.txtboxTableName = New System.Windows.Forms.TextBox
        Me.lblTableName = New System.Windows.Forms.Label
        Me.btnTableMod = New System.Windows.Forms.Button
        Me.btnTableDel = New System.Windows.Forms.Button
        Me.btnTableAdd = New System.Windows.Forms.Button
        Me.lblTableOptions = New System.Windows.Forms.Label
        Me.grdvTableOptions = New System.Windows.Forms.DataGridView
        Me.tabValuesInTables = New System.Windows.Forms.TabPage
        Me.lstvTables = New System.Windows.Forms.ListView
        Me.lblTable = New System.Windows.Forms.Label
        Me.lblTableSelect = New System.Windows.Forms.Label
        Me.lblTables = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnValueDel = New System.Windows.Forms.Button
        Me.btnValueAdd = New System.Windows.Forms.Button
        Me.lblValues = New System.Windows.Forms.Label
        Me.dgvValues = New System.Windows.Forms.DataGridView
        Me.TabControl1.SuspendLayout()
        Me.tabConnections.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.grpboxMySQL.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.grpboxAccess.SuspendLayout()
        Me.tabTables.SuspendLayout()
        CType(Me.grdvTableOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabValuesInTables.SuspendLayout()
        CType(Me.dgvValues, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtboxConnectionString
        '
        Me.txtboxConnectionString.Location = New System.Drawing.Point(9, 432)
        Me.txtboxConnectionString.Multiline = True
        Me.txtboxConnectionString.Name = "txtboxConnectionString"
        Me.txtboxConnectionString.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtboxConnectionString.Size = New System.Drawing.Size(755, 135)
        Me.txtboxConnectionString.TabIndex = 5
        '
        'lblConnectionString
        '
        Me.lblConnectionString.AutoSize = True
        Me.lblConnectionString.Location = New System.Drawing.Point(6, 416)
        Me.lblConnectionString.Name = "lblConnectionString"
        Me.lblConnectionString.Size = New System.Drawing.Size(99, 13)
        Me.lblConnectionString.TabIndex = 10
        Me.lblConnectionString.Text = "Строка состояния"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabConnections)
        Me.TabControl1.Controls.Add(Me.tabTables)
        Me.TabControl1.Controls.Add(Me.tabValuesInTables)
        Me.TabControl1.Location = New System.Drawing.Point(4, 10)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(764, 403)
        Me.TabControl1.TabIndex = 28
        '
        'tabConnections
        '
        Me.tabConnections.Controls.Add(Me.TabControl2)
        Me.tabConnections.Controls.Add(Me.btnCloseConnect)
        Me.tabConnections.Location = New System.Drawing.Point(4, 22)
        Me.tabConnections.Name = "tabConnections"
        Me.tabConnections.Padding = New System.Windows.Forms.Padding(3)
        Me.tabConnections.Size = New System.Drawing.Size(756, 377)
        Me.tabConnections.TabIndex = 0
        Me.tabConnections.Text = "Работа с соединением"
        Me.tabConnections.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Location = New System.Drawing.Point(6, 6)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(742, 330)
        Me.TabControl2.TabIndex = 39
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.grpboxMySQL)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(734, 304)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Соединение с MySQL"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'grpboxMySQL
        '
        Me.grpboxMySQL.Controls.Add(Me.txtboxAccessToMySQL)
        Me.grpboxMySQL.Controls.Add(Me.btnConnectToMySQL)
        Me.grpboxMySQL.Controls.Add(Me.lblAccessToMySQL)
        Me.grpboxMySQL.Controls.Add(Me.lblBDToMySQL)
        Me.grpboxMySQL.Controls.Add(Me.txtboxBDToMySQL)
        Me.grpboxMySQL.Controls.Add(Me.lblPassToMySQL)
        Me.grpboxMySQL.Controls.Add(Me.lblUIDToMySQL)
        Me.grpboxMySQL.Controls.Add(Me.lblIPToMySQL)
        Me.grpboxMySQL.Controls.Add(Me.lblDriverToMySQL)
        Me.grpboxMySQL.Controls.Add(Me.txtboxPassToMySQL)
        Me.grpboxMySQL.Controls.Add(Me.txtboxUserToMySQL)
        Me.grpboxMySQL.Controls.Add(Me.txtboxIPToMySQL)
        Me.grpboxMySQL.Controls.Add(Me.txtboxDriverToMySQL)
        Me.grpboxMySQL.Location = New System.Drawing.Point(7, 6)
        Me.grpboxMySQL.Name = "grpboxMySQL"
        Me.grpboxMySQL.Size = New System.Drawing.Size(721, 292)
        Me.grpboxMySQL.TabIndex = 30
        Me.grpboxMySQL.TabStop = False
        Me.grpboxMySQL.Text = "Соединение с MySQL"
        '
        'txtboxAccessToMySQL
        '
        Me.txtboxAccessToMySQL.Location = New System.Drawing.Point(176, 147)
        Me.txtboxAccessToMySQL.Name = "txtboxAccessToMySQL"
        Me.txtboxAccessToMySQL.Size = New System.Drawing.Size(539, 20)
        Me.txtboxAccessToMySQL.TabIndex = 26
        Me.txtboxAccessToMySQL.Text = "3"
        '
        'btnConnectToMySQL
        '
        Me.btnConnectToMySQL.Location = New System.Drawing.Point(560, 257)
        Me.btnConnectToMySQL.Name = "btnConnectToMySQL"
        Me.btnConnectToMySQL.Size = New System.Drawing.Size(155, 29)
        Me.btnConnectToMySQL.TabIndex = 32
        Me.btnConnectToMySQL.Text = "Соединиться"
        Me.btnConnectToMySQL.UseVisualStyleBackColor = True
        '
        'lblAccessToMySQL
        '
        Me.lblAccessToMySQL.AutoSize = True
        Me.lblAccessToMySQL.Location = New System.Drawing.Point(8, 147)
        Me.lblAccessToMySQL.Name = "lblAccessToMySQL"
        Me.lblAccessToMySQL.Size = New System.Drawing.Size(85, 13)
        Me.lblAccessToMySQL.TabIndex = 25
        Me.lblAccessToMySQL.Text = "Режим доступа"
        '
        'lblBDToMySQL
        '
        Me.lblBDToMySQL.AutoSize = True
        Me.lblBDToMySQL.Location = New System.Drawing.Point(8, 68)
        Me.lblBDToMySQL.Name = "lblBDToMySQL"
        Me.lblBDToMySQL.Size = New System.Drawing.Size(98, 13)
        Me.lblBDToMySQL.TabIndex = 24
        Me.lblBDToMySQL.Text = "Имя базы данных"
        '
        'txtboxBDToMySQL
        '
        Me.txtboxBDToMySQL.Location = New System.Drawing.Point(176, 68)
        Me.txtboxBDToMySQL.Name = "txtboxBDToMySQL"
        Me.txtboxBDToMySQL.Size = New System.Drawing.Size(539, 20)
        Me.txtboxBDToMySQL.TabIndex = 23
        Me.txtboxBDToMySQL.Text = "BDn"
        '
        'lblPassToMySQL
        '
        Me.lblPassToMySQL.AutoSize = True
        Me.lblPassToMySQL.Location = New System.Drawing.Point(8, 121)
        Me.lblPassToMySQL.Name = "lblPassToMySQL"
        Me.lblPassToMySQL.Size = New System.Drawing.Size(45, 13)
        Me.lblPassToMySQL.TabIndex = 22
        Me.lblPassToMySQL.Text = "Пароль"
        '
        'lblUIDToMySQL
        '
        Me.lblUIDToMySQL.AutoSize = True
        Me.lblUIDToMySQL.Location = New System.Drawing.Point(8, 95)
        Me.lblUIDToMySQL.Name = "lblUIDToMySQL"
        Me.lblUIDToMySQL.Size = New System.Drawing.Size(80, 13)
        Me.lblUIDToMySQL.TabIndex = 21
        Me.lblUIDToMySQL.Text = "Пользователь"
        '
        'lblIPToMySQL
        '
        Me.lblIPToMySQL.AutoSize = True
        Me.lblIPToMySQL.Location = New System.Drawing.Point(8, 42)
        Me.lblIPToMySQL.Name = "lblIPToMySQL"
        Me.lblIPToMySQL.Size = New System.Drawing.Size(83, 13)
        Me.lblIPToMySQL.TabIndex = 20
        Me.lblIPToMySQL.Text = "Адрес сервера"
        '
        'lblDriverToMySQL
        '
        Me.lblDriverToMySQL.AutoSize = True
        Me.lblDriverToMySQL.Location = New System.Drawing.Point(8, 16)
        Me.lblDriverToMySQL.Name = "lblDriverToMySQL"
        Me.lblDriverToMySQL.Size = New System.Drawing.Size(136, 13)
        Me.lblDriverToMySQL.TabIndex = 19
        Me.lblDriverToMySQL.Text = "Драйвер (поставщик БД)"
        '
        'txtboxPassToMySQL
        '
        Me.txtboxPassToMySQL.Location = New System.Drawing.Point(176, 121)
        Me.txtboxPassToMySQL.Name = "txtboxPassToMySQL"
        Me.txtboxPassToMySQL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtboxPassToMySQL.Size = New System.Drawing.Size(539, 20)
        Me.txtboxPassToMySQL.TabIndex = 18
        '
        'txtboxUserToMySQL
        '
        Me.txtboxUserToMySQL.Location = New System.Drawing.Point(176, 95)
        Me.txtboxUserToMySQL.Name = "txtboxUserToMySQL"
        Me.txtboxUserToMySQL.Size = New System.Drawing.Size(539, 20)
        Me.txtboxUserToMySQL.TabIndex = 17
        Me.txtboxUserToMySQL.Text = "root"
        '
        'txtboxIPToMySQL
        '
        Me.txtboxIPToMySQL.Location = New System.Drawing.Point(176, 42)
        Me.txtboxIPToMySQL.Name = "txtboxIPToMySQL"
        Me.txtboxIPToMySQL.Size = New System.Drawing.Size(539, 20)
        Me.txtboxIPToMySQL.TabIndex = 16
        Me.txtboxIPToMySQL.Text = "localhost"
        '
        'txtboxDriverToMySQL
        '
        Me.txtboxDriverToMySQL.Location = New System.Drawing.Point(176, 16)
        Me.txtboxDriverToMySQL.Name = "txtboxDriverToMySQL"
        Me.txtboxDriverToMySQL.Size = New System.Drawing.Size(539, 20)
        Me.txtboxDriverToMySQL.TabIndex = 15
        Me.txtboxDriverToMySQL.Text = "{MySQL ODBC 3.51 Driver}"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.grpboxAccess)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(734, 304)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "Соединение с Access"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'grpboxAccess
        '
        Me.grpboxAccess.Controls.Add(Me.btnConnectToAccess)
        Me.grpboxAccess.Controls.Add(Me.lblAccessToAccess)
        Me.grpboxAccess.Controls.Add(Me.lblPassToAccess)
        Me.grpboxAccess.Controls.Add(Me.txtboxUserToAccess)
        Me.grpboxAccess.Controls.Add(Me.txtboxPathToAccess)
        Me.grpboxAccess.Controls.Add(Me.lblUserToAccess)
        Me.grpboxAccess.Controls.Add(Me.lblPathToAccess)
        Me.grpboxAccess.Controls.Add(Me.lblProviderToAccess)
        Me.grpboxAccess.Controls.Add(Me.txtboxAccessToAccess)
        Me.grpboxAccess.Controls.Add(Me.txtboxPassToAccess)
        Me.grpboxAccess.Controls.Add(Me.txtboxProviderToAccess)
        Me.grpboxAccess.Location = New System.Drawing.Point(7, 6)
        Me.grpboxAccess.Name = "grpboxAccess"
        Me.grpboxAccess.Size = New System.Drawing.Size(721, 292)
        Me.grpboxAccess.TabIndex = 31
        Me.grpboxAccess.TabStop = False
        Me.grpboxAccess.Text = "Соединение с Access"
        '
        'btnConnectToAccess
        '
        Me.btnConnectToAccess.Location = New System.Drawing.Point(560, 257)
        Me.btnConnectToAccess.Name = "btnConnectToAccess"
        Me.btnConnectToAccess.Size = New System.Drawing.Size(155, 29)
        Me.btnConnectToAccess.TabIndex = 33
        Me.btnConnectToAccess.Text = "Соединиться"
        Me.btnConnectToAccess.UseVisualStyleBackColor = True
        '
        'lblAccessToAccess
        '
        Me.lblAccessToAccess.AutoSize = True
        Me.lblAccessToAccess.Location = New System.Drawing.Point(8, 120)
        Me.lblAccessToAccess.Name = "lblAccessToAccess"
        Me.lblAccessToAccess.Size = New System.Drawing.Size(85, 13)
        Me.lblAccessToAccess.TabIndex = 26
        Me.lblAccessToAccess.Text = "Режим доступа"
        '
        'lblPassToAccess
        '
        Me.lblPassToAccess.AutoSize = True
        Me.lblPassToAccess.Location = New System.Drawing.Point(8, 94)
        Me.lblPassToAccess.Name = "lblPassToAccess"
        Me.lblPassToAccess.Size = New System.Drawing.Size(45, 13)
        Me.lblPassToAccess.TabIndex = 25
        Me.lblPassToAccess.Text = "Пароль"
        '
        'txtboxUserToAccess
        '
        Me.txtboxUserToAccess.Location = New System.Drawing.Point(176, 68)
        Me.txtboxUserToAccess.Name = "txtboxUserToAccess"
        Me.txtboxUserToAccess.Size = New System.Drawing.Size(539, 20)
        Me.txtboxUserToAccess.TabIndex = 24
        '
        'txtboxPathToAccess
        '
        Me.txtboxPathToAccess.Location = New System.Drawing.Point(176, 42)
        Me.txtboxPathToAccess.Name = "txtboxPathToAccess"
        Me.txtboxPathToAccess.Size = New System.Drawing.Size(539, 20)
        Me.txtboxPathToAccess.TabIndex = 23
        Me.txtboxPathToAccess.Text = "c:\db1.mdb"
        '
        'lblUserToAccess
        '
        Me.lblUserToAccess.AutoSize = True
        Me.lblUserToAccess.Location = New System.Drawing.Point(8, 68)
        Me.lblUserToAccess.Name = "lblUserToAccess"
        Me.lblUserToAccess.Size = New System.Drawing.Size(80, 13)
        Me.lblUserToAccess.TabIndex = 22
        Me.lblUserToAccess.Text = "Пользователь"
        '
        'lblPathToAccess
        '
        Me.lblPathToAccess.AutoSize = True
        Me.lblPathToAccess.Location = New System.Drawing.Point(8, 42)
        Me.lblPathToAccess.Name = "lblPathToAccess"
        Me.lblPathToAccess.Size = New System.Drawing.Size(74, 13)
        Me.lblPathToAccess.TabIndex = 20
        Me.lblPathToAccess.Text = "Путь к файлу"
        '
        'lblProviderToAccess
        '
        Me.lblProviderToAccess.AutoSize = True
        Me.lblProviderToAccess.Location = New System.Drawing.Point(8, 16)
        Me.lblProviderToAccess.Name = "lblProviderToAccess"
        Me.lblProviderToAccess.Size = New System.Drawing.Size(147, 13)
        Me.lblProviderToAccess.TabIndex = 19
        Me.lblProviderToAccess.Text = "Провайдер (поставщик БД)"
        '
        'txtboxAccessToAccess
        '
        Me.txtboxAccessToAccess.Location = New System.Drawing.Point(176, 120)
        Me.txtboxAccessToAccess.Name = "txtboxAccessToAccess"
        Me.txtboxAccessToAccess.Size = New System.Drawing.Size(539, 20)
        Me.txtboxAccessToAccess.TabIndex = 18
        Me.txtboxAccessToAccess.Text = "ReadWrite|Share Deny None"
        '
        'txtboxPassToAccess
        '
        Me.txtboxPassToAccess.Location = New System.Drawing.Point(176, 94)
        Me.txtboxPassToAccess.Name = "txtboxPassToAccess"
        Me.txtboxPassToAccess.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtboxPassToAccess.Size = New System.Drawing.Size(539, 20)
        Me.txtboxPassToAccess.TabIndex = 16
        '
        'txtboxProviderToAccess
        '
        Me.txtboxProviderToAccess.Location = New System.Drawing.Point(176, 16)
        Me.txtboxProviderToAccess.Name = "txtboxProviderToAccess"
        Me.txtboxProviderToAccess.Size = New System.Drawing.Size(539, 20)
        Me.txtboxProviderToAccess.TabIndex = 15
        Me.txtboxProviderToAccess.Text = "Microsoft.Jet.OLEDB.4.0"
        '
        'btnCloseConnect
        '
        Me.btnCloseConnect.Location = New System.Drawing.Point(577, 342)
        Me.btnCloseConnect.Name = "btnCloseConnect"
        Me.btnCloseConnect.Size = New System.Drawing.Size(155, 29)
        Me.btnCloseConnect.TabIndex = 38
        Me.btnCloseConnect.Text = "Закончить сеанс связи"
        Me.btnCloseConnect.UseVisualStyleBackColor = True
        '
        'tabTables
        '
        Me.tabTables.Controls.Add(Me.lblStructure)
        Me.tabTables.Controls.Add(Me.trvStructure)
        Me.tabTables.Controls.Add(Me.btnStringDel)
        Me.tabTables.Controls.Add(Me.btnStringAdd)
        Me.tabTables.Controls.Add(Me.txtboxTableName)
        Me.tabTables.Controls.Add(Me.lblTableName)
        Me.tabTables.Controls.Add(Me.btnTableMod)
        Me.tabTables.Controls.Add(Me.btnTableDel)
        Me.tabTables.Controls.Add(Me.btnTableAdd)
        Me.tabTables.Controls.Add(Me.lblTableOptions)
        Me.tabTables.Controls.Add(Me.grdvTableOptions)
        Me.tabTables.Location = New System.Drawing.Point(4, 22)
        Me.tabTables.Name = "tabTables"
        Me.tabTables.Size = New System.Drawing.Size(756, 377)
        Me.tabTables.TabIndex = 2
        Me.tabTables.Text = "Менеджер таблиц"
        Me.tabTables.UseVisualStyleBackColor = True
        '
        'lblStructure
        '
        Me.lblStructure.AutoSize = True
        Me.lblStructure.Location = New System.Drawing.Point(4, 6)
        Me.lblStructure.Name = "lblStructure"
        Me.lblStructure.Size = New System.Drawing.Size(130, 13)
        Me.lblStructure.TabIndex = 11
        Me.lblStructure.Text = "Таблицы (структура БД)"
        '
        'trvStructure
        '
        Me.trvStructure.ImageIndex = 0
        Me.trvStructure.ImageList = Me.imglForTreeView
        Me.trvStructure.LabelEdit = True
        Me.trvStructure.Location = New System.Drawing.Point(7, 22)
        Me.trvStructure.Name = "trvStructure"
        Me.trvStructure.SelectedImageIndex = 0
        Me.trvStructure.Size = New System.Drawing.Size(414, 352)
        Me.trvStructure.TabIndex = 10
        '
        'imglForTreeView
        '
        Me.imglForTreeView.ImageStream = CType(resources.GetObject("imglForTreeView.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglForTreeView.TransparentColor = System.Drawing.Color.Transparent
        Me.imglForTreeView.Images.SetKeyName(0, "Table.ico")
        Me.imglForTreeView.Images.SetKeyName(1, "List.ico")
        '
        'btnStringDel
        '
        Me.btnStringDel.Location = New System.Drawing.Point(532, 346)
        Me.btnStringDel.Name = "btnStringDel"
        Me.btnStringDel.Size = New System.Drawing.Size(105, 28)
        Me.btnStringDel.TabIndex = 9
        Me.btnStringDel.Text = "Удалить"
        Me.btnStringDel.UseVisualStyleBackColor = True
        '
        'btnStringAdd
        '
        Me.btnStringAdd.Location = New System.Drawing.Point(430, 346)
        Me.btnStringAdd.Name = "btnStringAdd"
        Me.btnStringAdd.Size = New System.Drawing.Size(96, 28)
        Me.btnStringAdd.TabIndex = 8
        Me.btnStringAdd.Text = "Добавить"
        Me.btnStringAdd.UseVisualStyleBackColor = True
        '
        'txtboxTableName
        '
        Me.txtboxTableName.Location = New System.Drawing.Point(486, 6)
        Me.txtboxTableName.Name = "txtboxTableName"
        Me.txtboxTableName.Size = New System.Drawing.Size(262, 20)
        Me.txtboxTableName.TabIndex = 7
        '
        'lblTableName
        '
        Me.lblTableName.AutoSize = True
        Me.lblTableName.Location = New System.Drawing.Point(427, 6)
        Me.lblTableName.Name = "lblTableName"
        Me.lblTableName.Size = New System.Drawing.Size(50, 13)
        Me.lblTableName.TabIndex = 6
        Me.lblTableName.Text = "Таблица"
        '
        'btnTableMod
        '
        Me.btnTableMod.Location = New System.Drawing.Point(643, 32)
        Me.btnTableMod.Name = "btnTableMod"
        Me.btnTableMod.Size = New System.Drawing.Size(105, 28)
        Me.btnTableMod.TabIndex = 5
        Me.btnTableMod.Text = "Сохранить"
        Me.btnTableMod.UseVisualStyleBackColor = True
        '
        'btnTableDel
        '
        Me.btnTableDel.Location = New System.Drawing.Point(532, 32)
        Me.btnTableDel.Name = "btnTableDel"
        Me.btnTableDel.Size = New System.Drawing.Size(105, 28)
        Me.btnTableDel.TabIndex = 4
        Me.btnTableDel.Text = "Удалить"
        Me.btnTableDel.UseVisualStyleBackColor = True
        '
        'btnTableAdd
        '
        Me.btnTableAdd.Location = New System.Drawing.Point(430, 32)
        Me.btnTableAdd.Name = "btnTableAdd"
        Me.btnTableAdd.Size = New System.Drawing.Size(96, 28)
        Me.btnTableAdd.TabIndex = 2
        Me.btnTableAdd.Text = "Добавить"
        Me.btnTableAdd.UseVisualStyleBackColor = True
        '
        'lblTableOptions
        '
        Me.lblTableOptions.AutoSize = True
        Me.lblTableOptions.Location = New System.Drawing.Point(427, 63)
        Me.lblTableOptions.Name = "lblTableOptions"
        Me.lblTableOptions.Size = New System.Drawing.Size(79, 13)
        Me.lblTableOptions.TabIndex = 1
        Me.lblTableOptions.Text = "Поля таблицы"
        '
        'grdvTableOptions
        '
        Me.grdvTableOptions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdvTableOptions.Location = New System.Drawing.Point(430, 79)
        Me.grdvTableOptions.Name = "grdvTableOptions"
        Me.grdvTableOptions.Size = New System.Drawing.Size(318, 265)
        Me.grdvTableOptions.TabIndex = 0
        '
        'tabValuesInTables
        '
        Me.tabValuesInTables.Controls.Add(Me.lstvTables)
        Me.tabValuesInTables.Controls.Add(Me.lblTable)
        Me.tabValuesInTables.Controls.Add(Me.lblTableSelect)
        Me.tabValuesInTables.Controls.Add(Me.lblTables)
        Me.tabValuesInTables.Controls.Add(Me.btnSave)
        Me.tabValuesInTables.Controls.Add(Me.btnValueDel)
        Me.tabValuesInTables.Controls.Add(Me.btnValueAdd)
        Me.tabValuesInTables.Controls.Add(Me.lblValues)
        Me.tabValuesInTables.Controls.Add(Me.dgvValues)
        Me.tabValuesInTables.Location = New System.Drawing.Point(4, 22)
        Me.tabValuesInTables.Name = "tabValuesInTables"
        Me.tabValuesInTables.Size = New System.Drawing.Size(756, 377)
        Me.tabValuesInTables.TabIndex = 3
        Me.tabValuesInTables.Text = "Менеджер данных"
        Me.tabValuesInTables.UseVisualStyleBackColor = True
        '
        'lstvTables
        '
        Me.lstvTables.LargeImageList = Me.imglForTreeView
        Me.lstvTables.Location = New System.Drawing.Point(7, 22)
        Me.lstvTables.Name = "lstvTables"
        Me.lstvTables.Size = New System.Drawing.Size(311, 328)
        Me.lstvTables.SmallImageList = Me.imglForTreeView
        Me.lstvTables.StateImageList = Me.imglForTreeView
        Me.lstvTables.TabIndex = 16
        Me.lstvTables.UseCompatibleStateImageBehavior = False
        '
        'lblTable
        '
        Me.lblTable.AutoSize = True
        Me.lblTable.Location = New System.Drawing.Point(453, 6)
        Me.lblTable.Name = "lblTable"
        Me.lblTable.Size = New System.Drawing.Size(33, 13)
        Me.lblTable.TabIndex = 15
        Me.lblTable.Text = "None"
        '
        'lblTableSelect
        '
        Me.lblTableSelect.AutoSize = True
        Me.lblTableSelect.Location = New System.Drawing.Point(324, 6)
        Me.lblTableSelect.Name = "lblTableSelect"
        Me.lblTableSelect.Size = New System.Drawing.Size(111, 13)
        Me.lblTableSelect.TabIndex = 14
        Me.lblTableSelect.Text = "Выбранная таблица:"
        '
        'lblTables
        '
        Me.lblTables.AutoSize = True
        Me.lblTables.Location = New System.Drawing.Point(4, 6)
        Me.lblTables.Name = "lblTables"
        Me.lblTables.Size = New System.Drawing.Size(52, 13)
        Me.lblTables.TabIndex = 13
        Me.lblTables.Text = "Таблицы"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(615, 346)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(138, 28)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "Сохранить"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnValueDel
        '
        Me.btnValueDel.Location = New System.Drawing.Point(471, 346)
        Me.btnValueDel.Name = "btnValueDel"
        Me.btnValueDel.Size = New System.Drawing.Size(138, 28)
        Me.btnValueDel.TabIndex = 9
        Me.btnValueDel.Text = "Удалить"
        Me.btnValueDel.UseVisualStyleBackColor = True
        '
        'btnValueAdd
        '
        Me.btnValueAdd.Location = New System.Drawing.Point(327, 346)
        Me.btnValueAdd.Name = "btnValueAdd"
        Me.btnValueAdd.Size = New System.Drawing.Size(138, 28)
        Me.btnValueAdd.TabIndex = 8
        Me.btnValueAdd.Text = "Добавить"
        Me.btnValueAdd.UseVisualStyleBackColor = True
        '
        'lblValues
        '
        Me.lblValues.AutoSize = True
        Me.lblValues.Location = New System.Drawing.Point(324, 22)
        Me.lblValues.Name = "lblValues"
        Me.lblValues.Size = New System.Drawing.Size(167, 13)
        Me.lblValues.TabIndex = 7
        Me.lblValues.Text = "Поля таблицы и значения в них"
        '
        'dgvValues
        '
        Me.dgvValues.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvValues.Location = New System.Drawing.Point(327, 38)
        Me.dgvValues.Name = "dgvValues"
        Me.dgvValues.Size = New System.Drawing.Size(433, 302)
        Me.dgvValues.TabIndex = 6
        '
        'MySQLConnection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(772, 569)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblConnectionString)
        Me.Controls.Add(Me.txtboxConnectionString)
        Me.Name = "MySQLConnection"
        Me.Text = "Работа с базами MySQL и Access"
        Me.TabControl1.ResumeLayout(False)
        Me.tabConnections.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.grpboxMySQL.ResumeLayout(False)
        Me.grpboxMySQL.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.grpboxAccess.ResumeLayout(False)
        Me.grpboxAccess.PerformLayout()
        Me.tabTables.ResumeLayout(False)
        Me.tabTables.PerformLayout()
        CType(Me.grdvTableOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabValuesInTables.ResumeLayout(False)
        Me.tabValuesInTables.PerformLayout()
        CType(Me.dgvValues, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtboxConnectionString As System.Windows.Forms.TextBox
    Friend WithEvents lblConnectionString As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabConnections As System.Windows.Forms.TabPage
    Friend WithEvents grpboxMySQL As System.Windows.Forms.GroupBox
    Friend WithEvents txtboxAccessToMySQL As System.Windows.Forms.TextBox
    Friend WithEvents lblAccessToMySQL As System.Windows.Forms.Label
    Friend WithEvents lblBDToMySQL As System.Windows.Forms.Label
    Friend WithEvents txtboxBDToMySQL As System.Windows.Forms.TextBox
    Friend WithEvents lblPassToMySQL As System.Windows.Forms.Label
    Friend WithEvents lblUIDToMySQL As System.Windows.Forms.Label
    Friend WithEvents lblIPToMySQL As System.Windows.Forms.Label
    Friend WithEvents lblDriverToMySQL As System.Windows.Forms.Label
    Friend WithEvents txtboxPassToMySQL As System.Windows.Forms.TextBox
    Friend WithEvents txtboxUserToMySQL As System.Windows.Forms.TextBox
    Friend WithEvents txtboxIPToMySQL As System.Windows.Forms.TextBox
    Friend WithEvents txtboxDriverToMySQL As System.Windows.Forms.TextBox
    Friend WithEvents btnConnectToMySQL As System.Windows.Forms.Button
    Friend WithEvents tabTables As System.Windows.Forms.TabPage
    Friend WithEvents tabValuesInTables As System.Windows.Forms.TabPage
    Friend WithEvents btnCloseConnect As System.Windows.Forms.Button
    Friend WithEvents grpboxAccess As System.Windows.Forms.GroupBox
    Friend WithEvents btnConnectToAccess As System.Windows.Forms.Button
    Friend WithEvents lblAccessToAccess As System.Windows.Forms.Label
    Friend WithEvents lblPassToAccess As System.Windows.Forms.Label
    Friend WithEvents txtboxUserToAccess As System.Windows.Forms.TextBox
    Friend WithEvents txtboxPathToAccess As System.Windows.Forms.TextBox
    Friend WithEvents lblUserToAccess As System.Windows.Forms.Label
    Friend WithEvents lblPathToAccess As System.Windows.Forms.Label
    Friend WithEvents lblProviderToAccess As System.Windows.Forms.Label
    Friend WithEvents txtboxAccessToAccess As System.Windows.Forms.TextBox
    Friend WithEvents txtboxPassToAccess As System.Windows.Forms.TextBox
    Friend WithEvents txtboxProviderToAccess As System.Windows.Forms.TextBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents grdvTableOptions As System.Windows.Forms.DataGridView
    Friend WithEvents btnTableAdd As System.Windows.Forms.Button
    Friend WithEvents lblTableOptions As System.Windows.Forms.Label
    Friend WithEvents btnTableMod As System.Windows.Forms.Button
    Friend WithEvents btnTableDel As System.Windows.Forms.Button
    Friend WithEvents lblTableName As System.Windows.Forms.Label
    Friend WithEvents txtboxTableName As System.Windows.Forms.TextBox
    Friend WithEvents btnStringDel As System.Windows.Forms.Button
    Friend WithEvents btnStringAdd As System.Windows.Forms.Button
    Friend WithEvents lblStructure As System.Windows.Forms.Label
    Friend WithEvents trvStructure As System.Windows.Forms.TreeView
    Friend WithEvents lblTables As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnValueDel As System.Windows.Forms.Button
    Friend WithEvents btnValueAdd As System.Windows.Forms.Button
    Friend WithEvents lblValues As System.Windows.Forms.Label
    Friend WithEvents dgvValues As System.Windows.Forms.DataGridView
    Friend WithEvents lblTableSelect As System.Windows.Forms.Label
    Friend WithEvents lblTable As System.Windows.Forms.Label
    Friend WithEvents imglForTreeView As System.Windows.Forms.ImageList
    Friend WithEvents lstvTables As System.Windows.Forms.ListView
End Class
