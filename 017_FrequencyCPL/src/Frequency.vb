Imports System.Windows.Forms
Imports ConversionLibrary.ConversionLib
Imports CPLStrucs

''' <summary>
''' Conversion library for frequency conversions.
''' </summary>
''' <remarks></remarks>
Public Class Frequency
    Inherits ConversionLibrary.ConversionLib
    ''' <summary>
    ''' Builds the shared conversion window for this unit family, fills both unit lists and resets
    ''' the input fields, then hands the window back to the caller to show.
    ''' </summary>
    Public Shared Function FormatConversion() As UCWindow
        ' A new window is constructed on every call, so no list entries, selections or field text
        ' carry over from an earlier call. The True argument goes to the UCWindow constructor
        ' unchanged.
        Dim w As New UCWindow(True)
        ' The type string is the same word set as the title text just below and as conversionName
        ' in ShowInformation, so all three read Frequency.
        w.type = "Frequency"
        ' The info link is hidden here and hidden again after the reset further down, so it ends
        ' up hidden whatever runs between the two assignments.
        w.lnkInfo.Visible = False

        ' Set windows name
        w.tslConversion.Text = "Frequency"

        ' Set available conversions
        With w.cmbFrom.Items
            ' Hertz goes first because SelectedIndex is set to 0 below, so whichever name sits at
            ' index 0 becomes the default source unit. Every name here must match a Case label in
            ' Convert, or Convert returns an empty string for it.
            .Add("Hertz") 'Default
            ' Radial is at index 1. In Convert, Hertz to Radial and Radial to Hertz both skip the
            ' multiplication, so switching between the two units shows the same number.
            .Add("Radial")
            ' Radial/Second is at index 2. From a Hertz source, Convert multiplies by
            ' 6.2831853072, so 1 Hertz becomes 6.2831853072.
            .Add("Radial/Second")
            ' Radial/Minute is at index 3. Its Hertz factor of 376.99111843 is the Radial/Second
            ' factor times 60: 6.2831853072 × 60 = 376.991118432.
            .Add("Radial/Minute")

            ' The text of these entries, including the trailing period, is passed on as the unit
            ' name. Changing the wording here without changing the Case labels in Convert and
            ' GetConv breaks the match.
            .Add("Revolutions per sec.")
            ' Revolutions per min. is at index 5. From Hertz, Convert multiplies by 60, so 2 Hertz
            ' becomes 120.
            .Add("Revolutions per min.")

            ' Indexes 6 to 10 run from the largest prefix down to Kilohertz, and Millihertz
            ' follows at index 11. From Hertz the Petahertz factor is 1.0E-15, so 3.0E+15 Hertz
            ' becomes about 3.
            .Add("Petahertz")
            ' From Hertz, Convert scales by 1.0E-12 for this target.
            .Add("Terahertz")
            ' From Hertz the factor is 1.0E-09, and the Gigahertz section uses its reciprocal
            ' 1.0E+09 for the way back.
            .Add("Gigahertz")
            ' From Hertz the factor is 1.0E-06, so 2500000 Hertz becomes about 2.5.
            .Add("Megahertz")
            ' From Hertz the factor is 0.001, so 2500 Hertz becomes about 2.5.
            .Add("Kilohertz")
            ' Millihertz scales up from Hertz by 1000, so 0.25 Hertz becomes 250.
            .Add("Millihertz")

            ' The two groups are simply appended, so the displayed order is the order of these Add
            ' calls. Nothing sorts the list afterwards.
            .Add("Nanohertz")
            ' Microhertz is at index 14. From Hertz the factor is 1.0E+06, so 0.5 Hertz becomes
            ' 500000.
            .Add("Microhertz")
            ' Millichertz is spelled with a c here, in ShowInformation and in every Convert label,
            ' so the names match. It is a separate entry from Millihertz at index 11, and Convert
            ' gives the two different factors from the same source.
            .Add("Millichertz")
            ' From Hertz, Centihertz multiplies by 100, so 1.5 Hertz becomes 150.
            .Add("Centihertz")
            ' Decihertz is the last entry, at index 16. From Hertz it multiplies by 10, so 1.5
            ' Hertz becomes 15.
            .Add("Decihertz")
        End With

        ' Set available conversions
        With w.cmbTo.Items
            ' This list must hold the same names as cmbFrom. Convert only matches names that
            ' appear as its own labels, and SelectedIndex 0 below makes Hertz the default target
            ' as well.
            .Add("Hertz") 'Default
            ' The entries follow the same order as cmbFrom, so a given index names the same unit
            ' in both lists. Keep the order in step if an entry is inserted in one of them.
            .Add("Radial")
            .Add("Radial/Second")
            .Add("Radial/Minute")

            ' The trailing period is part of the name that Convert compares against its labels, in
            ' the same way as in cmbFrom.
            .Add("Revolutions per sec.")
            .Add("Revolutions per min.")

            ' Index 6 holds Petahertz here as in cmbFrom. Convert's largest factor in any section
            ' is 1.0E+24, for a Petahertz source to a Nanohertz target.
            .Add("Petahertz")
            .Add("Terahertz")
            .Add("Gigahertz")
            .Add("Megahertz")
            .Add("Kilohertz")
            .Add("Millihertz")

            ' Nanohertz is at index 12, as in cmbFrom. The Nanohertz to Petahertz factor of
            ' 1.0E-24 is the smallest one Convert uses.
            .Add("Nanohertz")
            .Add("Microhertz")
            ' This is the same Millichertz spelling as cmbFrom, so a Millichertz target picked
            ' here reaches the matching ElseIf in each section.
            .Add("Millichertz")
            .Add("Centihertz")
            ' Decihertz closes the list at index 16. Both lists hold 17 names, and none of them is
            ' Angular Frequency.
            .Add("Decihertz")
        End With


        ' Reset form
        w.cmbFrom.SelectedIndex = 0
        ' Clears progress left over from an earlier conversion, because the window is rebuilt each
        ' time this function runs.
        w.Progress.Value = 0
        ' Reset form
        w.cmbTo.SelectedIndex = 0
        ' The result box starts at "0" and the amount box starts empty, so the window shows no
        ' stale result before the user types a value.
        w.tbResult.Text = "0"
        w.tbAmount.Text = String.Empty
        ' The link is hidden a second time after the field resets, so the window leaves this
        ' function with the link hidden.
        w.lnkInfo.Visible = False
        ' The invert box starts unchecked on every new window, whatever state it had before.
        w.chkInvert.CheckState = CheckState.Unchecked
        ' The status strip text is set to Ready on every new window, replacing whatever text the
        ' constructor left there.
        w.tssMain.Text = "Ready"
        ' Keyboard focus is requested on the amount box, the field the user fills before a
        ' conversion.
        w.tbAmount.Focus()
        ' The caller owns the returned window. This function only configures it and never shows
        ' it.
        Return w
    End Function

    ''' <summary>
    ''' This sub explains what each unit is.
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function ShowInformation() As ConvInfo
        ' Describes the unit family and the units on offer. The caller decides how to display it.
        Dim info As New ConvInfo
        ' Keep this array in the same order and spelling as the cmbFrom and cmbTo lists, so the
        ' offered options and the selectable units agree.
        Dim str() As String = {"Hertz", "Radial", "Radial/Second", "Radial/Minute", _
       "Revolutions per sec.", "Revolutions per min.", "Petahertz", _
       "Terahertz", "Gigahertz", "Megahertz", "Kilohertz", "Millihertz", "Nanohertz", _
       "Microhertz", "Millichertz", "Centihertz", "Decihertz"}

        ' Set known conversions
        Dim strInfo As String

        ' Shown to the user as the family description. Only convInformation carries this text.
        strInfo = "Frequency is the number of occurrences of a repeating event per unit time." _
                + " Frequency is sometimes described as the number of cycles or pulsations per second." _
                + " It is measured in hertz (Hz). One hertz simply means 'once per second'." _
                + " Related to frequency is the radial which is used to express angular" _
                + " frequency (a different, but related, concept)."

        ' The common flag is set to True with no condition, so every call returns the same value
        ' for it.
        info.common = True
        ' This name matches the type and title strings that FormatConversion sets.
        info.conversionName = "Frequency"
        ' The whole description string is built before this assignment, so convInformation
        ' receives the full text in one step.
        info.convInformation = strInfo
        ' The array is assigned by reference. Changing str after this line would also change what
        ' info.convOptions holds.
        info.convOptions = str
        info.dateAdded = "Beta 0.03"
        ' Each call creates a new ConvInfo and a new array literal, so two calls never return the
        ' same instance or share the same options array.
        Return info
    End Function

    ''' <summary>
    ''' Maps the selected item of the form to the name of its conversion.
    ''' </summary>
    ''' <param name="text">Current selected conversion item in form</param>
    Public Shared Function GetConv(text As String) As String
        ' Starting from text means any name the Select does not list is returned unchanged.
        Dim data As String = text
        ' Every branch assigns the same string it matched, so for any input the result equals
        ' text.
        Select Case text
            ' Only five names have Case labels: Revolutions per sec., Revolutions per min.,
            ' Petahertz, Terahertz and Gigahertz. Every other name, such as Hertz, skips the
            ' Select and keeps the value it was given at the start.
            Case "Revolutions per sec."
                data = "Revolutions per sec."
            Case "Revolutions per min."
                data = "Revolutions per min."
            Case "Petahertz"
                data = "Petahertz"
            Case "Terahertz"
                data = "Terahertz"
            Case "Gigahertz"
                data = "Gigahertz"
        End Select
        ' For "Petahertz" the Case assigns "Petahertz". For "Hertz" no Case matches, and the
        ' starting value "Hertz" is returned. A Nothing text matches no label either, so Nothing
        ' is returned.
        Return data
    End Function

    ''' <summary>
    ''' Converts one unit of frequency to another.
    ''' </summary>
    ''' <param name="amount">Amount of unit to convert</param>
    ''' <param name="firstConv">Unit in which the number will be converted from</param>
    ''' <param name="secondConv">Unit to which the number will be convert to</param>
    ''' <remarks></remarks>
    Public Shared Function Convert(ByVal amount As Double, ByVal firstConv As String, ByVal secondConv As String) As String
        ' Output stays String.Empty when no source and target pair matches below, for example when
        ' a name from outside the lists is passed. amount is passed ByVal, so the *= steps change
        ' only this local copy and never the caller's value. NaN stays NaN and zero stays zero
        ' through every factor.
        Dim output As String = String.Empty
        ' The jump to a label depends only on firstConv. secondConv is checked inside each
        ' labelled section, so each section handles one source unit.
        Select Case firstConv
            ' This Case is empty on purpose. A Hertz source leaves the Select and falls straight
            ' into the Hertz label below. Any firstConv not listed also falls there, and since
            ' every test there requires firstConv = "Hertz", such input returns an empty string.
            Case "Hertz"
            ' Each non-empty Case only jumps forward to a label, and several labels differ from
            ' the unit text. For example, Radial/Second jumps to RadialSec and Revolutions per
            ' sec. jumps to RevSec.
            Case "Radial"
                ' The Radial label sits right after the Hertz section's Return. The jump skips the
                ' Hertz tests, so Radial is never compared against them.
                GoTo Radial
            Case "Radial/Second"
                GoTo RadialSec
            Case "Radial/Minute"
                GoTo RadialMin
            ' Angular Frequency is accepted as a source here, but it is not in the combo lists or
            ' in ShowInformation. This branch runs only when a caller passes that exact string.
            Case "Angular Frequency"
                ' The AngularFreq label comes after RadialMin. Its conditions all require
                ' firstConv = "Angular Frequency", so the jump only pays off for that exact text.
                GoTo AngularFreq
            Case "Revolutions per sec."
                GoTo RevSec
            Case "Revolutions per min."
                GoTo RevMin
            Case "Petahertz"
                ' The prefixed units from Petahertz down to Decihertz each jump to a label named
                ' exactly like the unit, so their Case text and label text match.
                GoTo Petahertz
            Case "Terahertz"
                GoTo Terahertz
            Case "Gigahertz"
                GoTo Gigahertz
            Case "Megahertz"
                GoTo Megahertz
            Case "Kilohertz"
                GoTo Kilohertz
            Case "Millihertz"
                GoTo Millihertz
            Case "Nanohertz"
                GoTo Nanohertz
            Case "Microhertz"
                GoTo Microhertz
            Case "Millichertz"
                ' Millichertz gets its own label, separate from Millihertz, so the two sources run
                ' different factor tables.
                GoTo Millichertz
            Case "Centihertz"
                GoTo Centihertz
            Case "Decihertz"
                GoTo Decihertz
        End Select
' The Hertz section is reached both from its own Case and from any unmatched source name, so every
' test repeats the firstConv check. Example: 5 Hertz to Radial/Minute gives 5 × 376.99111843 =
' 1884.95559215.
Hertz:
        ' VB And does not short-circuit, so both comparisons always run. That is harmless here,
        ' because both sides are plain string compares with no side effects.
        If firstConv = "Hertz" And secondConv = "Hertz" Then
            ' When source and target are the same, no factor is applied. For example, 7 Hertz
            ' passes 7 straight to FormatOutput.
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Hertz" And secondConv = "Radial" Then
            ' No multiplication is done, so 4 Hertz passes 4 to FormatOutput with the Radial
            ' label.
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Hertz" And secondConv = "Radial/Second" Then
            ' Example: 2 × 6.2831853072 = 12.5663706144. The Radial/Second section multiplies back
            ' by 0.15915494309, which is about 1 / 6.2831853072, so a round trip returns roughly the
            ' starting amount.
            amount *= 6.2831853072
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Hertz" And secondConv = "Radial/Minute" Then
            ' 376.99111843 is 60 × 6.2831853072 to the shown digits. Example: 0.5 Hertz becomes
            ' 188.495559215.
            amount *= 376.99111843
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Hertz" And secondConv = "Angular Frequency" Then
            ' Angular Frequency can be a target here only when a caller passes this exact string,
            ' since cmbTo does not list it. Example: 0.5 Hertz becomes 180 and 0.25 Hertz becomes
            ' 90.
            amount *= 360
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Hertz" And secondConv = "Revolutions per sec." Then
            ' Multiplying by 1 leaves the value exactly as it was, so Hertz and Revolutions per
            ' sec. give equal numbers from this source.
            amount *= 1
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Hertz" And secondConv = "Revolutions per min." Then
            ' Revolutions per min. multiplies by 60 here. Millichertz further down is a
            ' pass-through, like Radial.
            amount *= 60
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Hertz" And secondConv = "Petahertz" Then
            ' 1.0E-15 is not exact in binary floating point, so 3.0E+15 Hertz becomes a value that
            ' is only close to 3 before FormatOutput receives it.
            amount *= 1.0E-15
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Hertz" And secondConv = "Terahertz" Then
            amount *= 1.0E-12
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Hertz" And secondConv = "Gigahertz" Then
            amount *= 1.0E-09
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Hertz" And secondConv = "Megahertz" Then
            amount *= 1.0E-06
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Hertz" And secondConv = "Kilohertz" Then
            ' 0.001 turns 2500 Hertz into about 2.5 Kilohertz. The Kilohertz section's 1000 for
            ' Hertz is the reciprocal.
            amount *= 0.001
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Hertz" And secondConv = "Millihertz" Then
            ' Millihertz scales up by 1000: 0.25 Hertz becomes 250, and the Millihertz section's
            ' 0.001 reverses it.
            amount *= 1000
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Hertz" And secondConv = "Nanohertz" Then
            ' 1.0E+09 turns 2 Hertz into 2.0E+09 Nanohertz. Amounts above about 1.797E+299
            ' overflow to Infinity at this step.
            amount *= 1.0E+09
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Hertz" And secondConv = "Microhertz" Then
            ' 1.0E+06 turns 0.5 Hertz into 500000 Microhertz. The Microhertz section's 1.0E-06
            ' reverses it.
            amount *= 1.0E+06
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Hertz" And secondConv = "Millichertz" Then
            ' The amount reaches FormatOutput as it was given. With the 1000 used for the
            ' Millihertz target just above, the two similarly named targets end up a factor of
            ' 1000 apart for the same input.
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Hertz" And secondConv = "Centihertz" Then
            ' 100 turns 1.5 Hertz into 150. The Centihertz section's 0.01 for Hertz is the
            ' reciprocal.
            amount *= 100
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Hertz" And secondConv = "Decihertz" Then
            ' 10 turns 1.5 Hertz into 15 Decihertz, and the Decihertz section's 0.1 reverses it.
            amount *= 10
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' Every section ends in its own Return, so control never runs on into the next label's
        ' tests.
        Return output
' This section uses exactly the same factors as the Hertz section. If a factor is changed in one,
' changing it in the other too keeps the two sources giving the same result. Example: 3 Radial to
' Kilohertz gives 3 × 0.001 = 0.003.
Radial:
        ' firstConv is tested again in every condition even though only the Radial Case jumps
        ' here, so each branch requires a Radial source.
        If firstConv = "Radial" And secondConv = "Radial" Then
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Radial" And secondConv = "Hertz" Then
            ' No factor is applied, so 8 Radial passes 8 to FormatOutput as Hertz. The Hertz and
            ' Radial targets get the same factor in every section.
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Radial" And secondConv = "Radial/Second" Then
            amount *= 6.2831853072
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Radial" And secondConv = "Radial/Minute" Then
            amount *= 376.99111843
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Radial" And secondConv = "Angular Frequency" Then
            ' 360 turns 0.25 Radial into 90 Angular Frequency, the same factor the Hertz section
            ' uses.
            amount *= 360
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Radial" And secondConv = "Revolutions per sec." Then
            amount *= 1
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Radial" And secondConv = "Revolutions per min." Then
            ' 60 turns 2 Radial into 120 Revolutions per min.
            amount *= 60
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Radial" And secondConv = "Petahertz" Then
            amount *= 1.0E-15
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Radial" And secondConv = "Terahertz" Then
            amount *= 1.0E-12
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Radial" And secondConv = "Gigahertz" Then
            amount *= 1.0E-09
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Radial" And secondConv = "Megahertz" Then
            amount *= 1.0E-06
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Radial" And secondConv = "Kilohertz" Then
            amount *= 0.001
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Radial" And secondConv = "Millihertz" Then
            ' 1000 turns 0.004 Radial into about 4 Millihertz.
            amount *= 1000
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Radial" And secondConv = "Nanohertz" Then
            amount *= 1.0E+09
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Radial" And secondConv = "Microhertz" Then
            amount *= 1.0E+06
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Radial" And secondConv = "Millichertz" Then
            ' No factor is applied, as in the Hertz section for this target, so 9 Radial passes 9
            ' on.
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Radial" And secondConv = "Centihertz" Then
            amount *= 100
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Radial" And secondConv = "Decihertz" Then
            amount *= 10
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' output is still String.Empty here when secondConv matched none of the targets tested
        ' above, for example an empty or misspelled target name.
        Return output
' Most factors in this section are the Hertz-section factor for the same target scaled by
' 0.15915494309. Example: 1000000 Radial/Second to Hertz gives 159154.94309.
RadialSec:
        If firstConv = "Radial/Second" And secondConv = "Radial/Second" Then
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Hertz" Then
            ' 0.15915494309 is about 1 / 6.2831853072, so 6.2831853072 Radial/Second becomes about
            ' 1 Hertz.
            amount *= 0.15915494309
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Radial" Then
            ' This is the same factor as the Hertz target, so Hertz and Radial results agree from
            ' a Radial/Second source.
            amount *= 0.15915494309
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Radial/Minute" Then
            ' Example: 600 × 60 = 36000.
            amount *= 60
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Angular Frequency" Then
            ' 57.295779513 equals 360 × 0.15915494309 to the shown digits (57.2957795124), which
            ' is the Hertz factor here times the Hertz-to-Angular-Frequency 360.
            amount *= 57.295779513
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Revolutions per sec." Then
            ' Small factors can push tiny amounts toward the denormal range of
            ' Double and lose precision. They never throw.
            amount *= 0.15915494309
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Revolutions per min." Then
            ' 9.5492965855 is 60 × 0.15915494309 (9.5492965854). Example: 10 Radial/Second becomes
            ' 95.492965855.
            amount *= 9.5492965855
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Petahertz" Then
            ' 1.5915494309E-16 is the Hertz factor 0.15915494309 times the Hertz-to-Petahertz
            ' 1.0E-15. The next three factors follow the same pattern with 1.0E-12, 1.0E-09 and
            ' 1.0E-06.
            amount *= 1.5915494309E-16
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Terahertz" Then
            amount *= 1.5915494309E-13
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Gigahertz" Then
            amount *= 1.5915494309E-10
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Megahertz" Then
            amount *= 1.5915494309E-07
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Kilohertz" Then
            ' 0.00015915494309 is the Hertz factor times 0.001, so 1000 Radial/Second becomes
            ' about 0.15915494309 Kilohertz.
            amount *= 0.00015915494309
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Millihertz" Then
            ' 159.15494309 is the Hertz factor times 1000. Example: 2 becomes 318.30988618.
            amount *= 159.15494309
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Nanohertz" Then
            amount *= 1.5915494309E+08
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Microhertz" Then
            ' 159154.94309 is 0.15915494309 × 1.0E+06, the Hertz-to-Microhertz factor applied on
            ' top of the Hertz factor.
            amount *= 159154.94309
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Millichertz" Then
            ' This matches the Hertz target, so the Hertz, Radial, Revolutions per sec. and
            ' Millichertz targets all receive 0.15915494309 from a Radial/Second source.
            amount *= 0.15915494309
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Centihertz" Then
            ' 15.915494309 and the 1.5915494309 below are the Hertz factor times 100 and times 10,
            ' so 2 becomes 31.830988618 Centihertz.
            amount *= 15.915494309
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Radial/Second" And secondConv = "Decihertz" Then
            amount *= 1.5915494309
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' When the target matches no test above, output is still empty here.
        Return output
' 0.0026525823849 is about 1 / 376.99111843, the reciprocal of the Hertz-to-Radial/Minute factor, so
' the two directions roughly cancel. Example: 376.99111843 Radial/Minute to Hertz gives 1.00000000001.
RadialMin:
        If firstConv = "Radial/Minute" And secondConv = "Radial/Minute" Then
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Hertz" Then
            amount *= 0.0026525823849
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Radial" Then
            amount *= 0.0026525823849
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Radial/Second" Then
            ' Example: 120 × 0.016666666667 = 2.00000000004. The RadialSec section's Radial/Minute
            ' factor of 60 is roughly the inverse of this one.
            amount *= 0.016666666667
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Angular Frequency" Then
            ' 0.95492965855 is 57.295779513 / 60, the Radial/Second factor for this target divided
            ' by 60. Example: 60 Radial/Minute becomes 57.295779513.
            amount *= 0.95492965855
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Revolutions per sec." Then
            amount *= 0.0026525823849
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Revolutions per min." Then
            ' 0.15915494309 is the Radial/Second-to-Revolutions-per-min. factor 9.5492965855
            ' divided by 60 (0.159154943092). Example: 2 becomes 0.31830988618.
            amount *= 0.15915494309
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Petahertz" Then
            ' 2.6525823849E-18 is the Hertz factor 0.0026525823849 times 1.0E-15. Terahertz
            ' through Kilohertz below follow the same pattern with 1.0E-12 to 1.0E-03.
            amount *= 2.6525823849E-18
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Terahertz" Then
            amount *= 2.6525823849E-15
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Gigahertz" Then
            amount *= 2.6525823849E-12
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Megahertz" Then
            amount *= 2.6525823849E-09
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Kilohertz" Then
            amount *= 2.6525823849E-06
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Millihertz" Then
            ' 2.6525823849 is the Hertz factor times 1000. Example: 10 Radial/Minute becomes
            ' 26.525823849 Millihertz.
            amount *= 2.6525823849
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Nanohertz" Then
            amount *= 2.6525823849E+06
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Microhertz" Then
            ' 2652.5823849 is 0.0026525823849 × 1.0E+06, and the Nanohertz factor above is the
            ' same value times 1000.
            amount *= 2652.5823849
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Millichertz" Then
            ' This equals the Hertz target, as the Millichertz target does in the Hertz and Radial
            ' sections.
            amount *= 0.0026525823849
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Centihertz" Then
            ' 0.26525823849 and the 0.026525823849 below are the Hertz factor times 100 and times
            ' 10. Example: 100 becomes 26.525823849.
            amount *= 0.26525823849
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Radial/Minute" And secondConv = "Decihertz" Then
            amount *= 0.026525823849
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' A Radial/Minute source with an unknown target returns String.Empty here.
        Return output
' Like its Case above, this section runs only for the literal source name "Angular Frequency".
' 0.0027777777778 is about 1 / 360, the reciprocal of the Hertz-to-Angular-Frequency factor.
' Example: 720 to Hertz gives 2.0000000000016.
AngularFreq:
        If firstConv = "Angular Frequency" And secondConv = "Angular Frequency" Then
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Hertz" Then
            amount *= 0.0027777777778
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Radial" Then
            amount *= 0.0027777777778
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Radial/Second" Then
            ' Example: 0.5 × 0.01745329252 = 0.00872664626.
            amount *= 0.01745329252
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Radial/Minute" Then
            ' 1.0471975512 is 0.01745329252 × 60. Example: 3 Angular Frequency becomes
            ' 3.1415926536 Radial/Minute.
            amount *= 1.0471975512
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Revolutions per sec." Then
            amount *= 0.0027777777778
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Revolutions per min." Then
            ' 0.16666666667 is the Hertz factor 0.0027777777778 times 60, rounded. Example: 6
            ' becomes 1.00000000002 rather than exactly 1.
            amount *= 0.16666666667
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Petahertz" Then
            ' 2.7777777778E-18 is 0.0027777777778 × 1.0E-15. The next four factors step up by 1000
            ' each.
            amount *= 2.7777777778E-18
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Terahertz" Then
            amount *= 2.7777777778E-15
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Gigahertz" Then
            amount *= 2.7777777778E-12
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Megahertz" Then
            amount *= 2.7777777778E-09
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Kilohertz" Then
            amount *= 2.7777777778E-06
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Millihertz" Then
            ' 2.7777777778 is the Hertz factor times 1000. Example: 360 becomes 1000.000000008.
            amount *= 2.7777777778
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Nanohertz" Then
            amount *= 2.7777777778E+06
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Microhertz" Then
            ' 2777.7777778 is the Hertz factor times 1.0E+06, and the Nanohertz factor above is
            ' 1000 times larger again.
            amount *= 2777.7777778
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Millichertz" Then
            ' This matches the Hertz target, so 720 becomes about 2 here as well.
            amount *= 0.0027777777778
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Centihertz" Then
            ' 0.27777777778 and the 0.027777777778 below are the Hertz factor times 100 and times
            ' 10. Example: 36 becomes 10.00000000008.
            amount *= 0.27777777778
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Angular Frequency" And secondConv = "Decihertz" Then
            amount *= 0.027777777778
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' An Angular Frequency source with an unmatched target returns String.Empty.
        Return output
' Factors in this section run from 1.0E-15 up to 1.0E+09. Large amounts can reach Double infinity
' in multiplication, which gives Infinity rather than an exception. Example: 2 to Radial/Second
' gives 12.5663706144.
RevSec:
        If firstConv = "Revolutions per sec." And secondConv = "Revolutions per sec." Then
            ' Same unit on both sides, so no factor is applied.
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Hertz" Then
            ' 1 is the reciprocal of the 1 that the Hertz section uses for this pair,
            ' so a round trip through both returns the starting amount.
            amount *= 1
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Radial" Then
            ' ×1, as for the Hertz target, so the Radial and Hertz results match from this source.
            amount *= 1
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Radial/Second" Then
            ' This is the same factor as Hertz to Radial/Second, since Revolutions per sec. to
            ' Hertz is ×1 here.
            amount *= 6.2831853072
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Radial/Minute" Then
            ' 376.99111843 turns 0.5 into 188.495559215 Radial/Minute.
            amount *= 376.99111843
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Angular Frequency" Then
            amount *= 360
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Revolutions per min." Then
            ' 60 turns 0.75 into 45. The RevMin section's 0.016666666667 for this pair is the
            ' reverse.
            amount *= 60
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Petahertz" Then
            ' From here to the end of the section each factor is a copy of the Hertz section's
            ' factor for the same target.
            amount *= 1.0E-15
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Terahertz" Then
            amount *= 1.0E-12
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Gigahertz" Then
            amount *= 1.0E-09
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Megahertz" Then
            amount *= 1.0E-06
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Kilohertz" Then
            amount *= 0.001
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Millihertz" Then
            amount *= 1000
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Nanohertz" Then
            amount *= 1.0E+09
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Microhertz" Then
            amount *= 1.0E+06
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Millichertz" Then
            ' ×1, matching the Hertz section's pass-through for a Millichertz target.
            amount *= 1
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Centihertz" Then
            amount *= 100
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Revolutions per sec." And secondConv = "Decihertz" Then
            amount *= 10
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' A Revolutions per sec. source with an unmatched target reaches here with output still
        ' empty.
        Return output
' This section repeats the Hertz section's factors divided by 60, target for target. Hertz, Radial
' and Millichertz targets use 0.016666666667.
RevMin:
        If firstConv = "Revolutions per min." And secondConv = "Revolutions per min." Then
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Hertz" Then
            ' 0.016666666667 is slightly above 1/60, so 60 Revolutions per min. becomes
            ' 1.00000000002 Hertz rather than exactly 1.
            amount *= 0.016666666667
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Radial" Then
            amount *= 0.016666666667
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Radial/Second" Then
            ' 0.10471975512 is 6.2831853072 / 60. Example: 30 becomes 3.1415926536 Radial/Second.
            amount *= 0.10471975512
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Radial/Minute" Then
            ' 6.2831853072 is 376.99111843 / 60 (6.28318530717) rounded to the shown digits.
            ' Example: 10 becomes 62.831853072.
            amount *= 6.2831853072
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Angular Frequency" Then
            ' 6 is 360 / 60. Example: 15 becomes 90.
            amount *= 6
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Revolutions per sec." Then
            ' Example: 300 × 0.016666666667 = 5.0000000001.
            amount *= 0.016666666667
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Petahertz" Then
            ' 1.6666666667E-17 is the Hertz-to-Petahertz 1.0E-15 divided by 60 and rounded. The
            ' three factors below follow the same pattern.
            amount *= 1.6666666667E-17
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Terahertz" Then
            amount *= 1.6666666667E-14
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Gigahertz" Then
            amount *= 1.6666666667E-11
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Megahertz" Then
            amount *= 1.6666666667E-08
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Kilohertz" Then
            amount *= 1.6666666667E-05
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Millihertz" Then
            ' 16.666666667 is 1000 / 60 rounded. Example: 3 becomes 50.000000001.
            amount *= 16.666666667
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Nanohertz" Then
            amount *= 1.6666666667E+07
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Microhertz" Then
            ' 16666.666667 is 1.0E+06 / 60 rounded. Example: 0.06 becomes 1000.00000002.
            amount *= 16666.666667
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Millichertz" Then
            amount *= 0.016666666667
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Centihertz" Then
            ' 1.6666666667 and the 0.16666666667 below are 100 / 60 and 10 / 60 rounded. Example:
            ' 6 becomes 10.0000000002 Centihertz.
            amount *= 1.6666666667
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Revolutions per min." And secondConv = "Decihertz" Then
            amount *= 0.16666666667
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' An unmatched target returns String.Empty here.
        Return output
' Example: 5 to Radial/Minute gives 5 × 3.7699111843E+17 = 1.88495559215E+18.
Petahertz:
        If firstConv = "Petahertz" And secondConv = "Petahertz" Then
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Hertz" Then
            ' 1.0E+15 here and 1.0E-15 in the Hertz section are reciprocal, so a round trip returns
            ' the starting amount.
            amount *= 1.0E+15
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Radial" Then
            ' Same 1.0E+15 as the Hertz target. Every section gives Hertz and Radial the same
            ' factor.
            amount *= 1.0E+15
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Radial/Second" Then
            ' 6.2831853072E+15 is 1.0E+15 × 6.2831853072, the Hertz-source factor scaled up by
            ' 1.0E+15.
            amount *= 6.2831853072E+15
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Radial/Minute" Then
            amount *= 3.7699111843E+17
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Angular Frequency" Then
            ' 3.6E+17 is 1.0E+15 × 360. Example: 2 Petahertz becomes 7.2E+17.
            amount *= 3.6E+17
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Revolutions per sec." Then
            amount *= 1.0E+15
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Revolutions per min." Then
            ' 6.0E+16 is 1.0E+15 × 60. Example: 0.5 Petahertz becomes 3.0E+16.
            amount *= 6.0E+16
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Terahertz" Then
            ' The Terahertz section multiplies by 0.001 for the reverse pair, so the two directions
            ' cancel exactly.
            amount *= 1000
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Gigahertz" Then
            ' 1.0E+06 turns 0.002 Petahertz into about 2000 Gigahertz.
            amount *= 1.0E+06
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Megahertz" Then
            amount *= 1.0E+09
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Kilohertz" Then
            amount *= 1.0E+12
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Millihertz" Then
            ' 1.0E+18 is 1.0E+15 × 1000. Amounts above about 1.797E+290 overflow to Infinity at
            ' this step.
            amount *= 1.0E+18
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Nanohertz" Then
            ' 1.0E+24 is the largest factor in Convert, so amounts above about 1.797E+284 become
            ' Infinity here.
            amount *= 1.0E+24
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Microhertz" Then
            amount *= 1.0E+21
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Millichertz" Then
            ' 1.0E+15, the same as the Hertz target, since Hertz to Millichertz is a pass-through.
            amount *= 1.0E+15
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Centihertz" Then
            ' 1.0E+17 and the 1.0E+16 below are the Hertz factor times 100 and times 10.
            amount *= 1.0E+17
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Petahertz" And secondConv = "Decihertz" Then
            amount *= 1.0E+16
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' An unmatched target leaves output as String.Empty.
        Return output
' Example: 2 to Gigahertz gives 2 × 1000 = 2000.
Terahertz:
        If firstConv = "Terahertz" And secondConv = "Terahertz" Then
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Hertz" Then
            ' 1.0E+12 is the reciprocal of the Hertz-to-Terahertz 1.0E-12. Example: 0.5 becomes
            ' 5.0E+11.
            amount *= 1.0E+12
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Radial" Then
            amount *= 1.0E+12
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Radial/Second" Then
            ' 6.2831853072E+12 is 1.0E+12 × 6.2831853072.
            amount *= 6.2831853072E+12
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Radial/Minute" Then
            ' 3.7699111843E+14 is 1.0E+12 × 376.99111843.
            amount *= 3.7699111843E+14
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Angular Frequency" Then
            ' 3.6E+14 is 1.0E+12 × 360. Example: 0.5 becomes 1.8E+14.
            amount *= 3.6E+14
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Revolutions per sec." Then
            ' The Revolutions per sec. section multiplies by 1.0E-12 for the reverse pair, so the
            ' two cancel.
            amount *= 1.0E+12
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Revolutions per min." Then
            ' 6.0E+13 is 1.0E+12 × 60.
            amount *= 6.0E+13
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Petahertz" Then
            amount *= 0.001
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Gigahertz" Then
            amount *= 1000
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Megahertz" Then
            amount *= 1.0E+06
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Kilohertz" Then
            ' 1.0E+09 turns 0.003 Terahertz into about 3.0E+06 Kilohertz.
            amount *= 1.0E+09
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Millihertz" Then
            amount *= 1.0E+15
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Nanohertz" Then
            ' 1.0E+21 means amounts above about 1.797E+287 overflow to Infinity.
            amount *= 1.0E+21
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Microhertz" Then
            amount *= 1.0E+18
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Millichertz" Then
            ' 1.0E+12, the same as the Hertz target.
            amount *= 1.0E+12
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Centihertz" Then
            ' 1.0E+14 and the 1.0E+13 below are the Hertz factor times 100 and times 10.
            amount *= 1.0E+14
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Terahertz" And secondConv = "Decihertz" Then
            amount *= 1.0E+13
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' Returns String.Empty when no target test matched.
        Return output
' Most factors here are the Hertz-section factor for the same target multiplied by 1.0E+09.
' Example: Radial/Second uses 6.2831853072E+09 here and 6.2831853072 there.
Gigahertz:
        If firstConv = "Gigahertz" And secondConv = "Gigahertz" Then
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Hertz" Then
            ' The reciprocal of the 1.0E-09 used for Hertz to Gigahertz. Example: 4.5 × 1.0E+09 =
            ' 4.5E+09.
            amount *= 1.0E+09
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Radial" Then
            ' Same 1.0E+09 as the Hertz target.
            amount *= 1.0E+09
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Radial/Second" Then
            amount *= 6.2831853072E+09
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Radial/Minute" Then
            ' 3.7699111843E+11 is 1.0E+09 × 376.99111843.
            amount *= 3.7699111843E+11
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Angular Frequency" Then
            ' 3.6E+11 is 1.0E+09 × 360. Example: 0.5 becomes 1.8E+11.
            amount *= 3.6E+11
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Revolutions per sec." Then
            amount *= 1.0E+09
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Revolutions per min." Then
            ' 6.0E+10 is 1.0E+09 × 60.
            amount *= 6.0E+10
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Petahertz" Then
            ' 1.0E-06 turns 500 Gigahertz into about 0.0005 Petahertz.
            amount *= 1.0E-06
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Terahertz" Then
            ' 0.001 reverses the Terahertz section's ×1000 for Terahertz to Gigahertz.
            amount *= 0.001
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Megahertz" Then
            ' 1000 turns 2.4 Gigahertz into about 2400 Megahertz.
            amount *= 1000
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Kilohertz" Then
            amount *= 1.0E+06
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Millihertz" Then
            amount *= 1.0E+12
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Nanohertz" Then
            ' 1.0E+18 means amounts above about 1.797E+290 overflow to Infinity.
            amount *= 1.0E+18
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Microhertz" Then
            amount *= 1.0E+15
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Millichertz" Then
            ' 1.0E+09, the same as the Hertz target.
            amount *= 1.0E+09
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Centihertz" Then
            ' 1.0E+11 and the 1.0E+10 below are the Hertz factor times 100 and times 10.
            amount *= 1.0E+11
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Gigahertz" And secondConv = "Decihertz" Then
            amount *= 1.0E+10
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' A Gigahertz source with an unmatched target returns String.Empty.
        Return output
' 1.0E+06 is 1 / 1.0E-06, the reciprocal of the Hertz-to-Megahertz factor.
' Example: 1.0E-06 Megahertz to Hertz gives about 1.
Megahertz:
        If firstConv = "Megahertz" And secondConv = "Megahertz" Then
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Hertz" Then
            amount *= 1.0E+06
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Radial" Then
            ' Same 1.0E+06 as the Hertz target.
            amount *= 1.0E+06
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Radial/Second" Then
            ' Example: 2 × 6.2831853072E+06 = 12566370.6144.
            amount *= 6.2831853072E+06
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Radial/Minute" Then
            ' 3.7699111843E+08 is 1.0E+06 × 376.99111843, so 1 Megahertz becomes 376991118.43.
            amount *= 3.7699111843E+08
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Angular Frequency" Then
            ' 3.6E+08 is 1.0E+06 × 360.
            amount *= 3.6E+08
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Revolutions per sec." Then
            amount *= 1.0E+06
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Revolutions per min." Then
            ' 6.0E+07 is 1.0E+06 × 60. Example: 0.5 becomes 3.0E+07.
            amount *= 6.0E+07
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Petahertz" Then
            ' 1.0E-09 turns 2000 Megahertz into about 2.0E-06 Petahertz.
            amount *= 1.0E-09
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Terahertz" Then
            amount *= 1.0E-06
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Gigahertz" Then
            ' 0.001 reverses the Gigahertz section's ×1000 for Gigahertz to Megahertz.
            amount *= 0.001
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Kilohertz" Then
            ' Example: 60 × 1000 = 60000.
            amount *= 1000
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Millihertz" Then
            amount *= 1.0E+09
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Nanohertz" Then
            ' 1.0E+15 turns 2 Megahertz into 2.0E+15 Nanohertz.
            amount *= 1.0E+15
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Microhertz" Then
            amount *= 1.0E+12
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Millichertz" Then
            ' 1.0E+06, the same as the Hertz target.
            amount *= 1.0E+06
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Centihertz" Then
            ' 1.0E+08 and the 1.0E+07 below are the Hertz factor times 100 and times 10.
            amount *= 1.0E+08
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Megahertz" And secondConv = "Decihertz" Then
            amount *= 1.0E+07
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' Returns String.Empty for an unmatched target.
        Return output
' 1000 is 1 / 0.001, the reciprocal of the Hertz-to-Kilohertz factor.
' Example: 0.001 Kilohertz to Hertz gives about 1.
Kilohertz:
        If firstConv = "Kilohertz" And secondConv = "Kilohertz" Then
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Hertz" Then
            amount *= 1000
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Radial" Then
            ' Same 1000 as the Hertz target.
            amount *= 1000
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Radial/Second" Then
            ' Example: 2 × 6283.1853072 = 12566.3706144.
            amount *= 6283.1853072
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Radial/Minute" Then
            ' 376991.11843 is 1000 × 376.99111843.
            amount *= 376991.11843
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Angular Frequency" Then
            ' 360000 is 1000 × 360. Example: 0.5 becomes 180000.
            amount *= 360000
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Revolutions per sec." Then
            amount *= 1000
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Revolutions per min." Then
            ' 60000 is 1000 × 60. Example: 0.02 Kilohertz becomes about 1200.
            amount *= 60000
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Petahertz" Then
            ' 1.0E-12 turns 5000 Kilohertz into about 5.0E-09 Petahertz.
            amount *= 1.0E-12
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Terahertz" Then
            amount *= 1.0E-09
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Gigahertz" Then
            amount *= 1.0E-06
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Megahertz" Then
            ' Example: 10 × 0.001 = 0.01.
            amount *= 0.001
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Millihertz" Then
            ' 1.0E+06 turns 0.5 Kilohertz into 500000 Millihertz.
            amount *= 1.0E+06
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Nanohertz" Then
            amount *= 1.0E+12
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Microhertz" Then
            amount *= 1.0E+09
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Millichertz" Then
            ' 1000, the same as the Hertz target.
            amount *= 1000
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Centihertz" Then
            ' 100000 and the 10000 below are 1000 × 100 and 1000 × 10. Example: 0.5 becomes 50000.
            amount *= 100000
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Kilohertz" And secondConv = "Decihertz" Then
            amount *= 10000
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' Returns String.Empty when no target matched.
        Return output
' 0.001 is 1 / 1000, the reciprocal of the Hertz-to-Millihertz factor.
' Example: 1000 Millihertz to Hertz gives about 1.
Millihertz:
        If firstConv = "Millihertz" And secondConv = "Millihertz" Then
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Hertz" Then
            amount *= 0.001
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Radial" Then
            ' Same 0.001 as the Hertz target.
            amount *= 0.001
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Radial/Second" Then
            ' Example: 1 × 0.0062831853072 = 0.0062831853072.
            amount *= 0.0062831853072
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Radial/Minute" Then
            ' 0.37699111843 is 376.99111843 / 1000. Example: 100 becomes 37.699111843.
            amount *= 0.37699111843
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Angular Frequency" Then
            ' 0.36 turns 500 Millihertz into about 180.
            amount *= 0.36
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Revolutions per sec." Then
            amount *= 0.001
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Revolutions per min." Then
            ' 0.06 turns 1000 Millihertz into about 60 Revolutions per min.
            amount *= 0.06
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Petahertz" Then
            ' 1.0E-18 is the Hertz-to-Petahertz factor times 0.001.
            amount *= 1.0E-18
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Terahertz" Then
            amount *= 1.0E-15
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Gigahertz" Then
            amount *= 1.0E-12
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Megahertz" Then
            amount *= 1.0E-09
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Kilohertz" Then
            ' Example: 2 × 1.0E-06 = 2E-06.
            amount *= 1.0E-06
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Nanohertz" Then
            ' 1.0E+06 turns 3 Millihertz into 3.0E+06 Nanohertz.
            amount *= 1.0E+06
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Microhertz" Then
            ' 1000 turns 0.5 Millihertz into 500 Microhertz, the reverse of the Microhertz
            ' section's 0.001.
            amount *= 1000
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Millichertz" Then
            ' 0.001 matches the Hertz target, since Hertz to Millichertz applies no factor.
            amount *= 0.001
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Centihertz" Then
            ' 0.1 and the 0.01 below are 100 / 1000 and 10 / 1000. Example: 50 Millihertz becomes
            ' about 5.
            amount *= 0.1
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Millihertz" And secondConv = "Decihertz" Then
            amount *= 0.01
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' Returns String.Empty for an unmatched target.
        Return output
' 1.0E-09 is 1 / 1.0E+09, the reciprocal of the Hertz-to-Nanohertz factor. Example:
' 7200 Nanohertz to Hertz gives 7.2E-06.
Nanohertz:
        If firstConv = "Nanohertz" And secondConv = "Nanohertz" Then
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Hertz" Then
            amount *= 1.0E-09
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Radial" Then
            ' Same 1.0E-09 as the Hertz target.
            amount *= 1.0E-09
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Radial/Second" Then
            ' Example: 3 × 6.2831853072E-09 = 1.88495559216E-08.
            amount *= 6.2831853072E-09
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Radial/Minute" Then
            ' 3.7699111843E-07 is 376.99111843 × 1.0E-09.
            amount *= 3.7699111843E-07
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Angular Frequency" Then
            ' 3.6E-07 turns 1.0E+09 Nanohertz into about 360.
            amount *= 3.6E-07
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Revolutions per sec." Then
            amount *= 1.0E-09
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Revolutions per min." Then
            ' 6.0E-08 is 60 × 1.0E-09.
            amount *= 6.0E-08
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Petahertz" Then
            ' 1.0E-24 is the smallest factor in Convert. 1.0E-300 × 1.0E-24 falls below the
            ' smallest Double subnormal, about 4.9E-324, so the result becomes 0.
            amount *= 1.0E-24
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Terahertz" Then
            amount *= 1.0E-21
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Gigahertz" Then
            amount *= 1.0E-18
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Megahertz" Then
            ' Example: 2 × 1.0E-15 = 2E-15.
            amount *= 1.0E-15
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Kilohertz" Then
            amount *= 1.0E-12
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Millihertz" Then
            amount *= 1.0E-06
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Microhertz" Then
            ' 0.001 turns 2500 Nanohertz into about 2.5 Microhertz.
            amount *= 0.001
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Millichertz" Then
            ' 1.0E-09, the same as the Hertz target.
            amount *= 1.0E-09
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Centihertz" Then
            ' 1.0E-07 and the 1.0E-08 below are the Hertz factor times 100 and times 10.
            amount *= 1.0E-07
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Nanohertz" And secondConv = "Decihertz" Then
            amount *= 1.0E-08
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' An unmatched target returns String.Empty.
        Return output
' 1.0E-06 is 1 / 1.0E+06, the reciprocal of the Hertz-to-Microhertz factor.
' Example: 120 Microhertz to Hertz gives 0.00012.
Microhertz:
        If firstConv = "Microhertz" And secondConv = "Microhertz" Then
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Hertz" Then
            amount *= 1.0E-06
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Radial" Then
            ' Same 1.0E-06 as the Hertz target.
            amount *= 1.0E-06
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Radial/Second" Then
            ' 6.2831853072E-06 is 6.2831853072 × 1.0E-06.
            amount *= 6.2831853072E-06
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Radial/Minute" Then
            ' 0.00037699111843 is 376.99111843 × 1.0E-06.
            amount *= 0.00037699111843
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Angular Frequency" Then
            ' 0.00036 is 360 × 1.0E-06. Example: 5.0E+05 becomes about 180.
            amount *= 0.00036
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Revolutions per sec." Then
            amount *= 1.0E-06
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Revolutions per min." Then
            ' 6.0E-05 turns 1.0E+06 Microhertz into about 60.
            amount *= 6.0E-05
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Petahertz" Then
            ' 1.0E-21 is 1.0E-15 × 1.0E-06.
            amount *= 1.0E-21
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Terahertz" Then
            amount *= 1.0E-18
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Gigahertz" Then
            amount *= 1.0E-15
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Megahertz" Then
            amount *= 1.0E-12
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Kilohertz" Then
            amount *= 1.0E-09
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Millihertz" Then
            ' 0.001 turns 4000 Microhertz into about 4 Millihertz.
            amount *= 0.001
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Nanohertz" Then
            ' 1000 reverses the Nanohertz section's 0.001 for Nanohertz to Microhertz.
            amount *= 1000
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Millichertz" Then
            ' 1.0E-06, the same as the Hertz target.
            amount *= 1.0E-06
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Centihertz" Then
            ' Microhertz to Centihertz multiplies by 0.0001. The Centihertz section multiplies by
            ' 10000 for the reverse pair.
            amount *= 0.0001
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Microhertz" And secondConv = "Decihertz" Then
            ' 1.0E-05 turns 1.0E+05 Microhertz into about 1 Decihertz.
            amount *= 1.0E-05
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' Returns String.Empty for an unmatched target.
        Return output
' This section repeats the Hertz section's factors target for target. Hertz and Radial
' targets pass the amount through unchanged.
Millichertz:
        If firstConv = "Millichertz" And secondConv = "Millichertz" Then
            ' Same unit on both sides, so no factor is applied.
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Hertz" Then
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Radial" Then
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Radial/Second" Then
            ' Same 6.2831853072 as from a Hertz source.
            amount *= 6.2831853072
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Radial/Minute" Then
            amount *= 376.99111843
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Angular Frequency" Then
            ' 360 turns 0.1 Millichertz into about 36.
            amount *= 360
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Revolutions per sec." Then
            amount *= 1
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Revolutions per min." Then
            ' 60 turns 2 into 120.
            amount *= 60
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Petahertz" Then
            amount *= 1.0E-15
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Terahertz" Then
            amount *= 1.0E-12
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Gigahertz" Then
            amount *= 1.0E-09
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Megahertz" Then
            ' Example: 2 × 1.0E-06 = 2E-06.
            amount *= 1.0E-06
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Kilohertz" Then
            amount *= 0.001
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Millihertz" Then
            ' 1000 turns 0.004 Millichertz into about 4 Millihertz.
            amount *= 1000
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Nanohertz" Then
            ' 1.0E+09, as for a Hertz source.
            amount *= 1.0E+09
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Microhertz" Then
            amount *= 1.0E+06
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Centihertz" Then
            ' 100 and the 10 below match the Hertz section.
            amount *= 100
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Millichertz" And secondConv = "Decihertz" Then
            amount *= 10
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' An unmatched target returns String.Empty.
        Return output
' This section repeats the Microhertz section's factors times 10000 target for target, apart from
' the Microhertz target. Keep the two in step when a factor changes.
Centihertz:
        If firstConv = "Centihertz" And secondConv = "Centihertz" Then
            output = FormatOutput(amount, "Centihertz", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Hertz" Then
            ' 0.01 is the reciprocal of the Hertz-to-Centihertz factor of 100. Example: 250
            ' becomes about 2.5.
            amount *= 0.01
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Radial" Then
            amount *= 0.01
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Radial/Second" Then
            ' Example: 0.5 × 0.062831853072 = 0.031415926536.
            amount *= 0.062831853072
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Radial/Minute" Then
            ' 3.7699111843 is 376.99111843 / 100.
            amount *= 3.7699111843
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Angular Frequency" Then
            ' 3.6 turns 50 Centihertz into about 180.
            amount *= 3.6
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Revolutions per sec." Then
            amount *= 0.01
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Revolutions per min." Then
            ' 0.6 turns 100 Centihertz into about 60.
            amount *= 0.6
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Petahertz" Then
            ' 1.0E-17 is 1.0E-15 / 100.
            amount *= 1.0E-17
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Terahertz" Then
            amount *= 1.0E-14
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Gigahertz" Then
            amount *= 1.0E-11
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Megahertz" Then
            amount *= 1.0E-08
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Kilohertz" Then
            amount *= 1.0E-05
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Millihertz" Then
            ' 10 turns 3 Centihertz into 30 Millihertz.
            amount *= 10
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Nanohertz" Then
            ' 1.0E+07 is 1.0E+09 / 100.
            amount *= 1.0E+07
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Microhertz" Then
            amount *= 10000
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Millichertz" Then
            ' 0.01, the same as the Hertz target.
            amount *= 0.01
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Centihertz" And secondConv = "Decihertz" Then
            ' 0.1 turns 20 Centihertz into about 2 Decihertz.
            amount *= 0.1
            output = FormatOutput(amount, "Decihertz", True)
        End If
        ' Returns String.Empty when no target matched.
        Return output
' Factors here reach 1.0E+08. Any amount above about 1.797E+300
' overflows to Infinity for that target, because Double.MaxValue is about 1.797E+308. Example: 2
' to Hertz gives 0.2.
Decihertz:
        If firstConv = "Decihertz" And secondConv = "Decihertz" Then
            output = FormatOutput(amount, "Decihertz", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Hertz" Then
            ' 0.1 and the 10 in the Hertz section are reciprocal, so a round trip returns
            ' the starting amount.
            amount *= 0.1
            output = FormatOutput(amount, "Hertz", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Radial" Then
            ' Same 0.1 as the Hertz target.
            amount *= 0.1
            output = FormatOutput(amount, "Radial", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Radial/Second" Then
            ' 0.62831853072 is 6.2831853072 / 10.
            amount *= 0.62831853072
            output = FormatOutput(amount, "Radial/Second", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Radial/Minute" Then
            ' 37.699111843 turns 2 Decihertz into 75.398223686.
            amount *= 37.699111843
            output = FormatOutput(amount, "Radial/Minute", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Angular Frequency" Then
            ' 36 is 360 / 10. Example: 5 becomes 180.
            amount *= 36
            output = FormatOutput(amount, "Angular Frequency", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Revolutions per sec." Then
            ' Example: 40 × 0.1 = 4.
            amount *= 0.1
            output = FormatOutput(amount, "Revolutions per sec.", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Revolutions per min." Then
            ' 6 is 60 / 10. Example: 10 becomes 60.
            amount *= 6
            output = FormatOutput(amount, "Revolutions per min.", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Petahertz" Then
            ' 1.0E-16 is 1.0E-15 / 10.
            amount *= 1.0E-16
            output = FormatOutput(amount, "Petahertz", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Terahertz" Then
            amount *= 1.0E-13
            output = FormatOutput(amount, "Terahertz", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Gigahertz" Then
            amount *= 1.0E-10
            output = FormatOutput(amount, "Gigahertz", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Megahertz" Then
            amount *= 1.0E-07
            output = FormatOutput(amount, "Megahertz", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Kilohertz" Then
            ' 0.0001 turns 5000 Decihertz into about 0.5 Kilohertz.
            amount *= 0.0001
            output = FormatOutput(amount, "Kilohertz", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Millihertz" Then
            ' 100 turns 0.3 Decihertz into about 30 Millihertz.
            amount *= 100
            output = FormatOutput(amount, "Millihertz", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Nanohertz" Then
            amount *= 1.0E+08
            output = FormatOutput(amount, "Nanohertz", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Microhertz" Then
            ' 100000 turns 2 Decihertz into 200000 Microhertz.
            amount *= 100000
            output = FormatOutput(amount, "Microhertz", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Millichertz" Then
            ' 0.1, the same as the Hertz target.
            amount *= 0.1
            output = FormatOutput(amount, "Millichertz", True)
        ElseIf firstConv = "Decihertz" And secondConv = "Centihertz" Then
            ' 10 reverses the Centihertz section's 0.1 for Centihertz to Decihertz.
            amount *= 10
            output = FormatOutput(amount, "Centihertz", True)
        End If
        ' A target name with no matching ElseIf in this section, Angular Frequency being the only
        ' one left, still reaches this Return with output as String.Empty.
        Return output
    End Function

End Class
