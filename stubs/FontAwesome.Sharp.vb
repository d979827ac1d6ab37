' Stand-in for FontAwesome.Sharp (IconButton and its enums; not available here). The button keeps IconChar, IconColor,
' IconSize, Rotation and Flip; there is no icon font here, so the glyph is left blank and the button shows its text.

Namespace FontAwesome.Sharp
    ''' <summary>Font Awesome glyphs by their Unicode code point; numbers not named here are valid values too.</summary>
    Public Enum IconChar
        None = 0
        Xmark = &HF00D
        Gear = &HF013
        Redo = &HF01E
        Edit = &HF044
        PenToSquare = &HF044
        Crosshairs = &HF05B
        Upload = &HF093
        Eraser = &HF12D
        Sun = &HF185
        Moon = &HF186
        Trash = &HF1F8
        PauseCircle = &HF28B
        BluetoothB = &HF294
        TrashAlt = &HF2ED
        BroadcastTower = &HF519
    End Enum

    Public Enum FlipOrientation
        Normal
        Horizontal
        Vertical
    End Enum

    Public Class IconButton
        Inherits Button
        Public Property IconChar As IconChar
        Public Property IconColor As Color = Color.Black
        Public Property IconSize As Integer = 48
        Public Property Rotation As Double
        Public Property Flip As FlipOrientation
    End Class
End Namespace
