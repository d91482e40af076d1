' Stand-in for the C1TrueDBGrid data grid control, which can't be had here:
' what Form1 uses, in the GroupBy view alone, on a DataGridView.
Public Enum DataViewEnum
    GroupBy
End Enum

Public Class UnboundColumnFetchEventArgs
    Inherits EventArgs

    Public Property Row As Integer
    Public Property Value As Object
End Class

Public Class C1TrueDBGrid
    Inherits SplitContainer

    Private ReadOnly view As New DataGridView With {.Dock = DockStyle.Fill, .VirtualMode = True, .ReadOnly = True, .AllowUserToAddRows = False}
    ' A data row (source index, "", Nothing) or a group header (-1, column, value) each.
    Private ReadOnly shown As New List(Of Tuple(Of Integer, String, Object))
    Private source As Object
    Private bound As Integer
    Private down As DataGridView.HitTestInfo

    Public Event UnboundColumnFetch(sender As Object, e As UnboundColumnFetchEventArgs)
    Public ReadOnly Property GroupedColumns As New BindingList(Of DataGridViewColumn)
    Public ReadOnly Property Images As New List(Of Image)
    Public ReadOnly Property PreviewInfo As New PreviewInfo
    Public ReadOnly Property PrintInfo As New PrintInfo
    ''' <summary>
    ''' Stored but never read: the group-by area and grouping always apply here, unlike
    ''' C1TrueDBGrid, where only the GroupBy view shows the group-by area.
    ''' </summary>
    Public Property DataView As DataViewEnum
    Public Property GroupByCaption As String
    Public Property PropBag As String
    Public Property UseCompatibleTextRendering As Boolean

    ' Panel1 is the group-by area, above the cells.
    Public Sub New()
        Orientation = Orientation.Horizontal
        FixedPanel = FixedPanel.Panel1
        SplitterDistance = 30
        Panel1.BackColor = SystemColors.ControlDark
        Panel2.Controls.Add(view)
        AddHandler Panel1.Paint, Sub(s, e) TextRenderer.DrawText(e.Graphics, GroupByCaption, Font, Point.Empty, ForeColor)
        AddHandler GroupedColumns.ListChanged, AddressOf Regroup
        AddHandler view.CellValueNeeded, AddressOf Fetch
        AddHandler view.MouseDown, Sub(s, e) down = view.HitTest(e.X, e.Y)
        AddHandler view.MouseUp, AddressOf Drop
    End Sub

    Public ReadOnly Property Columns As DataGridViewColumnCollection
        Get
            Return view.Columns
        End Get
    End Property

    Public Property DataSource As Object
        Get
            Return source
        End Get
        Set(value As Object)
            source = value
            ' The value must be an IBindingList, such as a DataView; a DataTable, which
            ' C1TrueDBGrid accepts as a data source, fails this cast here.
            AddHandler CType(value, IBindingList).ListChanged, AddressOf Regroup
            Regroup(Me, Nothing)
        End Set
    End Property

    Default Public ReadOnly Property Item(row As Integer, columnName As String) As Object
        Get
            Return ListBindingHelper.GetListItemProperties(source)(columnName).GetValue(source(row))
        End Get
    End Property

    ' A column for each field of the source, then the unbound ones; the rows in groups
    ' by GroupedColumns, the first added outermost, each group after a header row.
    Private Sub Regroup(sender As Object, e As ListChangedEventArgs)
        Dim fields = ListBindingHelper.GetListItemProperties(source), unbound = Captions(PropBag)
        If view.ColumnCount <> fields.Count + unbound.Length Then
            view.Columns.Clear()
            For Each caption In fields.Cast(Of PropertyDescriptor).Select(Function(f) f.Name).Concat(unbound)
                view.Columns.Add(caption, caption)
            Next
            bound = fields.Count
        End If
        Dim keys = GroupedColumns.Select(Function(c) c.Name).ToList()
        Dim order = keys.Aggregate(Enumerable.Range(0, source.Count).OrderBy(Function(i) 0), Function(o, k) o.ThenBy(Function(i) Me(i, k)))
        Dim last = -1
        shown.Clear()
        For Each i In order
            For level = 0 To keys.Count - 1
                If last < 0 OrElse keys.Take(level + 1).Any(Function(k) Not Equals(Me(i, k), Me(last, k))) Then
                    shown.Add(Tuple.Create(-1, keys(level), Me(i, keys(level))))
                End If
            Next
            shown.Add(Tuple.Create(i, "", CObj(Nothing)))
            last = i
        Next
        view.RowCount = shown.Count
        view.Invalidate()
    End Sub

    Private Sub Fetch(sender As Object, e As DataGridViewCellValueEventArgs)
        Dim row = shown(e.RowIndex), name = view.Columns(e.ColumnIndex).Name
        If row.Item1 < 0 Then
            If row.Item2 = name Then e.Value = row.Item3
        ElseIf e.ColumnIndex < bound Then
            e.Value = Me(row.Item1, name)
        Else
            Dim fetch As New UnboundColumnFetchEventArgs With {.Row = row.Item1}
            RaiseEvent UnboundColumnFetch(Me, fetch)
            e.Value = fetch.Value
        End If
    End Sub

    ' A bound column's header dropped on the group-by area groups by it too.
    Private Sub Drop(sender As Object, e As MouseEventArgs)
        If down?.Type = DataGridViewHitTestType.ColumnHeader AndAlso down.ColumnIndex < bound AndAlso
            Panel1.ClientRectangle.Contains(Panel1.PointToClient(Cursor.Position)) AndAlso
            Not GroupedColumns.Contains(Columns(down.ColumnIndex)) Then GroupedColumns.Add(Columns(down.ColumnIndex))
    End Sub
End Class
