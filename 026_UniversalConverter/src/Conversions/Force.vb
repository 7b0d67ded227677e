' Converts a numeric amount between the units of one family by way of a common base unit. Convert
' does two stages: the source unit's case sets a factor into the base unit, and the target unit's
' case multiplies by the reciprocal of that target's own source factor. It then returns the
' formatted number with a unit suffix. GetConvertFromList supplies the unit names that both Select
' blocks match, and GetConvertToList and GetConversionInfo reuse that list. The class keeps no
' state between calls, and every hook except Convert and the list and menu members returns a
' constant or does nothing.
Imports UCPluginBase
Imports UCPluginBase.Interfaces
Imports UCPluginBase.Extensions

Namespace Conversions
	<Serializable()> Public NotInheritable Class Force
		Implements IConversion

		Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements Interfaces.IConversion.DisableZeroResultDialogue
			Get
				Return False
			End Get
		End Property

		''' <summary>
		''' The result is the input times two factors: the source unit's factor into the base unit,
		''' then the target unit's factor out of it. For example, a value of 2 whose source case
		''' sets multiplier to 1000 is 2000 in the base unit. Converting that to the unit whose
		''' source factor is 100 applies 0.01, which gives 20. The returned text is the number as
		''' formatted by CStr, a separator string, and the target unit name in lower case.
		''' </summary>
		Public Function Convert(ByVal host As UCPluginBase.Interfaces.IHost, ByVal value As Object, ByVal fromUnit As Object, ByVal toUnit As Object, ByVal otherArgs() As Object, ByRef hasError As Boolean) As String Implements Interfaces.IConversion.Convert

			'This function must return the converted text.

			'Begin variables
			Dim originalvalue As Double
			Dim unitFrom As String
			Dim unitTo As String
			Dim multiplier As Double

			'Variables to be predefined
			unitFrom = String.Empty
			unitTo = String.Empty
			originalvalue = 0

			'Begin cast
			Try
				' CDbl on text that is not a number raises InvalidCastException. That path lets
				' the host report the invalid entry and returns the host's error message with
				' hasError set, so no conversion is attempted.
				unitFrom = CStr(fromUnit)
				unitTo = CStr(toUnit)
				originalvalue = CDbl(value)
			Catch ce As InvalidCastException
				host.ShowInvalidEntryError(Me)
				hasError = True
				Return host.InvalidEntryErrorMessage
			Catch ex1 As Exception
				MessageBoxes.ShowConversionError(Me, ex1)
				hasError = True
				Return StringTable.ns(-1266328834)
			End Try

			'Begin conversion.
			'First convert into SI units

			multiplier = 0

			' multiplier starts at 0, so a source name that matches no case falls through
			' silently. Any recognised target then returns 0 rather than reporting an error.
			Select Case unitFrom

				' Each case's factor is the inverse of the same unit's factor in the target Select
				' below: 1.0E-18 here pairs with 1.0E+18 there. Converting a unit to itself
				' therefore returns the input.
				Case StringTable.ns(-1266291393)

					multiplier = 1.0E-18

				Case StringTable.ns(-1266291412)

					multiplier = 0.01

				Case StringTable.ns(-1266291438)

					multiplier = 0.000980665

				Case StringTable.ns(-1266291449)

					multiplier = 0.1

				Case StringTable.ns(-1266291212)

					multiplier = 0.0980665

				Case StringTable.ns(-1266291239)

					multiplier = 10

				Case StringTable.ns(-1266291250)

					multiplier = 0.00001

				Case StringTable.ns(-1266291259)

					multiplier = 1.0E+18

				Case StringTable.ns(-1266291275)

					multiplier = 1.0E-15

				Case StringTable.ns(-1266291301)

					multiplier = 1.0E+9

				Case StringTable.ns(-1266291320)

					multiplier = 0.00980665

				Case StringTable.ns(-1266291591)

					multiplier = 100

				Case StringTable.ns(-1266291601)

					' A factor of 1 means this entry is measured directly in the base unit. The
					' entry at 143 also uses 1, and so does its target case.
					multiplier = 1

				Case StringTable.ns(-1266291619)

					multiplier = 9.80665

				Case StringTable.ns(-1266291642)

					multiplier = 1000

				Case StringTable.ns(-1266291657)

					' Several entries share a factor, so they convert identically: 9.80665 here
					' and at 107, 1000 at 111 and 171, 9806.65 at 127 and 183, and 0.00980665 at
					' 95 and 159.
					multiplier = 9.80665

				Case StringTable.ns(-1266291674)

					multiplier = 4448.2216

				Case StringTable.ns(-1266291684)

					multiplier = 1000000

				Case StringTable.ns(-1266291699)

					multiplier = 9806.65

				Case StringTable.ns(-1266291460)

					multiplier = 0.000001

				Case StringTable.ns(-1266291486)

					multiplier = 0.001

				Case StringTable.ns(-1266291504)

					multiplier = 0.000000001

				Case StringTable.ns(-1266291519)

					multiplier = 1

				Case StringTable.ns(-1266291530)

					' For factors that are not powers of ten, the matching target factor is a
					' rounded reciprocal. A same-unit round trip can therefore differ from the
					' input in the last digits. For example, 0.000980665 × 1019.716213 is close to
					' 1 but not exactly 1.
					multiplier = 0.27801385

				Case StringTable.ns(-1266291548)

					multiplier = 1.0E+15

				Case StringTable.ns(-1266291563)

					multiplier = 1.0E-12

				Case StringTable.ns(-1266291846)

					multiplier = 0.00980665

				Case StringTable.ns(-1266291855)

					multiplier = 4.4482216

				Case StringTable.ns(-1266291865)

					multiplier = 0.13825495

				Case StringTable.ns(-1266291887)

					multiplier = 1000

				Case StringTable.ns(-1266291902)

					multiplier = 1.0E+12

				Case StringTable.ns(-1266291917)

					multiplier = 9964.016384

				Case StringTable.ns(-1266291944)

					multiplier = 9806.65

				Case StringTable.ns(-1266291961)

					multiplier = 8896.4432

				Case StringTable.ns(-1266291731)

					multiplier = 1.0E-24

				Case StringTable.ns(-1266291757)

					multiplier = 1.0E+24

				Case StringTable.ns(-1266291775)

					multiplier = 1.0E-21

				Case StringTable.ns(-1266291785)

					multiplier = 1.0E+21

			End Select


			'Convert to value

			Select Case unitTo

				' multiplier already holds the source factor, so each target case needs only its
				' own factor. A new unit must be added to both Select blocks and to
				' GetConvertFromList, or it converts to 0 or to an empty string.
				Case StringTable.ns(-1266291393)

					Return CStr(originalvalue * multiplier * 1.0E+18) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291412)

					Return CStr(originalvalue * multiplier * 100) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291438)

					Return CStr(originalvalue * multiplier * 1019.716213) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291449)

					Return CStr(originalvalue * multiplier * 10) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291212)

					Return CStr(originalvalue * multiplier * 10.19716213) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291239)

					Return CStr(originalvalue * multiplier * 0.1) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291250)

					Return CStr(originalvalue * multiplier * 100000) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291259)

					Return CStr(originalvalue * multiplier * 1.0E-18) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291275)

					Return CStr(originalvalue * multiplier * 1.0E+15) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291301)

					Return CStr(originalvalue * multiplier * 0.000000001) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291320)

					Return CStr(originalvalue * multiplier * 101.9716213) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291591)

					Return CStr(originalvalue * multiplier * 0.01) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291601)

					' The base-unit target needs no factor, so the base value is returned as it
					' is.
					Return CStr(originalvalue * multiplier) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291619)

					Return CStr(originalvalue * multiplier * 0.1019716213) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291642)

					Return CStr(originalvalue * multiplier * 0.001) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291657)

					Return CStr(originalvalue * multiplier * 0.1019716213) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291674)

					Return CStr(originalvalue * multiplier * 0.00022480894387) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291684)

					Return CStr(originalvalue * multiplier * 0.000001) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291699)

					Return CStr(originalvalue * multiplier * 0.0001019716213) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291460)

					Return CStr(originalvalue * multiplier * 1000000) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291486)

					Return CStr(originalvalue * multiplier * 1000) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291504)

					Return CStr(originalvalue * multiplier * 1.0E+9) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291519)

					' This target is the only one that drops the lower-cased unit name. It appends
					' its own fixed suffix string instead of the separator and the name.
					Return CStr(originalvalue * multiplier) + StringTable.ns(-1266291803)

				Case StringTable.ns(-1266291530)

					Return CStr(originalvalue * multiplier * 3.5969431019) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291548)

					Return CStr(originalvalue * multiplier * 1.0E-15) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291563)

					Return CStr(originalvalue * multiplier * 1.0E+12) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291846)

					Return CStr(originalvalue * multiplier * 101.9716213) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291855)

					Return CStr(originalvalue * multiplier * 0.22480894387) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291865)

					Return CStr(originalvalue * multiplier * 7.2330140801) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291887)

					Return CStr(originalvalue * multiplier * 0.001) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291902)

					Return CStr(originalvalue * multiplier * 1.0E-12) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291917)

					Return CStr(originalvalue * multiplier * 0.00010036113566) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291944)

					Return CStr(originalvalue * multiplier * 0.0001019716213) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291961)

					Return CStr(originalvalue * multiplier * 0.00011240447194) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291731)

					Return CStr(originalvalue * multiplier * 1.0E+24) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291757)

					Return CStr(originalvalue * multiplier * 1.0E-24) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291775)

					Return CStr(originalvalue * multiplier * 1.0E+21) + StringTable.ns(-1266325861) + unitTo.ToLower

				Case StringTable.ns(-1266291785)

					Return CStr(originalvalue * multiplier * 1.0E-21) + StringTable.ns(-1266325861) + unitTo.ToLower

			End Select

			' This line is reached only when the target name matches no case. It returns an empty
			' string and leaves hasError unchanged.
			Return String.Empty

		End Function

		Public ReadOnly Property Name() As String Implements UCPluginBase.Interfaces.IConversion.Name
			Get
				' The same string is used for ConversionName in GetConversionInfo, so the menu
				' entry and the conversion's Name stay in step.
				Return StringTable.ns(-1266291822)
			End Get
		End Property

		Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo

			'This function must return information used for populating the menus.

			'Begin variables
			Dim info As New ConvInfo
			Dim imsg As String

			'Begin menu structure
			imsg = StringTable.ns(-1266291826)

			info.Common = True
			info.ConversionName = StringTable.ns(-1266291822)
			info.Information = imsg
			' The menu items come from the same list that Convert's Select blocks match. Every
			' item shown can therefore be converted.
			info.ConvItems = GetConvertFromList().ToList
			info.DateAdded = New Date(2010, 8, 29)

			'Return info
			Return info

		End Function

		''' <summary>
		''' The entries follow the order of the Select cases, and each one has a case in both
		''' Selects. The returned array is rebuilt on every call.
		''' </summary>
		Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList

			'This function must return the units from which conversion can be done.

			'Begin list
			Dim st As New List(Of String)

			st.Add(StringTable.ns(-1266291393))
			st.Add(StringTable.ns(-1266291412))
			st.Add(StringTable.ns(-1266291438))
			st.Add(StringTable.ns(-1266291449))
			st.Add(StringTable.ns(-1266291212))
			st.Add(StringTable.ns(-1266291239))
			st.Add(StringTable.ns(-1266291250))
			st.Add(StringTable.ns(-1266291259))
			st.Add(StringTable.ns(-1266291275))
			st.Add(StringTable.ns(-1266291301))
			st.Add(StringTable.ns(-1266291320))
			st.Add(StringTable.ns(-1266291591))
			st.Add(StringTable.ns(-1266291601))
			st.Add(StringTable.ns(-1266291619))
			st.Add(StringTable.ns(-1266291642))
			st.Add(StringTable.ns(-1266291657))
			st.Add(StringTable.ns(-1266291674))
			st.Add(StringTable.ns(-1266291684))
			st.Add(StringTable.ns(-1266291699))
			st.Add(StringTable.ns(-1266291460))
			st.Add(StringTable.ns(-1266291486))
			st.Add(StringTable.ns(-1266291504))
			st.Add(StringTable.ns(-1266291519))
			st.Add(StringTable.ns(-1266291530))
			st.Add(StringTable.ns(-1266291548))
			st.Add(StringTable.ns(-1266291563))
			st.Add(StringTable.ns(-1266291846))
			st.Add(StringTable.ns(-1266291855))
			st.Add(StringTable.ns(-1266291865))
			st.Add(StringTable.ns(-1266291887))
			st.Add(StringTable.ns(-1266291902))
			st.Add(StringTable.ns(-1266291917))
			st.Add(StringTable.ns(-1266291944))
			st.Add(StringTable.ns(-1266291961))
			st.Add(StringTable.ns(-1266291731))
			st.Add(StringTable.ns(-1266291757))
			st.Add(StringTable.ns(-1266291775))
			st.Add(StringTable.ns(-1266291785))

			Return st.ToArray
		End Function

		''' <summary>
		''' The target list is the source list itself, so any listed unit can be converted to any
		''' other listed unit, including itself.
		''' </summary>
		Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList

			'This function must return the units to which conversion can be done.

			Return GetConvertFromList()

		End Function

		''' <summary>
		''' Nothing is prepared here because Convert relies only on its arguments and constant
		''' tables.
		''' </summary>
		Public Sub Initialize(ByRef host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.Initialize

			'This sub is called once when the DLL files are loaded.
			'Put your initialization code here

		End Sub

		Public ReadOnly Property GetExtraInfo As String Implements Interfaces.IConversion.GetExtraInfo
			Get
				Return String.Empty
			End Get
		End Property

		Public ReadOnly Property OverrideDefaultValidation As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultValidation
			Get
				Return False
			End Get
		End Property

		Public Function PerformValidation(ByVal host As UCPluginBase.Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation

		End Function

		Public ReadOnly Property AllowsSave As Boolean Implements UCPluginBase.Interfaces.IConversion.AllowsSave
			Get
				Return True
			End Get
		End Property

		Public ReadOnly Property OverrideDefaultOpen As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultOpen
			Get
				Return False
			End Get
		End Property

		Public ReadOnly Property OverrideDefaultSave As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultSave
			Get
				Return False
			End Get
		End Property

		Public Sub BeforeSave(ByRef state As UCPluginBase.State, ByVal host As Interfaces.IHost) Implements Interfaces.IConversion.BeforeSave

		End Sub

		Public Sub AfterOpen(ByVal state As UCPluginBase.State, ByVal host As Interfaces.IHost) Implements Interfaces.IConversion.AfterOpen

		End Sub

		Public ReadOnly Property NeedsInternet As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
			Get
				Return False
			End Get
		End Property

		Public Function DefineOtherArgs() As String() Implements Interfaces.IConversion.DefineOtherArgs
			' Returning Nothing declares no extra arguments, which matches Convert never reading
			' otherArgs.
			Return Nothing
		End Function

		Public ReadOnly Property DisableInvert As Boolean Implements Interfaces.IConversion.DisableInvert
			Get
				Return False
			End Get
		End Property

		Public Sub DeInitialize(ByRef host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

		End Sub
	End Class

End Namespace
