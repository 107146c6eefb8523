' Stand-in for the maker's shared class library TALNOREL_ClassLibrary: path shortening and sorting.
Namespace TALNOREL_ClassLibrary

    ''' <summary>
    ''' The path shortened with an ellipsis in the middle so that it fits the control's width in
    ''' the control's font.
    ''' </summary>
    Public Class CompactPath
        Public ReadOnly Property CompactPathStringPro As String

        Public Sub New(path As String, ctl As Control, frm As Form)
            Dim room As Integer = ctl.ClientSize.Width
            Dim text As String = path
            Dim cut As Integer = 0
            ' Characters are taken out of the middle until the text fits or nothing is left to cut.
            While TextRenderer.MeasureText(text, ctl.Font).Width > room AndAlso cut < path.Length
                cut += 1
                Dim head As Integer = (path.Length - cut) \ 2
                text = path.Substring(0, head) & "..." & path.Substring(head + cut)
            End While
            CompactPathStringPro = text
        End Sub
    End Class

    Public Module PublicClassModule

        ''' <summary>
        ''' Sorts names such as Y2024 or CeR20240315... newest first.
        ''' </summary>
        Public Class TreeViewCompare
            Implements Collections.IComparer

            Public Function Compare(x As Object, y As Object) As Integer Implements Collections.IComparer.Compare
                Return String.CompareOrdinal(CStr(y), CStr(x))
            End Function
        End Class

    End Module

End Namespace
