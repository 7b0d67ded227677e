' Supplies a fraction-and-decimal conversion to a conversion window. FormatConversion builds and
' presets the window, ShowInformation describes the conversion, and Convert turns the entered text
' into the result string. Convert picks a path from the from/to unit names, parsing fractions
' through FractionToDecimal and approximating decimals through DecimalToFraction. The shared
' MixedFrac flag, read inside DecimalToFraction, decides whether the answer is rewritten as a
' mixed number, so it must be set before Convert runs. Rejected input comes back as a message
' string.
Imports System.Windows.Forms
Imports ConversionLibrary
Imports CPLStrucs
Imports UCMaths.Common
Public Class FractionDecimal
    Inherits ConversionLib

    ''' <summary>
    ''' Each call builds a fresh window with Decimal-to-Fraction preselected.
    ''' </summary>
    Shared Function FormatConversion() As UCWindow
        Dim uc As New UCWindow(True)
        uc.type = "Fractions + Decimals"
        uc.lnkInfo.Visible = True
        uc.tslConversion.Text = "Fractions + Decimals"
        uc.CInfoName = "Fractions && Decimals"
        uc.CInfo = "Here are some examples:" & vbCrLf & vbCrLf & "Fractions: 1/6, 1/5, 2/9, 10/5, 1 2/5, 6 4/9, 2 4/5" + vbCrLf + vbCrLf + "Decimals: 0.2, 0.25, 0.6, 0.78, 3.47, 2.1, 0.668"
        With uc.cmbFrom.Items
            .Add("Decimal")
            .Add("Fraction")
        End With

        With uc.cmbTo.Items
            .Add("Decimal")
            .Add("Fraction")
        End With
        ' Index 0 is "Decimal" and index 1 is "Fraction", matching the Add order above.
        uc.cmbFrom.SelectedIndex = 0
        uc.Progress.Value = 0
        uc.cmbTo.SelectedIndex = 1
        uc.tbResult.Text = "Result"
        uc.tbAmount.Text = ""
        uc.chkInvert.CheckState = CheckState.Unchecked
        uc.tssMain.Text = "Ready"
        uc.tbAmount.Focus()
        uc.showImproper = True
        Return uc
    End Function
    Shared Function ShowInformation() As ConvInfo

        ShowInformation = New ConvInfo
        ' The upper bound is 1, so the array holds the two unit names.
        Dim informationArray(1) As String
        informationArray(0) = "Decimal"
        informationArray(1) = "Fraction"

        Dim conv As String = "This conversion converts fractions to decimals and back. Please note that fractions are entered in the form 'n/n' e.g. '1/2' or for mixed fractions 'n n/n' e.g '5 2/4'." & vbCrLf & vbCrLf & "There are 2 different units that are listed on the right panel." & vbCrLf & "To use this conversion, please click ""Use This Conversion"" at the bottom-left of the window."
        With ShowInformation
            .common = True
            .conversionName = "Fractions && Decimals"
            .convInformation = conv
            .convOptions = informationArray
            .dateAdded = "November 2009"
        End With
    End Function
    ''' <summary>
    ''' Returns its argument unchanged.
    ''' </summary>
    Shared Function GetConv(ByVal text As String) As String
        Return text
    End Function
    ''' <summary>
    ''' When False, DecimalToFraction returns improper text such as "7/4"; when True, it passes that
    ''' text to Fractions.ImproperToMixed first.
    ''' </summary>
    Public Shared MixedFrac As Boolean = False
    Shared Function Convert(ByVal amount As String, ByVal firstConv As String, ByVal secondConv As String) As String
        Dim result As String = ""
        ' A unit pair not handled below leaves result empty, and that empty string is returned.
        Select Case firstConv
            Case "Decimal"
                If firstConv = "Decimal" And secondConv = "Decimal" Then
                    If IsNumeric(amount) Then
                        result = ConversionLib.FormatOutput(CDbl(amount), "", False)
                    Else
                        Return "Invalid entry"
                    End If
                ElseIf firstConv = "Decimal" And secondConv = "Fraction" Then
                    If IsNumeric(amount) Then
                        ' Zero is special-cased because DecimalToFraction(0) stops at 0/2, since
                        ' the first denominator step sets the numerator to CLng(0 * 2) = 0, and
                        ' trimming leading '0' characters would turn "0/2" into "/2".
                        result = "Conversion Result: " & vbCrLf & vbCrLf & If(CDbl(amount) = 0, "0", DecimalToFraction(CDbl(amount)).TrimStart("0"c).Trim())
                    Else
                        Return "Invalid entry"
                    End If
                End If
            Case "Fraction"
                If firstConv = "Fraction" And secondConv = "Fraction" Then
                    Return "Conversion Result: " & vbCrLf & vbCrLf & amount
                ElseIf firstConv = "Fraction" And secondConv = "Decimal" Then
                    ' Only the first space becomes "/", so "5 2/4" splits into three parts ("5",
                    ' "2", "4") and "1/2" into two. Any other count is rejected.
                    Dim Values() As String = Replace(amount, " ", "/", 1, 1).Split("/"c)
                    Dim DecString As String
                    If (Values.Count = 3) Then
                        ' The parts are rejoined as "whole / num/den" and handed to
                        ' Fractions.MixedToImproper before parsing.
                        DecString = FractionToDecimal(Fractions.MixedToImproper(Values(0) & " / " & Values(1) & "/" & Values(2), True))
                        If DecString <> "Invalid" Then
                            result = ConversionLib.FormatOutput(CDbl(DecString), "", False)
                        Else
                            Return "Invalid Entry"
                        End If
                    ElseIf (Values.Count = 2) Then
                        Dim Dec As String = FractionToDecimal(amount)
                        If Dec <> "Invalid" Then
                            result = ConversionLib.FormatOutput(CDbl(Dec), "", False)
                        Else
                            Return "Invalid Entry"
                        End If
                    Else
                        Return "Invalid Entry"
                    End If
                End If
        End Select
        Return result
    End Function
    ''' <summary>
    ''' A space splits off a whole number, and the rest is read as numerator/denominator: "1 1/2"
    ''' gives 1 + 1/2 = 1.5. Text without "/" gives "Invalid". A parse failure or a zero
    ''' denominator, which makes Decimal division throw, is caught and also gives "Invalid".
    ''' </summary>
    Private Shared Function FractionToDecimal(ByVal frac As String) As String
        Try
            Dim result As String = "Invalid"
            Dim numerator, denominator, wholeNumber As Decimal
            
            If (frac.IndexOf("/") <> -1) Then
                If frac.IndexOf(" ") <> -1 Then
                    wholeNumber = CDec(frac.Substring(0, frac.IndexOf(" ")))
                    frac = frac.Substring(frac.IndexOf(" "))
                End If
                numerator = CDec(frac.Substring(0, frac.IndexOf("/")))
                
                denominator = CDec(frac.Substring(frac.IndexOf("/") + 1))
                result = (wholeNumber + (numerator / denominator)).ToString()
            End If
            Return result
        Catch ex As Exception
            Return "Invalid"
        End Try
    End Function
    ''' <summary>
    ''' Searches denominators upward from 1 for the first fraction within 1E-09 of d.
    ''' </summary>
    Private Shared Function DecimalToFraction(ByVal d As Double) As String

        Try
        Dim numerator, denominator As Long
        Dim ent As Double
        numerator = 1
        denominator = 1
        ent = numerator / denominator

        ' Ends when numerator/denominator is within 1E-09 of d. For 0.75 the steps
        ' give 1/1, 2/2, 2/3, 3/3 and then 3/4.
        Do While Math.Abs(ent - d) > 0.000000001
            If ent < d Then
                numerator += 1
            Else
                denominator += 1
                ' Each new denominator starts from the rounded numerator for d, so the numerator
                ' is only stepped up while the fraction is still below d.
                numerator = CLng(d * denominator)
            End If
            ent = numerator / denominator
        Loop

        If Not MixedFrac Then
            Return numerator & "/" & denominator
        End If
        Dim result As String = Fractions.ImproperToMixed(numerator & "/" & denominator, True)
        ' An empty answer from ImproperToMixed falls back to the improper form.
        If result = "" Then Return numerator & "/" & denominator
        Return result
        Catch ex As Exception
            Return "Invalid"
        End Try
    End Function


End Class
