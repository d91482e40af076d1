' Stand-in for the C1List multi-column list control, which can't be had here:
' what Form1 uses, on a DataGridView.
Namespace Global.C1.Win.C1List
    Public Enum DataModeEnum
        AddItem
    End Enum

    Public Enum LineStyleEnum
        None
        [Single]
    End Enum

    Public Class RowDividerInfo
        Public Property Style As LineStyleEnum
    End Class

    Public Class C1List
        Inherits DataGridView

        Public Property AddItemSeparator As Char
        Public Property ColumnWidth As Integer
        Public Property DataMode As DataModeEnum
        Public Property DeadAreaBackColor As Color
        Public Property ItemHeight As Integer
        Public Property MatchEntryTimeout As Long
        Public Property PropBag As String
        Public Property RowSubDividerColor As Color
        Public Property ShowHeaderCheckBox As Boolean
        Public ReadOnly Property Images As New List(Of Image)
        Public ReadOnly Property PreviewInfo As New PreviewInfo
        Public ReadOnly Property PrintInfo As New PrintInfo
        Public ReadOnly Property RowDivider As New RowDividerInfo

        Public Sub New()
            Me.ReadOnly = True
            AllowUserToAddRows = False
            RowHeadersVisible = False
        End Sub

        ' The designer's settings take effect once the list is made.
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            BackgroundColor = DeadAreaBackColor
            GridColor = RowSubDividerColor
            If RowDivider.Style = LineStyleEnum.None Then CellBorderStyle = DataGridViewCellBorderStyle.None
            ' Under Mono a row lower than its text's line is painted blank.
            RowTemplate.Height = Math.Max(ItemHeight, Font.Height + 4)
            Columns.Clear()
            For Each caption In Captions(PropBag)
                Columns(Columns.Add(caption, caption)).Width = ColumnWidth
            Next
        End Sub

        ' A new row, the item's parts split by AddItemSeparator filling the columns in order.
        Public Sub AddItem(item As String)
            Rows.Add(item.Split(AddItemSeparator))
        End Sub
    End Class
End Namespace
