' The typed DataSet that Form1 fills.
Public Class dsTest
    Inherits DataSet

    ''' <summary>
    ''' Added to Tables in the constructor, so this field and the set's table collection refer to
    ''' one table instance.
    ''' </summary>
    Public ReadOnly tblTest As New tblTestDataTable

    Public Sub New()
        Tables.Add(tblTest)
    End Sub

    Public Class tblTestDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("tblTest")
            Columns.Add("Field1")
            ' Field2 and Field4 take Integer values; Field1 and Field3, added with no type, are
            ' String columns.
            Columns.Add("Field2", GetType(Integer))
            Columns.Add("Field3")
            Columns.Add("Field4", GetType(Integer))
        End Sub

        ''' <summary>
        ''' Overriding this makes NewRow return tblTestRow instances, so callers can cast new rows
        ''' and use the typed setters below.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New tblTestRow(builder)
        End Function
    End Class

    Public Class tblTestRow
        Inherits DataRow

        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' Setters only: each writes through the row's column-name indexer, so values are read back
        ''' with that indexer.
        ''' </summary>
        Public WriteOnly Property Field1 As String
            Set(value As String)
                Me("Field1") = value
            End Set
        End Property

        Public WriteOnly Property Field2 As Integer
            Set(value As Integer)
                Me("Field2") = value
            End Set
        End Property

        Public WriteOnly Property Field3 As String
            Set(value As String)
                Me("Field3") = value
            End Set
        End Property

        Public WriteOnly Property Field4 As Integer
            Set(value As Integer)
                Me("Field4") = value
            End Set
        End Property
    End Class
End Class
