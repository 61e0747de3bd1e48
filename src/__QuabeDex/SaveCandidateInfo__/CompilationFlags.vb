' Holds a single compile-time switch, set on, for the current-directory wrapper.
Namespace __QuabeDex.SaveCandidateInfo__
Public Module CompilationFlags
    ''' <summary>
    ''' As a Const, callers compile in its value, so changing it requires rebuilding them.
    ''' </summary>
    Public Const EnableCurrentDirectoryWrapper As Boolean = True
End Module
End Namespace
