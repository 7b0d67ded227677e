' Sets up the electric-current conversion for a unit-converter form and describes it.
' FormatConversion builds a new UCWindow and labels it as the current conversion. It then fills
' both unit lists with the same 28 units in the same order and resets the amount, result, invert
' box and status text. ShowInformation packs the conversion's name, info text, one option and
' added-date string into a ConvInfo record. GetConv hands back the text it receives.
Imports System.Windows.Forms
Imports ConversionLibrary
Imports CPLStrucs

Partial Public Class ElectricCurrent
    Inherits ConversionLib

    ''' <summary>
    ''' Each call creates a new window, so separate calls never share controls or state.
    ''' </summary>
    Public Shared Function FormatConversion() As UCWindow
        Dim ogWindow As New UCWindow(True)
        ogWindow.type = CurrentStr
        ogWindow.CInfo = CurrentInfoStr
        ogWindow.CInfoName = CurrentStr
        ogWindow.lnkInfo.Visible = True
        ogWindow.tslConversion.Text = CurrentStr
        ' A combo box's SelectedIndex is the item's position, so this order fixes which index
        ' means which unit, 0 to 27 as marked.
        With ogWindow.cmbFrom.Items
            .Add(AmperebitStr) '0
            .Add(AmperehourStr) '1
            .Add(AmpereminuteStr) '2
            .Add(AmperesecondStr) '3
            .Add(AmperyearStr) '4
            .Add(ElectrostaticunitcurrentStr) '5
            .Add(ElektromagneticunitcurrentStr) '6
            .Add(ElementarychargepersecondStr) '7
            .Add(megaAmperebitStr) '8
            .Add(megaAmperehourStr) '9
            .Add(megaAmpereminuteStr) '10
            .Add(megaAmperesecondStr) '11
            .Add(megaElectrostaticunitcurrentStr) '12
            .Add(megaElektromagneticunitcurrentStr) '13
            .Add(microAmperebitStr) '14
            .Add(microAmperehourStr) '15
            .Add(microAmpereminuteStr) '16
            .Add(microAmperesecondStr) '17
            .Add(microAmperyearStr) '18
            .Add(microElectrostaticunitcurrentStr) '19
            .Add(microElektromagneticunitcurrentStr) '20
            .Add(milliAmperebitStr) '21
            .Add(milliAmperehourStr) '22
            .Add(milliAmpereminuteStr) '23
            .Add(milliAmperesecondStr) '24
            .Add(milliAmperyearStr) '25
            .Add(milliElectrostaticunitcurrentStr) '26
            .Add(milliElektromagneticunitcurrentStr) '27
        End With
        ' Same order as cmbFrom, so an equal index in either list names the same unit; reordering
        ' only one list would pair the wrong units.
        With ogWindow.cmbTo.Items
            .Add(AmperebitStr) '0
            .Add(AmperehourStr) '1
            .Add(AmpereminuteStr) '2
            .Add(AmperesecondStr) '3
            .Add(AmperyearStr) '4
            .Add(ElectrostaticunitcurrentStr) '5
            .Add(ElektromagneticunitcurrentStr) '6
            .Add(ElementarychargepersecondStr) '7
            .Add(megaAmperebitStr) '8
            .Add(megaAmperehourStr) '9
            .Add(megaAmpereminuteStr) '10
            .Add(megaAmperesecondStr) '11
            .Add(megaElectrostaticunitcurrentStr) '12
            .Add(megaElektromagneticunitcurrentStr) '13
            .Add(microAmperebitStr) '14
            .Add(microAmperehourStr) '15
            .Add(microAmpereminuteStr) '16
            .Add(microAmperesecondStr) '17
            .Add(microAmperyearStr) '18
            .Add(microElectrostaticunitcurrentStr) '19
            .Add(microElektromagneticunitcurrentStr) '20
            .Add(milliAmperebitStr) '21
            .Add(milliAmperehourStr) '22
            .Add(milliAmpereminuteStr) '23
            .Add(milliAmperesecondStr) '24
            .Add(milliAmperyearStr) '25
            .Add(milliElectrostaticunitcurrentStr) '26
            .Add(milliElektromagneticunitcurrentStr) '27
        End With
        ' Index 0 in both lists selects the first unit, so a new window starts with a conversion
        ' from that unit to itself.
        ogWindow.cmbFrom.SelectedIndex = 0
        ogWindow.Progress.Value = 0
        ogWindow.cmbTo.SelectedIndex = 0
        ' The result shows the none text and the amount is empty, so a new window shows no value
        ' before input.
        ogWindow.tbResult.Text = NoneStr
        ogWindow.tbAmount.Text = String.Empty
        ogWindow.lnkInfo.Visible = False
        ogWindow.chkInvert.CheckState = CheckState.Unchecked
        ogWindow.tssMain.Text = StandartTssText
        ogWindow.tbAmount.Focus()
        Return ogWindow
    End Function
    Public Shared Function ShowInformation() As ConvInfo
        Dim retVal As ConvInfo
        Dim convOpt() As String
        Dim convInfo As String
        ' The options array holds exactly one entry, SameUnit.
        ReDim convOpt(0)
        convOpt(0) = SameUnit
        convInfo = CurrentInfo
        retVal.common = True
        retVal.conversionName = CurrentStr
        retVal.convInformation = convInfo
        retVal.convOptions = convOpt
        retVal.dateAdded = DateAddedCPL_Str
        Return retVal
    End Function
    ''' <summary>
    ''' The input is returned unchanged, so an empty string or Nothing comes back as it went in.
    ''' </summary>
    Public Shared Function GetConv(ByVal text As String) As String
        Dim converted As String = text
        Return converted
    End Function
End Class
