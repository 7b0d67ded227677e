Public NotInheritable Class ExceptionDialog2
    Sub New(ByVal e As Exception)

        ' This call is required by the designer.
        InitializeComponent()
        With TbDetails
            .Text = e.ToString
            ' Put the caret at the start so the top shows, unhighlighted.
            .Select(0, 0)
            .ScrollToCaret()
            .DeselectAll()
        End With
    End Sub

End Class
