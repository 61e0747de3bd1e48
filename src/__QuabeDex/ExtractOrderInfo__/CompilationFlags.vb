Option Strict On
Option Explicit On

Namespace __QuabeDex.ExtractOrderInfo__
''' <summary>
''' Const values are compiled into every caller, so changing this flag requires rebuilding them.
''' </summary>
Public Module CompilationFlags

    ' current directory APIs access a global resource, therefore we want to access them
    ' in a thread-safe manner. In processes with multiple appdomains using wrappers
    ' causes a significant overhead, therefore we want to disable them when not 
    ' necessary
    Public Const EnableCurrentDirectoryWrapper As Boolean = True

End Module
End Namespace
