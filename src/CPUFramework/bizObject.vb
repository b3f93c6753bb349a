Imports MySqlConnector

Namespace CPUFramework
''' <summary>
''' What every business object shares: one record of one table, loaded or new, saved and deleted,
''' and the table's list. The table's key column is its name followed by "Id".
''' </summary>
Public MustInherit Class bizObject
    Private ReadOnly mTableName As String
    Private ReadOnly mListOrder As String
    Private mTable As DataTable

    Protected Sub New(ByVal TableName As String, ByVal ListOrder As String)
        mTableName = TableName
        mListOrder = ListOrder
    End Sub

    Public ReadOnly Property PrimaryKeyName As String
        Get
            Return mTableName & "Id"
        End Get
    End Property

    ''' <summary>
    ''' The loaded or new record, a table of one row that the edit forms bind to.
    ''' </summary>
    Public ReadOnly Property PrimaryTableObj As DataTable
        Get
            Return mTable
        End Get
    End Property

    Public Function FieldName(ByVal Field As [Enum]) As String
        Return Field.ToString()
    End Function

    Public Function Load(ByVal Id As Long) As DataTable
        mTable = GetRecord(Id)
        Return mTable
    End Function

    Private Function GetRecord(ByVal Id As Long) As DataTable
        Return GetDataTable("SELECT * FROM " & mTableName & " WHERE " & PrimaryKeyName & " = @Id", New MySqlParameter("@Id", Id))
    End Function

    Public Sub CreateNew()
        ' No record has the id 0, so this gives the table's columns with no row.
        Load(0)
        mTable.Rows.Add(mTable.NewRow())
    End Sub

    ''' <summary>
    ''' Inserts a new record, leaving empty fields to the database's defaults, then reads it back
    ''' into the same row, its new id and defaults with it, so that the next Save updates it. A
    ''' loaded record is updated.
    ''' </summary>
    Public Sub Save()
        Dim row As DataRow = mTable.Rows(0)
        Dim fields As New List(Of String)
        Dim params As New List(Of MySqlParameter)
        Dim isNew As Boolean = IsDBNull(row(PrimaryKeyName)) OrElse CLng(row(PrimaryKeyName)) = 0

        For Each col As DataColumn In mTable.Columns
            If col.ColumnName <> PrimaryKeyName AndAlso Not (isNew AndAlso IsDBNull(row(col))) Then
                fields.Add(col.ColumnName)
                params.Add(New MySqlParameter("@" & col.ColumnName, row(col)))
            End If
        Next

        If isNew Then
            Dim id As Long = Execute("INSERT INTO " & mTableName & " (" & String.Join(", ", fields) & ") VALUES (" &
                                     String.Join(", ", fields.Select(Function(f) "@" & f)) & ")", params.ToArray())
            row.ItemArray = GetRecord(id).Rows(0).ItemArray
        Else
            params.Add(New MySqlParameter("@Id", row(PrimaryKeyName)))
            Execute("UPDATE " & mTableName & " SET " & String.Join(", ", fields.Select(Function(f) f & " = @" & f)) &
                    " WHERE " & PrimaryKeyName & " = @Id", params.ToArray())
        End If
        mTable.AcceptChanges()
    End Sub

    Public Sub Delete()
        Execute("DELETE FROM " & mTableName & " WHERE " & PrimaryKeyName & " = @Id", New MySqlParameter("@Id", mTable.Rows(0)(PrimaryKeyName)))
    End Sub

    ''' <summary>
    ''' All records; with IncludeBlank a first row whose key is 0 stands for "none chosen".
    ''' </summary>
    Public Function GetList(ByVal IncludeBlank As Boolean) As DataTable
        Dim dt As DataTable = GetDataTable("SELECT * FROM " & mTableName & " ORDER BY " & mListOrder)
        If IncludeBlank Then
            Dim blank As DataRow = dt.NewRow()
            blank(PrimaryKeyName) = 0
            dt.Rows.InsertAt(blank, 0)
        End If
        Return dt
    End Function
End Class
End Namespace
