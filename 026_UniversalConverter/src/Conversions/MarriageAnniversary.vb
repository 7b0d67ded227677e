' Translates wedding-anniversary milestones between two forms: a typed ordinal word such as a
' lowercased "fifth", and a typed whole number such as "5". Both directions produce the same
' localized anniversary text. Convert reads its input, branches on the source unit and then on the
' target unit, and maps the input to one of the milestone resource strings. Those milestones are
' the years 1 through 20, then every fifth year up to 60. The host object is passed in on every
' call and the class keeps no state, so the other interface members only describe the conversion
' to the host or leave its defaults in place.
Namespace Conversions
''' <summary>
''' Has no instance fields, so serializing an instance carries no data and every call works only
''' from its arguments.
''' </summary>
<Serializable()> Public NotInheritable Class MarriageAnniversary
    Implements UCPluginBase.Interfaces.IConversion

#Region "Base Conversion"

    ''' <summary>
    ''' The result depends on the source and target unit strings matching the two entries from
    ''' GetConvertFromList exactly. Invalid input returns the host's invalid-entry message with
    ''' hasError set to True, rather than throwing.
    ''' </summary>
    Public Function Convert(ByVal host As UCPluginBase.Interfaces.IHost, ByVal value As Object, ByVal convertFrom As Object, ByVal convertTo As Object, ByVal otherArgs() As Object, ByRef hasError As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
        Dim inputValue As String
        Dim fromUnit As String = String.Empty
        Dim toUnit As String = String.Empty
        inputValue = String.Empty
        ' CStr throws InvalidCastException for an object with no string conversion, which is
        ' reported through the host. Any other failure is shown by MessageBoxes and returns the
        ' generic unspecified-error text. A null value becomes a null string here rather than
        ' failing.
        Try
            fromUnit = CStr(convertFrom)
            toUnit = CStr(convertTo)
            inputValue = CStr(value)
        Catch ke As InvalidCastException
            host.ShowInvalidEntryError(Me)
            hasError = True
            Return host.InvalidEntryErrorMessage
        Catch ex1 As Exception
            MessageBoxes.ShowConversionError(Me, ex1)
            hasError = True
            Return My.Resources.MessageStrings.unspecifiedError
        End Try
        ' If the source unit is neither known unit, or the target unit in a branch is not one of
        ' the two, no inner If returns. Control then falls through to the final Return
        ' String.Empty.
        Select Case fromUnit
            Case My.Resources.CommonStrings.word_marriageanniversary
                ' Same unit on both sides is an identity conversion, so the raw input is echoed
                ' back unchanged, even if it is not a valid milestone.
                If fromUnit = My.Resources.CommonStrings.word_marriageanniversary And toUnit = My.Resources.CommonStrings.word_marriageanniversary Then
                    Return inputValue
                End If
                If fromUnit = My.Resources.CommonStrings.word_marriageanniversary And toUnit = My.Resources.CommonStrings.word_weddinganniversary Then
                    ' The word direction accepts only non-empty, non-numeric text, so "25" is
                    ' rejected here and must go through the number direction. A null input
                    ' compares equal to String.Empty under VB string equality, so it also lands in
                    ' the error branch.
                    If Not inputValue = String.Empty And Not (IsNumeric(inputValue)) Then
                        ' Input is trimmed and lowercased before matching, so "  Fifth " is
                        ' compared as "fifth". A resource key containing uppercase letters could
                        ' therefore never match.
                        Select Case inputValue.Trim().ToLower()
                            ' A few milestones accept a second resource key besides the ordinal
                            ' word. Cases are tested top to bottom and the first match wins.
                            Case My.Resources.CommonStrings.word_1, My.Resources.CommonStrings.word_first
                                Return My.Resources.CommonStrings.word_firstAnniversary
                            Case My.Resources.CommonStrings.word_2, My.Resources.CommonStrings.word_second
                                Return My.Resources.CommonStrings.word_secondAnniversary
                            Case My.Resources.CommonStrings.word_third
                                Return My.Resources.CommonStrings.word_thirdAnniversary
                            Case My.Resources.CommonStrings.word_fourth
                                Return My.Resources.CommonStrings.word_fourthAnniversary
                            Case My.Resources.CommonStrings.word_fifth
                                Return My.Resources.CommonStrings.word_fifthAnniversary
                            Case My.Resources.CommonStrings.word_sixth
                                Return My.Resources.CommonStrings.word_sixthAnniversary
                            Case My.Resources.CommonStrings.word_7, My.Resources.CommonStrings.word_seventh
                                Return My.Resources.CommonStrings.word_seventhAnniversary
                            Case My.Resources.CommonStrings.word_eighth
                                Return My.Resources.CommonStrings.word_eighthAnniversary
                            Case My.Resources.CommonStrings.word_ninth
                                Return My.Resources.CommonStrings.word_ninthAnniversary
                            Case My.Resources.CommonStrings.word_10, My.Resources.CommonStrings.word_tenth
                                Return My.Resources.CommonStrings.word_tenthAnniversary
                            Case My.Resources.CommonStrings.word_eleventh
                                Return My.Resources.CommonStrings.word_eleventhAnniversary
                            Case My.Resources.CommonStrings.word_twelfth
                                Return My.Resources.CommonStrings.word_twelfthAnniversary
                            Case My.Resources.CommonStrings.word_thirteenth
                                Return My.Resources.CommonStrings.word_thirteenthAnniversary
                            Case My.Resources.CommonStrings.word_fourteenth
                                Return My.Resources.CommonStrings.word_fourteenthAnniversary
                            Case My.Resources.CommonStrings.word_15, My.Resources.CommonStrings.word_fifteenth
                                Return My.Resources.CommonStrings.word_fifteenthAnniversary
                            Case My.Resources.CommonStrings.word_sixteenth
                                Return My.Resources.CommonStrings.word_sixteenthAnniversary
                            Case My.Resources.CommonStrings.word_seventeenth
                                Return My.Resources.CommonStrings.word_seventeenthAnniversary
                            Case My.Resources.CommonStrings.word_eighteenth
                                Return My.Resources.CommonStrings.word_eighteenthAnniversary
                            Case My.Resources.CommonStrings.word_nineteenth
                                Return My.Resources.CommonStrings.word_nineteenthAnniversary
                            Case My.Resources.CommonStrings.word_twentieth
                                Return My.Resources.CommonStrings.word_twentiethAnniversary
                            ' After the twentieth, only every fifth year up to the sixtieth is
                            ' recognized, so an ordinal such as twenty-first falls to Case Else.
                            Case My.Resources.CommonStrings.word_twentyfifth
                                Return My.Resources.CommonStrings.word_twentyfifthAnniversary
                            Case My.Resources.CommonStrings.word_thirtieth
                                Return My.Resources.CommonStrings.word_thirtiethAnniversary
                            Case My.Resources.CommonStrings.word_35, My.Resources.CommonStrings.word_thirtyfifth
                                Return My.Resources.CommonStrings.word_thirtyfifthAnniversary
                            Case My.Resources.CommonStrings.word_fortieth
                                Return My.Resources.CommonStrings.word_fortiethAnniversary
                            Case My.Resources.CommonStrings.word_fortyfifth
                                Return My.Resources.CommonStrings.word_fortyfifthAnniversary
                            Case My.Resources.CommonStrings.word_fiftieth
                                Return My.Resources.CommonStrings.word_fiftiethAnniversary
                            Case My.Resources.CommonStrings.word_fiftyfifth
                                Return My.Resources.CommonStrings.word_fiftyfifthAnniversary
                            Case My.Resources.CommonStrings.word_sixtieth
                                Return My.Resources.CommonStrings.word_sixtiethAnniversary
                            ' An unrecognized word gets the same three steps as every other
                            ' rejection: host feedback, then hasError set to True, then the host's
                            ' invalid-entry text as the result.
                            Case Else
                                host.ShowFeedback(My.Resources.MessageStrings.invalidEntry, My.Resources.MessageStrings.conversionError, UCPluginBase.Interfaces.IHost.FeedbackType.Error)
                                hasError = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                    Else
                        host.ShowFeedback(My.Resources.MessageStrings.invalidEntry, My.Resources.MessageStrings.conversionError, UCPluginBase.Interfaces.IHost.FeedbackType.Error)
                        hasError = True
                        Return host.InvalidEntryErrorMessage
                    End If
                End If
            Case My.Resources.CommonStrings.word_weddinganniversary
                If fromUnit = My.Resources.CommonStrings.word_weddinganniversary And toUnit = My.Resources.CommonStrings.word_weddinganniversary Then
                    Return inputValue
                End If
                If fromUnit = My.Resources.CommonStrings.word_weddinganniversary And toUnit = My.Resources.CommonStrings.word_marriageanniversary Then
                    ' AndAlso makes CDbl run only on text that IsNumeric accepted. The magnitude
                    ' bound keeps the following CInt from overflowing, so a huge value like "1e20"
                    ' is rejected instead of throwing.
                    If IsNumeric(inputValue) AndAlso Math.Abs(CDbl(inputValue)) < Integer.MaxValue Then
                        ' CInt rounds fractions to the nearest whole number, with ties going to
                        ' even. So "7.6" becomes 8 and returns the eighth anniversary, and "2.5"
                        ' becomes 2 and returns the second. Zero and negative numbers match no
                        ' case.
                        Select Case CInt(inputValue)
                            Case 1
                                Return My.Resources.CommonStrings.word_firstAnniversary
                            Case 2
                                Return My.Resources.CommonStrings.word_secondAnniversary
                            Case 3
                                Return My.Resources.CommonStrings.word_thirdAnniversary
                            Case 4
                                Return My.Resources.CommonStrings.word_fourthAnniversary
                            Case 5
                                Return My.Resources.CommonStrings.word_fifthAnniversary
                            Case 6
                                Return My.Resources.CommonStrings.word_sixthAnniversary
                            Case 7
                                Return My.Resources.CommonStrings.word_seventhAnniversary
                            Case 8
                                Return My.Resources.CommonStrings.word_eighthAnniversary
                            Case 9
                                Return My.Resources.CommonStrings.word_ninthAnniversary
                            Case 10
                                Return My.Resources.CommonStrings.word_tenthAnniversary
                            Case 11
                                Return My.Resources.CommonStrings.word_eleventhAnniversary
                            Case 12
                                Return My.Resources.CommonStrings.word_twelfthAnniversary
                            Case 13
                                Return My.Resources.CommonStrings.word_thirteenthAnniversary
                            Case 14
                                Return My.Resources.CommonStrings.word_fourteenthAnniversary
                            Case 15
                                Return My.Resources.CommonStrings.word_fifteenthAnniversary
                            Case 16
                                Return My.Resources.CommonStrings.word_sixteenthAnniversary
                            Case 17
                                Return My.Resources.CommonStrings.word_seventeenthAnniversary
                            Case 18
                                Return My.Resources.CommonStrings.word_eighteenthAnniversary
                            Case 19
                                Return My.Resources.CommonStrings.word_nineteenthAnniversary
                            Case 20
                                Return My.Resources.CommonStrings.word_twentiethAnniversary
                            ' Years 21 to 24, and every other year that is not a multiple of five
                            ' above 20, skip to Case Else and are reported as invalid entries.
                            Case 25
                                Return My.Resources.CommonStrings.word_twentyfifthAnniversary
                            Case 30
                                Return My.Resources.CommonStrings.word_thirtiethAnniversary
                            Case 35
                                Return My.Resources.CommonStrings.word_thirtyfifthAnniversary
                            Case 40
                                Return My.Resources.CommonStrings.word_fortiethAnniversary
                            Case 45
                                Return My.Resources.CommonStrings.word_fortyfifthAnniversary
                            Case 50
                                Return My.Resources.CommonStrings.word_fiftiethAnniversary
                            Case 55
                                Return My.Resources.CommonStrings.word_fiftyfifthAnniversary
                            Case 60
                                Return My.Resources.CommonStrings.word_sixtiethAnniversary
                            Case Else
                                host.ShowFeedback(My.Resources.MessageStrings.invalidEntry, My.Resources.MessageStrings.conversionError, UCPluginBase.Interfaces.IHost.FeedbackType.Error)
                                hasError = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                    Else
                        host.ShowFeedback(My.Resources.MessageStrings.invalidEntry, My.Resources.MessageStrings.conversionError, UCPluginBase.Interfaces.IHost.FeedbackType.Error)
                        hasError = True
                        Return host.InvalidEntryErrorMessage
                    End If
                End If
        End Select
        ' Reached only when no branch returned, for example an unknown source unit. In that case
        ' the result is empty and hasError is left untouched.
        Return String.Empty
    End Function

    ''' <summary>
    ''' Uses the same resource that GetConversionInfo stores as ConversionName, so the two names
    ''' always agree.
    ''' </summary>
    Public ReadOnly Property Name() As String Implements UCPluginBase.Interfaces.IConversion.Name
        Get
            Return My.Resources.CommonStrings.conv_MarriageAnniversary
        End Get
    End Property

    ''' <summary>
    ''' Assembles the descriptive record for this conversion. ConvItems is built from
    ''' GetConvertFromList, so the listed units cannot drift from the strings that Convert compares
    ''' against.
    ''' </summary>
    Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo
        Dim convInfo As New UCPluginBase.ConvInfo
        Dim convInfoDesc As String
        convInfoDesc = My.Resources.Descriptions.conv_MarriageAnniversary
        convInfo.Common = True
        convInfo.ConversionName = My.Resources.CommonStrings.conv_MarriageAnniversary
        convInfo.Information = convInfoDesc
        convInfo.ConvItems = GetConvertFromList().ToList()
        convInfo.DateAdded = DateSource.GetDate()
        Return convInfo
    End Function

    ''' <summary>
    ''' These two strings are exactly the values that Convert's Select Case and If tests compare
    ''' against. Renaming either resource changes both the offered units and the matching at the
    ''' same time.
    ''' </summary>
    Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
        Dim list As New List(Of String)
        list.Add(My.Resources.CommonStrings.word_marriageanniversary)
        list.Add(My.Resources.CommonStrings.word_weddinganniversary)
        Return list.ToArray()
    End Function

    ''' <summary>
    ''' Reuses the source list, so each unit is also a valid target. That gives one identity pair
    ''' and one translating pair in each direction.
    ''' </summary>
    Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
        Return GetConvertFromList()
    End Function

    ''' <summary>
    ''' Nothing needs setting up, because Convert receives the host as an argument each time it is
    ''' called.
    ''' </summary>
    Public Sub Initialize(ByRef host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.Initialize

    End Sub

#End Region

#Region "Advanced Conversion"

#Region "Validation"

    Public ReadOnly Property GetExtraInfo() As String Implements UCPluginBase.Interfaces.IConversion.GetExtraInfo
        Get
            Return ""
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultValidation() As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultValidation
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The body is empty, so the function returns Boolean's default, False.
    ''' </summary>
    Public Function PerformValidation(ByVal host As UCPluginBase.Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation

    End Function

    Public ReadOnly Property AllowsSave() As Boolean Implements UCPluginBase.Interfaces.IConversion.AllowsSave
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultOpen() As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultOpen
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultSave() As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultSave
        Get
            Return False
        End Get
    End Property

    Public Sub BeforeSave(ByRef state As UCPluginBase.State, ByVal host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

    End Sub

    Public Sub AfterOpen(ByVal state As UCPluginBase.State, ByVal host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen
    End Sub

    Public ReadOnly Property NeedsInternet() As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing, so no extra arguments are defined, and Convert never reads otherArgs.
    ''' </summary>
    Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
        Return Nothing
    End Function

    ''' <summary>
    ''' Inverting is left enabled. Convert handles both directions, so swapping the source and
    ''' target units still gives a supported pair.
    ''' </summary>
    Public ReadOnly Property DisableInvert() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Results are anniversary text or error messages, never numeric amounts, and this property
    ''' returns True.
    ''' </summary>
    Public ReadOnly Property DisableZeroResultDialogue() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
        Get
            Return True
        End Get
    End Property

#End Region

    ''' <summary>
    ''' There are no resources or host references to release, which matches the empty Initialize.
    ''' </summary>
    Public Sub DeInitialize(ByRef host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize
    End Sub

#End Region

End Class
End Namespace
