Partial Public Class Volume
    ''' <summary>
    ''' Stand-in for the part's hidden-string accessor: each number gives a stable text of its own. Nothing is decoded.
    ''' </summary>
    Private Shared Function rv(ByVal n As Integer) As String
        Return "s" & n
    End Function
End Class
