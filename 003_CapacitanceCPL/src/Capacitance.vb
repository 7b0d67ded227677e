' Builds the capacitance conversion window, describes the conversion for an information view, and
' turns unit captions into the names used for conversion. FormatConversion fills both unit lists
' with the same 23 units and resets the window's inputs; ShowInformation returns a descriptive
' record whose stated total matches those lists; GetConv maps a caption picked from either list to
' one shared name.
Partial Public Class Capacitance
    Inherits ConversionLibrary.ConversionLib


    Public Shared Function FormatConversion() As CPLStrucs.UCWindow
        Dim strsqsn As New CPLStrucs.UCWindow(True)
        strsqsn.type = "Capacitance"
        strsqsn.lnkInfo.Visible = False
        strsqsn.tslConversion.Text = "Capacitance"
        ' Both lists hold the same 23 units in the same order, but the International farad is
        ' captioned "Farad (International)" here and "Farad (Int)" in the target list, so GetConv
        ' accepts both spellings.
        With strsqsn.cmbFrom.Items
            .Add("Abfarad")
            .Add("Centifarad")
            .Add("Coulomb/volt")
            .Add("Decifarad")
            .Add("Dekafarad")
            .Add("Electromagnetic unit")
            .Add("Electrostatic unit")
            .Add("Farad (SI) (F)")
            .Add("Farad (International)")
            .Add("Guassian")
            .Add("Gigafarad")
            .Add("Hectofarad")
            .Add("Jar")
            .Add("Kilofarad")
            .Add("Megafarad")
            .Add("Microfarad")
            .Add("Millifarad")
            .Add("Nanofarad")
            .Add("Picofarad")
            .Add("Puff")
            .Add("Second/ohm")
            .Add("Statfarad")
            .Add("Terafarad")
        End With
        With strsqsn.cmbTo.Items
            .Add("Abfarad")
            .Add("Centifarad")
            .Add("Coulomb/volt")
            .Add("Decifarad")
            .Add("Dekafarad")
            .Add("Electromagnetic unit")
            .Add("Electrostatic unit")
            .Add("Farad (SI) (F)")
            .Add("Farad (Int)")
            .Add("Guassian")
            .Add("Gigafarad")
            .Add("Hectofarad")
            .Add("Jar")
            .Add("Kilofarad")
            .Add("Megafarad")
            .Add("Microfarad")
            .Add("Millifarad")
            .Add("Nanofarad")
            .Add("Picofarad")
            .Add("Puff")
            .Add("Second/ohm")
            .Add("Statfarad")
            .Add("Terafarad")
        End With
        ' Selected indexes are set only after the items are added, because a WinForms combo box
        ' throws when index 0 is selected while it has no items; both lists start on Abfarad.
        strsqsn.cmbFrom.SelectedIndex = 0
        strsqsn.Progress.Value = 0
        strsqsn.cmbTo.SelectedIndex = 0
        strsqsn.tbResult.Text = "Result"
        strsqsn.tbAmount.Text = ""
        strsqsn.lnkInfo.Visible = False
        strsqsn.chkInvert.CheckState = System.Windows.Forms.CheckState.Unchecked
        strsqsn.tssMain.Text = "Ready"
        strsqsn.tbAmount.Focus()
        Return strsqsn
    End Function

    Public Shared Function ShowInformation() As CPLStrucs.ConvInfo

        Dim conventry As CPLStrucs.ConvInfo
        conventry = New CPLStrucs.ConvInfo
        conventry.common = True
        conventry.conversionName = "Capacitance"
        Dim convinfom As String
        ' The count of 23 in this text and in convOptions must match the number of entries added
        ' to each unit list.
        convinfom = "In electromagnetism and electronics, capacitance is the ability of a body to hold an electrical charge. Capacitance is also a measure of the amount of electric charge stored (or separated) for a given electric potential. The SI standard unit for Capacitance is the Farad (F)." & vbCrLf & vbCrLf & "There are 23 different items." & vbCrLf & "To use this conversion, please click ""Use This Conversion"" at the bottom-left of the window."
        conventry.convInformation = convinfom
        conventry.dateAdded = "September 2009"
        Dim convopt() As String = {"Total- 23"}
        conventry.convOptions = convopt
        Return conventry
    End Function

    ''' <summary>
    ''' Turns a caption into its conversion name, so "Farad (SI) (F)" gives "Farad SI", while "Farad
    ''' (Int)" and "Farad (International)" both give "Farad Int".
    ''' </summary>
    Public Shared Function GetConv(ByVal text As String) As String
        Dim convto As String = ""

        ' Only these three exact captions are renamed. Any other text passes through unchanged,
        ' including an empty string.
        Select Case text
            Case "Farad (SI) (F)"
                convto = "Farad SI"
            Case "Farad (Int)", "Farad (International)"
                convto = "Farad Int"
            Case Else
                convto = text
        End Select
        Return convto

    End Function

End Class
