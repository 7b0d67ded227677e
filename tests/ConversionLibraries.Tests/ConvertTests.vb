Imports ConversionLibrary

' Each part's Convert on two unit pairs, with the unit names first passed through GetConv as the window does.
Public Class ConvertTests
    ' 2 x 30.48 = 60.96; Galileo maps to Gal, whose block turns 0.5 into 0.5 x 98066.5 = 49033.25.
    <Theory>
    <InlineData(2.0, "Foot per second squared", "Centimetre per second squared", "{0} 60.96 Centimetre per second squared")>
    <InlineData(0.5, "Galileo", "Metre per second squared", "{0} 49033.25 Metre per second squared")>
    Public Sub Acceleration(amount As Double, fromUnit As String, toUnit As String, expected As String)
        ' Every test resets the shared display options because they are static and other tests
        ' change them. The settings are plain mode, no grouping and 10 places, enough that values
        ' such as 29.4018229125 appear whole, while trailing zeros are dropped as
        ' FormatOutputTests shows.
        UseFormat(False, False, 10)
        ' GetConv turns each display name into the key Convert takes. The result is FormatOutput's
        ' text, which keeps a literal "{0}" before the number and ends with Convert's own name for
        ' the target unit.
        Assert.Equal(expected, AccelerationCPL.Acceleration.Convert(amount, AccelerationCPL.Acceleration.GetConv(fromUnit), AccelerationCPL.Acceleration.GetConv(toUnit)))
    End Sub

    ' 3 cF x 10000 = 30000 uF; electrostatic unit and Gaussian are the same size; 2 x 0.99951 = 1.99902 C/V.
    <Theory>
    <InlineData(3.0, "Centifarad", "Microfarad", "{0} 30000 Microfarad")>
    <InlineData(5.0, "Electrostatic unit", "Guassian", "{0} 5 Guassian")>
    <InlineData(2.0, "Farad (International)", "Coulomb/volt", "{0} 1.99902 Coulomb/volt")>
    Public Sub Capacitance(amount As Double, fromUnit As String, toUnit As String, expected As String)
        ' Grouping is off here, or the first case would come back as 30,000.
        UseFormat(False, False, 10)
        ' At 10 places, 2 x 0.99951 keeps all five decimals, so the third case checks the factor
        ' exactly.
        Assert.Equal(expected, CapacitanceCPL.Capacitance.Convert(amount, CapacitanceCPL.Capacitance.GetConv(fromUnit), CapacitanceCPL.Capacitance.GetConv(toUnit)))
    End Sub

    ' Units from ShowInformation's list: 16 of the first x 1/8 = 2 of the second; 2 of the third x 8192 (8 x 1024) = 16384 of the first.
    <Theory>
    <InlineData(16.0, 0, 1, "2")>
    <InlineData(2.0, 2, 0, "16384")>
    Public Sub ComputerBase2(amount As Double, fromIndex As Integer, toIndex As Integer, expected As String)
        UseFormat(False, False, 10)
        ' Names are taken by position from the conversion's own list, so the cases follow that
        ' order: the second unit is 8 of the first, and the third is 8192 of the first.
        Dim units() As String = ComputerBase2CPL.ComputerBase2.ShowInformation().convOptions
        ' The full text, with its unit ending, is only checked to be non-empty here.
        Assert.NotEqual("", ComputerBase2CPL.ComputerBase2.Convert(amount, ComputerBase2CPL.ComputerBase2.GetConv(units(fromIndex)), ComputerBase2CPL.ComputerBase2.GetConv(units(toIndex))))
        ' ConversionLib.Result holds the last formatted number on its own, without "{0}" or an
        ' ending, as the "1.5" case in FormatOutputTests shows.
        Assert.Equal(expected, ConversionLib.Result)
    End Sub

    ' 5 x 376.99111843 = 1884.95559215; 3 x 0.001 = 0.003.
    <Theory>
    <InlineData(5.0, "Hertz", "Radial/Minute", "{0} 1884.95559215 Radial/Minute")>
    <InlineData(3.0, "Radial", "Kilohertz", "{0} 0.003 Kilohertz")>
    Public Sub Frequency(amount As Double, fromUnit As String, toUnit As String, expected As String)
        UseFormat(False, False, 10)
        ' The expected ending here is the exact name passed as toUnit, unlike FuelConsumption,
        ' where Convert writes short forms.
        Assert.Equal(expected, FrequencyCPL.Frequency.Convert(amount, FrequencyCPL.Frequency.GetConv(fromUnit), FrequencyCPL.Frequency.GetConv(toUnit)))
    End Sub

    ' 8 x 1.609344 = 12.874752; 30 x 1.2009499 = 36.028497; between fuel per distance and distance per fuel the
    ' factor is divided by the amount: 235.2145833 / 8 = 29.4018229125, 235.2145833 / 30 = 7.84048611,
    ' 62.1371192 / 2 = 31.0685596, 100 / 10 = 10, 100 / 2 = 50.
    <Theory>
    <InlineData(8.0, "Litres/100 km", "Litres/100 miles", "{0} 12.874752 L/100 mi")>
    <InlineData(30.0, "Miles/Gallon (US)", "Miles/Gallon (UK)", "{0} 36.028497 Mi/Gal (UK)")>
    <InlineData(8.0, "Litres/100 km", "Miles/Gallon (US)", "{0} 29.4018229125 Mi/Gal (US)")>
    <InlineData(30.0, "Miles/Gallon (US)", "Litres/100 km", "{0} 7.84048611 L/100 km")>
    <InlineData(2.0, "Miles/Litre", "Litres/100 km", "{0} 31.0685596 L/100 km")>
    <InlineData(10.0, "Km/Litre", "Litres/100 km", "{0} 10 L/100 km")>
    <InlineData(2.0, "Gallons (US)/100 miles", "Miles/Gallon (US)", "{0} 50 Mi/Gal (US)")>
    <InlineData(2.0, "Gallons (US)/100 km", "Km/Gallon (US)", "{0} 50 Km/Gal (US)")>
    <InlineData(2.0, "Gallons (UK)/100 miles", "Miles/Gallon (UK)", "{0} 50 Mi/Gal (UK)")>
    <InlineData(2.0, "Gallons (UK)/100 km", "Km/Gallon (UK)", "{0} 50 Km/Gal (UK)")>
    <InlineData(2.0, "Litres/100 miles", "Miles/Litre", "{0} 50 Mi/L")>
    Public Sub FuelConsumption(amount As Double, fromUnit As String, toUnit As String, expected As String)
        UseFormat(False, False, 10)
        ' Each expected ending is Convert's short form of the target (L/100 km, Mi/Gal (US)), not
        ' the name passed in. The mixed pairs check that the factor divides rather than
        ' multiplies: 8 L/100 km gives 235.2145833 / 8, not 8 x 235.2145833 = 1881.7166664.
        Assert.Equal(expected, FuelConsumptionCPL.FuelConsumption.Convert(amount, FuelConsumptionCPL.FuelConsumption.GetConv(fromUnit), FuelConsumptionCPL.FuelConsumption.GetConv(toUnit)))
    End Sub

    ' 25 x 0.1 = 2.5; 4 x 10 = 40; 1 x 1000 = 1000.
    <Theory>
    <InlineData(25.0, "Millimeter (mm)", "Centimeter (cm)", "{0} 2.5 centimeter (cm)")>
    <InlineData(4.0, "Centimeter (cm)", "Millimeter (mm)", "{0} 40 millimeter (mm)")>
    <InlineData(1.0, "Kilometer (km)", "Meter (m)", "{0} 1000 Meter (m)")>
    Public Sub Length(amount As Double, fromUnit As String, toUnit As String, expected As String)
        UseFormat(False, False, 10)
        ' The ending follows Convert's spelling of the target: lower case for centimeter and
        ' millimeter but "Meter (m)" capitalised, so the case of each expected string matters.
        Assert.Equal(expected, LengthCPL.Length.Convert(amount, LengthCPL.Length.GetConv(fromUnit), LengthCPL.Length.GetConv(toUnit)))
    End Sub

    ' 4 x 10 = 40; 25 x 0.1 = 2.5; 10 x 3.6 = 36; 1 x 1.609344 = 1.609344.
    <Theory>
    <InlineData(1.0, "Mile/Hour", "Kilometer/Hour", "{0} 1.609344 Kilometer/Hour")>
    <InlineData(4.0, "Meter/Second", "Decimeter/Second", "{0} 40 Decimeter/Second")>
    <InlineData(10.0, "Meter/Second", "Kilometer/Hour", "{0} 36 Kilometer/Hour")>
    <InlineData(25.0, "Decimeter/Second", "Meter/Second", "{0} 2.5 Meter/Second")>
    Public Sub Speed(amount As Double, fromUnit As String, toUnit As String, expected As String)
        UseFormat(False, False, 10)
        ' 1.609344 has six decimals, within the 10 kept, so it is shown unrounded.
        Assert.Equal(expected, SpeedCPL.Speed.Convert(amount, SpeedCPL.Speed.GetConv(fromUnit), SpeedCPL.Speed.GetConv(toUnit)))
    End Sub

    ' 10 lb x 0.45359237 = 4.5359237 kg; 2.5 kg x 1000 = 2500 g; 10 kg / 6.35029318 = 1.5747304442 st;
    ' 10 lb / 14 = 0.714285714 st; 16000 oz = 1000 lb = 0.45359237 t; 2 st x 6350.29318 g; 2 t x 1000 kg;
    ' a ton here is 1000 kg, like the tonne: 2 ton x 157.47304442 st; 3 ton x 1 t.
    <Theory>
    <InlineData(10.0, "Pounds", "Kilograms", "{0} 4.5359237 Kilogram(s)")>
    <InlineData(2.5, "Kilograms", "Grams", "{0} 2500 Gram(s)")>
    <InlineData(10.0, "Kilograms", "Stones", "{0} 1.5747304442 Stone(s)")>
    <InlineData(10.0, "Pounds", "Stones", "{0} 0.714285714 Stone(s)")>
    <InlineData(16000.0, "Ounces", "Tonnes", "{0} 0.45359237 Tonne(s)")>
    <InlineData(2.0, "Stones", "Grams", "{0} 12700.58636 Gram(s)")>
    <InlineData(2.0, "Tonnes", "Kilograms", "{0} 2000 Kilogram(s)")>
    <InlineData(2.0, "Tons", "Stones", "{0} 314.94608884 Stone(s)")>
    <InlineData(3.0, "Tons", "Tonnes", "{0} 3 Tonne(s)")>
    Public Sub Weight(amount As Double, fromUnit As String, toUnit As String, expected As String)
        UseFormat(False, False, 10)
        ' Worked: 2 st x 6350.29318 g = 12700.58636 g, and 2 ton x 157.47304442 st = 314.94608884
        ' st. The endings read "Kilogram(s)" and the like, whatever form of the name went in.
        Assert.Equal(expected, WeightCPL.Weight.Convert(amount, WeightCPL.Weight.GetConv(fromUnit), WeightCPL.Weight.GetConv(toUnit)))
    End Sub
End Class
