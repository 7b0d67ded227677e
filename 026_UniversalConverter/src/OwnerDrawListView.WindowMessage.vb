Partial Public NotInheritable Class OwnerDrawListView

    Partial Public NotInheritable Class NativeMethods
        ''' <summary>
        ''' The list-view messages sent to the control.
        ''' </summary>
        Public Enum WindowMessage As Integer
            ''' <summary>LVM_GETHEADER: the handle of the list view's header control.</summary>
            GETHEADER = &H101F
        End Enum
    End Class

End Class
