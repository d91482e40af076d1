' Shared by the two stand-in controls; nothing here prints or previews.
Namespace Global.C1.Win
    Public Class PreviewInfo
        Public Property Location As Point
        Public Property Size As Size
        Public Property ZoomFactor As Double
    End Class

    Public Class PrintInfo
        Public Property PageSettings As Printing.PageSettings
    End Class

    Friend Module Layout
        ' A saved layout (PropBag) is its columns' captions, split by ";".
        Function Captions(propBag As String) As String()
            Return If(propBag?.Split(";"c), {})
        End Function
    End Module
End Namespace
