' Builds the window and information record for one conversion and maps some entry strings to other
' strings. FormatConversion returns a new UCWindow. Its source and target lists hold the same 29
' entries in the same order, and its controls are reset to defaults. ShowInformation returns a
' ConvInfo record that reuses the string rv(316106923), which FormatConversion also uses as the
' window type and caption. GetConv's Case values reuse twelve of the list strings. No state is
' shared between calls.
Imports System.Windows.Forms
Imports ConversionLibrary
Imports CPLStrucs

Partial Public Class Volume
    Inherits ConversionLib

    Public Shared Function FormatConversion() As UCWindow
        ' Each call creates a fresh window, so callers never share control state between
        ' instances.
        Dim Volume As New UCWindow(True)
        '// REQURIED: Conversion type
        Volume.type = rv(316106923)
        Volume.lnkInfo.Visible = False
        '// REQURIED: Conversions name
        Volume.tslConversion.Text = rv(316106923)
        With Volume
            '// REQURIED: Available Conversions
            With .cmbFrom.Items
                ' These 29 entries must stay in step with cmbTo below, because SelectedIndex 0
                ' picks the first entry of each list.
                .Add(rv(316106910))
                .Add(rv(316106889))
                .Add(rv(316106988))
                .Add(rv(316106949))
                .Add(rv(316106802))
                .Add(rv(316106774))
                .Add(rv(316106767))
                .Add(rv(316106850))
                .Add(rv(316106843))
                .Add(rv(316106824))
                .Add(rv(316107196))
                .Add(rv(316107182))
                .Add(rv(316107136))
                .Add(rv(316107262))
                .Add(rv(316107220))
                .Add(rv(316107209))
                .Add(rv(316107044))
                .Add(rv(316107028))
                .Add(rv(316107010))
                .Add(rv(316107128))
                .Add(rv(316107091))
                .Add(rv(316107082))
                .Add(rv(316107450))
                .Add(rv(316107410))
                .Add(rv(316107405))
                .Add(rv(316107492))
                .Add(rv(316107474))
                .Add(rv(316107464))
                .Add(rv(316107300))
            End With
            ' Same strings in the same order as cmbFrom, so an index names the same entry in both
            ' lists. Adding, removing or reordering an entry needs the same change in both places.
            With .cmbTo.Items
                .Add(rv(316106910))
                .Add(rv(316106889))
                .Add(rv(316106988))
                .Add(rv(316106949))
                .Add(rv(316106802))
                .Add(rv(316106774))
                .Add(rv(316106767))
                .Add(rv(316106850))
                .Add(rv(316106843))
                .Add(rv(316106824))
                .Add(rv(316107196))
                .Add(rv(316107182))
                .Add(rv(316107136))
                .Add(rv(316107262))
                .Add(rv(316107220))
                .Add(rv(316107209))
                .Add(rv(316107044))
                .Add(rv(316107028))
                .Add(rv(316107010))
                .Add(rv(316107128))
                .Add(rv(316107091))
                .Add(rv(316107082))
                .Add(rv(316107450))
                .Add(rv(316107410))
                .Add(rv(316107405))
                .Add(rv(316107492))
                .Add(rv(316107474))
                .Add(rv(316107464))
                .Add(rv(316107300))
            End With

            '// REQURIED: Default selected index
            .cmbFrom.SelectedIndex = 0
            '// REQURIED: Progress bar position
            .Progress.Value = 0
            '// REQURIED: Default selected index
            .cmbTo.SelectedIndex = 0
            '// REQURIED: Default resault textbox text
            .tbResult.Text = rv(316107280)
            '// REQURIED: Default amount
            .tbAmount.Text = String.Empty
            '// REQURIED: Information link
            .lnkInfo.Visible = False
            ' Starts unchecked along with the other controls reset in this block, so every new
            ' window opens in the same state.
            .chkInvert.CheckState = CheckState.Unchecked
            '// REQURIED: Default main text
            .tssMain.Text = rv(316107271)
            '// REQURIED: Focus to amount textbox
            .tbAmount.Focus()
        End With
        ' The window is returned fully populated, so callers only need to show it.
        Return Volume
    End Function

    Public Shared Function ShowInformation() As ConvInfo
        Dim ConvI As New ConvInfo
        ' A one-element array; its single option string is fetched like every other label here.
        Dim strOptions() As String = {rv(316107275)}
        Dim strInformation As String = rv(316107387)
        With ConvI
            ' conversionName below must equal the window type and caption set in FormatConversion,
            ' or the record and the window name different conversions.
            .Common = True
            .conversionName = rv(316106923)
            .convInformation = strInformation
            .convOptions = strOptions
            .dateAdded = rv(316107811)
        End With
        Return ConvI
    End Function

    ''' <summary>
    ''' Matches text against twelve of the list strings and returns the paired replacement. For
    ''' example, the first list entry, rv(316106910), has no Case, so it comes back unchanged.
    ''' </summary>
    Public Shared Function GetConv(ByVal text As String) As String
        ' Starting from the input means any text without a matching Case, including list entries
        ' not covered, is returned as given.
        Dim res = text
        Select Case text
            Case rv(316106889)
                res = rv(316107794)
            Case rv(316106988)
                res = rv(316107787)
            Case rv(316106949)
                res = rv(316107898)
            Case rv(316106802)
                res = rv(316107861)
            Case rv(316106774)
                res = rv(316107843)
            Case rv(316106767)
                res = rv(316108221)
            Case rv(316106850)
                res = rv(316108202)
            Case rv(316107136)
                res = rv(316108165)
            Case rv(316107209)
                res = rv(316108276)
            Case rv(316107044)
                res = rv(316108260)
            Case rv(316107028)
                res = rv(316108264)
            Case rv(316107010)
                res = rv(316108251)
        End Select
        ' Returns either the replacement or the original text; the function never fails on unknown
        ' input.
        Return res
    End Function

End Class
