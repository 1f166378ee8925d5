' Stand-in for the router (a device that can't be had here), not a real router.
' In-memory tables by menu path, loaded from a seed file. Callers lock the RouterTables object.
'
' Seed format: one row per line, "<menu path>" TAB "key=value" TAB "key=value" ...
' A row may give its own ".id=". A line holding only a menu path declares an empty table.
' Blank lines and lines starting with # are ignored.

Public Class RouterRow

    Public Property Id As String
    Public ReadOnly Keys As New List(Of String)
    Private ReadOnly _values As New Dictionary(Of String, String)

    ' A field the row lacks reads as empty.
    Public Function GetValue(key As String) As String
        If key = ".id" Then Return Id
        Dim value As String = Nothing
        Return If(_values.TryGetValue(key, value), value, "")
    End Function

    Public Sub SetValue(key As String, value As String)
        If key = ".id" Then Id = value : Return
        If Not _values.ContainsKey(key) Then Keys.Add(key)
        _values(key) = value
    End Sub

    ' Fields in their insert order, then .id last.
    Public Function Words() As List(Of String)
        Dim result = Keys.Select(Function(k) "=" & k & "=" & _values(k)).ToList()
        result.Add("=.id=" & Id)
        Return result
    End Function

End Class

Public Class RouterTable

    Public ReadOnly Rows As New List(Of RouterRow)
    Private _counter As Integer

    Public Function NewId() As String
        Do
            _counter += 1
            Dim id = "*" & Hex(_counter)
            If Not Rows.Any(Function(r) r.Id = id) Then Return id
        Loop
    End Function

    ' Rows whose .id or name equals the given value.
    Public Function Find(idOrName As String) As List(Of RouterRow)
        Return Rows.Where(Function(r) r.Id = idOrName OrElse r.GetValue("name") = idOrName).ToList()
    End Function

End Class

Public Class RouterTables

    Private ReadOnly _tables As New Dictionary(Of String, RouterTable)

    Public Sub New(seedPath As String)
        For Each line In File.ReadAllLines(seedPath)
            If line.Trim() = "" OrElse line.TrimStart().StartsWith("#") Then Continue For
            Dim parts = line.Split(ControlChars.Tab)
            Dim table = GetOrAdd(parts(0).Trim())
            Dim fields = parts.Skip(1).Where(Function(p) p.Trim() <> "").ToList()
            If fields.Count = 0 Then Continue For
            Dim row As New RouterRow()
            For Each field In fields
                Dim eq = field.IndexOf("="c)
                If eq < 0 Then row.SetValue(field, "") Else row.SetValue(field.Substring(0, eq), field.Substring(eq + 1))
            Next
            table.Rows.Add(row)
        Next
        ' Ids are handed out after loading, so they never clash with ids given in the seed.
        For Each table In _tables.Values
            For Each row In table.Rows.Where(Function(r) String.IsNullOrEmpty(r.Id))
                row.Id = table.NewId()
            Next
        Next
    End Sub

    ' The table for a menu path, or Nothing when no such menu exists.
    Public Function GetTable(menu As String) As RouterTable
        Dim table As RouterTable = Nothing
        Return If(_tables.TryGetValue(menu, table), table, Nothing)
    End Function

    Private Function GetOrAdd(menu As String) As RouterTable
        menu = menu.TrimEnd("/"c)
        If Not _tables.ContainsKey(menu) Then _tables(menu) = New RouterTable()
        Return _tables(menu)
    End Function

End Class
