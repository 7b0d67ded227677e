Imports System.IO
Imports System.Xml.Serialization
Namespace XML
''' <summary>
''' Base of the classes whose public fields are kept in an XML file: Save writes the derived class's
''' fields, Load reads them back into a new instance of that class.
''' </summary>
Public Class SerializableData

    Public Sub Save(ByVal fileName As String)
        Using stream As New FileStream(fileName, FileMode.Create)
            Dim serializer As New XmlSerializer(Me.GetType())
            serializer.Serialize(stream, Me)
        End Using
    End Sub

    Public Shared Function Load(ByVal fileName As String, ByVal dataType As Type) As Object
        Using stream As New FileStream(fileName, FileMode.Open, FileAccess.Read)
            Dim serializer As New XmlSerializer(dataType)
            Return serializer.Deserialize(stream)
        End Using
    End Function
End Class
End Namespace
