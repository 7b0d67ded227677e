Imports UCPluginBase
Imports UCPluginBase.Interfaces

Namespace Conversions
   ''' <summary>
   ''' The class declares no fields, so serialising an instance carries no conversion state of its
   ''' own.
   ''' </summary>
   <Serializable()>
   Public NotInheritable Class Astronomical
      Implements IConversion

#Region " IConversion Functions "

      ''' <summary>
      ''' Returns the converted value as text, or an error text with hasError set to True when the
      ''' arguments cannot be coerced. hasError is written only on the two Catch paths, so on
      ''' success or on an unmatched unit pair it keeps whatever the caller passed in. host is used
      ''' only to report invalid input, and otherArgs is never read.
      ''' </summary>
      Public Function Convert(ByVal host As UCPluginBase.Interfaces.IHost, ByVal value As Object, ByVal fromUnit As Object, ByVal toUnit As Object, ByVal otherArgs() As Object, ByRef hasError As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert

         ' Returned at the end when no unit pair matches. The locals also start from it, but the
         ' Try block either overwrites them or returns first.
         Const EmptyValue As String = ""

         Dim _from As String = EmptyValue
         Dim _to As String = EmptyValue
         Dim _value As Double = 0

         ' These assignments from Object rely on implicit late-bound VB conversions, which compile
         ' only with Option Strict Off. A value that cannot become a Double, such as the text abc,
         ' raises InvalidCastException and goes to the first handler.
         Try
            _from = fromUnit
            _to = toUnit
            _value = value
         Catch ex1 As InvalidCastException
            ' Bad input is reported by the host, and the text returned is the host's own
            ' invalid-entry message rather than a StringTable string.
            host.ShowInvalidEntryError(Me)
            hasError = True
            Return host.InvalidEntryErrorMessage
         Catch ex1 As Exception
            ' Any other coercion failure is shown with its exception through
            ' MessageBoxes.ShowConversionError, and a fixed StringTable text is returned instead
            ' of a number.
            MessageBoxes.ShowConversionError(Me, ex1)
            hasError = True
            Return StringTable.ns(-1266328834)
         End Try

         ' Dispatch is a two-level lookup: the outer Case picks the source key and the inner If
         ' chain picks the target key. Each of the twelve keys listed by GetConvertFromList has a
         ' Case here, in the same order, with twelve target branches. Adding a unit therefore
         ' needs a new Case, a new branch in each existing Case, and a new entry in
         ' GetConvertFromList.
         Select Case _from
            Case StringTable.ns(-1266335667)
               ' Each Case has a same-unit branch that skips the multiplication, so the input is
               ' echoed exactly instead of passing through a factor that is not exactly 1.
               If _to = StringTable.ns(-1266335667) Then
                  ' For most targets the result is the number, the separator ns(-1266325861) and
                  ' the target key. In every Case, the targets ns(-1266335700), ns(-1266331787)
                  ' and ns(-1266331807) instead end with their own fixed suffixes ns(-1266331812),
                  ' ns(-1266331830) and ns(-1266331837).
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335700) Then
                  ' Worked example: an input of 2 becomes 2 × 149597870.69 = 299195741.38. Double
                  ' multiplication does not throw, so an input large enough to overflow yields
                  ' Infinity, which is formatted like any other Double.
                  _value *= 149597870.69
                  Return _value & StringTable.ns(-1266331812)
               ElseIf _to = StringTable.ns(-1266335716) Then
                  _value *= 499.0047838
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335741) Then
                  _value *= 8.3167463967
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335498) Then
                  _value *= 0.13861243995
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335513) Then
                  _value *= 0.0057755183311
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335529) Then
                  _value *= 0.0000158125074094
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335555) Then
                  _value *= 0.0000158128451493
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335591) Then
                  _value *= 0.0000158233378933
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331784) Then
                  _value *= 0.0000048481369578
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331787) Then
                  ' This factor is exactly 1000 times the one toward ns(-1266335700). That matches
                  ' the 1000 used from ns(-1266335700) to ns(-1266331787), so the direct route and
                  ' the two-step route agree.
                  _value *= 149597870690
                  Return _value & StringTable.ns(-1266331830)
               ElseIf _to = StringTable.ns(-1266331807) Then
                  ' This is consistent with the chained route: 149597870.69 × 0.62137119224 is
                  ' about 92955807.29, against 92955807.267 here. Gaps like this mean direct and
                  ' chained conversions can differ in the trailing digits.
                  _value *= 92955807.267
                  Return _value & StringTable.ns(-1266331837)
               End If
            Case StringTable.ns(-1266335700)
               If _to = StringTable.ns(-1266335667) Then
                  ' Reverse factors are typed in as decimal constants rather than computed as 1/x,
                  ' so a round trip is not exact. For example, 149597870.69 ×
                  ' 0.00000000668458712270279 is very close to 1 but not exactly 1.
                  _value *= 0.00000000668458712270279
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335700) Then
                  Return _value & StringTable.ns(-1266331812)
               ElseIf _to = StringTable.ns(-1266335716) Then
                  _value *= 0.000003335640952
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335741) Then
                  _value *= 0.0000000555940158663128
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335498) Then
                  _value *= 0.00000000092656693111
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335513) Then
                  _value *= 0.0000000000386069554627249
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335529) Then
                  _value *= 1.057000834E-13
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335555) Then
                  _value *= 0.000000000000105702341050501
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335591) Then
                  _value *= 1.0577248072E-13
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331784) Then
                  _value *= 0.00000000000003240779387683
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331787) Then
                  ' This is a pure power-of-ten step. The same ratio of 1000 links 299792.458 and
                  ' 299792458 in the ns(-1266335716) Case.
                  _value *= 1000
                  Return _value & StringTable.ns(-1266331830)
               ElseIf _to = StringTable.ns(-1266331807) Then
                  _value *= 0.62137119224
                  Return _value & StringTable.ns(-1266331837)
               End If
            Case StringTable.ns(-1266335716)
               If _to = StringTable.ns(-1266335667) Then
                  _value *= 0.0020039888042
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335700) Then
                  _value *= 299792.458
                  Return _value & StringTable.ns(-1266331812)
               ElseIf _to = StringTable.ns(-1266335716) Then
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335741) Then
                  ' 0.016666666667 is 1/60 rounded, and the reverse branch multiplies by 60.
                  ' Converting 1 there and back therefore gives 1.00000000002 rather than 1.
                  _value *= 0.016666666667
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335498) Then
                  _value *= 0.00027777777778
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335513) Then
                  _value *= 0.0000115740740741
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335529) Then
                  _value *= 3.1688087814E-08
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335555) Then
                  _value *= 3.16887646409E-08
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335591) Then
                  _value *= 3.17097919837646E-08
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331784) Then
                  _value *= 9.71561218488021E-09
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331787) Then
                  _value *= 299792458
                  Return _value & StringTable.ns(-1266331830)
               ElseIf _to = StringTable.ns(-1266331807) Then
                  _value *= 186282.39705
                  Return _value & StringTable.ns(-1266331837)
               End If
            Case StringTable.ns(-1266335741)
               If _to = StringTable.ns(-1266335667) Then
                  _value *= 0.12023932825
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335700) Then
                  _value *= 17987547.48
                  Return _value & StringTable.ns(-1266331812)
               ElseIf _to = StringTable.ns(-1266335716) Then
                  _value *= 60
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335741) Then
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335498) Then
                  _value *= 0.016666666667
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335513) Then
                  _value *= 0.00069444444445
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335529) Then
                  _value *= 0.00000190128526884173
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335555) Then
                  _value *= 0.00000190132587838411
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335591) Then
                  _value *= 0.000001902587519
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331784) Then
                  _value *= 0.00000058293673109
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331787) Then
                  _value *= 17987547480
                  Return _value & StringTable.ns(-1266331830)
               ElseIf _to = StringTable.ns(-1266331807) Then
                  _value *= 11176943.823
                  Return _value & StringTable.ns(-1266331837)
               End If
            Case StringTable.ns(-1266335498)
               If _to = StringTable.ns(-1266335667) Then
                  _value *= 7.2143596952
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335700) Then
                  _value *= 1079252848.8
                  Return _value & StringTable.ns(-1266331812)
               ElseIf _to = StringTable.ns(-1266335716) Then
                  _value *= 3600
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335741) Then
                  _value *= 60
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335498) Then
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335513) Then
                  ' 0.0416666666666667 is 1/24, the reverse of the 24 used from ns(-1266335513) to
                  ' ns(-1266335498).
                  _value *= 0.0416666666666667
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335529) Then
                  _value *= 0.000114077116129508
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335555) Then
                  _value *= 0.000114079552706306
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335591) Then
                  _value *= 0.000114155251141553
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331784) Then
                  _value *= 0.000034976203866
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331787) Then
                  _value *= 1079252848800
                  Return _value & StringTable.ns(-1266331830)
               ElseIf _to = StringTable.ns(-1266331807) Then
                  _value *= 670616629.38
                  Return _value & StringTable.ns(-1266331837)
               End If
            Case StringTable.ns(-1266335513)
               If _to = StringTable.ns(-1266335667) Then
                  _value *= 173.14463268
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335700) Then
                  _value *= 25902068371
                  Return _value & StringTable.ns(-1266331812)
               ElseIf _to = StringTable.ns(-1266335716) Then
                  ' 86400 = 60 × 1440, and 1440 = 60 × 24. This matches the 24 on the next-but-one
                  ' branch and the factors of 60 in the ns(-1266335498) and ns(-1266335741) Cases.
                  _value *= 86400
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335741) Then
                  _value *= 1440
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335498) Then
                  _value *= 24
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335513) Then
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335529) Then
                  ' 0.00273785078713211 is 1/365.25, the reciprocal of the 365.25 in the
                  ' ns(-1266335529) Case. The ns(-1266335591) branch uses 0.0027397260274, which
                  ' is 1/365.
                  _value *= 0.00273785078713211
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335555) Then
                  _value *= 0.0027379092649
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335591) Then
                  _value *= 0.0027397260274
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331784) Then
                  _value *= 0.000839428892769024
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331787) Then
                  _value *= 25902068371000
                  Return _value & StringTable.ns(-1266331830)
               ElseIf _to = StringTable.ns(-1266331807) Then
                  _value *= 16094799105.1129
                  Return _value & StringTable.ns(-1266331837)
               End If
            Case StringTable.ns(-1266335529)
               If _to = StringTable.ns(-1266335667) Then
                  _value *= 63241.077089
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335700) Then
                  ' This factor is built from two others: 31557600, this Case's factor toward
                  ' ns(-1266335716), times 299792.458, the factor from ns(-1266335716) to
                  ' ns(-1266335700), gives exactly 9460730472580.8.
                  _value *= 9460730472580.8
                  Return _value & StringTable.ns(-1266331812)
               ElseIf _to = StringTable.ns(-1266335716) Then
                  ' 31557600 = 365.25 × 86400, which ties this Case to the 86400 factor in the
                  ' ns(-1266335513) Case.
                  _value *= 31557600
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335741) Then
                  _value *= 525960
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335498) Then
                  _value *= 8766
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335513) Then
                  _value *= 365.25
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335529) Then
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335555) Then
                  _value *= 1.000021359
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335591) Then
                  ' 1.00068493150685 is 365.25 / 365, the ratio between the day counts behind the
                  ' ns(-1266335529) and ns(-1266335591) Cases.
                  _value *= 1.00068493150685
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331784) Then
                  _value *= 0.30660140309
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331787) Then
                  _value *= 9460730472580800
                  Return _value & StringTable.ns(-1266331830)
               ElseIf _to = StringTable.ns(-1266331807) Then
                  _value *= 5878625373183.61
                  Return _value & StringTable.ns(-1266331837)
               End If
            Case StringTable.ns(-1266335555)
               If _to = StringTable.ns(-1266335667) Then
                  _value *= 63239.726349
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335700) Then
                  _value *= 9460528404879.5
                  Return _value & StringTable.ns(-1266331812)
               ElseIf _to = StringTable.ns(-1266335716) Then
                  ' This Case is based on 365.242198781943, its factor toward ns(-1266335513), and
                  ' 365.242198781943 × 86400 is about 31556925.97. Its values therefore fall
                  ' between those of the 365-based Case (31536000) and the 365.25-based Case
                  ' (31557600).
                  _value *= 31556925.9747
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335741) Then
                  _value *= 525948.76625
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335498) Then
                  _value *= 8765.81277076332
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335513) Then
                  _value *= 365.242198781943
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335529) Then
                  _value *= 0.9999786414303
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335555) Then
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335591) Then
                  _value *= 1.0006635583
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331784) Then
                  _value *= 0.30659485452
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331787) Then
                  _value *= 9460528404879500
                  Return _value & StringTable.ns(-1266331830)
               ElseIf _to = StringTable.ns(-1266331807) Then
                  _value *= 5878499814103
                  Return _value & StringTable.ns(-1266331837)
               End If
            Case StringTable.ns(-1266335591)
               If _to = StringTable.ns(-1266335667) Then
                  _value *= 63197.79093
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335700) Then
                  _value *= 9454254955488
                  Return _value & StringTable.ns(-1266331812)
               ElseIf _to = StringTable.ns(-1266335716) Then
                  ' 31536000 = 365 × 86400. The day count behind this Case is exactly 365.
                  _value *= 31536000
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335741) Then
                  _value *= 525600
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335498) Then
                  _value *= 8760
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335513) Then
                  _value *= 365
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335529) Then
                  ' 0.999315537303217 is 365 / 365.25, the reciprocal of the factor used in the
                  ' opposite direction.
                  _value *= 0.999315537303217
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335555) Then
                  _value *= 0.99933688171
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335591) Then
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331784) Then
                  _value *= 0.306391545855212
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331787) Then
                  _value *= 9454254955488000
                  Return _value & StringTable.ns(-1266331830)
               ElseIf _to = StringTable.ns(-1266331807) Then
                  _value *= 5874601673404.81
                  Return _value & StringTable.ns(-1266331837)
               End If
            Case StringTable.ns(-1266331784)
               If _to = StringTable.ns(-1266335667) Then
                  _value *= 206264.8
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335700) Then
                  _value *= 30856774879000
                  Return _value & StringTable.ns(-1266331812)
               ElseIf _to = StringTable.ns(-1266335716) Then
                  _value *= 102927121.93
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335741) Then
                  _value *= 1715452.0322
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335498) Then
                  _value *= 28590.8672031396
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335513) Then
                  _value *= 1191.286133465
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335529) Then
                  ' Factors in this Case are rounded independently. 30856774879000 /
                  ' 9460730472580.8 is about 3.2615636783, which agrees with this factor only to
                  ' about ten significant digits.
                  _value *= 3.26156367823497
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335555) Then
                  _value *= 3.2616333421
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335591) Then
                  _value *= 3.2637976259968
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331784) Then
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331787) Then
                  ' This is the largest factor in the table, about 3.09e16. Inputs above roughly
                  ' 5.8e291 overflow the Double to Infinity rather than raising an error.
                  _value *= 30856774879000000
                  Return _value & StringTable.ns(-1266331830)
               ElseIf _to = StringTable.ns(-1266331807) Then
                  _value *= 1.9173510995E+13
                  Return _value & StringTable.ns(-1266331837)
               End If
            Case StringTable.ns(-1266331787)
               If _to = StringTable.ns(-1266335667) Then
                  ' 6.6845871227E-12 is the ns(-1266335700) Case's factor toward ns(-1266335667)
                  ' divided by 1000, consistent with the 0.001 on the next branch.
                  _value *= 6.6845871227E-12
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335700) Then
                  _value *= 0.001
                  Return _value & StringTable.ns(-1266331812)
               ElseIf _to = StringTable.ns(-1266335716) Then
                  _value *= 0.000000003335640952
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335741) Then
                  _value *= 0.0000000000555940158663128
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335498) Then
                  _value *= 0.000000000000926566931110467
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335513) Then
                  _value *= 0.000000000000038606955462725
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335529) Then
                  _value *= 1.057000834E-16
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335555) Then
                  _value *= 0.000000000000000105702341050501
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335591) Then
                  _value *= 1.0577248072E-16
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331784) Then
                  _value *= 0.000000000000000032407793877
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331787) Then
                  Return _value & StringTable.ns(-1266331830)
               ElseIf _to = StringTable.ns(-1266331807) Then
                  ' 0.000621371192237334 is 1/1609.344, the reciprocal of the factor used from
                  ' ns(-1266331807) to ns(-1266331787).
                  _value *= 0.000621371192237334
                  Return _value & StringTable.ns(-1266331837)
               End If
            Case StringTable.ns(-1266331807)
               If _to = StringTable.ns(-1266335667) Then
                  _value *= 0.0000000107578001780742
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335700) Then
                  ' 1.609344 is 1609.344 / 1000, consistent with the 0.001 between ns(-1266331787)
                  ' and ns(-1266335700).
                  _value *= 1.609344
                  Return _value & StringTable.ns(-1266331812)
               ElseIf _to = StringTable.ns(-1266335716) Then
                  _value *= 0.0000053681937522
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335741) Then
                  _value *= 0.00000008946989587
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335498) Then
                  _value *= 0.0000000014911649312
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335513) Then
                  _value *= 0.0000000000621318721328089
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335529) Then
                  _value *= 0.00000000000017010779502
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335555) Then
                  _value *= 1.7011142836E-13
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266335591) Then
                  _value *= 0.000000000000170224307205787
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331784) Then
                  _value *= 0.00000000000005215528863
                  Return _value & StringTable.ns(-1266325861) & _to
               ElseIf _to = StringTable.ns(-1266331787) Then
                  _value *= 1609.344
                  Return _value & StringTable.ns(-1266331830)
               ElseIf _to = StringTable.ns(-1266331807) Then
                  Return _value & StringTable.ns(-1266331837)
               End If
         End Select

         ' Reached only when the source text or the target text matches none of the keys, for
         ' example a unit the host passes that GetConvertFromList does not list. EmptyValue is
         ' returned with hasError left as the caller set it.
         Return EmptyValue
      End Function

      ''' <summary>
      ''' Uses the same key as ConversionName in GetConversionInfo, so both show the same text.
      ''' </summary>
      Public ReadOnly Property Name() As String Implements UCPluginBase.Interfaces.IConversion.Name
         Get
            Return StringTable.ns(-1266331847)
         End Get
      End Property

      ''' <summary>
      ''' Builds a fresh ConvInfo on each call from constants and the current unit list, so any
      ''' change to GetConvertFromList reaches ConvItems without further edits.
      ''' </summary>
      Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo

         Dim ci As New UCPluginBase.ConvInfo

         Dim info As String = StringTable.ns(-1266331860)

         With ci
            .Common = True
            .ConversionName = StringTable.ns(-1266331847)
            .Information = info
            ' ToList copies the array into a new List, and each call builds a new array anyway, so
            ' a host that changes ConvItems does not affect later calls.
            .ConvItems = GetConvertFromList().ToList()
            ' A fixed constant rather than the current time, so the value is the same on each
            ' call.
            .DateAdded = New DateTime(2010, 8, 28)
         End With

         Return ci

      End Function

      ''' <summary>
      ''' The host receives the keys in this order. Convert matches by text, so reordering the list
      ''' does not change results. A key added here without a matching Case and target branches in
      ''' Convert falls through to EmptyValue.
      ''' </summary>
      Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList

         Dim l As New List(Of String)

         l.Add(StringTable.ns(-1266335667))
         l.Add(StringTable.ns(-1266335700))
         l.Add(StringTable.ns(-1266335716))
         l.Add(StringTable.ns(-1266335741))
         l.Add(StringTable.ns(-1266335498))
         l.Add(StringTable.ns(-1266335513))
         l.Add(StringTable.ns(-1266335529))
         l.Add(StringTable.ns(-1266335555))
         l.Add(StringTable.ns(-1266335591))
         l.Add(StringTable.ns(-1266331784))
         l.Add(StringTable.ns(-1266331787))
         l.Add(StringTable.ns(-1266331807))

         Return l.ToArray

      End Function

      Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
         ' Reusing the source list offers every unit on both sides, so swapping source and target
         ' always stays within keys that Convert handles.
         Return GetConvertFromList()
      End Function

      ''' <summary>
      ''' Nothing to set up: the factors are constants and the class holds no fields, which is also
      ''' why DeInitialize is empty.
      ''' </summary>
      Public Sub Initialize(ByRef pForm As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IPlugInBase.Initialize
      End Sub

      Public ReadOnly Property GetExtraInfo() As String Implements UCPluginBase.Interfaces.IConversion.GetExtraInfo
         Get
            ' Returns String.Empty rather than Nothing, so callers always receive a string
            ' instance.
            Return String.Empty
         End Get
      End Property

      ''' <summary>
      ''' False leaves input validation to the host's default rules. Convert still catches values it
      ''' cannot coerce.
      ''' </summary>
      Public ReadOnly Property OverrideDefaultValidation() As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultValidation
         Get
            Return False
         End Get
      End Property

      Public Function PerformValidation(ByVal pForm As UCPluginBase.Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation

      End Function

      Public ReadOnly Property AllowsSave() As Boolean Implements UCPluginBase.Interfaces.IConversion.AllowsSave
         Get
            ' Saving is allowed, and the open and save overrides below are False, so the host's
            ' default handling applies.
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

      ''' <summary>
      ''' Left empty because the class has no fields to add to pState or to read back in AfterOpen.
      ''' </summary>
      Public Sub BeforeSave(ByRef pState As UCPluginBase.State, ByVal pForm As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

      End Sub

      Public Sub AfterOpen(ByVal pState As UCPluginBase.State, ByVal pForm As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

      End Sub

      Public ReadOnly Property NeedsInternet() As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
         Get
            ' All factors are constants inside Convert, so no network access is involved.
            Return False
         End Get
      End Property

      Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
         ' Nothing means no extra arguments, which matches Convert never reading otherArgs.
         Return Nothing
      End Function

      Public ReadOnly Property DisableInvert() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
         Get
            ' Inversion can stay enabled because GetConvertToList equals GetConvertFromList and
            ' Convert has a branch for each pair in both directions.
            Return False
         End Get
      End Property

      Public Sub DeInitialize(ByRef pForm As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IPlugInBase.DeInitialize

      End Sub

      Public ReadOnly Property DisableZeroResultDialogue() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
         Get
            ' False leaves the host's zero-result dialogue enabled. Because every matched branch
            ' only multiplies, a zero input always gives zero whichever units are chosen.
            Return False
         End Get
      End Property

#End Region

   End Class
End Namespace
