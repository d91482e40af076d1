''' <summary>
''' Loads six sample rows into the dataset table and groups the grid by Field1, then Field2. The
''' grid's unbound-column fetch handler then supplies each row's Field4 as text and logs the row
''' number with that value to the list.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer = 1
        Do
            Dim row As dsTest.tblTestRow = DsTest.tblTest.NewRow
            row.Field1 = "A"
            ' For i = 1..6 this gives 1,0,1,0,1,0, so the Field2 grouping splits the rows into two
            ' groups.
            row.Field2 = i Mod 2
            row.Field3 = "1"
            row.Field4 = i
            DsTest.tblTest.Rows.Add(row)
            i += 1
        Loop While i <= 6

        C1TrueDBGrid1.GroupedColumns.Add(C1TrueDBGrid1.Columns("Field1"))

        C1TrueDBGrid1.GroupedColumns.Add(C1TrueDBGrid1.Columns("Field2"))

    End Sub

    Private Sub C1TrueDBGrid1_UnboundColumnFetch(sender As Object, e As C1.Win.C1TrueDBGrid.UnboundColumnFetchEventArgs) Handles C1TrueDBGrid1.UnboundColumnFetch
        ' Every fetch adds one entry, so the list grows each time the grid asks for this cell
        ' again.
        C1List1.AddItem(e.Row.ToString & ";" & C1TrueDBGrid1(e.Row, "Field4"))
        e.Value = CStr(C1TrueDBGrid1(e.Row, "Field4"))
    End Sub
End Class
