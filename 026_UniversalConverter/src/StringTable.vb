''' <summary>
''' The program's hidden strings, looked up by number. Stand-in: nothing is decoded; each number gives
''' a stable text of its own, "s" followed by the number, so that equal numbers give equal texts.
''' </summary>
Public NotInheritable Class StringTable
    Public Shared Function ns(ByVal id As Integer) As String
        Return "s" & id.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Shared Function GetString(ByVal id As Integer) As String
        Return ns(id)
    End Function

    Public Shared Function Lookup(ByVal id As Integer) As String
        Return ns(id)
    End Function
End Class

''' <summary>The same hidden-string table under another name.</summary>
Friend NotInheritable Class bt
    Friend Shared Function ant(ByVal id As Integer) As String
        Return StringTable.ns(id)
    End Function
End Class

''' <summary>The same hidden-string table under the name the help window's designer uses.</summary>
Friend NotInheritable Class EncodedStrings
    Friend Shared Function Decode(ByVal id As Integer) As String
        Return StringTable.ns(id)
    End Function
End Class

''' <summary>
''' The text a conversion returns after an unexpected failure, under the names some conversions use;
''' the others read it as StringTable.ns(-1266328834).
''' </summary>
Friend Module ConversionErrorText
    Friend ReadOnly Property UC_STRING_ERROR As String
        Get
            Return StringTable.ns(-1266328834)
        End Get
    End Property

    Friend ReadOnly Property GeneralErrorMessage As String
        Get
            Return UC_STRING_ERROR
        End Get
    End Property
End Module
