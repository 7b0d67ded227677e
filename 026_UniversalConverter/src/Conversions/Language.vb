' Translates text between languages through a Translator and lets the user detect the source
' language from the typed text. Initialize shows LanguageBox and DetectLanguageButton, disables
' ButtonEditor1, hooks the button's Click to OnTranslateClick, and stores the host in activeHost
' for that handler's feedback. PerformValidation checks both language choices and the text.
' DeInitialize reverses each change Initialize made and clears the box. It must follow each
' Initialize exactly once, or Click ends up subscribed twice.
Imports UCPluginBase

Namespace Conversions
    <Serializable()>
    Public NotInheritable Class Language
        Implements Interfaces.IConversion

        ''' <summary>
        ''' One Translator serves every call on this instance; it supplies the language list, the
        ''' translations and the detection.
        ''' </summary>
        Private tran As New Translator
        ''' <summary>
        ''' OnTranslateClick is attached only in Initialize, after which this is set, so the handler
        ''' always has a host to report to.
        ''' </summary>
        Dim activeHost As Interfaces.IHost

        Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements Interfaces.IConversion.DisableZeroResultDialogue
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' By and [Do] are the source and target language names, and InputObject is the text.
        ''' Enum.Parse turns each name into a Translator.Language, so the names from
        ''' GetInterfaceStrings must match enum member names. A name that does not parse throws and
        ''' ends in the generic failure message below, as does any error from Translate.
        ''' </summary>
        Public Function Convert(ByVal e As Interfaces.IHost, ByVal InputObject As Object, ByVal By As Object, ByVal [Do] As Object, ByVal ex() As Object, ByRef WasHandled As Boolean) As String Implements Interfaces.IConversion.Convert
            Dim Froms As String = String.Empty
            Dim Tos As String = String.Empty
            Dim English As String = String.Empty
            Try
                Froms = CType(By, String)
                Tos = CType([Do], String)
                English = CType(InputObject, String)
            Catch ex1 As InvalidCastException
                e.ShowInvalidEntryError(Me)
                WasHandled = True
                Return e.InvalidEntryErrorMessage
            Catch ex2 As Exception
                MessageBoxes.ShowConversionError(Me, ex2)
                WasHandled = True
                Return "Miscellaneous Error"
            End Try
            ' The wait cursor is cleared in Finally, so it resets whether Translate returns or
            ' throws.
            Try
                My.Forms.frmMainScreen.UseWaitCursor = True
                Dim Translated As String = tran.Translate(English, System.Enum.Parse(GetType(Translator.Language), Froms), System.Enum.Parse(GetType(Translator.Language), Tos))
                ' A successful translation leaves WasHandled as the caller passed it; only the
                ' failure paths set it.
                Return Translated.Replace("str0", "").Replace("str1", "")
            Catch ex3 As Exception
                e.ShowFeedback("There was a problem converting this language. Please try again later.", "An error occured", Interfaces.IHost.FeedbackType.AnErrorOccured)
                WasHandled = True
                Return "Oops something went wrong."
            Finally
                My.Forms.frmMainScreen.UseWaitCursor = False
            End Try
        End Function

        Public ReadOnly Property Name As String Implements Interfaces.IConversion.Name
            Get
                Return "Language Translationist"
            End Get
        End Property

        Public Function GetConversionInfo() As ConvInfo Implements Interfaces.IConversion.GetConversionInfo
            Dim GCI As New ConvInfo
            Dim Information As String = "Languages can be fun - until the time comes where you need a quick translation from one language, to the other!" & System.Environment.NewLine &
                "This plugin, runs seamlessly from the input, but performs conversions through Microsoft's webserives, so an internet connection is required." & System.Environment.NewLine &
                "Language definitions only go as far as the language. Meaning dialects are not exclusively recognised."
            GCI.Common = True
            GCI.ConversionName = "Language Translationist"
            GCI.Information = Information
            GCI.ConvItems = GetConvertFromList.ToList
            GCI.DateAdded = DateSource.GetDate()
            Return GCI
        End Function

        ''' <summary>
        ''' GetInterfaceStrings is called again on every request, and the same list also serves as
        ''' the target list.
        ''' </summary>
        Public Function GetConvertFromList() As String() Implements Interfaces.IConversion.GetConvertFromList
            Return tran.GetInterfaceStrings().ToArray
        End Function

        Public Function GetConvertToList() As String() Implements Interfaces.IConversion.GetConvertToList
            Return GetConvertFromList()
        End Function

        ''' <summary>
        ''' Brings LanguageBox to the front so that it sits above the controls it overlaps, and
        ''' stores the host last, after the Click handler is attached.
        ''' </summary>
        Public Sub Initialize(ByRef e As Interfaces.IHost) Implements Interfaces.IConversion.Initialize
            My.Forms.frmMainScreen.LanguageBox.Visible = True
            My.Forms.frmMainScreen.LanguageBox.BringToFront()
            My.Forms.frmMainScreen.ButtonEditor1.Enabled = False
            My.Forms.frmMainScreen.DetectLanguageButton.Visible = True
            AddHandler My.Forms.frmMainScreen.DetectLanguageButton.Click, AddressOf OnTranslateClick
            activeHost = e
        End Sub

        Public ReadOnly Property GetExtraInfo As String Implements Interfaces.IConversion.GetExtraInfo
            Get
                Return String.Empty
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultValidation As Boolean Implements Interfaces.IConversion.OverrideDefaultValidation
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' This replaces the host checks because OverrideDefaultValidation is True. Both language
        ''' selections and the LanguageBox must be filled.
        ''' </summary>
        Public Function PerformValidation(ByVal e As Interfaces.IHost) As Boolean Implements Interfaces.IConversion.PerformValidation
            ' Both language choices are checked first, then the text, where whitespace alone
            ' counts as empty. Each failure stops at its own message.
            If My.Forms.frmMainScreen.ChoiceBox2.SelectedItem Is Nothing OrElse My.Forms.frmMainScreen.ChoiceBox1.SelectedItem Is Nothing Then
                MessageBoxes.ShowInvalidInputWarning()
                Return False
            End If
            If String.IsNullOrWhiteSpace(My.Forms.frmMainScreen.LanguageBox.Text) Then
                e.ShowFeedback("Please provide some input in the box above." & System.Environment.NewLine &
                               "Entering text in there that you want to translate.", "Please provide some input", Interfaces.IHost.FeedbackType.AnErrorOccured)
                Return False
            End If
            Return True
        End Function

        Public ReadOnly Property AllowsSave As Boolean Implements Interfaces.IConversion.AllowsSave
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultOpen As Boolean Implements Interfaces.IConversion.OverrideDefaultOpen
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultSave As Boolean Implements Interfaces.IConversion.OverrideDefaultSave
            Get
                Return False
            End Get
        End Property

        Public Sub BeforeSave(ByRef e As State, ByVal Host As Interfaces.IHost) Implements Interfaces.IConversion.BeforeSave

        End Sub

        Public Sub AfterOpen(ByVal e As State, ByVal Host As Interfaces.IHost) Implements Interfaces.IConversion.AfterOpen

        End Sub

        Public ReadOnly Property NeedsInternet As Boolean Implements Interfaces.IConversion.NeedsInternet
            Get
                Return True
            End Get
        End Property

        Public Function DefineOtherArgs() As String() Implements Interfaces.IConversion.DefineOtherArgs
            Return Nothing
        End Function

        Public ReadOnly Property DisableInvert As Boolean Implements Interfaces.IConversion.DisableInvert
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Reverses every change Initialize made and clears LanguageBox so that old text does not
        ''' carry into the next conversion. RemoveHandler matches the AddHandler in Initialize.
        ''' </summary>
        Public Sub DeInitialize(ByRef e As Interfaces.IHost) Implements Interfaces.IConversion.DeInitialize
            My.Forms.frmMainScreen.LanguageBox.SendToBack()
            My.Forms.frmMainScreen.LanguageBox.Visible = False
            My.Forms.frmMainScreen.ButtonEditor1.Enabled = True
            My.Forms.frmMainScreen.DetectLanguageButton.Visible = False
            My.Forms.frmMainScreen.LanguageBox.Text = String.Empty
            RemoveHandler My.Forms.frmMainScreen.DetectLanguageButton.Click, AddressOf OnTranslateClick
        End Sub

        ''' <summary>
        ''' Detects the language of LanguageBox and selects it as the source.
        ''' </summary>
        Public Sub OnTranslateClick(ByVal sender As Object, ByVal e As System.EventArgs)
            ' An empty or whitespace-only box gets feedback through the host saved by Initialize,
            ' and detection is not called.
            If String.IsNullOrWhiteSpace(My.Forms.frmMainScreen.LanguageBox.Text) Then
                activeHost.ShowFeedback("Please type something to translate into the textbox above.", "Language Recognised", Interfaces.IHost.FeedbackType.AnErrorOccured)
            Else
                ' The wait cursor covers only the detection call.
                My.Forms.frmMainScreen.UseWaitCursor = True
                Dim DetectedLanguage As String = tran.DetectLanguage(My.Forms.frmMainScreen.LanguageBox.Text)
                My.Forms.frmMainScreen.UseWaitCursor = False
                ' The detected name is applied only when ChoiceBox2 already lists it; otherwise
                ' nothing is selected and no feedback is shown.
                If My.Forms.frmMainScreen.ChoiceBox2.Properties.Items.Contains(DetectedLanguage) Then
                    My.Forms.frmMainScreen.ChoiceBox2.Text = DetectedLanguage
                    activeHost.ShowFeedback("Language Recognised:" & System.Environment.NewLine & DetectedLanguage, "Language Recognised", Interfaces.IHost.FeedbackType.ConversionPerformed)
                End If
            End If
        End Sub

    End Class
End Namespace
