' Stand-in for DevExpress.XtraEditors.Controls: only the members the program uses.
Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        Ellipsis
        DropDown
        Combo
        Plus
        Minus
        Redo
        Undo
        OK
        Delete
        SpinUp
        SpinDown
        SpinRight
        SpinLeft
    End Enum
End Namespace
