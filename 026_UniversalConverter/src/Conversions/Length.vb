Imports UCPluginBase

Namespace Conversions
''' <summary>
''' Converts a length between the thirteen unit names listed by GetConvertFromList. The unit names
''' are plain strings, and they must match the Case and If labels in Convert exactly, or no branch
''' runs.
''' </summary>
<Serializable()> _
Public NotInheritable Class Length
    Implements UCPluginBase.Interfaces.IConversion
    ''' <summary>
    ''' Returns False, so this plug-in does not turn off the host's zero-result dialogue. An input
    ''' of 0 always gives 0 in every branch.
    ''' </summary>
    Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
        Get
            ' A constant, so it does not vary with the units chosen or with the value entered.
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returns the converted value followed by a space and the target unit name, for example "72
    ''' Inches". Sets hasError to True only when reading the inputs fails. An unknown from-unit or
    ''' to-unit leaves hasError unchanged and returns String.Empty.
    ''' </summary>
    Public Function Convert(ByVal host As UCPluginBase.Interfaces.IHost, ByVal inputObj As Object, ByVal fromObj As Object, ByVal toObj As Object, ByVal otherArgs() As Object, ByRef hasError As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
        'Create variables
        'detectedUnit will hold the unit for the value entered initially
        'toUnit is the unit entered by the user for the value to be converted to
        Dim detectedUnit As String = String.Empty
        ' Starting values let the error paths return before any of these variables are used.
        Dim toUnit As String = String.Empty
        ' inputValue is reused to hold the result in every branch, so once a branch multiplies,
        ' the original input is gone; this is harmless only because each branch returns straight
        ' after.
        Dim inputValue As Double = 0
        ' The assignments from Object rely on Visual Basic's implicit conversions. A text input
        ' that cannot be read as a number raises InvalidCastException and goes to the first Catch.
        ' A Nothing input becomes 0 rather than an error.
        Try
            'Iniate variables with values in form
            detectedUnit = fromObj
            ' Assigning Object to String and Double like this needs Option Strict Off. A number
            ' passed as fromObj or toObj becomes its digits as text, which matches no unit name
            ' and so ends in String.Empty.
            toUnit = toObj
            ' Text is read as a number under Visual Basic conversion rules, which use the current
            ' culture's decimal separator. A Boolean True becomes -1, so it converts as a negative
            ' length.
            inputValue = inputObj
        Catch ex2 As InvalidCastException
            ' Let the host report a bad entry, then hand back its message, so the wording stays
            ' the host's.
            host.ShowInvalidEntryError(Me)
            ' hasError is ByRef, so this is how the caller learns the returned text is a message
            ' and not a result.
            hasError = True '//Return True if there was an error
            ' The message is read from the host here, not stored in this class, so the wording
            ' follows whatever the host holds at the moment of the failure.
            Return host.InvalidEntryErrorMessage
        Catch ex2 As Exception
            ' Any exception other than InvalidCastException from the three assignments lands here,
            ' and the exception object is handed on together with this plug-in instance.
            MessageBoxes.ShowConversionError(Me, ex2)
            hasError = True
            ' Unlike the first Catch, this text is fixed in the plug-in rather than taken from the
            ' host, and vbCrLf splits it over two lines.
            Return "There was an error converting this value. Please inspect the entered value and try again." & vbCrLf & "Please check if this is a bug."
        End Try
        ' The outer Case picks the from-unit and the inner Ifs pick the to-unit. Each branch
        ' multiplies by one constant factor and returns at once, so at most one branch runs. In
        ' every pair the factor for A to B is the reciprocal of the factor for B to A, to about
        ' thirteen significant digits. For example, Feet to Centimeters uses 30.48 and Centimeters to
        ' Feet uses 0.03280839895013. Changing one factor means changing its mirror too, or
        ' converting there and back will no longer return the starting value.
        Select Case detectedUnit
            ' Within every Case the same-unit test comes first, and the other twelve follow in
            ' GetConvertFromList order with the current unit skipped. The tests are separate If
            ' blocks, not ElseIf, but each match returns, so their order never changes which
            ' branch runs.
            Case "Nanometers"
                ' The same unit on both sides returns the value unchanged, with no multiplication.
                If toUnit = "Nanometers" Then
                    ' Joining a Double with & formats it with the current culture. For example,
                    ' 2.5 gives "2.5 Nanometers" with a point decimal separator and "2,5
                    ' Nanometers" with a comma. Callers that parse the text back must use the same
                    ' culture.
                    Return inputValue & " Nanometers"
                End If
                ' Worked example: 5000000 Nanometers times 1.0E-06 gives 5, returned as "5
                ' Millimeters". Every metric factor in this Case is a power of ten.
                If toUnit = "Millimeters" Then
                    inputValue = (inputValue * 1.0E-06)
                    Return inputValue & " Millimeters"
                End If
                If toUnit = "Inches" Then
                    ' A very small result is written in exponent form when joined to text, so 1
                    ' Nanometers gives "3.937007874016E-08 Inches" rather than a long run of
                    ' zeros.
                    inputValue = (inputValue * 3.937007874016E-08)
                    Return inputValue & " Inches"
                End If
                If toUnit = "Feet" Then
                    ' The factor is the Meters to Feet factor 3.280839895013 times 1.0E-09,
                    ' because the Nanometers to Meters branch uses 1.0E-09.
                    inputValue = (inputValue * 3.280839895013E-09)
                    Return inputValue & " Feet"
                End If
                If toUnit = "Yards" Then
                    inputValue = (inputValue * 1.093613298338E-09)
                    Return inputValue & " Yards"
                End If
                If toUnit = "Centimeters" Then
                    inputValue = (inputValue * 1.0E-07)
                    Return inputValue & " Centimeters"
                End If
                If toUnit = "Miles" Then
                    ' 1 Nanometers gives 6.213711922373E-13 Miles. A Double keeps about 15 to 17
                    ' significant digits at any exponent, so a value this small loses nothing
                    ' beyond the constant's own 13 digits.
                    inputValue = (inputValue * 6.213711922373E-13)
                    Return inputValue & " Miles"
                End If
                If toUnit = "Meters" Then
                    inputValue = (inputValue * 1.0E-09)
                    Return inputValue & " Meters"
                End If
                If toUnit = "Kilometers" Then
                    inputValue = (inputValue * 1.0E-12)
                    Return inputValue & " Kilometers"
                End If
                If toUnit = "Micrometers" Then
                    inputValue = (inputValue * 0.001)
                    Return inputValue & " Micrometers"
                End If
                If toUnit = "Decimeters" Then
                    inputValue = (inputValue * 1.0E-08)
                    Return inputValue & " Decimeters"
                End If
                If toUnit = "Angstroms" Then
                    ' This is the only factor above 1 in this Case, because Angstroms is the only
                    ' listed unit shorter than a Nanometer: 3 Nanometers gives "30 Angstroms".
                    inputValue = (inputValue * 10.0)
                    Return inputValue & " Angstroms"
                End If
                If toUnit = "Liga" Then
                    ' The factor is 1.0E-09 divided by 4828.032, the number of Meters in one Liga
                    ' used throughout this class.
                    inputValue = (inputValue * 2.071237307458E-13)
                    Return inputValue & " Liga"
                End If
            ' Each factor in this Case is the Nanometers factor for the same target times 1000000.
            ' For example, Inches is 3.937007874016E-08 times 1000000, which is 0.03937007874016.
            Case "Millimeters"
                If toUnit = "Millimeters" Then
                    Return inputValue & " Millimeters"
                End If
                If toUnit = "Nanometers" Then
                    ' Worked example: 2.5 Millimeters gives 2.5 * 1000000, returned as "2500000
                    ' Nanometers".
                    inputValue = (inputValue * 1000000.0)
                    Return inputValue & " Nanometers"
                End If
                If toUnit = "Inches" Then
                    ' Because the factor is rounded to 13 significant digits, 25.4 Millimeters
                    ' gives about 1.000000000000064 Inches before formatting, not exactly 1.
                    inputValue = (inputValue * 0.03937007874016)
                    Return inputValue & " Inches"
                End If
                If toUnit = "Feet" Then
                    inputValue = (inputValue * 0.003280839895013)
                    Return inputValue & " Feet"
                End If
                If toUnit = "Yards" Then
                    inputValue = (inputValue * 0.001093613298338)
                    Return inputValue & " Yards"
                End If
                If toUnit = "Centimeters" Then
                    inputValue = (inputValue * 0.1)
                    Return inputValue & " Centimeters"
                End If
                If toUnit = "Miles" Then
                    ' The factor is 1 divided by 1609344, the number of Millimeters in a Mile used
                    ' in the Miles Case.
                    inputValue = (inputValue * 6.213711922373E-07)
                    Return inputValue & " Miles"
                End If
                If toUnit = "Meters" Then
                    inputValue = (inputValue * 0.001)
                    Return inputValue & " Meters"
                End If
                If toUnit = "Kilometers" Then
                    inputValue = (inputValue * 1.0E-06)
                    Return inputValue & " Kilometers"
                End If
                If toUnit = "Micrometers" Then
                    inputValue = (inputValue * 1000.0)
                    Return inputValue & " Micrometers"
                End If
                If toUnit = "Decimeters" Then
                    inputValue = (inputValue * 0.01)
                    Return inputValue & " Decimeters"
                End If
                If toUnit = "Angstroms" Then
                    ' 1 Millimeters gives 10000000 Angstroms, the inverse of the 1.0E-07 used for
                    ' Angstroms to Millimeters.
                    inputValue = (inputValue * 10000000.0)
                    Return inputValue & " Angstroms"
                End If
                If toUnit = "Liga" Then
                    inputValue = (inputValue * 2.071237307458E-07)
                    Return inputValue & " Liga"
                End If
            ' Every factor here rests on 1 Inch being 25.4 Millimeters. The metric targets scale
            ' 25.4 by powers of ten, and Feet, Yards, Miles and Liga divide by 12, 36, 63360 and
            ' 190080.
            Case "Inches"
                If toUnit = "Inches" Then
                    Return inputValue & " Inches"
                End If
                If toUnit = "Nanometers" Then
                    ' Worked example: 2 Inches gives 2 * 25400000 = 50800000 Nanometers.
                    inputValue = (inputValue * 25400000.0)
                    Return inputValue & " Nanometers"
                End If
                If toUnit = "Millimeters" Then
                    ' 10 Inches gives 10 * 25.4 = 254 Millimeters.
                    inputValue = (inputValue * 25.4)
                    Return inputValue & " Millimeters"
                End If
                If toUnit = "Feet" Then
                    ' 12 Inches gives 12 * 0.08333333333333 = 0.99999999999996 Feet, not exactly
                    ' 1, because the factor is cut to 13 digits. Feet to Inches uses the exact 12.
                    inputValue = (inputValue * 0.08333333333333)
                    Return inputValue & " Feet"
                End If
                If toUnit = "Yards" Then
                    ' The Inches and Yards factors are reciprocals: 0.02777777777778 here and 36
                    ' for Yards to Inches.
                    inputValue = (inputValue * 0.02777777777778)
                    Return inputValue & " Yards"
                End If
                If toUnit = "Centimeters" Then
                    inputValue = (inputValue * 2.54)
                    Return inputValue & " Centimeters"
                End If
                If toUnit = "Miles" Then
                    ' The factor is 1 divided by 63360, rounded up in its last digit, so 63360
                    ' Inches gives a result slightly above 1 Mile.
                    inputValue = (inputValue * 1.578282828283E-05)
                    Return inputValue & " Miles"
                End If
                If toUnit = "Meters" Then
                    inputValue = (inputValue * 0.0254)
                    Return inputValue & " Meters"
                End If
                If toUnit = "Kilometers" Then
                    inputValue = (inputValue * 2.54E-05)
                    Return inputValue & " Kilometers"
                End If
                If toUnit = "Micrometers" Then
                    inputValue = (inputValue * 25400.0)
                    Return inputValue & " Micrometers"
                End If
                If toUnit = "Decimeters" Then
                    inputValue = (inputValue * 0.254)
                    Return inputValue & " Decimeters"
                End If
                If toUnit = "Angstroms" Then
                    inputValue = (inputValue * 254000000.0)
                    Return inputValue & " Angstroms"
                End If
                If toUnit = "Liga" Then
                    ' The factor is 1 divided by 190080, the inverse of the Liga to Inches factor.
                    inputValue = (inputValue * 5.260942760943E-06)
                    Return inputValue & " Liga"
                End If
            ' The Feet factors are the Inches factors times 12. For example, Meters is 0.0254 * 12
            ' = 0.3048.
            Case "Feet"
                If toUnit = "Feet" Then
                    Return inputValue & " Feet"
                End If
                If toUnit = "Nanometers" Then
                    inputValue = (inputValue * 304800000.0)
                    Return inputValue & " Nanometers"
                End If
                If toUnit = "Millimeters" Then
                    inputValue = (inputValue * 304.8)
                    Return inputValue & " Millimeters"
                End If
                If toUnit = "Inches" Then
                    ' 5.5 Feet gives 5.5 * 12 = 66 Inches.
                    inputValue = (inputValue * 12.0)
                    Return inputValue & " Inches"
                End If
                If toUnit = "Yards" Then
                    ' 3 Feet gives 0.9999999999999 Yards rather than 1, because 1/3 is cut to 13
                    ' digits. Yards to Feet uses the exact 3.
                    inputValue = (inputValue * 0.3333333333333)
                    Return inputValue & " Yards"
                End If
                If toUnit = "Centimeters" Then
                    inputValue = (inputValue * 30.48)
                    Return inputValue & " Centimeters"
                End If
                If toUnit = "Miles" Then
                    ' 5280 Feet gives just under 1 Mile, since 0.0001893939393939 is 1/5280 cut
                    ' short after its last written digit.
                    inputValue = (inputValue * 0.0001893939393939)
                    Return inputValue & " Miles"
                End If
                If toUnit = "Meters" Then
                    inputValue = (inputValue * 0.3048)
                    Return inputValue & " Meters"
                End If
                If toUnit = "Kilometers" Then
                    inputValue = (inputValue * 0.0003048)
                    Return inputValue & " Kilometers"
                End If
                If toUnit = "Micrometers" Then
                    inputValue = (inputValue * 304800.0)
                    Return inputValue & " Micrometers"
                End If
                If toUnit = "Decimeters" Then
                    inputValue = (inputValue * 3.048)
                    Return inputValue & " Decimeters"
                End If
                If toUnit = "Angstroms" Then
                    inputValue = (inputValue * 3048000000.0)
                    Return inputValue & " Angstroms"
                End If
                If toUnit = "Liga" Then
                    ' The factor is 1 divided by 15840, the number of Feet in one Liga used by the
                    ' Liga Case.
                    inputValue = (inputValue * 6.313131313131E-05)
                    Return inputValue & " Liga"
                End If
            ' The Yards factors are the Feet factors times 3. For example, Nanometers is 304800000
            ' * 3 = 914400000.
            Case "Yards"
                If toUnit = "Yards" Then
                    Return inputValue & " Yards"
                End If
                If toUnit = "Nanometers" Then
                    inputValue = (inputValue * 914400000.0)
                    Return inputValue & " Nanometers"
                End If
                If toUnit = "Millimeters" Then
                    inputValue = (inputValue * 914.4)
                    Return inputValue & " Millimeters"
                End If
                If toUnit = "Inches" Then
                    ' Worked example: 2 Yards gives 2 * 36 = 72, returned as "72 Inches".
                    inputValue = (inputValue * 36.0)
                    Return inputValue & " Inches"
                End If
                If toUnit = "Feet" Then
                    ' 4 Yards gives 12 Feet. A negative input is not rejected and simply passes
                    ' through the multiplication, so -4 Yards gives -12 Feet.
                    inputValue = (inputValue * 3.0)
                    Return inputValue & " Feet"
                End If
                If toUnit = "Centimeters" Then
                    inputValue = (inputValue * 91.44)
                    Return inputValue & " Centimeters"
                End If
                If toUnit = "Miles" Then
                    ' 1760 Yards gives about 1 Mile. The factor is 1/1760 rounded to 13
                    ' significant digits.
                    inputValue = (inputValue * 0.0005681818181818)
                    Return inputValue & " Miles"
                End If
                If toUnit = "Meters" Then
                    ' Worked example: 48 Yards gives 48 * 0.9144, which is 43.8912.
                    inputValue = (inputValue * 0.9144)
                    Return inputValue & " Meters"
                End If
                If toUnit = "Kilometers" Then
                    inputValue = (inputValue * 0.0009144)
                    Return inputValue & " Kilometers"
                End If
                If toUnit = "Micrometers" Then
                    inputValue = (inputValue * 914400.0)
                    Return inputValue & " Micrometers"
                End If
                If toUnit = "Decimeters" Then
                    inputValue = (inputValue * 9.144)
                    Return inputValue & " Decimeters"
                End If
                If toUnit = "Angstroms" Then
                    inputValue = (inputValue * 9144000000.0)
                    Return inputValue & " Angstroms"
                End If
                If toUnit = "Liga" Then
                    ' This is the same constant as Feet to Miles, because the Liga Case treats 1
                    ' Liga as 5280 Yards, just as the Miles Case treats 1 Mile as 5280 Feet.
                    inputValue = (inputValue * 0.0001893939393939)
                    Return inputValue & " Liga"
                End If
            ' The Centimeters factors are the Millimeters factors times 10. For example, Inches is
            ' 0.03937007874016 * 10 = 0.3937007874016.
            Case "Centimeters"
                If toUnit = "Centimeters" Then
                    Return inputValue & " Centimeters"
                End If
                If toUnit = "Nanometers" Then
                    inputValue = (inputValue * 10000000.0)
                    Return inputValue & " Nanometers"
                End If
                If toUnit = "Millimeters" Then
                    inputValue = (inputValue * 10.0)
                    Return inputValue & " Millimeters"
                End If
                If toUnit = "Inches" Then
                    ' 2.54 Centimeters gives close to 1 Inch but not exactly 1, since
                    ' 0.3937007874016 is 1/2.54 rounded.
                    inputValue = (inputValue * 0.3937007874016)
                    Return inputValue & " Inches"
                End If
                If toUnit = "Feet" Then
                    inputValue = (inputValue * 0.03280839895013)
                    Return inputValue & " Feet"
                End If
                If toUnit = "Yards" Then
                    inputValue = (inputValue * 0.01093613298338)
                    Return inputValue & " Yards"
                End If
                If toUnit = "Miles" Then
                    inputValue = (inputValue * 6.213711922373E-06)
                    Return inputValue & " Miles"
                End If
                If toUnit = "Meters" Then
                    inputValue = (inputValue * 0.01)
                    Return inputValue & " Meters"
                End If
                If toUnit = "Kilometers" Then
                    inputValue = (inputValue * 1.0E-05)
                    Return inputValue & " Kilometers"
                End If
                If toUnit = "Micrometers" Then
                    inputValue = (inputValue * 10000.0)
                    Return inputValue & " Micrometers"
                End If
                If toUnit = "Decimeters" Then
                    inputValue = (inputValue * 0.1)
                    Return inputValue & " Decimeters"
                End If
                If toUnit = "Angstroms" Then
                    ' 1 Centimeters gives 100000000 Angstroms, the inverse of the 1.0E-08 in the
                    ' Angstroms Case.
                    inputValue = (inputValue * 100000000.0)
                    Return inputValue & " Angstroms"
                End If
                If toUnit = "Liga" Then
                    inputValue = (inputValue * 2.071237307458E-06)
                    Return inputValue & " Liga"
                End If
            ' The Miles factors rest on 1 Mile being 1609.344 Meters, 5280 Feet or 1760 Yards.
            ' Every factor in this Case except Liga is written exactly, so only the Liga branch
            ' carries a rounded constant.
            Case "Miles"
                If toUnit = "Miles" Then
                    Return inputValue & " Miles"
                End If
                If toUnit = "Nanometers" Then
                    ' 1 Miles gives 1609344000000 Nanometers, which is 1609.344 times 1.0E+09.
                    inputValue = (inputValue * 1609344000000.0)
                    Return inputValue & " Nanometers"
                End If
                If toUnit = "Millimeters" Then
                    inputValue = (inputValue * 1609344.0)
                    Return inputValue & " Millimeters"
                End If
                If toUnit = "Inches" Then
                    inputValue = (inputValue * 63360.0)
                    Return inputValue & " Inches"
                End If
                If toUnit = "Feet" Then
                    ' 10 Miles gives 10 * 5280 = 52800 Feet.
                    inputValue = (inputValue * 5280.0)
                    Return inputValue & " Feet"
                End If
                If toUnit = "Yards" Then
                    inputValue = (inputValue * 1760.0)
                    Return inputValue & " Yards"
                End If
                If toUnit = "Centimeters" Then
                    inputValue = (inputValue * 160934.4)
                    Return inputValue & " Centimeters"
                End If
                If toUnit = "Meters" Then
                    inputValue = (inputValue * 1609.344)
                    Return inputValue & " Meters"
                End If
                If toUnit = "Kilometers" Then
                    ' 10 Miles gives 10 * 1.609344 = 16.09344 Kilometers.
                    inputValue = (inputValue * 1.609344)
                    Return inputValue & " Kilometers"
                End If
                If toUnit = "Micrometers" Then
                    inputValue = (inputValue * 1609344000.0)
                    Return inputValue & " Micrometers"
                End If
                If toUnit = "Decimeters" Then
                    inputValue = (inputValue * 16093.44)
                    Return inputValue & " Decimeters"
                End If
                If toUnit = "Angstroms" Then
                    ' A large result switches the text to exponent form: 1000000 Miles gives
                    ' "1.609344E+19 Angstroms".
                    inputValue = (inputValue * 16093440000000.0)
                    Return inputValue & " Angstroms"
                End If
                If toUnit = "Liga" Then
                    ' 3 Miles gives 0.9999999999999 Liga, since the factor is 1/3 cut to 13
                    ' digits. Liga to Miles uses the exact 3.
                    inputValue = (inputValue * 0.3333333333333)
                    Return inputValue & " Liga"
                End If
            ' Each factor here is how many of the target unit make 1 Meter. The other Cases agree
            ' with these values scaled by their own unit's length in Meters, up to the 13-digit
            ' rounding.
            Case "Meters"
                If toUnit = "Meters" Then
                    Return inputValue & " Meters"
                End If
                If toUnit = "Nanometers" Then
                    inputValue = (inputValue * 1000000000.0)
                    Return inputValue & " Nanometers"
                End If
                If toUnit = "Millimeters" Then
                    inputValue = (inputValue * 1000.0)
                    Return inputValue & " Millimeters"
                End If
                If toUnit = "Inches" Then
                    ' 39.37007874016 is 1/0.0254 rounded to 13 significant digits, so 1 Meters
                    ' gives that many Inches.
                    inputValue = (inputValue * 39.37007874016)
                    Return inputValue & " Inches"
                End If
                If toUnit = "Feet" Then
                    inputValue = (inputValue * 3.280839895013)
                    Return inputValue & " Feet"
                End If
                If toUnit = "Yards" Then
                    inputValue = (inputValue * 1.093613298338)
                    Return inputValue & " Yards"
                End If
                If toUnit = "Centimeters" Then
                    inputValue = (inputValue * 100.0)
                    Return inputValue & " Centimeters"
                End If
                If toUnit = "Miles" Then
                    ' 1609.344 Meters gives about 1 Mile, because this factor is the inverse of
                    ' Miles to Meters.
                    inputValue = (inputValue * 0.0006213711922373)
                    Return inputValue & " Miles"
                End If
                If toUnit = "Kilometers" Then
                    inputValue = (inputValue * 0.001)
                    Return inputValue & " Kilometers"
                End If
                If toUnit = "Micrometers" Then
                    inputValue = (inputValue * 1000000.0)
                    Return inputValue & " Micrometers"
                End If
                If toUnit = "Decimeters" Then
                    inputValue = (inputValue * 10.0)
                    Return inputValue & " Decimeters"
                End If
                If toUnit = "Angstroms" Then
                    ' This factor is the reciprocal of the Angstroms to Meters factor, 1.0E-10,
                    ' so 1 gives 10000000000.
                    inputValue = (inputValue * 10000000000.0)
                    Return inputValue & " Angstroms"
                End If
                If toUnit = "Liga" Then
                    ' The factor is 1 divided by 4828.032, the inverse of the Liga to Meters
                    ' factor.
                    inputValue = (inputValue * 0.0002071237307458)
                    Return inputValue & " Liga"
                End If
            ' The Kilometers factors are the Meters factors times 1000. For example, Feet is
            ' 3.280839895013 * 1000 = 3280.839895013.
            Case "Kilometers"
                If toUnit = "Kilometers" Then
                    Return inputValue & " Kilometers"
                End If
                If toUnit = "Nanometers" Then
                    ' 1 Kilometers gives 1000000000000 Nanometers, the Meters to Nanometers factor
                    ' times 1000.
                    inputValue = (inputValue * 1000000000000.0)
                    Return inputValue & " Nanometers"
                End If
                If toUnit = "Millimeters" Then
                    inputValue = (inputValue * 1000000.0)
                    Return inputValue & " Millimeters"
                End If
                If toUnit = "Inches" Then
                    inputValue = (inputValue * 39370.07874016)
                    Return inputValue & " Inches"
                End If
                If toUnit = "Feet" Then
                    inputValue = (inputValue * 3280.839895013)
                    Return inputValue & " Feet"
                End If
                If toUnit = "Yards" Then
                    inputValue = (inputValue * 1093.613298338)
                    Return inputValue & " Yards"
                End If
                If toUnit = "Centimeters" Then
                    inputValue = (inputValue * 100000.0)
                    Return inputValue & " Centimeters"
                End If
                If toUnit = "Miles" Then
                    ' 5 Kilometers gives 5 * 0.6213711922373 = 3.1068559611865 Miles.
                    inputValue = (inputValue * 0.6213711922373)
                    Return inputValue & " Miles"
                End If
                If toUnit = "Meters" Then
                    inputValue = (inputValue * 1000.0)
                    Return inputValue & " Meters"
                End If
                If toUnit = "Micrometers" Then
                    inputValue = (inputValue * 1000000000.0)
                    Return inputValue & " Micrometers"
                End If
                If toUnit = "Decimeters" Then
                    inputValue = (inputValue * 10000.0)
                    Return inputValue & " Decimeters"
                End If
                If toUnit = "Angstroms" Then
                    ' 1 Kilometers gives 10000000000000 Angstroms, still written in plain digits,
                    ' while 1000 Kilometers gives "1E+16", in exponent form.
                    inputValue = (inputValue * 10000000000000.0)
                    Return inputValue & " Angstroms"
                End If
                If toUnit = "Liga" Then
                    inputValue = (inputValue * 0.2071237307458)
                    Return inputValue & " Liga"
                End If
            ' The Micrometers factors are the Millimeters factors divided by 1000. For example,
            ' Inches is 0.03937007874016 / 1000 = 3.937007874016E-05.
            Case "Micrometers"
                If toUnit = "Micrometers" Then
                    Return inputValue & " Micrometers"
                End If
                If toUnit = "Nanometers" Then
                    inputValue = (inputValue * 1000.0)
                    Return inputValue & " Nanometers"
                End If
                If toUnit = "Millimeters" Then
                    inputValue = (inputValue * 0.001)
                    Return inputValue & " Millimeters"
                End If
                If toUnit = "Inches" Then
                    inputValue = (inputValue * 3.937007874016E-05)
                    Return inputValue & " Inches"
                End If
                If toUnit = "Feet" Then
                    inputValue = (inputValue * 3.280839895013E-06)
                    Return inputValue & " Feet"
                End If
                If toUnit = "Yards" Then
                    inputValue = (inputValue * 1.093613298338E-06)
                    Return inputValue & " Yards"
                End If
                If toUnit = "Centimeters" Then
                    inputValue = (inputValue * 0.0001)
                    Return inputValue & " Centimeters"
                End If
                If toUnit = "Miles" Then
                    ' 1 Micrometers gives 6.213711922373E-10 Miles, the Nanometers to Miles factor
                    ' times 1000.
                    inputValue = (inputValue * 6.213711922373E-10)
                    Return inputValue & " Miles"
                End If
                If toUnit = "Meters" Then
                    inputValue = (inputValue * 1.0E-06)
                    Return inputValue & " Meters"
                End If
                If toUnit = "Kilometers" Then
                    inputValue = (inputValue * 1.0E-09)
                    Return inputValue & " Kilometers"
                End If
                If toUnit = "Decimeters" Then
                    inputValue = (inputValue * 1.0E-05)
                    Return inputValue & " Decimeters"
                End If
                If toUnit = "Angstroms" Then
                    ' 2 Micrometers gives 2 * 10000 = 20000 Angstroms.
                    inputValue = (inputValue * 10000.0)
                    Return inputValue & " Angstroms"
                End If
                If toUnit = "Liga" Then
                    inputValue = (inputValue * 2.071237307458E-10)
                    Return inputValue & " Liga"
                End If
            ' The Decimeters factors are the Centimeters factors times 10. For example, Yards is
            ' 0.01093613298338 * 10 = 0.1093613298338.
            Case "Decimeters"
                If toUnit = "Decimeters" Then
                    Return inputValue & " Decimeters"
                End If
                If toUnit = "Nanometers" Then
                    inputValue = (inputValue * 100000000.0)
                    Return inputValue & " Nanometers"
                End If
                If toUnit = "Millimeters" Then
                    inputValue = (inputValue * 100.0)
                    Return inputValue & " Millimeters"
                End If
                If toUnit = "Inches" Then
                    ' 1 Decimeters gives 3.937007874016 Inches. The reverse branch uses the exact
                    ' 0.254.
                    inputValue = (inputValue * 3.937007874016)
                    Return inputValue & " Inches"
                End If
                If toUnit = "Feet" Then
                    inputValue = (inputValue * 0.3280839895013)
                    Return inputValue & " Feet"
                End If
                If toUnit = "Yards" Then
                    inputValue = (inputValue * 0.1093613298338)
                    Return inputValue & " Yards"
                End If
                If toUnit = "Centimeters" Then
                    inputValue = (inputValue * 10.0)
                    Return inputValue & " Centimeters"
                End If
                If toUnit = "Miles" Then
                    ' The factor is 1 divided by 16093.44, the number of Decimeters in a Mile used
                    ' in the Miles Case.
                    inputValue = (inputValue * 6.213711922373E-05)
                    Return inputValue & " Miles"
                End If
                If toUnit = "Meters" Then
                    inputValue = (inputValue * 0.1)
                    Return inputValue & " Meters"
                End If
                If toUnit = "Kilometers" Then
                    inputValue = (inputValue * 0.0001)
                    Return inputValue & " Kilometers"
                End If
                If toUnit = "Micrometers" Then
                    inputValue = (inputValue * 100000.0)
                    Return inputValue & " Micrometers"
                End If
                If toUnit = "Angstroms" Then
                    ' 1 Decimeters gives 1000000000 Angstroms, the inverse of the 1.0E-09 used for
                    ' Angstroms to Decimeters.
                    inputValue = (inputValue * 1000000000.0)
                    Return inputValue & " Angstroms"
                End If
                If toUnit = "Liga" Then
                    inputValue = (inputValue * 2.071237307458E-05)
                    Return inputValue & " Liga"
                End If
            ' Angstroms is the shortest unit listed, so apart from the same-unit test every factor
            ' in this Case is below 1. Each one equals the Meters factor for the same target times
            ' 1.0E-10.
            Case "Angstroms"
                If toUnit = "Angstroms" Then
                    Return inputValue & " Angstroms"
                End If
                If toUnit = "Nanometers" Then
                    ' 10 Angstroms gives 10 * 0.1 = 1 Nanometer.
                    inputValue = (inputValue * 0.1)
                    Return inputValue & " Nanometers"
                End If
                If toUnit = "Millimeters" Then
                    inputValue = (inputValue * 1.0E-07)
                    Return inputValue & " Millimeters"
                End If
                If toUnit = "Inches" Then
                    inputValue = (inputValue * 3.937007874016E-09)
                    Return inputValue & " Inches"
                End If
                If toUnit = "Feet" Then
                    inputValue = (inputValue * 3.280839895013E-10)
                    Return inputValue & " Feet"
                End If
                If toUnit = "Yards" Then
                    inputValue = (inputValue * 1.093613298338E-10)
                    Return inputValue & " Yards"
                End If
                If toUnit = "Centimeters" Then
                    inputValue = (inputValue * 1.0E-08)
                    Return inputValue & " Centimeters"
                End If
                If toUnit = "Miles" Then
                    ' 1 Angstroms gives 6.213711922373E-14 Miles, the Meters to Miles factor times
                    ' 1.0E-10.
                    inputValue = (inputValue * 6.213711922373E-14)
                    Return inputValue & " Miles"
                End If
                If toUnit = "Meters" Then
                    ' 1 Angstroms gives "1E-10 Meters", in exponent form.
                    inputValue = (inputValue * 1.0E-10)
                    Return inputValue & " Meters"
                End If
                If toUnit = "Kilometers" Then
                    inputValue = (inputValue * 1.0E-13)
                    Return inputValue & " Kilometers"
                End If
                If toUnit = "Micrometers" Then
                    inputValue = (inputValue * 0.0001)
                    Return inputValue & " Micrometers"
                End If
                If toUnit = "Decimeters" Then
                    inputValue = (inputValue * 1.0E-09)
                    Return inputValue & " Decimeters"
                End If
                If toUnit = "Liga" Then
                    ' This is the smallest factor in the class. Double underflow is silent, so a
                    ' small enough input gives 0 here rather than an error.
                    inputValue = (inputValue * 2.071237307458E-14)
                    Return inputValue & " Liga"
                End If
            ' The Liga Case treats 1 Liga as 3 Miles, so its factors are the Miles factors times
            ' 3. For example, Meters is 1609.344 * 3 = 4828.032.
            Case "Liga"
                If toUnit = "Liga" Then
                    Return inputValue & " Liga"
                End If
                If toUnit = "Nanometers" Then
                    ' 1 Liga gives 4828032000000 Nanometers, the Miles to Nanometers factor times
                    ' 3.
                    inputValue = (inputValue * 4828032000000.0)
                    Return inputValue & " Nanometers"
                End If
                If toUnit = "Millimeters" Then
                    inputValue = (inputValue * 4828032.0)
                    Return inputValue & " Millimeters"
                End If
                If toUnit = "Inches" Then
                    ' 190080 is 3 * 63360, the number of Inches in three Miles.
                    inputValue = (inputValue * 190080.0)
                    Return inputValue & " Inches"
                End If
                If toUnit = "Feet" Then
                    inputValue = (inputValue * 15840.0)
                    Return inputValue & " Feet"
                End If
                If toUnit = "Yards" Then
                    ' 5280 here counts Yards, three times the 1760 Yards per Mile, and is not the
                    ' Feet per Mile figure.
                    inputValue = (inputValue * 5280.0)
                    Return inputValue & " Yards"
                End If
                If toUnit = "Centimeters" Then
                    inputValue = (inputValue * 482803.2)
                    Return inputValue & " Centimeters"
                End If
                If toUnit = "Miles" Then
                    ' 2 Liga gives 2 * 3 = 6 Miles.
                    inputValue = (inputValue * 3.0)
                    Return inputValue & " Miles"
                End If
                If toUnit = "Meters" Then
                    ' 1 Liga gives 4828.032 Meters. Its inverse, 0.0002071237307458, is the factor
                    ' for Meters to Liga.
                    inputValue = (inputValue * 4828.032)
                    Return inputValue & " Meters"
                End If
                If toUnit = "Kilometers" Then
                    inputValue = (inputValue * 4.828032)
                    Return inputValue & " Kilometers"
                End If
                If toUnit = "Micrometers" Then
                    inputValue = (inputValue * 4828032000.0)
                    Return inputValue & " Micrometers"
                End If
                If toUnit = "Decimeters" Then
                    inputValue = (inputValue * 48280.32)
                    Return inputValue & " Decimeters"
                End If
                If toUnit = "Angstroms" Then
                    ' This is the largest factor in the class, so this branch overflows first: an
                    ' input above about 3.7E+294 gives infinity with no exception raised.
                    inputValue = (inputValue * 48280320000000.0)
                    Return inputValue & " Angstroms"
                End If
        End Select
        ' Reached only when detectedUnit or toUnit is not one of the listed names, including when
        ' fromObj or toObj is Nothing. The empty string is returned without setting hasError.
        Return String.Empty
    End Function

    ''' <summary>
    ''' This string must stay the same as ConversionName in GetConversionInfo.
    ''' </summary>
    Public ReadOnly Property Name As String Implements UCPluginBase.Interfaces.IConversion.Name
        Get
            Return "Length"
        End Get
    End Property

    ''' <summary>
    ''' Builds the host-facing description of this conversion. The unit list comes from
    ''' GetConvertFromList, so the names shown match the names Convert accepts.
    ''' </summary>
    Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo
        ' A new ConvInfo is built on each call, so no two callers share one object.
        Dim cInfo As New ConvInfo
        Dim info As String = "Converts between different units of length."
        cInfo.Common = True
        cInfo.ConversionName = "Length"
        cInfo.Information = info
        ' Taken from the same list Convert is written against. Adding a unit here without matching
        ' branches in Convert makes every conversion to or from it return String.Empty.
        cInfo.ConvItems = GetConvertFromList.ToList
        ' GetDate is called each time GetConversionInfo runs, and its value is not cached in this
        ' class.
        cInfo.DateAdded = DateSource.GetDate()
        Return cInfo
    End Function

    ''' <summary>
    ''' Builds a new list on each call, so a caller that changes the returned array does not change
    ''' what later calls return. Each name here needs a Case in Convert and an If under every other
    ''' Case.
    ''' </summary>
    Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
        ' The order of the Add calls is the order of the returned array, and through ConvItems the
        ' order of the list in the ConvInfo.
        Dim items As New List(Of String)
        items.Add("Nanometers")
        items.Add("Millimeters")
        items.Add("Inches")
        items.Add("Feet")
        items.Add("Yards")
        items.Add("Centimeters")
        items.Add("Miles")
        items.Add("Meters")
        items.Add("Kilometers")
        items.Add("Micrometers")
        items.Add("Decimeters")
        items.Add("Angstroms")
        items.Add("Liga")
        Return items.ToArray
    End Function

    ''' <summary>
    ''' From and to units are the same thirteen names, so Convert must handle all 13 x 13 = 169
    ''' combinations, the same-unit ones included.
    ''' </summary>
    Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
        ' Calling GetConvertFromList again means the from and to arrays are separate objects, so
        ' changing one leaves the other as it was.
        Return GetConvertFromList()
    End Function

    ''' <summary>
    ''' There is no per-host setup, because Convert receives the host on every call.
    ''' </summary>
    Public Sub Initialize(ByRef host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IPlugin.Initialize

    End Sub

    ''' <summary>
    ''' The Information text set in GetConversionInfo is the only description this class gives, and
    ''' this property adds none.
    ''' </summary>
    Public ReadOnly Property GetExtraInfo As String Implements UCPluginBase.Interfaces.IConversion.GetExtraInfo
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Returns False, so the host's own validation runs before Convert.
    ''' </summary>
    Public ReadOnly Property OverrideDefaultValidation As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultValidation
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' A Visual Basic Function with no Return gives its type's default value, so this returns False
    ''' on every call.
    ''' </summary>
    Public Function PerformValidation(ByVal host As UCPluginBase.Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation

    End Function

    ''' <summary>
    ''' Returns True, so saving is allowed. The default save and open paths are kept because both
    ''' override properties return False.
    ''' </summary>
    Public ReadOnly Property AllowsSave As Boolean Implements UCPluginBase.Interfaces.IConversion.AllowsSave
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultOpen As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultOpen
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultSave As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultSave
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Nothing is added to the saved State, since this conversion keeps no data between calls.
    ''' </summary>
    Public Sub BeforeSave(ByRef state As UCPluginBase.State, ByVal host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

    End Sub

    ''' <summary>
    ''' Nothing is restored after opening, for the same reason as in BeforeSave.
    ''' </summary>
    Public Sub AfterOpen(state As UCPluginBase.State, host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

    End Sub

    ''' <summary>
    ''' Every factor is a constant in Convert, so no network access is needed.
    ''' </summary>
    Public ReadOnly Property NeedsInternet As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Convert never reads otherArgs, so no extra arguments are defined.
    ''' </summary>
    Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
        ' This returns Nothing, not an empty array, so code that reads the result has to test for
        ' Nothing before using Length or For Each, which would otherwise raise
        ' NullReferenceException.
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns False, so inverting is allowed. Every from-unit and to-unit pair has a branch in
    ''' both directions, so swapping the units always reaches a branch.
    ''' </summary>
    Public ReadOnly Property DisableInvert As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Initialize keeps nothing, so there is nothing to release here.
    ''' </summary>
    Public Sub DeInitialize(ByRef host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IPlugin.DeInitialize

    End Sub
End Class
End Namespace
