Imports System.Globalization
Imports System.Threading
Imports ConversionLibrary
Imports CPLStrucs

' FormatOutput and the CPL parts share static display settings, so no two tests may run at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module FormatSettings
    ''' <summary>Sets the shared display options that FormatOutput reads, with "." as the decimal mark.</summary>
    Sub UseFormat(scientific As Boolean, thousandSeparator As Boolean, rounding As Integer, Optional showAsE As Boolean = False)
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Globals.Scientific = scientific
        Globals.ThousandSeparator = thousandSeparator
        ConversionLib.RoundingNumber = rounding
        ConversionLib.ShowAsE = showAsE
    End Sub
End Module
