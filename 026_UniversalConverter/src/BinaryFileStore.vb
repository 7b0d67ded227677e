Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO

#Region "Binary Serialization Class"
''' <summary>
''' Saves one object graph of type T to a file and reads it back with BinaryFormatter. Load adds the
''' nested binder so that only an allowed set of types can be created while the file is read.
''' </summary>
Public NotInheritable Class BinaryFileStore(Of T)

    ''' <summary>
    ''' FileMode.Create makes a new file or truncates an existing one before anything is written.
    ''' Using closes the stream even when Serialize throws.
    ''' </summary>
    Public Sub Save(fileName As String, value As T)
        Using stream As Stream = File.Open(fileName, FileMode.Create, FileAccess.Write)
            Dim formatter As New BinaryFormatter
            formatter.Serialize(stream, value)
        End Using
    End Sub
    ''' <summary>
    ''' File.Open sits outside the Try, so a missing or locked file throws before there is a stream
    ''' to dispose. FileShare.Read still lets other readers open the same file while it is being
    ''' loaded. If the binder rejects a type, the SerializationException reaches the caller after
    ''' the Finally block has disposed the stream.
    ''' </summary>
    Public Function Load(fileName As String) As T
        Dim value As T = Nothing
        Dim stream As Stream = File.Open(fileName, FileMode.Open, FileAccess.Read, FileShare.Read)
        Try
            Dim formatter As New BinaryFormatter
            ' The binder must be set before Deserialize runs, because the formatter asks it to
            ' resolve each type name the stream carries, not only the root's. A binder set after
            ' reading has started would have no effect on types already built.
            formatter.Binder = New StoredTypeBinder()
            ' If the root of the stored graph is not a T, CType throws InvalidCastException, and
            ' the default Nothing above is not returned.
            value = CType(formatter.Deserialize(stream), T)
        Finally
            If (Not stream Is Nothing) Then
                CType(stream, IDisposable).Dispose()
            End If
        End Try
        Return value
    End Function

    ''' <summary>
    ''' Builds only the types that the program's own files hold (the stored object, its conversions, their state, version
    ''' and font), so a file from elsewhere cannot have any other type made while it is read.
    ''' </summary>
    Private NotInheritable Class StoredTypeBinder
        Inherits System.Runtime.Serialization.SerializationBinder
        ''' <summary>
        ''' Holds the exact types a stored file may contain. Array.IndexOf matches by type identity,
        ''' so a subclass of one of these is accepted only through the IConversion test below. The
        ''' binder is nested in a generic class, so each BinaryFileStore(Of X) has its own copy of
        ''' this array with its own T.
        ''' </summary>
        Private Shared ReadOnly StoredTypes As Type() = {GetType(T), GetType(UCPluginBase.State), GetType(Version), GetType(System.Drawing.Font), GetType(System.Drawing.FontStyle), GetType(System.Drawing.GraphicsUnit)}
        Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
            ' Joins the type and assembly names into an assembly-qualified name. Because
            ' throwOnError is False, a name that cannot be resolved yields Nothing instead of an
            ' exception.
            Dim storedType As Type = Type.GetType(typeName & ", " & assemblyName, False)
            ' A type is accepted if it appears in StoredTypes or if it implements or derives from
            ' IConversion. Anything else, including a name that did not resolve, stops the whole
            ' load with the type name as the message.
            If storedType Is Nothing OrElse Not (Array.IndexOf(StoredTypes, storedType) >= 0 OrElse GetType(UCPluginBase.Interfaces.IConversion).IsAssignableFrom(storedType)) Then
                Throw New System.Runtime.Serialization.SerializationException(typeName)
            End If
            Return storedType
        End Function
    End Class

End Class
#End Region

''' <summary>
''' Bundles a converter, source, target, tag and optional argument array into one value. Copying the
''' structure copies only the references, so copies share the same argument array and objects.
''' </summary>
Public Structure ConversionRequest
    Private _converter As UCPluginBase.Interfaces.IConversion
    Private _source As Object
    Private _target As Object
    Private _tag As Object
    Private _arguments As Object()
    ''' <summary>
    ''' arguments defaults to Nothing. Each field is set through its setter, and the setters only
    ''' assign the value.
    ''' </summary>
    Public Sub New(converter As UCPluginBase.Interfaces.IConversion, source As Object, target As Object, tag As Object, Optional arguments As Object() = Nothing)
        SetConverter(converter)
        SetSource(source)
        SetTarget(target)
        SetTag(tag)
        SetArguments(arguments)
    End Sub
    Public Function GetConverter() As UCPluginBase.Interfaces.IConversion
        Return _converter
    End Function
    Public Sub SetConverter(converter As UCPluginBase.Interfaces.IConversion)
        _converter = converter
    End Sub
    Public Function GetSource() As Object
        Return _source
    End Function
    Public Sub SetSource(source As Object)
        _source = source
    End Sub
    Public Function GetTarget() As Object
        Return _target
    End Function
    Public Sub SetTarget(target As Object)
        _target = target
    End Sub
    ''' <summary>
    ''' Gives the same object as GetTarget under a property name.
    ''' </summary>
    Public ReadOnly Property TargetUnit As Object
        Get
            Return GetTarget()
        End Get
    End Property
    Public Function GetTag() As Object
        Return _tag
    End Function
    Public Sub SetTag(tag As Object)
        _tag = tag
    End Sub
    Public Function GetArguments() As Object()
        Return _arguments
    End Function
    Public Sub SetArguments(arguments As Object())
        _arguments = arguments
    End Sub
    ''' <summary>
    ''' The converter must be the same instance (IsNot tests reference identity). Target, tag and
    ''' source use VB's late-bound Object comparison, which compares runtime values, so boxed 2 and
    ''' 2.0 count as equal. Two Nothing values also compare equal. Arguments are compared element by
    ''' element, so two separate arrays {1, "m"} and {1, "m"} are equal, and Nothing equals Nothing.
    ''' All five checks run even after one has already failed.
    ''' </summary>
    Public Shared Operator =(left As ConversionRequest, right As ConversionRequest) As Boolean
        Dim result As Boolean = True
        If left.GetConverter() IsNot right.GetConverter() Then
            result = False
        End If
        If left.GetTarget() <> right.GetTarget() Then
            result = False
        End If
        If left.GetTag() <> right.GetTag() Then
            result = False
        End If
        If left.GetSource() <> right.GetSource() Then
            result = False
        End If
        If Not StructuralComparisons.StructuralEqualityComparer.Equals(left.GetArguments(), right.GetArguments()) Then
            result = False
        End If
        Return result
    End Operator
    ''' <summary>
    ''' Runs the same five checks as = and returns True as soon as any one of them finds a
    ''' difference. It therefore gives the opposite answer of = for the same pair.
    ''' </summary>
    Public Shared Operator <>(left As ConversionRequest, right As ConversionRequest) As Boolean
        Dim result As Boolean = False
        If left.GetConverter() IsNot right.GetConverter() Then
            result = True
        End If
        If left.GetTarget() <> right.GetTarget() Then
            result = True
        End If
        If left.GetTag() <> right.GetTag() Then
            result = True
        End If
        If left.GetSource() <> right.GetSource() Then
            result = True
        End If
        If Not StructuralComparisons.StructuralEqualityComparer.Equals(left.GetArguments(), right.GetArguments()) Then
            result = True
        End If
        Return result
    End Operator
End Structure

#Region "State object"
''' <summary>
''' Keeps two State snapshots. The first is the baseline recorded by Store, and the second is
''' rebuilt from the main screen each time HasChanges is read. IsDifferent compares the two.
''' </summary>
Public NotInheritable Class StatePair

    Private firstState As UCPluginBase.State
    Private secondState As UCPluginBase.State

    Public Sub SetSecondState(state As UCPluginBase.State)
        secondState = state
    End Sub
    Public Sub SetFirstState(state As UCPluginBase.State)
        firstState = state
    End Sub
    Public Function IsDifferent() As Boolean
        ' If either snapshot is missing, no difference is reported. Before Store has been called,
        ' or after Clear or ResetFirstState, HasChanges is therefore False whatever the screen
        ' shows.
        If firstState = Nothing OrElse secondState = Nothing Then
            Return False
        Else
            Return firstState <> secondState
        End If
    End Function
    ''' <summary>
    ''' Clears only the baseline. The last screen snapshot stays in place until the next read of
    ''' HasChanges overwrites it.
    ''' </summary>
    Public Sub ResetFirstState()
        firstState = Nothing
    End Sub
    Public Function GetFirstState() As UCPluginBase.State
        Return firstState
    End Function
    Public Function GetSecondState() As UCPluginBase.State
        Return secondState
    End Function
    ''' <summary>
    ''' Keeps the state last selected, opened or saved, against which the main screen is compared.
    ''' </summary>
    Public Sub Store(state As UCPluginBase.State)
        SetFirstState(state)
    End Sub
    ''' <summary>
    ''' Clears both snapshots. Reset does the same thing through this method.
    ''' </summary>
    Public Sub Clear()
        ResetFirstState()
        secondState = Nothing
    End Sub
    Public Sub Reset()
        Clear()
    End Sub
    ''' <summary>
    ''' Whether the main screen's value, units or conversion differ from the state kept by Store.
    ''' </summary>
    Public ReadOnly Property HasChanges As Boolean
        Get
            ' Reading this property has a side effect: each read replaces the second snapshot with
            ' a fresh one built from the editor text, the selected items of choice box 2 and then
            ' choice box 1 (in that argument order), and the current conversion from DateSource.
            ' My.Forms creates the default frmMainScreen instance if one does not exist yet.
            With My.Forms.frmMainScreen
                SetSecondState(New UCPluginBase.State(.GetButtonEditor1().Text, .GetChoiceBox2().SelectedItem, .GetChoiceBox1().SelectedItem, DateSource.GetConversion(), Nothing))
            End With
            Return IsDifferent()
        End Get
    End Property

End Class
#End Region

#Region "Translate"
''' <summary>
''' Holds the language list with its string tables, sends a text to a web service for translation,
''' and detects the language of a text through the TService client library.
''' </summary>
Public NotInheritable Class Translator

    ''' <summary>
    ''' The enum has 51 members, numbered 0 to 50 in this order. GetInterfaceStrings and
    ''' GetLanguageCodes each return 51 entries, one per member.
    ''' </summary>
    Public Enum Language
        Afrikaans
        Albanian
        Arabic
        Belarusian
        Bulgarian
        Catalan
        Chinese
        Croatian
        Czech
        Danish
        Dutch
        English
        Estonian
        Filipino
        Finnish
        French
        Galician
        German
        Greek
        Hebrew
        Hindi
        Hungarian
        Icelandic
        Indonesian
        Irish
        Italian
        Japanese
        Korean
        Latvian
        Lithuanian
        Macedonian
        Malay
        Maltese
        Norwegian
        Persian
        Polish
        Portuguese
        Romanian
        Russian
        Serbian
        Slovak
        Slovenian
        Spanish
        Swahili
        Swedish
        Thai
        Turkish
        Ukrainian
        Vietnamese
        Welsh
        Yiddish
    End Enum
    ''' <summary>
    ''' Builds a new list on each call, with 51 entries read from StringTable in a fixed order.
    ''' Callers get their own list and can change it without affecting later calls.
    ''' </summary>
    Public Function GetInterfaceStrings() As List(Of String)
        Dim items As New List(Of String)
        items.Add(StringTable.ns(-1266320509))
        items.Add(StringTable.ns(-1266320781))
        items.Add(StringTable.ns(-1266320798))
        items.Add(StringTable.ns(-1266320801))
        items.Add(StringTable.ns(-1266320820))
        items.Add(StringTable.ns(-1266320836))
        items.Add(StringTable.ns(-1266320850))
        items.Add(StringTable.ns(-1266320872))
        items.Add(StringTable.ns(-1266320885))
        items.Add(StringTable.ns(-1266320889))
        items.Add(StringTable.ns(-1266320656))
        items.Add(StringTable.ns(-1266320660))
        items.Add(StringTable.ns(-1266320674))
        items.Add(StringTable.ns(-1266320695))
        items.Add(StringTable.ns(-1266320712))
        items.Add(StringTable.ns(-1266320726))
        items.Add(StringTable.ns(-1266320729))
        items.Add(StringTable.ns(-1266320746))
        items.Add(StringTable.ns(-1266320765))
        items.Add(StringTable.ns(-1266321025))
        items.Add(StringTable.ns(-1266321048))
        items.Add(StringTable.ns(-1266321052))
        items.Add(StringTable.ns(-1266321068))
        items.Add(StringTable.ns(-1266321084))
        items.Add(StringTable.ns(-1266321099))
        items.Add(StringTable.ns(-1266321119))
        items.Add(StringTable.ns(-1266321133))
        items.Add(StringTable.ns(-1266321150))
        items.Add(StringTable.ns(-1266320897))
        items.Add(StringTable.ns(-1266320919))
        items.Add(StringTable.ns(-1266320930))
        items.Add(StringTable.ns(-1266320945))
        items.Add(StringTable.ns(-1266320965))
        items.Add(StringTable.ns(-1266320971))
        items.Add(StringTable.ns(-1266320987))
        items.Add(StringTable.ns(-1266321001))
        items.Add(StringTable.ns(-1266321024))
        items.Add(StringTable.ns(-1266321295))
        items.Add(StringTable.ns(-1266321312))
        items.Add(StringTable.ns(-1266321326))
        items.Add(StringTable.ns(-1266321332))
        items.Add(StringTable.ns(-1266321351))
        items.Add(StringTable.ns(-1266321367))
        items.Add(StringTable.ns(-1266321381))
        items.Add(StringTable.ns(-1266321387))
        items.Add(StringTable.ns(-1266321401))
        items.Add(StringTable.ns(-1266321166))
        items.Add(StringTable.ns(-1266321172))
        items.Add(StringTable.ns(-1266321188))
        items.Add(StringTable.ns(-1266321203))
        items.Add(StringTable.ns(-1266321223))
        Return items
    End Function
    ''' <summary>
    ''' Builds a new list of 51 entries on each call. For every language except Chinese, the entry
    ''' at the member's enum position is the same StringTable entry that GetLanguageCode returns for
    ''' it. For Chinese the two read different entries.
    ''' </summary>
    Public Function GetLanguageCodes() As List(Of String)
        Dim items As New List(Of String)
        items.Add(StringTable.ns(-1266321237))
        items.Add(StringTable.ns(-1266321248))
        items.Add(StringTable.ns(-1266321255))
        items.Add(StringTable.ns(-1266321258))
        items.Add(StringTable.ns(-1266321265))
        items.Add(StringTable.ns(-1266321276))
        items.Add(StringTable.ns(-1266325635))
        items.Add(StringTable.ns(-1266325655))
        items.Add(StringTable.ns(-1266325658))
        items.Add(StringTable.ns(-1266325665))
        items.Add(StringTable.ns(-1266325676))
        items.Add(StringTable.ns(-1266325683))
        items.Add(StringTable.ns(-1266325702))
        items.Add(StringTable.ns(-1266325709))
        items.Add(StringTable.ns(-1266325720))
        items.Add(StringTable.ns(-1266325727))
        items.Add(StringTable.ns(-1266325730))
        items.Add(StringTable.ns(-1266325737))
        items.Add(StringTable.ns(-1266325748))
        items.Add(StringTable.ns(-1266325755))
        items.Add(StringTable.ns(-1266325518))
        items.Add(StringTable.ns(-1266325525))
        items.Add(StringTable.ns(-1266325536))
        items.Add(StringTable.ns(-1266325543))
        items.Add(StringTable.ns(-1266325546))
        items.Add(StringTable.ns(-1266325553))
        items.Add(StringTable.ns(-1266325564))
        items.Add(StringTable.ns(-1266325571))
        items.Add(StringTable.ns(-1266325590))
        items.Add(StringTable.ns(-1266325597))
        items.Add(StringTable.ns(-1266325608))
        items.Add(StringTable.ns(-1266325615))
        items.Add(StringTable.ns(-1266325618))
        items.Add(StringTable.ns(-1266325625))
        items.Add(StringTable.ns(-1266325892))
        items.Add(StringTable.ns(-1266325899))
        items.Add(StringTable.ns(-1266325918))
        items.Add(StringTable.ns(-1266325925))
        items.Add(StringTable.ns(-1266325936))
        items.Add(StringTable.ns(-1266325943))
        items.Add(StringTable.ns(-1266325946))
        items.Add(StringTable.ns(-1266325953))
        items.Add(StringTable.ns(-1266325964))
        items.Add(StringTable.ns(-1266325971))
        items.Add(StringTable.ns(-1266325990))
        items.Add(StringTable.ns(-1266325997))
        items.Add(StringTable.ns(-1266326008))
        items.Add(StringTable.ns(-1266326015))
        items.Add(StringTable.ns(-1266325762))
        items.Add(StringTable.ns(-1266325769))
        items.Add(StringTable.ns(-1266325780))
        Return items
    End Function

    ''' <summary>
    ''' If both languages are the same, or the text is Nothing or empty, the text comes back
    ''' unchanged with no request made. Otherwise one HTTP request is sent, and the code reads the
    ''' whole response. Nothing here catches errors, so network failures from GetResponse reach the
    ''' caller.
    ''' </summary>
    Public Function Translate(text As String, fromLanguage As Language, toLanguage As Language) As String
        If fromLanguage = toLanguage Then Return text
        If String.IsNullOrEmpty(text) Then Return text
        Dim sourceCode As String = GetLanguageCode(fromLanguage)
        Dim targetCode As String = GetLanguageCode(toLanguage)
        ' The URL is eight pieces joined in order: table prefix, source code, table piece, escaped
        ' text, table piece, source code, table piece, target code. After EscapeDataString, one
        ' more table-defined replacement is applied to the escaped text.
        Dim request As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create(String.Concat(New String() {StringTable.ns(-1266325787), sourceCode, StringTable.ns(-1266325845), System.Uri.EscapeDataString(text).Replace(StringTable.ns(-1266325861), StringTable.ns(-1266325869)), StringTable.ns(-1266325877), sourceCode, StringTable.ns(-1266326150), targetCode})), System.Net.HttpWebRequest)
        Dim responseText As String
        Using response As System.Net.HttpWebResponse = CType(request.GetResponse(), System.Net.HttpWebResponse)
            Using reader As New System.IO.StreamReader(response.GetResponseStream())
                responseText = reader.ReadToEnd()
            End Using
        End Using
        ' Extraction example: with start marker S and end marker E, a response "x S hi E y" gives
        ' fragment "S hi E y". That is cut to "S hi " before E, and removing S leaves " hi ". If S
        ' is absent, IndexOf gives -1 and Substring throws ArgumentOutOfRangeException. If E is
        ' absent, the second Substring throws the same way.
        Dim startIndex As Integer = responseText.IndexOf(StringTable.ns(-1266326159))
        Dim fragment As String = responseText.Substring(startIndex)
        Dim endIndex As Integer = fragment.IndexOf(StringTable.ns(-1266326184))
        Dim result As String = fragment.Substring(0, endIndex)
        Return result.Replace(StringTable.ns(-1266326159), String.Empty)
    End Function
    ''' <summary>
    ''' Maps each enum member to its StringTable code. A value outside the enum, such as CType(99,
    ''' Language), matches no case and yields String.Empty, which Translate would then put into the
    ''' URL unchanged.
    ''' </summary>
    Public Function GetLanguageCode(lang As Language) As String
        Select Case lang
            Case Language.Afrikaans : Return StringTable.ns(-1266321237)
            Case Language.Albanian : Return StringTable.ns(-1266321248)
            Case Language.Arabic : Return StringTable.ns(-1266321255)
            Case Language.Belarusian : Return StringTable.ns(-1266321258)
            Case Language.Bulgarian : Return StringTable.ns(-1266321265)
            Case Language.Catalan : Return StringTable.ns(-1266321276)
            Case Language.Chinese : Return StringTable.ns(-1266326185)
            Case Language.Croatian : Return StringTable.ns(-1266325655)
            Case Language.Czech : Return StringTable.ns(-1266325658)
            Case Language.Danish : Return StringTable.ns(-1266325665)
            Case Language.Dutch : Return StringTable.ns(-1266325676)
            Case Language.English : Return StringTable.ns(-1266325683)
            Case Language.Estonian : Return StringTable.ns(-1266325702)
            Case Language.Filipino : Return StringTable.ns(-1266325709)
            Case Language.Finnish : Return StringTable.ns(-1266325720)
            Case Language.French : Return StringTable.ns(-1266325727)
            Case Language.Galician : Return StringTable.ns(-1266325730)
            Case Language.German : Return StringTable.ns(-1266325737)
            Case Language.Greek : Return StringTable.ns(-1266325748)
            Case Language.Hebrew : Return StringTable.ns(-1266325755)
            Case Language.Hindi : Return StringTable.ns(-1266325518)
            Case Language.Hungarian : Return StringTable.ns(-1266325525)
            Case Language.Icelandic : Return StringTable.ns(-1266325536)
            Case Language.Indonesian : Return StringTable.ns(-1266325543)
            Case Language.Irish : Return StringTable.ns(-1266325546)
            Case Language.Italian : Return StringTable.ns(-1266325553)
            Case Language.Japanese : Return StringTable.ns(-1266325564)
            Case Language.Korean : Return StringTable.ns(-1266325571)
            Case Language.Latvian : Return StringTable.ns(-1266325590)
            Case Language.Lithuanian : Return StringTable.ns(-1266325597)
            Case Language.Macedonian : Return StringTable.ns(-1266325608)
            Case Language.Malay : Return StringTable.ns(-1266325615)
            Case Language.Maltese : Return StringTable.ns(-1266325618)
            Case Language.Norwegian : Return StringTable.ns(-1266325625)
            Case Language.Persian : Return StringTable.ns(-1266325892)
            Case Language.Polish : Return StringTable.ns(-1266325899)
            Case Language.Portuguese : Return StringTable.ns(-1266325918)
            Case Language.Romanian : Return StringTable.ns(-1266325925)
            Case Language.Russian : Return StringTable.ns(-1266325936)
            Case Language.Serbian : Return StringTable.ns(-1266325943)
            Case Language.Slovak : Return StringTable.ns(-1266325946)
            Case Language.Slovenian : Return StringTable.ns(-1266325953)
            Case Language.Spanish : Return StringTable.ns(-1266325964)
            Case Language.Swahili : Return StringTable.ns(-1266325971)
            Case Language.Swedish : Return StringTable.ns(-1266325990)
            Case Language.Thai : Return StringTable.ns(-1266325997)
            Case Language.Turkish : Return StringTable.ns(-1266326008)
            Case Language.Ukrainian : Return StringTable.ns(-1266326015)
            Case Language.Vietnamese : Return StringTable.ns(-1266325762)
            Case Language.Welsh : Return StringTable.ns(-1266325769)
            Case Language.Yiddish : Return StringTable.ns(-1266325780)
        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' Returns String.Empty if the client cannot be created or Detect throws for any reason.
    ''' Otherwise it looks up the detected code among the library's translatable languages and
    ''' returns that language's Name. If no entry has that Value, the raw detected code is returned
    ''' as is.
    ''' </summary>
    Public Function DetectLanguage(text As String) As String
        Dim detected As String = String.Empty
        Try
            Dim client As New TService.Google.API.Translate.TranslateClient(StringTable.ns(-1266326196))
            Dim input As String = text
            Dim isReliable As Boolean = True
            Dim confidence As Double = 100.0
            detected = client.Detect(input, isReliable, confidence)
        Catch ex As Exception
            Return String.Empty
        End Try
        ' Returns the Name of the first candidate whose Value equals the detected code exactly.
        ' The comparison is a case-sensitive string equality.
        For Each candidate As TService.Google.API.Translate.Language In TService.Google.API.Translate.Language.TranslatableCollection
            If candidate.Value = detected Then
                Return candidate.Name
            End If
        Next
        Return detected
    End Function

End Class
#End Region
