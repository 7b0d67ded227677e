Imports CPLStrucs, ConversionLibrary, System.Math

Public Class Acceleration
    Inherits ConversionLib
    ' The conversion's name, its description and the unit names shown in both lists and used as the endings of results.
    Private Const conv As String = "Acceleration"
    ''' <summary>
    ''' ShowInformation passes this text out as convInformation, and nothing else reads it. The
    ''' count it states matches the 21 entries in each list and in the options array, so it must be
    ''' edited whenever a unit is added or removed.
    ''' </summary>
    Private Const conversiondescription As String = "This conversion converts units of acceleration." & vbCrLf & vbCrLf & "There are 21 different units that are listed on the right panel."
    ''' <summary>
    ''' ShowInformation reports this value to the host as dateAdded, and nothing else in the class
    ''' reads it.
    ''' </summary>
    Private Const latestUpdate As String = "Unknown"
    ''' <summary>
    ''' Each unit constant does two jobs. It is the item text in both lists, and it is the key that
    ''' the Select Case and the If chains in Convert test against. Editing a value changes what the
    ''' lists show and what Convert accepts, in step.
    ''' </summary>
    Private Const meterpersecondsquared As String = "Metre per second squared"
    Private Const centimeterspersecondsquared As String = "Centimetre per second squared"
    Private Const decimeterspersecondsquared As String = "Decimetre per second squared"
    Private Const millimeterspersecondsquared As String = "Millimetre per second squared"
    Private Const inchpersecondsquared As String = "Inch per second squared"
    ''' <summary>
    ''' footpersecondsquared and feetpersecondsquared hold different texts. Convert therefore treats
    ''' them as two separate units, each with its own Case, its own block and a branch for the
    ''' other.
    ''' </summary>
    Private Const footpersecondsquared As String = "Foot per second squared"
    ''' <summary>
    ''' Unlike the other unit constants, this display text is never a key in Convert. It appears in
    ''' the lists and the options array, and GetConv rewrites it to xGaL.
    ''' </summary>
    Private Const galileoCalileiPointer As String = "Galileo"
    ''' <summary>
    ''' xGaL is the only unit constant left out of both lists and the options array. Convert uses it
    ''' as the source Case and the target test for the Galileo entry, and hands it to FormatOutput
    ''' as the unit for that target.
    ''' </summary>
    Private Const xGaL As String = "Gal"
    Private Const kilometerperhourpersecond As String = "Kilometre per hour per second"
    Private Const kilometerperminutepersecond As String = "Kilometre per minute per second"
    Private Const kilometerpersecondsquared As String = "Kilometre per second squared"
    Private Const milepersecondsquared As String = "Mile per second squared"
    Private Const hectometerpersecondsquared As String = "Hectometre per second squared"
    Private Const knotpersecond As String = "Knot per second"
    Private Const feetperminutepersecond As String = "Foot per minute per second"
    Private Const feetpersecondsquared As String = "Feet per second squared"
    Private Const gForce As String = "G-force"
    Private Const inchesperminutesquared As String = "Inch per minute squared"
    Private Const yardperminutesquared As String = "Yard per minute squared"
    Private Const yardpersecondsquared As String = "Yard per second squared"
    Private Const leoPerSecondSquared As String = "Leo"
    ''' <summary>
    ''' standardgravity is the last constant in every ordering used here, so it is index 20 in both
    ''' lists and in the options array.
    ''' </summary>
    Private Const standardgravity As String = "Standard gravity"
    ''' <summary>
    ''' Builds the converter window for this plug-in. It fills both unit lists and resets every
    ''' input and result control to a starting state.
    ''' </summary>
    Public Shared Function FormatConversion() As UCWindow
        ' Each call creates a new window. The list items and control values set below belong to
        ' this instance only, and calling FormatConversion again never adds duplicate entries to
        ' an earlier window.
        Dim temp As New UCWindow(True)
        ' The window's type is tagged with conv, the same text written to tslConversion and
        ' tssMain.
        temp.type = conv

        temp.lnkInfo.Visible = False
        temp.tslConversion.Text = conv

        ' Both lists get the same 21 entries in the same order, and ShowInformation builds its
        ' options array in that order too. Keep all three in step, so an index means the same unit
        ' in each list.
        With temp.cmbFrom.Items
            ' The first entry added becomes index 0. The SelectedIndex = 0 lines below depend on
            ' that to choose the starting unit.
            .Add(meterpersecondsquared)
            .Add(centimeterspersecondsquared)
            .Add(decimeterspersecondsquared)
            .Add(millimeterspersecondsquared)
            .Add(inchpersecondsquared)
            .Add(footpersecondsquared)
            ' This entry holds the display text, but Convert tests this unit against xGaL. Text
            ' read back from either list should pass through GetConv before it reaches Convert.
            .Add(galileoCalileiPointer)
            .Add(kilometerperhourpersecond)
            .Add(kilometerperminutepersecond)
            .Add(kilometerpersecondsquared)
            .Add(milepersecondsquared)
            .Add(hectometerpersecondsquared)
            .Add(knotpersecond)
            .Add(feetperminutepersecond)
            ' This entry is separate from the footpersecondsquared entry added above it, so the
            ' list shows both texts as different units.
            .Add(feetpersecondsquared)
            .Add(gForce)
            .Add(inchesperminutesquared)
            .Add(yardperminutesquared)
            .Add(yardpersecondsquared)
            .Add(leoPerSecondSquared)
            ' With this 21st entry, cmbFrom's indexes run 0 to 20, matching the 21 elements of the
            ' options array built in ShowInformation.
            .Add(standardgravity)
        End With
        ' This list mirrors cmbFrom entry for entry. Every value a user can pick here needs a
        ' branch in each source block of Convert, or that pair gives an empty result.
        With temp.cmbTo.Items
            .Add(meterpersecondsquared)
            .Add(centimeterspersecondsquared)
            .Add(decimeterspersecondsquared)
            .Add(millimeterspersecondsquared)
            .Add(inchpersecondsquared)
            .Add(footpersecondsquared)
            ' cmbTo also carries the display text for the Galileo entry. A target chosen here
            ' needs GetConv, just as a source does, before Convert can match it against xGaL.
            .Add(galileoCalileiPointer)
            .Add(kilometerperhourpersecond)
            .Add(kilometerperminutepersecond)
            .Add(kilometerpersecondsquared)
            .Add(milepersecondsquared)
            .Add(hectometerpersecondsquared)
            .Add(knotpersecond)
            .Add(feetperminutepersecond)
            .Add(feetpersecondsquared)
            .Add(gForce)
            .Add(inchesperminutesquared)
            .Add(yardperminutesquared)
            .Add(yardpersecondsquared)
            .Add(leoPerSecondSquared)
            ' This is the last of the 21 target entries, in the same position as in cmbFrom.
            .Add(standardgravity)
        End With

        ' Index 0 is meterpersecondsquared in both lists, so the starting pair is a same-unit
        ' conversion.
        temp.cmbFrom.SelectedIndex = 0
        ' Clears any progress left from earlier use of the window.
        temp.Progress.Value = 0

        ' Like cmbFrom, this list starts at index 0. The starting pair stays a same-unit pair only
        ' while both lists share their first entry.
        temp.cmbTo.SelectedIndex = 0

        ' The result starts at "0" while the amount box starts empty.
        temp.tbResult.Text = "0"
        ' The amount box is emptied rather than filled with a number, so the first value comes
        ' from the user.
        temp.tbAmount.Text = String.Empty
        temp.lnkInfo.Visible = False
        ' Inversion starts off, so the first conversion runs in the direction the two lists show.
        temp.chkInvert.CheckState = System.Windows.Forms.CheckState.Unchecked
        ' tssMain gets the same conv text as tslConversion above.
        temp.tssMain.Text = conv

        ' Focus is requested on the amount box while the window is still being prepared, before it
        ' is handed back.
        temp.tbAmount.Focus()
        ' The class keeps no reference to the window. The caller owns it from here on.
        Return temp
    End Function
    ''' <summary>
    ''' Describes the plug-in to the host: its name, its description, its unit options and an update
    ''' stamp.
    ''' </summary>
    Public Shared Function ShowInformation() As ConvInfo
        ' information gets its members one by one in the With block below and is returned as a
        ' whole.
        Dim information As ConvInfo
        ' This holds the same 21 units in the same order as the two lists in FormatConversion.
        Dim options() As String = {meterpersecondsquared, centimeterspersecondsquared, decimeterspersecondsquared, _
                                   millimeterspersecondsquared, inchpersecondsquared, footpersecondsquared, _
                                   galileoCalileiPointer, kilometerperhourpersecond, kilometerperminutepersecond, _
                                   kilometerpersecondsquared, milepersecondsquared, hectometerpersecondsquared, _
                                   knotpersecond, feetperminutepersecond, feetpersecondsquared, gForce, _
                                   inchesperminutesquared, yardperminutesquared, yardpersecondsquared, _
                                   leoPerSecondSquared, standardgravity}
        ' The description constant is copied into a local and then stored as convInformation. Both
        ' hold the same text.
        Dim info As String = conversiondescription
        With information
            ' common is set to True on every call. Nothing in this class reads it back.
            .common = True
            .conversionName = conv
            .convInformation = info
            ' convOptions receives the array built above, whose order matches the two lists index
            ' for index.
            .convOptions = options
            ' dateAdded receives latestUpdate, the fixed text declared at the top of the class.
            .dateAdded = latestUpdate
        End With
        ' Each call builds and returns a new value, so nothing is shared between callers.
        Return information
    End Function
    ''' <summary>
    ''' Turns a unit name as shown in the lists into the key Convert tests against. Only
    ''' galileoCalileiPointer is rewritten, to xGaL; any other text, including text that names no
    ''' unit, is returned unchanged.
    ''' </summary>
    Public Shared Function GetConv(ByVal text As String) As String
        ' This start value is always overwritten by one of the two branches below.
        Dim temp As String = String.Empty
        ' String = follows the file's Option Compare setting. Under the default binary mode, only
        ' an exact, case-sensitive match is rewritten.
        If text = galileoCalileiPointer Then
            ' Worked example: GetConv("Galileo") returns "Gal", the key that Convert's Case xGaL
            ' and every xGaL target test accept.
            temp = xGaL
        Else
            ' Worked example: GetConv("Leo") returns "Leo" unchanged. Calling GetConv on its own
            ' result also returns the same text, because "Gal" is never rewritten.
            temp = text
        End If
        ' The result goes to Convert as firstConv or secondConv. Convert never calls GetConv
        ' itself.
        Return temp
    End Function
    ''' <summary>
    ''' Converts amount from the firstConv unit to the secondConv unit and returns the text built by
    ''' FormatOutput. When either name matches no branch, String.Empty is returned. amount is passed
    ''' ByVal, so scaling it here never changes the caller's variable.
    ''' </summary>
    Public Shared Function Convert(ByVal amount As Double, ByVal firstConv As String, ByVal secondConv As String) As String
        ' output is replaced only inside a matching branch, so any pair that no branch covers ends
        ' with String.Empty. Every factor in the method is positive, so a zero amount stays zero,
        ' a negative amount keeps its sign, NaN stays NaN, and Infinity stays Infinity with its
        ' sign.
        Dim output As String = String.Empty
        ' The first Case that matches wins, and control jumps to that unit's labelled block. If
        ' two unit constants ever held the same text, only the earlier Case would be reached. Any
        ' firstConv that matches no Case leaves the Select and runs into the meterpersecondsquared
        ' block below.
        Select Case firstConv
            ' An empty body makes this source unit leave the Select Case and run straight into the
            ' block after End Select. That block must stay right after End Select, with no label
            ' of its own.
            Case meterpersecondsquared
            ' Each GoTo sends control to the labelled block for that source unit. That block tests
            ' firstConv again in every condition, so the Case and the block must name the same
            ' constant.
            Case centimeterspersecondsquared
                ' Because the jump goes straight to the block, none of the meterpersecondsquared
                ' tests after End Select run for this source unit.
                GoTo cm
            Case decimeterspersecondsquared
                GoTo dm
            Case millimeterspersecondsquared
                GoTo mm
            Case inchpersecondsquared
                GoTo ins
            Case footpersecondsquared
                GoTo ft
            ' The Galileo-related unit is matched by xGaL here and in every secondConv test. The
            ' display text galileoCalileiPointer only matches if it was first mapped by GetConv.
            Case xGaL
                ' A firstConv holding the display text "Galileo" fails this Case and every other
                ' Case. It runs into the meterpersecondsquared block, where no test holds, and
                ' gives String.Empty.
                GoTo gal
            Case kilometerperhourpersecond
                GoTo kmph
            Case kilometerperminutepersecond
                GoTo kmpm
            Case kilometerpersecondsquared
                GoTo kmps
            Case milepersecondsquared
                GoTo mi
            Case hectometerpersecondsquared
                GoTo hmps
            Case knotpersecond
                GoTo knopsq
            Case feetperminutepersecond
                GoTo ftpmin
            ' This Case is reached only because feetpersecondsquared differs in text from
            ' footpersecondsquared. If the two texts were made equal, the earlier Case would take
            ' every match and this one would never run.
            Case feetpersecondsquared
                GoTo ftpsq
            Case gForce
                GoTo gf
            Case inchesperminutesquared
                GoTo inpsq
            Case yardperminutesquared
                GoTo ydpsq
            Case yardpersecondsquared
                GoTo ydpsq2
            Case leoPerSecondSquared
                GoTo leo
            ' This is the last Case. A firstConv that fails it and every Case before it leaves the
            ' Select without a jump.
            Case standardgravity
                ' sg is the last labelled block in the method, and it ends with the method's final
                ' Return.
                GoTo sg
        End Select
        ' Reached when firstConv is meterpersecondsquared, and also when firstConv matched no
        ' Case. In the second situation no condition below holds, so output stays String.Empty.
        If firstConv = meterpersecondsquared And secondConv = meterpersecondsquared Then
            ' Same-unit pairs pass the amount through unchanged. Every block starts with this
            ' case.
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = centimeterspersecondsquared Then
            ' And evaluates both sides of each test. The firstConv half repeats what the Select
            ' already settled, so in practice secondConv alone picks the branch. Worked example:
            ' an amount of 3 becomes 0.03 here.
            amount *= 0.01
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = decimeterspersecondsquared Then
            ' Worked example: an amount of 40 becomes 4 here. The standardgravity target further
            ' down in this block uses the same 0.1 factor.
            amount *= 0.1
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = millimeterspersecondsquared Then
            ' Worked example: an amount of 500 becomes 0.5 here before FormatOutput receives it.
            amount *= 0.001
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = inchpersecondsquared Then
            ' Worked example: an amount of 250000 becomes 2.5 here.
            amount *= 0.00001
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = footpersecondsquared Then
            ' Worked example: an amount of 1000 becomes 0.3280839895 here.
            amount *= 0.0003280839895
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = xGaL Then
            ' This factor is shared by the xGaL, kilometerpersecondsquared and
            ' milepersecondsquared targets in this block. In every block those three targets share
            ' one factor, or all go unscaled, so changing one usually means reviewing the other
            ' two.
            amount *= 1.019716213E-05
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = kilometerperhourpersecond Then
            ' The kilometerperhourpersecond and kilometerperminutepersecond targets share one
            ' factor in every block, and here it is 0.01. Worked example: an amount of 50 becomes
            ' 0.5 for either target.
            amount *= 0.01
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = kilometerperminutepersecond Then
            ' This is the same factor as the target above, so for this source unit the two target
            ' units always give the same number.
            amount *= 0.01
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = kilometerpersecondsquared Then
            amount *= 1.019716213E-05
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = milepersecondsquared Then
            amount *= 1.019716213E-05
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = hectometerpersecondsquared Then
            ' Worked example: an amount of 2000000 becomes 2 here.
            amount *= 0.000001
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = knotpersecond Then
            ' Because this factor is a rounded decimal, an amount of 254 gives 0.999999999996 here
            ' rather than exactly 1.
            amount *= 0.003937007874
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = feetperminutepersecond Then
            ' Worked example: an amount of 10000 becomes 3.6 here.
            amount *= 0.00036
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = feetpersecondsquared Then
            ' Worked example: an amount of 1 becomes 1E-07 here, so FormatOutput receives a very
            ' small value.
            amount *= 0.0000001
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = gForce Then
            ' Worked example: an amount of 5000 becomes 0.5 here.
            amount *= 0.0001
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = inchesperminutesquared Then
            ' Worked example: an amount of 100 becomes 1.3421617752 here.
            amount *= 0.013421617752
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = yardperminutesquared Then
            amount *= 0.00022369362921
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = yardpersecondsquared Then
            ' This is the smallest factor in this block. Worked example: an amount of 1 becomes
            ' 6.2137119224E-08 here.
            amount *= 6.2137119224E-08
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = leoPerSecondSquared Then
            ' This is the only factor above 1 in this block. Worked example: an amount of 4
            ' becomes 40 here.
            amount *= 10
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = meterpersecondsquared And secondConv = standardgravity Then
            ' Worked example: an amount of 7 becomes 0.7 here.
            amount *= 0.1
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' Each block ends with its own Return, so control never runs on into the next label. Each
        ' block covers all 21 target units, so a new unit needs one branch in every block plus a
        ' Case above.
        Return output
' Source unit centimeterspersecondsquared, reached only through GoTo cm.
cm:     If firstConv = centimeterspersecondsquared And secondConv = centimeterspersecondsquared Then
            ' The same-unit test comes first in each block, so FormatOutput gets the amount
            ' untouched before any ElseIf is tried.
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 2.5 becomes 250 before formatting.
            amount *= 100
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = decimeterspersecondsquared Then
            ' Worked example: an amount of 4 becomes 40 here.
            amount *= 10
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = millimeterspersecondsquared Then
            ' Worked example: an amount of 30 becomes 3 here.
            amount *= 0.1
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = inchpersecondsquared Then
            ' Worked example: an amount of 500 becomes 0.5 here.
            amount *= 0.001
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = footpersecondsquared Then
            ' Worked example: an amount of 10 becomes 0.3280839895 here.
            amount *= 0.03280839895
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = xGaL Then
            ' This is the shared factor for the xGaL, kilometerpersecondsquared and
            ' milepersecondsquared targets in this block. Worked example: an amount of 1000
            ' becomes 1.019716213.
            amount *= 0.001019716213
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = kilometerperhourpersecond Then
            ' No multiplication here, so the amount is used as it stands, a factor of 1.
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = kilometerperminutepersecond Then
            ' No multiplication here, so the amount is used as it stands, a factor of 1.
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = kilometerpersecondsquared Then
            amount *= 0.001019716213
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = milepersecondsquared Then
            amount *= 0.001019716213
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = hectometerpersecondsquared Then
            ' Worked example: an amount of 20000 becomes 2 here.
            amount *= 0.0001
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = knotpersecond Then
            ' This factor is a rounded decimal. Worked example: an amount of 2.54 gives
            ' 0.999999999996 here.
            amount *= 0.3937007874
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = feetperminutepersecond Then
            ' Worked example: an amount of 100 becomes 3.6 here.
            amount *= 0.036
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = feetpersecondsquared Then
            amount *= 0.00001
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = gForce Then
            ' Worked example: an amount of 250 becomes 2.5 here.
            amount *= 0.01
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = inchesperminutesquared Then
            ' Worked example: an amount of 2 becomes 2.6843235504 here.
            amount *= 1.3421617752
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = yardperminutesquared Then
            amount *= 0.022369362921
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = yardpersecondsquared Then
            amount *= 6.2137119224E-06
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = leoPerSecondSquared Then
            ' Worked example: an amount of 0.5 becomes 500 here.
            amount *= 1000
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = centimeterspersecondsquared And secondConv = standardgravity Then
            ' Worked example: an amount of 3 becomes 30 here.
            amount *= 10
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' For every target they share, the kilometerperhourpersecond and
        ' kilometerperminutepersecond blocks use the same factor as this block. An edit to one of
        ' these factors stays matched only if it is made in all three blocks.
        Return output
' Source unit decimeterspersecondsquared, reached only through GoTo dm.
dm:     If firstConv = decimeterspersecondsquared And secondConv = decimeterspersecondsquared Then
            ' For every target the two share, this block and the standardgravity block hold the
            ' same factor, and each passes the other's unit through unscaled.
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 6 becomes 60 here.
            amount *= 10
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = centimeterspersecondsquared Then
            amount *= 0.1
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = millimeterspersecondsquared Then
            ' Worked example: an amount of 250 becomes 2.5 here.
            amount *= 0.01
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = inchpersecondsquared Then
            amount *= 0.0001
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = footpersecondsquared Then
            ' Worked example: an amount of 1000 becomes 3.280839895 here.
            amount *= 0.003280839895
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = xGaL Then
            amount *= 0.0001019716213
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = kilometerperhourpersecond Then
            ' The kilometerperhourpersecond and kilometerperminutepersecond targets share this 0.1
            ' factor in this block.
            amount *= 0.1
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = kilometerperminutepersecond Then
            amount *= 0.1
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = kilometerpersecondsquared Then
            amount *= 0.0001019716213
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = milepersecondsquared Then
            amount *= 0.0001019716213
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = hectometerpersecondsquared Then
            ' Worked example: an amount of 100000 becomes 1 here.
            amount *= 0.00001
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = knotpersecond Then
            ' Worked example: an amount of 25.4 gives 0.999999999996 here, because the factor is
            ' rounded.
            amount *= 0.03937007874
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = feetperminutepersecond Then
            amount *= 0.0036
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = feetpersecondsquared Then
            ' Worked example: an amount of 3 becomes 3E-06 here.
            amount *= 0.000001
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = gForce Then
            amount *= 0.001
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = inchesperminutesquared Then
            ' Worked example: an amount of 10 becomes 1.3421617752 here.
            amount *= 0.13421617752
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = yardperminutesquared Then
            amount *= 0.0022369362921
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = yardpersecondsquared Then
            amount *= 6.2137119224E-07
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = leoPerSecondSquared Then
            ' Worked example: an amount of 0.25 becomes 25 here.
            amount *= 100
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = decimeterspersecondsquared And secondConv = standardgravity Then
            ' No multiplication here, so the amount is used as it stands, a factor of 1.
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This Return stops control at the end of this block, so it never runs on into the code
        ' under the mm label.
        Return output
' Source unit millimeterspersecondsquared, reached only through GoTo mm.
mm:     If firstConv = millimeterspersecondsquared And secondConv = millimeterspersecondsquared Then
            ' A same-unit pair never multiplies, so the value FormatOutput receives is exactly the
            ' value that was passed in.
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 0.004 becomes 4 before formatting.
            amount *= 1000
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = centimeterspersecondsquared Then
            ' Worked example: an amount of 0.7 becomes 7 here.
            amount *= 10
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = decimeterspersecondsquared Then
            ' Worked example: an amount of 0.05 becomes 5 here.
            amount *= 100
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = inchpersecondsquared Then
            amount *= 0.01
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = footpersecondsquared Then
            ' Worked example: an amount of 10 becomes 3.280839895 here.
            amount *= 0.3280839895
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = xGaL Then
            amount *= 0.01019716213
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = kilometerperhourpersecond Then
            ' Here the kilometerperhourpersecond and kilometerperminutepersecond targets both use
            ' a factor of 10. Worked example: 1.2 becomes 12.
            amount *= 10
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = kilometerperminutepersecond Then
            amount *= 10
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = kilometerpersecondsquared Then
            amount *= 0.01019716213
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = milepersecondsquared Then
            amount *= 0.01019716213
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = hectometerpersecondsquared Then
            ' Worked example: an amount of 2000 becomes 2 here.
            amount *= 0.001
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = knotpersecond Then
            ' Worked example: an amount of 0.254 gives 0.999999999996 here, because the factor is
            ' rounded.
            amount *= 3.937007874
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = feetperminutepersecond Then
            ' Worked example: an amount of 10 becomes 3.6 here.
            amount *= 0.36
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = feetpersecondsquared Then
            amount *= 0.0001
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = gForce Then
            amount *= 0.1
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = inchesperminutesquared Then
            ' Worked example: an amount of 1 becomes 13.421617752 here.
            amount *= 13.421617752
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = yardperminutesquared Then
            amount *= 0.22369362921
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = yardpersecondsquared Then
            amount *= 6.2137119224E-05
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = leoPerSecondSquared Then
            ' Worked example: an amount of 0.0003 becomes 3 here.
            amount *= 10000
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = millimeterspersecondsquared And secondConv = standardgravity Then
            ' Worked example: an amount of 0.02 becomes 2 here.
            amount *= 100
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This block's own Return stops control before the code under the ins label.
        Return output
' Source unit inchpersecondsquared, reached only through GoTo ins.
ins:    If firstConv = inchpersecondsquared And secondConv = inchpersecondsquared Then
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 0.00003 becomes 3 here.
            amount *= 100000
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = centimeterspersecondsquared Then
            ' Here the centimeterspersecondsquared, kilometerperhourpersecond and
            ' kilometerperminutepersecond targets all use 1000, so they give the same number for
            ' this source unit.
            amount *= 1000
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = decimeterspersecondsquared Then
            amount *= 10000
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = millimeterspersecondsquared Then
            amount *= 100
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = footpersecondsquared Then
            ' Worked example: an amount of 0.5 becomes 16.404199475 here.
            amount *= 32.80839895
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = xGaL Then
            ' This is the shared factor for the three targets xGaL, kilometerpersecondsquared and
            ' milepersecondsquared. Worked example: 2 becomes 2.039432426.
            amount *= 1.019716213
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = kilometerperhourpersecond Then
            amount *= 1000
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = kilometerperminutepersecond Then
            amount *= 1000
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = kilometerpersecondsquared Then
            amount *= 1.019716213
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = milepersecondsquared Then
            amount *= 1.019716213
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = hectometerpersecondsquared Then
            ' Worked example: an amount of 20 becomes 2 here.
            amount *= 0.1
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = knotpersecond Then
            ' Worked example: an amount of 0.00254 gives 0.999999999996 here, because the factor
            ' is rounded.
            amount *= 393.7007874
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = feetperminutepersecond Then
            ' Worked example: an amount of 0.5 becomes 18 here.
            amount *= 36
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = feetpersecondsquared Then
            amount *= 0.01
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = gForce Then
            amount *= 10
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = inchesperminutesquared Then
            ' Worked example: an amount of 1 becomes 1342.1617752 here.
            amount *= 1342.1617752
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = yardperminutesquared Then
            amount *= 22.369362921
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = yardpersecondsquared Then
            amount *= 0.0062137119224
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = leoPerSecondSquared Then
            ' Large factors like this one can push a very large Double amount to Infinity. That
            ' raises no exception; the Infinity value goes on to FormatOutput.
            amount *= 1000000
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = inchpersecondsquared And secondConv = standardgravity Then
            ' Worked example: an amount of 0.0003 becomes 3 here.
            amount *= 10000
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This block's Return keeps control from reaching the code under the ft label.
        Return output
' Source unit footpersecondsquared, reached only through GoTo ft.
ft:     If firstConv = footpersecondsquared And secondConv = footpersecondsquared Then
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = footpersecondsquared And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 0.5 becomes 1524 here.
            amount *= 3048
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = footpersecondsquared And secondConv = centimeterspersecondsquared Then
            ' Worked example: an amount of 2 becomes 60.96 before formatting.
            amount *= 30.48
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = footpersecondsquared And secondConv = decimeterspersecondsquared Then
            ' Worked example: an amount of 10 becomes 3048 here.
            amount *= 304.8
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = footpersecondsquared And secondConv = millimeterspersecondsquared Then
            amount *= 3.048
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = footpersecondsquared And secondConv = inchpersecondsquared Then
            ' Worked example: an amount of 100 becomes 3.048 here.
            amount *= 0.03048
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = footpersecondsquared And secondConv = xGaL Then
            ' This is the shared factor for the xGaL, kilometerpersecondsquared and
            ' milepersecondsquared targets in this block.
            amount *= 0.031080950172
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = footpersecondsquared And secondConv = kilometerperhourpersecond Then
            amount *= 30.48
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = footpersecondsquared And secondConv = kilometerperminutepersecond Then
            amount *= 30.48
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = footpersecondsquared And secondConv = kilometerpersecondsquared Then
            amount *= 0.031080950172
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = footpersecondsquared And secondConv = milepersecondsquared Then
            amount *= 0.031080950172
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = footpersecondsquared And secondConv = hectometerpersecondsquared Then
            amount *= 0.003048
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = footpersecondsquared And secondConv = knotpersecond Then
            ' Worked example: an amount of 0.5 becomes 6 here.
            amount *= 12
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = footpersecondsquared And secondConv = feetperminutepersecond Then
            ' Worked example: an amount of 10 becomes 10.9728 here.
            amount *= 1.09728
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = footpersecondsquared And secondConv = feetpersecondsquared Then
            ' This branch is only reached when feetpersecondsquared holds different text from
            ' footpersecondsquared. With equal text, the same-unit test at the top of this block
            ' would already have taken it.
            amount *= 0.0003048
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = footpersecondsquared And secondConv = gForce Then
            ' Worked example: an amount of 5 becomes 1.524 here.
            amount *= 0.3048
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = footpersecondsquared And secondConv = inchesperminutesquared Then
            ' This factor is a rounded decimal. Worked example: an amount of 11 gives
            ' 449.999999999 here rather than 450.
            amount *= 40.909090909
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = footpersecondsquared And secondConv = yardperminutesquared Then
            ' This factor is a rounded decimal. Worked example: an amount of 22 gives
            ' 15.00000000004 here.
            amount *= 0.68181818182
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = footpersecondsquared And secondConv = yardpersecondsquared Then
            amount *= 0.00018939393939
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = footpersecondsquared And secondConv = leoPerSecondSquared Then
            ' Worked example: an amount of 0.1 becomes 3048 here.
            amount *= 30480
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = footpersecondsquared And secondConv = standardgravity Then
            ' Worked example: an amount of 0.5 becomes 152.4 here. This is the same factor the
            ' decimeterspersecondsquared target uses in this block.
            amount *= 304.8
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This Return ends the footpersecondsquared block before the code under the gal label.
        Return output
' Source unit xGaL, reached only through GoTo gal. That GoTo requires firstConv to already be
' xGaL, not the display text.
gal:    If firstConv = xGaL And secondConv = xGaL Then
            ' This block, the kilometerpersecondsquared block and the milepersecondsquared block
            ' use the same factor for every target. Each of the three passes the other two through
            ' unscaled.
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = xGaL And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 0.5 becomes 49033.25 before formatting.
            amount *= 98066.5
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = xGaL And secondConv = centimeterspersecondsquared Then
            ' Worked example: an amount of 2 becomes 1961.33 here.
            amount *= 980.665
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = xGaL And secondConv = decimeterspersecondsquared Then
            ' Worked example: an amount of 0.1 becomes 980.665 here.
            amount *= 9806.65
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = xGaL And secondConv = millimeterspersecondsquared Then
            amount *= 98.0665
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = xGaL And secondConv = inchpersecondsquared Then
            ' Worked example: an amount of 100 becomes 98.0665 here.
            amount *= 0.980665
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = xGaL And secondConv = footpersecondsquared Then
            ' Worked example: an amount of 2 becomes 64.348097112 here.
            amount *= 32.174048556
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = xGaL And secondConv = kilometerperhourpersecond Then
            ' The kilometerperhourpersecond and kilometerperminutepersecond targets share 980.665
            ' here, the same factor the centimeterspersecondsquared target uses.
            amount *= 980.665
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = xGaL And secondConv = kilometerperminutepersecond Then
            amount *= 980.665
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = xGaL And secondConv = kilometerpersecondsquared Then
            ' No multiplication here, so the amount is used as it stands, a factor of 1.
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = xGaL And secondConv = milepersecondsquared Then
            ' No multiplication here, so the amount is used as it stands, a factor of 1.
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = xGaL And secondConv = hectometerpersecondsquared Then
            amount *= 0.0980665
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = xGaL And secondConv = knotpersecond Then
            ' Worked example: an amount of 2 becomes 772.17716536 here.
            amount *= 386.08858268
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = xGaL And secondConv = feetperminutepersecond Then
            ' Worked example: an amount of 10 becomes 353.0394 here.
            amount *= 35.30394
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = xGaL And secondConv = feetpersecondsquared Then
            amount *= 0.00980665
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = xGaL And secondConv = gForce Then
            ' Worked example: an amount of 3 becomes 29.41995 here.
            amount *= 9.80665
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = xGaL And secondConv = inchesperminutesquared Then
            amount *= 1316.2110773
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = xGaL And secondConv = yardperminutesquared Then
            amount *= 21.936851288
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = xGaL And secondConv = yardpersecondsquared Then
            amount *= 0.0060935698024
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = xGaL And secondConv = leoPerSecondSquared Then
            ' An amount above about 1.8E+302 overflows Double to Infinity here, with no exception.
            ' Worked example: 1E-06 becomes 0.980665.
            amount *= 980665
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = xGaL And secondConv = standardgravity Then
            ' This is the same factor as the decimeterspersecondsquared target in this block.
            ' Worked example: 0.01 becomes 98.0665.
            amount *= 9806.65
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This Return keeps the xGaL block from running into the code under the kmph label.
        Return output
' Source unit kilometerperhourpersecond, reached only through GoTo kmph.
kmph:   If firstConv = kilometerperhourpersecond And secondConv = kilometerperhourpersecond Then
            ' Target for target, this block repeats the centimeterspersecondsquared block's
            ' factors, with centimeterspersecondsquared now a target that is passed through
            ' unscaled.
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 1.5 becomes 150 here.
            amount *= 100
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = centimeterspersecondsquared Then
            ' No multiplication here, so the amount is used as it stands, a factor of 1.
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = decimeterspersecondsquared Then
            ' Worked example: an amount of 0.3 becomes 3 here.
            amount *= 10
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = millimeterspersecondsquared Then
            amount *= 0.1
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = inchpersecondsquared Then
            ' Worked example: an amount of 500 becomes 0.5 here.
            amount *= 0.001
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = footpersecondsquared Then
            amount *= 0.03280839895
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = xGaL Then
            ' This is the shared factor for the xGaL, kilometerpersecondsquared and
            ' milepersecondsquared targets, the same as in the centimeterspersecondsquared block.
            amount *= 0.001019716213
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = kilometerperminutepersecond Then
            ' No multiplication here, so the amount is used as it stands, a factor of 1.
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = kilometerpersecondsquared Then
            amount *= 0.001019716213
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = milepersecondsquared Then
            amount *= 0.001019716213
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = hectometerpersecondsquared Then
            amount *= 0.0001
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = knotpersecond Then
            amount *= 0.3937007874
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = feetperminutepersecond Then
            ' Worked example: an amount of 50 becomes 1.8 here.
            amount *= 0.036
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = feetpersecondsquared Then
            amount *= 0.00001
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = gForce Then
            amount *= 0.01
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = inchesperminutesquared Then
            amount *= 1.3421617752
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = yardperminutesquared Then
            amount *= 0.022369362921
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = yardpersecondsquared Then
            amount *= 6.2137119224E-06
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = leoPerSecondSquared Then
            ' Worked example: an amount of 0.004 becomes 4 here.
            amount *= 1000
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = kilometerperhourpersecond And secondConv = standardgravity Then
            ' Worked example: an amount of 0.7 becomes 7 here.
            amount *= 10
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This block's Return stops control before the code under the kmpm label.
        Return output
' Source unit kilometerperminutepersecond, reached only through GoTo kmpm.
kmpm:   If firstConv = kilometerperminutepersecond And secondConv = kilometerperminutepersecond Then
            ' For each target, this block uses the same factor as the kilometerperhourpersecond
            ' block, and the two units pass each other through unscaled.
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 0.25 becomes 25 here.
            amount *= 100
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = centimeterspersecondsquared Then
            ' No multiplication here, so the amount is used as it stands, a factor of 1.
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = decimeterspersecondsquared Then
            amount *= 10
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = millimeterspersecondsquared Then
            ' Worked example: an amount of 40 becomes 4 here.
            amount *= 0.1
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = inchpersecondsquared Then
            amount *= 0.001
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = footpersecondsquared Then
            amount *= 0.03280839895
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = xGaL Then
            ' This is the shared factor for the three targets xGaL, kilometerpersecondsquared and
            ' milepersecondsquared.
            amount *= 0.001019716213
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = kilometerperhourpersecond Then
            ' No multiplication here, so the amount is used as it stands, a factor of 1.
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = kilometerpersecondsquared Then
            amount *= 0.001019716213
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = milepersecondsquared Then
            amount *= 0.001019716213
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = hectometerpersecondsquared Then
            amount *= 0.0001
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = knotpersecond Then
            ' Worked example: an amount of 2.54 gives 0.999999999996 here.
            amount *= 0.3937007874
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = feetperminutepersecond Then
            amount *= 0.036
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = feetpersecondsquared Then
            amount *= 0.00001
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = gForce Then
            amount *= 0.01
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = inchesperminutesquared Then
            amount *= 1.3421617752
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = yardperminutesquared Then
            amount *= 0.022369362921
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = yardpersecondsquared Then
            amount *= 6.2137119224E-06
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = leoPerSecondSquared Then
            ' Worked example: an amount of 0.02 becomes 20 here.
            amount *= 1000
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = kilometerperminutepersecond And secondConv = standardgravity Then
            amount *= 10
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This Return keeps control from reaching the code under the kmps label.
        Return output
' Source unit kilometerpersecondsquared, reached only through GoTo kmps.
kmps:   If firstConv = kilometerpersecondsquared And secondConv = kilometerpersecondsquared Then
            ' This block's factors are identical to those of the xGaL block and the
            ' milepersecondsquared block. A change to one factor needs the same change in all
            ' three to stay matched.
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 0.01 becomes 980.665 here.
            amount *= 98066.5
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = centimeterspersecondsquared Then
            amount *= 980.665
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = decimeterspersecondsquared Then
            ' Worked example: an amount of 0.1 becomes 980.665 here.
            amount *= 9806.65
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = millimeterspersecondsquared Then
            amount *= 98.0665
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = inchpersecondsquared Then
            amount *= 0.980665
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = footpersecondsquared Then
            amount *= 32.174048556
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = xGaL Then
            ' No multiplication here, so the amount is used as it stands, a factor of 1.
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = kilometerperhourpersecond Then
            ' For this source unit, the kilometerperhourpersecond and kilometerperminutepersecond
            ' targets share 980.665.
            amount *= 980.665
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = kilometerperminutepersecond Then
            amount *= 980.665
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = milepersecondsquared Then
            ' No multiplication here, so the amount is used as it stands, a factor of 1.
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = hectometerpersecondsquared Then
            amount *= 0.0980665
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = knotpersecond Then
            ' Worked example: an amount of 2 becomes 772.17716536 here.
            amount *= 386.08858268
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = feetperminutepersecond Then
            amount *= 35.30394
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = feetpersecondsquared Then
            amount *= 0.00980665
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = gForce Then
            ' Worked example: an amount of 10 becomes 98.0665 here.
            amount *= 9.80665
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = inchesperminutesquared Then
            ' Worked example: an amount of 1 becomes 1316.2110773 here.
            amount *= 1316.2110773
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = yardperminutesquared Then
            amount *= 21.936851288
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = yardpersecondsquared Then
            amount *= 0.0060935698024
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = leoPerSecondSquared Then
            ' Worked example: an amount of 2 becomes 1961330 here.
            amount *= 980665
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = kilometerpersecondsquared And secondConv = standardgravity Then
            amount *= 9806.65
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This block's own Return stops control before the code under the mi label.
        Return output
' Source unit milepersecondsquared, reached only through GoTo mi.
mi:     If firstConv = milepersecondsquared And secondConv = milepersecondsquared Then
            ' The factors below repeat the xGaL and kilometerpersecondsquared blocks target for
            ' target.
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = milepersecondsquared And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 4 becomes 392266 here.
            amount *= 98066.5
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = milepersecondsquared And secondConv = centimeterspersecondsquared Then
            amount *= 980.665
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = milepersecondsquared And secondConv = decimeterspersecondsquared Then
            amount *= 9806.65
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = milepersecondsquared And secondConv = millimeterspersecondsquared Then
            amount *= 98.0665
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = milepersecondsquared And secondConv = inchpersecondsquared Then
            ' Worked example: an amount of 10 becomes 9.80665 here.
            amount *= 0.980665
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = milepersecondsquared And secondConv = footpersecondsquared Then
            amount *= 32.174048556
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = milepersecondsquared And secondConv = xGaL Then
            ' No multiplication here, so the amount is used as it stands, a factor of 1.
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = milepersecondsquared And secondConv = kilometerperhourpersecond Then
            amount *= 980.665
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = milepersecondsquared And secondConv = kilometerperminutepersecond Then
            amount *= 980.665
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = milepersecondsquared And secondConv = kilometerpersecondsquared Then
            ' No multiplication here, so the amount is used as it stands, a factor of 1.
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = milepersecondsquared And secondConv = hectometerpersecondsquared Then
            amount *= 0.0980665
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = milepersecondsquared And secondConv = knotpersecond Then
            ' Worked example: an amount of 0.5 becomes 193.04429134 here.
            amount *= 386.08858268
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = milepersecondsquared And secondConv = feetperminutepersecond Then
            amount *= 35.30394
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = milepersecondsquared And secondConv = feetpersecondsquared Then
            amount *= 0.00980665
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = milepersecondsquared And secondConv = gForce Then
            ' Worked example: an amount of 2 becomes 19.6133 here.
            amount *= 9.80665
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = milepersecondsquared And secondConv = inchesperminutesquared Then
            amount *= 1316.2110773
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = milepersecondsquared And secondConv = yardperminutesquared Then
            amount *= 21.936851288
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = milepersecondsquared And secondConv = yardpersecondsquared Then
            amount *= 0.0060935698024
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = milepersecondsquared And secondConv = leoPerSecondSquared Then
            ' An amount above about 1.8E+302 overflows Double to Infinity here, with no exception.
            amount *= 980665
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = milepersecondsquared And secondConv = standardgravity Then
            amount *= 9806.65
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This Return keeps control from running into the code under the hmps label.
        Return output
' Source unit hectometerpersecondsquared, reached only through GoTo hmps.
hmps:   If firstConv = hectometerpersecondsquared And secondConv = hectometerpersecondsquared Then
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 0.000002 becomes 2 here.
            amount *= 1000000
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = centimeterspersecondsquared Then
            amount *= 10000
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = decimeterspersecondsquared Then
            amount *= 100000
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = millimeterspersecondsquared Then
            amount *= 1000
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = inchpersecondsquared Then
            amount *= 10
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = footpersecondsquared Then
            ' Worked example: an amount of 0.01 becomes 3.280839895 here.
            amount *= 328.0839895
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = xGaL Then
            ' This is the shared factor for the xGaL, kilometerpersecondsquared and
            ' milepersecondsquared targets. Worked example: 2 becomes 20.39432426.
            amount *= 10.19716213
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = kilometerperhourpersecond Then
            ' The kilometerperhourpersecond and kilometerperminutepersecond targets share 10000
            ' here, the same factor the centimeterspersecondsquared target uses.
            amount *= 10000
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = kilometerperminutepersecond Then
            amount *= 10000
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = kilometerpersecondsquared Then
            amount *= 10.19716213
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = milepersecondsquared Then
            amount *= 10.19716213
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = knotpersecond Then
            ' Worked example: an amount of 0.000254 gives 0.999999999996 here, because the factor
            ' is rounded.
            amount *= 3937.007874
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = feetperminutepersecond Then
            ' Worked example: an amount of 0.5 becomes 180 here.
            amount *= 360
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = feetpersecondsquared Then
            amount *= 0.1
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = gForce Then
            ' Worked example: an amount of 0.03 becomes 3 here.
            amount *= 100
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = inchesperminutesquared Then
            ' Worked example: an amount of 0.001 becomes 13.421617752 here.
            amount *= 13421.617752
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = yardperminutesquared Then
            amount *= 223.69362921
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = yardpersecondsquared Then
            amount *= 0.062137119224
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = leoPerSecondSquared Then
            ' With a factor of 10000000, an amount above about 1.8E+301 overflows Double to
            ' Infinity. That raises no exception.
            amount *= 10000000
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = hectometerpersecondsquared And secondConv = standardgravity Then
            ' Worked example: an amount of 0.00004 becomes 4 here. This is the same factor the
            ' decimeterspersecondsquared target uses in this block.
            amount *= 100000
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This block's Return stops control before the code under the knopsq label.
        Return output
' Source unit knotpersecond, reached only through GoTo knopsq.
knopsq: If firstConv = knotpersecond And secondConv = knotpersecond Then
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = knotpersecond And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 0.5 becomes 127 here.
            amount *= 254
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = knotpersecond And secondConv = centimeterspersecondsquared Then
            ' Worked example: an amount of 10 becomes 25.4 before formatting.
            amount *= 2.54
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = knotpersecond And secondConv = decimeterspersecondsquared Then
            amount *= 25.4
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = knotpersecond And secondConv = millimeterspersecondsquared Then
            amount *= 0.254
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = knotpersecond And secondConv = inchpersecondsquared Then
            amount *= 0.00254
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = knotpersecond And secondConv = footpersecondsquared Then
            ' This factor is a rounded decimal. Worked example: an amount of 12 gives
            ' 0.999999999996 here.
            amount *= 0.083333333333
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = knotpersecond And secondConv = xGaL Then
            ' This is the shared factor for the xGaL, kilometerpersecondsquared and
            ' milepersecondsquared targets in this block.
            amount *= 0.002590079181
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = knotpersecond And secondConv = kilometerperhourpersecond Then
            ' This 2.54 factor matches the one the centimeterspersecondsquared target uses above.
            amount *= 2.54
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = knotpersecond And secondConv = kilometerperminutepersecond Then
            amount *= 2.54
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = knotpersecond And secondConv = kilometerpersecondsquared Then
            amount *= 0.002590079181
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = knotpersecond And secondConv = milepersecondsquared Then
            amount *= 0.002590079181
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = knotpersecond And secondConv = hectometerpersecondsquared Then
            amount *= 0.000254
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = knotpersecond And secondConv = feetperminutepersecond Then
            ' Worked example: an amount of 100 becomes 9.1439999999 here.
            amount *= 0.091439999999
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = knotpersecond And secondConv = feetpersecondsquared Then
            amount *= 2.54E-05
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = knotpersecond And secondConv = gForce Then
            ' Worked example: an amount of 100 becomes 2.54 here.
            amount *= 0.0254
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = knotpersecond And secondConv = inchesperminutesquared Then
            ' This factor is a rounded decimal. Worked example: an amount of 11 gives
            ' 37.5000000001 here.
            amount *= 3.4090909091
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = knotpersecond And secondConv = yardperminutesquared Then
            ' Worked example: an amount of 22 gives 1.249999999996 here, because the factor is
            ' rounded.
            amount *= 0.056818181818
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = knotpersecond And secondConv = yardpersecondsquared Then
            amount *= 1.5782828283E-05
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = knotpersecond And secondConv = leoPerSecondSquared Then
            ' Worked example: an amount of 0.5 becomes 1270 here.
            amount *= 2540
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = knotpersecond And secondConv = standardgravity Then
            amount *= 25.4
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This Return keeps the knotpersecond block from reaching the code under the ftpmin label.
        Return output
' Source unit feetperminutepersecond, reached only through GoTo ftpmin.
ftpmin: If firstConv = feetperminutepersecond And secondConv = feetperminutepersecond Then
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = meterpersecondsquared Then
            ' This factor is a rounded decimal, so chained conversions can differ from the exact
            ' ratio in the last digits.
            amount *= 2777.7777778
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = centimeterspersecondsquared Then
            ' This factor is a rounded decimal. Worked example: an amount of 9 gives 250.000000002
            ' here.
            amount *= 27.777777778
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = decimeterspersecondsquared Then
            amount *= 277.77777778
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = millimeterspersecondsquared Then
            amount *= 2.7777777778
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = inchpersecondsquared Then
            amount *= 0.027777777778
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = footpersecondsquared Then
            ' Worked example: an amount of 2 becomes 1.82268883058 here.
            amount *= 0.91134441529
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = xGaL Then
            ' This is the shared factor for the three targets xGaL, kilometerpersecondsquared and
            ' milepersecondsquared.
            amount *= 0.028325450361
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = kilometerperhourpersecond Then
            amount *= 27.777777778
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = kilometerperminutepersecond Then
            amount *= 27.777777778
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = kilometerpersecondsquared Then
            amount *= 0.028325450361
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = milepersecondsquared Then
            amount *= 0.028325450361
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = hectometerpersecondsquared Then
            amount *= 0.0027777777778
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = knotpersecond Then
            ' Worked example: an amount of 3 becomes 32.808398949 here.
            amount *= 10.936132983
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = feetpersecondsquared Then
            amount *= 0.00027777777778
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = gForce Then
            ' Worked example: an amount of 36 gives 10.00000000008 here, because the factor is
            ' rounded.
            amount *= 0.27777777778
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = inchesperminutesquared Then
            amount *= 37.282271534
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = yardperminutesquared Then
            ' This is the same factor the feetpersecondsquared block uses for its
            ' yardpersecondsquared target.
            amount *= 0.62137119224
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = yardpersecondsquared Then
            amount *= 0.00017260310896
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = leoPerSecondSquared Then
            ' Worked example: an amount of 0.036 gives 1000.000000008 here.
            amount *= 27777.777778
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = feetperminutepersecond And secondConv = standardgravity Then
            ' This is the same factor as the decimeterspersecondsquared target in this block.
            amount *= 277.77777778
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This block's Return stops control before the code under the ftpsq label.
        Return output
' Source unit feetpersecondsquared, reached only through GoTo ftpsq.
ftpsq:  If firstConv = feetpersecondsquared And secondConv = feetpersecondsquared Then
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 3E-07 becomes 3 here.
            amount *= 10000000
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = centimeterspersecondsquared Then
            amount *= 100000
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = decimeterspersecondsquared Then
            amount *= 1000000
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = millimeterspersecondsquared Then
            amount *= 10000
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = inchpersecondsquared Then
            ' Worked example: an amount of 0.05 becomes 5 here.
            amount *= 100
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = footpersecondsquared Then
            ' This branch is only reached when footpersecondsquared holds different text from
            ' feetpersecondsquared. With equal text, the same-unit test at the top of this block
            ' would already have taken it.
            amount *= 3280.839895
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = xGaL Then
            ' This is the shared factor for the xGaL, kilometerpersecondsquared and
            ' milepersecondsquared targets. Worked example: 0.1 becomes 10.19716213.
            amount *= 101.9716213
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = kilometerperhourpersecond Then
            amount *= 100000
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = kilometerperminutepersecond Then
            amount *= 100000
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = kilometerpersecondsquared Then
            amount *= 101.9716213
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = milepersecondsquared Then
            amount *= 101.9716213
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = hectometerpersecondsquared Then
            amount *= 10
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = knotpersecond Then
            ' Worked example: an amount of 0.0000254 gives 0.999999999996 here.
            amount *= 39370.07874
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = feetperminutepersecond Then
            ' Worked example: an amount of 0.01 becomes 36 here.
            amount *= 3600
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = gForce Then
            ' Worked example: an amount of 0.004 becomes 4 here.
            amount *= 1000
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = inchesperminutesquared Then
            ' Worked example: an amount of 0.00001 becomes 1.3421617752 here.
            amount *= 134216.17752
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = yardperminutesquared Then
            amount *= 2236.9362921
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = yardpersecondsquared Then
            amount *= 0.62137119224
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = leoPerSecondSquared Then
            ' This is the largest factor in this block. An amount above about 1.8E+300 overflows
            ' Double to Infinity, with no exception.
            amount *= 100000000
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = feetpersecondsquared And secondConv = standardgravity Then
            ' This is the same factor as the decimeterspersecondsquared target in this block. An
            ' amount above about 1.8E+302 overflows to Infinity here.
            amount *= 1000000
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This Return keeps control from running into the code under the gf label.
        Return output
' Source unit gForce, reached only through GoTo gf.
gf:     If firstConv = gForce And secondConv = gForce Then
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = gForce And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 0.25 becomes 2500 here.
            amount *= 10000
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = gForce And secondConv = centimeterspersecondsquared Then
            amount *= 100
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = gForce And secondConv = decimeterspersecondsquared Then
            amount *= 1000
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = gForce And secondConv = millimeterspersecondsquared Then
            amount *= 10
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = gForce And secondConv = inchpersecondsquared Then
            amount *= 0.1
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = gForce And secondConv = footpersecondsquared Then
            ' Worked example: an amount of 10 becomes 32.80839895 here.
            amount *= 3.280839895
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = gForce And secondConv = xGaL Then
            ' This is the shared factor for the xGaL, kilometerpersecondsquared and
            ' milepersecondsquared targets in this block.
            amount *= 0.1019716213
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = gForce And secondConv = kilometerperhourpersecond Then
            amount *= 100
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = gForce And secondConv = kilometerperminutepersecond Then
            amount *= 100
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = gForce And secondConv = kilometerpersecondsquared Then
            amount *= 0.1019716213
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = gForce And secondConv = milepersecondsquared Then
            amount *= 0.1019716213
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = gForce And secondConv = hectometerpersecondsquared Then
            amount *= 0.01
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = gForce And secondConv = knotpersecond Then
            ' Worked example: an amount of 0.0254 gives 0.999999999996 here.
            amount *= 39.37007874
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = gForce And secondConv = feetperminutepersecond Then
            ' Worked example: an amount of 5 becomes 18 here.
            amount *= 3.6
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = gForce And secondConv = feetpersecondsquared Then
            amount *= 0.001
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = gForce And secondConv = inchesperminutesquared Then
            amount *= 134.21617752
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = gForce And secondConv = yardperminutesquared Then
            amount *= 2.2369362921
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = gForce And secondConv = yardpersecondsquared Then
            amount *= 0.00062137119224
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = gForce And secondConv = leoPerSecondSquared Then
            ' An amount above about 1.8E+303 overflows Double to Infinity here, with no exception.
            amount *= 100000
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = gForce And secondConv = standardgravity Then
            ' Worked example: an amount of 0.002 becomes 2 here.
            amount *= 1000
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This block's Return stops control before the code under the inpsq label.
        Return output
' Source unit inchesperminutesquared, reached only through GoTo inpsq.
inpsq:  If firstConv = inchesperminutesquared And secondConv = inchesperminutesquared Then
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = meterpersecondsquared Then
            ' This factor is a rounded decimal, so repeated conversions can drift in the last
            ' digits.
            amount *= 74.506666667
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = centimeterspersecondsquared Then
            ' This factor is a rounded decimal. Worked example: an amount of 3 gives 2.23520000001
            ' here.
            amount *= 0.74506666667
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = decimeterspersecondsquared Then
            amount *= 7.4506666667
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = millimeterspersecondsquared Then
            amount *= 0.074506666667
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = inchpersecondsquared Then
            amount *= 0.00074506666667
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = footpersecondsquared Then
            ' Worked example: an amount of 9 gives 0.220000000005 here, because the factor is
            ' rounded.
            amount *= 0.024444444445
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = xGaL Then
            ' This is the shared factor for the three targets xGaL, kilometerpersecondsquared and
            ' milepersecondsquared.
            amount *= 0.00075975655975
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = kilometerperhourpersecond Then
            amount *= 0.74506666667
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = kilometerperminutepersecond Then
            amount *= 0.74506666667
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = kilometerpersecondsquared Then
            amount *= 0.00075975655975
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = milepersecondsquared Then
            amount *= 0.00075975655975
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = hectometerpersecondsquared Then
            amount *= 7.4506666667E-05
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = knotpersecond Then
            ' Worked example: an amount of 3 gives 0.87999999999 here.
            amount *= 0.29333333333
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = feetperminutepersecond Then
            ' Worked example: an amount of 100 becomes 2.68224 here.
            amount *= 0.0268224
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = feetpersecondsquared Then
            amount *= 7.4506666667E-06
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = gForce Then
            amount *= 0.0074506666667
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = yardperminutesquared Then
            ' This factor is a rounded decimal. Worked example: an amount of 60 gives
            ' 1.00000000002 here.
            amount *= 0.016666666667
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = yardpersecondsquared Then
            amount *= 4.6296296297E-06
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = leoPerSecondSquared Then
            amount *= 745.06666667
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = inchesperminutesquared And secondConv = standardgravity Then
            ' This is the same factor as the decimeterspersecondsquared target in this block.
            amount *= 7.4506666667
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This Return keeps control from reaching the code under the ydpsq label.
        Return output
' Source unit yardperminutesquared, reached only through GoTo ydpsq.
ydpsq:  If firstConv = yardperminutesquared And secondConv = yardperminutesquared Then
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = yardperminutesquared And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 0.5 becomes 2235.2 here.
            amount *= 4470.4
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = yardperminutesquared And secondConv = centimeterspersecondsquared Then
            amount *= 44.704
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = yardperminutesquared And secondConv = decimeterspersecondsquared Then
            amount *= 447.04
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = yardperminutesquared And secondConv = millimeterspersecondsquared Then
            amount *= 4.4704
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = yardperminutesquared And secondConv = inchpersecondsquared Then
            amount *= 0.044704
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = yardperminutesquared And secondConv = footpersecondsquared Then
            ' This factor is a rounded decimal. Worked example: an amount of 3 gives 4.4000000001
            ' here.
            amount *= 1.4666666667
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = yardperminutesquared And secondConv = xGaL Then
            ' This is the shared factor for the xGaL, kilometerpersecondsquared and
            ' milepersecondsquared targets in this block.
            amount *= 0.045585393585
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = yardperminutesquared And secondConv = kilometerperhourpersecond Then
            amount *= 44.704
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = yardperminutesquared And secondConv = kilometerperminutepersecond Then
            amount *= 44.704
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = yardperminutesquared And secondConv = kilometerpersecondsquared Then
            amount *= 0.045585393585
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = yardperminutesquared And secondConv = milepersecondsquared Then
            amount *= 0.045585393585
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = yardperminutesquared And secondConv = hectometerpersecondsquared Then
            amount *= 0.0044704
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = yardperminutesquared And secondConv = knotpersecond Then
            ' Worked example: an amount of 5 becomes 88 here.
            amount *= 17.6
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = yardperminutesquared And secondConv = feetperminutepersecond Then
            ' Worked example: an amount of 10 becomes 16.09344 here.
            amount *= 1.609344
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = yardperminutesquared And secondConv = feetpersecondsquared Then
            amount *= 0.00044704
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = yardperminutesquared And secondConv = gForce Then
            amount *= 0.44704
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = yardperminutesquared And secondConv = inchesperminutesquared Then
            ' Worked example: an amount of 1.5 becomes 90 before formatting.
            amount *= 60
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = yardperminutesquared And secondConv = yardpersecondsquared Then
            ' Worked example: an amount of 3600 gives 1.000000000008 here.
            amount *= 0.00027777777778
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = yardperminutesquared And secondConv = leoPerSecondSquared Then
            amount *= 44704
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = yardperminutesquared And secondConv = standardgravity Then
            ' This is the same factor as the decimeterspersecondsquared target in this block.
            amount *= 447.04
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This block's Return stops control before the code under the ydpsq2 label.
        Return output
' Source unit yardpersecondsquared, reached only through GoTo ydpsq2.
ydpsq2: If firstConv = yardpersecondsquared And secondConv = yardpersecondsquared Then
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 0.5 becomes 8046720 here.
            amount *= 16093440
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = centimeterspersecondsquared Then
            amount *= 160934.4
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = decimeterspersecondsquared Then
            amount *= 1609344
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = millimeterspersecondsquared Then
            amount *= 16093.44
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = inchpersecondsquared Then
            amount *= 160.9344
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = footpersecondsquared Then
            ' Worked example: an amount of 0.25 becomes 1320 here.
            amount *= 5280
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = xGaL Then
            ' This is the shared factor for the three targets xGaL, kilometerpersecondsquared and
            ' milepersecondsquared.
            amount *= 164.10741691
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = kilometerperhourpersecond Then
            amount *= 160934.4
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = kilometerperminutepersecond Then
            amount *= 160934.4
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = kilometerpersecondsquared Then
            amount *= 164.10741691
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = milepersecondsquared Then
            amount *= 164.10741691
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = hectometerpersecondsquared Then
            amount *= 16.09344
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = knotpersecond Then
            ' Worked example: an amount of 0.5 becomes 31680 here.
            amount *= 63360
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = feetperminutepersecond Then
            ' Worked example: an amount of 2 becomes 11587.2768 here.
            amount *= 5793.6384
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = feetpersecondsquared Then
            amount *= 1.609344
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = gForce Then
            amount *= 1609.344
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = inchesperminutesquared Then
            ' Worked example: an amount of 0.01 becomes 2160 here.
            amount *= 216000
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = yardperminutesquared Then
            ' Worked example: an amount of 2 becomes 7200 here.
            amount *= 3600
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = leoPerSecondSquared Then
            ' This is the largest factor in Convert. Any amount above about 1.1E+300 overflows
            ' Double to Infinity, with no exception, and that value goes on to FormatOutput.
            amount *= 160934400
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = yardpersecondsquared And secondConv = standardgravity Then
            ' This is the same factor as the decimeterspersecondsquared target in this block.
            amount *= 1609344
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This Return keeps control from running into the code under the leo label.
        Return output
' Source unit leoPerSecondSquared, reached only through GoTo leo.
leo:    If firstConv = leoPerSecondSquared And secondConv = leoPerSecondSquared Then
            output = FormatOutput(amount, leoPerSecondSquared, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 45 becomes 4.5 here.
            amount *= 0.1
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = centimeterspersecondsquared Then
            amount *= 0.001
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = decimeterspersecondsquared Then
            amount *= 0.01
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = millimeterspersecondsquared Then
            amount *= 0.0001
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = inchpersecondsquared Then
            amount *= 0.000001
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = footpersecondsquared Then
            amount *= 3.280839895E-05
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = xGaL Then
            ' This is the shared factor for the xGaL, kilometerpersecondsquared and
            ' milepersecondsquared targets in this block.
            amount *= 1.019716213E-06
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = kilometerperhourpersecond Then
            amount *= 0.001
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = kilometerperminutepersecond Then
            amount *= 0.001
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = kilometerpersecondsquared Then
            amount *= 1.019716213E-06
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = milepersecondsquared Then
            amount *= 1.019716213E-06
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = hectometerpersecondsquared Then
            ' Worked example: an amount of 30000000 becomes 3 here.
            amount *= 0.0000001
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = knotpersecond Then
            amount *= 0.0003937007874
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = feetperminutepersecond Then
            ' Worked example: an amount of 100000 becomes 3.6 here.
            amount *= 3.6E-05
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = feetpersecondsquared Then
            ' Worked example: an amount of 500000000 becomes 5 here.
            amount *= 0.00000001
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = gForce Then
            amount *= 0.00001
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = inchesperminutesquared Then
            ' Worked example: an amount of 1000 becomes 1.3421617752 here.
            amount *= 0.0013421617752
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = yardperminutesquared Then
            amount *= 2.2369362921E-05
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = yardpersecondsquared Then
            ' A factor this small can underflow a very small amount toward zero or a subnormal
            ' Double, with no exception.
            amount *= 6.2137119224E-09
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = leoPerSecondSquared And secondConv = standardgravity Then
            ' This is the same factor the decimeterspersecondsquared target uses in this block.
            ' Worked example: 250 becomes 2.5.
            amount *= 0.01
            output = FormatOutput(amount, standardgravity, True)
        End If
        ' This block's Return stops control before the code under the sg label.
        Return output
' Source unit standardgravity, reached only through GoTo sg.
sg:     If firstConv = standardgravity And secondConv = standardgravity Then
            ' Target for target, this block repeats the decimeterspersecondsquared block's
            ' factors, with decimeterspersecondsquared now the target that is passed through
            ' unscaled.
            output = FormatOutput(amount, standardgravity, True)
        ElseIf firstConv = standardgravity And secondConv = meterpersecondsquared Then
            ' Worked example: an amount of 0.9 becomes 9 here.
            amount *= 10
            output = FormatOutput(amount, meterpersecondsquared, True)
        ElseIf firstConv = standardgravity And secondConv = centimeterspersecondsquared Then
            amount *= 0.1
            output = FormatOutput(amount, centimeterspersecondsquared, True)
        ElseIf firstConv = standardgravity And secondConv = decimeterspersecondsquared Then
            ' No multiplication here, so the amount is used as it stands, a factor of 1.
            output = FormatOutput(amount, decimeterspersecondsquared, True)
        ElseIf firstConv = standardgravity And secondConv = millimeterspersecondsquared Then
            amount *= 0.01
            output = FormatOutput(amount, millimeterspersecondsquared, True)
        ElseIf firstConv = standardgravity And secondConv = inchpersecondsquared Then
            amount *= 0.0001
            output = FormatOutput(amount, inchpersecondsquared, True)
        ElseIf firstConv = standardgravity And secondConv = footpersecondsquared Then
            amount *= 0.003280839895
            output = FormatOutput(amount, footpersecondsquared, True)
        ElseIf firstConv = standardgravity And secondConv = xGaL Then
            ' This is the shared factor for the three targets xGaL, kilometerpersecondsquared and
            ' milepersecondsquared.
            amount *= 0.0001019716213
            output = FormatOutput(amount, xGaL, True)
        ElseIf firstConv = standardgravity And secondConv = kilometerperhourpersecond Then
            amount *= 0.1
            output = FormatOutput(amount, kilometerperhourpersecond, True)
        ElseIf firstConv = standardgravity And secondConv = kilometerperminutepersecond Then
            amount *= 0.1
            output = FormatOutput(amount, kilometerperminutepersecond, True)
        ElseIf firstConv = standardgravity And secondConv = kilometerpersecondsquared Then
            amount *= 0.0001019716213
            output = FormatOutput(amount, kilometerpersecondsquared, True)
        ElseIf firstConv = standardgravity And secondConv = milepersecondsquared Then
            amount *= 0.0001019716213
            output = FormatOutput(amount, milepersecondsquared, True)
        ElseIf firstConv = standardgravity And secondConv = hectometerpersecondsquared Then
            amount *= 0.00001
            output = FormatOutput(amount, hectometerpersecondsquared, True)
        ElseIf firstConv = standardgravity And secondConv = knotpersecond Then
            ' Worked example: an amount of 25.4 gives 0.999999999996 here.
            amount *= 0.03937007874
            output = FormatOutput(amount, knotpersecond, True)
        ElseIf firstConv = standardgravity And secondConv = feetperminutepersecond Then
            amount *= 0.0036
            output = FormatOutput(amount, feetperminutepersecond, True)
        ElseIf firstConv = standardgravity And secondConv = feetpersecondsquared Then
            ' Worked example: an amount of 2000000 becomes 2 here.
            amount *= 0.000001
            output = FormatOutput(amount, feetpersecondsquared, True)
        ElseIf firstConv = standardgravity And secondConv = gForce Then
            amount *= 0.001
            output = FormatOutput(amount, gForce, True)
        ElseIf firstConv = standardgravity And secondConv = inchesperminutesquared Then
            ' Worked example: an amount of 10 becomes 1.3421617752 here.
            amount *= 0.13421617752
            output = FormatOutput(amount, inchesperminutesquared, True)
        ElseIf firstConv = standardgravity And secondConv = yardperminutesquared Then
            amount *= 0.0022369362921
            output = FormatOutput(amount, yardperminutesquared, True)
        ElseIf firstConv = standardgravity And secondConv = yardpersecondsquared Then
            amount *= 6.2137119224E-07
            output = FormatOutput(amount, yardpersecondsquared, True)
        ElseIf firstConv = standardgravity And secondConv = leoPerSecondSquared Then
            ' Worked example: an amount of 0.3 becomes 30 here.
            amount *= 100
            output = FormatOutput(amount, leoPerSecondSquared, True)
        End If
        ' An unknown secondConv leaves every test false, so String.Empty is returned here as in
        ' every other block.
        Return output
    End Function
End Class
