Imports System.Windows.Forms
Imports CPLStrucs
Imports ConversionLibrary
''' <summary>
''' Speed plug-in for the converter. Every member is Shared, so callers use it without an instance.
''' The thirteen display names are the key that ties the window lists, the option list and the
''' conversion branches together.
''' </summary>
Public Class Speed
  Inherits ConversionLibrary.ConversionLib

#Region "Windows"
  ''' <summary>
  ''' Builds a new window on each call, with both unit lists filled and the amount, result, invert
  ''' box and status reset to their starting values.
  ''' </summary>
  Public Shared Function FormatConversion() As CPLStrucs.UCWindow
    ' TempFormat is a local built fresh on every call, so two calls never hand back the same
    ' window and no state is shared between windows through this class.
    Dim TempFormat As UCWindow
    ' Every setting below goes through the With block on this one instance, so the window must
    ' exist before any property is set.
    TempFormat = New UCWindow(True)
    With TempFormat
      ' The same "Speed" string is used for .type, for the status-strip label and as
      ' conversionName in ShowInformation; a rename has to change all three together to keep them
      ' consistent.
      .type = "Speed" '"Length", "Volume", etc.
      ' lnkInfo is hidden here and again after the selections are made; the later assignment is
      ' the one in effect when the window is returned.
      .lnkInfo.Visible = False
      .tslConversion.Text = "Speed" '"Length", "Volume", etc.
#Region "Combo Boxes"
      ' These strings, the To list below, sOptions in ShowInformation and the Case labels in
      ' Convert must match character for character. A name added here without a matching branch in
      ' Convert converts to an empty string.
      With .cmbFrom.Items
        ' The order of these Add calls fixes the item indexes: Meter/Second is index 0 and
        ' Micron/Second index 12. The SelectedIndex = 0 below relies on Meter/Second staying
        ' first.
        .Add("Meter/Second")
        .Add("Kilometer/Hour")
        .Add("Mile/Hour")
        .Add("Foot/Second")
        ' Light Speed is the only name with a space and no slash; Knot and Mach are bare words.
        ' Each must be passed to Convert exactly as written here.
        .Add("Light Speed")
        .Add("Knot")
        .Add("Mach")
        .Add("Inch/Second")
        .Add("Millimeter/Second")
        .Add("Centimeter/Second")
        .Add("Decimeter/Second")
        .Add("Dekameter/Second")
        .Add("Micron/Second")
      End With
      ' The To list repeats the From list in the same order, so index n names the same unit on
      ' both sides and every pair of selections, identical ones included, has a branch in Convert.
      With .cmbTo.Items
        .Add("Meter/Second")
        .Add("Kilometer/Hour")
        .Add("Mile/Hour")
        .Add("Foot/Second")
        .Add("Light Speed")
        .Add("Knot")
        .Add("Mach")
        .Add("Inch/Second")
        .Add("Millimeter/Second")
        .Add("Centimeter/Second")
        .Add("Decimeter/Second")
        .Add("Dekameter/Second")
        .Add("Micron/Second")
      End With
#End Region
      ' SelectedIndex is set only after both Items lists are filled, because index 0 on an empty
      ' ComboBox throws ArgumentOutOfRangeException. Index 0 on both sides starts the window at
      ' Meter/Second to Meter/Second, which goes through the unscaled branch in Convert.
      .cmbFrom.SelectedIndex = 0
      ' Progress is set to 0 between the two selections, so a new window opens with no progress
      ' shown from earlier work.
      .Progress.Value = 0
      ' Both lists now point at the same unit, so a conversion run before the user changes
      ' anything formats the amount with no factor applied.
      .cmbTo.SelectedIndex = 0
      ' The result box shows "0" while the amount box starts empty, so no stale result carries
      ' over into a new window.
      .tbResult.Text = "0"
      ' The amount box starts empty, so code that reads it must handle empty text before it can
      ' supply the Double that Convert takes.
      .tbAmount.Text = String.Empty
      .lnkInfo.Visible = False
      ' Nothing in this class reads chkInvert; the window opens unchecked, and any swap of the
      ' From and To roles happens in code that reads the box.
      .chkInvert.CheckState = CheckState.Unchecked
      ' The status strip opens showing the ready text; any other status message has to be set
      ' outside this class.
      .tssMain.Text = "Program Status: Ready" 'set ready flag
      ' If the window is not shown yet, Control.Focus moves no focus and returns False, and that
      ' result is ignored here.
      .tbAmount.Focus()
    End With
    ' The caller receives a window with both lists filled and index 0 selected on each side, ready
    ' to be placed and shown.
    Return TempFormat
  End Function

  ''' <summary>
  ''' Returns the descriptive record for this conversion. convOptions hands the host the same unit
  ''' names the window lists show.
  ''' </summary>
  Public Shared Function ShowInformation() As CPLStrucs.ConvInfo
    ' Despite its name, rString holds a ConvInfo record, and a new one is made on every call, so
    ' changing one returned record does not affect records returned by later calls.
    Dim rString As ConvInfo
    rString = New ConvInfo
    Dim sInformation As String
    ' sOptions is declared without a size; the array literal below sets its length to thirteen,
    ' one entry for each Add call in FormatConversion.
    Dim sOptions() As String
    ' A third copy of the thirteen unit names, in the same order and spelling as the combo lists.
    sOptions = New String() {"Meter/Second", "Kilometer/Hour", "Mile/Hour", "Foot/Second", _
                "Light Speed", "Knot", "Mach", "Inch/Second", "Millimeter/Second", _
                "Centimeter/Second", "Decimeter/Second", "Dekameter/Second", _
                "Micron/Second"}
    ' sInformation is fixed text joined from literals with &, and it is passed through unchanged
    ' as convInformation.
    sInformation = "As an expansion of velocity, speed also is an integral part " & _
              "something. It is usually calculated as distance in a specified " & _
              "distance in a specified type of time. This could be linked to " & _
              "or a day." 'plain text here, or get it from an external source
    ' All five fields are set on the new record before it is returned, so a caller never sees a
    ' partly filled ConvInfo from this method.
    With rString
      .common = True
      ' This name must match the .type and status text set in FormatConversion for the host to
      ' pair the record with its window.
      .conversionName = "Speed"
      .convInformation = sInformation
      ' A new array is built on each call, so records from separate calls never share one options
      ' list.
      .convOptions = sOptions
      .dateAdded = "1.35" '"1.0" is first version
    End With
    ' The record is returned with no link back to this class; later calls build a new record.
    Return rString
  End Function

  ''' <summary>
  ''' Converts amount from firstConv units to secondConv units by one fixed multiplication and
  ''' returns the text FormatOutput builds. amount is ByVal, so rescaling it inside a branch never
  ''' changes the caller's variable. If either name is not an exact match for a Case label,
  ''' String.Empty is returned.
  ''' </summary>
  Public Shared Function Convert(ByVal amount As Double, _
                                 ByVal firstConv As String, _
                                 ByVal secondConv As String) As String
    'ALWAYS RETURN
    '(1) either an EMPTY string or
    '(2) a value from the Conversion_Library Functions
    Dim return_value As String = String.Empty
#Region "First Selection Controls"
    ' There is no Case Else. An unknown or Nothing firstConv falls through to the Meters label,
    ' where every test also needs firstConv = "Meter/Second", so nothing matches and an empty
    ' string is returned.
    Select Case firstConv
      ' The match uses the file's Option Compare rules. Under the default Binary setting,
      ' "meter/second" or a name with a trailing space matches no label. Each Case jumps away with
      ' GoTo and control never returns to this Select.
      Case "Meter/Second" : GoTo Meters
      Case "Kilometer/Hour" : GoTo Kilometers
      Case "Mile/Hour" : GoTo Miles
      Case "Foot/Second" : GoTo Feet
      Case "Light Speed" : GoTo Light
      Case "Knot" : GoTo Knots
      ' Mach jumps to the Machs block, which is placed after Knots; the label order below has no
      ' effect because every entry is reached through a GoTo.
      Case "Mach" : GoTo Machs
      Case "Inch/Second" : GoTo Inches
      Case "Millimeter/Second" : GoTo Millimeters
      Case "Centimeter/Second" : GoTo Centimeters
      Case "Decimeter/Second" : GoTo Decimeters
      Case "Dekameter/Second" : GoTo Dekameters
      ' Micron/Second jumps to the last block. That block's final Return ends the function, so no
      ' code after it runs on a match.
      Case "Micron/Second" : GoTo Microns
    End Select
#End Region
' Every block repeats both the source test and the target test, so a block reached by fall-through
' cannot produce output. The pattern is to scale amount by a single factor, then format it under
' the target name, for example 3 * 10 = 30.
Meters:
    ' Same unit on both sides: amount is formatted with no factor applied.
    If firstConv = "Meter/Second" And secondConv = "Meter/Second" Then
      ' Worked example: amount 7 with both names Meter/Second reaches FormatOutput as 7, the same
      ' as every other same-unit branch.
      return_value = FormatOutput(amount, "Meter/Second", True)
    ElseIf firstConv = "Meter/Second" And secondConv = "Kilometer/Hour" Then
      ' Worked example: 5 Meter/Second times 3.6 gives 18 Kilometer/Hour.
      amount = amount * 3.6
      return_value = FormatOutput(amount, "Kilometer/Hour", True)
    ElseIf firstConv = "Meter/Second" And secondConv = "Mile/Hour" Then
      amount = amount * 2.2369362921
      return_value = FormatOutput(amount, "Mile/Hour", True)
    ElseIf firstConv = "Meter/Second" And secondConv = "Foot/Second" Then
      amount = amount * 3.280839895
      return_value = FormatOutput(amount, "Foot/Second", True)
    ElseIf firstConv = "Meter/Second" And secondConv = "Light Speed" Then
      ' Very small factors give results near zero: 1000000 times 3.335640952E-09 is
      ' 0.003335640952, and FormatOutput gets that value as it is.
      amount = amount * 3.335640952E-09
      return_value = FormatOutput(amount, "Light Speed", True)
    ElseIf firstConv = "Meter/Second" And secondConv = "Knot" Then
      amount = amount * 1.9438444924
      return_value = FormatOutput(amount, "Knot", True)
    ElseIf firstConv = "Meter/Second" And secondConv = "Mach" Then
      amount = amount * 0.002938669958
      return_value = FormatOutput(amount, "Mach", True)
    ElseIf firstConv = "Meter/Second" And secondConv = "Inch/Second" Then
      amount = amount * 39.37007874
      return_value = FormatOutput(amount, "Inch/Second", True)
    ElseIf firstConv = "Meter/Second" And secondConv = "Millimeter/Second" Then
      ' Worked example: 2.5 times 1000 gives 2500.
      amount = amount * 1000
      return_value = FormatOutput(amount, "Millimeter/Second", True)
    ElseIf firstConv = "Meter/Second" And secondConv = "Centimeter/Second" Then
      amount = amount * 100
      return_value = FormatOutput(amount, "Centimeter/Second", True)
    ElseIf firstConv = "Meter/Second" And secondConv = "Decimeter/Second" Then
      ' Worked number: 4 with factor 10 gives 40.
      amount = amount * 10
      return_value = FormatOutput(amount, "Decimeter/Second", True)
    ElseIf firstConv = "Meter/Second" And secondConv = "Dekameter/Second" Then
      ' Worked example: 50 times 0.1 gives 5. Because 0.1 has no exact binary form, other inputs
      ' can carry a small rounding tail.
      amount = amount * 0.1
      return_value = FormatOutput(amount, "Dekameter/Second", True)
    ElseIf firstConv = "Meter/Second" And secondConv = "Micron/Second" Then
      ' 1000000.0 is a Double literal; 0.5 times it gives 500000.
      amount = amount * 1000000.0
      return_value = FormatOutput(amount, "Micron/Second", True)
    End If
    ' Each block ends with its own Return, so one call runs at most one block's tests. Keep this
    ' Return when adding a unit, so control does not run on into the next label's tests.
    Return return_value
' Reached only from the Kilometer/Hour Case. Its factors are stored rounded, so a round trip
' through another unit may not give back the exact starting amount.
Kilometers:
    If firstConv = "Kilometer/Hour" And secondConv = "Kilometer/Hour" Then
      return_value = FormatOutput(amount, "Kilometer/Hour", True)
    ElseIf firstConv = "Kilometer/Hour" And secondConv = "Meter/Second" Then
      ' Worked example: 36 times 0.27777777778 is 10.00000000008, not exactly 10, because the
      ' factor is stored rounded; FormatOutput receives that value.
      amount = amount * 0.27777777778
      return_value = FormatOutput(amount, "Meter/Second", True)
    ElseIf firstConv = "Kilometer/Hour" And secondConv = "Mile/Hour" Then
      amount = amount * 0.62137119224
      return_value = FormatOutput(amount, "Mile/Hour", True)
    ElseIf firstConv = "Kilometer/Hour" And secondConv = "Foot/Second" Then
      amount = amount * 0.91134441528
      return_value = FormatOutput(amount, "Foot/Second", True)
    ElseIf firstConv = "Kilometer/Hour" And secondConv = "Light Speed" Then
      amount = amount * 9.2656693111E-10
      return_value = FormatOutput(amount, "Light Speed", True)
    ElseIf firstConv = "Kilometer/Hour" And secondConv = "Knot" Then
      amount = amount * 0.53995680346
      return_value = FormatOutput(amount, "Knot", True)
    ElseIf firstConv = "Kilometer/Hour" And secondConv = "Mach" Then
      amount = amount * 0.00081629721055
      return_value = FormatOutput(amount, "Mach", True)
    ElseIf firstConv = "Kilometer/Hour" And secondConv = "Inch/Second" Then
      ' Worked example: 2 times 10.936132983 gives 21.872265966.
      amount = amount * 10.936132983
      return_value = FormatOutput(amount, "Inch/Second", True)
    ElseIf firstConv = "Kilometer/Hour" And secondConv = "Millimeter/Second" Then
      amount = amount * 277.77777778
      return_value = FormatOutput(amount, "Millimeter/Second", True)
    ElseIf firstConv = "Kilometer/Hour" And secondConv = "Centimeter/Second" Then
      amount = amount * 27.777777778
      return_value = FormatOutput(amount, "Centimeter/Second", True)
    ElseIf firstConv = "Kilometer/Hour" And secondConv = "Decimeter/Second" Then
      amount = amount * 2.7777777778
      return_value = FormatOutput(amount, "Decimeter/Second", True)
    ElseIf firstConv = "Kilometer/Hour" And secondConv = "Dekameter/Second" Then
      amount = amount * 0.027777777778
      return_value = FormatOutput(amount, "Dekameter/Second", True)
    ElseIf firstConv = "Kilometer/Hour" And secondConv = "Micron/Second" Then
      ' Worked example: 0.036 times 277777.77778 gives about 10000.
      amount = amount * 277777.77778
      return_value = FormatOutput(amount, "Micron/Second", True)
    End If
    Return return_value
' Reached only from the Mile/Hour Case. Several factors in this block have few decimal places, so
' whole-number inputs often give short results.
Miles:
    If firstConv = "Mile/Hour" And secondConv = "Mile/Hour" Then
      return_value = FormatOutput(amount, "Mile/Hour", True)
    ElseIf firstConv = "Mile/Hour" And secondConv = "Meter/Second" Then
      ' Worked example: 10 times 0.44704 gives 4.4704.
      amount = amount * 0.44704
      return_value = FormatOutput(amount, "Meter/Second", True)
    ElseIf firstConv = "Mile/Hour" And secondConv = "Kilometer/Hour" Then
      amount = amount * 1.609344
      return_value = FormatOutput(amount, "Kilometer/Hour", True)
    ElseIf firstConv = "Mile/Hour" And secondConv = "Foot/Second" Then
      ' Worked example: 30 times 1.4666666667 gives about 44.000000001; the rounded factor shows
      ' in the last digits.
      amount = amount * 1.4666666667
      return_value = FormatOutput(amount, "Foot/Second", True)
    ElseIf firstConv = "Mile/Hour" And secondConv = "Light Speed" Then
      amount = amount * 1.4911649312E-09
      return_value = FormatOutput(amount, "Light Speed", True)
    ElseIf firstConv = "Mile/Hour" And secondConv = "Knot" Then
      amount = amount * 0.8689762419
      return_value = FormatOutput(amount, "Knot", True)
    ElseIf firstConv = "Mile/Hour" And secondConv = "Mach" Then
      amount = amount * 0.001313703018
      return_value = FormatOutput(amount, "Mach", True)
    ElseIf firstConv = "Mile/Hour" And secondConv = "Inch/Second" Then
      ' Worked example: 5 times 17.6 gives 88.
      amount = amount * 17.6
      return_value = FormatOutput(amount, "Inch/Second", True)
    ElseIf firstConv = "Mile/Hour" And secondConv = "Millimeter/Second" Then
      amount = amount * 447.04
      return_value = FormatOutput(amount, "Millimeter/Second", True)
    ElseIf firstConv = "Mile/Hour" And secondConv = "Centimeter/Second" Then
      amount = amount * 44.704
      return_value = FormatOutput(amount, "Centimeter/Second", True)
    ElseIf firstConv = "Mile/Hour" And secondConv = "Decimeter/Second" Then
      amount = amount * 4.4704
      return_value = FormatOutput(amount, "Decimeter/Second", True)
    ElseIf firstConv = "Mile/Hour" And secondConv = "Dekameter/Second" Then
      amount = amount * 0.044704
      return_value = FormatOutput(amount, "Dekameter/Second", True)
    ElseIf firstConv = "Mile/Hour" And secondConv = "Micron/Second" Then
      ' 447040 is an Integer literal that is widened to Double for the multiplication; 2 times it
      ' gives 894080.
      amount = amount * 447040
      return_value = FormatOutput(amount, "Micron/Second", True)
    End If
    Return return_value
' Reached only from the Foot/Second Case. The target tests come in the same order as in the other
' blocks, with the block's own unit first as the same-unit test.
Feet:
    If firstConv = "Foot/Second" And secondConv = "Foot/Second" Then
      return_value = FormatOutput(amount, "Foot/Second", True)
    ElseIf firstConv = "Foot/Second" And secondConv = "Meter/Second" Then
      ' Worked example: 100 times 0.3048 gives 30.48.
      amount = amount * 0.3048
      return_value = FormatOutput(amount, "Meter/Second", True)
    ElseIf firstConv = "Foot/Second" And secondConv = "Kilometer/Hour" Then
      amount = amount * 1.09728
      return_value = FormatOutput(amount, "Kilometer/Hour", True)
    ElseIf firstConv = "Foot/Second" And secondConv = "Mile/Hour" Then
      amount = amount * 0.68181818182
      return_value = FormatOutput(amount, "Mile/Hour", True)
    ElseIf firstConv = "Foot/Second" And secondConv = "Light Speed" Then
      amount = amount * 1.0167033622E-09
      return_value = FormatOutput(amount, "Light Speed", True)
    ElseIf firstConv = "Foot/Second" And secondConv = "Knot" Then
      amount = amount * 0.5924838013
      return_value = FormatOutput(amount, "Knot", True)
    ElseIf firstConv = "Foot/Second" And secondConv = "Mach" Then
      amount = amount * 0.00089570660319
      return_value = FormatOutput(amount, "Mach", True)
    ElseIf firstConv = "Foot/Second" And secondConv = "Inch/Second" Then
      ' 12 is an Integer literal widened to Double; 2.5 times 12 gives 30.
      amount = amount * 12
      return_value = FormatOutput(amount, "Inch/Second", True)
    ElseIf firstConv = "Foot/Second" And secondConv = "Millimeter/Second" Then
      amount = amount * 304.8
      return_value = FormatOutput(amount, "Millimeter/Second", True)
    ElseIf firstConv = "Foot/Second" And secondConv = "Centimeter/Second" Then
      amount = amount * 30.48
      return_value = FormatOutput(amount, "Centimeter/Second", True)
    ElseIf firstConv = "Foot/Second" And secondConv = "Decimeter/Second" Then
      amount = amount * 3.048
      return_value = FormatOutput(amount, "Decimeter/Second", True)
    ElseIf firstConv = "Foot/Second" And secondConv = "Dekameter/Second" Then
      amount = amount * 0.03048
      return_value = FormatOutput(amount, "Dekameter/Second", True)
    ElseIf firstConv = "Foot/Second" And secondConv = "Micron/Second" Then
      ' Worked example: 0.01 times 304800 gives about 3048.
      amount = amount * 304800
      return_value = FormatOutput(amount, "Micron/Second", True)
    End If
    Return return_value
' Reached only from the Light Speed Case. Its factors are the largest in the function, so this is
' the block where amounts reach Double.MaxValue and become Infinity soonest.
Light:
    If firstConv = "Light Speed" And secondConv = "Light Speed" Then
      return_value = FormatOutput(amount, "Light Speed", True)
    ElseIf firstConv = "Light Speed" And secondConv = "Meter/Second" Then
      ' Worked example: 2 times 299792458.0 gives 599584916.
      amount = amount * 299792458.0
      return_value = FormatOutput(amount, "Meter/Second", True)
    ElseIf firstConv = "Light Speed" And secondConv = "Kilometer/Hour" Then
      amount = amount * 1079252848.8
      return_value = FormatOutput(amount, "Kilometer/Hour", True)
    ElseIf firstConv = "Light Speed" And secondConv = "Mile/Hour" Then
      amount = amount * 670616629.38
      return_value = FormatOutput(amount, "Mile/Hour", True)
    ElseIf firstConv = "Light Speed" And secondConv = "Foot/Second" Then
      amount = amount * 983571056.43
      return_value = FormatOutput(amount, "Foot/Second", True)
    ElseIf firstConv = "Light Speed" And secondConv = "Knot" Then
      amount = amount * 582749918.36
      return_value = FormatOutput(amount, "Knot", True)
    ElseIf firstConv = "Light Speed" And secondConv = "Mach" Then
      amount = amount * 880991.08995
      return_value = FormatOutput(amount, "Mach", True)
    ElseIf firstConv = "Light Speed" And secondConv = "Inch/Second" Then
      ' The trailing .0 makes this a Double literal; without it VB would type the literal as Long,
      ' and the product would still be a Double because amount is a Double.
      amount = amount * 11802852677.0
      return_value = FormatOutput(amount, "Inch/Second", True)
    ElseIf firstConv = "Light Speed" And secondConv = "Millimeter/Second" Then
      amount = amount * 299792458000.0
      return_value = FormatOutput(amount, "Millimeter/Second", True)
    ElseIf firstConv = "Light Speed" And secondConv = "Centimeter/Second" Then
      amount = amount * 29979245800.0
      return_value = FormatOutput(amount, "Centimeter/Second", True)
    ElseIf firstConv = "Light Speed" And secondConv = "Decimeter/Second" Then
      amount = amount * 2997924580.0
      return_value = FormatOutput(amount, "Decimeter/Second", True)
    ElseIf firstConv = "Light Speed" And secondConv = "Dekameter/Second" Then
      amount = amount * 29979245.8
      return_value = FormatOutput(amount, "Dekameter/Second", True)
    ElseIf firstConv = "Light Speed" And secondConv = "Micron/Second" Then
      ' Worked example: 1 times this factor gives 2.99792458E+14, a value FormatOutput must show
      ' in some form.
      amount = amount * 299792458000000.0
      return_value = FormatOutput(amount, "Micron/Second", True)
    End If
    Return return_value
' Reached only from the Knot Case. As in the other blocks, the result depends only on the pair of
' names and the one factor in the matching branch.
Knots:
    If firstConv = "Knot" And secondConv = "Knot" Then
      return_value = FormatOutput(amount, "Knot", True)
    ElseIf firstConv = "Knot" And secondConv = "Meter/Second" Then
      amount = amount * 0.51444444444
      return_value = FormatOutput(amount, "Meter/Second", True)
    ElseIf firstConv = "Knot" And secondConv = "Kilometer/Hour" Then
      ' Worked example: 10 times 1.852 gives 18.52.
      amount = amount * 1.852
      return_value = FormatOutput(amount, "Kilometer/Hour", True)
    ElseIf firstConv = "Knot" And secondConv = "Mile/Hour" Then
      amount = amount * 1.150779448
      return_value = FormatOutput(amount, "Mile/Hour", True)
    ElseIf firstConv = "Knot" And secondConv = "Foot/Second" Then
      amount = amount * 1.6878098571
      return_value = FormatOutput(amount, "Foot/Second", True)
    ElseIf firstConv = "Knot" And secondConv = "Light Speed" Then
      ' Worked example: 1000000 times 1.7160019564E-09 gives about 0.0017160019564.
      amount = amount * 1.7160019564E-09
      return_value = FormatOutput(amount, "Light Speed", True)
    ElseIf firstConv = "Knot" And secondConv = "Mach" Then
      amount = amount * 0.0015117824339
      return_value = FormatOutput(amount, "Mach", True)
    ElseIf firstConv = "Knot" And secondConv = "Inch/Second" Then
      amount = amount * 20.253718285
      return_value = FormatOutput(amount, "Inch/Second", True)
    ElseIf firstConv = "Knot" And secondConv = "Millimeter/Second" Then
      amount = amount * 514.44444444
      return_value = FormatOutput(amount, "Millimeter/Second", True)
    ElseIf firstConv = "Knot" And secondConv = "Centimeter/Second" Then
      amount = amount * 51.444444444
      return_value = FormatOutput(amount, "Centimeter/Second", True)
    ElseIf firstConv = "Knot" And secondConv = "Decimeter/Second" Then
      amount = amount * 5.1444444444
      return_value = FormatOutput(amount, "Decimeter/Second", True)
    ElseIf firstConv = "Knot" And secondConv = "Dekameter/Second" Then
      amount = amount * 0.051444444444
      return_value = FormatOutput(amount, "Dekameter/Second", True)
    ElseIf firstConv = "Knot" And secondConv = "Micron/Second" Then
      amount = amount * 514444.44444
      return_value = FormatOutput(amount, "Micron/Second", True)
    End If
    Return return_value
' Reached only from the Mach Case. The factors in this block are fixed literals, and nothing in it
' reads a value that changes between calls.
Machs:
    If firstConv = "Mach" And secondConv = "Mach" Then
      return_value = FormatOutput(amount, "Mach", True)
    ElseIf firstConv = "Mach" And secondConv = "Meter/Second" Then
      ' Worked example: 2 times 340.29 gives 680.58.
      amount = amount * 340.29
      return_value = FormatOutput(amount, "Meter/Second", True)
    ElseIf firstConv = "Mach" And secondConv = "Kilometer/Hour" Then
      amount = amount * 1225.044
      return_value = FormatOutput(amount, "Kilometer/Hour", True)
    ElseIf firstConv = "Mach" And secondConv = "Mile/Hour" Then
      amount = amount * 761.20705082
      return_value = FormatOutput(amount, "Mile/Hour", True)
    ElseIf firstConv = "Mach" And secondConv = "Foot/Second" Then
      amount = amount * 1116.4370079
      return_value = FormatOutput(amount, "Foot/Second", True)
    ElseIf firstConv = "Mach" And secondConv = "Light Speed" Then
      amount = amount * 1.1350852595E-06
      return_value = FormatOutput(amount, "Light Speed", True)
    ElseIf firstConv = "Mach" And secondConv = "Knot" Then
      amount = amount * 661.47084234
      return_value = FormatOutput(amount, "Knot", True)
    ElseIf firstConv = "Mach" And secondConv = "Inch/Second" Then
      amount = amount * 13397.244094
      return_value = FormatOutput(amount, "Inch/Second", True)
    ElseIf firstConv = "Mach" And secondConv = "Millimeter/Second" Then
      ' 340290 is an Integer literal widened to Double; 0.5 times it gives 170145.
      amount = amount * 340290
      return_value = FormatOutput(amount, "Millimeter/Second", True)
    ElseIf firstConv = "Mach" And secondConv = "Centimeter/Second" Then
      amount = amount * 34029
      return_value = FormatOutput(amount, "Centimeter/Second", True)
    ElseIf firstConv = "Mach" And secondConv = "Decimeter/Second" Then
      amount = amount * 3402.9
      return_value = FormatOutput(amount, "Decimeter/Second", True)
    ElseIf firstConv = "Mach" And secondConv = "Dekameter/Second" Then
      amount = amount * 34.029
      return_value = FormatOutput(amount, "Dekameter/Second", True)
    ElseIf firstConv = "Mach" And secondConv = "Micron/Second" Then
      amount = amount * 340290000.0
      return_value = FormatOutput(amount, "Micron/Second", True)
    End If
    Return return_value
' Reached only from the Inch/Second Case. Most factors here are less than 1, so the results are
' usually smaller than the input.
Inches:
    If firstConv = "Inch/Second" And secondConv = "Inch/Second" Then
      return_value = FormatOutput(amount, "Inch/Second", True)
    ElseIf firstConv = "Inch/Second" And secondConv = "Meter/Second" Then
      ' Worked example: 10 times 0.0254 gives 0.254.
      amount = amount * 0.0254
      return_value = FormatOutput(amount, "Meter/Second", True)
    ElseIf firstConv = "Inch/Second" And secondConv = "Kilometer/Hour" Then
      amount = amount * 0.09144
      return_value = FormatOutput(amount, "Kilometer/Hour", True)
    ElseIf firstConv = "Inch/Second" And secondConv = "Mile/Hour" Then
      amount = amount * 0.056818181818
      return_value = FormatOutput(amount, "Mile/Hour", True)
    ElseIf firstConv = "Inch/Second" And secondConv = "Foot/Second" Then
      ' Worked example: 12 times 0.083333333333 gives 0.999999999996, so twelve Inch/Second comes
      ' back just under 1 Foot/Second.
      amount = amount * 0.083333333333
      return_value = FormatOutput(amount, "Foot/Second", True)
    ElseIf firstConv = "Inch/Second" And secondConv = "Light Speed" Then
      amount = amount * 8.472528018E-11
      return_value = FormatOutput(amount, "Light Speed", True)
    ElseIf firstConv = "Inch/Second" And secondConv = "Knot" Then
      amount = amount * 0.049373650108
      return_value = FormatOutput(amount, "Knot", True)
    ElseIf firstConv = "Inch/Second" And secondConv = "Mach" Then
      amount = amount * 7.4642216933E-05
      return_value = FormatOutput(amount, "Mach", True)
    ElseIf firstConv = "Inch/Second" And secondConv = "Millimeter/Second" Then
      ' Worked example: 4 times 25.4 gives 101.6.
      amount = amount * 25.4
      return_value = FormatOutput(amount, "Millimeter/Second", True)
    ElseIf firstConv = "Inch/Second" And secondConv = "Centimeter/Second" Then
      amount = amount * 2.54
      return_value = FormatOutput(amount, "Centimeter/Second", True)
    ElseIf firstConv = "Inch/Second" And secondConv = "Decimeter/Second" Then
      amount = amount * 0.254
      return_value = FormatOutput(amount, "Decimeter/Second", True)
    ElseIf firstConv = "Inch/Second" And secondConv = "Dekameter/Second" Then
      amount = amount * 0.00254
      return_value = FormatOutput(amount, "Dekameter/Second", True)
    ElseIf firstConv = "Inch/Second" And secondConv = "Micron/Second" Then
      amount = amount * 25400
      return_value = FormatOutput(amount, "Micron/Second", True)
    End If
    Return return_value
' Reached only from the Millimeter/Second Case. Its metric targets use powers of ten, and its
' non-metric factors are the Meter/Second factors shifted three decimal places.
Millimeters:
    If firstConv = "Millimeter/Second" And secondConv = "Millimeter/Second" Then
      return_value = FormatOutput(amount, "Millimeter/Second", True)
    ElseIf firstConv = "Millimeter/Second" And secondConv = "Meter/Second" Then
      ' Worked example: 1500 times 0.001 gives 1.5.
      amount = amount * 0.001
      return_value = FormatOutput(amount, "Meter/Second", True)
    ElseIf firstConv = "Millimeter/Second" And secondConv = "Kilometer/Hour" Then
      amount = amount * 0.0036
      return_value = FormatOutput(amount, "Kilometer/Hour", True)
    ElseIf firstConv = "Millimeter/Second" And secondConv = "Mile/Hour" Then
      amount = amount * 0.0022369362921
      return_value = FormatOutput(amount, "Mile/Hour", True)
    ElseIf firstConv = "Millimeter/Second" And secondConv = "Foot/Second" Then
      amount = amount * 0.003280839895
      return_value = FormatOutput(amount, "Foot/Second", True)
    ElseIf firstConv = "Millimeter/Second" And secondConv = "Light Speed" Then
      amount = amount * 3.335640952E-12
      return_value = FormatOutput(amount, "Light Speed", True)
    ElseIf firstConv = "Millimeter/Second" And secondConv = "Knot" Then
      amount = amount * 0.0019438444924
      return_value = FormatOutput(amount, "Knot", True)
    ElseIf firstConv = "Millimeter/Second" And secondConv = "Mach" Then
      amount = amount * 2.938669958E-06
      return_value = FormatOutput(amount, "Mach", True)
    ElseIf firstConv = "Millimeter/Second" And secondConv = "Inch/Second" Then
      amount = amount * 0.03937007874
      return_value = FormatOutput(amount, "Inch/Second", True)
    ElseIf firstConv = "Millimeter/Second" And secondConv = "Centimeter/Second" Then
      ' In Double arithmetic, 3 times 0.1 is 0.30000000000000004, so a rounding tail can reach
      ' FormatOutput even for exact-looking factors.
      amount = amount * 0.1
      return_value = FormatOutput(amount, "Centimeter/Second", True)
    ElseIf firstConv = "Millimeter/Second" And secondConv = "Decimeter/Second" Then
      amount = amount * 0.01
      return_value = FormatOutput(amount, "Decimeter/Second", True)
    ElseIf firstConv = "Millimeter/Second" And secondConv = "Dekameter/Second" Then
      amount = amount * 0.0001
      return_value = FormatOutput(amount, "Dekameter/Second", True)
    ElseIf firstConv = "Millimeter/Second" And secondConv = "Micron/Second" Then
      ' Worked example: 7 times 1000 gives 7000.
      amount = amount * 1000
      return_value = FormatOutput(amount, "Micron/Second", True)
    End If
    Return return_value
' Reached only from the Centimeter/Second Case. Its factors are the Meter/Second ones moved two
' decimal places.
Centimeters:
    If firstConv = "Centimeter/Second" And secondConv = "Centimeter/Second" Then
      return_value = FormatOutput(amount, "Centimeter/Second", True)
    ElseIf firstConv = "Centimeter/Second" And secondConv = "Meter/Second" Then
      ' Worked example: 250 times 0.01 gives 2.5.
      amount = amount * 0.01
      return_value = FormatOutput(amount, "Meter/Second", True)
    ElseIf firstConv = "Centimeter/Second" And secondConv = "Kilometer/Hour" Then
      amount = amount * 0.036
      return_value = FormatOutput(amount, "Kilometer/Hour", True)
    ElseIf firstConv = "Centimeter/Second" And secondConv = "Mile/Hour" Then
      amount = amount * 0.022369362921
      return_value = FormatOutput(amount, "Mile/Hour", True)
    ElseIf firstConv = "Centimeter/Second" And secondConv = "Foot/Second" Then
      amount = amount * 0.03280839895
      return_value = FormatOutput(amount, "Foot/Second", True)
    ElseIf firstConv = "Centimeter/Second" And secondConv = "Light Speed" Then
      amount = amount * 3.335640952E-11
      return_value = FormatOutput(amount, "Light Speed", True)
    ElseIf firstConv = "Centimeter/Second" And secondConv = "Knot" Then
      amount = amount * 0.019438444924
      return_value = FormatOutput(amount, "Knot", True)
    ElseIf firstConv = "Centimeter/Second" And secondConv = "Mach" Then
      amount = amount * 2.938669958E-05
      return_value = FormatOutput(amount, "Mach", True)
    ElseIf firstConv = "Centimeter/Second" And secondConv = "Inch/Second" Then
      amount = amount * 0.3937007874
      return_value = FormatOutput(amount, "Inch/Second", True)
    ElseIf firstConv = "Centimeter/Second" And secondConv = "Millimeter/Second" Then
      ' Worked example: 4 times 10 gives 40.
      amount = amount * 10
      return_value = FormatOutput(amount, "Millimeter/Second", True)
    ElseIf firstConv = "Centimeter/Second" And secondConv = "Decimeter/Second" Then
      amount = amount * 0.1
      return_value = FormatOutput(amount, "Decimeter/Second", True)
    ElseIf firstConv = "Centimeter/Second" And secondConv = "Dekameter/Second" Then
      amount = amount * 0.001
      return_value = FormatOutput(amount, "Dekameter/Second", True)
    ElseIf firstConv = "Centimeter/Second" And secondConv = "Micron/Second" Then
      amount = amount * 10000
      return_value = FormatOutput(amount, "Micron/Second", True)
    End If
    Return return_value
' Reached only from the Decimeter/Second Case. Its factors are the Meter/Second ones moved one
' decimal place.
Decimeters:
    If firstConv = "Decimeter/Second" And secondConv = "Decimeter/Second" Then
      return_value = FormatOutput(amount, "Decimeter/Second", True)
    ElseIf firstConv = "Decimeter/Second" And secondConv = "Meter/Second" Then
      ' Worked number: 25 with factor 0.1 gives 2.5.
      amount = amount * 0.1
      return_value = FormatOutput(amount, "Meter/Second", True)
    ElseIf firstConv = "Decimeter/Second" And secondConv = "Kilometer/Hour" Then
      ' Worked example: 10 times 0.36 gives 3.6.
      amount = amount * 0.36
      return_value = FormatOutput(amount, "Kilometer/Hour", True)
    ElseIf firstConv = "Decimeter/Second" And secondConv = "Mile/Hour" Then
      amount = amount * 0.22369362921
      return_value = FormatOutput(amount, "Mile/Hour", True)
    ElseIf firstConv = "Decimeter/Second" And secondConv = "Foot/Second" Then
      amount = amount * 0.3280839895
      return_value = FormatOutput(amount, "Foot/Second", True)
    ElseIf firstConv = "Decimeter/Second" And secondConv = "Light Speed" Then
      amount = amount * 3.335640952E-10
      return_value = FormatOutput(amount, "Light Speed", True)
    ElseIf firstConv = "Decimeter/Second" And secondConv = "Knot" Then
      amount = amount * 0.19438444924
      return_value = FormatOutput(amount, "Knot", True)
    ElseIf firstConv = "Decimeter/Second" And secondConv = "Mach" Then
      amount = amount * 0.0002938669958
      return_value = FormatOutput(amount, "Mach", True)
    ElseIf firstConv = "Decimeter/Second" And secondConv = "Inch/Second" Then
      amount = amount * 3.937007874
      return_value = FormatOutput(amount, "Inch/Second", True)
    ElseIf firstConv = "Decimeter/Second" And secondConv = "Millimeter/Second" Then
      ' Worked example: 3 times 100 gives 300.
      amount = amount * 100
      return_value = FormatOutput(amount, "Millimeter/Second", True)
    ElseIf firstConv = "Decimeter/Second" And secondConv = "Centimeter/Second" Then
      amount = amount * 10
      return_value = FormatOutput(amount, "Centimeter/Second", True)
    ElseIf firstConv = "Decimeter/Second" And secondConv = "Dekameter/Second" Then
      amount = amount * 0.01
      return_value = FormatOutput(amount, "Dekameter/Second", True)
    ElseIf firstConv = "Decimeter/Second" And secondConv = "Micron/Second" Then
      amount = amount * 100000
      return_value = FormatOutput(amount, "Micron/Second", True)
    End If
    Return return_value
' Reached only from the Dekameter/Second Case. Its factors are the Meter/Second ones scaled up by
' ten.
Dekameters:
    If firstConv = "Dekameter/Second" And secondConv = "Dekameter/Second" Then
      return_value = FormatOutput(amount, "Dekameter/Second", True)
    ElseIf firstConv = "Dekameter/Second" And secondConv = "Meter/Second" Then
      ' Double multiplication does not throw on overflow. A large enough amount times this
      ' factor passes Double.MaxValue and becomes Infinity, which is then handed to FormatOutput.
      amount = amount * 10
      return_value = FormatOutput(amount, "Meter/Second", True)
    ElseIf firstConv = "Dekameter/Second" And secondConv = "Kilometer/Hour" Then
      ' Worked example: 5 times 36 gives 180.
      amount = amount * 36
      return_value = FormatOutput(amount, "Kilometer/Hour", True)
    ElseIf firstConv = "Dekameter/Second" And secondConv = "Mile/Hour" Then
      amount = amount * 22.369362921
      return_value = FormatOutput(amount, "Mile/Hour", True)
    ElseIf firstConv = "Dekameter/Second" And secondConv = "Foot/Second" Then
      amount = amount * 32.80839895
      return_value = FormatOutput(amount, "Foot/Second", True)
    ElseIf firstConv = "Dekameter/Second" And secondConv = "Light Speed" Then
      amount = amount * 3.335640952E-08
      return_value = FormatOutput(amount, "Light Speed", True)
    ElseIf firstConv = "Dekameter/Second" And secondConv = "Knot" Then
      amount = amount * 19.438444924
      return_value = FormatOutput(amount, "Knot", True)
    ElseIf firstConv = "Dekameter/Second" And secondConv = "Mach" Then
      amount = amount * 0.02938669958
      return_value = FormatOutput(amount, "Mach", True)
    ElseIf firstConv = "Dekameter/Second" And secondConv = "Inch/Second" Then
      amount = amount * 393.7007874
      return_value = FormatOutput(amount, "Inch/Second", True)
    ElseIf firstConv = "Dekameter/Second" And secondConv = "Millimeter/Second" Then
      amount = amount * 10000
      return_value = FormatOutput(amount, "Millimeter/Second", True)
    ElseIf firstConv = "Dekameter/Second" And secondConv = "Centimeter/Second" Then
      amount = amount * 1000
      return_value = FormatOutput(amount, "Centimeter/Second", True)
    ElseIf firstConv = "Dekameter/Second" And secondConv = "Decimeter/Second" Then
      ' This is a factor of 100. Amounts above about 1.8E306 become Infinity here
      ' rather than raising an error.
      amount = amount * 100
      return_value = FormatOutput(amount, "Decimeter/Second", True)
    ElseIf firstConv = "Dekameter/Second" And secondConv = "Micron/Second" Then
      ' 10000000.0 is a Double literal; 0.2 times it gives 2000000.
      amount = amount * 10000000.0
      return_value = FormatOutput(amount, "Micron/Second", True)
    End If
    Return return_value
' Reached only from the Micron/Second Case. Every factor here is below 1, so the results are much
' smaller than the input amount.
Microns:
    If firstConv = "Micron/Second" And secondConv = "Micron/Second" Then
      return_value = FormatOutput(amount, "Micron/Second", True)
    ElseIf firstConv = "Micron/Second" And secondConv = "Meter/Second" Then
      ' Worked example: 2500000 times 0.000001 gives 2.5, give or take binary rounding.
      amount = amount * 0.000001
      return_value = FormatOutput(amount, "Meter/Second", True)
    ElseIf firstConv = "Micron/Second" And secondConv = "Kilometer/Hour" Then
      ' Worked example: 1000000 times 3.6E-06 gives 3.6.
      amount = amount * 3.6E-06
      return_value = FormatOutput(amount, "Kilometer/Hour", True)
    ElseIf firstConv = "Micron/Second" And secondConv = "Mile/Hour" Then
      amount = amount * 2.2369362921E-06
      return_value = FormatOutput(amount, "Mile/Hour", True)
    ElseIf firstConv = "Micron/Second" And secondConv = "Foot/Second" Then
      amount = amount * 3.280839895E-06
      return_value = FormatOutput(amount, "Foot/Second", True)
    ElseIf firstConv = "Micron/Second" And secondConv = "Light Speed" Then
      amount = amount * 3.335640952E-15
      return_value = FormatOutput(amount, "Light Speed", True)
    ElseIf firstConv = "Micron/Second" And secondConv = "Knot" Then
      amount = amount * 1.9438444924E-06
      return_value = FormatOutput(amount, "Knot", True)
    ElseIf firstConv = "Micron/Second" And secondConv = "Mach" Then
      amount = amount * 2.938669958E-09
      return_value = FormatOutput(amount, "Mach", True)
    ElseIf firstConv = "Micron/Second" And secondConv = "Inch/Second" Then
      amount = amount * 3.937007874E-05
      return_value = FormatOutput(amount, "Inch/Second", True)
    ElseIf firstConv = "Micron/Second" And secondConv = "Millimeter/Second" Then
      amount = amount * 0.001
      return_value = FormatOutput(amount, "Millimeter/Second", True)
    ElseIf firstConv = "Micron/Second" And secondConv = "Centimeter/Second" Then
      amount = amount * 0.0001
      return_value = FormatOutput(amount, "Centimeter/Second", True)
    ElseIf firstConv = "Micron/Second" And secondConv = "Decimeter/Second" Then
      amount = amount * 1.0E-05
      return_value = FormatOutput(amount, "Decimeter/Second", True)
    ElseIf firstConv = "Micron/Second" And secondConv = "Dekameter/Second" Then
      ' Worked example: 10000000 times 1.0E-07 gives 1.
      amount = amount * 1.0E-07
      return_value = FormatOutput(amount, "Dekameter/Second", True)
    End If
    ' Reached only with a recognised Micron/Second source. An unlisted secondConv leaves
    ' return_value empty.
    Return return_value
  End Function
#End Region

#Region "naming"
  ' These will allow for user-friendly naming as well as deal with any renaming due to progress
  Public Shared Function GetConv(ByVal text As String) As String
    ' rValue starts as the input, so any name not listed comes back unchanged, including Knot,
    ' Mach, Dekameter/Second and Micron/Second. Nothing comes back as Nothing.
    Dim rValue As String = text
    ' Every listed case maps a name to itself, so the output currently always equals the input. A
    ' Case only has an effect once its right-hand side differs from its label, and that new string
    ' must then also be one of Convert's Case labels, or Convert returns an empty string for it.
    Select Case text
      ' The Select compares text using the file's Option Compare rules, so a name in different
      ' letter case falls through to the unchanged input.
      Case "Meter/Second" : rValue = "Meter/Second"
      Case "Kilometer/Hour" : rValue = "Kilometer/Hour"
      Case "Mile/Hour" : rValue = "Mile/Hour"
      Case "Foot/Second" : rValue = "Foot/Second"
      Case "Light Speed" : rValue = "Light Speed"
      Case "Inch/Second" : rValue = "Inch/Second"
      Case "Millimeter/Second" : rValue = "Millimeter/Second"
      Case "Centimeter/Second" : rValue = "Centimeter/Second"
      ' The mapped names stop here; any later addition needs the same name added to both window
      ' lists, to sOptions and to Convert's Select for it to be used.
      Case "Decimeter/Second" : rValue = "Decimeter/Second"
    End Select
    ' rValue is returned whether or not a Case matched, so GetConv gives back an empty string only
    ' when it was given one, unlike Convert, which returns empty on any unmatched name.
    Return rValue
  End Function
#End Region

End Class
