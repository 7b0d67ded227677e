' Provides one plug-in conversion, male shoe sizes, for a host program built on ConversionLib.
' ShowInformation returns the descriptive record and option list for the conversion.
' FormatConversion builds and prefills the conversion window with the four size systems. Convert
' turns a size typed in one system into the matching size in another, using fixed lookup tables.
' It jumps to a block for the source system, picks the table for the target system, and returns
' display text; any size missing from the table raises a message box.
Option Explicit On
Option Strict On

Imports System.Windows.Forms

''' <summary>
''' Every member is Shared, so the class is used without an instance. It inherits ConversionLib, but
''' the code here calls none of the base class's members.
''' </summary>
Public Class ShoeSizeMale
    Inherits ConversionLibrary.ConversionLib

#Region "Flag Functions"

    ''' <summary>
    ''' Creates a UCWindow object and then returns it.
    ''' </summary>
    ''' <returns>CPLStrucs.UCWindow</returns>
    ''' <remarks>CPLStrucs.UCWindow</remarks>
    Public Shared Function FormatConversion() As CPLStrucs.UCWindow
        ' This method only sets properties on the new window and returns it. Nothing here displays
        ' the window; that is left to the caller.
        Dim objUCWindow As New CPLStrucs.UCWindow(True) 'Creates a new UCWindow object with the custom format button showing.
        With objUCWindow
            .type = "Shoe Size - Male" 'Sets the Conversion type
            .lnkInfo.Visible = True 'Shows the information button
            .CInfoName = "Shoe Size - Male" 'Sets the information name
            ' These lists mirror the tables in Convert, and each value listed is one that system's
            ' tables accept, so a change to a table should be copied here. Convert also accepts
            ' the decimal spelling of half sizes, so 8.5 works the same as 8½, even though only
            ' the ½ form is listed.
            .CInfo = "Accepted UK Values: 4½, 5, 5½, 6, 6½, 7, 7½, 8, 8½, 9, 9½, 10, 10½, 11, 11½, 12, 13, 14, 15" & vbCrLf & vbCrLf & "Accepted US Values: 5½, 6, 6½, 7, 7½, 8, 8½, 9, 9½, 10, 10½, 11, 11½, 12, 12½, 13, 14, 15, 16" & vbCrLf & vbCrLf & "Accepted Continental Values: 37½, 38, 38½, 39, 40, 40½, 41, 42, 42½, 43, 44, 44½, 45, 46, 46½, 47, 48½, 49½, 51" & vbCrLf & vbCrLf & "Accepted Japanese Values: 23½, 24, 24½, 25, 25½, 26, 26½, 27, 27½, 28, 28½, 29, 29½, 30" 'Sets the Information
            .tslConversion.Text = "Shoe Size - Male" 'Sets the status bar text
            ' The code in this procedure sets up all the objects on the new UCWindow
            With .cmbFrom.Items
                ' The item order matches convOptions in ShowInformation. These four strings are
                ' the exact labels that Convert's Select Case and If tests compare against, so
                ' renaming one here means renaming it there too, with the same spelling and case.
                .Add("UK")
                .Add("US")
                .Add("Continental")
                .Add("Japanese")
            End With
            ' The target list holds the same four entries in the same order, so any source can
            ' pair with any target, including itself.
            With .cmbTo.Items
                .Add("UK")
                .Add("US")
                .Add("Continental")
                .Add("Japanese")
            End With
            ' Index 0 on both lists selects UK to UK, which Convert answers by echoing the amount
            ' unchanged.
            .cmbFrom.SelectedIndex = 0
            .Progress.Value = 0
            .cmbTo.SelectedIndex = 0
            .tbResult.Text = "Result"
            .tbAmount.Text = ""
            .chkInvert.CheckState = CheckState.Unchecked
            .tssMain.Text = "Ready"
            .tbAmount.Focus()

        End With
        Return objUCWindow
    End Function

    ''' <summary>
    ''' Returns Information to the LoadCPLs sub.
    ''' </summary>
    ''' <returns>CPLStrucs.ConvInfo</returns>
    ''' <remarks>CPLStrucs.ConvInfo</remarks>
    Public Shared Function ShowInformation() As CPLStrucs.ConvInfo
        ' Every field set below is fixed text or a flag. The method reads no input and builds a
        ' new record on each call.
        Dim objConvInfo As New CPLStrucs.ConvInfo   'Creates the objConvInfo object

        With objConvInfo
            .common = True 'Sets the common flag (true makes it appear to the user by default; false forces them to look for it in the "External CPLs" menu)
            .conversionName = "Shoe Size - Male" 'Sets the name of the conversion (shown to user)
            .convInformation = "Lots of countries have their own shoe size systems, and the sizes do not match in all systems. This means that a size 8 for men in the UK is not the same as a size 8 for men in the US." & vbCrLf & vbCrLf & "So this brings the problem of when we need to buy shoes in a foreign country or order shoes made abroad. That's what this conversion is for. It converts between the four main shoe size systems. Please note that this conversion has four variations. This is one that applies to males." & vbCrLf & vbCrLf & "There are 4 different shoe size systems that are all listed on the right panel." & vbCrLf & "To use this conversion, please click ""Use This Conversion"" at the bottom-left of the window." 'Sets the information (shown to user)
            ' New String(3) sets the upper bound, so the array has four elements at indexes 0 to
            ' 3. They are the same strings, in the same order, as the combo items FormatConversion
            ' adds.
            .convOptions = New String(3) {"UK", "US", "Continental", "Japanese"} 'Value to be returned to the LoadCPLs Module for the AvailableConversions Array
            .dateAdded = "November 2009" 'Date conversion was added.
        End With
        Return objConvInfo 'Returns the information to the LoadCPLs module
    End Function

#End Region

#Region "Conversion Functions"

    ''' <summary>
    ''' Returns its argument unchanged, whatever it holds, with no lookup or formatting.
    ''' </summary>
    Public Shared Function GetConv(ByVal text As String) As String
        Return text

    End Function
    ''' <summary>
    ''' Returns display text rather than a number: "Conversion Result:", two line breaks, then the
    ''' size in the target system, or else a short error string. The amount is matched as text
    ''' against fixed tables, so only the exact sizes listed for the source system are accepted.
    ''' firstConv and secondConv must each be UK, US, Continental or Japanese, spelt and cased
    ''' exactly.
    ''' </summary>
    Public Shared Function Convert(ByVal amount As String, ByVal firstConv As String, ByVal secondConv As String) As String
        Dim conv As String = ""

        ' Select Case jumps to the block for the source system, and each block then tests the
        ' target. If firstConv matches none of the four labels, no jump happens and control falls
        ' into the UK block. There every test requires firstConv = "UK", so conv stays empty and
        ' an empty string is returned.
        Select Case firstConv
            Case "UK"
                GoTo UKConversion
            Case "US"
                GoTo USConversion
            Case "Continental"
                GoTo ContConversion
            Case "Japanese"
                GoTo JapaneseConversion
        End Select

UKConversion:
        ' The And tests re-check firstConv, which keeps a fall-through from an unknown source out
        ' of these branches. Same-system pairs skip the table, so the amount is echoed exactly as
        ' typed, with no trimming and no check.
        If firstConv = "UK" And secondConv = "UK" Then
            'No need to convert just display the amount.
            conv = "Conversion Result: " & vbCrLf & vbCrLf & amount

        ElseIf firstConv = "UK" And secondConv = "US" Then
            'UK to US
            Dim res As String
            res = amount
            ' Trim strips spaces around the entry, so " 8 " matches "8"; ToLower has no effect on
            ' digits or the ½ sign. Whole sizes match only as bare digits, so "8.0" or "08" falls
            ' through to the error branch. Every table below normalises its input the same way.
            Dim value As String = amount.ToLower.Trim
            ' UK sizes map to US sizes one whole size up: UK 8 gives US 9 and UK 11½ gives US 12½.
            ' UK has no 12½, so the table jumps from 12 to 13, 14 and 15, giving US 13 to 16.
            If value = "4.5" OrElse value = "4½" Then
                res = "5½"
            ElseIf value = "5" Then
                res = "6"
            ElseIf value = "5.5" OrElse value = "5½" Then
                res = "6½"
            ElseIf value = "6" Then
                res = "7"
            ElseIf value = "6.5" OrElse value = "6½" Then
                res = "7½"
            ElseIf value = "7" Then
                res = "8"
            ElseIf value = "7.5" OrElse value = "7½" Then
                res = "8½"
            ElseIf value = "8" Then
                res = "9"
            ElseIf value = "8.5" OrElse value = "8½" Then
                res = "9½"
            ElseIf value = "9" Then
                res = "10"
            ElseIf value = "9.5" OrElse value = "9½" Then
                res = "10½"
            ElseIf value = "10" Then
                res = "11"
            ElseIf value = "10.5" OrElse value = "10½" Then
                res = "11½"
            ElseIf value = "11" Then
                res = "12"
            ElseIf value = "11.5" OrElse value = "11½" Then
                res = "12½"
            ElseIf value = "12" Then
                res = "13"
            ElseIf value = "13" Then
                res = "14"
            ElseIf value = "14" Then
                res = "15"
            ElseIf value = "15" Then
                res = "16"
            Else
                ' An unmatched size shows an information-icon message box titled Error. The call
                ' waits for the user to press OK before the method goes on.
                DevExpress.XtraEditors.XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The early return skips the "Conversion Result:" prefix, so the caller gets the
                ' bare text "Invalid entry". Every table's else branch ends this way.
                Return "Invalid entry"
            End If

            ' By this point res always holds a table value, since the else branch has already
            ' returned.
            conv = "Conversion Result: " & vbCrLf & vbCrLf & res
        ElseIf firstConv = "UK" And secondConv = "Continental" Then
            'UK to Continental
            Dim res As String
            res = amount
            Dim value As String = amount.ToLower.Trim
            ' UK to Continental is not a fixed offset: UK 6 gives 39, UK 6½ gives 40 and UK 7
            ' gives 40½, so Continental 39½ is never produced. Above UK 12 the steps widen to 48½,
            ' 49½ and 51.
            If value = "4.5" OrElse value = "4½" Then
                res = "37½"
            ElseIf value = "5" Then
                res = "38"
            ElseIf value = "5.5" OrElse value = "5½" Then
                res = "38½"
            ElseIf value = "6" Then
                res = "39"
            ElseIf value = "6.5" OrElse value = "6½" Then
                res = "40"
            ElseIf value = "7" Then
                res = "40½"
            ElseIf value = "7.5" OrElse value = "7½" Then
                res = "41"
            ElseIf value = "8" Then
                res = "42"
            ElseIf value = "8.5" OrElse value = "8½" Then
                res = "42½"
            ElseIf value = "9" Then
                res = "43"
            ElseIf value = "9.5" OrElse value = "9½" Then
                res = "44"
            ElseIf value = "10" Then
                res = "44½"
            ElseIf value = "10.5" OrElse value = "10½" Then
                res = "45"
            ElseIf value = "11" Then
                res = "46"
            ElseIf value = "11.5" OrElse value = "11½" Then
                res = "46½"
            ElseIf value = "12" Then
                res = "47"
            ElseIf value = "13" Then
                res = "48½"
            ElseIf value = "14" Then
                res = "49½"
            ElseIf value = "15" Then
                res = "51"
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return "Invalid entry"
            End If

            conv = "Conversion Result: " & vbCrLf & vbCrLf & res
        ElseIf firstConv = "UK" And secondConv = "Japanese" Then
            'UK to Japanese
            Dim res As String
            res = amount
            Dim value As String = amount.ToLower.Trim
            ' UK 4½ starts at Japanese 23½, and each UK half size adds half a Japanese size,
            ' reaching 30 at UK 11. For example, UK 8 gives 27.
            If value = "4.5" OrElse value = "4½" Then
                res = "23½"
            ElseIf value = "5" Then
                res = "24"
            ElseIf value = "5.5" OrElse value = "5½" Then
                res = "24½"
            ElseIf value = "6" Then
                res = "25"
            ElseIf value = "6.5" OrElse value = "6½" Then
                res = "25½"
            ElseIf value = "7" Then
                res = "26"
            ElseIf value = "7.5" OrElse value = "7½" Then
                res = "26½"
            ElseIf value = "8" Then
                res = "27"
            ElseIf value = "8.5" OrElse value = "8½" Then
                res = "27½"
            ElseIf value = "9" Then
                res = "28"
            ElseIf value = "9.5" OrElse value = "9½" Then
                res = "28½"
            ElseIf value = "10" Then
                res = "29"
            ElseIf value = "10.5" OrElse value = "10½" Then
                res = "29½"
            ElseIf value = "11" Then
                res = "30"
            ElseIf value = "11.5" OrElse value = "11½" Then
                ' The Japanese table ends at 30, so UK 11½ and above give a not-available message
                ' instead of a size. That text is returned with the normal result prefix rather
                ' than as an error, and no message box is raised.
                res = "Not avaliable in Japanese"
            ElseIf value = "12" Then
                res = "Not avaliable in Japanese"
            ElseIf value = "13" Then
                res = "Not avaliable in Japanese"
            ElseIf value = "14" Then
                res = "Not avaliable in Japanese"
            ElseIf value = "15" Then
                res = "Not avaliable in Japanese"
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return "Invalid entry"
            End If

            conv = "Conversion Result: " & vbCrLf & vbCrLf & res
        End If

        ' This Return ends the UK block so control never runs into the US label below. An unknown
        ' secondConv matches no branch above, so conv is returned still empty.
        Return conv

' The US block mirrors the UK one. Each table reverses the matching UK table and adds the sizes UK
' lacks, such as US 12½.
USConversion:
        If firstConv = "US" And secondConv = "US" Then
            'No need to convert just display the amount.
            conv = "Conversion Result: " & vbCrLf & vbCrLf & amount

        ElseIf firstConv = "US" And secondConv = "UK" Then
            'US to UK
            Dim res As String
            res = amount
            Dim value As String = amount.ToLower.Trim
            ' US to UK subtracts one whole size: US 9 gives UK 8 and US 12½ gives UK 11½. This
            ' round-trips with the UK to US table above.
            If value = "5.5" OrElse value = "5½" Then
                res = "4½"
            ElseIf value = "6" Then
                res = "5"
            ElseIf value = "6.5" OrElse value = "6½" Then
                res = "5½"
            ElseIf value = "7" Then
                res = "6"
            ElseIf value = "7.5" OrElse value = "7½" Then
                res = "6½"
            ElseIf value = "8" Then
                res = "7"
            ElseIf value = "8.5" OrElse value = "8½" Then
                res = "7½"
            ElseIf value = "9" Then
                res = "8"
            ElseIf value = "9.5" OrElse value = "9½" Then
                res = "8½"
            ElseIf value = "10" Then
                res = "9"
            ElseIf value = "10.5" OrElse value = "10½" Then
                res = "9½"
            ElseIf value = "11" Then
                res = "10"
            ElseIf value = "11.5" OrElse value = "11½" Then
                res = "10½"
            ElseIf value = "12" Then
                res = "11"
            ElseIf value = "12.5" OrElse value = "12½" Then
                res = "11½"
            ElseIf value = "13" Then
                res = "12"
            ElseIf value = "14" Then
                res = "13"
            ElseIf value = "15" Then
                res = "14"
            ElseIf value = "16" Then
                res = "15"
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return "Invalid entry"
            End If

            conv = "Conversion Result: " & vbCrLf & vbCrLf & res
        ElseIf firstConv = "US" And secondConv = "Continental" Then
            'US to Continental
            Dim res As String
            res = amount
            Dim value As String = amount.ToLower.Trim
            ' US to Continental follows the UK to Continental table shifted by one US size, so US
            ' 9 and UK 8 both give 42. US 12½ has its own entry here, giving 46½.
            If value = "5.5" OrElse value = "5½" Then
                res = "37½"
            ElseIf value = "6" Then
                res = "38"
            ElseIf value = "6.5" OrElse value = "6½" Then
                res = "38½"
            ElseIf value = "7" Then
                res = "39"
            ElseIf value = "7.5" OrElse value = "7½" Then
                res = "40"
            ElseIf value = "8" Then
                res = "40½"
            ElseIf value = "8.5" OrElse value = "8½" Then
                res = "41"
            ElseIf value = "9" Then
                res = "42"
            ElseIf value = "9.5" OrElse value = "9½" Then
                res = "42½"
            ElseIf value = "10" Then
                res = "43"
            ElseIf value = "10.5" OrElse value = "10½" Then
                res = "44"
            ElseIf value = "11" Then
                res = "44½"
            ElseIf value = "11.5" OrElse value = "11½" Then
                res = "45"
            ElseIf value = "12" Then
                res = "46"
            ElseIf value = "12.5" OrElse value = "12½" Then
                res = "46½"
            ElseIf value = "13" Then
                res = "47"
            ElseIf value = "14" Then
                res = "48½"
            ElseIf value = "15" Then
                res = "49½"
            ElseIf value = "16" Then
                res = "51"
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return "Invalid entry"
            End If

            conv = "Conversion Result: " & vbCrLf & vbCrLf & res
        ElseIf firstConv = "US" And secondConv = "Japanese" Then
            'US to Japanese
            Dim res As String
            res = amount
            Dim value As String = amount.ToLower.Trim
            ' US 9 gives Japanese 27, and US 12 gives 30, the top of the Japanese range.
            If value = "5.5" OrElse value = "5½" Then
                res = "23½"
            ElseIf value = "6" Then
                res = "24"
            ElseIf value = "6.5" OrElse value = "6½" Then
                res = "24½"
            ElseIf value = "7" Then
                res = "25"
            ElseIf value = "7.5" OrElse value = "7½" Then
                res = "25½"
            ElseIf value = "8" Then
                res = "26"
            ElseIf value = "8.5" OrElse value = "8½" Then
                res = "26½"
            ElseIf value = "9" Then
                res = "27"
            ElseIf value = "9.5" OrElse value = "9½" Then
                res = "27½"
            ElseIf value = "10" Then
                res = "28"
            ElseIf value = "10.5" OrElse value = "10½" Then
                res = "28½"
            ElseIf value = "11" Then
                res = "29"
            ElseIf value = "11.5" OrElse value = "11½" Then
                res = "29½"
            ElseIf value = "12" Then
                res = "30"
            ElseIf value = "12.5" OrElse value = "12½" Then
                ' From US 12½ upwards there is no Japanese size, so the not-available text is
                ' returned as the result, as in the UK block.
                res = "Not avaliable in Japanese"
            ElseIf value = "13" Then
                res = "Not avaliable in Japanese"
            ElseIf value = "14" Then
                res = "Not avaliable in Japanese"
            ElseIf value = "15" Then
                res = "Not avaliable in Japanese"
            ElseIf value = "16" Then
                res = "Not avaliable in Japanese"
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return "Invalid entry"
            End If

            conv = "Conversion Result: " & vbCrLf & vbCrLf & res
        End If
        ' Ends the US block; an unmatched target returns an empty string here too, as in the UK
        ' block.
        Return conv

' Continental input has gaps: sizes such as 39½, 41½, 43½ or 48 are in no table and fall through
' to the error branch. In the tables, 40 follows 39 directly.
ContConversion:
        If firstConv = "Continental" And secondConv = "Continental" Then
            'No need to convert just display the amount.
            conv = "Conversion Result: " & vbCrLf & vbCrLf & amount

        ElseIf firstConv = "Continental" And secondConv = "UK" Then
            'Continental to UK
            Dim res As String
            res = amount
            Dim value As String = amount.ToLower.Trim
            ' Each Continental entry reverses the UK to Continental table: 40 gives UK 6½ and 42
            ' gives UK 8. Half-size inputs accept both the .5 and the ½ spelling.
            If value = "37.5" OrElse value = "37½" Then
                res = "4½"
            ElseIf value = "38" Then
                res = "5"
            ElseIf value = "38.5" OrElse value = "38½" Then
                res = "5½"
            ElseIf value = "39" Then
                res = "6"
            ElseIf value = "40" Then
                res = "6½"
            ElseIf value = "40.5" OrElse value = "40½" Then
                res = "7"
            ElseIf value = "41" Then
                res = "7½"
            ElseIf value = "42" Then
                res = "8"
            ElseIf value = "42.5" OrElse value = "42½" Then
                res = "8½"
            ElseIf value = "43" Then
                res = "9"
            ElseIf value = "44" Then
                res = "9½"
            ElseIf value = "44.5" OrElse value = "44½" Then
                res = "10"
            ElseIf value = "45" Then
                res = "10½"
            ElseIf value = "46" Then
                res = "11"
            ElseIf value = "46.5" OrElse value = "46½" Then
                res = "11½"
            ElseIf value = "47" Then
                res = "12"
            ElseIf value = "48.5" OrElse value = "48½" Then
                ' 48½ and 49½ map to UK 13 and 14, matching the wider steps at the top of the UK
                ' to Continental table.
                res = "13"
            ElseIf value = "49.5" OrElse value = "49½" Then
                res = "14"
            ElseIf value = "51" Then
                res = "15"

            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return "Invalid entry"
            End If

            conv = "Conversion Result: " & vbCrLf & vbCrLf & res
        ElseIf firstConv = "Continental" And secondConv = "US" Then
            'Continental to US
            Dim res As String
            res = amount
            Dim value As String = amount.ToLower.Trim
            ' Continental to US gives one size above the Continental to UK result: 42 gives US 9
            ' where it gave UK 8.
            If value = "37.5" OrElse value = "37½" Then
                res = "5½"
            ElseIf value = "38" Then
                res = "6"
            ElseIf value = "38.5" OrElse value = "38½" Then
                res = "6½"
            ElseIf value = "39" Then
                res = "7"
            ElseIf value = "40" Then
                res = "7½"
            ElseIf value = "40.5" OrElse value = "40½" Then
                res = "8"
            ElseIf value = "41" Then
                res = "8½"
            ElseIf value = "42" Then
                res = "9"
            ElseIf value = "42.5" OrElse value = "42½" Then
                res = "9½"
            ElseIf value = "43" Then
                res = "10"
            ElseIf value = "44" Then
                res = "10½"
            ElseIf value = "44.5" OrElse value = "44½" Then
                res = "11"
            ElseIf value = "45" Then
                res = "11½"
            ElseIf value = "46" Then
                res = "12"
            ElseIf value = "46.5" OrElse value = "46½" Then
                res = "12½"
            ElseIf value = "47" Then
                res = "13"
            ElseIf value = "48.5" OrElse value = "48½" Then
                res = "14"
            ElseIf value = "49.5" OrElse value = "49½" Then
                res = "15"
            ElseIf value = "51" Then
                res = "16"

            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return "Invalid entry"
            End If

            conv = "Conversion Result: " & vbCrLf & vbCrLf & res
        ElseIf firstConv = "Continental" And secondConv = "Japanese" Then
            'Continental to Japanese
            Dim res As String
            res = amount
            Dim value As String = amount.ToLower.Trim
            ' Continental 46 gives Japanese 30; every accepted size above that returns the
            ' not-available text further down.
            If value = "37.5" OrElse value = "37½" Then
                res = "23½"
            ElseIf value = "38" Then
                res = "24"
            ElseIf value = "38.5" OrElse value = "38½" Then
                res = "24½"
            ElseIf value = "39" Then
                res = "25"
            ElseIf value = "40" Then
                res = "25½"
            ElseIf value = "40.5" OrElse value = "40½" Then
                res = "26"
            ElseIf value = "41" Then
                res = "26½"
            ElseIf value = "42" Then
                res = "27"
            ElseIf value = "42.5" OrElse value = "42½" Then
                res = "27½"
            ElseIf value = "43" Then
                res = "28"
            ElseIf value = "44" Then
                res = "28½"
            ElseIf value = "44.5" OrElse value = "44½" Then
                res = "29"
            ElseIf value = "45" Then
                res = "29½"
            ElseIf value = "46" Then
                res = "30"
            ElseIf value = "46.5" OrElse value = "46½" Then
                res = "Not avaliable in Japanese"
            ElseIf value = "47" Then
                res = "Not avaliable in Japanese"
            ElseIf value = "48.5" OrElse value = "48½" Then
                res = "Not avaliable in Japanese"
            ElseIf value = "49.5" OrElse value = "49½" Then
                res = "Not avaliable in Japanese"
            ElseIf value = "51" Then
                res = "Not avaliable in Japanese"
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return "Invalid entry"
            End If

            conv = "Conversion Result: " & vbCrLf & vbCrLf & res
        End If
        ' Ends the Continental block before the Japanese label, for the same reason as the earlier
        ' block returns.
        Return conv

' Japanese input runs only from 23½ to 30 in half steps, and every accepted size has a match in
' the other three systems. That is why the Japanese tables have no not-available rows.
JapaneseConversion:
        If firstConv = "Japanese" And secondConv = "Japanese" Then
            'No need to convert just display the amount.
            conv = "Conversion Result: " & vbCrLf & vbCrLf & amount

        ElseIf firstConv = "Japanese" And secondConv = "UK" Then
            'Japanese to UK
            Dim res As String
            res = amount
            Dim value As String = amount.ToLower.Trim
            ' Japanese to UK reverses the UK to Japanese table: 27 gives UK 8 and 30 gives UK 11.
            ' A Japanese 23 or 30½ is not listed, so it raises the error message.
            If value = "23.5" OrElse value = "23½" Then
                res = "4½"
            ElseIf value = "24" Then
                res = "5"
            ElseIf value = "24.5" OrElse value = "24½" Then
                res = "5½"
            ElseIf value = "25" Then
                res = "6"
            ElseIf value = "25.5" OrElse value = "25½" Then
                res = "6½"
            ElseIf value = "26" Then
                res = "7"
            ElseIf value = "26.5" OrElse value = "26½" Then
                res = "7½"
            ElseIf value = "27" Then
                res = "8"
            ElseIf value = "27.5" OrElse value = "27½" Then
                res = "8½"
            ElseIf value = "28" Then
                res = "9"
            ElseIf value = "28.5" OrElse value = "28½" Then
                res = "9½"
            ElseIf value = "29" Then
                res = "10"
            ElseIf value = "29.5" OrElse value = "29½" Then
                res = "10½"
            ElseIf value = "30" Then
                res = "11"

            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return "Invalid entry"
            End If

            conv = "Conversion Result: " & vbCrLf & vbCrLf & res
        ElseIf firstConv = "Japanese" And secondConv = "US" Then
            'Japanese to US
            Dim res As String
            res = amount
            Dim value As String = amount.ToLower.Trim
            ' Japanese to US gives one size above the UK answer for the same input, so 27 gives US
            ' 9.
            If value = "23.5" OrElse value = "23½" Then
                res = "5½"
            ElseIf value = "24" Then
                res = "6"
            ElseIf value = "24.5" OrElse value = "24½" Then
                res = "6½"
            ElseIf value = "25" Then
                res = "7"
            ElseIf value = "25.5" OrElse value = "25½" Then
                res = "7½"
            ElseIf value = "26" Then
                res = "8"
            ElseIf value = "26.5" OrElse value = "26½" Then
                res = "8½"
            ElseIf value = "27" Then
                res = "9"
            ElseIf value = "27.5" OrElse value = "27½" Then
                res = "9½"
            ElseIf value = "28" Then
                res = "10"
            ElseIf value = "28.5" OrElse value = "28½" Then
                res = "10½"
            ElseIf value = "29" Then
                res = "11"
            ElseIf value = "29.5" OrElse value = "29½" Then
                res = "11½"
            ElseIf value = "30" Then
                res = "12"

            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return "Invalid entry"
            End If

            conv = "Conversion Result: " & vbCrLf & vbCrLf & res
        ElseIf firstConv = "Japanese" And secondConv = "Continental" Then
            'Japanese to Continental
            Dim res As String
            res = amount
            Dim value As String = amount.ToLower.Trim
            ' Japanese 25½ gives 40 and 26 gives 40½, the same Continental sizes the UK table
            ' gives for UK 6½ and 7.
            If value = "23.5" OrElse value = "23½" Then
                res = "37½"
            ElseIf value = "24" Then
                res = "38"
            ElseIf value = "24.5" OrElse value = "24½" Then
                res = "38½"
            ElseIf value = "25" Then
                res = "39"
            ElseIf value = "25.5" OrElse value = "25½" Then
                res = "40"
            ElseIf value = "26" Then
                res = "40½"
            ElseIf value = "26.5" OrElse value = "26½" Then
                res = "41"
            ElseIf value = "27" Then
                res = "42"
            ElseIf value = "27.5" OrElse value = "27½" Then
                res = "42½"
            ElseIf value = "28" Then
                res = "43"
            ElseIf value = "28.5" OrElse value = "28½" Then
                res = "44"
            ElseIf value = "29" Then
                res = "44½"
            ElseIf value = "29.5" OrElse value = "29½" Then
                res = "45"
            ElseIf value = "30" Then
                res = "46"

            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return "Invalid entry"
            End If

            conv = "Conversion Result: " & vbCrLf & vbCrLf & res
        End If
        ' Final return for the Japanese block; as in the other blocks, an unmatched secondConv
        ' yields an empty string.
        Return conv

    End Function
#End Region
End Class
