''' <summary>
''' Defines the EnableCurrentDirectoryWrapper constant as True, but only when the
''' DISABLE_CURRENT_DIRECTORY compilation constant is False.
''' </summary>
Public Module CompilationFlags
#If DISABLE_CURRENT_DIRECTORY = False Then
    Public Const EnableCurrentDirectoryWrapper As Boolean = True
#End If
End Module
