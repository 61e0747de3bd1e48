' Holds a single public Boolean constant, set to True, for other code to read.
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Statements
Imports System.Activities.Validation
Imports System.Activities.XamlIntegration

Public Module CompilationFlags
    ''' <summary>
    ''' Being a Const, this value is compiled into each caller that reads it.
    ''' </summary>
    Public Const EnableCurrentDirectoryWrapper As Boolean = True
End Module
