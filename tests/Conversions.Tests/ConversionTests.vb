Imports System.Globalization
Imports System.Text.RegularExpressions
Imports UCPluginBase.Interfaces
Imports Universal_Converter

''' <summary>
''' Each built-in conversion run as the host runs it: both units taken by position from the
''' conversion's own lists, then Convert. A value written "#n" is the program's hidden string n.
''' </summary>
Public Class ConversionTests

    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
    End Sub

    Private Shared Function Text(value As String) As String
        Return If(value.StartsWith("#"), StringTable.ns(CInt(value.Substring(1))), value)
    End Function

    Private Shared Function Run(type As String, fromIndex As Integer, toIndex As Integer, value As String, Optional host As TestHost = Nothing, Optional ByRef hasError As Boolean = False) As String
        Dim conversion = CType(Activator.CreateInstance(GetType(StringTable).Assembly.GetType("Universal_Converter.Conversions." & type, True)), IConversion)
        Return conversion.Convert(If(host, New TestHost), Text(value), conversion.GetConvertFromList()(fromIndex), conversion.GetConvertToList()(toIndex), Nothing, hasError)
    End Function

    Private Shared Sub AssertNumber(expected As Double, result As String)
        Dim actual = Double.Parse(Regex.Match(result, "^-?[0-9.]+(E[-+]?[0-9]+)?").Value, CultureInfo.InvariantCulture)
        Assert.True(Math.Abs(actual - expected) <= Math.Abs(expected) * 0.0001, $"expected {expected}, got ""{result}""")
    End Sub

    ' Units by position in the conversion's list; where the names are hidden the pair is told in the comment.
    <Theory>
    <InlineData("Acceleration", 0, 1, "500", 5.0)>             ' factor 0.01, the code's own example
    <InlineData("Angles", 0, 2, "1", 63.661977237)>            ' radian to gradians: 200/pi
    <InlineData("Angles", 0, 1, "1", 57.295779513)>            ' radian to degrees: 180/pi
    <InlineData("Area", 0, 1, "10", 4.0468564224)>             ' acre to hectares
    <InlineData("Astronomical", 0, 1, "1", 149597870.7)>       ' astronomical unit to kilometres
    <InlineData("Capacitance", 0, 14, "2", 2000.0)>            ' farad to millifarads
    <InlineData("Density", 0, 3, "1000", 1.0)>                 ' mg/l to g/l
    <InlineData("ElectricCurrent", 1, 3, "2", 7200.0)>         ' ampere-hours to ampere-seconds
    <InlineData("ElectricResistance", 1, 0, "5", 5000000.0)>   ' the code's own example
    <InlineData("FieldStrength", 0, 1, "1000", 1.0)>           ' factor 0.001
    <InlineData("Force", 0, 8, "1000", 1.0)>                   ' factor 0.001
    <InlineData("Frequency", 0, 2, "2", 12.5663706144)>        ' the code's own example: 2 x 6.2831853072
    <InlineData("Frequency", 0, 8, "5", 5E-09)>                ' hertz to gigahertz
    <InlineData("FuelConsumption", 0, 1, "30", 9.41603121)>    ' UK mpg to l/100km: 282.4809363 / 30
    <InlineData("FuelConsumption", 0, 2, "30", 24.980226)>     ' UK mpg to US mpg: 30 x 0.8326742
    <InlineData("FuelConsumption", 2, 1, "30", 7.84048611)>    ' US mpg to l/100km: 235.2145833 / 30
    <InlineData("HeatDensity", 1, 2, "1", 1.0)>                ' Btu and BThU are one unit
    <InlineData("Illuminance", 0, 3, "1", 1.0)>                ' foot-candle to foot-lambert
    <InlineData("ImageResolution", 0, 1, "1", 1000.0)>         ' pixels per metre to per kilometre
    <InlineData("Length", 3, 5, "2", 60.96)>                   ' the code's own example: Feet to Centimeters uses 30.48
    <InlineData("Length", 8, 7, "1", 1000.0)>                  ' kilometre to metres
    <InlineData("LinearCurrentDensity", 0, 1, "100", 1.0)>     ' A/m to A/cm
    <InlineData("LinearCurrentDensity", 4, 0, "1000", 1.0)>    ' A/km to A/m
    <InlineData("Luminance", 3, 4, "144", 1.0)>                ' cd/ft2 to cd/in2
    <InlineData("Luminance", 13, 0, "5", 5.0)>                 ' cd/m2 and candela per square metre are one unit
    <InlineData("Luminance", 5, 13, "1", 3183.0989)>           ' lambert to cd/m2: 10000/pi
    <InlineData("MagnetomotiveForce", 1, 2, "2", 0.159154943)> ' the code's own example: 2 Gilbert to Biot
    <InlineData("MagnetomotiveForce", 4, 0, "1", 1.0)>         ' ampere to ampere-turns
    <InlineData("Permeability", 0, 1, "1", 17478392340.0)>     ' 1 / 5.72135E-11
    <InlineData("Pressure", 5, 6, "1", 1000.0)>                ' megapascal to kilopascals
    <InlineData("Pressure", 0, 6, "1", 101.325)>               ' atmosphere to kilopascals
    <InlineData("Pressure", 11, 10, "1000", 1.0)>              ' micropascals to millipascals
    <InlineData("Sound", 0, 1, "1", 10.0)>                     ' bel to decibels
    <InlineData("Speed", 3, 7, "36", 10.0)>                    ' km/h to m/s
    <InlineData("Speed", 7, 2, "1", 3.280839895)>              ' m/s to ft/s
    <InlineData("Speed", 7, 0, "1", 10000000000.0)>            ' m/s to angstroms per second
    <InlineData("SurfaceTension", 0, 4, "1", 1000.0)>          ' N/m to dyn/cm
    <InlineData("Temperature", 0, 1, "100", 212.0)>            ' Celsius to Fahrenheit
    <InlineData("ThermalExpansion", 4, 4, "3", 3.0)>
    <InlineData("ThermalResistance", 3, 3, "2", 2.0)>
    <InlineData("Torque", 0, 2, "3", 3000.0)>                  ' factor 1000
    <InlineData("Volume", 6, 0, "1", 3.785411784)>             ' US gallon to litres
    <InlineData("Weight", 0, 2, "2", 4.4092452436)>            ' kilograms to pounds
    Public Sub ConvertsByUnitFactor(type As String, fromIndex As Integer, toIndex As Integer, value As String, expected As Double)
        AssertNumber(expected, Run(type, fromIndex, toIndex, value))
    End Sub

    <Theory>
    <InlineData(9, 8, "2", 120.0)>   ' h to min
    <InlineData(11, 10, "1", 7.0)>   ' week to d
    <InlineData(8, 0, "1.5", 90.0)>  ' min to s
    <InlineData(32, 14, "1", 4.0)>   ' olympiad to year
    <InlineData(24, 0, "1", 5.39116E-44)>  ' Planck time to s
    <InlineData(23, 10, "1", 29.5304)>     ' synodic month to d
    <InlineData(13, 0, "1", 2629746.0)>    ' gregorian month to s
    <InlineData(29, 14, "1", 15.0)>        ' indiction to year
    <InlineData(16, 16, "1", 1.0)>         ' leap year to leap year
    <InlineData(27, 27, "1", 1.0)>         ' millenium to millenium
    <InlineData(31, 31, "1", 1.0)>         ' generation to generation
    Public Sub Time(fromIndex As Integer, toIndex As Integer, value As String, expected As Double)
        AssertNumber(expected, Run("Time", fromIndex, toIndex, value))
    End Sub

    <Theory>
    <InlineData(5, 6, "2048", "2 gigabytes")>
    <InlineData(7, 6, "1", "1024 gigabytes")>
    Public Sub ComputerBase2(fromIndex As Integer, toIndex As Integer, value As String, expected As String)
        Assert.Equal(expected, Run("ComputerBase2", fromIndex, toIndex, value))
    End Sub

    <Fact>
    Public Sub RomanNumerals()
        ' 1994 = 1000 + 900 + 90 + 4, each written with its symbol from the table.
        Assert.Equal(Text("#-1266306602") & Text("#-1266308304") & Text("#-1266308314") & Text("#-1266308339"), Run("RomanNumerals", 1, 0, "1994"))
    End Sub

    <Theory>
    <InlineData(0, 1, "0.75", "3/4")>
    <InlineData(0, 1, "1.5", "3/2")>
    <InlineData(1, 0, "3/4", "0.75")>
    <InlineData(0, 1, "0.30000000000000004", "3/10")>
    Public Sub FractionsAndDecimals(fromIndex As Integer, toIndex As Integer, value As String, expected As String)
        Assert.Equal(expected, Run("FractionsAndDecimals", fromIndex, toIndex, value))
    End Sub

    <Theory>
    <InlineData("AP85123", "Mpumalanga", "085", "085")>
    <InlineData("CA, 64123", "Northern Cape", "014", "ZF15")>
    <InlineData("CA, 24123", "Northern Cape", "024", "ZF25")>
    Public Sub NumberPlates(plate As String, province As String, first As String, last As String)
        Assert.Equal("Number plate allocated." & vbCrLf & vbCrLf & "Found in " & province & vbCrLf & vbCrLf &
                     "Double check the number plate for accuracy." & vbCrLf & "Start: " & first & vbCrLf & "End: " & last, Run("NumberPlates", 0, 0, plate))
    End Sub

    <Theory>
    <InlineData(0, 1, " First ", "Paper")>
    <InlineData(0, 1, "twentyfifth", "Silver")>
    <InlineData(1, 0, "40", "Ruby")>
    Public Sub MarriageAnniversary(fromIndex As Integer, toIndex As Integer, value As String, expected As String)
        Assert.Equal(expected, Run("MarriageAnniversary", fromIndex, toIndex, value))
    End Sub

    <Theory>
    <InlineData(0, 1, "#-1266332830", "#-1266332848")>
    <InlineData(1, 0, "#-1266332848", "#-1266332830")>
    Public Sub CapitalCities(fromIndex As Integer, toIndex As Integer, value As String, expected As String)
        Assert.Equal(Text(expected), Run("CapitalCities", fromIndex, toIndex, value))
    End Sub

    <Theory>
    <InlineData("ShoeSizeInfant", 0, 1, "1", "1.5")>
    <InlineData("ShoeSizeFemale", 0, 1, "#-1266303318", "#-1266308499")>
    <InlineData("ShoeSizeMale", 0, 1, "#-1266308489", "#-1266308499")>
    <InlineData("ShoeSizeChild", 0, 1, "#-1266328105", "#-1266328553")>
    Public Sub ShoeSizes(type As String, fromIndex As Integer, toIndex As Integer, value As String, expected As String)
        Assert.Equal(Text(expected), Run(type, fromIndex, toIndex, value))
    End Sub

    <Theory>
    <InlineData(0, 1, "350", "180 C")>
    <InlineData(1, 0, "180", "350 F")>
    <InlineData(0, 2, "350", "Gas Mark 4")>
    Public Sub OvenTemperature(fromIndex As Integer, toIndex As Integer, value As String, expected As String)
        Assert.Equal(expected, Run("OvenTemperature", fromIndex, toIndex, value))
    End Sub

    <Theory>
    <InlineData("Acceleration", 0, 1, "abc")>
    <InlineData("RomanNumerals", 1, 0, "4000")>
    <InlineData("OvenTemperature", 0, 1, "185")>
    <InlineData("MarriageAnniversary", 1, 0, "21")>
    <InlineData("NumberPlates", 0, 0, "AP1234")>
    <InlineData("CapitalCities", 0, 1, "Atlantis")>
    <InlineData("ShoeSizeInfant", 0, 1, "99")>
    Public Sub RejectsInvalidInput(type As String, fromIndex As Integer, toIndex As Integer, value As String)
        Dim host As New TestHost, hasError As Boolean
        Run(type, fromIndex, toIndex, value, host, hasError)
        Assert.True(hasError)
        Assert.NotEmpty(host.Feedback)
    End Sub
End Class
