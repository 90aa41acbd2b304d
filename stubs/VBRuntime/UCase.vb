' Stand-in for one member of Visual Basic's run-time library that fails here: under Mono, the late-bound
' UCase(<a Json.NET value>) that the journal code calls throws AmbiguousMatchException (UCase(String) or
' UCase(Char)). Compiled into the part, this UCase takes the value as text and hands on to the library's.
Public Module VBRuntime_UCase

    Public Function UCase(Value As Object) As String
        Return Strings.UCase(CStr(Value))
    End Function

End Module
