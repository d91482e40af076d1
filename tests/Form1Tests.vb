Imports Xunit

Public Class Form1Tests
    ' Each grid row's named cells once Form1 is shown.
    Private Shared Function Shown(form As Form, ParamArray names As String()) As String()
        ' Showing the form creates the controls' handles, and the list stub builds its columns on
        ' handle creation; DoEvents lets queued messages run before cells are read.
        form.Show()
        Application.DoEvents()
        Dim grid As DataGridView = CType(form.Controls("C1TrueDBGrid1"), SplitContainer).Panel2.Controls(0)
        ' Header rows leave most cells Nothing, which Join turns into empty parts; Trim drops the
        ' spaces they leave, so a Field2 header reads "0".
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", names.Select(Function(n) r.Cells(n).Value)).Trim()).ToArray()
    End Function

    <Fact>
    Public Sub GridGroupsByField1ThenField2()
        Using form As New unboundcolumnfetch.Form1
            ' Rows of one Field1 group "A" with Field2 subgroups 0 and 1, each header row before
            ' its data rows.
            Assert.Equal({"A", "0", "A 0 2", "A 0 4", "A 0 6", "1", "A 1 1", "A 1 3", "A 1 5"}, Shown(form, "Field1", "Field2", "Field4"))
        End Using
    End Sub

    <Fact>
    Public Sub UnboundColumnShowsField4AndListLogsEachFetch()
        Using form As New unboundcolumnfetch.Form1
            Assert.Equal({"", "", "2 2", "4 4", "6 6", "", "1 1", "3 3", "5 5"}, Shown(form, "Field4", "Unbound"))
            Dim list As DataGridView = form.Controls("C1List1")
            Assert.NotEmpty(list.Rows)
            For Each row As DataGridViewRow In list.Rows
                ' List cells hold strings, so the late-bound + turns the first into a number, as
                ' "2" becomes 3 and then "3".
                Assert.Equal(CStr(row.Cells(0).Value + 1), row.Cells(1).Value)
            Next
        End Using
    End Sub
End Class
