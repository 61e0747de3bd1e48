' Declares one public Boolean constant, fixed at True at compile time.
Option Infer On
Option Strict On
Namespace __QuabeDex.NavigateToCandidate__
Public Module CompilationFlags
    ''' <summary>
    ''' Const values get copied into referencing code when it compiles.
    ''' </summary>
    Public Const EnableCurrentDirectoryWrapper As Boolean = True
End Module
End Namespace
