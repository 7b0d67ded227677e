' Converts an amount of capacitance from one named unit to another and returns the result as text
' built by the inherited FormatOutput helper. A Select Case on the source unit name jumps with
' GoTo to a labelled block for that unit. Each block is an If/ElseIf chain on the target unit name
' that multiplies amount by one fixed factor and hands the product to FormatOutput. Every block
' ends in its own Return, so control never runs from one label into the next. A source or target
' name that no branch tests for leaves result as the empty string it started with.
Imports ConversionLibrary

Partial Public Class Capacitance
    Inherits ConversionLib
    ''' <summary>
    ''' Shared, so it is called on the class without an instance. Overloads lets it sit beside any
    ''' other Convert of the same name in ConversionLib, or in other parts of this partial class,
    ''' told apart by signature. amount is passed ByVal, so the in-place scaling below changes only
    ''' the local copy and never the caller's variable. Both unit names must be spelled exactly as
    ''' the Case labels and branch tests write them, including "Guassian", "Coulomb/volt" and
    ''' "Second/ohm", or no branch matches.
    ''' </summary>
    Public Overloads Shared Function Convert(ByVal amount As Double, ByVal firstConv As String, ByVal secondConv As String) As String
        ' Starts as "" so that any pair with no matching branch returns an empty string rather
        ' than Nothing. This covers a misspelled source, a misspelled target, or a target missing
        ' from the source's block. A caller can test for the empty string to tell an unsupported
        ' pair from a real result.
        Dim result As String = ""

        ' Dispatches on the source unit only; the target is resolved inside each labelled block.
        ' Matching is ordinary string equality under the project's Option Compare setting. With
        ' the default binary comparison, "microfarad" in lower case matches no Case, and neither
        ' does a name with trailing spaces.
        Select Case firstConv
            ' This Case has no GoTo. Leaving the Select drops straight into the first If chain
            ' below, which handles Abfarad as the source. A source name that matches no Case takes
            ' the same path. It then finds no branch whose firstConv test succeeds, so it returns
            ' "".
            Case "Abfarad"
                'decode abfarad
            Case "Centifarad"
                'decode centifarad
                GoTo ctf
            ' Each Case after Abfarad must jump past the Abfarad chain. Without its GoTo, a unit
            ' would fall into that chain, fail every firstConv = "Abfarad" test and come back as
            ' "".
            Case "Coulomb/volt"
                'decode c/v
                GoTo cov
            ' Label names are short forms unrelated to the Case text. Renaming a label means
            ' changing both the label line and its GoTo, or the project will not compile.
            Case "Decifarad"
                'decode df
                GoTo df
            Case "Dekafarad"
                'decode dkf
                GoTo dkf
            Case "Electromagnetic unit"
                'decode emu
                GoTo emu
            ' Electrostatic unit, Guassian and Statfarad each have their own block. Those three
            ' blocks use the same factor for every target, so a change to one factor has two
            ' counterparts.
            Case "Electrostatic unit"
                'decode esu
                GoTo esu
            Case "Farad SI"
                'decode fsi
                GoTo fsi
            Case "Farad Int"
                'decode fint
                GoTo fint
            ' The key is spelled "Guassian" here and in every block's target test. Changing the
            ' spelling in only some places would make the unit unreachable as a source, or as a
            ' target from the blocks not updated.
            Case "Guassian"
                'decode gaussian
                GoTo gauss
            Case "Gigafarad"
                'decode gigaf
                GoTo gigaf
            Case "Hectofarad"
                'decode hectof
                GoTo hectof
            Case "Jar"
                'decode jar
                GoTo jar
            Case "Kilofarad"
                'decode kilof
                GoTo kilof
            Case "Megafarad"
                'decode megaf
                GoTo megaf
            Case "Microfarad"
                'decode microf
                GoTo microf
            Case "Millifarad"
                'decode millif
                GoTo millif
            Case "Nanofarad"
                'decode nanof
                GoTo nanof
            Case "Picofarad"
                'decode picof
                GoTo picof
            ' Puff and Picofarad have separate blocks whose factors agree target by target. Each
            ' block also treats the other unit as a pass-through with no scaling.
            Case "Puff"
                'decode puff
                GoTo puff
            ' The label for Second/ohm is sorem. Its block shares every factor with the Farad SI
            ' and Coulomb/volt blocks, and treats those two units as pass-through targets.
            Case "Second/ohm"
                'decode sorem
                GoTo sorem
            Case "Statfarad"
                'decode statf
                GoTo statf
            ' The label is spelled terraf while the key and the target tests use "Terafarad". Only
            ' the key text matters to callers.
            Case "Terafarad"
                'decode terraf
                GoTo terraf
        End Select

        'The following code will decode the abfarad conversions
        If firstConv = "Abfarad" And secondConv = "Abfarad" Then
            ' Same-unit branch: amount passes through unscaled. For example, 3 Abfarad gives
            ' FormatOutput(3, "Abfarad", True).
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Centifarad" Then
            ' Scales by 1E+11, so 2 Abfarad becomes 200000000000 before formatting. Every factor
            ' in this chain is a literal Double, so results carry ordinary binary floating-point
            ' rounding.
            amount *= 100000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt uses the factor 1E+9, and so do the Farad SI and Second/ohm branches in
            ' this chain. Those three targets therefore produce the same number and differ only in
            ' the label passed on.
            amount *= 1000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Decifarad" Then
            amount *= 10000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Dekafarad" Then
            amount *= 100000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Electromagnetic unit" Then
            ' Electromagnetic unit as a target receives amount unchanged. The Electromagnetic unit
            ' block likewise passes Abfarad through unscaled, so a round trip between the two
            ' returns the input.
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad share this factor, about 8.99E+20 as a
            ' Double. The product exceeds Double.MaxValue and becomes positive infinity only for
            ' amounts above roughly 2E+287. Double multiplication does not throw, so FormatOutput
            ' receives that infinity as it is.
            amount *= 898755224010000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Farad SI" Then
            amount *= 1000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Farad Int" Then
            ' A non-round factor, so round input gives a non-round result: 1 Abfarad yields
            ' 1000490240.2. In this chain the label passed on is secondConv itself, "Farad Int".
            amount *= 1000490240.2
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Guassian" Then
            amount *= 898755224010000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Gigafarad" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Hectofarad" Then
            amount *= 10000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Jar" Then
            ' The Jar factor is written in exponent form; 2 Abfarad becomes 1.80000000002E+18.
            amount *= 9.0000000001E+17
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Kilofarad" Then
            ' Kilofarad scales by 1E+6 and Megafarad by 1E+3, so 0.5 Abfarad gives 500000 and 500
            ' respectively.
            amount *= 1000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Megafarad" Then
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Microfarad" Then
            ' Microfarad scales by 1E+15 and Millifarad by 1E+12. For example, 2E-15 Abfarad
            ' becomes 2 Microfarad.
            amount *= 1000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Millifarad" Then
            amount *= 1000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Nanofarad" Then
            amount *= 1000000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Picofarad" Then
            ' Picofarad and Puff use the same 1E+21 factor. A value that large is not exactly
            ' representable as a Double, so the product is the nearest Double, not an exact power
            ' of ten.
            amount *= 1000000000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Puff" Then
            amount *= 1000000000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Second/ohm" Then
            amount *= 1000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Statfarad" Then
            amount *= 898755224010000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Abfarad" And secondConv = "Terafarad" Then
            ' This is the only target in this chain with a factor below one: 5 Abfarad becomes
            ' 0.005.
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Abfarad path and the unmatched-source path. Each block has its own Return like
        ' this one, so the labelled blocks below are reached only through their GoTo.
        Return result

' Reached only from the "Centifarad" Case, so the firstConv half of every test below is always
' true and secondConv alone picks the branch. The tests use And rather than AndAlso, so both
' string comparisons run on every branch tried until one matches.
ctf:
        'centifarad conversions
        If firstConv = "Centifarad" And secondConv = "Centifarad" Then
            ' Same-unit branch: amount is formatted unscaled under the target's own name.
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Abfarad" Then
            ' Abfarad and Electromagnetic unit both scale by 1E-11, so 4 Centifarad gives 4E-11
            ' for either.
            amount *= 0.00000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt, Second/ohm and Farad SI all scale by 0.01 in this chain: 250
            ' Centifarad becomes 2.5.
            amount *= 0.01
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Decifarad" Then
            ' Decifarad 0.1, Dekafarad 0.001 and Hectofarad 0.0001 follow the prefix steps; 30
            ' Centifarad gives 3, 0.03 and 0.003.
            amount *= 0.1
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Dekafarad" Then
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Electromagnetic unit" Then
            amount *= 0.00000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Electrostatic unit" Then
            ' The shared Electrostatic unit, Guassian and Statfarad factor in this chain is
            ' 8987552240.1; 2 Centifarad becomes 17975104480.2.
            amount *= 8987552240.1
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Farad SI" Then
            amount *= 0.01
            ' The Farad SI branch passes the literal label "F" instead of secondConv, so
            ' FormatOutput receives "F" as the unit text. Every block from this one onward does
            ' the same for the Farad SI target.
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Centifarad" And secondConv = "Farad Int" Then
            amount *= 0.010004902402
            ' The Farad Int branch passes "Farad (International)" as the label rather than
            ' secondConv. This applies in this block and every later one. With factor
            ' 0.010004902402, 100 Centifarad gives 1.0004902402.
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Centifarad" And secondConv = "Guassian" Then
            amount *= 8987552240.1
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Gigafarad" Then
            amount *= 0.00000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Hectofarad" Then
            amount *= 0.0001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Jar" Then
            ' Jar scales by 9000000.0001, so 1 Centifarad yields 9000000.0001.
            amount *= 9000000.0001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Kilofarad" Then
            amount *= 0.00001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Megafarad" Then
            amount *= 0.00000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Microfarad" Then
            ' Microfarad scales by 10000; 0.47 Centifarad becomes 4700.
            amount *= 10000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Millifarad" Then
            ' Millifarad scales by 10 and Nanofarad by 1E+7; 0.3 Centifarad gives 3 and 3000000.
            amount *= 10.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Nanofarad" Then
            amount *= 10000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Picofarad" Then
            ' Picofarad and Puff both scale by 1E+10 in this chain.
            amount *= 10000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Puff" Then
            amount *= 10000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Second/ohm" Then
            amount *= 0.01
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Statfarad" Then
            amount *= 8987552240.1
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Centifarad" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1E-14, the smallest factor in this chain.
            amount *= 0.00000000000001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Centifarad path; the result is whatever the matched branch set, or "" if
        ' secondConv matched nothing.
        Return result

' Entered only from the "Coulomb/volt" Case. Its factors match the Farad SI and Second/ohm blocks
' target for target, so an edit here usually has two counterparts.
cov:
        'coulomb/volt conversions
        If firstConv = "Coulomb/volt" And secondConv = "Coulomb/volt" Then
            ' Same-unit branch with no scaling.
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad all scale by 1E-9 here; 3 Coulomb/volt
            ' becomes 3E-9.
            amount *= 0.000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Centifarad" Then
            ' Centifarad 100, Decifarad 10, Dekafarad 0.1 and Hectofarad 0.01: 5 Coulomb/volt
            ' gives 500, 50, 0.5 and 0.05.
            amount *= 100.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Decifarad" Then
            amount *= 10.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Dekafarad" Then
            amount *= 0.1
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Electromagnetic unit" Then
            amount *= 0.000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad scale by 898755224010.0; 2 Coulomb/volt
            ' becomes 1797510448020.
            amount *= 898755224010.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Farad SI" Then
            ' Farad SI takes amount unscaled but with the label "F": 2 Coulomb/volt gives
            ' FormatOutput(2, "F", True).
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Farad Int" Then
            ' Farad Int scales by 1.0004902402, so 10 Coulomb/volt becomes 10.004902402.
            amount *= 1.0004902402
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Guassian" Then
            amount *= 898755224010.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Gigafarad" Then
            amount *= 0.000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Hectofarad" Then
            amount *= 0.01
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Jar" Then
            ' Jar scales by 900000000.01; 2 Coulomb/volt gives 1800000000.02.
            amount *= 900000000.01
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Kilofarad" Then
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Megafarad" Then
            amount *= 0.000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Microfarad" Then
            ' Microfarad scales by 1E+6: 0.000001 Coulomb/volt becomes 1.
            amount *= 1000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Millifarad" Then
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Nanofarad" Then
            amount *= 1000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Picofarad" Then
            ' Picofarad and Puff both scale by 1E+12.
            amount *= 1000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Puff" Then
            amount *= 1000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Second/ohm" Then
            ' Second/ohm receives amount unchanged.
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Statfarad" Then
            amount *= 898755224010.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Coulomb/volt" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1E-12.
            amount *= 0.000000000001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Coulomb/volt path.
        Return result

' Entered only from the "Decifarad" Case; secondConv alone chooses the branch.
df:
        'decifarad conversions
        If firstConv = "Decifarad" And secondConv = "Decifarad" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Abfarad" Then
            ' Abfarad and Electromagnetic unit scale by 1E-10; 5 Decifarad becomes 5E-10.
            amount *= 0.0000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Centifarad" Then
            ' Centifarad scales by 10: 7 Decifarad becomes 70.
            amount *= 10.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt, Farad SI and Second/ohm share 0.1; 7 Decifarad gives 0.7 under each
            ' label.
            amount *= 0.1
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Dekafarad" Then
            amount *= 0.01
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Electromagnetic unit" Then
            amount *= 0.0000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad scale by 89875522401.0; 2 Decifarad gives
            ' 179751044802.
            amount *= 89875522401.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Farad SI" Then
            amount *= 0.1
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Decifarad" And secondConv = "Farad Int" Then
            ' Farad Int scales by 0.10004902402 and uses the "Farad (International)" label; 10
            ' Decifarad gives 1.0004902402.
            amount *= 0.10004902402
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Decifarad" And secondConv = "Guassian" Then
            amount *= 89875522401.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Gigafarad" Then
            amount *= 0.0000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Hectofarad" Then
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Jar" Then
            ' Jar scales by 90000000.001; 1 Decifarad yields 90000000.001.
            amount *= 90000000.001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Kilofarad" Then
            amount *= 0.0001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Megafarad" Then
            amount *= 0.0000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Microfarad" Then
            ' Microfarad scales by 1E+5 and Millifarad by 100; 0.02 Decifarad gives 2000 and 2.
            amount *= 100000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Millifarad" Then
            amount *= 100.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Nanofarad" Then
            amount *= 100000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Picofarad" Then
            ' Picofarad and Puff both scale by 1E+11.
            amount *= 100000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Puff" Then
            amount *= 100000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Second/ohm" Then
            amount *= 0.1
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Statfarad" Then
            amount *= 89875522401.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Decifarad" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1E-13.
            amount *= 0.0000000000001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Decifarad path.
        Return result

' Entered only from the "Dekafarad" Case.
dkf:
        'dekafarad conversions
        If firstConv = "Dekafarad" And secondConv = "Dekafarad" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 1E-8 here.
            amount *= 0.00000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Centifarad" Then
            ' Centifarad 1000, Decifarad 100, and Coulomb/volt, Farad SI and Second/ohm each 10: 3
            ' Dekafarad gives 3000, 300 and 30.
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Coulomb/volt" Then
            amount *= 10.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Decifarad" Then
            amount *= 100.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Electromagnetic unit" Then
            amount *= 0.00000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Electrostatic unit" Then
            ' The shared Electrostatic unit, Guassian and Statfarad factor here is
            ' 8987552240100.0.
            amount *= 8987552240100.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Farad SI" Then
            amount *= 10.0
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Farad Int" Then
            ' Farad Int scales by 10.004902402, so 3 Dekafarad becomes 30.014707206.
            amount *= 10.004902402
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Guassian" Then
            amount *= 8987552240100.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Gigafarad" Then
            amount *= 0.00000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Hectofarad" Then
            ' Hectofarad 0.1, Kilofarad 0.01, Megafarad 0.00001: 50 Dekafarad gives 5, 0.5 and
            ' 0.0005.
            amount *= 0.1
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Jar" Then
            ' Jar scales by 9000000000.1.
            amount *= 9000000000.1
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Kilofarad" Then
            amount *= 0.01
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Megafarad" Then
            amount *= 0.00001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Microfarad" Then
            ' Microfarad scales by 1E+7 and Nanofarad by 1E+10.
            amount *= 10000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Millifarad" Then
            amount *= 10000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Nanofarad" Then
            amount *= 10000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Picofarad" Then
            ' Picofarad and Puff both scale by 1E+13.
            amount *= 10000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Puff" Then
            amount *= 10000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Second/ohm" Then
            amount *= 10.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Statfarad" Then
            amount *= 8987552240100.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Dekafarad" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1E-11.
            amount *= 0.00000000001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Dekafarad path.
        Return result

' Entered only from the "Electromagnetic unit" Case. Every factor here equals the one for the same
' target in the Abfarad and Gigafarad blocks; only the Farad SI and Farad Int labels differ from
' the Abfarad chain.
emu:
        'electromagnetic unit conversions
        If firstConv = "Electromagnetic unit" And secondConv = "Electromagnetic unit" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Abfarad" Then
            ' Abfarad receives amount unchanged, as Gigafarad does further down.
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Centifarad" Then
            ' Centifarad scales by 1E+11, Coulomb/volt by 1E+9: 2 Electromagnetic unit gives
            ' 200000000000 and 2000000000.
            amount *= 100000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Coulomb/volt" Then
            amount *= 1000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Decifarad" Then
            amount *= 10000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Dekafarad" Then
            amount *= 100000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad share the 8.98755224010E+20 factor, so
            ' amounts above about 2E+287 overflow to infinity.
            amount *= 898755224010000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Farad SI" Then
            ' Farad SI scales by 1E+9 with the label "F": 2 Electromagnetic unit becomes
            ' 2000000000.
            amount *= 1000000000.0
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Farad Int" Then
            ' Farad Int uses 1000490240.2 and the "Farad (International)" label.
            amount *= 1000490240.2
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Guassian" Then
            amount *= 898755224010000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Gigafarad" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Hectofarad" Then
            amount *= 10000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Jar" Then
            ' Jar scales by 9.0000000001E+17.
            amount *= 9.0000000001E+17
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Kilofarad" Then
            amount *= 1000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Megafarad" Then
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Microfarad" Then
            ' Microfarad 1E+15, Millifarad 1E+12, Nanofarad 1E+18: 1E-15 Electromagnetic unit
            ' gives 1, 0.001 and 1000.
            amount *= 1000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Millifarad" Then
            amount *= 1000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Nanofarad" Then
            amount *= 1000000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Picofarad" Then
            ' Picofarad and Puff both scale by 1E+21.
            amount *= 1000000000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Puff" Then
            amount *= 1000000000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Second/ohm" Then
            amount *= 1000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Statfarad" Then
            amount *= 898755224010000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electromagnetic unit" And secondConv = "Terafarad" Then
            ' Terafarad scales by 0.001; 7 Electromagnetic unit gives 0.007.
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Electromagnetic unit path.
        Return result

' Entered only from the "Electrostatic unit" Case. Its factors are identical target for target to
' the Guassian and Statfarad blocks. Most decimal targets use 1.11265 times a power of ten.
esu:
        'electrostatic unit conversions
        If firstConv = "Electrostatic unit" And secondConv = "Electrostatic unit" Then
            ' Same-unit branch with no scaling.
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 1.11265E-21; 1E+21
            ' Electrostatic unit gives about 1.11265.
            amount *= 1.11265E-21
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Centifarad" Then
            ' Centifarad 1.11265E-10, Decifarad 1.11265E-11, Dekafarad 1.11265E-13: each step of
            ' the prefix shifts the exponent by the matching power of ten.
            amount *= 1.11265E-10
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt, Farad SI and Second/ohm share 1.11265E-12.
            amount *= 1.11265E-12
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Decifarad" Then
            amount *= 1.11265E-11
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Dekafarad" Then
            amount *= 1.11265E-13
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Electromagnetic unit" Then
            amount *= 1.11265E-21
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Farad SI" Then
            ' Farad SI scales by 1.11265E-12 with the label "F": 1000 Electrostatic unit becomes
            ' 1.11265E-9.
            amount *= 1.11265E-12
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Farad Int" Then
            ' Farad Int scales by 1.1131954658E-12 and passes "Farad (International)".
            amount *= 1.1131954658E-12
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Guassian" Then
            ' Guassian receives amount unchanged, as Statfarad does below.
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Gigafarad" Then
            amount *= 1.11265E-21
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Hectofarad" Then
            amount *= 1.11265E-14
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Jar" Then
            ' Jar scales by 0.001001385: 1000 Electrostatic unit becomes 1.001385.
            amount *= 0.001001385
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Kilofarad" Then
            amount *= 1.11265E-15
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Megafarad" Then
            amount *= 1.11265E-18
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Microfarad" Then
            ' Microfarad 1.11265E-06, Millifarad 1.11265E-09, Nanofarad 0.00111265.
            amount *= 1.11265E-06
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Millifarad" Then
            amount *= 1.11265E-09
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Nanofarad" Then
            amount *= 0.00111265
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Picofarad" Then
            ' Picofarad and Puff scale by 1.11265, so 10 Electrostatic unit gives 11.1265.
            amount *= 1.11265
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Puff" Then
            amount *= 1.11265
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Second/ohm" Then
            amount *= 1.11265E-12
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Statfarad" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Electrostatic unit" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1.11265E-24, the smallest factor in the method. A product only
            ' rounds to zero once it falls below the smallest positive Double.
            amount *= 1.11265E-24
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Electrostatic unit path.
        Return result

' Entered only from the "Farad SI" Case; factors match the Coulomb/volt and Second/ohm blocks.
fsi:
        'farad si conversions
        If firstConv = "Farad SI" And secondConv = "Farad SI" Then
            ' The same-unit branch passes "F" rather than secondConv as the label, like the Farad
            ' Int self branch does with its own label.
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Farad SI" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 1E-9; 3 Farad SI gives 3E-9.
            amount *= 0.000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Centifarad" Then
            ' Centifarad 100, Decifarad 10, Dekafarad 0.1, Hectofarad 0.01: 0.5 Farad SI gives 50,
            ' 5, 0.05 and 0.005.
            amount *= 100.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt receives amount unchanged, as Second/ohm does below.
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Decifarad" Then
            amount *= 10.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Dekafarad" Then
            amount *= 0.1
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Electromagnetic unit" Then
            amount *= 0.000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad scale by 898755224010.0.
            amount *= 898755224010.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Farad Int" Then
            ' Farad Int scales by 1.0004902402: 10 Farad SI becomes 10.004902402.
            amount *= 1.0004902402
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Farad SI" And secondConv = "Guassian" Then
            amount *= 898755224010.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Gigafarad" Then
            amount *= 0.000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Hectofarad" Then
            amount *= 0.01
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Jar" Then
            ' Jar scales by 900000000.01.
            amount *= 900000000.01
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Kilofarad" Then
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Megafarad" Then
            amount *= 0.000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Microfarad" Then
            ' Microfarad scales by 1E+6: 0.0000047 Farad SI becomes 4.7.
            amount *= 1000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Millifarad" Then
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Nanofarad" Then
            ' Nanofarad scales by 1E+9, and Picofarad and Puff by 1E+12.
            amount *= 1000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Picofarad" Then
            amount *= 1000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Puff" Then
            amount *= 1000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Second/ohm" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Statfarad" Then
            amount *= 898755224010.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad SI" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1E-12.
            amount *= 0.000000000001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Farad SI path.
        Return result

' Entered only from the "Farad Int" Case. Decimal targets use 0.99951 shifted by powers of ten:
' Farad SI 0.99951, Centifarad 99.951, Microfarad 999510.
fint:
        'farad int conversions
        If firstConv = "Farad Int" And secondConv = "Farad Int" Then
            ' The same-unit branch passes "Farad (International)" as the label, not secondConv.
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Farad Int" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 0.00000000099951.
            amount *= 0.00000000099951
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Centifarad" Then
            amount *= 99.951
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt, Farad SI and Second/ohm share 0.99951: 2 Farad Int becomes 1.99902.
            amount *= 0.99951
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Decifarad" Then
            amount *= 9.9951
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Dekafarad" Then
            amount *= 0.099951
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Electromagnetic unit" Then
            amount *= 0.00000000099951
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad scale by 898314833950.0.
            amount *= 898314833950.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Farad SI" Then
            ' Farad SI scales by 0.99951 with the label "F": 1000 Farad Int becomes 999.51.
            amount *= 0.99951
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Farad Int" And secondConv = "Guassian" Then
            amount *= 898314833950.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Gigafarad" Then
            amount *= 0.00000000099951
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Hectofarad" Then
            amount *= 0.0099951
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Jar" Then
            ' Jar scales by 899559000.01.
            amount *= 899559000.01
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Kilofarad" Then
            amount *= 0.00099951
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Megafarad" Then
            amount *= 0.00000099951
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Microfarad" Then
            ' Microfarad 999510, Millifarad 999.51, Nanofarad 999510000: 0.001 Farad Int gives
            ' 999.51, 0.99951 and 999510.
            amount *= 999510.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Millifarad" Then
            amount *= 999.51
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Nanofarad" Then
            amount *= 999510000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Picofarad" Then
            ' Picofarad and Puff both scale by 999510000000.0.
            amount *= 999510000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Puff" Then
            amount *= 999510000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Second/ohm" Then
            amount *= 0.99951
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Statfarad" Then
            amount *= 898314833950.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Farad Int" And secondConv = "Terafarad" Then
            ' Terafarad scales by 9.9951E-13.
            amount *= 9.9951E-13
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Farad Int path.
        Return result

' The label gauss is entered from the "Guassian" Case. The factors below repeat the Electrostatic
' unit and Statfarad blocks exactly.
gauss:
        'gauss conversions
        If firstConv = "Guassian" And secondConv = "Guassian" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 1.11265E-21.
            amount *= 1.11265E-21
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Centifarad" Then
            amount *= 1.11265E-10
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt, Farad SI and Second/ohm share 1.11265E-12.
            amount *= 1.11265E-12
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Decifarad" Then
            amount *= 1.11265E-11
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Dekafarad" Then
            amount *= 1.11265E-13
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Electromagnetic unit" Then
            amount *= 1.11265E-21
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit receives amount unchanged, as Statfarad does below.
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Farad SI" Then
            amount *= 1.11265E-12
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Guassian" And secondConv = "Farad Int" Then
            ' Farad Int scales by 1.1131954658E-12 under the "Farad (International)" label.
            amount *= 1.1131954658E-12
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Guassian" And secondConv = "Gigafarad" Then
            amount *= 1.11265E-21
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Hectofarad" Then
            amount *= 1.11265E-14
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Jar" Then
            ' Jar scales by 0.001001385.
            amount *= 0.001001385
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Kilofarad" Then
            amount *= 1.11265E-15
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Megafarad" Then
            amount *= 1.11265E-18
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Microfarad" Then
            amount *= 1.11265E-06
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Millifarad" Then
            amount *= 1.11265E-09
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Nanofarad" Then
            ' Nanofarad scales by 0.00111265: 1000 Guassian gives 1.11265.
            amount *= 0.00111265
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Picofarad" Then
            ' Picofarad and Puff scale by 1.11265.
            amount *= 1.11265
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Puff" Then
            amount *= 1.11265
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Second/ohm" Then
            amount *= 1.11265E-12
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Statfarad" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Guassian" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1.11265E-24.
            amount *= 1.11265E-24
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Guassian path.
        Return result

' Entered only from the "Gigafarad" Case. Each factor here matches the one for the same target in
' the Abfarad and Electromagnetic unit blocks, so a change to one of these factors has
' counterparts there.
gigaf:
        'gigafarad conversions
        If firstConv = "Gigafarad" And secondConv = "Gigafarad" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Abfarad" Then
            ' Abfarad receives amount unchanged, as Electromagnetic unit does below.
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Centifarad" Then
            ' Centifarad 1E+11, Coulomb/volt 1E+9, Decifarad 1E+10, Dekafarad 1E+8.
            amount *= 100000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Coulomb/volt" Then
            amount *= 1000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Decifarad" Then
            amount *= 10000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Dekafarad" Then
            amount *= 100000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Electromagnetic unit" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad share the 8.98755224010E+20 factor.
            amount *= 898755224010000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Farad SI" Then
            amount *= 1000000000.0
            ' Farad SI scales by 1E+9 with the label "F".
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Farad Int" Then
            amount *= 1000490240.2
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Guassian" Then
            amount *= 898755224010000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Hectofarad" Then
            amount *= 10000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Jar" Then
            ' Jar scales by 9.0000000001E+17.
            amount *= 9.0000000001E+17
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Kilofarad" Then
            ' Kilofarad scales by 1E+6 and Megafarad by 1000: 2 Gigafarad gives 2000000 and 2000.
            amount *= 1000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Megafarad" Then
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Microfarad" Then
            ' Microfarad 1E+15, Millifarad 1E+12, Nanofarad 1E+18.
            amount *= 1000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Millifarad" Then
            amount *= 1000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Nanofarad" Then
            amount *= 1000000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Picofarad" Then
            ' Picofarad and Puff both scale by 1E+21.
            amount *= 1000000000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Puff" Then
            amount *= 1000000000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Second/ohm" Then
            amount *= 1000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Statfarad" Then
            amount *= 898755224010000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Gigafarad" And secondConv = "Terafarad" Then
            ' Terafarad scales by 0.001.
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Gigafarad path.
        Return result

' Entered only from the "Hectofarad" Case.
hectof:
        'hectofarad conversions
        If firstConv = "Hectofarad" And secondConv = "Hectofarad" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 1E-7.
            amount *= 0.0000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Centifarad" Then
            ' Centifarad 10000, Decifarad 1000, Dekafarad 10: 3 Hectofarad gives 30000, 3000 and
            ' 30.
            amount *= 10000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt, Farad SI and Second/ohm share 100.
            amount *= 100.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Decifarad" Then
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Dekafarad" Then
            amount *= 10.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Electromagnetic unit" Then
            amount *= 0.0000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad scale by 89875522401000.0.
            amount *= 89875522401000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Farad SI" Then
            amount *= 100.0
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Farad Int" Then
            ' Farad Int scales by 100.04902402.
            amount *= 100.04902402
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Guassian" Then
            amount *= 89875522401000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Gigafarad" Then
            amount *= 0.0000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Jar" Then
            ' Jar scales by 9.0000000001E+10.
            amount *= 9.0000000001E+10
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Kilofarad" Then
            ' Kilofarad 0.1, Megafarad 0.0001: 20 Hectofarad gives 2 and 0.002.
            amount *= 0.1
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Megafarad" Then
            amount *= 0.0001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Microfarad" Then
            ' Microfarad 1E+8, Millifarad 1E+5, Nanofarad 1E+11.
            amount *= 100000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Millifarad" Then
            amount *= 100000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Nanofarad" Then
            amount *= 100000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Picofarad" Then
            ' Picofarad and Puff both scale by 1E+14.
            amount *= 100000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Puff" Then
            amount *= 100000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Second/ohm" Then
            amount *= 100.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Statfarad" Then
            amount *= 89875522401000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Hectofarad" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1E-10.
            amount *= 0.0000000001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Hectofarad path.
        Return result

' Entered only from the "Jar" Case. Decimal targets use 1.1111111111 shifted by powers of ten, so
' results carry a tail of ones.
jar:
        'jar conversions
        If firstConv = "Jar" And secondConv = "Jar" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 1.1111111111E-18.
            amount *= 1.1111111111E-18
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Centifarad" Then
            amount *= 1.1111111111E-07
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt, Farad SI and Second/ohm share 1.1111111111E-09.
            amount *= 1.1111111111E-09
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Decifarad" Then
            amount *= 1.1111111111E-08
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Dekafarad" Then
            amount *= 1.1111111111E-10
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Electromagnetic unit" Then
            amount *= 1.1111111111E-18
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad scale by 998.61691556: 2 Jar becomes
            ' 1997.23383112.
            amount *= 998.61691556
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Farad SI" Then
            ' Farad SI uses the label "F".
            amount *= 1.1111111111E-09
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Jar" And secondConv = "Farad Int" Then
            ' Farad Int scales by 1.1116558225E-09.
            amount *= 1.1116558225E-09
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Jar" And secondConv = "Guassian" Then
            amount *= 998.61691556
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Gigafarad" Then
            amount *= 1.1111111111E-18
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Hectofarad" Then
            amount *= 1.1111111111E-11
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Kilofarad" Then
            amount *= 1.1111111111E-12
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Megafarad" Then
            amount *= 1.1111111111E-15
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Microfarad" Then
            ' Microfarad scales by 0.0011111111111 and Millifarad by 1.1111111111E-06.
            amount *= 0.0011111111111
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Millifarad" Then
            amount *= 1.1111111111E-06
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Nanofarad" Then
            ' Nanofarad scales by 1.1111111111: 9 Jar becomes 9.9999999999.
            amount *= 1.1111111111
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Picofarad" Then
            ' Picofarad and Puff scale by 1111.1111111: 9 Jar gives 9999.9999999.
            amount *= 1111.1111111
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Puff" Then
            amount *= 1111.1111111
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Second/ohm" Then
            amount *= 1.1111111111E-09
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Statfarad" Then
            amount *= 998.61691556
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Jar" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1.1111111111E-21.
            amount *= 1.1111111111E-21
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Jar path.
        Return result

' Entered only from the "Kilofarad" Case.
kilof:
        'kilofarad conversions
        If firstConv = "Kilofarad" And secondConv = "Kilofarad" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 1E-6.
            amount *= 0.000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Centifarad" Then
            ' Centifarad 1E+5, Decifarad 1E+4, Dekafarad 100, Hectofarad 10.
            amount *= 100000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt, Farad SI and Second/ohm share 1000.
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Decifarad" Then
            amount *= 10000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Dekafarad" Then
            amount *= 100.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Electromagnetic unit" Then
            amount *= 0.000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad scale by 898755224010000.0.
            amount *= 898755224010000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Farad SI" Then
            amount *= 1000.0
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Farad Int" Then
            ' Farad Int scales by 1000.4902402.
            amount *= 1000.4902402
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Guassian" Then
            amount *= 898755224010000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Gigafarad" Then
            amount *= 0.000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Hectofarad" Then
            amount *= 10.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Jar" Then
            ' Jar scales by 9.0000000001E+11.
            amount *= 9.0000000001E+11
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Megafarad" Then
            ' Megafarad scales by 0.001: 2500 Kilofarad becomes 2.5.
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Microfarad" Then
            ' Microfarad 1E+9, Millifarad 1E+6, Nanofarad 1E+12.
            amount *= 1000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Millifarad" Then
            amount *= 1000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Nanofarad" Then
            amount *= 1000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Picofarad" Then
            ' Picofarad and Puff both scale by 1E+15.
            amount *= 1000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Puff" Then
            amount *= 1000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Second/ohm" Then
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Statfarad" Then
            amount *= 898755224010000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Kilofarad" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1E-9.
            amount *= 0.000000001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Kilofarad path.
        Return result

' Entered only from the "Megafarad" Case.
megaf:
        'megafarad conversions
        If firstConv = "Megafarad" And secondConv = "Megafarad" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 0.001.
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Centifarad" Then
            amount *= 100000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt, Farad SI and Second/ohm share 1E+6.
            amount *= 1000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Decifarad" Then
            amount *= 10000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Dekafarad" Then
            amount *= 100000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Electromagnetic unit" Then
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad scale by 898755224010000000.0.
            amount *= 898755224010000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Farad SI" Then
            amount *= 1000000.0
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Megafarad" And secondConv = "Farad Int" Then
            ' Farad Int scales by 1000490.2402.
            amount *= 1000490.2402
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Megafarad" And secondConv = "Guassian" Then
            amount *= 898755224010000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Gigafarad" Then
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Hectofarad" Then
            amount *= 10000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Jar" Then
            ' Jar scales by 9.0000000001E+14.
            amount *= 9.0000000001E+14
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Kilofarad" Then
            ' Kilofarad scales by 1000: 0.25 Megafarad becomes 250.
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Microfarad" Then
            ' Microfarad 1E+12, Millifarad 1E+9, Nanofarad 1E+15.
            amount *= 1000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Millifarad" Then
            amount *= 1000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Nanofarad" Then
            amount *= 1000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Picofarad" Then
            ' Picofarad and Puff both scale by 1E+18.
            amount *= 1000000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Puff" Then
            amount *= 1000000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Second/ohm" Then
            amount *= 1000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Statfarad" Then
            amount *= 898755224010000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Megafarad" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1E-6.
            amount *= 0.000001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Megafarad path.
        Return result

' Entered only from the "Microfarad" Case.
microf:
        'microfarad conversions
        If firstConv = "Microfarad" And secondConv = "Microfarad" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 1E-15.
            amount *= 0.000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Centifarad" Then
            amount *= 0.0001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt, Farad SI and Second/ohm share 1E-6: 470 Microfarad gives 0.00047.
            amount *= 0.000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Decifarad" Then
            amount *= 0.00001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Dekafarad" Then
            amount *= 0.0000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Electromagnetic unit" Then
            amount *= 0.000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Electrostatic unit" Then
            amount *= 898755.224
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Farad SI" Then
            amount *= 0.000001
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Microfarad" And secondConv = "Farad Int" Then
            ' Farad Int scales by 1.0004902402E-06.
            amount *= 1.0004902402E-06
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Microfarad" And secondConv = "Guassian" Then
            ' Guassian scales by 898755.22401, so 1 Microfarad yields 898755.22401.
            amount *= 898755.22401
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Gigafarad" Then
            amount *= 0.000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Hectofarad" Then
            amount *= 0.00000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Jar" Then
            ' Jar scales by 900.00000001: 2 Microfarad becomes 1800.00000002.
            amount *= 900.00000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Kilofarad" Then
            amount *= 0.000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Megafarad" Then
            amount *= 0.000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Millifarad" Then
            ' Millifarad scales by 0.001: 4700 Microfarad becomes 4.7.
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Nanofarad" Then
            ' Nanofarad scales by 1000: 0.1 Microfarad becomes 100.
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Picofarad" Then
            ' Picofarad and Puff both scale by 1E+6.
            amount *= 1000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Puff" Then
            amount *= 1000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Second/ohm" Then
            amount *= 0.000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Statfarad" Then
            amount *= 898755.22401
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Microfarad" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1E-18.
            amount *= 0.000000000000000001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Microfarad path.
        Return result

' Entered only from the "Millifarad" Case.
millif:
        'millifarad conversions
        If firstConv = "Millifarad" And secondConv = "Millifarad" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 1E-12.
            amount *= 0.000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Centifarad" Then
            amount *= 0.1
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt, Farad SI and Second/ohm share 0.001.
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Decifarad" Then
            amount *= 0.01
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Dekafarad" Then
            amount *= 0.0001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Electromagnetic unit" Then
            amount *= 0.000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad scale by 898755224.01.
            amount *= 898755224.01
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Farad SI" Then
            amount *= 0.001
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Millifarad" And secondConv = "Farad Int" Then
            ' Farad Int scales by 0.0010004902402.
            amount *= 0.0010004902402
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Millifarad" And secondConv = "Guassian" Then
            amount *= 898755224.01
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Gigafarad" Then
            amount *= 0.000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Hectofarad" Then
            amount *= 0.00001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Jar" Then
            ' Jar scales by 900000.00001.
            amount *= 900000.00001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Kilofarad" Then
            amount *= 0.000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Megafarad" Then
            amount *= 0.000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Microfarad" Then
            ' Microfarad scales by 1000: 4.7 Millifarad becomes 4700.
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Nanofarad" Then
            ' Nanofarad 1E+6, and Picofarad and Puff 1E+9.
            amount *= 1000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Picofarad" Then
            amount *= 1000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Puff" Then
            amount *= 1000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Second/ohm" Then
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Statfarad" Then
            amount *= 898755224.01
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Millifarad" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1E-15.
            amount *= 0.000000000000001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Millifarad path.
        Return result

' Entered only from the "Nanofarad" Case.
nanof:
        'nanofarad conversions
        If firstConv = "Nanofarad" And secondConv = "Nanofarad" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 1E-18.
            amount *= 0.000000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Centifarad" Then
            amount *= 0.0000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt, Farad SI and Second/ohm share 1E-9.
            amount *= 0.000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Decifarad" Then
            amount *= 0.00000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Dekafarad" Then
            amount *= 0.0000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Electromagnetic unit" Then
            amount *= 0.000000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad scale by 898.75522401: 10 Nanofarad
            ' becomes 8987.5522401.
            amount *= 898.75522401
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Farad SI" Then
            amount *= 0.000000001
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Farad Int" Then
            ' Farad Int scales by 0.0000000010004902402.
            amount *= 0.0000000010004902402
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Guassian" Then
            amount *= 898.75522401
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Gigafarad" Then
            amount *= 0.000000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Hectofarad" Then
            amount *= 0.00000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Jar" Then
            ' Jar scales by 0.90000000001.
            amount *= 0.90000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Kilofarad" Then
            amount *= 0.000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Megafarad" Then
            amount *= 0.000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Microfarad" Then
            ' Microfarad scales by 0.001: 100 Nanofarad becomes 0.1.
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Millifarad" Then
            amount *= 0.000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Picofarad" Then
            ' Picofarad and Puff scale by 1000: 4.7 Nanofarad gives 4700.
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Puff" Then
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Second/ohm" Then
            amount *= 0.000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Statfarad" Then
            amount *= 898.75522401
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Nanofarad" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1E-21.
            amount *= 0.000000000000000000001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Nanofarad path.
        Return result

' Entered only from the "Picofarad" Case. Its factors equal the Puff block's target for target,
' and Puff is passed through unscaled.
picof:
        'picofarad conversions
        If firstConv = "Picofarad" And secondConv = "Picofarad" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 1E-21.
            amount *= 0.000000000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Centifarad" Then
            amount *= 0.0000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt, Farad SI and Second/ohm share 1E-12.
            amount *= 0.000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Decifarad" Then
            amount *= 0.00000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Dekafarad" Then
            amount *= 0.0000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Electromagnetic unit" Then
            amount *= 0.000000000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad scale by 0.89875522401: 100 Picofarad
            ' becomes 89.875522401.
            amount *= 0.89875522401
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Farad SI" Then
            amount *= 0.000000000001
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Picofarad" And secondConv = "Farad Int" Then
            amount *= 0.0000000000010004902402
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Picofarad" And secondConv = "Guassian" Then
            amount *= 0.89875522401
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Gigafarad" Then
            amount *= 0.000000000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Hectofarad" Then
            amount *= 0.00000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Jar" Then
            ' Jar scales by 0.00090000000001.
            amount *= 0.00090000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Kilofarad" Then
            amount *= 0.000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Megafarad" Then
            amount *= 0.000000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Microfarad" Then
            ' Microfarad scales by 1E-6: 4700 Picofarad becomes 0.0047.
            amount *= 0.000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Millifarad" Then
            amount *= 0.000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Nanofarad" Then
            ' Nanofarad scales by 0.001: 220 Picofarad becomes 0.22.
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Puff" Then
            ' Puff receives amount unchanged.
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Second/ohm" Then
            amount *= 0.000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Statfarad" Then
            amount *= 0.89875522401
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Picofarad" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1E-24.
            amount *= 0.000000000000000000000001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Picofarad path.
        Return result

' Entered only from the "Puff" Case; factors mirror the Picofarad block.
puff:
        'puff conversions
        If firstConv = "Puff" And secondConv = "Puff" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 1E-21.
            amount *= 0.000000000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Centifarad" Then
            amount *= 0.0000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Coulomb/volt" Then
            amount *= 0.000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Decifarad" Then
            amount *= 0.00000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Dekafarad" Then
            amount *= 0.0000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Electromagnetic unit" Then
            amount *= 0.000000000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad scale by 0.89875522401.
            amount *= 0.89875522401
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Farad SI" Then
            amount *= 0.000000000001
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Puff" And secondConv = "Farad Int" Then
            amount *= 0.0000000000010004902402
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Puff" And secondConv = "Guassian" Then
            amount *= 0.89875522401
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Gigafarad" Then
            amount *= 0.000000000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Hectofarad" Then
            amount *= 0.00000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Jar" Then
            ' Jar scales by 0.00090000000001.
            amount *= 0.00090000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Kilofarad" Then
            amount *= 0.000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Megafarad" Then
            amount *= 0.000000000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Microfarad" Then
            amount *= 0.000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Millifarad" Then
            amount *= 0.000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Nanofarad" Then
            ' Nanofarad scales by 0.001: 1000 Puff becomes 1.
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Picofarad" Then
            ' Picofarad receives amount unchanged.
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Second/ohm" Then
            amount *= 0.000000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Statfarad" Then
            amount *= 0.89875522401
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Puff" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1E-24.
            amount *= 0.000000000000000000000001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Puff path.
        Return result

' Entered only from the "Second/ohm" Case; factors match the Farad SI and Coulomb/volt blocks.
sorem:
        'second/ohm conversions
        If firstConv = "Second/ohm" And secondConv = "Second/ohm" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 1E-9.
            amount *= 0.000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Centifarad" Then
            amount *= 100.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt receives amount unchanged.
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Decifarad" Then
            amount *= 10.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Dekafarad" Then
            amount *= 0.1
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Electromagnetic unit" Then
            amount *= 0.000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad scale by 898755224010.0.
            amount *= 898755224010.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Farad SI" Then
            ' Farad SI takes amount unscaled with the label "F".
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Farad Int" Then
            ' Farad Int scales by 1.0004902402.
            amount *= 1.0004902402
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Guassian" Then
            amount *= 898755224010.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Gigafarad" Then
            amount *= 0.000000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Hectofarad" Then
            amount *= 0.01
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Jar" Then
            ' Jar scales by 900000000.01.
            amount *= 900000000.01
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Kilofarad" Then
            amount *= 0.001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Megafarad" Then
            amount *= 0.000001
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Microfarad" Then
            ' Microfarad scales by 1E+6: 0.0001 Second/ohm becomes 100.
            amount *= 1000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Millifarad" Then
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Nanofarad" Then
            amount *= 1000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Picofarad" Then
            ' Picofarad and Puff both scale by 1E+12.
            amount *= 1000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Puff" Then
            amount *= 1000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Statfarad" Then
            amount *= 898755224010.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Second/ohm" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1E-12.
            amount *= 0.000000000001
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Second/ohm path.
        Return result

' Entered only from the "Statfarad" Case; factors repeat the Electrostatic unit and Guassian
' blocks.
statf:
        'statfarad conversions
        If firstConv = "Statfarad" And secondConv = "Statfarad" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 1.11265E-21.
            amount *= 1.11265E-21
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Centifarad" Then
            amount *= 1.11265E-10
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Coulomb/volt" Then
            ' Coulomb/volt, Farad SI and Second/ohm share 1.11265E-12.
            amount *= 1.11265E-12
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Decifarad" Then
            amount *= 1.11265E-11
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Dekafarad" Then
            amount *= 1.11265E-13
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Electromagnetic unit" Then
            amount *= 1.11265E-21
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit receives amount unchanged, as Guassian does below.
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Farad SI" Then
            amount *= 1.11265E-12
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Statfarad" And secondConv = "Farad Int" Then
            ' Farad Int scales by 1.1131954658E-12.
            amount *= 1.1131954658E-12
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Statfarad" And secondConv = "Guassian" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Gigafarad" Then
            amount *= 1.11265E-21
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Hectofarad" Then
            amount *= 1.11265E-14
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Jar" Then
            ' Jar scales by 0.001001385.
            amount *= 0.001001385
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Kilofarad" Then
            amount *= 1.11265E-15
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Megafarad" Then
            amount *= 1.11265E-18
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Microfarad" Then
            amount *= 1.11265E-06
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Millifarad" Then
            amount *= 1.11265E-09
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Nanofarad" Then
            amount *= 0.00111265
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Picofarad" Then
            ' Picofarad and Puff scale by 1.11265: 10 Statfarad gives 11.1265.
            amount *= 1.11265
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Puff" Then
            amount *= 1.11265
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Second/ohm" Then
            amount *= 1.11265E-12
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Statfarad" And secondConv = "Terafarad" Then
            ' Terafarad scales by 1.11265E-24.
            amount *= 1.11265E-24
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Ends the Statfarad path.
        Return result

' Entered only from the "Terafarad" Case. It holds the largest factors in the method, so it is the
' block where overflow to infinity is reached soonest.
terraf:
        'terrafarad conversions
        If firstConv = "Terafarad" And secondConv = "Terafarad" Then
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Abfarad" Then
            ' Abfarad, Electromagnetic unit and Gigafarad scale by 1000.
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Centifarad" Then
            ' Centifarad 1E+14, Coulomb/volt 1E+12, Decifarad 1E+13, Dekafarad 1E+11.
            amount *= 100000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Coulomb/volt" Then
            amount *= 1000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Decifarad" Then
            amount *= 10000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Dekafarad" Then
            amount *= 100000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Electromagnetic unit" Then
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Electrostatic unit" Then
            ' Electrostatic unit, Guassian and Statfarad scale by about 8.99E+23. Amounts above
            ' roughly 2E+284 overflow to infinity, which FormatOutput receives without an
            ' exception.
            amount *= 898755224010000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Farad SI" Then
            amount *= 1000000000000.0
            result = FormatOutput(amount, "F", True)
        ElseIf firstConv = "Terafarad" And secondConv = "Farad Int" Then
            ' Farad Int scales by 1000490240200.0.
            amount *= 1000490240200.0
            result = FormatOutput(amount, "Farad (International)", True)
        ElseIf firstConv = "Terafarad" And secondConv = "Guassian" Then
            amount *= 898755224010000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Gigafarad" Then
            amount *= 1000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Hectofarad" Then
            amount *= 10000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Jar" Then
            ' Jar scales by 9.0000000001E+20.
            amount *= 9.0000000001E+20
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Kilofarad" Then
            amount *= 1000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Megafarad" Then
            ' Megafarad scales by 1E+6: 0.5 Terafarad becomes 500000.
            amount *= 1000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Microfarad" Then
            ' Microfarad 1E+18, Millifarad 1E+15, Nanofarad 1E+21.
            amount *= 1000000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Millifarad" Then
            amount *= 1000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Nanofarad" Then
            amount *= 1000000000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Picofarad" Then
            ' Picofarad and Puff scale by 1E+24. That literal is not exactly representable as a
            ' Double, so products are the nearest Double.
            amount *= 1000000000000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Puff" Then
            amount *= 1000000000000000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Second/ohm" Then
            amount *= 1000000000000.0
            result = FormatOutput(amount, secondConv, True)
        ElseIf firstConv = "Terafarad" And secondConv = "Statfarad" Then
            amount *= 898755224010000000000000.0
            result = FormatOutput(amount, secondConv, True)
        End If
        ' Last Return of the method. Every block ends in a Return, so each path through the method
        ' returns result.
        Return result
    End Function
End Class
