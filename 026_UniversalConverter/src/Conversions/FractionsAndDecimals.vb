' Converts between a decimal number and a fraction or mixed-number text, with an optional rounding
' flag passed in otherArgs. Convert casts its inputs, returns same-unit requests unchanged, and
' hands each direction to ValueConverters. For fraction text, it first counts the parts separated
' by slashes to decide whether the input is a mixed number. Initialize shows and clears the form's
' rndbinary checkbox, and DefineOtherArgs describes the single extra argument that Convert reads
' from otherArgs(0).
Imports UCPluginBase
Imports UCPluginBase.Interfaces
Imports UCPluginBase.Extensions

Namespace Conversions
	<Serializable()> Public NotInheritable Class FractionsAndDecimals
		Implements IConversion

		Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements Interfaces.IConversion.DisableZeroResultDialogue
			Get
				Return False
			End Get
		End Property

		''' <summary>
		''' Only the two listed units are handled; any other pair falls through both If blocks to
		''' the empty-string return. Failures set hasError and return a message string instead of
		''' throwing.
		''' </summary>
		Public Function Convert(ByVal host As UCPluginBase.Interfaces.IHost, ByVal value As Object, ByVal fromUnit As Object, ByVal toUnit As Object, ByVal otherArgs() As Object, ByRef hasError As Boolean) As String Implements Interfaces.IConversion.Convert

			'This function must return the converted text.

			'Begin variables
			Dim unitto, unitfrom As String
			Dim originalvalue As String
			Dim roundtobinary As Boolean = False

			'Variables to be predefined
			unitfrom = String.Empty
			unitto = String.Empty
			originalvalue = String.Empty

			'Get round to binary value
			If otherArgs IsNot Nothing Then
				' Only the first extra argument is inspected. If it is not a Boolean,
				' roundtobinary stays False and decimals are converted without that rounding.
				If TypeOf otherArgs(0) Is Boolean Then
					roundtobinary = DirectCast(otherArgs(0), Boolean)
				End If
			End If

			'Begin cast
			Try
				unitfrom = CStr(fromUnit)
				unitto = CStr(toUnit)
				' All three inputs are cast to text, so numeric validation is deferred to
				' IsNumeric and the ValueConverters routines below.
				originalvalue = CStr(value)
			Catch ce As InvalidCastException
				host.ShowInvalidEntryError(Me)
				hasError = True
				Return host.InvalidEntryErrorMessage
			Catch ex1 As Exception
				MessageBoxes.ShowConversionError(Me, ex1)
				hasError = True
				Return StringTable.ns(-1266328834)
			End Try

			Dim spl As String()
			Dim result0, result1 As String

			Select Case unitfrom
				Case StringTable.ns(-1266292440)

				Case StringTable.ns(-1266292454)

			End Select

			If unitfrom = StringTable.ns(-1266292440) And unitto = StringTable.ns(-1266292440) Then

				' A same-unit request returns the input exactly as typed, without checking that it
				' is valid in that unit.
				Return originalvalue

			ElseIf unitfrom = StringTable.ns(-1266292440) And unitto = StringTable.ns(-1266292454) Then

				If IsNumeric(originalvalue) Then
					' TrimStart removes every leading '0' character and then Trim strips
					' surrounding spaces. For example, text returned as "0 1/2" would become
					' "1/2".
					Return ValueConverters.DecimalToFraction(CDbl(originalvalue), roundtobinary).TrimStart(CChar("0")).Trim
				Else
					hasError = True
					Return StringTable.ns(-1266292459)
				End If

			End If

			If unitfrom = StringTable.ns(-1266292454) And unitto = StringTable.ns(-1266292454) Then

				Return originalvalue

			ElseIf unitfrom = StringTable.ns(-1266292454) And unitto = StringTable.ns(-1266292440) Then

				' Only the first occurrence of the separator is replaced, because both Start and
				' Count are 1. The text is then split on '/', and the number of parts decides the
				' path taken: three parts for a mixed number, two for a plain fraction.
				spl = Replace(originalvalue, StringTable.ns(-1266325861), StringTable.ns(-1266319764), 1, 1).Split(CChar("/"))

				If spl.Count = 3 Then
					' The three parts are joined again with fixed strings between them. The second
					' join reuses the replacement string from the line above. The result passes
					' through MixedNumberToFraction before MixedFractionToDecimal.
					result0 = ValueConverters.MixedFractionToDecimal(ValueConverters.MixedNumberToFraction(spl(0) + StringTable.ns(-1266327365) + spl(1) + StringTable.ns(-1266319764) + spl(2), True))
					' MixedFractionToDecimal signals failure by returning a fixed sentinel string,
					' so this comparison is the only error check on its result.
					If result0 <> StringTable.ns(-1266327351) Then
						Return result0
					Else
						hasError = True
						Return StringTable.ns(-1266292231)
					End If
				ElseIf spl.Count = 2 Then
					' A two-part input is passed to MixedFractionToDecimal as the original text,
					' not as the split parts.
					result1 = ValueConverters.MixedFractionToDecimal(originalvalue)
					If result1 <> StringTable.ns(-1266327351) Then
						Return result1
					Else
						hasError = True
						Return StringTable.ns(-1266292231)
					End If
				Else
					' Text with no slash, or with more slashes than a mixed number uses, yields
					' the same error message as a failed conversion.
					hasError = True
					Return StringTable.ns(-1266292231)
				End If

			End If

			Return String.Empty

		End Function

		Public ReadOnly Property Name() As String Implements UCPluginBase.Interfaces.IConversion.Name
			Get
				Return StringTable.ns(-1266292243)
			End Get
		End Property

		Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo

			'This function must return information used for populating the menus.

			'Begin variables
			Dim info As New ConvInfo
			Dim imsg As String

			'Begin menu structure
			imsg = StringTable.ns(-1266292280)

			info.Common = True
			info.ConversionName = StringTable.ns(-1266292243)
			info.Information = imsg
			' The menu items are the same two units that Convert compares against.
			info.ConvItems = GetConvertFromList().ToList
			info.DateAdded = DateSource.GetDate()

			'Return info
			Return info

		End Function

		Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList

			'This function must return the units from which conversion can be done.

			'Begin list
			Dim FromList As New List(Of String)

			FromList.Add(StringTable.ns(-1266292440))
			FromList.Add(StringTable.ns(-1266292454))

			Return FromList.ToArray
		End Function

		Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList

			'This function must return the units to which conversion can be done.

			Return GetConvertFromList()

		End Function

		Public Sub Initialize(ByRef host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.Initialize

			'This sub is called once when the DLL files are loaded.
			'Put your initialization code here

			'Set the default values of specific controls of the main form
			AppInstances.GetFormInstances().Form1.rndbinary.Visible = True
			' The rounding checkbox is made visible and unchecked each time this conversion is
			' initialised, so rounding starts switched off.
			AppInstances.GetFormInstances().Form1.rndbinary.Checked = False

		End Sub

		Public ReadOnly Property GetExtraInfo As String Implements Interfaces.IConversion.GetExtraInfo
			Get
				Return StringTable.ns(-1266292709)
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
			' A single description matches the single extra argument that Convert reads from
			' otherArgs(0).
			Dim descriptions(0) As String
			descriptions(0) = StringTable.ns(-1266292590)
			Return descriptions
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
