' Translates a text entry between two lookup units, where each unit name, every accepted input and
' every mapped output comes from StringTable by integer id. Convert first casts its three object
' arguments to strings. It then branches on the from unit, then on the to unit, and finally
' matches the input against a long Select Case table in which one match appends one mapped string
' to the result. The second table mirrors the first with keys and values swapped, so the two must
' be edited as a pair for both directions to keep working. GetConvertFromList supplies the units
' for the to list and for GetConversionInfo. The class holds no fields, so each call depends only
' on its arguments and on the host.
Imports UCPluginBase
Imports UCPluginBase.Interfaces

Namespace Conversions
''' <summary>
''' Marked for runtime serialization. The class declares no instance fields, so a serialized
''' instance carries no conversion state.
''' </summary>
<Serializable()>
Public NotInheritable Class CapitalCities
	Implements IConversion

	''' <summary>
	''' Constant False, like the other IConversion flags in this class. None of them depends on the
	''' entry being converted or on earlier calls.
	''' </summary>
	Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements IConversion.DisableZeroResultDialogue
		Get
			Return False
		End Get
	End Property

	''' <summary>
	''' Returns one of four things: a mapped string, the input echoed back when both units are the
	''' same, an empty string when a unit matches neither list entry, or an error message with
	''' hasError set. The host is used only for feedback and error text. otherArgs is never read, in
	''' line with DefineOtherArgs returning Nothing.
	''' </summary>
	Public Function Convert(ByVal host As IHost, ByVal valueObject As Object, ByVal fromObject As Object, ByVal toObject As Object, ByVal otherArgs() As Object, ByRef hasError As Boolean) As String Implements IConversion.Convert
		' All three start as String.Empty, so they already hold a value if the Try block exits
		' early through a Catch.
		Dim fromUnit As String = String.Empty
		Dim output As String = String.Empty
		Dim input As String = String.Empty

		'  get variables
		Dim results As String = String.Empty
		' CStr on an Object goes through the Visual Basic runtime conversion. An argument with no
		' conversion to String throws InvalidCastException, which the first Catch turns into an
		' invalid-entry error rather than a crash.
		Try
			fromUnit = CStr(fromObject)
			output = CStr(toObject)
			input = CStr(valueObject)
		Catch ex1 As InvalidCastException
			' Catch clauses are tested in order, so this specific InvalidCastException handler
			' must stay above the general Exception handler or it would never be reached.
			host.ShowInvalidEntryError(Me)
			' hasError is ByRef and is only ever set to True in this method. On success it keeps
			' whatever value the caller passed in.
			hasError = True
			Return host.InvalidEntryErrorMessage
		Catch ex2 As Exception
			MessageBoxes.ShowConversionError(Me, ex2)
			hasError = True
			' Returns its own StringTable message, not host.InvalidEntryErrorMessage, so the
			' caller can tell a cast failure from an unexpected exception by the returned text.
			Return StringTable.GetString(-1266328834)
		End Try

		' The from unit is compared as a whole string against the two unit names, using the
		' project's Option Compare setting. There is no Case Else, so a from unit matching neither
		' name skips every branch and the final Return yields an empty string with hasError
		' unchanged.
		Select Case fromUnit

			'  switch cases...

			Case StringTable.GetString(-1266332531)
				' Two outcomes depend on the to unit: the other unit sends the input through the
				' lookup table, and the same unit echoes the input. A to unit matching neither
				' case leaves results empty, and that empty string is returned just below.
				Select Case output
					Case StringTable.GetString(-1266332801)
						' Forward lookup table. Select Case evaluates its Case expressions top to
						' bottom and stops at the first match, so every label above the matching
						' one costs a StringTable.GetString call. If two labels ever resolve to
						' the same text, only the upper one can be reached.
						Select Case input
							' Worked example: from unit GetString(-1266332531), to unit
							' GetString(-1266332801), input equal to GetString(-1266332830). This
							' passes the outer case and the inner output case, then matches here.
							' Because results starts empty and only one Case runs, the returned
							' value is exactly GetString(-1266332848).
							Case StringTable.GetString(-1266332830) : results += StringTable.GetString(-1266332848)
							' Each entry has its mirror in the reverse table below. There,
							' GetString(-1266332866) is the Case label and GetString(-1266332852)
							' is the appended result.
							Case StringTable.GetString(-1266332852) : results += StringTable.GetString(-1266332866)
							Case StringTable.GetString(-1266332885) : results += StringTable.GetString(-1266332891)
							Case StringTable.GetString(-1266332905) : results += StringTable.GetString(-1266332927)
							Case StringTable.GetString(-1266332696) : results += StringTable.GetString(-1266332699)
							Case StringTable.GetString(-1266332714) : results += StringTable.GetString(-1266332740)
							Case StringTable.GetString(-1266332765) : results += StringTable.GetString(-1266332781)
							Case StringTable.GetString(-1266332794) : results += StringTable.GetString(-1266333072)
							Case StringTable.GetString(-1266333086) : results += StringTable.GetString(-1266333102)
							Case StringTable.GetString(-1266333107) : results += StringTable.GetString(-1266333121)
							Case StringTable.GetString(-1266333144) : results += StringTable.GetString(-1266333159)
							Case StringTable.GetString(-1266333164) : results += StringTable.GetString(-1266332934)
							Case StringTable.GetString(-1266332937) : results += StringTable.GetString(-1266332959)
							Case StringTable.GetString(-1266332974) : results += StringTable.GetString(-1266332989)
							Case StringTable.GetString(-1266332993) : results += StringTable.GetString(-1266333010)
							Case StringTable.GetString(-1266333025) : results += StringTable.GetString(-1266333047)
							Case StringTable.GetString(-1266333051) : results += StringTable.GetString(-1266333321)
							Case StringTable.GetString(-1266333338) : results += StringTable.GetString(-1266333357)
							Case StringTable.GetString(-1266333374) : results += StringTable.GetString(-1266333378)
							Case StringTable.GetString(-1266333393) : results += StringTable.GetString(-1266333416)
							Case StringTable.GetString(-1266333430) : results += StringTable.GetString(-1266333436)
							Case StringTable.GetString(-1266333205) : results += StringTable.GetString(-1266333228)
							Case StringTable.GetString(-1266333241) : results += StringTable.GetString(-1266333258)
							Case StringTable.GetString(-1266333279) : results += StringTable.GetString(-1266333294)
							Case StringTable.GetString(-1266333299) : results += StringTable.GetString(-1266333570)
							Case StringTable.GetString(-1266333596) : results += StringTable.GetString(-1266333609)
							Case StringTable.GetString(-1266333629) : results += StringTable.GetString(-1266333642)
							Case StringTable.GetString(-1266333660) : results += StringTable.GetString(-1266333680)
							Case StringTable.GetString(-1266333696) : results += StringTable.GetString(-1266333454)
							Case StringTable.GetString(-1266333470) : results += StringTable.GetString(-1266333475)
							Case StringTable.GetString(-1266333502) : results += StringTable.GetString(-1266333507)
							Case StringTable.GetString(-1266333521) : results += StringTable.GetString(-1266333544)
							Case StringTable.GetString(-1266333547) : results += StringTable.GetString(-1266337926)
							Case StringTable.GetString(-1266337930) : results += StringTable.GetString(-1266337967)
							Case StringTable.GetString(-1266337982) : results += StringTable.GetString(-1266337991)
							Case StringTable.GetString(-1266338007) : results += StringTable.GetString(-1266338011)
							Case StringTable.GetString(-1266338028) : results += StringTable.GetString(-1266338048)
							Case StringTable.GetString(-1266337806) : results += StringTable.GetString(-1266337811)
							Case StringTable.GetString(-1266337826) : results += StringTable.GetString(-1266337848)
							Case StringTable.GetString(-1266337851) : results += StringTable.GetString(-1266337887)
							Case StringTable.GetString(-1266337897) : results += StringTable.GetString(-1266338194)
							Case StringTable.GetString(-1266338215) : results += StringTable.GetString(-1266338226)
							Case StringTable.GetString(-1266338247) : results += StringTable.GetString(-1266338259)
							Case StringTable.GetString(-1266338288) : results += StringTable.GetString(-1266338302)
							Case StringTable.GetString(-1266338049) : results += StringTable.GetString(-1266338070)
							Case StringTable.GetString(-1266338073) : results += StringTable.GetString(-1266338096)
							Case StringTable.GetString(-1266338110) : results += StringTable.GetString(-1266338121)
							Case StringTable.GetString(-1266338144) : results += StringTable.GetString(-1266338158)
							' Key and value use the same id, so this input is returned unchanged.
							' The reverse table has the same self-mapping, so the entry
							' round-trips trivially.
							Case StringTable.GetString(-1266338173) : results += StringTable.GetString(-1266338173)
							Case StringTable.GetString(-1266338446) : results += StringTable.GetString(-1266338451)
							Case StringTable.GetString(-1266338466) : results += StringTable.GetString(-1266338489)
							Case StringTable.GetString(-1266338517) : results += StringTable.GetString(-1266338550)
							Case StringTable.GetString(-1266338559) : results += StringTable.GetString(-1266338317)
							Case StringTable.GetString(-1266338321) : results += StringTable.GetString(-1266338341)
							Case StringTable.GetString(-1266338345) : results += StringTable.GetString(-1266338363)
							Case StringTable.GetString(-1266338392) : results += StringTable.GetString(-1266338416)
							Case StringTable.GetString(-1266338419) : results += StringTable.GetString(-1266338689)
							Case StringTable.GetString(-1266338712) : results += StringTable.GetString(-1266338726)
							Case StringTable.GetString(-1266338732) : results += StringTable.GetString(-1266338745)
							Case StringTable.GetString(-1266338763) : results += StringTable.GetString(-1266338784)
							Case StringTable.GetString(-1266338785) : results += StringTable.GetString(-1266338807)
							Case StringTable.GetString(-1266338568) : results += StringTable.GetString(-1266338571)
							Case StringTable.GetString(-1266338591) : results += StringTable.GetString(-1266338595)
							Case StringTable.GetString(-1266338622) : results += StringTable.GetString(-1266338637)
							Case StringTable.GetString(-1266338644) : results += StringTable.GetString(-1266338658)
							Case StringTable.GetString(-1266338680) : results += StringTable.GetString(-1266338950)
							Case StringTable.GetString(-1266338953) : results += StringTable.GetString(-1266338973)
							Case StringTable.GetString(-1266338977) : results += StringTable.GetString(-1266339000)
							Case StringTable.GetString(-1266339003) : results += StringTable.GetString(-1266339017)
							Case StringTable.GetString(-1266339048) : results += StringTable.GetString(-1266339064)
							Case StringTable.GetString(-1266338819) : results += StringTable.GetString(-1266338834)
							Case StringTable.GetString(-1266338856) : results += StringTable.GetString(-1266338868)
							Case StringTable.GetString(-1266338887) : results += StringTable.GetString(-1266338902)
							Case StringTable.GetString(-1266338917) : results += StringTable.GetString(-1266338921)
							Case StringTable.GetString(-1266339208) : results += StringTable.GetString(-1266339221)
							Case StringTable.GetString(-1266339239) : results += StringTable.GetString(-1266339253)
							Case StringTable.GetString(-1266339270) : results += StringTable.GetString(-1266339276)
							Case StringTable.GetString(-1266339292) : results += StringTable.GetString(-1266339312)
							Case StringTable.GetString(-1266339328) : results += StringTable.GetString(-1266339088)
							Case StringTable.GetString(-1266339102) : results += StringTable.GetString(-1266339111)
							Case StringTable.GetString(-1266339126) : results += StringTable.GetString(-1266339135)
							Case StringTable.GetString(-1266339149) : results += StringTable.GetString(-1266339155)
							Case StringTable.GetString(-1266339170) : results += StringTable.GetString(-1266339189)
							Case StringTable.GetString(-1266339461) : results += StringTable.GetString(-1266339465)
							Case StringTable.GetString(-1266339486) : results += StringTable.GetString(-1266339492)
							Case StringTable.GetString(-1266339505) : results += StringTable.GetString(-1266339525)
							Case StringTable.GetString(-1266339529) : results += StringTable.GetString(-1266339552)
							Case StringTable.GetString(-1266339556) : results += StringTable.GetString(-1266339571)
							Case StringTable.GetString(-1266339330) : results += StringTable.GetString(-1266339350)
							Case StringTable.GetString(-1266339356) : results += StringTable.GetString(-1266339369)
							Case StringTable.GetString(-1266339398) : results += StringTable.GetString(-1266339416)
							Case StringTable.GetString(-1266339432) : results += StringTable.GetString(-1266339442)
							Case StringTable.GetString(-1266339718) : results += StringTable.GetString(-1266339721)
							Case StringTable.GetString(-1266339738) : results += StringTable.GetString(-1266339757)
							Case StringTable.GetString(-1266339775) : results += StringTable.GetString(-1266339786)
							Case StringTable.GetString(-1266339808) : results += StringTable.GetString(-1266339809)
							Case StringTable.GetString(-1266339825) : results += StringTable.GetString(-1266339592)
							Case StringTable.GetString(-1266339593) : results += StringTable.GetString(-1266339615)
							Case StringTable.GetString(-1266339630) : results += StringTable.GetString(-1266339636)
							Case StringTable.GetString(-1266339655) : results += StringTable.GetString(-1266339669)
							Case StringTable.GetString(-1266339686) : results += StringTable.GetString(-1266339690)
							Case StringTable.GetString(-1266339712) : results += StringTable.GetString(-1266335884)
							Case StringTable.GetString(-1266335904) : results += StringTable.GetString(-1266335920)
							' Another entry whose key and value share one id, repeated identically
							' in the reverse table.
							Case StringTable.GetString(-1266335934) : results += StringTable.GetString(-1266335934)
							Case StringTable.GetString(-1266335949) : results += StringTable.GetString(-1266335965)
							Case StringTable.GetString(-1266335972) : results += StringTable.GetString(-1266335987)
							Case StringTable.GetString(-1266335760) : results += StringTable.GetString(-1266335763)
							Case StringTable.GetString(-1266335780) : results += StringTable.GetString(-1266335793)
							Case StringTable.GetString(-1266335822) : results += StringTable.GetString(-1266335827)
							Case StringTable.GetString(-1266335848) : results += StringTable.GetString(-1266335849)
							Case StringTable.GetString(-1266335872) : results += StringTable.GetString(-1266336132)
							Case StringTable.GetString(-1266336145) : results += StringTable.GetString(-1266336170)
							Case StringTable.GetString(-1266336189) : results += StringTable.GetString(-1266336208)
							Case StringTable.GetString(-1266336223) : results += StringTable.GetString(-1266336239)
							Case StringTable.GetString(-1266336250) : results += StringTable.GetString(-1266336013)
							Case StringTable.GetString(-1266336031) : results += StringTable.GetString(-1266336070)
							Case StringTable.GetString(-1266336076) : results += StringTable.GetString(-1266336090)
							' Self-mapping entry: the same id on both sides, in both directions.
							Case StringTable.GetString(-1266336111) : results += StringTable.GetString(-1266336111)
							Case StringTable.GetString(-1266336126) : results += StringTable.GetString(-1266336387)
							Case StringTable.GetString(-1266336413) : results += StringTable.GetString(-1266336432)
							Case StringTable.GetString(-1266336448) : results += StringTable.GetString(-1266336462)
							Case StringTable.GetString(-1266336466) : results += StringTable.GetString(-1266336481)
							Case StringTable.GetString(-1266336504) : results += StringTable.GetString(-1266336262)
							Case StringTable.GetString(-1266336267) : results += StringTable.GetString(-1266336287)
							Case StringTable.GetString(-1266336303) : results += StringTable.GetString(-1266336325)
							Case StringTable.GetString(-1266336341) : results += StringTable.GetString(-1266336359)
							Case StringTable.GetString(-1266336370) : results += StringTable.GetString(-1266336642)
							Case StringTable.GetString(-1266336664) : results += StringTable.GetString(-1266336668)
							Case StringTable.GetString(-1266336687) : results += StringTable.GetString(-1266336701)
							Case StringTable.GetString(-1266336705) : results += StringTable.GetString(-1266336728)
							Case StringTable.GetString(-1266336729) : results += StringTable.GetString(-1266336750)
							Case StringTable.GetString(-1266336753) : results += StringTable.GetString(-1266336514)
							Case StringTable.GetString(-1266336530) : results += StringTable.GetString(-1266336550)
							Case StringTable.GetString(-1266336555) : results += StringTable.GetString(-1266336570)
							Case StringTable.GetString(-1266336588) : results += StringTable.GetString(-1266336609)
							Case StringTable.GetString(-1266336638) : results += StringTable.GetString(-1266336899)
							Case StringTable.GetString(-1266336916) : results += StringTable.GetString(-1266336933)
							Case StringTable.GetString(-1266336938) : results += StringTable.GetString(-1266336956)
							Case StringTable.GetString(-1266336975) : results += StringTable.GetString(-1266336990)
							Case StringTable.GetString(-1266336993) : results += StringTable.GetString(-1266337010)
							Case StringTable.GetString(-1266336773) : results += StringTable.GetString(-1266336777)
							Case StringTable.GetString(-1266336798) : results += StringTable.GetString(-1266336804)
							Case StringTable.GetString(-1266336820) : results += StringTable.GetString(-1266336839)
							Case StringTable.GetString(-1266336854) : results += StringTable.GetString(-1266336857)
							Case StringTable.GetString(-1266336880) : results += StringTable.GetString(-1266337156)
							Case StringTable.GetString(-1266337171) : results += StringTable.GetString(-1266337197)
							Case StringTable.GetString(-1266337214) : results += StringTable.GetString(-1266337243)
							Case StringTable.GetString(-1266337259) : results += StringTable.GetString(-1266337279)
							' Self-mapping entry: converting in either direction gives back the
							' input text.
							Case StringTable.GetString(-1266337028) : results += StringTable.GetString(-1266337028)
							Case StringTable.GetString(-1266337043) : results += StringTable.GetString(-1266337079)
							Case StringTable.GetString(-1266337096) : results += StringTable.GetString(-1266337105)
							Case StringTable.GetString(-1266337128) : results += StringTable.GetString(-1266337142)
							Case StringTable.GetString(-1266337146) : results += StringTable.GetString(-1266337421)
							Case StringTable.GetString(-1266337438) : results += StringTable.GetString(-1266337453)
							Case StringTable.GetString(-1266337470) : results += StringTable.GetString(-1266337487)
							' Self-mapping entry, matched by an identical case in the reverse
							' table.
							Case StringTable.GetString(-1266337504) : results += StringTable.GetString(-1266337504)
							Case StringTable.GetString(-1266337520) : results += StringTable.GetString(-1266337533)
							Case StringTable.GetString(-1266337296) : results += StringTable.GetString(-1266337309)
							Case StringTable.GetString(-1266337325) : results += StringTable.GetString(-1266337339)
							Case StringTable.GetString(-1266337353) : results += StringTable.GetString(-1266337375)
							Case StringTable.GetString(-1266337391) : results += StringTable.GetString(-1266337404)
							Case StringTable.GetString(-1266337673) : results += StringTable.GetString(-1266337693)
							Case StringTable.GetString(-1266337700) : results += StringTable.GetString(-1266337716)
							Case StringTable.GetString(-1266337730) : results += StringTable.GetString(-1266337750)
							Case StringTable.GetString(-1266337755) : results += StringTable.GetString(-1266337772)
							Case StringTable.GetString(-1266337787) : results += StringTable.GetString(-1266337547)
							Case StringTable.GetString(-1266337561) : results += StringTable.GetString(-1266337584)
							Case StringTable.GetString(-1266337600) : results += StringTable.GetString(-1266337610)
							Case StringTable.GetString(-1266337619) : results += StringTable.GetString(-1266337639)
							Case StringTable.GetString(-1266337656) : results += StringTable.GetString(-1266337659)
							Case StringTable.GetString(-1266342026) : results += StringTable.GetString(-1266342041)
							Case StringTable.GetString(-1266342058) : results += StringTable.GetString(-1266342079)
							Case StringTable.GetString(-1266342094) : results += StringTable.GetString(-1266342099)
							Case StringTable.GetString(-1266342114) : results += StringTable.GetString(-1266342123)
							Case StringTable.GetString(-1266342144) : results += StringTable.GetString(-1266341892)
							Case StringTable.GetString(-1266341907) : results += StringTable.GetString(-1266341941)
							Case StringTable.GetString(-1266341953) : results += StringTable.GetString(-1266341975)
							Case StringTable.GetString(-1266341979) : results += StringTable.GetString(-1266341994)
							Case StringTable.GetString(-1266342013) : results += StringTable.GetString(-1266342282)
							Case StringTable.GetString(-1266342303) : results += StringTable.GetString(-1266342318)
							Case StringTable.GetString(-1266342323) : results += StringTable.GetString(-1266342338)
							Case StringTable.GetString(-1266342360) : results += StringTable.GetString(-1266342374)
							' Four different inputs give the same output here. The reverse table
							' can list that output only once and maps it back to
							' GetString(-1266342383). So an entry of GetString(-1266342148)
							' converted forward and then back returns GetString(-1266342383), not
							' the original text.
							Case StringTable.GetString(-1266342383), StringTable.GetString(-1266342148), StringTable.GetString(-1266342166), StringTable.GetString(-1266342170) : results += StringTable.GetString(-1266342189)
							' Same many-to-one pattern: four inputs share GetString(-1266342250).
							' Converting back yields only the first of them,
							' GetString(-1266342205).
							Case StringTable.GetString(-1266342205), StringTable.GetString(-1266342220), StringTable.GetString(-1266342227), StringTable.GetString(-1266342245) : results += StringTable.GetString(-1266342250)
							' Eight inputs map to GetString(-1266342633). In the reverse table
							' that value maps back only to GetString(-1266342269), so seven of
							' these eight inputs do not round-trip to themselves.
							Case StringTable.GetString(-1266342269), StringTable.GetString(-1266342558), StringTable.GetString(-1266342570), StringTable.GetString(-1266342577), StringTable.GetString(-1266342587), StringTable.GetString(-1266342605), StringTable.GetString(-1266342609), StringTable.GetString(-1266342630) : results += StringTable.GetString(-1266342633)
							Case StringTable.GetString(-1266342407) : results += StringTable.GetString(-1266342421)
							Case StringTable.GetString(-1266342440) : results += StringTable.GetString(-1266342455)
							Case StringTable.GetString(-1266342472) : results += StringTable.GetString(-1266342486)
							' Self-mapping entry, with the same id as key and value in both
							' tables.
							Case StringTable.GetString(-1266342502) : results += StringTable.GetString(-1266342502)
							Case StringTable.GetString(-1266342519) : results += StringTable.GetString(-1266342791)
							Case StringTable.GetString(-1266342805) : results += StringTable.GetString(-1266342811)
							Case StringTable.GetString(-1266342831) : results += StringTable.GetString(-1266342835)
							Case StringTable.GetString(-1266342855) : results += StringTable.GetString(-1266342870)
							Case StringTable.GetString(-1266342873) : results += StringTable.GetString(-1266342890)
							' Reached when the input matches no key in the forward table. The host
							' shows InvalidEntry feedback from two StringTable strings, hasError
							' is set, and the host's invalid-entry message is returned in place of
							' a result.
							Case Else
								host.ShowFeedback(StringTable.GetString(-1266342909), StringTable.GetString(-1266342772), IHost.FeedbackType.InvalidEntry)
								hasError = True
								Return host.InvalidEntryErrorMessage
						End Select
					' Same unit on both sides: the input is appended unchanged without being
					' checked against the table. Any text passes here, including text the lookup
					' would reject.
					Case StringTable.GetString(-1266332531)
						results += input
				End Select
				' Returning here is not required, since the reverse branch instead falls through
				' to the final Return. Both paths give the caller the same value.
				Return results
			' Reverse direction: the input is expected to be one of the values appended by the
			' forward table.
			Case StringTable.GetString(-1266332801)
				' The same two outcomes as the forward branch. The first unit triggers the reverse
				' lookup and the second unit echoes the input; any other to unit leaves results
				' empty.
				Select Case output
					Case StringTable.GetString(-1266332531)
						' Reverse lookup table: each Case label is a value from the forward table,
						' and the appended text is the matching forward key. Adding a pair to only
						' one table makes the other direction fall to its Case Else.
						Select Case input
							' Worked example mirroring the forward one: an input equal to
							' GetString(-1266332848) converts to GetString(-1266332830), undoing
							' the forward mapping.
							Case StringTable.GetString(-1266332848) : results += StringTable.GetString(-1266332830)
							Case StringTable.GetString(-1266332866) : results += StringTable.GetString(-1266332852)
							Case StringTable.GetString(-1266332891) : results += StringTable.GetString(-1266332885)
							Case StringTable.GetString(-1266332927) : results += StringTable.GetString(-1266332905)
							Case StringTable.GetString(-1266332699) : results += StringTable.GetString(-1266332696)
							Case StringTable.GetString(-1266332740) : results += StringTable.GetString(-1266332714)
							Case StringTable.GetString(-1266332781) : results += StringTable.GetString(-1266332765)
							Case StringTable.GetString(-1266333072) : results += StringTable.GetString(-1266332794)
							Case StringTable.GetString(-1266333102) : results += StringTable.GetString(-1266333086)
							Case StringTable.GetString(-1266333121) : results += StringTable.GetString(-1266333107)
							Case StringTable.GetString(-1266333159) : results += StringTable.GetString(-1266333144)
							Case StringTable.GetString(-1266332934) : results += StringTable.GetString(-1266333164)
							Case StringTable.GetString(-1266332959) : results += StringTable.GetString(-1266332937)
							Case StringTable.GetString(-1266332989) : results += StringTable.GetString(-1266332974)
							Case StringTable.GetString(-1266333010) : results += StringTable.GetString(-1266332993)
							Case StringTable.GetString(-1266333047) : results += StringTable.GetString(-1266333025)
							Case StringTable.GetString(-1266333321) : results += StringTable.GetString(-1266333051)
							Case StringTable.GetString(-1266333357) : results += StringTable.GetString(-1266333338)
							Case StringTable.GetString(-1266333378) : results += StringTable.GetString(-1266333374)
							Case StringTable.GetString(-1266333416) : results += StringTable.GetString(-1266333393)
							Case StringTable.GetString(-1266333436) : results += StringTable.GetString(-1266333430)
							Case StringTable.GetString(-1266333228) : results += StringTable.GetString(-1266333205)
							Case StringTable.GetString(-1266333258) : results += StringTable.GetString(-1266333241)
							Case StringTable.GetString(-1266333294) : results += StringTable.GetString(-1266333279)
							Case StringTable.GetString(-1266333570) : results += StringTable.GetString(-1266333299)
							Case StringTable.GetString(-1266333609) : results += StringTable.GetString(-1266333596)
							Case StringTable.GetString(-1266333642) : results += StringTable.GetString(-1266333629)
							Case StringTable.GetString(-1266333680) : results += StringTable.GetString(-1266333660)
							Case StringTable.GetString(-1266333454) : results += StringTable.GetString(-1266333696)
							Case StringTable.GetString(-1266333475) : results += StringTable.GetString(-1266333470)
							Case StringTable.GetString(-1266333507) : results += StringTable.GetString(-1266333502)
							Case StringTable.GetString(-1266333544) : results += StringTable.GetString(-1266333521)
							Case StringTable.GetString(-1266337926) : results += StringTable.GetString(-1266333547)
							Case StringTable.GetString(-1266337967) : results += StringTable.GetString(-1266337930)
							Case StringTable.GetString(-1266337991) : results += StringTable.GetString(-1266337982)
							Case StringTable.GetString(-1266338011) : results += StringTable.GetString(-1266338007)
							Case StringTable.GetString(-1266338048) : results += StringTable.GetString(-1266338028)
							Case StringTable.GetString(-1266337811) : results += StringTable.GetString(-1266337806)
							Case StringTable.GetString(-1266337848) : results += StringTable.GetString(-1266337826)
							Case StringTable.GetString(-1266337887) : results += StringTable.GetString(-1266337851)
							Case StringTable.GetString(-1266338194) : results += StringTable.GetString(-1266337897)
							Case StringTable.GetString(-1266338226) : results += StringTable.GetString(-1266338215)
							Case StringTable.GetString(-1266338259) : results += StringTable.GetString(-1266338247)
							Case StringTable.GetString(-1266338302) : results += StringTable.GetString(-1266338288)
							Case StringTable.GetString(-1266338070) : results += StringTable.GetString(-1266338049)
							Case StringTable.GetString(-1266338096) : results += StringTable.GetString(-1266338073)
							Case StringTable.GetString(-1266338121) : results += StringTable.GetString(-1266338110)
							Case StringTable.GetString(-1266338158) : results += StringTable.GetString(-1266338144)
							' Self-mapping entry, identical to its forward counterpart.
							Case StringTable.GetString(-1266338173) : results += StringTable.GetString(-1266338173)
							Case StringTable.GetString(-1266338451) : results += StringTable.GetString(-1266338446)
							Case StringTable.GetString(-1266338489) : results += StringTable.GetString(-1266338466)
							Case StringTable.GetString(-1266338550) : results += StringTable.GetString(-1266338517)
							Case StringTable.GetString(-1266338317) : results += StringTable.GetString(-1266338559)
							Case StringTable.GetString(-1266338341) : results += StringTable.GetString(-1266338321)
							Case StringTable.GetString(-1266338363) : results += StringTable.GetString(-1266338345)
							Case StringTable.GetString(-1266338416) : results += StringTable.GetString(-1266338392)
							Case StringTable.GetString(-1266338689) : results += StringTable.GetString(-1266338419)
							Case StringTable.GetString(-1266338726) : results += StringTable.GetString(-1266338712)
							Case StringTable.GetString(-1266338745) : results += StringTable.GetString(-1266338732)
							Case StringTable.GetString(-1266338784) : results += StringTable.GetString(-1266338763)
							Case StringTable.GetString(-1266338807) : results += StringTable.GetString(-1266338785)
							Case StringTable.GetString(-1266338571) : results += StringTable.GetString(-1266338568)
							Case StringTable.GetString(-1266338595) : results += StringTable.GetString(-1266338591)
							Case StringTable.GetString(-1266338637) : results += StringTable.GetString(-1266338622)
							Case StringTable.GetString(-1266338658) : results += StringTable.GetString(-1266338644)
							Case StringTable.GetString(-1266338950) : results += StringTable.GetString(-1266338680)
							Case StringTable.GetString(-1266338973) : results += StringTable.GetString(-1266338953)
							Case StringTable.GetString(-1266339000) : results += StringTable.GetString(-1266338977)
							Case StringTable.GetString(-1266339017) : results += StringTable.GetString(-1266339003)
							Case StringTable.GetString(-1266339064) : results += StringTable.GetString(-1266339048)
							Case StringTable.GetString(-1266338834) : results += StringTable.GetString(-1266338819)
							Case StringTable.GetString(-1266338868) : results += StringTable.GetString(-1266338856)
							Case StringTable.GetString(-1266338902) : results += StringTable.GetString(-1266338887)
							Case StringTable.GetString(-1266338921) : results += StringTable.GetString(-1266338917)
							Case StringTable.GetString(-1266339221) : results += StringTable.GetString(-1266339208)
							Case StringTable.GetString(-1266339253) : results += StringTable.GetString(-1266339239)
							Case StringTable.GetString(-1266339276) : results += StringTable.GetString(-1266339270)
							Case StringTable.GetString(-1266339312) : results += StringTable.GetString(-1266339292)
							Case StringTable.GetString(-1266339088) : results += StringTable.GetString(-1266339328)
							Case StringTable.GetString(-1266339111) : results += StringTable.GetString(-1266339102)
							Case StringTable.GetString(-1266339135) : results += StringTable.GetString(-1266339126)
							Case StringTable.GetString(-1266339155) : results += StringTable.GetString(-1266339149)
							Case StringTable.GetString(-1266339189) : results += StringTable.GetString(-1266339170)
							Case StringTable.GetString(-1266339465) : results += StringTable.GetString(-1266339461)
							Case StringTable.GetString(-1266339492) : results += StringTable.GetString(-1266339486)
							Case StringTable.GetString(-1266339525) : results += StringTable.GetString(-1266339505)
							Case StringTable.GetString(-1266339552) : results += StringTable.GetString(-1266339529)
							Case StringTable.GetString(-1266339571) : results += StringTable.GetString(-1266339556)
							Case StringTable.GetString(-1266339350) : results += StringTable.GetString(-1266339330)
							Case StringTable.GetString(-1266339369) : results += StringTable.GetString(-1266339356)
							Case StringTable.GetString(-1266339416) : results += StringTable.GetString(-1266339398)
							Case StringTable.GetString(-1266339442) : results += StringTable.GetString(-1266339432)
							Case StringTable.GetString(-1266339721) : results += StringTable.GetString(-1266339718)
							Case StringTable.GetString(-1266339757) : results += StringTable.GetString(-1266339738)
							Case StringTable.GetString(-1266339786) : results += StringTable.GetString(-1266339775)
							Case StringTable.GetString(-1266339809) : results += StringTable.GetString(-1266339808)
							Case StringTable.GetString(-1266339592) : results += StringTable.GetString(-1266339825)
							Case StringTable.GetString(-1266339615) : results += StringTable.GetString(-1266339593)
							Case StringTable.GetString(-1266339636) : results += StringTable.GetString(-1266339630)
							Case StringTable.GetString(-1266339669) : results += StringTable.GetString(-1266339655)
							Case StringTable.GetString(-1266339690) : results += StringTable.GetString(-1266339686)
							Case StringTable.GetString(-1266335884) : results += StringTable.GetString(-1266339712)
							Case StringTable.GetString(-1266335920) : results += StringTable.GetString(-1266335904)
							' Self-mapping entry: the input is returned as is.
							Case StringTable.GetString(-1266335934) : results += StringTable.GetString(-1266335934)
							Case StringTable.GetString(-1266335965) : results += StringTable.GetString(-1266335949)
							Case StringTable.GetString(-1266335987) : results += StringTable.GetString(-1266335972)
							Case StringTable.GetString(-1266335763) : results += StringTable.GetString(-1266335760)
							Case StringTable.GetString(-1266335793) : results += StringTable.GetString(-1266335780)
							Case StringTable.GetString(-1266335827) : results += StringTable.GetString(-1266335822)
							Case StringTable.GetString(-1266335849) : results += StringTable.GetString(-1266335848)
							Case StringTable.GetString(-1266336132) : results += StringTable.GetString(-1266335872)
							Case StringTable.GetString(-1266336170) : results += StringTable.GetString(-1266336145)
							Case StringTable.GetString(-1266336208) : results += StringTable.GetString(-1266336189)
							Case StringTable.GetString(-1266336239) : results += StringTable.GetString(-1266336223)
							Case StringTable.GetString(-1266336013) : results += StringTable.GetString(-1266336250)
							Case StringTable.GetString(-1266336070) : results += StringTable.GetString(-1266336031)
							Case StringTable.GetString(-1266336090) : results += StringTable.GetString(-1266336076)
							Case StringTable.GetString(-1266336111) : results += StringTable.GetString(-1266336111)
							Case StringTable.GetString(-1266336387) : results += StringTable.GetString(-1266336126)
							Case StringTable.GetString(-1266336432) : results += StringTable.GetString(-1266336413)
							Case StringTable.GetString(-1266336462) : results += StringTable.GetString(-1266336448)
							Case StringTable.GetString(-1266336481) : results += StringTable.GetString(-1266336466)
							Case StringTable.GetString(-1266336262) : results += StringTable.GetString(-1266336504)
							Case StringTable.GetString(-1266336287) : results += StringTable.GetString(-1266336267)
							Case StringTable.GetString(-1266336325) : results += StringTable.GetString(-1266336303)
							Case StringTable.GetString(-1266336359) : results += StringTable.GetString(-1266336341)
							Case StringTable.GetString(-1266336642) : results += StringTable.GetString(-1266336370)
							Case StringTable.GetString(-1266336668) : results += StringTable.GetString(-1266336664)
							Case StringTable.GetString(-1266336701) : results += StringTable.GetString(-1266336687)
							Case StringTable.GetString(-1266336728) : results += StringTable.GetString(-1266336705)
							Case StringTable.GetString(-1266336750) : results += StringTable.GetString(-1266336729)
							Case StringTable.GetString(-1266336514) : results += StringTable.GetString(-1266336753)
							Case StringTable.GetString(-1266336550) : results += StringTable.GetString(-1266336530)
							Case StringTable.GetString(-1266336570) : results += StringTable.GetString(-1266336555)
							Case StringTable.GetString(-1266336609) : results += StringTable.GetString(-1266336588)
							Case StringTable.GetString(-1266336899) : results += StringTable.GetString(-1266336638)
							Case StringTable.GetString(-1266336933) : results += StringTable.GetString(-1266336916)
							Case StringTable.GetString(-1266336956) : results += StringTable.GetString(-1266336938)
							Case StringTable.GetString(-1266336990) : results += StringTable.GetString(-1266336975)
							Case StringTable.GetString(-1266337010) : results += StringTable.GetString(-1266336993)
							Case StringTable.GetString(-1266336777) : results += StringTable.GetString(-1266336773)
							Case StringTable.GetString(-1266336804) : results += StringTable.GetString(-1266336798)
							Case StringTable.GetString(-1266336839) : results += StringTable.GetString(-1266336820)
							Case StringTable.GetString(-1266336857) : results += StringTable.GetString(-1266336854)
							Case StringTable.GetString(-1266337156) : results += StringTable.GetString(-1266336880)
							Case StringTable.GetString(-1266337197) : results += StringTable.GetString(-1266337171)
							Case StringTable.GetString(-1266337243) : results += StringTable.GetString(-1266337214)
							Case StringTable.GetString(-1266337279) : results += StringTable.GetString(-1266337259)
							Case StringTable.GetString(-1266337028) : results += StringTable.GetString(-1266337028)
							Case StringTable.GetString(-1266337079) : results += StringTable.GetString(-1266337043)
							Case StringTable.GetString(-1266337105) : results += StringTable.GetString(-1266337096)
							Case StringTable.GetString(-1266337142) : results += StringTable.GetString(-1266337128)
							Case StringTable.GetString(-1266337421) : results += StringTable.GetString(-1266337146)
							Case StringTable.GetString(-1266337453) : results += StringTable.GetString(-1266337438)
							Case StringTable.GetString(-1266337487) : results += StringTable.GetString(-1266337470)
							Case StringTable.GetString(-1266337504) : results += StringTable.GetString(-1266337504)
							Case StringTable.GetString(-1266337533) : results += StringTable.GetString(-1266337520)
							Case StringTable.GetString(-1266337309) : results += StringTable.GetString(-1266337296)
							Case StringTable.GetString(-1266337339) : results += StringTable.GetString(-1266337325)
							Case StringTable.GetString(-1266337375) : results += StringTable.GetString(-1266337353)
							Case StringTable.GetString(-1266337404) : results += StringTable.GetString(-1266337391)
							Case StringTable.GetString(-1266337693) : results += StringTable.GetString(-1266337673)
							Case StringTable.GetString(-1266337716) : results += StringTable.GetString(-1266337700)
							Case StringTable.GetString(-1266337750) : results += StringTable.GetString(-1266337730)
							Case StringTable.GetString(-1266337772) : results += StringTable.GetString(-1266337755)
							Case StringTable.GetString(-1266337547) : results += StringTable.GetString(-1266337787)
							Case StringTable.GetString(-1266337584) : results += StringTable.GetString(-1266337561)
							Case StringTable.GetString(-1266337610) : results += StringTable.GetString(-1266337600)
							Case StringTable.GetString(-1266337639) : results += StringTable.GetString(-1266337619)
							Case StringTable.GetString(-1266337659) : results += StringTable.GetString(-1266337656)
							Case StringTable.GetString(-1266342041) : results += StringTable.GetString(-1266342026)
							Case StringTable.GetString(-1266342079) : results += StringTable.GetString(-1266342058)
							Case StringTable.GetString(-1266342099) : results += StringTable.GetString(-1266342094)
							Case StringTable.GetString(-1266342123) : results += StringTable.GetString(-1266342114)
							Case StringTable.GetString(-1266341892) : results += StringTable.GetString(-1266342144)
							Case StringTable.GetString(-1266341941) : results += StringTable.GetString(-1266341907)
							Case StringTable.GetString(-1266341975) : results += StringTable.GetString(-1266341953)
							Case StringTable.GetString(-1266341994) : results += StringTable.GetString(-1266341979)
							Case StringTable.GetString(-1266342282) : results += StringTable.GetString(-1266342013)
							Case StringTable.GetString(-1266342318) : results += StringTable.GetString(-1266342303)
							Case StringTable.GetString(-1266342338) : results += StringTable.GetString(-1266342323)
							Case StringTable.GetString(-1266342374) : results += StringTable.GetString(-1266342360)
							' Single reverse entry for the four-input group in the forward table.
							' Only GetString(-1266342383) can come back from
							' GetString(-1266342189).
							Case StringTable.GetString(-1266342189) : results += StringTable.GetString(-1266342383)
							' Reverse of the second four-input group; the result is always
							' GetString(-1266342205).
							Case StringTable.GetString(-1266342250) : results += StringTable.GetString(-1266342205)
							' Reverse of the eight-input group; the result is always
							' GetString(-1266342269), whichever of the eight produced the value.
							Case StringTable.GetString(-1266342633) : results += StringTable.GetString(-1266342269)
							Case StringTable.GetString(-1266342421) : results += StringTable.GetString(-1266342407)
							Case StringTable.GetString(-1266342455) : results += StringTable.GetString(-1266342440)
							Case StringTable.GetString(-1266342486) : results += StringTable.GetString(-1266342472)
							Case StringTable.GetString(-1266342502) : results += StringTable.GetString(-1266342502)
							Case StringTable.GetString(-1266342791) : results += StringTable.GetString(-1266342519)
							Case StringTable.GetString(-1266342811) : results += StringTable.GetString(-1266342805)
							Case StringTable.GetString(-1266342835) : results += StringTable.GetString(-1266342831)
							Case StringTable.GetString(-1266342870) : results += StringTable.GetString(-1266342855)
							Case StringTable.GetString(-1266342890) : results += StringTable.GetString(-1266342873)
							' Same handling as the forward Case Else, except that the first
							' ShowFeedback argument uses a different id; the second argument is
							' shared. The caller again receives host.InvalidEntryErrorMessage with
							' hasError set.
							Case Else
								host.ShowFeedback(StringTable.GetString(-1266343049), StringTable.GetString(-1266342772), IHost.FeedbackType.InvalidEntry)
								hasError = True
								Return host.InvalidEntryErrorMessage
						End Select
					' Same-unit echo for the second unit, again without checking the input against
					' the table.
					Case StringTable.GetString(-1266332801)
						results += input
				End Select
		End Select

		' Reached after the reverse branch or when the from unit matched nothing. results is then
		' either the single appended string or still String.Empty.
		Return results
	End Function

	''' <summary>
	''' The only user-facing text in this class written as a literal rather than fetched from
	''' StringTable. GetConversionInfo copies it into ConversionName.
	''' </summary>
	Public ReadOnly Property Name As String Implements IDisplayableItem.Name
		Get
			Return "Capital Cities"
		End Get
	End Property

	''' <summary>
	''' Builds a fresh ConvInfo on every call from constants, StringTable text, the unit list and
	''' DateSource.GetDate(). The returned object shares nothing with earlier calls.
	''' </summary>
	Public Function GetConversionInfo() As ConvInfo Implements IConversion.GetConversionInfo
		Dim info As ConvInfo = New ConvInfo()

		'  define conversion info
		Dim conversion As String = StringTable.GetString(-1266342938)
		' Common is set to True unconditionally.
		info.Common = True
		info.ConversionName = CStr(Me.Name)

		' The descriptive text comes from one StringTable entry held in the local variable
		' conversion.
		info.Information = conversion
		' ConvItems receives a List copy of the unit array, so it holds the same two unit names
		' that Convert's outer Select Case tests.
		info.ConvItems = GetConvertFromList.ToList
		' DateAdded is whatever DateSource.GetDate() returns at the moment the info is built.
		info.DateAdded = DateSource.GetDate()

		Return info
	End Function

	''' <summary>
	''' Lists the two unit names in a fixed order. Their ids are the same ones used by the outer and
	''' inner Case labels in Convert, so every unit offered here leads to a working branch.
	''' </summary>
	Public Function GetConvertFromList() As String() Implements IConversion.GetConvertFromList
		Dim list As New List(Of String)
		'  list on dialogue
		list.Add(StringTable.GetString(-1266332531))
		list.Add(StringTable.GetString(-1266332801))

		Return list.ToArray()
	End Function

	''' <summary>
	''' The to list is the from list itself. Either unit can be the source or the target, and
	''' choosing the same unit for both hits Convert's echo case.
	''' </summary>
	Public Function GetConvertToList() As String() Implements IConversion.GetConvertToList
		Return GetConvertFromList()
	End Function

	''' <summary>
	''' Left empty: the class keeps no fields or host reference, so there is nothing to prepare
	''' before Convert runs.
	''' </summary>
	Public Sub Initialize(ByRef host As IHost) Implements IConversion.Initialize

	End Sub

	''' <summary>
	''' Fetched from StringTable on each read, with no caching.
	''' </summary>
	Public ReadOnly Property GetExtraInfo As String Implements IConversion.GetExtraInfo
		Get
			Return StringTable.GetString(-1266343418)
		End Get
	End Property

	''' <summary>
	''' Constant False, returned independently of the entry.
	''' </summary>
	Public ReadOnly Property OverrideDefaultValidation As Boolean Implements IConversion.OverrideDefaultValidation
		Get
			Return False
		End Get
	End Property

	''' <summary>
	''' The body is empty, so the function returns Boolean's default value, False. Input checking
	''' happens inside Convert instead, through the Case Else branches and the cast handling.
	''' </summary>
	Public Function PerformValidation(ByVal host As IHost) As Boolean Implements IConversion.PerformValidation

	End Function

	''' <summary>
	''' Saving is allowed. Because BeforeSave and AfterOpen are empty, the class adds nothing to or
	''' reads nothing from State.
	''' </summary>
	Public ReadOnly Property AllowsSave As Boolean Implements IConversion.AllowsSave
		Get
			Return True
		End Get
	End Property

	''' <summary>
	''' Constant False, like the neighbouring override flags.
	''' </summary>
	Public ReadOnly Property OverrideDefaultOpen As Boolean Implements IConversion.OverrideDefaultOpen
		Get
			Return False
		End Get
	End Property

	''' <summary>
	''' Constant False; nothing in this class replaces the save step.
	''' </summary>
	Public ReadOnly Property OverrideDefaultSave As Boolean Implements IConversion.OverrideDefaultSave
		Get
			Return False
		End Get
	End Property

	''' <summary>
	''' No extra state is written, since the class holds none.
	''' </summary>
	Public Sub BeforeSave(ByRef saveState As State, host As IHost) Implements IConversion.BeforeSave

	End Sub

	''' <summary>
	''' Nothing is restored after opening. Convert needs only its arguments, so there is nothing
	''' here to rebuild.
	''' </summary>
	Public Sub AfterOpen(openState As State, host As IHost) Implements IConversion.AfterOpen

	End Sub

	''' <summary>
	''' Every lookup is a call to StringTable.GetString with a fixed id, and nothing in the class
	''' touches a network.
	''' </summary>
	Public ReadOnly Property NeedsInternet As Boolean Implements IConversion.NeedsInternet
		Get
			Return False
		End Get
	End Property

	''' <summary>
	''' Nothing is returned, which matches Convert ignoring otherArgs.
	''' </summary>
	Public Function DefineOtherArgs() As String() Implements IConversion.DefineOtherArgs
		Return Nothing
	End Function

	''' <summary>
	''' Inverting is allowed: the from and to lists are identical and both directions have their own
	''' table. Swapping the units therefore switches to the mirrored lookup, apart from the
	''' many-to-one groups, which return only their first key.
	''' </summary>
	Public ReadOnly Property DisableInvert As Boolean Implements IConversion.DisableInvert
		Get
			Return False
		End Get
	End Property

	''' <summary>
	''' Empty for the same reason as Initialize: there is no held state or host reference to
	''' release.
	''' </summary>
	Public Sub DeInitialize(ByRef host As IHost) Implements IConversion.DeInitialize

	End Sub

End Class
End Namespace
