' Describes a capacitance conversion to the plugin host through IConversion: its display name, a
' catalogue record and the unit labels offered on both sides. Name and GetConversionInfo read the
' same string table entry, so both report one title. GetConversionInfo builds its item list by
' calling GetConvertFromList. The other members return fixed values or do nothing, and none of
' them reads or writes fields, so the calls can come in any order.
Imports Universal_Converter.Number_Convert
Imports Universal_Converter.SpecialConverters
Imports UCPluginBase.Interfaces
Imports UCPluginBase

Namespace Conversions
    Partial Public NotInheritable Class Capacitance
        Implements IConversion
        Public ReadOnly Property Name As String Implements UCPluginBase.Interfaces.IConversion.Name
            Get
                ' Uses the same key as ConversionName in GetConversionInfo, so changing one key
                ' alone would make the two titles disagree.
                Return StringTable.ns(-1266332239)
            End Get
        End Property

        Public Function GetConversionInfo() As [ConvInfo] Implements UCPluginBase.Interfaces.IConversionInfo.GetConversionInfo
            Dim temp As ConvInfo = New ConvInfo
            ' The description text comes from its own table entry, separate from the title.
            Dim infos As String = StringTable.ns(-1266332249)
            temp.Common = True
            temp.ConversionName = StringTable.ns(-1266332239)
            temp.Information = infos
            ' The catalogue items come from GetConvertFromList, so they match the selectable units
            ' in both content and order.
            temp.ConvItems = GetConvertFromList().ToList
            ' The date is read from DateSource each time this method is called, not stored with
            ' the class.
            temp.DateAdded = DateSource.GetDate()
            Return temp
        End Function

        Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
            ' Builds 23 unit labels in a fixed order, and callers receive them in that order;
            ' adding a unit means adding a line here.
            Dim list As New List(Of String)
            list.Add(StringTable.ns(-1266332035))
            list.Add(StringTable.ns(-1266332049))
            list.Add(StringTable.ns(-1266332068))
            list.Add(StringTable.ns(-1266332093))
            list.Add(StringTable.ns(-1266332109))
            list.Add(StringTable.ns(-1266332125))
            list.Add(StringTable.ns(-1266332146))
            list.Add(StringTable.ns(-1266331913))
            list.Add(StringTable.ns(-1266331944))
            list.Add(StringTable.ns(-1266331964))
            list.Add(StringTable.ns(-1266331977))
            list.Add(StringTable.ns(-1266331993))
            list.Add(StringTable.ns(-1266332012))
            list.Add(StringTable.ns(-1266332030))
            list.Add(StringTable.ns(-1266332302))
            list.Add(StringTable.ns(-1266332318))
            list.Add(StringTable.ns(-1266332333))
            list.Add(StringTable.ns(-1266332352))
            list.Add(StringTable.ns(-1266332368))
            list.Add(StringTable.ns(-1266332384))
            list.Add(StringTable.ns(-1266332385))
            list.Add(StringTable.ns(-1266332404))
            list.Add(StringTable.ns(-1266332164))
            Return list.ToArray
        End Function

        Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
            ' Returns the same labels as the source list, rebuilt as a new array on every call, so
            ' any listed unit can be a target for any other.
            Return GetConvertFromList()
        End Function

        ''' <summary>
        ''' Does nothing and keeps no reference to the host.
        ''' </summary>
        Public Sub Initialize(ByRef host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.Initialize

        End Sub

        Public ReadOnly Property GetExtraInfo As String Implements IConversion.GetExtraInfo
            Get
                Return String.Empty
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultValidation As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultValidation
            Get
                ' False leaves validation to the host rather than to PerformValidation.
                Return False
            End Get
        End Property

        Public Function PerformValidation(host As UCPluginBase.Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation
            ' ret is never assigned, so this always returns False.
            Dim ret As Boolean
            Return ret
        End Function

        Public ReadOnly Property AllowsSave As Boolean Implements UCPluginBase.Interfaces.IConversion.AllowsSave
            Get
                ' Saving is allowed, while BeforeSave and AfterOpen are empty and add nothing to
                ' the state.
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

        Public Sub BeforeSave(ByRef state As UCPluginBase.State, host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

        End Sub

        Public Sub AfterOpen(state As UCPluginBase.State, host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

        End Sub

        Public ReadOnly Property NeedsInternet As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
            Get
                Return False
            End Get
        End Property

        Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
            ' Returns Nothing rather than an empty array, so callers must check for null before
            ' using the result.
            Return Nothing
        End Function

        Public ReadOnly Property DisableInvert As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
            Get
                ' False leaves inverting the conversion direction enabled.
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Empty, matching Initialize, so there is nothing to release.
        ''' </summary>
        Public Sub DeInitialize(ByRef host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

        End Sub

    End Class
End Namespace
