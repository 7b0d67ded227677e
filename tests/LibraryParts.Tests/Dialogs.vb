''' <summary>
''' Runs code that opens modal boxes and answers each box as it opens with the given result, so that
''' the code under test can go on. A file dialog gets saveAs typed as its file name and its Save
''' button clicked. Returns the titles of the boxes answered.
''' </summary>
Friend Module Dialogs
    Friend Function Answer(ByVal result As DialogResult, ByVal action As Action, Optional ByVal saveAs As String = Nothing) As List(Of String)
        Dim titles As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                           titles.Add(box.Text)
                                           Dim save As Button = AllControls(box).OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "Save")
                                           If saveAs IsNot Nothing AndAlso save IsNot Nothing Then
                                               AllControls(box).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox)).Text = saveAs
                                               save.PerformClick()
                                           Else
                                               box.DialogResult = result
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return titles
    End Function

    Private Iterator Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each child In AllControls(c)
                Yield child
            Next
        Next
    End Function
End Module
