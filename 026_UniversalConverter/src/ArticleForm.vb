' Shows a help dialog whose heading and body text depend on the MessageKind given to the
' constructor. The messages cover update and upgrade code formats and the rules for Roman numeral
' input. The constructor must call InitializeComponent first, because that call creates lblMain
' and tbMainDesc, which the Select Case then fills. A link label opens an online article through
' the shell, and if the launch fails a warning box is shown instead of the error reaching the
' caller.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class ArticleForm
    ''' <summary>
    ''' Each MessageKind sets the heading and help text. A value outside the enum keeps the
    ''' designer's "About ixdeTro" heading and an empty description.
    ''' </summary>
    Sub New(ByVal wnd As MessageKind)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Select Case wnd
            ' Explains the three-part update code (major, minor and build separated by '/'), with
            ' a worked example and the expected value of the last number.
            Case MessageKind.UpdateCode
                lblMain.Text = "Software Update"
                CType(tbMainDesc, TextEdit).Text = "Update Code should be 3 numbers divided by '/' (called major, minor and build number)" + vbNewLine + vbNewLine + "Example : 2.0.1/7/20" + vbNewLine + vbNewLine + _
                    "Last number of Update Code should be greater than last number of ixdeTro's version, which currently is 1. Why? Service Pack updates don't change last number." + vbNewLine + vbNewLine + "In most cases last number of Update Code should be 20."
            ' UpgradeCode and UpgradeBuildCode set the same heading and the same two-part code
            ' explanation, so the dialog looks the same for both kinds.
            Case MessageKind.UpgradeCode
                lblMain.Text = "Upgrade Version"
                CType(tbMainDesc, TextEdit).Text = "You need to input a code for Upgrade which is two numbers divided by '/' (called major version and minor version)" + vbNewLine + vbNewLine + "Example : 11/1" + vbNewLine + vbNewLine + _
                    "Minor Version refers to 2nd digit of your ixdeTro's build number, which currently is 7" + vbNewLine + vbNewLine + "Major Version refers to 3nd digit of your ixdeTro's build number, which currently is 20"
            Case MessageKind.UpgradeBuildCode
                lblMain.Text = "Upgrade Version"
                CType(tbMainDesc, TextEdit).Text = "You need to input a code for Upgrade which is two numbers divided by '/' (called major version and minor version)" + vbNewLine + vbNewLine + "Example : 11/1" + vbNewLine + vbNewLine + _
                    "Minor Version refers to 2nd digit of your ixdeTro's build number, which currently is 7" + vbNewLine + vbNewLine + "Major Version refers to 3nd digit of your ixdeTro's build number, which currently is 20"
            ' Asks for the three-part version/SP/build code and warns that every part must be
            ' numeric and non-blank.
            Case MessageKind.UpgradeFormat
                lblMain.Text = "Upgrade Version"
                CType(tbMainDesc, TextEdit).Text = "To upgrade your ixdeTro, you need a code like: version/SP/build number" + vbNewLine + vbNewLine + _
                "● Please make sure that version, SP and build number are all numbers." + vbNewLine + vbNewLine + _
                "● DO NOT leave anything blank."
            ' Gives only a one-line reminder of the code format under the upgrade heading.
            Case MessageKind.CurrentVersion
                lblMain.Text = "Upgrade Version"
                CType(tbMainDesc, TextEdit).Text = "Update Code Format : VERSION/ServicePack/build number"
            ' The last four kinds share the Roman Numerals heading, and each one states a single
            ' rule that the entered numeral broke.
            Case MessageKind.RepeatedHalfSymbol
                lblMain.Text = "Roman Numerals"
                CType(tbMainDesc, TextEdit).Text = "V, L and D may each appear only once in a Roman numeral."
            Case MessageKind.TooManyRepeats
                lblMain.Text = "Roman Numerals"
                CType(tbMainDesc, TextEdit).Text = "A symbol may not be repeated more than three times in a row."
            Case MessageKind.InvalidSubtraction
                lblMain.Text = "Roman Numerals"
                CType(tbMainDesc, TextEdit).Text = "Only I, X and C may be subtracted, and only from the next two larger symbols (e.g. IV, IX, XL, XC, CD, CM)."
            Case MessageKind.WrongOrder
                lblMain.Text = "Roman Numerals"
                CType(tbMainDesc, TextEdit).Text = "The symbols must run from the largest value to the smallest."
        End Select
        ' Clears any selection in the description box so the help text does not open highlighted.
        CType(tbMainDesc, TextEdit).DeselectAll()
    End Sub

    ''' <summary>
    ''' Numbering starts at 1, so the default value 0 of an unassigned MessageKind variable matches
    ''' no Case in the constructor.
    ''' </summary>
    Public Enum MessageKind
        UpdateCode = 1
        UpgradeCode = 2
        UpgradeBuildCode = 3
        UpgradeFormat = 4
        CurrentVersion = 5
        RepeatedHalfSymbol = 6
        TooManyRepeats = 7
        InvalidSubtraction = 8
        WrongOrder = 9
    End Enum

    ''' <summary>
    ''' Opens the article at a fixed address with the system's default handler for web links.
    ''' </summary>
    Private Sub lnkMainArticle_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMainArticle.LinkClicked
        Try
            Process.Start("https://docs.example/wiki/Version-and-Update-Codes")
        Catch ex As Exception
            ' Any exception from Process.Start, for example when no handler is registered, ends up
            ' here and becomes a warning, so the help form stays open.
            XtraMessageBox.Show("Online Article is not accessable at the moment." + vbCrLf + "Please try again later.", "Article Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
