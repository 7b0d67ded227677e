''' <summary>
''' The main screen's session.
''' </summary>
Public NotInheritable Class ConversionData
End Class
