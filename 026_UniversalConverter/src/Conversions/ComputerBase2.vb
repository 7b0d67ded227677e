' Converts a number between eight storage units and plugs into a host through the IConversion
' interface. The host gets the unit names from GetConvertFromList or GetConvertToList, which
' return the same list. It then passes a chosen pair and the raw input to Convert. Convert casts
' the input, picks one fixed multiplier for that pair from a chain of If blocks grouped by source
' unit, and returns the product followed by the plural unit name. GetConversionInfo gives the host
' this plugin's name, info text and unit list, and because the class holds no fields, its members
' can be called in any order.
Namespace Conversions
''' <summary>
''' The class declares no fields, so a serialized instance carries no state and every deserialized
''' copy behaves the same.
''' </summary>
<Serializable()>
Public NotInheritable Class ComputerBase2
Implements UCPluginBase.Interfaces.IConversion

    ''' <summary>
    ''' Converts amount input from unit by to unit convertTo, both expected to be names from
    ''' GetConvertFromList. On bad input it sets hasError to True and returns an error text instead of a
    ''' result.
    ''' </summary>
    Public Function Convert(e As UCPluginBase.Interfaces.IHost, input As Object, convertFrom As Object, convertTo As Object, ex() As Object, ByRef hasError As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
        
        ' These defaults are only used if the Try block fails, and both Catch branches return
        ' before the unit strings or amount are read.
        Dim convFrom As String = String.Empty
        Dim convTo As String = String.Empty
        Dim amount As Double = 0
        
        
        ' All three casts share one Try, so a failure in any of them leaves every conversion step
        ' below unreached.
        Try
                convFrom = CStr(convertFrom)
                convTo = CStr(convertTo)
                ' CType on an Object that holds a non-numeric string, such as "abc", raises
                ' InvalidCastException, which the first Catch handles; numeric strings and boxed
                ' numbers become the Double used below.
                amount = CType(input, Double)
        Catch ex2 As InvalidCastException
            e.ShowInvalidEntryError(Me)
            ' hasError is only ever set to True in this method and never reset, so a caller that
            ' reuses the variable must clear it before each call.
            hasError = True
            Return e.InvalidEntryErrorMessage
        Catch e1 As Exception
            MessageBoxes.ShowConversionError(Me, e1)
            hasError = True
            Return Localization.GeneralConversions
        End Try

        Select Case convFrom
            Case Localization.bit
            Case Localization.nibble
            Case Localization.byte2
            Case Localization.word
            Case Localization.kilobyte
            Case Localization.megabyte
            Case Localization.gigabyte
            Case Localization.terabyte
            
        End Select
        
        ' Each If block handles one source unit, and the first matching pair returns at once, so
        ' at most one multiplication runs per call. The two comparisons use And rather than
        ' AndAlso, so both are evaluated, which has no side effects here.
        If convFrom = Localization.bit And convTo = Localization.bit Then
            ' When source and target match, the amount comes back unchanged, formatted with VB's
            ' default Double-to-string conversion and the plural unit name.
            Return amount & " " & Localization.bits
        ElseIf convFrom = Localization.bit And convTo = Localization.nibble Then
            ' Worked example: 16 with bit to nibble gives 16 * 0.125 = 2 and returns "2" followed
            ' by Localization.nibbles.
            amount *= 0.125
            Return amount & " " & Localization.nibbles
        ElseIf convFrom = Localization.bit And convTo = Localization.byte2 Then
            amount *= 0.0001220703125
            Return amount & " " & Localization.bytes
        ElseIf convFrom = Localization.bit And convTo = Localization.word Then
            amount *= 1.1920928955E-07
            Return amount & " " & Localization.words
        ElseIf convFrom = Localization.bit And convTo = Localization.kilobyte Then
            amount *= 1.1641532183E-10
            Return amount & " " & Localization.kilobytes
        ElseIf convFrom = Localization.bit And convTo = Localization.megabyte Then
            amount *= 1.1368683772E-13
            Return amount & " " & Localization.megabytes
        ElseIf convFrom = Localization.bit And convTo = Localization.gigabyte Then
            amount *= 1.1102230246E-16
            Return amount & " " & Localization.gigabytes
        ElseIf convFrom = Localization.bit And convTo = Localization.terabyte Then
            amount *= 1.08420217E-19
            Return amount & " " & Localization.terabytes
        End If

        ' As in the bit block, every target for this source has exactly one branch, and the
        ' same-unit pair returns the amount as it is.
        If convFrom = Localization.nibble And convTo = Localization.nibble Then
            Return amount & " " & Localization.nibbles
        ElseIf convFrom = Localization.nibble And convTo = Localization.bit Then
            amount *= 8
            Return amount & " " & Localization.bits
        ElseIf convFrom = Localization.nibble And convTo = Localization.byte2 Then
            amount *= 0.0009765625
            Return amount & " " & Localization.bytes
        ElseIf convFrom = Localization.nibble And convTo = Localization.word Then
            amount *= 9.5367431641E-07
            Return amount & " " & Localization.words
        ElseIf convFrom = Localization.nibble And convTo = Localization.kilobyte Then
            amount *= 9.3132257462E-10
            Return amount & " " & Localization.kilobytes
        ElseIf convFrom = Localization.nibble And convTo = Localization.megabyte Then
            amount *= 9.0949470178E-13
            Return amount & " " & Localization.megabytes
        ElseIf convFrom = Localization.nibble And convTo = Localization.gigabyte Then
            amount *= 8.881784197E-16
            Return amount & " " & Localization.gigabytes
        ElseIf convFrom = Localization.nibble And convTo = Localization.terabyte Then
            amount *= 8.67361738E-19
            Return amount & " " & Localization.terabytes
        End If

        ' From this block on, each step from one unit to the next larger one multiplies by
        ' 0.0009765625, which is 1/1024, and each step to the next smaller one multiplies by 1024.
        If convFrom = Localization.byte2 And convTo = Localization.byte2 Then
            Return amount & " " & Localization.bytes
        ElseIf convFrom = Localization.byte2 And convTo = Localization.bit Then
            ' Worked example: 3 with byte2 to bit gives 3 * 8192 = 24576 and returns "24576"
            ' followed by Localization.bits.
            amount *= 8192
            Return amount & " " & Localization.bits
        ElseIf convFrom = Localization.byte2 And convTo = Localization.nibble Then
            amount *= 1024
            Return amount & " " & Localization.nibbles
        ElseIf convFrom = Localization.byte2 And convTo = Localization.word Then
            ' 0.0009765625 is exactly 1/1024, so 2048 with byte2 to word gives 2.
            amount *= 0.0009765625
            Return amount & " " & Localization.words
        ElseIf convFrom = Localization.byte2 And convTo = Localization.kilobyte Then
            amount *= 9.5367431641E-07
            Return amount & " " & Localization.kilobytes
        ElseIf convFrom = Localization.byte2 And convTo = Localization.megabyte Then
            amount *= 9.3132257462E-10
            Return amount & " " & Localization.megabytes
        ElseIf convFrom = Localization.byte2 And convTo = Localization.gigabyte Then
            amount *= 9.0949470177E-13
            Return amount & " " & Localization.gigabytes
        ElseIf convFrom = Localization.byte2 And convTo = Localization.terabyte Then
            amount *= 8.8817842E-16
            Return amount & " " & Localization.terabytes
        End If

        ' The factors here are powers of 1024 going up the list. For example, word to nibble uses
        ' 1048576 = 1024 * 1024.
        If convFrom = Localization.word And convTo = Localization.word Then
            Return amount & " " & Localization.words
        ElseIf convFrom = Localization.word And convTo = Localization.bit Then
            amount *= 8388608
            Return amount & " " & Localization.bits
        ElseIf convFrom = Localization.word And convTo = Localization.nibble Then
            amount *= 1048576
            Return amount & " " & Localization.nibbles
        ElseIf convFrom = Localization.word And convTo = Localization.byte2 Then
            amount *= 1024
            Return amount & " " & Localization.bytes
        ElseIf convFrom = Localization.word And convTo = Localization.kilobyte Then
            amount *= 0.0009765625
            Return amount & " " & Localization.kilobytes
        ElseIf convFrom = Localization.word And convTo = Localization.megabyte Then
            amount *= 9.5367431641E-07
            Return amount & " " & Localization.megabytes
        ElseIf convFrom = Localization.word And convTo = Localization.gigabyte Then
            amount *= 9.3132257462E-10
            Return amount & " " & Localization.gigabytes
        ElseIf convFrom = Localization.word And convTo = Localization.terabyte Then
            amount *= 9.09494702E-13
            Return amount & " " & Localization.terabytes
        End If

        ' Worked example: 2 with kilobyte to word multiplies by 1024 and returns "2048" followed
        ' by Localization.words.
        If convFrom = Localization.kilobyte And convTo = Localization.kilobyte Then
            Return amount & " " & Localization.kilobytes
        ElseIf convFrom = Localization.kilobyte And convTo = Localization.bit Then
            ' 8589934592 equals 8192 * 1048576, the byte2-to-bit factor times the
            ' kilobyte-to-byte2 factor.
            amount *= 8589934592
            Return amount & " " & Localization.bits
        ElseIf convFrom = Localization.kilobyte And convTo = Localization.nibble Then
            amount *= 1073741824
            Return amount & " " & Localization.nibbles
        ElseIf convFrom = Localization.kilobyte And convTo = Localization.byte2 Then
            amount *= 1048576
            Return amount & " " & Localization.bytes
        ElseIf convFrom = Localization.kilobyte And convTo = Localization.word Then
            amount *= 1024
            Return amount & " " & Localization.words
        ElseIf convFrom = Localization.kilobyte And convTo = Localization.megabyte Then
            amount *= 0.0009765625
            Return amount & " " & Localization.megabytes
        ElseIf convFrom = Localization.kilobyte And convTo = Localization.gigabyte Then
            amount *= 9.5367431641E-07
            Return amount & " " & Localization.gigabytes
        ElseIf convFrom = Localization.kilobyte And convTo = Localization.terabyte Then
            amount *= 9.31322575E-10
            Return amount & " " & Localization.terabytes
        End If

        ' The larger factors in this block are written in E notation with about eleven significant
        ' digits, so results that use them are only that precise.
        If convFrom = Localization.megabyte And convTo = Localization.megabyte Then
            Return amount & " " & Localization.megabytes
        ElseIf convFrom = Localization.megabyte And convTo = Localization.bit Then
            ' 8.7960930223E+12 is 8192 * 1073741824 = 8796093022208 rounded, so 1 with megabyte to
            ' bit prints 8796093022300 instead of the exact product.
            amount *= 8.7960930223E+12
            Return amount & " " & Localization.bits
        ElseIf convFrom = Localization.megabyte And convTo = Localization.nibble Then
            amount *= 1.0995116278E+12
            Return amount & " " & Localization.nibbles
        ElseIf convFrom = Localization.megabyte And convTo = Localization.byte2 Then
            amount *= 1073741824
            Return amount & " " & Localization.bytes
        ElseIf convFrom = Localization.megabyte And convTo = Localization.word Then
            amount *= 1048576
            Return amount & " " & Localization.words
        ElseIf convFrom = Localization.megabyte And convTo = Localization.kilobyte Then
            amount *= 1024
            Return amount & " " & Localization.kilobytes
        ElseIf convFrom = Localization.megabyte And convTo = Localization.gigabyte Then
            amount *= 0.0009765625
            Return amount & " " & Localization.gigabytes
        ElseIf convFrom = Localization.megabyte And convTo = Localization.terabyte Then
            amount *= 9.53674316E-07
            Return amount & " " & Localization.terabytes
        End If

        ' Large inputs with the big factors here can go past Double range and print as infinity.
        ' No exception is raised, and hasError stays unset.
        If convFrom = Localization.gigabyte And convTo = Localization.gigabyte Then
            Return amount & " " & Localization.gigabytes
        ElseIf convFrom = Localization.gigabyte And convTo = Localization.bit Then
            ' 9.0071992548E+15 rounds 8192 * 1024^3 = 9007199254740992, so the last digits of
            ' large results are not exact.
            amount *= 9.0071992548E+15
            Return amount & " " & Localization.bits
        ElseIf convFrom = Localization.gigabyte And convTo = Localization.nibble Then
            amount *= 1.1258999068E+15
            Return amount & " " & Localization.nibbles
        ElseIf convFrom = Localization.gigabyte And convTo = Localization.byte2 Then
            amount *= 1.0995116278E+12
            Return amount & " " & Localization.bytes
        ElseIf convFrom = Localization.gigabyte And convTo = Localization.word Then
            amount *= 1073741824
            Return amount & " " & Localization.words
        ElseIf convFrom = Localization.gigabyte And convTo = Localization.kilobyte Then
            amount *= 1048576
            Return amount & " " & Localization.kilobytes
        ElseIf convFrom = Localization.gigabyte And convTo = Localization.megabyte Then
            amount *= 1024
            Return amount & " " & Localization.megabytes
        ElseIf convFrom = Localization.gigabyte And convTo = Localization.terabyte Then
            amount *= 0.0009765625
            Return amount & " " & Localization.terabytes
        End If

        ' This is the last source unit. If convFrom matched none of the eight blocks, control
        ' falls through to the empty-string return below.
        If convFrom = Localization.terabyte And convTo = Localization.terabyte Then
            Return amount & " " & Localization.terabytes
        ElseIf convFrom = Localization.terabyte And convTo = Localization.bit Then
            ' This literal keeps only nine significant digits, fewer than the factors in earlier
            ' blocks, so terabyte-to-bit results are the least precise.
            amount *= 9.22337204E+18
            Return amount & " " & Localization.bits
        ElseIf convFrom = Localization.terabyte And convTo = Localization.nibble Then
            amount *= 1.1529215E+18
            Return amount & " " & Localization.nibbles
        ElseIf convFrom = Localization.terabyte And convTo = Localization.byte2 Then
            amount *= 1.12589991E+15
            Return amount & " " & Localization.bytes
        ElseIf convFrom = Localization.terabyte And convTo = Localization.word Then
            ' 1099511627776 is written out in full and equals 1024^4 exactly, so this pair keeps
            ' full Double precision for ordinary amounts.
            amount *= 1099511627776
            Return amount & " " & Localization.words
        ElseIf convFrom = Localization.terabyte And convTo = Localization.kilobyte Then
            amount *= 1073741824
            Return amount & " " & Localization.kilobytes
        ElseIf convFrom = Localization.terabyte And convTo = Localization.megabyte Then
            amount *= 1048576
            Return amount & " " & Localization.megabytes
        ElseIf convFrom = Localization.terabyte And convTo = Localization.gigabyte Then
            amount *= 1024
            Return amount & " " & Localization.gigabytes
        End If
        
        ' Reached when either unit string matches none of the eight Localization names, such as an
        ' empty or unknown unit. The host then gets an empty result and hasError stays unset.
        Return String.Empty
        
    End Function

    ''' <summary>
    ''' Used as ConversionName in GetConversionInfo, so the host sees the same localized name in
    ''' both places.
    ''' </summary>
    Public ReadOnly Property Name As String Implements UCPluginBase.Interfaces.IBase.Name
        Get
            Return Localization.ComputerBase
        End Get
    End Property

    
    ''' <summary>
    ''' Builds a new ConvInfo on each call that describes this plugin to the host.
    ''' </summary>
    Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements UCPluginBase.Interfaces.IBase.GetConversionInfo
        Dim cInfo As New UCPluginBase.ConvInfo
        Dim infoString As String = Localization.General_Plugin_Info
        ' Common is always True for this plugin, because nothing here sets it otherwise.
        cInfo.Common = True
        cInfo.ConversionName = Name
        cInfo.Information = infoString
        ' ConvItems gets a fresh List copy of the unit names, so changing that list does not
        ' affect later GetConvertFromList results.
        cInfo.ConvItems = GetConvertFromList().ToList()
        ' The date comes from DateSource.GetDate at call time, not from a stored field, because
        ' the class keeps none.
        cInfo.DateAdded = DateSource.GetDate()
        Return cInfo
    End Function

    ''' <summary>
    ''' The order added here is the order the host receives, and the names must be the exact
    ''' Localization strings Convert compares against, or Convert returns an empty string.
    ''' </summary>
    Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
        Dim l As New List(Of String)
        l.Add(Localization.bit)
        l.Add(Localization.nibble)
        l.Add(Localization.byte2)
        l.Add(Localization.word)
        l.Add(Localization.kilobyte)
        l.Add(Localization.megabyte)
        l.Add(Localization.gigabyte)
        l.Add(Localization.terabyte)
        ' A new array is built on every call, so callers can change it without affecting other
        ' calls.
        Return l.ToArray
    End Function

    ''' <summary>
    ''' Reusing the source list means every name is also a valid target, which matches the full
    ''' 8-by-8 set of pairs that Convert handles.
    ''' </summary>
    Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
        Return GetConvertFromList()
    End Function

    Public Sub Initialize(ByRef e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IBase.Initialize
        'not used
    End Sub


    Public ReadOnly Property GetExtraInfo() As String Implements UCPluginBase.Interfaces.IBase.GetExtraInfo
        Get
            Return String.Empty
        End Get
    End Property


    Public ReadOnly Property OverrideDefaultValidation() As Boolean Implements UCPluginBase.Interfaces.IBase.OverrideDefaultValidation
        Get
            Return False
        End Get
    End Property

    Public Function PerformValidation(e As UCPluginBase.Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IBase.PerformValidation

    End Function

    ''' <summary>
    ''' Returns True as a constant, since nothing in this class can change it.
    ''' </summary>
    Public ReadOnly Property AllowsSave() As Boolean Implements UCPluginBase.Interfaces.IBase.AllowsSave
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultOpen() As Boolean Implements UCPluginBase.Interfaces.IBase.OverrideDefaultOpen
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultSave() As Boolean Implements UCPluginBase.Interfaces.IBase.OverrideDefaultSave
        Get
            Return False
        End Get
    End Property

    Public Sub BeforeSave(ByRef e As UCPluginBase.State, input As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IBase.BeforeSave

    End Sub

    Public Sub AfterOpen(e As UCPluginBase.State, input As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IBase.AfterOpen

    End Sub

    Public ReadOnly Property NeedsInternet() As Boolean Implements UCPluginBase.Interfaces.IBase.NeedsInternet
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing rather than an empty array, so any caller that loops over the result must
    ''' check for Nothing first.
    ''' </summary>
    Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IBase.DefineOtherArgs
        Return Nothing
    End Function

    Public ReadOnly Property DisableInvert As Boolean Implements UCPluginBase.Interfaces.IBase.DisableInvert
        Get
            Return False
        End Get
    End Property

    Public Sub DeInitialize(ByRef e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IBase.DeInitialize

    End Sub

    ''' <summary>
    ''' Returns False as a constant. An amount of 0 still converts normally in Convert, because 0
    ''' times any factor is 0.
    ''' </summary>
    Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements UCPluginBase.Interfaces.IBase.DisableZeroResultDialogue
        Get
            Return False
        End Get
    End Property
End Class
End Namespace
