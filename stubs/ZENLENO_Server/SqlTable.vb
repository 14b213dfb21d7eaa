' Part of the stand-in for the vendor's local API server (stubs/ZENLENO_Server): one SQLite table whose
' columns are the public properties of a model class (ID is the row key), and the WHERE clauses asked of it.
Public Class SqlTable(Of T As New)
    Public ReadOnly Name As String
    Private ReadOnly ConnStr As String
    Private ReadOnly Cols As Reflection.PropertyInfo() = GetType(T).GetProperties().Where(Function(p) p.Name <> "ID").ToArray()
    Public ReadOnly TextCols As String() = Cols.Where(Function(p) p.PropertyType Is GetType(String)).Select(Function(p) p.Name).ToArray()

    Public Sub New(file As String, name As String)
        Me.Name = name
        ConnStr = $"Data Source={file};Version=3;"
        Exec($"CREATE TABLE IF NOT EXISTS {name} (ID INTEGER PRIMARY KEY AUTOINCREMENT, " &
             String.Join(", ", Cols.Select(Function(p) p.Name & If(p.PropertyType Is GetType(String), " TEXT", " INTEGER"))) & ")")
    End Sub

    ' Runs sql once per argument list, all in one transaction; returns the last row id after each run.
    Public Function Batch(sql As String, argLists As IEnumerable(Of Object())) As List(Of Long)
        Dim ids As New List(Of Long)
        Using c As New System.Data.SQLite.SQLiteConnection(ConnStr)
            c.Open()
            Using tr = c.BeginTransaction()
                For Each args In argLists
                    Using cmd = Command(c, sql, args)
                        cmd.ExecuteNonQuery()
                    End Using
                    ids.Add(c.LastInsertRowId)
                Next
                tr.Commit()
            End Using
        End Using
        Return ids
    End Function

    Public Function Exec(sql As String, ParamArray args As Object()) As Boolean
        Batch(sql, {args})
        Return True
    End Function

    Public Function Insert(models As List(Of T)) As List(Of Long)
        Return Batch($"INSERT INTO {Name} ({String.Join(", ", Cols.Select(Function(p) p.Name))}) VALUES ({String.Join(", ", Cols.Select(Function(p) "?"))})",
                     models.Select(Function(m) Cols.Select(Function(p) p.GetValue(m)).ToArray()))
    End Function

    Public Function Update(models As List(Of T)) As Boolean
        Batch($"UPDATE {Name} SET {String.Join(", ", Cols.Select(Function(p) p.Name & " = ?"))} WHERE ID = ?",
              models.Select(Function(m) Cols.Select(Function(p) p.GetValue(m)).Concat({CObj(m).ID}).ToArray()))
        Return True
    End Function

    Public Function Rows(f As Filter, Optional columns As String = "*", Optional tail As String = "") As DataTable
        Dim dt As New DataTable()
        Using c As New System.Data.SQLite.SQLiteConnection(ConnStr)
            c.Open()
            Using cmd = Command(c, $"SELECT {columns} FROM {Name}{f}{tail}", f.Args), r = cmd.ExecuteReader()
                dt.Load(r)
            End Using
        End Using
        Return dt
    End Function

    Public Function Items(f As Filter) As List(Of T)
        Return Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of T))(Newtonsoft.Json.JsonConvert.SerializeObject(Rows(f)))
    End Function

    Private Shared Function Command(c As System.Data.SQLite.SQLiteConnection, sql As String, args As IEnumerable(Of Object)) As System.Data.SQLite.SQLiteCommand
        Dim cmd As New System.Data.SQLite.SQLiteCommand(sql, c)
        For Each a In args
            cmd.Parameters.Add(New System.Data.SQLite.SQLiteParameter With {.Value = a})
        Next
        Return cmd
    End Function
End Class

Public Class Filter
    Private ReadOnly Conds As New List(Of String)
    Public ReadOnly Args As New List(Of Object)

    Public Function Add(cond As String, ParamArray values As Object()) As Filter
        Conds.Add(cond)
        Args.AddRange(values)
        Return Me
    End Function

    ' col = value; an empty value matches every row.
    Public Function Eq(col As String, value As String) As Filter
        Return If(value = "", Me, Add(col & " = ?", value))
    End Function

    ' The keyword inside any of cols; an empty keyword matches every row.
    Public Function Has(cols As String(), keyword As String) As Filter
        Return If(keyword = "", Me, Add("(" & String.Join(" OR ", cols.Select(Function(c) c & " LIKE ?")) & ")", cols.Select(Function(c) CObj("%" & keyword & "%")).ToArray()))
    End Function

    Public Overrides Function ToString() As String
        Return If(Conds.Count = 0, "", " WHERE " & String.Join(" AND ", Conds))
    End Function
End Class
