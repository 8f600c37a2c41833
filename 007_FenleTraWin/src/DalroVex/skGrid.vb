' Builds the columns of a Windows Forms DataGridView from rows of the T_GridRetuTeigi definition
' table, matched by project ID, file name and the grid's Name. GridRetuTeigi_Load fetches those
' rows through GridRetuTeigi_Get and hands them to GridRetuteigi_Set. That method sends the RetuNo
' 0 row to GridHeaderTeigi_Set and every other row to DataGridViewColumn_Creat. Each row's
' Property text is a colon-delimited list of key=value settings, read by PropertyGet. Shared
' fields keep the connection string and database kind chosen by the last fetch, and combo columns
' with a datasource setting rely on them, so a definition fetch must run before such columns are
' built.
Imports System.Data.SqlClient

Namespace DalroVex
Public Class skGrid
    ''' <summary>
    ''' Connection string reused when a combo column loads its item list; set by GridRetuTeigi_Load,
    ''' GridRetuTeigi_Get, the five-argument DataGridViewColumn_Creat and ComboBoxItem_DataSetGet.
    ''' </summary>
    Shared strSqlDBConn As String
    ''' <summary>
    ''' "Ole" when the connection string contains "Provider=", otherwise "SQL";
    ''' ComboBoxItem_DataSetGet only loads items when this is "SQL", and it stays Nothing until a
    ''' definition fetch has run.
    ''' </summary>
    Shared DBType As String

    ''' <summary>
    ''' Shared connection objects whose ConnectionString is overwritten on each fetch; the SQL
    ''' Server fetch passes SqlDBConn to its adapter, while the OleDb fetch builds its adapter from
    ''' the string instead.
    ''' </summary>
    Shared SqlDBConn As New SqlClient.SqlConnection
    Shared OleDBConn As New OleDb.OleDbConnection

    ''' <summary>
    ''' Any ApplicationException in the Try block, including the no-rows one thrown below, is shown
    ''' in a message box and ends the load with the grid untouched; any other failure is rethrown as
    ''' an ApplicationException carrying only the message, so its original type and stack are lost
    ''' to the caller.
    ''' </summary>
    Public Shared Sub GridRetuTeigi_Load(strConnection As String, strProjectID As String, strFileName As String, ByRef dgvGridID As DataGridView)
        '  指定されたグリッドの列定義を取得し、表示内容を設定する
        Dim ds_dgvRetuTeigi As DataSet

        Try
            ' GridRetuTeigi_Get makes the same choice again; a "Provider=" fragment anywhere in
            ' the string selects the OleDb path.
            If strConnection.Contains("Provider=") Then
                strSqlDBConn = strConnection
                OleDBConn.ConnectionString = strConnection
                DBType = "Ole"
            Else
                strSqlDBConn = strConnection
                SqlDBConn.ConnectionString = strConnection
                DBType = "SQL"
            End If

            ' 列定義エリアの初期化とデータセット入手
            ds_dgvRetuTeigi = GridRetuTeigi_Get(strConnection, strProjectID, strFileName, dgvGridID)
            ' The table name here must match the DataTable name created in GridRetuTeigi_Get.
            If ds_dgvRetuTeigi.Tables("T_GridRetuTeigi").Rows.Count = 0 Then
                Const fldmsg As String = "の列定義データがありません。" & vbNewLine &
                             "データが存在しないか、指定が間違っている可能性があります。" & vbNewLine &
                             "設定は行いません。"
                Throw New ApplicationException(dgvGridID.Name & fldmsg)
            End If
        Catch ex As ApplicationException
            MsgBox(ex.Message)
            Exit Sub
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

        ' Runs outside the Try, so exceptions from column building reach the caller instead of a
        ' message box.
        GridRetuteigi_Set(dgvGridID, ds_dgvRetuTeigi)  ' セットしていく
    End Sub
    ''' <summary>
    ''' Rows arrive ordered by RetuNo, so columns are added in that order after the existing columns
    ''' are cleared; a row with RetuNo 0 styles the header instead of adding a column. A NULL
    ''' FieldName or RetuNo makes the conversion fail, and the whole load stops with an
    ''' ApplicationException, leaving only the columns added so far.
    ''' </summary>
    Public Shared Sub GridRetuteigi_Set(ByRef dgvTable As DataGridView, ds_dgvRetuTeigi As DataSet)
        '   列定義文字列ソートして内容設定
        '   
        '   ds_dgvRetuTeigi:列定義のデータセット
        '
        Dim i_RetuNo As Integer
        Dim dgvc As DataGridViewColumn
        Dim strFieldName As String
        Dim strRetuName As String
        Dim strRetuControl As String
        Dim strRetuProperty As String

        ' These are the defaults. A NULL RetuName, ControlName or Property falls back to its
        ' default for that row.
        strFieldName = ""
        strRetuName = ""
        strRetuControl = "Label"
        strRetuProperty = ""
        i_RetuNo = -1   ' RetuNo

        ' 列定義セット
        dgvTable.Columns.Clear()
        For Each dr_RetuTeigi As DataRow In ds_dgvRetuTeigi.Tables("T_GridRetuTeigi").Rows
            Try
                ' 現在のレコードの項目を整理
                strFieldName = dr_RetuTeigi.Item("FieldName")
                i_RetuNo = dr_RetuTeigi.Item("RetuNo")
                If Not dr_RetuTeigi.Item("RetuName") Is System.DBNull.Value Then strRetuName = dr_RetuTeigi.Item("RetuName") Else strRetuName = ""
                If Not dr_RetuTeigi.Item("ControlName") Is System.DBNull.Value Then strRetuControl = dr_RetuTeigi.Item("ControlName") Else strRetuControl = "Label"
                If Not dr_RetuTeigi.Item("Property") Is System.DBNull.Value Then strRetuProperty = dr_RetuTeigi.Item("Property") Else strRetuProperty = ""

            Catch ex As Exception
                Throw New ApplicationException(ex.Message)
            End Try

            If i_RetuNo = 0 Then
                GridHeaderTeigi_Set(dgvTable, strRetuProperty)  ' 見出し行の場合
            Else
                ' 列定義作成と格納
                dgvc = DataGridViewColumn_Creat(strFieldName, strRetuName, strRetuControl, strRetuProperty)
                ' Without turning off auto generation, binding a data source later would add a
                ' column per source field next to the defined ones.
                dgvTable.AutoGenerateColumns = False
                dgvTable.Columns.Add(dgvc)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Returns the value of key strKoumoku from a string shaped like ":width=120:fontsize=10:". For
    ''' "width" it finds ":width=" at position 1, takes the text from 1 + 5 + 2 = 8 onward
    ''' ("120:fontsize=10:") and cuts it at the next colon, giving "120". A value must be followed
    ''' by a colon, so ":width=120" yields "", as does a missing key. The colon before the key keeps
    ''' "width" from matching inside ":dropdownwidth=", and when a key repeats the first occurrence
    ''' wins.
    ''' </summary>
    Private Shared Function PropertyGet(strPro As String, strKoumoku As String) As String
        Dim strWork As String
        Dim strRetuProperty As String

        strRetuProperty = ""

        If strKoumoku Is Nothing Then
            Stop
        End If

        If InStr(strPro, ":" & strKoumoku & "=") > 0 Then
            strWork = Mid(strPro, InStr(strPro, ":" & strKoumoku & "=") + Len(strKoumoku) + 2)
            If InStr(strWork, ":") > 0 Then
                strRetuProperty = Left(strWork, InStr(strWork, ":") - 1)
            End If
        End If
        PropertyGet = strRetuProperty
    End Function
    ''' <summary>
    ''' Builds a check box column with the same width, font, format, alignment and colour keys as
    ''' the text column, plus truevalue, falsevalue and threestate; width defaults to 100, and width
    ''' 0 hides the column.
    ''' </summary>
    Public Shared Function RetuTeigiDataGridViewCheckBoxColumn(strFieldName As String, strRetuName As String, strRetuProperty As String) As DataGridViewCheckBoxColumn
        Dim dgvc As New DataGridViewCheckBoxColumn

        Dim wWidth As Integer
        ' Short holds only whole sizes, so a fractional default font size is rounded here.
        Dim wFontsize As Short = Control.DefaultFont.Size
        Dim wFontfamily As FontFamily = Control.DefaultFont.FontFamily
        Dim wFontstyle As FontStyle = Control.DefaultFont.Style
        Dim strWork As String

        ' RetuTeigiDataGridViewTextBoxColumn中の共通分を記載
        strWork = PropertyGet(strRetuProperty, "width")
        If strWork = "" Then
            wWidth = 100
        Else
            wWidth = CInt(strWork)
        End If
        strWork = PropertyGet(strRetuProperty, "fontname")
        If strWork.Length > 0 Then
            ' fontname is a number used as an index into the installed font families, not a family
            ' name; a non-numeric value or an index out of range throws.
            wFontfamily = FontFamily.Families(CInt(strWork))
        End If
        strWork = PropertyGet(strRetuProperty, "fontsize")
        If strWork.Length > 0 Then
            If CInt(strWork) > 0 Then wFontsize = CInt(strWork)
        End If
        strWork = PropertyGet(strRetuProperty, "fontstyle")
        If strWork.Length > 0 Then
            ' Styles are only added to the default style with Or, so a style cannot be removed; a
            ' value such as "Bold Italic" sets both.
            If strWork.Contains("Bold") Or strWork.Contains("太字") Then wFontstyle = wFontstyle Or Drawing.FontStyle.Bold
            If strWork.Contains("Italic") Or strWork.Contains("斜体") Then wFontstyle = wFontstyle Or FontStyle.Italic
        End If

        ' Any failure while applying settings, such as CBool on text that is not a Boolean, comes
        ' out as an ApplicationException with the original message.
        Try
            With dgvc
                .DataPropertyName = strFieldName
                .Name = strFieldName
                .HeaderText = strRetuName
                .Width = wWidth
                If wWidth = 0 Then .Visible = False
                .DefaultCellStyle.Font = New Font(wFontfamily, wFontsize, wFontstyle)

                strWork = PropertyGet(strRetuProperty, "format")
                If Len(strWork) > 0 Then
                    .DefaultCellStyle.Format = strWork
                End If
                ' numberformat is read after format, so when both are set numberformat wins and
                ' also right-aligns; a later alignment key can still override that alignment.
                strWork = PropertyGet(strRetuProperty, "numberformat")
                If Len(strWork) > 0 Then
                    .DefaultCellStyle.Format = strWork
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
                strWork = PropertyGet(strRetuProperty, "locked")
                If Len(strWork) > 0 Then .Frozen = CBool(strWork)
                strWork = PropertyGet(strRetuProperty, "readonly")
                If Len(strWork) > 0 Then .ReadOnly = CBool(strWork)
                strWork = PropertyGet(strRetuProperty, "alignment")
                If strWork.Length > 0 Then
                    Select Case strWork.ToLower
                        Case "middleright", "right"
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        Case "middlecenter", "center"
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        Case "middleleft", "left"
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        Case Else
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.NotSet
                    End Select
                End If
                strWork = PropertyGet(strRetuProperty, "backcolor")
                If strWork.Length > 0 Then
                    ' Color.FromName gives an ARGB of 0 for names it does not know, so unknown
                    ' names leave the colour unchanged.
                    If Color.FromName(strWork).ToArgb <> 0 Then .DefaultCellStyle.BackColor = Color.FromName(strWork)
                End If
                strWork = PropertyGet(strRetuProperty, "forecolor")
                If strWork.Length > 0 Then
                    If Color.FromName(strWork).ToArgb <> 0 Then .DefaultCellStyle.ForeColor = Color.FromName(strWork)
                End If

                strWork = PropertyGet(strRetuProperty, "falsevalue")
                ' True and false values are stored as the string text taken from the property.
                If strWork.Length > 0 Then .FalseValue = strWork
                strWork = PropertyGet(strRetuProperty, "truevalue")
                If strWork.Length > 0 Then .TrueValue = strWork
                strWork = PropertyGet(strRetuProperty, "threestate")
                If Len(strWork) > 0 Then .ThreeState = CBool(strWork)
            End With
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

        Return dgvc
    End Function
    ''' <summary>
    ''' Chooses the column type from strRetuControl, case-insensitively: "label" or "textbox" give a
    ''' text column, "combo" or "combobox" give a combo column, "check" or "checkbox" go to
    ''' RetuTeigiDataGridViewCheckBoxColumn, and anything else is rebuilt as "label". Width, font
    ''' size and style are read once before the branch and shared by the text and combo columns.
    ''' </summary>
    Public Shared Function DataGridViewColumn_Creat(strFieldName As String, strRetuName As String, strRetuControl As String, strRetuProperty As String) As DataGridViewColumn
        '  GridRetuTeigi_Setで使用する列定義
        Dim dgvtc As New DataGridViewTextBoxColumn
        Dim dgvcc As New DataGridViewComboBoxColumn
        Dim strWork As String
        Dim wWidth As Integer

        Dim wFontsize As Short = Control.DefaultFont.Size
        Dim wFontfamily As FontFamily = Control.DefaultFont.FontFamily
        Dim wFontstyle As FontStyle = Control.DefaultFont.Style

        strWork = PropertyGet(strRetuProperty, "width")
        If strWork = "" Then
            wWidth = 100
        Else
            wWidth = CInt(strWork)
        End If
        strWork = PropertyGet(strRetuProperty, "fontname")
        If strWork.Length > 0 Then
            wFontfamily = FontFamily.Families(CInt(strWork))
        End If
        strWork = PropertyGet(strRetuProperty, "fontsize")
        If strWork.Length > 0 Then
            If CInt(strWork) > 0 Then wFontsize = CInt(strWork)
        End If

        strWork = PropertyGet(strRetuProperty, "fontstyle")
        If strWork.Length > 0 Then
            If strWork.Contains("Bold") Or strWork.Contains("太字") Then wFontstyle = wFontstyle Or Drawing.FontStyle.Bold
            If strWork.Contains("Italic") Or strWork.Contains("斜体") Then wFontstyle = wFontstyle Or FontStyle.Italic
        End If

        ' 列の型で処理分け
        Select Case strRetuControl.ToLower
            Case "label", "textbox"
                Try
                    '***************************************
                    '*   dgvtc : DataGridViewTextBoxColumn *
                    '***************************************
                    With dgvtc
                        .DataPropertyName = strFieldName
                        .Name = strFieldName
                        .HeaderText = strRetuName
                        .Width = wWidth
                        If wWidth = 0 Then .Visible = False
                        .DefaultCellStyle.Font = New Font(wFontfamily, wFontsize, wFontstyle)

                        strWork = PropertyGet(strRetuProperty, "format")
                        If Len(strWork) > 0 Then
                            .DefaultCellStyle.Format = strWork
                        End If
                        strWork = PropertyGet(strRetuProperty, "numberformat")
                        If Len(strWork) > 0 Then
                            .DefaultCellStyle.Format = strWork
                            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        End If
                        strWork = PropertyGet(strRetuProperty, "locked")
                        If Len(strWork) > 0 Then .Frozen = CBool(strWork)
                        ' A label column differs from a textbox column only by being read-only.
                        If strRetuControl.ToLower = "label" Then .ReadOnly = True
                        strWork = PropertyGet(strRetuProperty, "alignment")
                        If strWork.Length > 0 Then
                            Select Case strWork.ToLower
                                Case "middleright", "right"
                                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                                Case "middlecenter", "center"
                                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                                Case "middleleft", "left"
                                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                                Case Else
                                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.NotSet
                            End Select
                        End If
                        ' maxlength takes precedence; datawidth is read only when maxlength is
                        ' absent, and values of 0 or less leave the default input length.
                        strWork = PropertyGet(strRetuProperty, "maxlength")
                        If Len(strWork) > 0 Then
                            If CInt(strWork) > 0 Then .MaxInputLength = CInt(strWork)
                        Else
                            strWork = PropertyGet(strRetuProperty, "datawidth")
                            If Len(strWork) > 0 Then
                                If CInt(strWork) > 0 Then .MaxInputLength = CInt(strWork)
                            End If
                        End If
                        strWork = PropertyGet(strRetuProperty, "backcolor")
                        If strWork.Length > 0 Then
                            If Color.FromName(strWork).ToArgb <> 0 Then .DefaultCellStyle.BackColor = Color.FromName(strWork)
                        End If
                        strWork = PropertyGet(strRetuProperty, "forecolor")
                        If strWork.Length > 0 Then
                            If Color.FromName(strWork).ToArgb <> 0 Then .DefaultCellStyle.ForeColor = Color.FromName(strWork)
                        End If

                    End With
                    Return dgvtc
                Catch ex As Exception
                    Throw New ApplicationException(ex.Message)
                End Try
            Case "combo", "combobox"
                Try
                    '*******************************************
                    '*   dgvcc : DataGridViewCombBoxColumn     *
                    '*******************************************
                    With dgvcc
                        .DataPropertyName = strFieldName
                        .Name = strFieldName
                        .HeaderText = strRetuName
                        .Width = wWidth
                        If wWidth = 0 Then .Visible = False
                        .DefaultCellStyle.Font = New Font(wFontfamily, wFontsize, wFontstyle)

                        strWork = PropertyGet(strRetuProperty, "alignment")
                        If strWork.Length > 0 Then
                            Select Case strWork.ToLower
                                Case "middleright", "right"
                                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                                Case "middlecenter", "center"
                                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                                Case "middleleft", "left"
                                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                                Case Else
                                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.NotSet
                            End Select
                        End If
                        ' Combo columns read no format, numberformat, locked or maxlength keys.
                        .FlatStyle = FlatStyle.Flat

                        ' コンボ列の場合には選択可能項目設定
                        strWork = PropertyGet(strRetuProperty, "dropdownwidth")
                        If strWork.Length > 0 Then
                            .DropDownWidth = CInt(strWork)
                        Else
                            ' Without a dropdownwidth key the list is as wide as the column, for
                            ' example the default 100.
                            .DropDownWidth = .Width
                        End If

                        ' datasource has the form "name.table", and only the text after the first
                        ' dot is used; "Master.M_Item" gives IndexOf 6, a prefix "Master" and a
                        ' table name taken from position 8, "M_Item".
                        strWork = PropertyGet(strRetuProperty, "datasource")
                        If strWork.Length > 0 Then
                            Dim strDBName As String = Mid(strWork, 1, strWork.IndexOf("."))
                            Dim strTableName As String = Mid(strWork, strWork.IndexOf(".") + 2)
                            Dim ds_ComboList As DataTable

                            ' Uses the shared connection string from the latest fetch; when the
                            ' shared kind is not "SQL" the call returns Nothing and the list is
                            ' left unset.
                            Dim ds_ComboSet As DataSet = ComboBoxItem_DataSetGet(strSqlDBConn, strTableName)
                            If ds_ComboSet IsNot Nothing Then ds_ComboList = ds_ComboSet.Tables(strTableName)
                            If ds_ComboList Is Nothing Then
                                ' 一覧が取得できない場合は設定しない
                            Else
                                .DataSource = ds_ComboList
                                ' By default the column's own field name serves as both value and
                                ' display member, so the item table is expected to hold a field of
                                ' that name unless the ValueMember or DisplayMember keys below
                                ' override it.
                                .ValueMember = strFieldName   ' 格納Value
                                .DisplayMember = .ValueMember   ' 表示内容初期値
                            End If
                        End If
                        strWork = PropertyGet(strRetuProperty, "DisplayMember")
                        If strWork.Length > 0 Then .DisplayMember = strWork ' 表示内容
                        strWork = PropertyGet(strRetuProperty, "ValueMember")
                        If strWork.Length > 0 Then .ValueMember = strWork   ' 格納Value

                        strWork = PropertyGet(strRetuProperty, "backcolor")
                        If strWork.Length > 0 Then
                            If Color.FromName(strWork).ToArgb <> 0 Then .DefaultCellStyle.BackColor = Color.FromName(strWork)
                        End If
                        strWork = PropertyGet(strRetuProperty, "forecolor")
                        If strWork.Length > 0 Then
                            If Color.FromName(strWork).ToArgb <> 0 Then .DefaultCellStyle.ForeColor = Color.FromName(strWork)
                        End If

                    End With
                    Return dgvcc
                Catch ex As Exception
                    Throw New ApplicationException(ex.Message)
                End Try
            Case "check", "checkbox"

                Return RetuTeigiDataGridViewCheckBoxColumn(strFieldName, strRetuName, strRetuProperty)

            Case Else
                Return DataGridViewColumn_Creat(strFieldName, strRetuName, "label", strRetuProperty)
        End Select

        Return dgvtc

    End Function
    ''' <summary>
    ''' Sets the shared connection string before building, so a combo datasource reads from
    ''' strSqlConn; it leaves DBType as it was, so combo items still load only after a SQL Server
    ''' fetch has set it to "SQL".
    ''' </summary>
    Public Shared Function DataGridViewColumn_Creat(strSqlConn As String, strFieldName As String, strRetuName As String, strRetuControl As String, strRetuProperty As String) As DataGridViewColumn
        strSqlDBConn = strSqlConn
        DataGridViewColumn_Creat = DataGridViewColumn_Creat(strFieldName, strRetuName, strRetuControl, strRetuProperty)
    End Function
    ''' <summary>
    ''' Reads every row of strTableName into a DataTable of that name, which is how
    ''' DataGridViewColumn_Creat finds it again; the table name is joined into the SQL text as
    ''' given. For any DBType other than "SQL" the function ends without a Return and gives Nothing.
    ''' </summary>
    Public Shared Function ComboBoxItem_DataSetGet(strSqlConn As String, strTableName As String) As DataSet
        Dim ds_ComboItemList As New DataSet
        Dim strSql As String

        strSqlDBConn = strSqlConn
        Try
            If DBType = "SQL" Then
                ' This local connection hides the shared SqlDBConn field within the Using block;
                ' Fill opens and closes it.
                Using SqlDBConn As New SqlConnection(strSqlConn)
                    strSql = "SELECT * FROM " & strTableName
                    Dim da_ComboItemList As New SqlDataAdapter(strSql, SqlDBConn)
                    ' AddWithKey also brings the table's primary key into the DataTable.
                    da_ComboItemList.MissingSchemaAction = MissingSchemaAction.AddWithKey
                    ds_ComboItemList = New DataSet
                    da_ComboItemList.Fill(ds_ComboItemList, strTableName)
                End Using
                Return ds_ComboItemList
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Passes only the connection string on, so the given connection object itself is not opened or
    ''' used.
    ''' </summary>
    Public Shared Function ComboBoxItem_DataSetGet(SqlDBConn As SqlClient.SqlConnection, strTableName As String) As DataSet
        Return ComboBoxItem_DataSetGet(SqlDBConn.ConnectionString, strTableName)
    End Function
    ''' <summary>
    ''' Applies the Property settings of the RetuNo 0 row to the column headers: the font through
    ''' the same fontname, fontsize and fontstyle keys as columns, and a height when height is a
    ''' positive number.
    ''' </summary>
    Public Shared Sub GridHeaderTeigi_Set(ByRef dgvTable As DataGridView, strRetuProperty As String)
        Dim wFontsize As Short = Control.DefaultFont.Size
        Dim wFontfamily As FontFamily = Control.DefaultFont.FontFamily
        Dim wFontstyle As FontStyle = Control.DefaultFont.Style
        Dim strWork As String

        Try
            ' フォント設定
            strWork = PropertyGet(strRetuProperty, "fontname")
            If strWork.Length > 0 Then
                wFontfamily = FontFamily.Families(CInt(strWork))
            End If
            strWork = PropertyGet(strRetuProperty, "fontsize")
            If strWork.Length > 0 Then
                If CInt(strWork) > 0 Then wFontsize = CInt(strWork)
            End If
            strWork = PropertyGet(strRetuProperty, "fontstyle")
            If strWork.Length > 0 Then
                If strWork.Contains("Bold") Or strWork.Contains("太字") Then wFontstyle = wFontstyle Or Drawing.FontStyle.Bold
                If strWork.Contains("Italic") Or strWork.Contains("斜体") Then wFontstyle = wFontstyle Or FontStyle.Italic
            End If
            dgvTable.ColumnHeadersDefaultCellStyle.Font = New Font(wFontfamily, wFontsize, wFontstyle)
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

        Try
            strWork = PropertyGet(strRetuProperty, "height")
            If strWork.Length > 0 Then
                If CInt(strWork) > 0 Then
                    ' An explicit header height only holds when the size mode is not automatic, so
                    ' the mode is switched before the height is set.
                    dgvTable.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
                    dgvTable.ColumnHeadersHeight = CInt(strWork)
                End If
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fetches this grid's definition rows, ordered by RetuNo, into a DataTable named
    ''' T_GridRetuTeigi inside a new DataSet, and records the connection string and database kind in
    ''' the shared fields for later combo loading. A null project ID, file name or grid name is sent
    ''' as "". When no rows match, an empty table is returned rather than an error.
    ''' </summary>
    Public Shared Function GridRetuTeigi_Get(strSqlConn As String, strProjectID As String, strFileName As String, ByRef dgvGridID As DataGridView) As DataSet
        ' 指定Gridの定義を取得
        Dim SelectSql_RetuTeigi As String
        Dim ds_RetuTeigi As New DataSet("RetuTeigiDataSet")
        Dim DT_RetuTeigi As New DataTable("T_GridRetuTeigi")

        SelectSql_RetuTeigi = "SELECT Haita, HyojyunF, TableName, FieldName, ProjectID, FileName, GridName, RetuNo, RetuName, ControlName, Property, Yobi1, Yobi2, Yobi3 FROM T_GridRetuTeigi " &
                              "WHERE ( ProjectID = @ProjectID ) AND ( FileName = @FileName ) AND ( GridName = @GridName) ORDER BY RetuNo"

        If strSqlConn.Contains("Provider=") Then
            strSqlDBConn = strSqlConn
            OleDBConn.ConnectionString = strSqlConn
            DBType = "Ole"
            ' OleDb takes positional "?" markers rather than named ones, so the named markers are
            ' swapped, and the three values must be added in the order they appear in the WHERE
            ' clause.
            Dim da_RetuTeigi As New OleDb.OleDbDataAdapter(SelectSql_RetuTeigi.Replace("@ProjectID", "?").Replace("@FileName", "?").Replace("@GridName", "?"), strSqlConn)
            da_RetuTeigi.SelectCommand.Parameters.AddWithValue("@ProjectID", If(strProjectID, ""))
            da_RetuTeigi.SelectCommand.Parameters.AddWithValue("@FileName", If(strFileName, ""))
            da_RetuTeigi.SelectCommand.Parameters.AddWithValue("@GridName", If(dgvGridID.Name, ""))
            da_RetuTeigi.Fill(DT_RetuTeigi)
        Else
            strSqlDBConn = strSqlConn
            SqlDBConn.ConnectionString = strSqlConn
            DBType = "SQL"
            ' Fill opens the shared connection itself and closes it again.
            Dim da_RetuTeigi As New SqlClient.SqlDataAdapter(SelectSql_RetuTeigi, SqlDBConn)
            da_RetuTeigi.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da_RetuTeigi.SelectCommand.Parameters.AddWithValue("@ProjectID", If(strProjectID, ""))
            da_RetuTeigi.SelectCommand.Parameters.AddWithValue("@FileName", If(strFileName, ""))
            da_RetuTeigi.SelectCommand.Parameters.AddWithValue("@GridName", If(dgvGridID.Name, ""))
            da_RetuTeigi.Fill(DT_RetuTeigi)
        End If
        ds_RetuTeigi.Tables.Add(DT_RetuTeigi)
        Return ds_RetuTeigi
    End Function
    ''' <summary>
    ''' The shared SqlDBConn field gets its own connection built from the caller's connection string.
    ''' </summary>
    Public Shared Function GridRetuTeigi_Get(SqlDBConn1 As SqlClient.SqlConnection, ByRef strProjectID As String, ByRef strFileName As String, ByRef dgvGridID As DataGridView) As DataSet
        ' The string overload then sets the connection string of this new object, not of the
        ' caller's connection.
        SqlDBConn = New SqlClient.SqlConnection(SqlDBConn1.ConnectionString)
        GridRetuTeigi_Get = GridRetuTeigi_Get(SqlDBConn1.ConnectionString, strProjectID, strFileName, dgvGridID)
    End Function
End Class
End Namespace
