' Stand-in for System.Diagnostics.Process, for the members the program calls (Start, StandardInput, StandardOutput).
' Mono 6.8 never hands a file, folder or URL to xdg-open: its ShellExecute finds the handler and then gives up
' (mono/metadata/w32process-unix.c tests a result that is already FALSE), so Process.Start(document) throws there.
' This class does that step: what the framework's Process can't start with the shell goes to xdg-open (stubs/xdg-open
' first on PATH); everything else is handed on to the framework's Process.
Imports System.Reflection

Namespace Global.System.Diagnostics
    Public Class Process
        Private Shared ReadOnly Framework As Type = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process")
        Private Real As Object

        Public Shared Function Start(FileName As String, Optional Arguments As String = "") As Process
            Return Start(New ProcessStartInfo(FileName, Arguments))
        End Function

        Public Shared Function Start(Info As ProcessStartInfo) As Process
            Try
                Return Run(Info)
            Catch ex As ComponentModel.Win32Exception When Info.UseShellExecute
                Return Run(New ProcessStartInfo("xdg-open", """" & Info.FileName.Replace("\", "\\") & """ " & Info.Arguments) With {.UseShellExecute = False})
            End Try
        End Function

        Private Shared Function Run(Info As ProcessStartInfo) As Process
            Try
                Return New Process With {.Real = Framework.InvokeMember("Start", BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, {Info})}
            Catch ex As TargetInvocationException
                Throw ex.InnerException
            End Try
        End Function

        Public ReadOnly Property StandardInput As IO.StreamWriter
            Get
                Return Real.StandardInput
            End Get
        End Property

        Public ReadOnly Property StandardOutput As IO.StreamReader
            Get
                Return Real.StandardOutput
            End Get
        End Property
    End Class
End Namespace
