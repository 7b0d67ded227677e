''' <summary>
''' Stand-in for the part's hidden-string table: each number gives a stable text of its own. Nothing is decoded.
''' </summary>
Friend Module b
    Friend Function q(ByVal n As Integer) As String
        Return "s" & n
    End Function
End Module
