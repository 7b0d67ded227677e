''' <summary>
''' Each setting is a public field, so one instance holds the whole record. Fields left unset keep
''' their defaults: Nothing for strings, False for the flags and 0 for roundTo.
''' </summary>
<CLSCompliant(False)> Public Class Conversion
    Inherits FileFunctions.XML.SerializableData

    Public amount As String 'Number to be converted (For currency, you can also use 5:USD or 5USD to represent the amount after the currency acronym has been detected).
    Public conversionType As String 'What to convert from (Weight, Date, Password strength, etc)
    Public convertFrom As String 'date=>chinese
    Public convertTo As String
    Public documentName As String 'Name of the unit to be converted (kgs etc).
    Public invert As Boolean 'Converting to and from base unit or going the other way (1kg = 2lbs is base, while 1lb = 0.5kgs is inverted).
    Public roundTo As Integer 'Number of decimal places to round to
    Public thouSeparator As Boolean  'Show thousand separator (,)
    Public scientific As Boolean 'Show result in scientific notation (5.21E-07 instead of 0.000000521)
    Public result As String 'To be filled in with the result when ready to save
End Class
