Namespace XML
''' <summary>
''' Base of the classes whose public fields make up a record kept as XML (UserSettings, Conversion).
''' </summary>
Public Class SerializableData
End Class
End Namespace
