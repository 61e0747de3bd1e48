' Holds one project-wide compile-time Boolean switch.
Imports System.Activities

Public Module CompilationFlags

    ''' <summary>
    ''' A Const, so referencing code compiles this value in directly.
    ''' </summary>
    Public Const EnableCurrentDirectoryWrapper As Boolean = True

End Module
