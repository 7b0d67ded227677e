Imports System.Globalization
Imports WeightCPL

''' <summary>
''' Usage: CplExample [amount in grams]. Prints the units of the Weight window and the amount in kilograms.
''' </summary>
Module Program
    Sub Main(ByVal args As String())
        Dim window = Weight.FormatConversion()
        Console.WriteLine("Units: " & String.Join(", ", window.cmbFrom.Items.Cast(Of Object)()))
        Dim amount As Double = If(args.Length > 0, Double.Parse(args(0), CultureInfo.InvariantCulture), 250)
        Weight.RoundingNumber = 3
        Dim result = Weight.Convert(amount, Weight.GetConv("Grams"), Weight.GetConv("Kilograms"))
        Console.WriteLine(String.Format(result, amount & " Gram(s) ="))
    End Sub
End Module
