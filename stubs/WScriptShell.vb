' Stand-in for the Windows Script Host's WScript.Shell COM object (there is no COM here). CreateObject("WScript.Shell")
' finds this class through its ProgId. Only RegWrite is called (TEBRIK): it writes through My.Computer.Registry.
<System.Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WScriptShell
    ''' <summary>
    ''' NAME is the key path with the value name as its last segment, e.g. "HKCU\SOFTWARE\X\Name". A REG_SZ value is
    ''' written as a string.
    ''' </summary>
    Public Sub RegWrite(NAME As String, VALUE As Object, Optional TYPE As String = "REG_SZ")
        If NAME.StartsWith("HKCU\", StringComparison.OrdinalIgnoreCase) Then NAME = "HKEY_CURRENT_USER\" & NAME.Substring(5)
        Dim I As Integer = NAME.LastIndexOf("\")
        If TYPE = "REG_SZ" Then VALUE = CStr(VALUE)
        My.Computer.Registry.SetValue(NAME.Substring(0, I), NAME.Substring(I + 1), VALUE)
    End Sub
End Class
