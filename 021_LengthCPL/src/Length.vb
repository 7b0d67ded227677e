' Supplies one length-conversion module for a converter that uses the shared ConversionLib base
' and the CPLStrucs types. FormatConversion builds and resets the input window and fills its two
' unit lists. ShowInformation describes the module: its name, its unit labels and help text. For a
' conversion, the caller passes each selected list label through GetConv to get the key that
' Convert expects, then calls Convert with the amount. Convert picks a fixed multiplier for the
' pair and hands the product to the inherited FormatOutput. The labels in the lists, the options
' array, GetConv and Convert must match character for character, or a conversion returns an empty
' string.
Imports System.Windows.Forms
Imports ConversionLibrary

''' <summary>
''' Holds only Shared functions and no fields, so callers use it without creating an instance. The
''' Inherits clause is what makes the unqualified FormatOutput calls in Convert resolve to the base
''' class.
''' </summary>
Public Class Length
    Inherits ConversionLib
    ''' <summary>
    ''' Returns a new window for each call, already filled and reset, so the caller can show it
    ''' directly. Nothing is kept between calls. The combo texts set here are later the input to
    ''' GetConv, which turns them into the keys that Convert understands.
    ''' </summary>
    Public Shared Function FormatConversion() As CPLStrucs.UCWindow
        ' The True argument is passed to the CPLStrucs.UCWindow constructor as written. The window
        ' and its child controls are used straight away below, so the constructor must create
        ' them.
        Dim NewWindow As New CPLStrucs.UCWindow(True)
        ' The type value and the tool-strip label both get the same text as conversionName in
        ' ShowInformation. This keeps the window and the info record under one name.
        NewWindow.type = "Lengte"
        ' The info link is hidden on this window. The module's help text reaches the user through
        ' ShowInformation instead.
        NewWindow.lnkInfo.Visible = False
        NewWindow.tslConversion.Text = "Lengte"
        ' The order of these 13 items sets the index of each unit. Index 0 is "Millimeter (mm)"
        ' and index 12 is "Kilometer (km)". Each text must equal a Case label in GetConv exactly,
        ' or GetConv returns String.Empty for it.
        With NewWindow.cmbFrom.Items
            .Add("Millimeter (mm)")
            .Add("Centimeter (cm)")
            .Add("Inch (in)")
            .Add("Foot (ft.)")
            .Add("Yard (yd.)")
            .Add("Rod (rd.)")
            .Add("Chain (ch.)")
            .Add("Furlong (fur.)")
            .Add("Mile (mi.)")
            .Add("League (lea.)")
            ' This item ends in lowercase "(nm)". Convert's keys use "(NM)", and GetConv is the
            ' only place where this text is turned into the key Convert matches.
            .Add("Nautical Mile (nm)")
            .Add("Meter (m)")
            .Add("Kilometer (km)")
        End With
        ' The target list repeats the source list in the same order. So a given index names the
        ' same unit in both lists, and any pair of the 169 combinations can be chosen.
        With NewWindow.cmbTo.Items
            .Add("Millimeter (mm)")
            .Add("Centimeter (cm)")
            .Add("Inch (in)")
            .Add("Foot (ft.)")
            .Add("Yard (yd.)")
            .Add("Rod (rd.)")
            .Add("Chain (ch.)")
            .Add("Furlong (fur.)")
            .Add("Mile (mi.)")
            .Add("League (lea.)")
            .Add("Nautical Mile (nm)")
            .Add("Meter (m)")
            .Add("Kilometer (km)")
        End With
        ' Setting SelectedIndex to 0 needs the items above to be added first. On an empty
        ' ComboBox, index 0 is out of range and the setter throws ArgumentOutOfRangeException.
        ' Both lists therefore start on millimeter.
        NewWindow.cmbFrom.SelectedIndex = 0
        ' Resets the progress bar to 0, so a freshly built window shows no leftover progress.
        NewWindow.Progress.Value = 0
        ' With both lists on index 0, the first conversion defaults to millimeter to millimeter.
        ' That pair hits Convert's identity branch and returns the amount unchanged.
        NewWindow.cmbTo.SelectedIndex = 0
        ' The result box shows "?" until a conversion has written a value into it.
        NewWindow.tbResult.Text = "?"
        ' Leaves the amount box empty, so the user types the value to convert from scratch.
        NewWindow.tbAmount.Text = String.Empty
        ' The invert checkbox starts unchecked on every new window. It is set through CheckState
        ' rather than Checked.
        NewWindow.chkInvert.CheckState = Windows.Forms.CheckState.Unchecked
        ' The status strip text is set here as a fixed string. Nothing else in this class changes
        ' it.
        NewWindow.tssMain.Text = "Sluit af en probeer opnieuw"
        ' Focus is requested on the amount box before the window is returned to the caller.
        ' Whether focus actually lands depends on the control being able to take focus at that
        ' moment.
        NewWindow.tbAmount.Focus()
        Return NewWindow
    End Function
    ''' <summary>
    ''' Builds a description record for this module, with a fresh instance on each call. It reads no
    ''' window state, so it can be called without FormatConversion ever having run.
    ''' </summary>
    Public Shared Function ShowInformation() As CPLStrucs.ConvInfo
        Dim NewInfo As New CPLStrucs.ConvInfo
        NewInfo.common = True
        NewInfo.conversionName = "Lengte"
        ' This array holds the same 13 labels in the same order as the two combo lists. That
        ' includes the lowercase "(nm)" form, so these values are also valid input for GetConv.
        NewInfo.convOptions = {"Millimeter (mm)", "Centimeter (cm)", "Inch (in)", "Foot (ft.)", "Yard (yd.)", "Rod (rd.)", "Chain (ch.)", "Furlong (fur.)", "Mile (mi.)", "League (lea.)", "Nautical Mile (nm)", "Meter (m)", "Kilometer (km)"}
        ' The help text is one string: 13 bullet lines joined by vbNewLine, written with "+" and
        ' line continuations. It is shown as given. Convert's multipliers do not read any number
        ' from it.
        NewInfo.convInformation = "•Millimeter (mm) is an SI unit of length in the metric system." + vbNewLine + _
                                "•Centimeter (cm) is a unit of length in the metric system." + vbNewLine + _
                                "•Inch (in) is a unit of length in the United States Customary Units and British Imperial system." + vbNewLine + _
                                "•Foot (ft.) is a unit of length in the United States Customary Units and British Imperial system." + vbNewLine + _
                                "•Yard (yd) is a unit of length in the United States Customary Units and British Imperial system." + vbNewLine + _
                                "•Rod (rd.) is a unit of length in the United States Customary Units and British Imperial system, and is equal to 16.5ft." + vbNewLine + _
                                "•Chain (ch.) is a unit of length in the United States Customary Units and British Imperial system, and is equal to 22 yards, or 1.1516 feet." + vbNewLine + _
                                "•Furlong (fur.) is a unit of length in the United States Customary Units and British Imperial system, and is equal to a tenth of a mile, or 40 rods." + vbNewLine + _
                                "•Mile (mi.) is a unit of length in the United States Customary Units and British Imperial system." + vbNewLine + _
                                "•League (lea.) is an obsolete, native English unit which equals about 3 miles." + vbNewLine + _
                                "•Nautical Mile (NM) is a unit length equal to 1852 meters." + vbNewLine + _
                                "•Meter (m) is the SI base unit of length." + vbNewLine + _
                                "•Kilometer (km) is a unit of length in the metric system, and is the standard unit used in most countries nowadays."
        ' dateAdded is a fixed literal string. It is not parsed here, so its format is not
        ' checked.
        NewInfo.dateAdded = "(20-21-02-2011)"
        Return NewInfo
    End Function
    ''' <summary>
    ''' Maps a source key and a target key to one multiplier and returns what FormatOutput makes of
    ''' the product. Both keys must be the exact strings that GetConv returns. The outer Select
    ''' picks the source unit, and the inner If chain picks the target unit. Every source Case has
    ''' 13 branches, so all 169 key pairs are covered. Any other string, including the lowercase
    ''' "Nautical Mile (nm)", matches nothing and the result is String.Empty. amount is ByVal, so
    ''' overwriting it below does not change the caller's value.
    ''' </summary>
    Public Shared Function Convert(ByVal amount As Double, ByVal firstConv As String, ByVal secondConv As String) As String
        ' Stays String.Empty unless some branch assigns it. This is how an unknown source or
        ' target key shows up to the caller.
        Dim returnType As String = String.Empty
        Select Case firstConv 'Necessary!
            ' Inside each Case, firstConv already equals the Case label, so only the secondConv
            ' half of each test chooses the branch. VB's And evaluates both sides, which is
            ' harmless here. Each target label passed to FormatOutput is the text written in that
            ' branch, in the capitalization used there.
            Case "Millimeter (mm)"
                If firstConv = "Millimeter (mm)" And secondConv = "Millimeter (mm)" Then
                    returnType = FormatOutput(amount, "millimeter (mm)", True)
                ElseIf firstConv = "Millimeter (mm)" And secondConv = "Centimeter (cm)" Then
                    ' Metric steps are powers of ten. For example, 25 mm times 0.1 gives 2.5 cm.
                    amount = amount * 0.1
                    returnType = FormatOutput(amount, "centimeter (cm)", True)
                ElseIf firstConv = "Millimeter (mm)" And secondConv = "Inch (in)" Then
                    ' This is 1/25.4, the reciprocal of the 25.4 mm-per-inch factor used in the
                    ' inch case. So 254 mm becomes about 10 in.
                    amount = amount * 0.03937007874016
                    returnType = FormatOutput(amount, "Inch (in)", True)
                ElseIf firstConv = "Millimeter (mm)" And secondConv = "Foot (ft.)" Then
                    amount = amount * 0.003280839895013
                    returnType = FormatOutput(amount, "foot (ft.)", True)
                ElseIf firstConv = "Millimeter (mm)" And secondConv = "Yard (yd.)" Then
                    amount = amount * 0.001093613298338
                    returnType = FormatOutput(amount, "Yard (yd.)", True)
                ElseIf firstConv = "Millimeter (mm)" And secondConv = "Rod (rd.)" Then
                    amount = amount * 0.0001988387815159
                    returnType = FormatOutput(amount, "rod (rd.)", True)
                ElseIf firstConv = "Millimeter (mm)" And secondConv = "Chain (ch.)" Then
                    amount = amount * 0.00004970969537899
                    returnType = FormatOutput(amount, "chain (ch.)", True)
                ElseIf firstConv = "Millimeter (mm)" And secondConv = "Furlong (fur.)" Then
                    amount = amount * 0.000004970969537899
                    returnType = FormatOutput(amount, "Furlong (fur.)", True)
                ElseIf firstConv = "Millimeter (mm)" And secondConv = "Mile (mi.)" Then
                    amount = amount * 0.0000006213711922373
                    returnType = FormatOutput(amount, "mile (mi.)", True)
                ElseIf firstConv = "Millimeter (mm)" And secondConv = "League (lea.)" Then
                    amount = amount * 0.0000002071237307458
                    returnType = FormatOutput(amount, "league (lea.)", True)
                ElseIf firstConv = "Millimeter (mm)" And secondConv = "Nautical Mile (NM)" Then
                    ' This equals 1/1852000, because one nautical mile is 1852 m, or 1852000 mm,
                    ' in the nautical-mile case below.
                    amount = amount * 0.0000005399568034557
                    returnType = FormatOutput(amount, "nautical mile (nm)", True)
                ElseIf firstConv = "Millimeter (mm)" And secondConv = "Meter (m)" Then
                    ' 1500 mm times 0.001 gives 1.5 m.
                    amount = amount * 0.001
                    returnType = FormatOutput(amount, "Meter (m)", True)
                ElseIf firstConv = "Millimeter (mm)" And secondConv = "Kilometer (km)" Then
                    amount = amount * 0.000001
                    returnType = FormatOutput(amount, "kilometer (km)", True)
                End If
            Case "Centimeter (cm)"
                If firstConv = "Centimeter (cm)" And secondConv = "Centimeter (cm)" Then
                    returnType = FormatOutput(amount, "centimeter (cm)", True)
                ElseIf firstConv = "Centimeter (cm)" And secondConv = "Millimeter (mm)" Then
                    ' Centimeter to millimeter is the inverse of the 0.1 factor above. 3 cm
                    ' becomes 30 mm.
                    amount = amount * 10
                    returnType = FormatOutput(amount, "millimeter (mm)", True)
                ElseIf firstConv = "Centimeter (cm)" And secondConv = "Inch (in)" Then
                    ' Ten times the mm-to-inch factor, since 1 cm is 10 mm. 2.54 cm becomes about
                    ' 1 in.
                    amount = amount * 0.3937007874016
                    returnType = FormatOutput(amount, "Inch (in)", True)
                ElseIf firstConv = "Centimeter (cm)" And secondConv = "Foot (ft.)" Then
                    amount = amount * 0.03280839895013
                    returnType = FormatOutput(amount, "foot (ft.)", True)
                ElseIf firstConv = "Centimeter (cm)" And secondConv = "Yard (yd.)" Then
                    amount = amount * 0.01093613298338
                    returnType = FormatOutput(amount, "Yard (yd.)", True)
                ElseIf firstConv = "Centimeter (cm)" And secondConv = "Rod (rd.)" Then
                    amount = amount * 0.001988387815159
                    returnType = FormatOutput(amount, "rod (rd.)", True)
                ElseIf firstConv = "Centimeter (cm)" And secondConv = "Chain (ch.)" Then
                    amount = amount * 0.0004970969537899
                    returnType = FormatOutput(amount, "chain (ch.)", True)
                ElseIf firstConv = "Centimeter (cm)" And secondConv = "Furlong (fur.)" Then
                    amount = amount * 0.00004970969537899
                    returnType = FormatOutput(amount, "Furlong (fur.)", True)
                ElseIf firstConv = "Centimeter (cm)" And secondConv = "Mile (mi.)" Then
                    amount = amount * 0.000006213711922373
                    returnType = FormatOutput(amount, "mile (mi.)", True)
                ElseIf firstConv = "Centimeter (cm)" And secondConv = "League (lea.)" Then
                    amount = amount * 0.000002071237307458
                    returnType = FormatOutput(amount, "league (lea.)", True)
                ElseIf firstConv = "Centimeter (cm)" And secondConv = "Nautical Mile (NM)" Then
                    amount = amount * 0.000005399568034557
                    returnType = FormatOutput(amount, "nautical mile (nm)", True)
                ElseIf firstConv = "Centimeter (cm)" And secondConv = "Meter (m)" Then
                    amount = amount * 0.01
                    returnType = FormatOutput(amount, "Meter (m)", True)
                ElseIf firstConv = "Centimeter (cm)" And secondConv = "Kilometer (km)" Then
                    amount = amount * 0.00001
                    returnType = FormatOutput(amount, "kilometer (km)", True)
                End If
            ' The inch rows are anchored on 25.4 mm per inch. The imperial steps are 12 in per
            ' foot, 36 per yard, 198 per rod, 792 per chain, 7920 per furlong, 63360 per mile and
            ' 190080 per league. The other factors in this case are reciprocals of these, rounded
            ' to about 13 significant digits.
            Case "Inch (in)"
                If firstConv = "Inch (in)" And secondConv = "Inch (in)" Then
                    returnType = FormatOutput(amount, "Inch (in)", True)
                ElseIf firstConv = "Inch (in)" And secondConv = "Millimeter (mm)" Then
                    ' Traced example: an amount of 2 with keys "Inch (in)" and "Millimeter (mm)"
                    ' gives 2 × 25.4 = 50.8. That product is then passed with the label
                    ' "millimeter (mm)".
                    amount = amount * 25.4
                    returnType = FormatOutput(amount, "millimeter (mm)", True)
                ElseIf firstConv = "Inch (in)" And secondConv = "Centimeter (cm)" Then
                    amount = amount * 2.54
                    returnType = FormatOutput(amount, "centimeter (cm)", True)
                ElseIf firstConv = "Inch (in)" And secondConv = "Foot (ft.)" Then
                    ' This is 1/12, the reciprocal of the 12 inches per foot used in the foot
                    ' case. 24 in becomes about 2 ft.
                    amount = amount * 0.08333333333333
                    returnType = FormatOutput(amount, "foot (ft.)", True)
                ElseIf firstConv = "Inch (in)" And secondConv = "Yard (yd.)" Then
                    amount = amount * 0.02777777777778
                    returnType = FormatOutput(amount, "Yard (yd.)", True)
                ElseIf firstConv = "Inch (in)" And secondConv = "Rod (rd.)" Then
                    amount = amount * 0.005050505050505
                    returnType = FormatOutput(amount, "rod (rd.)", True)
                ElseIf firstConv = "Inch (in)" And secondConv = "Chain (ch.)" Then
                    amount = amount * 0.001262626262626
                    returnType = FormatOutput(amount, "chain (ch.)", True)
                ElseIf firstConv = "Inch (in)" And secondConv = "Furlong (fur.)" Then
                    amount = amount * 0.0001262626262626
                    returnType = FormatOutput(amount, "Furlong (fur.)", True)
                ElseIf firstConv = "Inch (in)" And secondConv = "Mile (mi.)" Then
                    amount = amount * 0.00001578282828283
                    returnType = FormatOutput(amount, "mile (mi.)", True)
                ElseIf firstConv = "Inch (in)" And secondConv = "League (lea.)" Then
                    amount = amount * 0.000005260942760943
                    returnType = FormatOutput(amount, "league (lea.)", True)
                ElseIf firstConv = "Inch (in)" And secondConv = "Nautical Mile (NM)" Then
                    amount = amount * 0.00001371490280778
                    returnType = FormatOutput(amount, "nautical mile (nm)", True)
                ElseIf firstConv = "Inch (in)" And secondConv = "Meter (m)" Then
                    amount = amount * 0.0254
                    returnType = FormatOutput(amount, "Meter (m)", True)
                ElseIf firstConv = "Inch (in)" And secondConv = "Kilometer (km)" Then
                    amount = amount * 0.0000254
                    returnType = FormatOutput(amount, "kilometer (km)", True)
                End If
            Case "Foot (ft.)"
                If firstConv = "Foot (ft.)" And secondConv = "Foot (ft.)" Then
                    returnType = FormatOutput(amount, "foot (ft.)", True)
                ElseIf firstConv = "Foot (ft.)" And secondConv = "Millimeter (mm)" Then
                    ' This is 12 × 25.4. The foot-to-metric factors all come from the inch anchor,
                    ' so 10 ft becomes 3048 mm.
                    amount = amount * 304.8
                    returnType = FormatOutput(amount, "millimeter (mm)", True)
                ElseIf firstConv = "Foot (ft.)" And secondConv = "Centimeter (cm)" Then
                    amount = amount * 30.48
                    returnType = FormatOutput(amount, "centimeter (cm)", True)
                ElseIf firstConv = "Foot (ft.)" And secondConv = "Inch (in)" Then
                    ' 3 ft times 12 gives 36 in. This is the exact inverse of the 1/12 factor in
                    ' the inch case.
                    amount = amount * 12
                    returnType = FormatOutput(amount, "Inch (in)", True)
                ElseIf firstConv = "Foot (ft.)" And secondConv = "Yard (yd.)" Then
                    amount = amount * 0.3333333333333
                    returnType = FormatOutput(amount, "Yard (yd.)", True)
                ElseIf firstConv = "Foot (ft.)" And secondConv = "Rod (rd.)" Then
                    amount = amount * 0.06060606060606
                    returnType = FormatOutput(amount, "rod (rd.)", True)
                ElseIf firstConv = "Foot (ft.)" And secondConv = "Chain (ch.)" Then
                    amount = amount * 0.01515151515152
                    returnType = FormatOutput(amount, "chain (ch.)", True)
                ElseIf firstConv = "Foot (ft.)" And secondConv = "Furlong (fur.)" Then
                    amount = amount * 0.001515151515152
                    returnType = FormatOutput(amount, "Furlong (fur.)", True)
                ElseIf firstConv = "Foot (ft.)" And secondConv = "Mile (mi.)" Then
                    amount = amount * 0.0001893939393939
                    returnType = FormatOutput(amount, "mile (mi.)", True)
                ElseIf firstConv = "Foot (ft.)" And secondConv = "League (lea.)" Then
                    amount = amount * 0.00006313131313131
                    returnType = FormatOutput(amount, "league (lea.)", True)
                ElseIf firstConv = "Foot (ft.)" And secondConv = "Nautical Mile (NM)" Then
                    amount = amount * 0.0001645788336933
                    returnType = FormatOutput(amount, "nautical mile (nm)", True)
                ElseIf firstConv = "Foot (ft.)" And secondConv = "Meter (m)" Then
                    amount = amount * 0.3048
                    returnType = FormatOutput(amount, "Meter (m)", True)
                ElseIf firstConv = "Foot (ft.)" And secondConv = "Kilometer (km)" Then
                    amount = amount * 0.0003048
                    returnType = FormatOutput(amount, "kilometer (km)", True)

                End If
            Case "Yard (yd.)"
                If firstConv = "Yard (yd.)" And secondConv = "Yard (yd.)" Then
                    returnType = FormatOutput(amount, "Yard (yd.)", True)
                ElseIf firstConv = "Yard (yd.)" And secondConv = "Millimeter (mm)" Then
                    ' This is 36 × 25.4. 2 yd becomes 1828.8 mm, and 1 yd in meters (0.9144)
                    ' follows by dividing by 1000.
                    amount = amount * 914.4
                    returnType = FormatOutput(amount, "millimeter (mm)", True)
                ElseIf firstConv = "Yard (yd.)" And secondConv = "Centimeter (cm)" Then
                    amount = amount * 91.44
                    returnType = FormatOutput(amount, "centimeter (cm)", True)
                ElseIf firstConv = "Yard (yd.)" And secondConv = "Inch (in)" Then
                    amount = amount * 36
                    returnType = FormatOutput(amount, "Inch (in)", True)
                ElseIf firstConv = "Yard (yd.)" And secondConv = "Foot (ft.)" Then
                    amount = amount * 3
                    returnType = FormatOutput(amount, "foot (ft.)", True)
                ElseIf firstConv = "Yard (yd.)" And secondConv = "Rod (rd.)" Then
                    ' This is 1/5.5, since a rod is 5.5 yd in the rod case. 11 yd becomes about 2
                    ' rd.
                    amount = amount * 0.1818181818182
                    returnType = FormatOutput(amount, "rod (rd.)", True)
                ElseIf firstConv = "Yard (yd.)" And secondConv = "Chain (ch.)" Then
                    amount = amount * 0.04545454545455
                    returnType = FormatOutput(amount, "chain (ch.)", True)
                ElseIf firstConv = "Yard (yd.)" And secondConv = "Furlong (fur.)" Then
                    amount = amount * 0.004545454545455
                    returnType = FormatOutput(amount, "Furlong (fur.)", True)
                ElseIf firstConv = "Yard (yd.)" And secondConv = "Mile (mi.)" Then
                    amount = amount * 0.0005681818181818
                    returnType = FormatOutput(amount, "mile (mi.)", True)
                ElseIf firstConv = "Yard (yd.)" And secondConv = "League (lea.)" Then
                    amount = amount * 0.0001893939393939
                    returnType = FormatOutput(amount, "league (lea.)", True)
                ElseIf firstConv = "Yard (yd.)" And secondConv = "Nautical Mile (NM)" Then
                    amount = amount * 0.0004937365010799
                    returnType = FormatOutput(amount, "nautical mile (nm)", True)
                ElseIf firstConv = "Yard (yd.)" And secondConv = "Meter (m)" Then
                    amount = amount * 0.9144
                    returnType = FormatOutput(amount, "Meter (m)", True)
                ElseIf firstConv = "Yard (yd.)" And secondConv = "Kilometer (km)" Then
                    amount = amount * 0.0009144
                    returnType = FormatOutput(amount, "kilometer (km)", True)

                End If
            Case "Rod (rd.)"
                If firstConv = "Rod (rd.)" And secondConv = "Rod (rd.)" Then
                    returnType = FormatOutput(amount, "rod (rd.)", True)
                ElseIf firstConv = "Rod (rd.)" And secondConv = "Millimeter (mm)" Then
                    ' This is 198 in × 25.4 mm. Every rod-to-metric factor in this case is this
                    ' value shifted by powers of ten.
                    amount = amount * 5029.2
                    returnType = FormatOutput(amount, "millimeter (mm)", True)
                ElseIf firstConv = "Rod (rd.)" And secondConv = "Centimeter (cm)" Then
                    amount = amount * 502.92
                    returnType = FormatOutput(amount, "centimeter (cm)", True)
                ElseIf firstConv = "Rod (rd.)" And secondConv = "Inch (in)" Then
                    amount = amount * 198
                    returnType = FormatOutput(amount, "Inch (in)", True)
                ElseIf firstConv = "Rod (rd.)" And secondConv = "Foot (ft.)" Then
                    ' 2 rd times 16.5 gives 33 ft.
                    amount = amount * 16.5
                    returnType = FormatOutput(amount, "foot (ft.)", True)
                ElseIf firstConv = "Rod (rd.)" And secondConv = "Yard (yd.)" Then
                    amount = amount * 5.5
                    returnType = FormatOutput(amount, "Yard (yd.)", True)
                ElseIf firstConv = "Rod (rd.)" And secondConv = "Chain (ch.)" Then
                    ' Four rods make a chain, so 8 rd times 0.25 gives 2 ch.
                    amount = amount * 0.25
                    returnType = FormatOutput(amount, "chain (ch.)", True)
                ElseIf firstConv = "Rod (rd.)" And secondConv = "Furlong (fur.)" Then
                    amount = amount * 0.025
                    returnType = FormatOutput(amount, "Furlong (fur.)", True)
                ElseIf firstConv = "Rod (rd.)" And secondConv = "Mile (mi.)" Then
                    amount = amount * 0.003125
                    returnType = FormatOutput(amount, "mile (mi.)", True)
                ElseIf firstConv = "Rod (rd.)" And secondConv = "League (lea.)" Then
                    amount = amount * 0.001041666666667
                    returnType = FormatOutput(amount, "league (lea.)", True)
                ElseIf firstConv = "Rod (rd.)" And secondConv = "Nautical Mile (NM)" Then
                    amount = amount * 0.00271555075594
                    returnType = FormatOutput(amount, "nautical mile (nm)", True)
                ElseIf firstConv = "Rod (rd.)" And secondConv = "Meter (m)" Then
                    amount = amount * 5.0292
                    returnType = FormatOutput(amount, "Meter (m)", True)
                ElseIf firstConv = "Rod (rd.)" And secondConv = "Kilometer (km)" Then
                    amount = amount * 0.0050292
                    returnType = FormatOutput(amount, "kilometer (km)", True)

                End If
            Case "Chain (ch.)"
                If firstConv = "Chain (ch.)" And secondConv = "Chain (ch.)" Then
                    returnType = FormatOutput(amount, "chain (ch.)", True)
                ElseIf firstConv = "Chain (ch.)" And secondConv = "Millimeter (mm)" Then
                    ' This is 792 in × 25.4 mm, which is four times the rod figure of 5029.2.
                    amount = amount * 20116.8
                    returnType = FormatOutput(amount, "millimeter (mm)", True)
                ElseIf firstConv = "Chain (ch.)" And secondConv = "Centimeter (cm)" Then
                    amount = amount * 2011.68
                    returnType = FormatOutput(amount, "centimeter (cm)", True)
                ElseIf firstConv = "Chain (ch.)" And secondConv = "Inch (in)" Then
                    amount = amount * 792
                    returnType = FormatOutput(amount, "Inch (in)", True)
                ElseIf firstConv = "Chain (ch.)" And secondConv = "Foot (ft.)" Then
                    amount = amount * 66
                    returnType = FormatOutput(amount, "foot (ft.)", True)
                ElseIf firstConv = "Chain (ch.)" And secondConv = "Yard (yd.)" Then
                    amount = amount * 22
                    returnType = FormatOutput(amount, "Yard (yd.)", True)
                ElseIf firstConv = "Chain (ch.)" And secondConv = "Rod (rd.)" Then
                    ' 3 ch times 4 gives 12 rd. This is the inverse of the 0.25 factor in the rod
                    ' case.
                    amount = amount * 4
                    returnType = FormatOutput(amount, "rod (rd.)", True)
                ElseIf firstConv = "Chain (ch.)" And secondConv = "Furlong (fur.)" Then
                    amount = amount * 0.1
                    returnType = FormatOutput(amount, "Furlong (fur.)", True)
                ElseIf firstConv = "Chain (ch.)" And secondConv = "Mile (mi.)" Then
                    amount = amount * 0.0125
                    returnType = FormatOutput(amount, "mile (mi.)", True)
                ElseIf firstConv = "Chain (ch.)" And secondConv = "League (lea.)" Then
                    amount = amount * 0.004166666666667
                    returnType = FormatOutput(amount, "league (lea.)", True)
                ElseIf firstConv = "Chain (ch.)" And secondConv = "Nautical Mile (NM)" Then
                    amount = amount * 0.01086220302376
                    returnType = FormatOutput(amount, "nautical mile (nm)", True)
                ElseIf firstConv = "Chain (ch.)" And secondConv = "Meter (m)" Then
                    amount = amount * 20.1168
                    returnType = FormatOutput(amount, "Meter (m)", True)
                ElseIf firstConv = "Chain (ch.)" And secondConv = "Kilometer (km)" Then
                    amount = amount * 0.0201168
                    returnType = FormatOutput(amount, "kilometer (km)", True)

                End If
            Case "Furlong (fur.)"
                If firstConv = "Furlong (fur.)" And secondConv = "Furlong (fur.)" Then
                    returnType = FormatOutput(amount, "Furlong (fur.)", True)
                ElseIf firstConv = "Furlong (fur.)" And secondConv = "Millimeter (mm)" Then
                    ' Ten chains of 20116.8 mm each make 201168 mm per furlong.
                    amount = amount * 201168
                    returnType = FormatOutput(amount, "millimeter (mm)", True)
                ElseIf firstConv = "Furlong (fur.)" And secondConv = "Centimeter (cm)" Then
                    amount = amount * 20116.8
                    returnType = FormatOutput(amount, "centimeter (cm)", True)
                ElseIf firstConv = "Furlong (fur.)" And secondConv = "Inch (in)" Then
                    amount = amount * 7920
                    returnType = FormatOutput(amount, "Inch (in)", True)
                ElseIf firstConv = "Furlong (fur.)" And secondConv = "Foot (ft.)" Then
                    amount = amount * 660
                    returnType = FormatOutput(amount, "foot (ft.)", True)
                ElseIf firstConv = "Furlong (fur.)" And secondConv = "Yard (yd.)" Then
                    amount = amount * 220
                    returnType = FormatOutput(amount, "Yard (yd.)", True)
                ElseIf firstConv = "Furlong (fur.)" And secondConv = "Rod (rd.)" Then
                    amount = amount * 40
                    returnType = FormatOutput(amount, "rod (rd.)", True)
                ElseIf firstConv = "Furlong (fur.)" And secondConv = "Chain (ch.)" Then
                    amount = amount * 10
                    returnType = FormatOutput(amount, "chain (ch.)", True)
                ElseIf firstConv = "Furlong (fur.)" And secondConv = "Mile (mi.)" Then
                    ' Eight furlongs make a mile, so 16 fur times 0.125 gives 2 mi.
                    amount = amount * 0.125
                    returnType = FormatOutput(amount, "mile (mi.)", True)
                ElseIf firstConv = "Furlong (fur.)" And secondConv = "League (lea.)" Then
                    amount = amount * 0.04166666666667
                    returnType = FormatOutput(amount, "league (lea.)", True)
                ElseIf firstConv = "Furlong (fur.)" And secondConv = "Nautical Mile (NM)" Then
                    amount = amount * 0.1086220302376
                    returnType = FormatOutput(amount, "nautical mile (nm)", True)
                ElseIf firstConv = "Furlong (fur.)" And secondConv = "Meter (m)" Then
                    amount = amount * 201.168
                    returnType = FormatOutput(amount, "Meter (m)", True)
                ElseIf firstConv = "Furlong (fur.)" And secondConv = "Kilometer (km)" Then
                    amount = amount * 0.201168
                    returnType = FormatOutput(amount, "kilometer (km)", True)

                End If
            Case "Mile (mi.)"
                If firstConv = "Mile (mi.)" And secondConv = "Mile (mi.)" Then
                    returnType = FormatOutput(amount, "mile (mi.)", True)
                ElseIf firstConv = "Mile (mi.)" And secondConv = "Millimeter (mm)" Then
                    ' This is 63360 in × 25.4 mm. The meter and kilometer factors below are the
                    ' same value divided by 1000 and by 1000000.
                    amount = amount * 1609344
                    returnType = FormatOutput(amount, "millimeter (mm)", True)
                ElseIf firstConv = "Mile (mi.)" And secondConv = "Centimeter (cm)" Then
                    amount = amount * 160934.4
                    returnType = FormatOutput(amount, "centimeter (cm)", True)
                ElseIf firstConv = "Mile (mi.)" And secondConv = "Inch (in)" Then
                    amount = amount * 63360
                    returnType = FormatOutput(amount, "Inch (in)", True)
                ElseIf firstConv = "Mile (mi.)" And secondConv = "Foot (ft.)" Then
                    amount = amount * 5280
                    returnType = FormatOutput(amount, "foot (ft.)", True)
                ElseIf firstConv = "Mile (mi.)" And secondConv = "Yard (yd.)" Then
                    amount = amount * 1760
                    returnType = FormatOutput(amount, "Yard (yd.)", True)
                ElseIf firstConv = "Mile (mi.)" And secondConv = "Rod (rd.)" Then
                    amount = amount * 320
                    returnType = FormatOutput(amount, "rod (rd.)", True)
                ElseIf firstConv = "Mile (mi.)" And secondConv = "Chain (ch.)" Then
                    amount = amount * 80
                    returnType = FormatOutput(amount, "chain (ch.)", True)
                ElseIf firstConv = "Mile (mi.)" And secondConv = "Furlong (fur.)" Then
                    amount = amount * 8
                    returnType = FormatOutput(amount, "Furlong (fur.)", True)
                ElseIf firstConv = "Mile (mi.)" And secondConv = "League (lea.)" Then
                    ' This is the reciprocal of the 3 miles per league used in the league case,
                    ' rounded to 13 digits. 6 mi becomes about 2 lea.
                    amount = amount * 0.3333333333333
                    returnType = FormatOutput(amount, "league (lea.)", True)
                ElseIf firstConv = "Mile (mi.)" And secondConv = "Nautical Mile (NM)" Then
                    ' This is 1609.344 m divided by 1852 m, rounded. 10 mi becomes about 8.69 NM.
                    amount = amount * 0.8689762419006
                    returnType = FormatOutput(amount, "nautical mile (nm)", True)
                ElseIf firstConv = "Mile (mi.)" And secondConv = "Meter (m)" Then
                    amount = amount * 1609.344
                    returnType = FormatOutput(amount, "Meter (m)", True)
                ElseIf firstConv = "Mile (mi.)" And secondConv = "Kilometer (km)" Then
                    ' Traced example: 5 mi times 1.609344 gives 8.04672 km.
                    amount = amount * 1.609344
                    returnType = FormatOutput(amount, "kilometer (km)", True)

                End If
            Case "League (lea.)"
                If firstConv = "League (lea.)" And secondConv = "League (lea.)" Then
                    returnType = FormatOutput(amount, "league (lea.)", True)
                ElseIf firstConv = "League (lea.)" And secondConv = "Millimeter (mm)" Then
                    ' Three miles of 1609344 mm each make 4828032 mm per league.
                    amount = amount * 4828032
                    returnType = FormatOutput(amount, "millimeter (mm)", True)
                ElseIf firstConv = "League (lea.)" And secondConv = "Centimeter (cm)" Then
                    amount = amount * 482803.2
                    returnType = FormatOutput(amount, "centimeter (cm)", True)
                ElseIf firstConv = "League (lea.)" And secondConv = "Inch (in)" Then
                    amount = amount * 190080
                    returnType = FormatOutput(amount, "Inch (in)", True)
                ElseIf firstConv = "League (lea.)" And secondConv = "Foot (ft.)" Then
                    amount = amount * 15840
                    returnType = FormatOutput(amount, "foot (ft.)", True)
                ElseIf firstConv = "League (lea.)" And secondConv = "Yard (yd.)" Then
                    amount = amount * 5280
                    returnType = FormatOutput(amount, "Yard (yd.)", True)
                ElseIf firstConv = "League (lea.)" And secondConv = "Rod (rd.)" Then
                    amount = amount * 960
                    returnType = FormatOutput(amount, "rod (rd.)", True)
                ElseIf firstConv = "League (lea.)" And secondConv = "Chain (ch.)" Then
                    amount = amount * 240
                    returnType = FormatOutput(amount, "chain (ch.)", True)
                ElseIf firstConv = "League (lea.)" And secondConv = "Furlong (fur.)" Then
                    amount = amount * 24
                    returnType = FormatOutput(amount, "Furlong (fur.)", True)
                ElseIf firstConv = "League (lea.)" And secondConv = "Mile (mi.)" Then
                    ' 2 lea times 3 gives 6 mi.
                    amount = amount * 3
                    returnType = FormatOutput(amount, "mile (mi.)", True)
                ElseIf firstConv = "League (lea.)" And secondConv = "Nautical Mile (NM)" Then
                    ' This is 4828.032 m divided by 1852 m, rounded. It is the only league factor
                    ' that is not an exact product of the imperial steps.
                    amount = amount * 2.606928725702
                    returnType = FormatOutput(amount, "nautical mile (nm)", True)
                ElseIf firstConv = "League (lea.)" And secondConv = "Meter (m)" Then
                    amount = amount * 4828.032
                    returnType = FormatOutput(amount, "Meter (m)", True)
                ElseIf firstConv = "League (lea.)" And secondConv = "Kilometer (km)" Then
                    amount = amount * 4.828032
                    returnType = FormatOutput(amount, "kilometer (km)", True)

                End If

            ' The key here is "(NM)" in uppercase, the form GetConv produces. The raw combo text
            ' "(nm)" does not reach this Case.
            Case "Nautical Mile (NM)"
                If firstConv = "Nautical Mile (NM)" And secondConv = "Nautical Mile (NM)" Then
                    returnType = FormatOutput(amount, "nautical mile (nm)", True)
                ElseIf firstConv = "Nautical Mile (NM)" And secondConv = "Millimeter (mm)" Then
                    ' 1852 m per nautical mile, written in millimeters. Every metric factor in
                    ' this case is a power-of-ten shift of 1852.
                    amount = amount * 1852000
                    returnType = FormatOutput(amount, "millimeter (mm)", True)
                ElseIf firstConv = "Nautical Mile (NM)" And secondConv = "Centimeter (cm)" Then
                    amount = amount * 185200
                    returnType = FormatOutput(amount, "centimeter (cm)", True)
                ElseIf firstConv = "Nautical Mile (NM)" And secondConv = "Inch (in)" Then
                    ' This is 1852000 mm divided by 25.4 mm per inch, rounded. The foot, yard,
                    ' rod, chain, furlong, mile and league factors below follow from it by the
                    ' imperial steps.
                    amount = amount * 72913.38582677
                    returnType = FormatOutput(amount, "Inch (in)", True)
                ElseIf firstConv = "Nautical Mile (NM)" And secondConv = "Foot (ft.)" Then
                    amount = amount * 6076.115485564
                    returnType = FormatOutput(amount, "foot (ft.)", True)
                ElseIf firstConv = "Nautical Mile (NM)" And secondConv = "Yard (yd.)" Then
                    amount = amount * 2025.371828521
                    returnType = FormatOutput(amount, "Yard (yd.)", True)
                ElseIf firstConv = "Nautical Mile (NM)" And secondConv = "Rod (rd.)" Then
                    amount = amount * 368.2494233675
                    returnType = FormatOutput(amount, "rod (rd.)", True)
                ElseIf firstConv = "Nautical Mile (NM)" And secondConv = "Chain (ch.)" Then
                    amount = amount * 92.06235584188
                    returnType = FormatOutput(amount, "chain (ch.)", True)
                ElseIf firstConv = "Nautical Mile (NM)" And secondConv = "Furlong (fur.)" Then
                    amount = amount * 9.206235584188
                    returnType = FormatOutput(amount, "Furlong (fur.)", True)
                ElseIf firstConv = "Nautical Mile (NM)" And secondConv = "Mile (mi.)" Then
                    amount = amount * 1.150779448024
                    returnType = FormatOutput(amount, "mile (mi.)", True)
                ElseIf firstConv = "Nautical Mile (NM)" And secondConv = "League (lea.)" Then
                    amount = amount * 0.3835931493412
                    returnType = FormatOutput(amount, "league (lea.)", True)
                ElseIf firstConv = "Nautical Mile (NM)" And secondConv = "Meter (m)" Then
                    ' Traced example: 3 NM times 1852 gives 5556 m.
                    amount = amount * 1852
                    returnType = FormatOutput(amount, "Meter (m)", True)
                ElseIf firstConv = "Nautical Mile (NM)" And secondConv = "Kilometer (km)" Then
                    amount = amount * 1.852
                    returnType = FormatOutput(amount, "kilometer (km)", True)

                End If
            ' The meter factors are the km factors divided by 1000. For example, the inch factor
            ' 39.37007874016 is 1000/25.4.
            Case "Meter (m)"
                If firstConv = "Meter (m)" And secondConv = "Meter (m)" Then
                    returnType = FormatOutput(amount, "Meter (m)", True)
                ElseIf firstConv = "Meter (m)" And secondConv = "Millimeter (mm)" Then
                    ' 2.5 m times 1000 gives 2500 mm.
                    amount = amount * 1000
                    returnType = FormatOutput(amount, "millimeter (mm)", True)
                ElseIf firstConv = "Meter (m)" And secondConv = "Centimeter (cm)" Then
                    amount = amount * 100
                    returnType = FormatOutput(amount, "centimeter (cm)", True)
                ElseIf firstConv = "Meter (m)" And secondConv = "Inch (in)" Then
                    amount = amount * 39.37007874016
                    returnType = FormatOutput(amount, "Inch (in)", True)
                ElseIf firstConv = "Meter (m)" And secondConv = "Foot (ft.)" Then
                    amount = amount * 3.280839895013
                    returnType = FormatOutput(amount, "foot (ft.)", True)
                ElseIf firstConv = "Meter (m)" And secondConv = "Yard (yd.)" Then
                    amount = amount * 1.093613298338
                    returnType = FormatOutput(amount, "Yard (yd.)", True)
                ElseIf firstConv = "Meter (m)" And secondConv = "Rod (rd.)" Then
                    amount = amount * 0.1988387815159
                    returnType = FormatOutput(amount, "rod (rd.)", True)
                ElseIf firstConv = "Meter (m)" And secondConv = "Chain (ch.)" Then
                    amount = amount * 0.04970969537899
                    returnType = FormatOutput(amount, "chain (ch.)", True)
                ElseIf firstConv = "Meter (m)" And secondConv = "Furlong (fur.)" Then
                    amount = amount * 0.004970969537899
                    returnType = FormatOutput(amount, "Furlong (fur.)", True)
                ElseIf firstConv = "Meter (m)" And secondConv = "Mile (mi.)" Then
                    amount = amount * 0.0006213711922373
                    returnType = FormatOutput(amount, "mile (mi.)", True)
                ElseIf firstConv = "Meter (m)" And secondConv = "League (lea.)" Then
                    amount = amount * 0.0002071237307458
                    returnType = FormatOutput(amount, "league (lea.)", True)
                ElseIf firstConv = "Meter (m)" And secondConv = "Nautical Mile (NM)" Then
                    amount = amount * 0.0005399568034557
                    returnType = FormatOutput(amount, "nautical mile (nm)", True)
                ElseIf firstConv = "Meter (m)" And secondConv = "Kilometer (km)" Then
                    ' 1500 m times 0.001 gives 1.5 km. This is the inverse of the 1000 factor in
                    ' the kilometer case.
                    amount = amount * 0.001
                    returnType = FormatOutput(amount, "kilometer (km)", True)

                End If
            ' Kilometer factors are the meter factors times 1000. For example, the mile factor
            ' 0.6213711922373 is 1000 divided by 1609.344.
            Case "Kilometer (km)"
                If firstConv = "Kilometer (km)" And secondConv = "Kilometer (km)" Then
                    returnType = FormatOutput(amount, "kilometer (km)", True)
                ElseIf firstConv = "Kilometer (km)" And secondConv = "Millimeter (mm)" Then
                    amount = amount * 1000000
                    returnType = FormatOutput(amount, "millimeter (mm)", True)
                ElseIf firstConv = "Kilometer (km)" And secondConv = "Centimeter (cm)" Then
                    amount = amount * 100000
                    returnType = FormatOutput(amount, "centimeter (cm)", True)
                ElseIf firstConv = "Kilometer (km)" And secondConv = "Inch (in)" Then
                    ' This is 1000000 mm divided by 25.4 mm per inch, rounded.
                    amount = amount * 39370.07874016
                    returnType = FormatOutput(amount, "Inch (in)", True)
                ElseIf firstConv = "Kilometer (km)" And secondConv = "Foot (ft.)" Then
                    amount = amount * 3280.839895013
                    returnType = FormatOutput(amount, "foot (ft.)", True)
                ElseIf firstConv = "Kilometer (km)" And secondConv = "Yard (yd.)" Then
                    amount = amount * 1093.613298338
                    returnType = FormatOutput(amount, "Yard (yd.)", True)
                ElseIf firstConv = "Kilometer (km)" And secondConv = "Rod (rd.)" Then
                    amount = amount * 198.8387815159
                    returnType = FormatOutput(amount, "rod (rd.)", True)
                ElseIf firstConv = "Kilometer (km)" And secondConv = "Chain (ch.)" Then
                    amount = amount * 49.70969537899
                    returnType = FormatOutput(amount, "chain (ch.)", True)
                ElseIf firstConv = "Kilometer (km)" And secondConv = "Furlong (fur.)" Then
                    amount = amount * 4.970969537899
                    returnType = FormatOutput(amount, "Furlong (fur.)", True)
                ElseIf firstConv = "Kilometer (km)" And secondConv = "Mile (mi.)" Then
                    amount = amount * 0.6213711922373
                    returnType = FormatOutput(amount, "mile (mi.)", True)
                ElseIf firstConv = "Kilometer (km)" And secondConv = "League (lea.)" Then
                    amount = amount * 0.2071237307458
                    returnType = FormatOutput(amount, "league (lea.)", True)
                ElseIf firstConv = "Kilometer (km)" And secondConv = "Nautical Mile (NM)" Then
                    amount = amount * 0.5399568034557
                    returnType = FormatOutput(amount, "nautical mile (nm)", True)
                ElseIf firstConv = "Kilometer (km)" And secondConv = "Meter (m)" Then
                    ' 2.5 km times 1000 gives 2500 m.
                    amount = amount * 1000
                    returnType = FormatOutput(amount, "Meter (m)", True)

                End If
            End Select
        ' Returns whatever the matched branch produced, or String.Empty when no Case or If
        ' matched.
        Return returnType
    End Function
    ''' <summary>
    ''' Turns a visible list label into the key that Convert matches. For 12 of the 13 labels the
    ''' text is returned unchanged. Only "Nautical Mile (nm)" is rewritten, to "Nautical Mile (NM)".
    ''' Any text not listed, including an empty string, gives String.Empty. Convert then treats that
    ''' as an unknown key and returns String.Empty too.
    ''' </summary>
    Public Shared Function GetConv(ByVal text As String) As String
        ' Stays String.Empty when no Case matches. This empty value is how an unrecognized label
        ' is signalled to callers.
        Dim returnType As String = String.Empty
        ' Matching is on the whole string, so a label with extra spaces or different wording
        ' returns String.Empty.
        Select Case text
            Case "Millimeter (mm)"
                returnType = "Millimeter (mm)"
            Case "Centimeter (cm)"
                returnType = "Centimeter (cm)"
            Case "Inch (in)"
                returnType = "Inch (in)"
            Case "Foot (ft.)"
                returnType = "Foot (ft.)"
            Case "Yard (yd.)"
                returnType = "Yard (yd.)"
            Case "Rod (rd.)"
                returnType = "Rod (rd.)"
            Case "Chain (ch.)"
                returnType = "Chain (ch.)"
            Case "Furlong (fur.)"
                returnType = "Furlong (fur.)"
            Case "Mile (mi.)"
                returnType = "Mile (mi.)"
            Case "League (lea.)"
                returnType = "League (lea.)"
            ' This is the one case where the output differs from the input. The lowercase "(nm)"
            ' shown in the lists and in convOptions becomes the uppercase "(NM)" used throughout
            ' Convert. Without this rewrite, no conversion from or to nautical miles would match.
            Case "Nautical Mile (nm)"
                returnType = "Nautical Mile (NM)"
            Case "Meter (m)"
                returnType = "Meter (m)"
            Case "Kilometer (km)"
                returnType = "Kilometer (km)"
        End Select
        ' Returns the mapped key or String.Empty. Passing this value straight to Convert keeps the
        ' list labels and Convert's keys in step.
        Return returnType
    End Function
End Class
