Imports Microsoft.Win32

''' <summary>
''' Represents the holder of associations.
''' </summary>
Partial Public NotInheritable Class AssociationList

    ''' <summary>
    ''' Holds the text built by <see cref="ToString"/>.
    ''' </summary>
    Private rawdata As Text.StringBuilder = New Text.StringBuilder

    ''' <summary>
    ''' The stored entries.
    ''' </summary>
    Private vals As New List(Of String)

    ''' <summary>
    ''' Initializes a new instance of the <see cref="AssociationList"/> class.
    ''' </summary>
    Public Sub New()
        rawdata = New Text.StringBuilder
    End Sub

    ''' <summary>
    ''' Returns the current view mode.
    ''' </summary>
    ''' <returns>The current view mode.</returns>
    Public Function GetTarget() As ViewMode
        ' The view mode lives in SharedState, not in this instance, so every list reads and writes
        ' the same value.
        Return SharedState.CurrentViewMode
    End Function

    ''' <summary>
    ''' Sets the view mode.
    ''' </summary>
    ''' <param name="mode">The view mode.</param>
    Public Sub SetTarget(ByVal mode As ViewMode)
        ' This changes the view mode seen by all instances, not only this one.
        SharedState.CurrentViewMode = mode
    End Sub

    ''' <summary>
    ''' Returns the count of entries inside the instance.
    ''' </summary>
    ''' <returns>A <see cref="System.Int32"/> value, indicating the count of the entries.</returns>
    Public Function CountEntries() As Integer
        Return vals.Count
    End Function

    ''' <summary>
    ''' Adds a new <see cref="Association"/> to the instance.
    ''' </summary>
    ''' <param name="classname">The association to add.</param>
    Public Sub AddItem(ByVal classname As Association)
        ' Entries are stored as KeyHelper.ToKey text. ContainsItem, RemoveItem and IndexOfItem
        ' convert the same way, so they find it.
        vals.Add(KeyHelper.ToKey(classname))
    End Sub

    ''' <summary>
    ''' Adds a list of <see cref="Association"/>s to the instance.
    ''' </summary>
    ''' <param name="classnames">A list of <see cref="Association"/>s to be added to the instance.</param>
    Public Sub AddItems(ByVal classnames As Association())
        For Each classname In classnames
            vals.Add(KeyHelper.ToKey(classname))
        Next
    End Sub

    ''' <summary>
    ''' Adds a new entry for a class name found in the registry.
    ''' </summary>
    ''' <param name="classname">The class name (typically a file extension).</param>
    ''' <param name="addWildcard">Determines whether a wildcard is appended to the registry value.</param>
    Public Sub AddPattern(ByVal classname As String, ByVal addWildcard As Boolean)
        ' The lookup always uses the prefixed form, so callers may pass the class name with or
        ' without the prefix.
        classname = If(classname.StartsWith(StringTable.GetString(-1266326513)), classname, StringTable.GetString(-1266326513) & classname)
        Dim ext As String = String.Empty
        ' Any registry failure counts as "no value", and the method then adds nothing instead of
        ' throwing.
        Try
            ext = FindRegistryValue(classname)
        Catch ex As Exception
            ext = String.Empty
        End Try
        If String.IsNullOrEmpty(ext) Then
            Return
        End If
        If addWildcard Then
            ext = If(ext.EndsWith(StringTable.GetString(-1266389930)), ext, ext & StringTable.GetString(-1266389930))
        End If
        ' Trim only removes characters at the ends; for example " .txt*" becomes "txt".
        Dim classnameStripped As String = classname.Trim(" "c, "."c, "*"c)
        ' Layout is the registry value, a separator, the stripped name, a second separator and the
        ' stripped name again. RemovePattern and ContainsPattern must build exactly this text,
        ' because List lookups compare whole strings.
        Dim val As String = ext.Trim() & StringTable.GetString(-1266389938) & classnameStripped & StringTable.GetString(-1266389947) & classnameStripped
        ' Duplicates are not checked. Adding the same pattern twice stores two entries, and
        ' List.Remove takes out only the first one.
        vals.Add(val)
    End Sub

    ''' <summary>
    ''' Adds a new entry made of a class name and its description.
    ''' </summary>
    ''' <param name="classname">The class name of the entry.</param>
    ''' <param name="classdesc">The detailed description of the extension.</param>
    Public Sub AddKeyedEntry(ByVal classname As String, ByVal classdesc As String)
        ' With VB string comparison, Nothing equals String.Empty, so a Nothing class name or
        ' description also adds nothing.
        If classname <> String.Empty Then
            If classdesc = String.Empty Then
                Return
            End If

            Dim classnameStripped As String = classdesc.Trim(" "c, "."c, "*"c)
            ' The description, not the class name, fills both name slots. ContainsKeyedEntry and
            ' RemoveKeyedEntry must build the same text for a match.
            Dim val As String = classname.Trim() & StringTable.GetString(-1266389938) & classnameStripped & StringTable.GetString(-1266389947) & classnameStripped
            vals.Add(val)
        End If
    End Sub

    ''' <summary>
    ''' Adds the raw text of a <see cref="FormatGroup"/> to the instance.
    ''' </summary>
    ''' <param name="classname">The <see cref="FormatGroup"/> to be added.</param>
    Public Sub AddFromSource(ByVal classname As FormatGroup)
        ' The raw text is stored without the layout AddPattern builds, so pattern lookups match it
        ' only if its text happens to be identical.
        vals.Add(classname.GetRawString())
    End Sub

    ''' <summary>
    ''' Removes an <see cref="Association"/> from the instance.
    ''' </summary>
    ''' <param name="info">The <see cref="Association"/> to be removed.</param>
    Public Sub RemoveItem(ByVal info As Association)
        If ContainsItem(info) Then
            vals.Remove(KeyHelper.ToKey(info))
        End If
    End Sub

    ''' <summary>
    ''' Removes the entry for a class name found in the registry.
    ''' </summary>
    ''' <param name="classname">The class name (typically a file extension).</param>
    Public Sub RemovePattern(ByVal classname As String)
        classname = If(classname.StartsWith(StringTable.GetString(-1266326513)), classname, StringTable.GetString(-1266326513) & classname)
        Dim ext As String = String.Empty
        Try
            ext = FindRegistryValue(classname)
        Catch ex As Exception
            ext = String.Empty
        End Try

        If String.IsNullOrEmpty(ext) Then
            Return
        End If

        ' Entries match whether or not their value part ends with the wildcard suffix.
        Dim wildext As String = If(ext.EndsWith(StringTable.GetString(-1266389930)), ext, ext & StringTable.GetString(-1266389930))
        Dim extStripped As String = If(ext.EndsWith(StringTable.GetString(-1266389930)), ext.Substring(0, ext.Length - 1), ext)
        Dim valOfInterest As String = String.Empty
        Dim classnameStripped As String = classname.Trim(" "c, "."c, "*"c)
        Dim val1 As String = wildext.Trim() & StringTable.GetString(-1266389938) & classnameStripped & StringTable.GetString(-1266389947) & classnameStripped
        Dim val2 As String = extStripped.Trim() & StringTable.GetString(-1266389938) & classnameStripped & StringTable.GetString(-1266389947) & classnameStripped
        If vals.Contains(val1) Then
            vals.Remove(val1)
        ElseIf vals.Contains(val2) Then
            vals.Remove(val2)
        End If
    End Sub

    ''' <summary>
    ''' Removes an entry made of a class name and its description.
    ''' </summary>
    ''' <param name="classname">The class name of the entry.</param>
    ''' <param name="classdesc">The detailed description of the extension.</param>
    Public Sub RemoveKeyedEntry(ByVal classname As String, ByVal classdesc As String)
        If classname <> String.Empty Then
            If classdesc = String.Empty Then
                Return
            End If

            Dim classnameStripped As String = classdesc.Trim(" "c, "."c, "*"c)
            Dim val As String = classname.Trim() & StringTable.GetString(-1266389938) & classnameStripped & StringTable.GetString(-1266389947) & classnameStripped
            ' The description is trimmed again inside ContainsKeyedEntry. Trim gives the same
            ' result on an already trimmed string, so the checked text equals val.
            If ContainsKeyedEntry(classname.Trim(), classnameStripped) Then
                vals.Remove(val)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes a list of <see cref="Association"/>s from the instance.
    ''' </summary>
    ''' <param name="classname">The <see cref="Association"/>s to be removed.</param>
    Public Sub RemoveItems(ByVal classname As Association())
        For Each info In classname
            If ContainsItem(info) Then
                vals.Remove(KeyHelper.ToKey(info))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears all the information inside the instance.
    ''' </summary>
    Public Sub Reset()
        vals.Clear()
        vals = New List(Of String)
        rawdata = New Text.StringBuilder()
    End Sub

    ''' <summary>
    ''' Determines whether an <see cref="Association"/> exists in the instance.
    ''' </summary>
    ''' <param name="info">The <see cref="Association"/> to check for.</param>
    ''' <returns>True if the given <see cref="Association"/> exists; False if otherwise.</returns>
    Public Function ContainsItem(ByVal info As Association) As Boolean
        Return vals.Contains(KeyHelper.ToKey(info))
    End Function

    ''' <summary>
    ''' Determines whether an entry made of a class name and its description exists in the instance.
    ''' </summary>
    ''' <param name="classname">The class name of the entry to check for.</param>
    ''' <param name="classdesc">The detailed description of the class name.</param>
    ''' <returns>True if the entry exists; False if otherwise.</returns>
    Public Function ContainsKeyedEntry(ByVal classname As String, ByVal classdesc As String) As Boolean
        If classname = String.Empty OrElse classdesc = String.Empty Then
            Return False
        End If

        Dim classnameStripped As String = classdesc.Trim(" "c, "."c, "*"c)
        Dim val As String = classname.Trim() & StringTable.GetString(-1266389938) & classnameStripped & StringTable.GetString(-1266389947) & classnameStripped
        Return vals.Contains(val)
    End Function

    ''' <summary>
    ''' Determines whether an entry for a given class name (typically a file extension) exists in the instance.
    ''' </summary>
    ''' <param name="classname">The class name to check for.</param>
    ''' <returns>True if an entry for the class name exists; False if otherwise.</returns>
    Public Function ContainsPattern(ByVal classname As String) As Boolean
        classname = If(classname.StartsWith(StringTable.GetString(-1266326513)), classname, StringTable.GetString(-1266326513) & classname)
        Dim ext As String = String.Empty
        ' A registry failure or missing value makes the result False.
        Try
            ext = FindRegistryValue(classname)
        Catch ex As Exception
            ext = String.Empty
        End Try

        If String.IsNullOrEmpty(ext) Then
            Return False
        End If

        ' Entries match whether or not their value part ends with the wildcard suffix.
        Dim wildext As String = If(ext.EndsWith(StringTable.GetString(-1266389930)), ext, ext & StringTable.GetString(-1266389930))
        Dim extStripped As String = If(ext.EndsWith(StringTable.GetString(-1266389930)), ext.Substring(0, ext.Length - 1), ext)
        Dim valOfInterest As String = String.Empty
        Dim classnameStripped As String = classname.Trim(" "c, "."c, "*"c)
        Dim val1 As String = wildext.Trim() & StringTable.GetString(-1266389938) & classnameStripped & StringTable.GetString(-1266389947) & classnameStripped
        Dim val2 As String = extStripped.Trim() & StringTable.GetString(-1266389938) & classnameStripped & StringTable.GetString(-1266389947) & classnameStripped
        If vals.Contains(val1) Then
            Return True
        ElseIf vals.Contains(val2) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns the string version of the instance.
    ''' </summary>
    ''' <returns>A <see cref="System.String"/> value, which is the string version of the instance.</returns>
    Public Overrides Function ToString() As String
        ' A new builder on each call keeps repeated calls from piling up text.
        rawdata = New Text.StringBuilder()
        For Each val As String In vals
            ' Spaces and "|" at each entry's ends are removed before the separator is appended.
            rawdata.Append(val.Trim(" "c, "|"c) & StringTable.GetString(-1266389968))
        Next
        ' The final Trim strips spaces and "|" from both ends of the whole text. An empty list
        ' gives an empty string.
        Return rawdata.ToString.Trim(" "c, "|"c)
    End Function

    ''' <summary>
    ''' Returns the value part of the given <see cref="Association"/>.
    ''' </summary>
    ''' <param name="componentno">The component of interest.</param>
    ''' <param name="hasWildcards">Determines whether the data has wildcards.</param>
    ''' <returns>A <see cref="System.String"/> value, or Nothing if the entry has no value part.</returns>
    Public Function ExtractValue(ByVal componentno As Association, ByVal hasWildcards As Boolean) As String
        Dim val As String = KeyHelper.ToKey(componentno)
        ' The value part is the second field when splitting on "|"; for example "a|b|c" gives "b".
        ' Text with no "|" gives Nothing.
        Dim mySplit() As String = val.Split(New Char() {"|"c})
        If mySplit.Length < 2 Then
            Return Nothing
        End If
        val = mySplit(1)
        If Not hasWildcards Then
            ' Without wildcards, dots and asterisks are trimmed from both ends, so "*.txt*" gives
            ' "txt". With wildcards only asterisks go, giving ".txt".
            Return val.Trim("."c, "*"c)
        Else
            Return val.Trim("*"c)
        End If
    End Function

    ''' <summary>
    ''' Returns the value part of the given entry text.
    ''' </summary>
    ''' <param name="componentno">The entry text of interest.</param>
    ''' <param name="hasWildcards">Determines whether the data has wildcards.</param>
    ''' <returns>A <see cref="System.String"/> value, or Nothing if the entry has no value part.</returns>
    Public Function ExtractValueFromText(ByVal componentno As String, ByVal hasWildcards As Boolean) As String
        Dim val As String = componentno
        Dim mySplit() As String = val.Split(New Char() {"|"c})
        If mySplit.Length < 2 Then
            Return Nothing
        End If
        val = mySplit(1)
        If Not hasWildcards Then
            Return val.Trim("."c, "*"c)
        Else
            Return val.Trim("*"c)
        End If
    End Function

    ''' <summary>
    ''' Returns the key part of the given <see cref="Association"/>.
    ''' </summary>
    ''' <param name="componentno">The component of interest.</param>
    ''' <returns>A <see cref="System.String"/> value, or Nothing if the entry cannot be split.</returns>
    Public Function ExtractKey(ByVal componentno As Association) As String
        Dim val As String = KeyHelper.ToKey(componentno)
        ' This splits on the whole separator string, unlike ExtractValue, which splits on "|".
        ' With StringSplitOptions.None an entry that starts with the separator returns an empty
        ' key, not Nothing.
        Dim mySplit() As String = val.Split(New String() {StringTable.GetString(-1266389938)}, StringSplitOptions.None)
        If mySplit.Length < 2 Then
            Return Nothing
        End If
        Return mySplit(0)
    End Function

    ''' <summary>
    ''' Returns the key part of the given entry text.
    ''' </summary>
    ''' <param name="compstr">The entry text of interest.</param>
    ''' <returns>A <see cref="System.String"/> value, or Nothing if the entry cannot be split.</returns>
    Public Function ExtractKeyFromText(ByVal compstr As String) As String
        Dim val As String = compstr
        Dim mySplit() As String = val.Split(New String() {StringTable.GetString(-1266389938)}, StringSplitOptions.None)
        If mySplit.Length < 2 Then
            Return Nothing
        Else
            Return mySplit(0)
        End If
    End Function

    ''' <summary>
    ''' Returns the one-based index of an existing <see cref="Association"/> in the instance.
    ''' </summary>
    ''' <param name="classname">The <see cref="Association"/> to look for.</param>
    ''' <returns>A <see cref="System.Int32"/> value; 1 if the entry is not found.</returns>
    Public Function IndexOfItem(ByVal classname As Association) As Integer
        ' A missing entry also returns 1, the same as the first entry, so the result cannot show
        ' whether the entry exists. A found entry at list index 2 returns 3.
        If vals.IndexOf(KeyHelper.ToKey(classname)) <= -1 Then Return 1
        Return vals.IndexOf(KeyHelper.ToKey(classname)) + 1
    End Function

    ''' <summary>
    ''' Returns the one-based index of an existing entry in the instance.
    ''' </summary>
    ''' <param name="classname">The entry text to look for.</param>
    ''' <returns>A <see cref="System.Int32"/> value; 1 if the entry is not found.</returns>
    Public Function IndexOfText(ByVal classname As String) As Integer
        ' A missing entry also returns 1, the same as the first entry; a found entry at list index
        ' 2 returns 3.
        If vals.IndexOf(classname) <= -1 Then Return 1
        Return vals.IndexOf(classname) + 1
    End Function

    ''' <summary>
    ''' Returns the first entry in the instance.
    ''' </summary>
    ''' <returns>The first entry, or an empty string if there is none.</returns>
    Public Function GetFirst() As String
        If vals.Count > 0 Then
            Return vals(0)
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Returns the last entry in the instance.
    ''' </summary>
    ''' <returns>The last entry, or an empty string if there is none.</returns>
    Public Function GetLast() As String
        If vals.Count > 0 Then
            Return vals(vals.Count - 1)
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Returns the list of registered class keys.
    ''' </summary>
    ''' <param name="RequiresDotPrefix">Determines whether the output list will be with a dot mark prefix.</param>
    ''' <returns>A <see cref="List(Of String)"/> which is the list of class keys.</returns>
    Public Function GetRegisteredKeys(ByVal RequiresDotPrefix As Boolean) As List(Of String)
        Dim output As New List(Of String)
        ' Every call reloads the class key cache in SharedState. The cached-value lookups below
        ' read whatever this last stored.
        SharedState.ClassKeys = SharedState.LoadClassKeys()
        For Each [Class] In SharedState.ClassKeys.Keys
            ' With RequiresDotPrefix False, leading dots are removed, so ".txt" becomes "txt".
            output.Add(CStr(If(Not RequiresDotPrefix, CStr([Class]).TrimStart("."c), [Class])))
        Next
        Return output
    End Function

    ''' <summary>
    ''' Returns the icon for the given <see cref="Association"/>.
    ''' </summary>
    ''' <param name="componentno">The component of interest.</param>
    ''' <returns>An <see cref="System.Drawing.Icon"/>, or Nothing if it cannot be found.</returns>
    Public Function GetIcon(ByVal componentno As Association) As System.Drawing.Icon
        ' The call reloads SharedState.ClassKeys before the icon lookup.
        Dim classList As List(Of String) = GetRegisteredKeys(True)
        ' If the entry has no value part, ExtractValue returns Nothing and StartsWith throws; that
        ' case, like any other failure, returns Nothing.
        Try
            Dim [myClass] As String = ExtractValue(componentno, True)
            Dim myicon As System.Drawing.Icon = SharedState.GetIcon(If([myClass].StartsWith(StringTable.GetString(-1266326513)), [myClass], StringTable.GetString(-1266326513) & [myClass]))
            Return myicon
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the icon for a given class name.
    ''' </summary>
    ''' <param name="classname">The class name of interest.</param>
    ''' <returns>An <see cref="System.Drawing.Icon"/>, or Nothing if it cannot be found.</returns>
    Public Function GetIconFromPath(ByVal classname As String) As System.Drawing.Icon
        Try
            Dim myicon As System.Drawing.Icon = SharedState.GetIcon(If(classname.StartsWith(StringTable.GetString(-1266326513)), classname, StringTable.GetString(-1266326513) & classname))
            Return myicon
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the registry description of the given <see cref="Association"/>.
    ''' </summary>
    ''' <param name="componentno">The component of interest.</param>
    ''' <returns>A <see cref="System.String"/> value, which is the description found in the registry.</returns>
    Public Function GetRegistryDescription(ByVal componentno As Association) As String
        Dim val As String = String.Empty
        Dim mykey As String = ExtractValue(componentno, True)
        mykey = If(mykey.StartsWith(StringTable.GetString(-1266326513)), mykey, StringTable.GetString(-1266326513) & mykey)
        ' Every subkey name under HKEY_CLASSES_ROOT is enumerated and compared in full; empty
        ' names are skipped.
        Dim sKeys As String() = Registry.ClassesRoot.GetSubKeyNames
        For Each key In sKeys
            If String.IsNullOrEmpty(key) Then
                Continue For
            End If
            If key = mykey Then
                Dim myval As String = String.Empty
                Try
                    ' Reads the key's unnamed default value; a missing key or value throws here,
                    ' and the description found so far is returned.
                    Using rk As RegistryKey = Registry.ClassesRoot.OpenSubKey(key)
                        myval = rk.GetValue(String.Empty).ToString
                    End Using
                Catch ex As Exception
                    Return val
                End Try
                If myval.Length = 0 Then
                    Exit For
                End If
                If val.Length = 0 Then
                    val = myval
                    ' After the first match the search name becomes the value just read, so a
                    ' later subkey with that name supplies the description. At most two matches
                    ' are used, and only subkeys later in the enumeration can match the second
                    ' step.
                    mykey = val
                Else
                    If myval.Length <= 0 Then
                        Exit For
                    End If
                    val = myval
                    Exit For
                End If
            End If
        Next
        Return val
    End Function

    ''' <summary>
    ''' Returns the registry value for the supplied extension or class name.
    ''' </summary>
    ''' <param name="classname">The class name to look up.</param>
    ''' <returns>A <see cref="System.String"/> value, which is the value found in the registry.</returns>
    Public Function FindRegistryValue(ByVal classname As String) As String
        Dim val As String = String.Empty
        classname = If(classname.StartsWith(StringTable.GetString(-1266326513)), classname, StringTable.GetString(-1266326513) & classname)
        Dim sKeys As String() = Registry.ClassesRoot.GetSubKeyNames
        For Each key In sKeys
            If String.IsNullOrEmpty(key) Then
                Continue For
            End If
            If key = classname Then
                Dim myval As String = String.Empty
                Try
                    ' Reads the key's unnamed default value; a missing key or value throws here,
                    ' and the value found so far is returned.
                    Using rk As RegistryKey = Registry.ClassesRoot.OpenSubKey(key)
                        myval = rk.GetValue(String.Empty).ToString
                    End Using
                Catch ex As Exception
                    Return val
                End Try
                ' An empty default value ends the search, leaving the result from any earlier
                ' step.
                If myval.Length = 0 Then
                    Exit For
                End If
                If val.Length = 0 Then
                    val = myval
                    ' After the first match the search name becomes the value just read, so a
                    ' later subkey with that name supplies the result. At most two matches are
                    ' used, and only subkeys later in the enumeration can match the second step.
                    classname = val
                Else
                    If myval.Length <= 0 Then
                        Exit For
                    End If
                    val = myval
                    Exit For
                End If
            End If
        Next
        Return val
    End Function

    ''' <summary>
    ''' Returns the cached class key information for the given <see cref="Association"/>.
    ''' </summary>
    ''' <param name="componentno">The component of interest.</param>
    ''' <returns>A <see cref="System.Object"/> value, which contains the information of the key.</returns>
    Public Function GetCachedValue(ByVal componentno As Association) As Object
        ' The entry must have a value part. Otherwise ExtractValue returns Nothing and StartsWith
        ' throws a NullReferenceException.
        Dim mykey As String = ExtractValue(componentno, True)
        mykey = If(mykey.StartsWith(StringTable.GetString(-1266326513)), mykey, StringTable.GetString(-1266326513) & mykey)
        ' Reads the cache last stored by GetRegisteredKeys or elsewhere in SharedState; registry
        ' changes made since then are not seen.
        Return SharedState.ClassKeys(mykey)
    End Function

    ''' <summary>
    ''' Returns the cached class key information for the given class name.
    ''' </summary>
    ''' <param name="classname">The class name of the object to retrieve the value for.</param>
    ''' <returns>A <see cref="System.Object"/> value, which contains the information of the key.</returns>
    Public Function GetCachedValueByName(ByVal classname As String) As Object
        classname = If(classname.StartsWith(StringTable.GetString(-1266326513)), classname, StringTable.GetString(-1266326513) & classname)
        Return SharedState.ClassKeys(classname)
    End Function
End Class
