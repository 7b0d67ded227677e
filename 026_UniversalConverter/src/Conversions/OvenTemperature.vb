' Converts oven settings between Celsius, Fahrenheit and gas mark by looking them up in a table
' rather than by formula. Each scale accepts only its own eleven fixed settings. Convert first
' casts the two unit names and the value, sending cast failures back through the host. It then
' branches on the source unit and, inside that, on the target unit, and returns the matched entry
' as text. The three scales line up row by row, so 110 Celsius, 225 Fahrenheit and gas mark 0.25
' map to each other and to the Messages("T14") label. The remaining members describe the
' conversion to the host and return fixed capability flags.
Imports UCPluginBase
Imports UCPluginBase.Interfaces

Namespace Conversions
    ''' <summary>
    ''' The class declares no fields, so a serialized instance carries no state of its own.
    ''' </summary>
    <Serializable()>
    Public NotInheritable Class OvenTemperature
        Implements IConversion

        ''' <summary>
        ''' Returns the converted setting as text. On a rejected entry it sets encounterederror to
        ''' True and returns the host's invalid-entry message. When a unit name matches none of the
        ''' branches it returns an empty string and leaves the flag alone. The options argument is
        ''' never read.
        ''' </summary>
        Public Function Convert(ByVal host As UCPluginBase.Interfaces.IHost, ByVal value As Object, ByVal convertfromitem As Object, ByVal converttoitem As Object, ByVal options As Object(), ByRef encounterederror As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
            Dim result As String
            Dim convertfrom As String = [String].Empty
            Dim convertto As String = [String].Empty
            Dim input As Double
            Dim ivex As InvalidCastException
            Dim ex As Exception

            ' All three casts run before any lookup, so a value that cannot become a Double, such
            ' as non-numeric text, ends the call before any unit name is examined.
            Try
                convertfrom = CType(convertfromitem, String)
                convertto = CType(converttoitem, String)
                input = CType(value, Double)
            Catch ivex
                host.ShowInvalidEntryError(Me)
                encounterederror = True
                result = host.InvalidEntryErrorMessage
                Return result
            Catch ex
                MessageBoxes.ShowConversionError(Me, ex)
                encounterederror = True
                result = Messages.UnexpectedErrorMessage
                Return result
            End Try

            'Do Conversion
            Dim output As Double

            ' The Case labels are Messages lookups evaluated at run time. Matching therefore
            ' depends on the message source giving the same text here as in GetConvertFromList,
            ' which is where the offered unit names come from.
            Select Case convertfrom
                Case Messages("Celsius")

                    If convertto = Messages("Celsius") Then
                        ' Select Case on a Double matches exact values only, so 180 passes but
                        ' 180.5 or 181 falls to Case Else. Converting a unit to itself still
                        ' validates, so only a listed setting is echoed back.
                        Select Case input
                            Case 110, 130, 140, 150, 170, 180, 190, 200, 220, 230, 240
                                output = input
                            Case Else
                                ' An unlisted setting shows an error through the host's feedback
                                ' channel and returns the invalid-entry message, the same result
                                ' the cast-failure path gives.
                                host.ShowFeedback(Messages("TValueOutOfRange"), Messages("Error"), IHost.FeedbackType.Error)
                                encounterederror = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        ' Concatenating the Double with the suffix turns it into text, so 180
                        ' comes back as 180 followed by Messages("C").
                        Return output & Messages("C")
                    End If

                    If convertto = Messages("Fahrenheit") Then
                        ' Each Celsius setting maps to the Fahrenheit value in the same row, so
                        ' 180 gives 350 and 240 gives 475. Fahrenheit steps by 25 throughout while
                        ' the Celsius steps vary between 10 and 20, so the rows are listed rather
                        ' than computed.
                        Select Case input
                            Case 110
                                output = 225
                            Case 130
                                output = 250
                            Case 140
                                output = 275
                            Case 150
                                output = 300
                            Case 170
                                output = 325
                            Case 180
                                output = 350
                            Case 190
                                output = 375
                            Case 200
                                output = 400
                            Case 220
                                output = 425
                            Case 230
                                output = 450
                            Case 240
                                output = 475
                            Case Else
                                host.ShowFeedback(Messages("TValueOutOfRange"), Messages("Error"), IHost.FeedbackType.Error)
                                encounterederror = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return output & Messages("F")
                    End If

                    If convertto = Messages("GasMark") Then
                        Dim str As String
                        ' Gas mark results are message texts, not numbers, so this branch returns
                        ' str with no unit suffix. The lowest setting, 110, maps to
                        ' Messages("T14") and the rest run from T1 to T10 in order.
                        Select Case input
                            Case 110
                                str = Messages("T14")
                            Case 130
                                str = Messages("T1")
                            Case 140
                                str = Messages("T2")
                            Case 150
                                str = Messages("T3")
                            Case 170
                                str = Messages("T4")
                            Case 180
                                str = Messages("T5")
                            Case 190
                                str = Messages("T6")
                            Case 200
                                str = Messages("T7")
                            Case 220
                                str = Messages("T8")
                            Case 230
                                str = Messages("T9")
                            Case 240
                                str = Messages("T10")
                            Case Else
                                host.ShowFeedback(Messages("TValueOutOfRange"), Messages("Error"), IHost.FeedbackType.Error)
                                encounterederror = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return str
                    End If
                ' Fahrenheit input uses the same rows keyed by the middle column, and only
                ' multiples of 25 from 225 to 475 are accepted.
                Case Messages("Fahrenheit")

                    If convertto = Messages("Fahrenheit") Then
                        Select Case input
                            Case 225, 250, 275, 300, 325, 350, 375, 400, 425, 450, 475
                                output = input
                            Case Else
                                host.ShowFeedback(Messages("TValueOutOfRange"), Messages("Error"), IHost.FeedbackType.Error)
                                encounterederror = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return output & Messages("F")
                    End If

                    If convertto = Messages("Celsius") Then
                        ' This is the inverse of the Celsius-to-Fahrenheit table, so a round trip
                        ' returns the starting value; 350 gives 180 and 180 gives 350.
                        Select Case input
                            Case 225
                                output = 110
                            Case 250
                                output = 130
                            Case 275
                                output = 140
                            Case 300
                                output = 150
                            Case 325
                                output = 170
                            Case 350
                                output = 180
                            Case 375
                                output = 190
                            Case 400
                                output = 200
                            Case 425
                                output = 220
                            Case 450
                                output = 230
                            Case 475
                                output = 240
                            Case Else
                                host.ShowFeedback(Messages("TValueOutOfRange"), Messages("Error"), IHost.FeedbackType.Error)
                                encounterederror = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return output & Messages("C")
                    End If

                    If convertto = Messages("GasMark") Then
                        Dim str As String
                        ' Same labels as the Celsius branch, keyed by Fahrenheit; 350 gives
                        ' Messages("T5"), just as 180 Celsius does.
                        Select Case input
                            Case 225
                                str = Messages("T14")
                            Case 250
                                str = Messages("T1")
                            Case 275
                                str = Messages("T2")
                            Case 300
                                str = Messages("T3")
                            Case 325
                                str = Messages("T4")
                            Case 350
                                str = Messages("T5")
                            Case 375
                                str = Messages("T6")
                            Case 400
                                str = Messages("T7")
                            Case 425
                                str = Messages("T8")
                            Case 450
                                str = Messages("T9")
                            Case 475
                                str = Messages("T10")
                            Case Else
                                host.ShowFeedback(Messages("TValueOutOfRange"), Messages("Error"), IHost.FeedbackType.Error)
                                encounterederror = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return str
                    End If
                ' Gas mark input accepts 0.25, 0.5 and the whole numbers 1 through 9. Both
                ' fractions are exactly representable as Double, so the exact Case matches hold
                ' for them.
                Case Messages("GasMark")

                    If convertto = Messages("GasMark") Then
                        Dim str As String
                        ' Gas mark to gas mark returns the label for the setting rather than the
                        ' number, so 0.5 comes back as the Messages("T1") text.
                        Select Case input
                            Case 0.25
                                str = Messages("T14")
                            Case 0.5
                                str = Messages("T1")
                            Case 1
                                str = Messages("T2")
                            Case 2
                                str = Messages("T3")
                            Case 3
                                str = Messages("T4")
                            Case 4
                                str = Messages("T5")
                            Case 5
                                str = Messages("T6")
                            Case 6
                                str = Messages("T7")
                            Case 7
                                str = Messages("T8")
                            Case 8
                                str = Messages("T9")
                            Case 9
                                str = Messages("T10")
                            Case Else
                                host.ShowFeedback(Messages("TValueOutOfRange"), Messages("Error"), IHost.FeedbackType.Error)
                                encounterederror = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return str
                    End If

                    ' For example, gas mark 4 gives 180 followed by Messages("C").
                    If convertto = Messages("Celsius") Then
                        Select Case input
                            Case 0.25
                                output = 110
                            Case 0.5
                                output = 130
                            Case 1
                                output = 140
                            Case 2
                                output = 150
                            Case 3
                                output = 170
                            Case 4
                                output = 180
                            Case 5
                                output = 190
                            Case 6
                                output = 200
                            Case 7
                                output = 220
                            Case 8
                                output = 230
                            Case 9
                                output = 240
                            Case Else
                                host.ShowFeedback(Messages("TValueOutOfRange"), Messages("Error"), IHost.FeedbackType.Error)
                                encounterederror = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return output & Messages("C")
                    End If

                    If convertto = Messages("Fahrenheit") Then
                        ' The rows agree with the Celsius branch, so gas mark 4 gives 350 here and
                        ' 180 there, matching the 180-to-350 row of the Celsius table.
                        Select Case input
                            Case 0.25
                                output = 225
                            Case 0.5
                                output = 250
                            Case 1
                                output = 275
                            Case 2
                                output = 300
                            Case 3
                                output = 325
                            Case 4
                                output = 350
                            Case 5
                                output = 375
                            Case 6
                                output = 400
                            Case 7
                                output = 425
                            Case 8
                                output = 450
                            Case 9
                                output = 475
                            Case Else
                                host.ShowFeedback(Messages("TValueOutOfRange"), Messages("Error"), IHost.FeedbackType.Error)
                                encounterederror = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return output & Messages("F")
                    End If
            End Select

            ' Reached only when the source or target name matches none of the three units. The
            ' caller gets an empty string and encounterederror is left as it was.
            Return [String].Empty
        End Function

        ''' <summary>
        ''' Uses the same message key as ConversionName in GetConversionInfo, so both report the
        ''' same title.
        ''' </summary>
        Public ReadOnly Property Name() As String Implements UCPluginBase.Interfaces.IConversion.Name
            Get
                Return Messages("OvenTemperature")
            End Get
        End Property

        ''' <summary>
        ''' Builds the descriptor for this conversion. ConvItems is taken from GetConvertFromList,
        ''' so changing the unit list also changes what the descriptor lists.
        ''' </summary>
        Public Function GetConversionInfo() As ConvInfo Implements IConversion.GetConversionInfo
            Dim ci As New ConvInfo()

            Dim blurb As String = Messages("OvenTemperatureBlurb")

            ci.Common = True
            ci.ConversionName = Messages("OvenTemperature")
            ci.Information = blurb
            ci.ConvItems = GetConvertFromList().ToList()
            ci.DateAdded = DateSource.GetDate()

            Return ci
        End Function

        ''' <summary>
        ''' Each entry must match one of the Case labels in Convert; a name that matches none leads
        ''' to the empty-string return.
        ''' </summary>
        Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
            Dim list As New List(Of String)

            list.Add(Messages("Fahrenheit"))
            list.Add(Messages("Celsius"))
            list.Add(Messages("GasMark"))

            Return list.ToArray()
        End Function

        ''' <summary>
        ''' The target list is the source list, so all nine pairings of the three units can be
        ''' requested, including a unit with itself, and Convert has a branch for each one.
        ''' </summary>
        Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
            Return GetConvertFromList()
        End Function

        ''' <summary>
        ''' The class holds no fields, so there is nothing to set up here or to release in
        ''' DeInitialize.
        ''' </summary>
        Public Sub Initialize(ByRef host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.Initialize

        End Sub

        Public ReadOnly Property GetExtraInfo() As String Implements UCPluginBase.Interfaces.IConversion.GetExtraInfo
            Get
                Return Messages("OvenTemperatureExtraInfo")
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultValidation() As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultValidation
            Get
                Return False
            End Get
        End Property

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
        ''' Convert never reads its options argument, which fits declaring no extra arguments here.
        ''' </summary>
        Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
            Return Nothing
        End Function

        Public ReadOnly Property DisableInvert() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property DisableZeroResultDialogue() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
            Get
                Return False
            End Get
        End Property

        Public Sub DeInitialize(ByRef e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

        End Sub
    End Class
End Namespace
