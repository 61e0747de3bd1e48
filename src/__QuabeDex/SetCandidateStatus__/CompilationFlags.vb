' Exposes one public compile-time Boolean constant, set to True, for other code to read.
Namespace __QuabeDex.SetCandidateStatus__
Public Module CompilationFlags
''' <summary>
''' As a Const, its value is compiled into code that references it.
''' </summary>
Public Const EnableCurrentDirectoryWrapper As Boolean = True
End Module
End Namespace
