' Holds one compile-time Boolean switch, set to True.
Namespace __QuabeDex.Login__

    Public Module CompilationFlags

        ''' <summary>
        ''' Const values are inlined into callers, so rebuild them after changing.
        ''' </summary>
        Public Const EnableCurrentDirectoryWrapper As Boolean = True

    End Module

End Namespace
