''' <summary>
''' Holds one constant Boolean switch, fixed to True when compiled.
''' </summary>
Public Module CompilationFlags

      Public Const EnableCurrentDirectoryWrapper As Boolean = True


End Module
