''' <summary>
''' IComparer implementation for ascending alphabetical sort of SimpleButtons by their Text property.
''' The text is trimmed and converted to lowercase before a binary string comparison.
''' </summary>
Public NotInheritable Class ButtonTextComparer
    Implements IComparer(Of DevExpress.XtraEditors.SimpleButton)

    ' Comparator comparing by the SimpleButton's Text property (ascending)
    Public Function Compare(ByVal x As DevExpress.XtraEditors.SimpleButton, ByVal y As DevExpress.XtraEditors.SimpleButton) As Integer Implements IComparer(Of DevExpress.XtraEditors.SimpleButton).Compare
        ' Normalize text with AppUtilities.RemoveIgnoreCaseMatches after converting to lowercase
        Dim str1 As String = AppUtilities.RemoveIgnoreCaseMatches(x.Text.Trim().ToLower())
        Dim str2 As String = AppUtilities.RemoveIgnoreCaseMatches(y.Text.Trim().ToLower())
        ' The < and > operators follow the file's Option Compare setting, which is ordinal under
        ' the default Binary mode.
        If str1 < str2 Then
            Return -1
        ElseIf str1 > str2 Then
            Return 1
        Else
            ' Captions that match after cleanup tie, so their order depends on the sort.
            Return 0
        End If
    End Function
End Class
