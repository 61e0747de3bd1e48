Option Strict On
Option Explicit On
Option Infer On

Namespace __QuabeDex.LogOut__
''' <summary>
''' Compilation flags for the expression translation assembly.
''' </summary>
Public Module CompilationFlags

    ''' <summary>
    ''' This flag indicates if the Current Directory Wrapper should be active.
    ''' </summary>
    Public Const EnableCurrentDirectoryWrapper As Boolean = True

End Module
End Namespace
