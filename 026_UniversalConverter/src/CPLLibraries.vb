Imports CPLStrucs
Imports UCPluginBase.Interfaces

''' <summary>
''' The CPL libraries that ConversionSelect and ConversionInfo name but that are not among the parts
''' (temperature, anniversaries, area, angles, Roman numerals, infant shoe sizes). Each gives its
''' window and information from the program's own conversion of the same kind.
''' </summary>
Friend Class CPLLibrary(Of T As {IConversion, New})
    ''' <summary>
    ''' Builds a window from a new instance of T. Its Name becomes the window type, the label and
    ''' the status text. Its from and to lists fill the two combo boxes, and the first entry of each
    ''' is selected. Setting SelectedIndex to 0 needs at least one entry in each list; an empty list
    ''' makes it throw.
    ''' </summary>
    Public Shared Function FormatConversion() As UCWindow
        Dim conversion As New T
        Dim window As New UCWindow(True)
        window.type = conversion.Name
        window.tslConversion.Text = window.type
        window.tssMain.Text = window.type
        window.cmbFrom.Items.AddRange(conversion.GetConvertFromList())
        window.cmbTo.Items.AddRange(conversion.GetConvertToList())
        window.cmbFrom.SelectedIndex = 0
        window.cmbTo.SelectedIndex = 0
        Return window
    End Function

    ''' <summary>
    ''' Copies the plug-in's information into the CPL structure. The added date becomes the full
    ''' month name followed by the four-digit year, and the conversion items become an array.
    ''' </summary>
    Public Shared Function ShowInformation() As ConvInfo
        Dim info As UCPluginBase.ConvInfo = New T().GetConversionInfo()
        Return New ConvInfo With {.conversionName = info.ConversionName, .dateAdded = info.DateAdded.ToString("MMMM yyyy"), .common = info.Common, .convInformation = info.Information, .convOptions = info.ConvItems.ToArray()}
    End Function
End Class

Namespace Global.TemperatureCPL
    ''' <summary>
    ''' Each class below only fixes the type argument. For example,
    ''' TemperatureCPL.Temperature.ShowInformation reads Conversions.Temperature. Global places
    ''' these namespaces outside the project's root namespace.
    ''' </summary>
    Friend Class Temperature : Inherits Universal_Converter.CPLLibrary(Of Universal_Converter.Conversions.Temperature) : End Class
End Namespace
Namespace Global.AnniversaryCPL
    Friend Class Anniversary : Inherits Universal_Converter.CPLLibrary(Of Universal_Converter.Conversions.MarriageAnniversary) : End Class
End Namespace
Namespace Global.AreaCPL
    Friend Class Area : Inherits Universal_Converter.CPLLibrary(Of Universal_Converter.Conversions.Area) : End Class
End Namespace
Namespace Global.AnglesCPL
    Friend Class Angles : Inherits Universal_Converter.CPLLibrary(Of Universal_Converter.Conversions.Angles) : End Class
End Namespace
Namespace Global.RomanNumCPL
    Friend Class RomanNumerals : Inherits Universal_Converter.CPLLibrary(Of Universal_Converter.Conversions.RomanNumerals) : End Class
End Namespace
Namespace Global.ShoeSizeCPL
    ''' <summary>
    ''' As above, the window type here is whatever Name Conversions.ShoeSizeInfant gives.
    ''' </summary>
    Friend Class ShoeSizeInfant : Inherits Universal_Converter.CPLLibrary(Of Universal_Converter.Conversions.ShoeSizeInfant) : End Class
End Namespace
