''' <summary>
''' Holds a shared current mode name SECIM and its Y1 value, which start as NORMAL and 0, and
''' constants pairing each mode name with a Y1 value (0, 40 or -40).
''' </summary>
Friend Structure FM
    Public Shared Y1 As Double = 0
    Public Shared SECIM As String = "NORMAL"
    Public Const NORMAL As String = "NORMAL"
    Public Const NORMAL_Y1 As Double = 0
    Public Const ALTSIMGE As String = "ALTSIMGE"
    Public Const ALTSIMGE_Y1 As Double = 40
    Public Const ÜSTSIMGE As String = "ÜSTSIMGE "
    Public Const ÜSTSIMGE_Y1 As Double = -40
End Structure
