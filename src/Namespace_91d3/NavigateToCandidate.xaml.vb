Option Strict Off
Option Explicit On
Option Infer On

Imports System
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.XamlIntegration
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Runtime.CompilerServices

Namespace Namespace_91d3
Public Class NavigateToCandidate_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot
    
    ''' <summary>
    ''' Kept for the life of the instance and passed unchanged to GetDataContextActivitiesHelper, to
    ''' every cache lookup and to every GetLocation call, so all cached contexts belong to this one
    ''' root.
    ''' </summary>
    Private rootActivity As System.Activities.Activity
    
    ''' <summary>
    ''' Filled on first use by the cached InvokeExpression overload with whatever
    ''' GetDataContextActivitiesHelper returns, then handed back unchanged to each cache lookup. It
    ''' is typed Object, so this class never looks inside it, and it stays Nothing until the first
    ''' cached call.
    ''' </summary>
    Private dataContextActivities As Object
    
    ''' <summary>
    ''' Passed unchanged to every data-context lookup, so all lookups treat the root the same way.
    ''' </summary>
    Private forImplementation As Boolean = true
    
    ''' <summary>
    ''' Takes the activity whose expressions this object evaluates. No other work happens here; the
    ''' data-context activities are looked up later, on first use.
    ''' </summary>
    Public Sub New(ByVal rootActivity As System.Activities.Activity)
        MyBase.New
        ' Every cache lookup and every assignable location passes this root on, so Nothing is
        ' refused here instead of failing at first use.
        If (rootActivity Is Nothing) Then
            Throw New System.ArgumentNullException("rootActivity")
        End If
        Me.rootActivity = rootActivity
    End Sub
    
    ''' <summary>
    ''' Part of ICompiledExpressionRoot. The result is a fixed constant and does not depend on the
    ''' root activity or on any expression id.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1062:ValidateArgumentsOfPublicMethods")>  _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function GetLanguage() As String Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetLanguage
        ' The expression texts matched in CanExecuteExpression are written in Visual Basic syntax.
        Return "VB"
    End Function
    
    ''' <summary>
    ''' Evaluates expression expressionId with contexts kept in a per-activity-context cache; the
    ''' ids come from CanExecuteExpression. Read ids (0, 1, 2, 5, 7, 8) return the value itself, and
    ''' reference ids (3, 4, 6, 9) return a location the caller can read and assign. Each branch
    ''' takes the same steps: fetch the cache array, build the context for its slot only if the slot
    ''' is empty, cast it back to its class, then call that class's wrapper. For example id 5 uses
    ''' slot 3 and TypedDataContext4_ForReadOnly, and returns the concatenated String.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1062:ValidateArgumentsOfPublicMethods")>  _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' Computed on the first call only and reused for every later cache lookup made through
        ' this instance.
        If (Me.dataContextActivities Is Nothing) Then
            ' Every helper class reaches the same base method, so the class named here does not
            ' change the result. The value is stored in the field and later passed to every cache
            ' lookup below.
            Me.dataContextActivities = NavigateToCandidate_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(Me.rootActivity, Me.forImplementation)
        End If
        ' Id 0 returns the constant True. Its slot is shared with ids 1, 2, 7 and 8, so whichever
        ' of these runs first on an activity context builds the object the others then reuse.
        If (expressionId = 0) Then
            ' The cache holds four contexts, one slot per context class used here: 0 for
            ' TypedDataContext2_ForReadOnly, 1 for TypedDataContext2, 2 for TypedDataContext4 and
            ' 3 for TypedDataContext4_ForReadOnly. A new context class needs a new slot index, and
            ' the count of 4 must be raised in every one of these calls.
            Dim compiledDataContext() As System.Activities.XamlIntegration.CompiledDataContext = NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
            ' The context is built only when its slot is still empty and is reused afterwards.
            ' Values therefore have to be read from the locations on each call, which the
            ' ValueType wrappers do through GetValueTypeValues.
            If (compiledDataContext(0) Is Nothing) Then
                ' True makes the constructor compute its offset as locations.Count minus the count
                ' stored by the last Validate of this class, which is 3. With 5 locations in scope
                ' the offset is 2, so ____currentDirectory____ is read at index 4.
                compiledDataContext(0) = New NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Dim typedDataContext0 As NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly = CType(compiledDataContext(0),NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly)
            ' Returned as Object, so the Boolean result of expression 0 is boxed. The wrapper
            ' refreshes the Boolean fields before it evaluates.
            Return typedDataContext0.ValueType___Expr0Get
        End If
        ' Id 1 returns the process's current directory as it is at the moment of the call. None of
        ' the workflow's variables feeds into it.
        If (expressionId = 1) Then
            Dim compiledDataContext() As System.Activities.XamlIntegration.CompiledDataContext = NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
            If (compiledDataContext(0) Is Nothing) Then
                compiledDataContext(0) = New NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Dim typedDataContext0 As NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly = CType(compiledDataContext(0),NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly)
            Return typedDataContext0.ValueType___Expr1Get
        End If
        ' Id 2 returns a path built from the directory of a loaded assembly's file; see __Expr2Get
        ' for the case where that throws. An exception from it propagates out of this method
        ' unchanged.
        If (expressionId = 2) Then
            Dim compiledDataContext() As System.Activities.XamlIntegration.CompiledDataContext = NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
            If (compiledDataContext(0) Is Nothing) Then
                compiledDataContext(0) = New NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Dim typedDataContext0 As NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly = CType(compiledDataContext(0),NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly)
            Return typedDataContext0.ValueType___Expr2Get
        End If
        ' Id 3 is the writable form of id 1. It uses slot 1 with TypedDataContext2, which has the
        ' setter wrappers that the read-only class lacks.
        If (expressionId = 3) Then
            Dim compiledDataContext() As System.Activities.XamlIntegration.CompiledDataContext = NavigateToCandidate_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
            If (compiledDataContext(1) Is Nothing) Then
                compiledDataContext(1) = New NavigateToCandidate_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            Dim typedDataContext1 As NavigateToCandidate_Expressions_TypedDataContext2 = CType(compiledDataContext(1),NavigateToCandidate_Expressions_TypedDataContext2)
            ' For an assignment the workflow gets a location with both getter and setter.
            ' Assigning through it changes Environment.CurrentDirectory for the whole process, not
            ' just for this workflow.
            Return typedDataContext1.GetLocation(Of String)(AddressOf typedDataContext1.ValueType___Expr3Get, AddressOf typedDataContext1.ValueType___Expr3Set, expressionId, rootActivity, activityContext)
        End If
        ' Id 4 assigns the HostName variable. It uses slot 2 with TypedDataContext4, the same slot
        ' as id 6, so both reference ids share one context object whose offset was fixed when that
        ' slot was first filled.
        If (expressionId = 4) Then
            Dim compiledDataContext() As System.Activities.XamlIntegration.CompiledDataContext = NavigateToCandidate_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
            If (compiledDataContext(2) Is Nothing) Then
                compiledDataContext(2) = New NavigateToCandidate_Expressions_TypedDataContext4(locations, activityContext, true)
            End If
            Dim typedDataContext2 As NavigateToCandidate_Expressions_TypedDataContext4 = CType(compiledDataContext(2),NavigateToCandidate_Expressions_TypedDataContext4)
            ' Getter and setter are passed as delegates bound to the cached context. A later
            ' assignment through the location runs ValueType___Expr4Set, which writes HostName to
            ' slot offset + 4 and then rewrites both Boolean slots with the values it has just
            ' read.
            Return typedDataContext2.GetLocation(Of String)(AddressOf typedDataContext2.ValueType___Expr4Get, AddressOf typedDataContext2.ValueType___Expr4Set, expressionId, rootActivity, activityContext)
        End If
        ' Id 5 is the only user of slot 3. It reads HostName and in_CandidateID through
        ' TypedDataContext4_ForReadOnly, which has no setter wrappers, so the result is a plain
        ' String rather than a location.
        If (expressionId = 5) Then
            Dim compiledDataContext() As System.Activities.XamlIntegration.CompiledDataContext = NavigateToCandidate_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
            If (compiledDataContext(3) Is Nothing) Then
                compiledDataContext(3) = New NavigateToCandidate_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, true)
            End If
            Dim typedDataContext3 As NavigateToCandidate_Expressions_TypedDataContext4_ForReadOnly = CType(compiledDataContext(3),NavigateToCandidate_Expressions_TypedDataContext4_ForReadOnly)
            Return typedDataContext3.ValueType___Expr5Get
        End If
        ' Id 6 assigns out_CandidateNotExist. Unlike HostName, this Boolean goes through a field,
        ' so a write reaches slot offset + 1 only through the SetValueTypeValues call inside
        ' ValueType___Expr6Set.
        If (expressionId = 6) Then
            Dim compiledDataContext() As System.Activities.XamlIntegration.CompiledDataContext = NavigateToCandidate_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
            If (compiledDataContext(2) Is Nothing) Then
                compiledDataContext(2) = New NavigateToCandidate_Expressions_TypedDataContext4(locations, activityContext, true)
            End If
            Dim typedDataContext2 As NavigateToCandidate_Expressions_TypedDataContext4 = CType(compiledDataContext(2),NavigateToCandidate_Expressions_TypedDataContext4)
            ' The type argument is Boolean, matching the return type of ValueType___Expr6Get and
            ' the parameter type of ValueType___Expr6Set.
            Return typedDataContext2.GetLocation(Of Boolean)(AddressOf typedDataContext2.ValueType___Expr6Get, AddressOf typedDataContext2.ValueType___Expr6Set, expressionId, rootActivity, activityContext)
        End If
        ' Id 7 returns the constant True through the same slot-0 context as id 0, and its wrapper
        ' still reads the Boolean slots first.
        If (expressionId = 7) Then
            Dim compiledDataContext() As System.Activities.XamlIntegration.CompiledDataContext = NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
            If (compiledDataContext(0) Is Nothing) Then
                compiledDataContext(0) = New NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Dim typedDataContext0 As NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly = CType(compiledDataContext(0),NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly)
            Return typedDataContext0.ValueType___Expr7Get
        End If
        ' Id 8 returns the workflow variable ____currentDirectory____, read from slot offset + 2
        ' of the cached context. It does not read the process directory that ids 1 and 3 use.
        If (expressionId = 8) Then
            Dim compiledDataContext() As System.Activities.XamlIntegration.CompiledDataContext = NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
            If (compiledDataContext(0) Is Nothing) Then
                compiledDataContext(0) = New NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Dim typedDataContext0 As NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly = CType(compiledDataContext(0),NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly)
            Return typedDataContext0.ValueType___Expr8Get
        End If
        ' Id 9 has the same getter and setter bodies as id 3 and uses the same slot-1 context, so
        ' its location reads and writes the process's current directory.
        If (expressionId = 9) Then
            Dim compiledDataContext() As System.Activities.XamlIntegration.CompiledDataContext = NavigateToCandidate_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
            If (compiledDataContext(1) Is Nothing) Then
                compiledDataContext(1) = New NavigateToCandidate_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            Dim typedDataContext1 As NavigateToCandidate_Expressions_TypedDataContext2 = CType(compiledDataContext(1),NavigateToCandidate_Expressions_TypedDataContext2)
            Return typedDataContext1.GetLocation(Of String)(AddressOf typedDataContext1.ValueType___Expr9Get, AddressOf typedDataContext1.ValueType___Expr9Set, expressionId, rootActivity, activityContext)
        End If
        ' An id not listed here gives Nothing instead of throwing.
        Return Nothing
    End Function
    
    ''' <summary>
    ''' Evaluates an id against concrete Location objects, with no activity context and no cache.
    ''' The ids and their context classes match the cached overload one for one, so a change to a
    ''' branch there needs the same change here. Each context is dropped once the call returns,
    ''' unless a returned location still holds its delegates, so the Boolean fields filled by
    ''' GetValueTypeValues serve only that evaluation.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1062:ValidateArgumentsOfPublicMethods")>  _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As IList(Of Activities.Location)) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' This overload uses no cache. A new context is built on every call, and its offset is
        ' computed from the locations passed in.
        If (expressionId = 0) Then
            ' The offset is locations.Count minus the count last stored by
            ' TypedDataContext2_ForReadOnly.Validate. With exactly 3 locations it is 0, so
            ' ____currentDirectory____ is read from index 2.
            Dim newDataContext As NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly = New NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return newDataContext.ValueType___Expr0Get
        End If
        If (expressionId = 1) Then
            Dim newDataContext As NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly = New NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return newDataContext.ValueType___Expr1Get
        End If
        If (expressionId = 2) Then
            Dim newDataContext As NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly = New NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return newDataContext.ValueType___Expr2Get
        End If
        If (expressionId = 3) Then
            Dim newDataContext As NavigateToCandidate_Expressions_TypedDataContext2 = New NavigateToCandidate_Expressions_TypedDataContext2(locations, true)
            ' This GetLocation overload takes only the two delegates, with no id, root or activity
            ' context, since this path has none of them.
            Return newDataContext.GetLocation(Of String)(AddressOf newDataContext.ValueType___Expr3Get, AddressOf newDataContext.ValueType___Expr3Set)
        End If
        If (expressionId = 4) Then
            Dim newDataContext As NavigateToCandidate_Expressions_TypedDataContext4 = New NavigateToCandidate_Expressions_TypedDataContext4(locations, true)
            ' The delegates are bound to the context built just above, so that context stays
            ' reachable for as long as the returned location holds them.
            Return newDataContext.GetLocation(Of String)(AddressOf newDataContext.ValueType___Expr4Get, AddressOf newDataContext.ValueType___Expr4Set)
        End If
        If (expressionId = 5) Then
            ' The uncached read of id 5 builds the deepest read-only class. Once its Validate has
            ' run, the offset is Count - 6.
            Dim newDataContext As NavigateToCandidate_Expressions_TypedDataContext4_ForReadOnly = New NavigateToCandidate_Expressions_TypedDataContext4_ForReadOnly(locations, true)
            Return newDataContext.ValueType___Expr5Get
        End If
        If (expressionId = 6) Then
            Dim newDataContext As NavigateToCandidate_Expressions_TypedDataContext4 = New NavigateToCandidate_Expressions_TypedDataContext4(locations, true)
            ' Assigning through this location calls ValueType___Expr6Set, which refreshes both
            ' Boolean fields from these Location objects before writing them back.
            Return newDataContext.GetLocation(Of Boolean)(AddressOf newDataContext.ValueType___Expr6Get, AddressOf newDataContext.ValueType___Expr6Set)
        End If
        If (expressionId = 7) Then
            Dim newDataContext As NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly = New NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return newDataContext.ValueType___Expr7Get
        End If
        If (expressionId = 8) Then
            Dim newDataContext As NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly = New NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return newDataContext.ValueType___Expr8Get
        End If
        If (expressionId = 9) Then
            Dim newDataContext As NavigateToCandidate_Expressions_TypedDataContext2 = New NavigateToCandidate_Expressions_TypedDataContext2(locations, true)
            Return newDataContext.GetLocation(Of String)(AddressOf newDataContext.ValueType___Expr9Get, AddressOf newDataContext.ValueType___Expr9Set)
        End If
        ' As in the cached overload, an id outside 0 to 9 yields Nothing rather than an exception.
        Return Nothing
    End Function
    
    ''' <summary>
    ''' Decides whether an expression text can be run from this class and, if so, which id
    ''' InvokeExpression must be called with. Each entry needs three things to hold: the reference
    ''' flag, the exact text, and a Validate call that checks names and types at the tail of the
    ''' locations list. Validate also stores each class's expected location count, which the
    ''' constructors subtract from the location count to find the offset. The offsets
    ''' InvokeExpression computes are therefore right only after this method has validated the same
    ''' class.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1062:ValidateArgumentsOfPublicMethods")>  _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function CanExecuteExpression(ByVal expressionText As String, ByVal isReference As Boolean, ByVal locations As IList(Of Activities.LocationReference), ByRef expressionId As Integer) As Boolean Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.CanExecuteExpression
        ' Expression texts are matched by plain string equality, so each must stay character for
        ' character identical to the text in the workflow. A change in spacing or spelling there
        ' makes the entry stop matching. The tests run top to bottom and return on the first hit,
        ' so their order decides which id a given text, flag and layout map to.
        If ((isReference = false)  _
                    AndAlso (expressionText = "__QuabeDex.NavigateToCandidate__.CompilationFlags.EnableCurrentDirectoryWrapper")  _
                    AndAlso NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            ' The ByRef result is written only on a match or after every entry has failed, so its
            ' incoming value never comes back out.
            expressionId = 0
            Return true
        End If
        ' A read of the process directory. The same text with isReference True falls through to id
        ' 3 further down, which returns a writable location instead of a value.
        If ((isReference = false)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")  _
                    AndAlso NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            expressionId = 1
            Return true
        End If
        ' Doubled quotes inside the literal stand for single quote characters in the compared
        ' text. The whole call chain must appear exactly as written for this entry to match.
        If ((isReference = false)  _
                    AndAlso (expressionText = "System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(""QuabeDex.NavigateToCandidate, ElvoTix.Activities"").Assembly.Location).Directory.FullName, """".Replace(""\""C, System.IO.Path.DirectorySeparatorChar))")  _
                    AndAlso NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            expressionId = 2
            Return true
        End If
        ' Entries with isReference True serve assignments. Their ids lead to InvokeExpression
        ' branches that return a location wrapping both a getter and a setter, and they validate
        ' against the writable context classes, not the ForReadOnly ones.
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")  _
                    AndAlso NavigateToCandidate_Expressions_TypedDataContext2.Validate(locations, true, 0)) Then
            ' Requires the writable TypedDataContext2 layout: in_CandidateID,
            ' out_CandidateNotExist and ____currentDirectory____ as the last three locations, with
            ' the exact types String, Boolean and String.
            expressionId = 3
            Return true
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "Hostname")  _
                    AndAlso NavigateToCandidate_Expressions_TypedDataContext4.Validate(locations, true, 0)) Then
            ' The text is compared as written, so this entry matches only the spelling shown. The
            ' variable it assigns is HostName at slot offset + 4, and all six variables of the
            ' TypedDataContext4 chain must be present, in order, at the end of the list.
            expressionId = 4
            Return true
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "HostName+""/isak/?module=candidate&page=IdentityCard&action=edit&candidateId=""+in_CandidateID")  _
                    AndAlso NavigateToCandidate_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0)) Then
            ' Example: with locations in_CandidateID, out_CandidateNotExist,
            ' ____currentDirectory____, ContextTarget, HostName and IsOpen, typed String, Boolean,
            ' String, Object, String and Boolean, Validate succeeds with offset 0 and id 5 is
            ' returned.
            expressionId = 5
            Return true
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "out_CandidateNotExist")  _
                    AndAlso NavigateToCandidate_Expressions_TypedDataContext4.Validate(locations, true, 0)) Then
            ' An assignment to the Boolean output. It needs the same six-variable layout as id 4,
            ' even though only slot offset + 1 is written.
            expressionId = 6
            Return true
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "__QuabeDex.NavigateToCandidate__.CompilationFlags.EnableCurrentDirectoryWrapper")  _
                    AndAlso NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            expressionId = 7
            Return true
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "____currentDirectory____")  _
                    AndAlso NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            ' Reads the workflow variable of that name, not the process directory. Because slot
            ' offset + 2 equals Count - 1, it must be the last location in the list.
            expressionId = 8
            Return true
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")  _
                    AndAlso NavigateToCandidate_Expressions_TypedDataContext2.Validate(locations, true, 0)) Then
            expressionId = 9
            Return true
        End If
        ' -1 with False means no compiled form exists for this combination of text, flag and
        ' location layout.
        expressionId = -1
        Return false
    End Function
    
    ''' <summary>
    ''' Returns, for one id, the names of the variables its expression reads or writes. These names
    ''' must agree with the slot names that Validate checks for that id's context class. A new list
    ''' is built on each call, so a caller can change it without affecting later results, and an
    ''' unknown id gives an empty list, not Nothing.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1062:ValidateArgumentsOfPublicMethods")>  _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function GetRequiredLocations(ByVal expressionId As Integer) As IList(Of String) Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetRequiredLocations
        ' Lists the variable names an expression reads from the environment. Ids that read none
        ' return an empty list, such as those touching only Environment.CurrentDirectory or
        ' returning the constant True.
        Dim list As List(Of String) = New List(Of String)
        ' Id 4 assigns HostName, so the name is listed even though the expression reads no other
        ' variable.
        If (expressionId = 4) Then
            list.Add("HostName")
        End If
        If (expressionId = 5) Then
            ' Expression 5 reads both names: HostName starts the address and the candidate id is
            ' appended at its end.
            list.Add("HostName")
            list.Add("in_CandidateID")
        End If
        ' Id 6 both reads and assigns this Boolean variable.
        If (expressionId = 6) Then
            list.Add("out_CandidateNotExist")
        End If
        ' Id 8 is the only id that reads ____currentDirectory____. Ids 1, 3 and 9 use the process
        ' directory instead.
        If (expressionId = 8) Then
            list.Add("____currentDirectory____")
        End If
        Return list
    End Function
    
    ''' <summary>
    ''' Returns a LINQ expression tree for an id, built by the same context class that
    ''' InvokeExpression uses for that id. Each tree comes from the base class's
    ''' RewriteExpressionTree, applied to a lambda whose body mirrors the matching Get method. A new
    ''' context is built on each call, and an unknown id gives Nothing.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1062:ValidateArgumentsOfPublicMethods")>  _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function GetExpressionTreeForExpression(ByVal expressionId As Integer, ByVal locationReferences As IList(Of Activities.LocationReference)) As System.Linq.Expressions.Expression Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetExpressionTreeForExpression
        ' Contexts here are built from location references alone, with no activity context, and
        ' their offset is never computed, so it stays zero. Each id must use the same context
        ' class as its InvokeExpression branch, or the tree would describe a different layout.
        If (expressionId = 0) Then
            Dim dataContext As NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly = New NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
            Return dataContext.__Expr0GetTree
        End If
        If (expressionId = 1) Then
            Dim dataContext As NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly = New NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
            Return dataContext.__Expr1GetTree
        End If
        If (expressionId = 2) Then
            Dim dataContext As NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly = New NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
            Return dataContext.__Expr2GetTree
        End If
        If (expressionId = 3) Then
            ' Ids 3 and 9 both build TypedDataContext2 here, matching slot 1 of the cached path.
            Dim dataContext As NavigateToCandidate_Expressions_TypedDataContext2 = New NavigateToCandidate_Expressions_TypedDataContext2(locationReferences)
            Return dataContext.__Expr3GetTree
        End If
        If (expressionId = 4) Then
            ' Id 4 is a reference id, but its tree is the read lambda from __Expr4GetTree; no
            ' setter appears in it.
            Dim dataContext As NavigateToCandidate_Expressions_TypedDataContext4 = New NavigateToCandidate_Expressions_TypedDataContext4(locationReferences)
            Return dataContext.__Expr4GetTree
        End If
        If (expressionId = 5) Then
            ' Id 5 needs the six-variable read-only class, since its tree refers to both HostName
            ' and in_CandidateID.
            Dim dataContext As NavigateToCandidate_Expressions_TypedDataContext4_ForReadOnly = New NavigateToCandidate_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return dataContext.__Expr5GetTree
        End If
        If (expressionId = 6) Then
            Dim dataContext As NavigateToCandidate_Expressions_TypedDataContext4 = New NavigateToCandidate_Expressions_TypedDataContext4(locationReferences)
            Return dataContext.__Expr6GetTree
        End If
        If (expressionId = 7) Then
            Dim dataContext As NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly = New NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
            Return dataContext.__Expr7GetTree
        End If
        If (expressionId = 8) Then
            Dim dataContext As NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly = New NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
            Return dataContext.__Expr8GetTree
        End If
        If (expressionId = 9) Then
            Dim dataContext As NavigateToCandidate_Expressions_TypedDataContext2 = New NavigateToCandidate_Expressions_TypedDataContext2(locationReferences)
            Return dataContext.__Expr9GetTree
        End If
        Return Nothing
    End Function
    
    ''' <summary>
    ''' Root of the writable context chain. It holds no variables of its own; it supplies the shared
    ''' helpers, the constructors that derived levels call with computelocationsOffset False, and
    ''' the bottom of the SetLocationsOffset and Validate chains.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class NavigateToCandidate_Expressions_TypedDataContext0
        Inherits System.Activities.XamlIntegration.CompiledDataContext
        
        ''' <summary>
        ''' This level's copy of the offset. No slot is read at this level, so the value is only
        ''' stored.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' One value for the whole class, shared by every instance. Validate sets it and the
        ''' constructors read it, so the two must agree on the layout.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Used on the cached InvokeExpression path, which also has an activity context; the base
        ''' constructor takes both.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Activities.LocationReference), ByVal activityContext As Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                ' For this root the expected count is zero, so the offset would equal the whole
                ' location count. Derived classes pass False, so this line only runs when the root
                ' itself is built directly.
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext0.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Used on the uncached InvokeExpression path, where the caller already holds Location
        ''' objects.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext0.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Used for expression trees only. No offset is set, so this level's field keeps its
        ''' default of zero.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Thin wrapper over the shared base method. The result is opaque to this class and is only
        ''' passed back to the cache helper.
        ''' </summary>
        Friend Overloads Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activities.Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
        
        ''' <summary>
        ''' Every level defines this same one-line wrapper, so the class named at a call site does
        ''' not change the returned array.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Activities.ActivityContext, ByVal compiledRoot As Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Bottom of the offset chain. Unlike every derived level it calls no base version, which
        ''' ends the downward pass.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub
        
        ''' <summary>
        ''' End of every Validate chain on the writable side. Derived levels call it with
        ''' validateLocationCount False, so it does not look at the list and returns True once the
        ''' count is stored.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            ' Set on every call, because the constructors above read this shared value.
            NavigateToCandidate_Expressions_TypedDataContext0.expectedLocationsCount = 0
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' Root of the read-only chain. It matches TypedDataContext0 but has its own Shared count and
    ''' offset fields, so validating a class on one side does not change the counts used on the
    ''' other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class NavigateToCandidate_Expressions_TypedDataContext0_ForReadOnly
        Inherits System.Activities.XamlIntegration.CompiledDataContext
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Counterpart of the writable constructor. Derived read-only levels pass False here, so
        ''' the offset is set only once, by the most derived class.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Activities.LocationReference), ByVal activityContext As Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Called from the cached InvokeExpression overload, which keeps the result in
        ''' dataContextActivities and reuses it afterwards.
        ''' </summary>
        Friend Overloads Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activities.Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
        
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Activities.ActivityContext, ByVal compiledRoot As Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Ends the read-only offset chain, with no base call.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub
        
        ''' <summary>
        ''' When validateLocationCount is False, which is how every read-only level above calls it,
        ''' it returns True without inspecting any entry.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            NavigateToCandidate_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount = 0
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' Adds the first two variables of every layout: in_CandidateID at slot offset + 0 and
    ''' out_CandidateNotExist at offset + 1. Every deeper writable class derives from it, so these
    ''' two slots come first in each layout.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class NavigateToCandidate_Expressions_TypedDataContext1
        Inherits NavigateToCandidate_Expressions_TypedDataContext0
        
        ''' <summary>
        ''' Own copy of the offset, set through SetLocationsOffset. in_CandidateID adds 0 to it and
        ''' out_CandidateNotExist adds 1.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Two at this level. Validate writes it, and the constructors read it when they compute
        ''' the offset.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' A field, not a property. It holds the slot value only between GetValueTypeValues and
        ''' SetValueTypeValues, so it is stale unless GetValueTypeValues has just run.
        ''' </summary>
        Protected out_CandidateNotExist As Boolean
        
        ''' <summary>
        ''' Passes False to the base so that only this level, or a more derived one, computes the
        ''' offset. The value then flows down through SetLocationsOffset.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Activities.LocationReference), ByVal activityContext As Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext1.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext1.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property in_CandidateID() As String
            Get
                ' Reference-type slots are read straight from the location each time, so they need
                ' no copy in GetValueTypeValues. The index is 0 plus this level's offset.
                Return CType(Me.GetVariableValue((0 + Me.locationsOffset)),String)
            End Get
            Set
                ' Writes straight through to the location at the same index the getter reads. A
                ' String needs no refresh through GetValueTypeValues.
                Me.SetVariableValue((0 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Activities.ActivityContext, ByVal compiledRoot As Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Stores the value for this level, then passes the same number down, so TypedDataContext0
        ''' ends up with the same offset.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Protected Overrides Sub GetValueTypeValues()
            ' Boolean slot at offset + 1, copied into the field so expressions work on a plain
            ' Boolean. The base is called afterwards so that lower levels fill their fields too.
            Me.out_CandidateNotExist = CType(Me.GetVariableValue((1 + Me.locationsOffset)),Boolean)
            MyBase.GetValueTypeValues
        End Sub
        
        Protected Overrides Sub SetValueTypeValues()
            ' Stores the field even when it did not change. Callers refresh it first, so the
            ' stored value is the current one.
            Me.SetVariableValue((1 + Me.locationsOffset), Me.out_CandidateNotExist)
            MyBase.SetValueTypeValues
        End Sub
        
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Fewer than two locations cannot hold this layout. The check fails before any index
            ' is read, which keeps offset + 1 in range.
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                ' The offset counts from the end of the list. With 5 locations it is 3, which puts
                ' in_CandidateID at index 3 and out_CandidateNotExist at index 4. When a deeper
                ' level calls with False, the offset passed in is kept instead.
                offset = (locationReferences.Count - 2)
            End If
            ' Stored before the slot checks, so it is set even when a check below fails.
            NavigateToCandidate_Expressions_TypedDataContext1.expectedLocationsCount = 2
            ' Name and exact type must both match. A variable with the right name but another type
            ' still fails.
            If ((locationReferences((offset + 0)).Name <> "in_CandidateID")  _
                        OrElse (locationReferences((offset + 0)).Type IsNot GetType(String))) Then
                Return false
            End If
            If ((locationReferences((offset + 1)).Name <> "out_CandidateNotExist")  _
                        OrElse (locationReferences((offset + 1)).Type IsNot GetType(Boolean))) Then
                Return false
            End If
            ' Ends at the root, which adds no checks of its own but stores its count of zero.
            Return NavigateToCandidate_Expressions_TypedDataContext0.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only twin of TypedDataContext1. It exposes in_CandidateID through a getter only and
    ''' reads out_CandidateNotExist into a field, with no SetValueTypeValues override, so nothing in
    ''' this chain writes a slot.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class NavigateToCandidate_Expressions_TypedDataContext1_ForReadOnly
        Inherits NavigateToCandidate_Expressions_TypedDataContext0_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Filled by GetValueTypeValues; nothing else in the read-only chain assigns it.
        ''' </summary>
        Protected out_CandidateNotExist As Boolean
        
        Public Sub New(ByVal locations As IList(Of Activities.LocationReference), ByVal activityContext As Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Read from slot offset + 0 on each access, so it reflects the location's value at that
        ''' moment.
        ''' </summary>
        Protected ReadOnly Property in_CandidateID() As String
            Get
                Return CType(Me.GetVariableValue((0 + Me.locationsOffset)),String)
            End Get
        End Property
        
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Activities.ActivityContext, ByVal compiledRoot As Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Same downward pass as on the writable side, keeping each read-only level's copy of the
        ''' offset equal.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Reads the flag like the writable twin, but nothing here writes it back.
        ''' </summary>
        Protected Overrides Sub GetValueTypeValues()
            ' CType converts the slot value; with Option Strict Off, a location holding Nothing
            ' gives False.
            Me.out_CandidateNotExist = CType(Me.GetVariableValue((1 + Me.locationsOffset)),Boolean)
            MyBase.GetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Same checks as TypedDataContext1.Validate, but it stores this class's own count and ends
        ''' at the read-only root.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 2)
            End If
            NavigateToCandidate_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount = 2
            If ((locationReferences((offset + 0)).Name <> "in_CandidateID")  _
                        OrElse (locationReferences((offset + 0)).Type IsNot GetType(String))) Then
                Return false
            End If
            If ((locationReferences((offset + 1)).Name <> "out_CandidateNotExist")  _
                        OrElse (locationReferences((offset + 1)).Type IsNot GetType(Boolean))) Then
                Return false
            End If
            Return NavigateToCandidate_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds ____currentDirectory____ at slot offset + 2 and holds the writable expressions 3 and 9,
    ''' both of which read or assign the process's current directory. TypedDataContext3 and
    ''' TypedDataContext5 derive from it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class NavigateToCandidate_Expressions_TypedDataContext2
        Inherits NavigateToCandidate_Expressions_TypedDataContext1
        
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Three: the two inherited slots plus ____currentDirectory____.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Constructor used for cache slot 1. With True it sets the offset to locations.Count - 3.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Activities.LocationReference), ByVal activityContext As Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext2.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext2.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' String slot at offset + 2, read and written directly on the location with no field copy.
        ''' </summary>
        Protected Property ____currentDirectory____() As String
            Get
                Return CType(Me.GetVariableValue((2 + Me.locationsOffset)),String)
            End Get
            Set
                Me.SetVariableValue((2 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Activities.ActivityContext, ByVal compiledRoot As Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The lambda has the same body as __Expr3Get; the base class's RewriteExpressionTree turns
        ''' it into the tree returned for id 3.
        ''' </summary>
        Friend Function __Expr3GetTree() As System.Linq.Expressions.Expression
            Dim expressionCtorArguments0 As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Dim returnExpression As System.Linq.Expressions.Expression = Me.RewriteExpressionTree(expressionCtorArguments0)
            Return returnExpression
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr3Get() As String
            Return System.Environment.CurrentDirectory
        End Function
        
        ''' <summary>
        ''' GetValueTypeValues runs even though this expression reads no variable, so both Boolean
        ''' slots of the layout are read and converted on each call.
        ''' </summary>
        Public Function ValueType___Expr3Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr3Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr3Set(ByVal value As String)
            ' Sets the current directory of the process, so every thread and every later relative
            ' path in the process sees the new value.
            System.Environment.CurrentDirectory = value
        End Sub
        
        ''' <summary>
        ''' Refresh, assign, write back: the same order as every setter wrapper. It ensures the
        ''' out_CandidateNotExist field holds its current value before SetValueTypeValues stores it
        ''' again.
        ''' </summary>
        Public Sub ValueType___Expr3Set(ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr3Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Tree for id 9, built from the same lambda body as the tree for id 3.
        ''' </summary>
        Friend Function __Expr9GetTree() As System.Linq.Expressions.Expression
            Dim expressionCtorArguments1 As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Dim returnExpression As System.Linq.Expressions.Expression = Me.RewriteExpressionTree(expressionCtorArguments1)
            Return returnExpression
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr9Get() As String
            Return System.Environment.CurrentDirectory
        End Function
        
        Public Function ValueType___Expr9Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr9Get
        End Function
        
        ''' <summary>
        ''' Same process-wide assignment as __Expr3Set. Assigning Nothing, or a path that does not
        ''' exist, makes the Environment.CurrentDirectory setter throw, and the exception leaves
        ''' ValueType___Expr9Set before SetValueTypeValues runs.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr9Set(ByVal value As String)
            System.Environment.CurrentDirectory = value
        End Sub
        
        Public Sub ValueType___Expr9Set(ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr9Set(value)
            Me.SetValueTypeValues
        End Sub
        
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Fewer than three locations cannot hold this layout. The check fails before
            ' locationReferences(offset + 2) is read, which keeps that index in range.
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                ' Counted from the end: with 4 locations the offset is 1, so
                ' ____currentDirectory____ must be at index 3 and in_CandidateID at index 1.
                offset = (locationReferences.Count - 3)
            End If
            NavigateToCandidate_Expressions_TypedDataContext2.expectedLocationsCount = 3
            ' Only the slot this level adds is checked here. Slots 0 and 1 are checked by
            ' TypedDataContext1 with the same offset.
            If ((locationReferences((offset + 2)).Name <> "____currentDirectory____")  _
                        OrElse (locationReferences((offset + 2)).Type IsNot GetType(String))) Then
                Return false
            End If
            Return NavigateToCandidate_Expressions_TypedDataContext1.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only twin of TypedDataContext2 and the class behind cache slot 0. It holds the five
    ''' read expressions 0, 1, 2, 7 and 8, none of which needs more than the three-variable layout.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly
        Inherits NavigateToCandidate_Expressions_TypedDataContext1_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As IList(Of Activities.LocationReference), ByVal activityContext As Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Getter only. Id 8 reads it, and nothing on this side can assign it.
        ''' </summary>
        Protected ReadOnly Property ____currentDirectory____() As String
            Get
                Return CType(Me.GetVariableValue((2 + Me.locationsOffset)),String)
            End Get
        End Property
        
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Activities.ActivityContext, ByVal compiledRoot As Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Tree for id 0: a lambda that returns the constant True, rewritten by the base class like
        ''' every other tree here.
        ''' </summary>
        Friend Function __Expr0GetTree() As System.Linq.Expressions.Expression
            Dim expressionCtorArguments2 As System.Linq.Expressions.Expression(Of System.Func(Of Boolean)) = Function() true
            Dim returnExpression As System.Linq.Expressions.Expression = Me.RewriteExpressionTree(expressionCtorArguments2)
            Return returnExpression
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr0Get() As Boolean
            Return true
        End Function
        
        ''' <summary>
        ''' Returns the constant True without using any variable. GetValueTypeValues still runs and
        ''' reads the Boolean slots, so the layout must still match.
        ''' </summary>
        Public Function ValueType___Expr0Get() As Boolean
            Me.GetValueTypeValues
            Return Me.__Expr0Get
        End Function
        
        ''' <summary>
        ''' Tree for id 1, with the same lambda body as __Expr1Get.
        ''' </summary>
        Friend Function __Expr1GetTree() As System.Linq.Expressions.Expression
            Dim expressionCtorArguments3 As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Dim returnExpression As System.Linq.Expressions.Expression = Me.RewriteExpressionTree(expressionCtorArguments3)
            Return returnExpression
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr1Get() As String
            Return System.Environment.CurrentDirectory
        End Function
        
        ''' <summary>
        ''' Like every wrapper, it refreshes the Boolean fields first, though id 1 uses none of
        ''' them.
        ''' </summary>
        Public Function ValueType___Expr1Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr1Get
        End Function
        
        Friend Function __Expr2GetTree() As System.Linq.Expressions.Expression
            ' This tree is assembled node by node from reflection lookups instead of a quoted
            ' lambda, but it must still describe exactly the call in __Expr2Get. Each GetMethod
            ' name and parameter list has to match an existing member; otherwise the lookup
            ' returns Nothing and building the node throws.
            Dim expressionCtorArguments4 As System.Linq.Expressions.LambdaExpression = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of String))(System.Linq.Expressions.Expression.Call(Nothing, GetType(System.IO.Path).GetMethod("Combine", New System.Type() {GetType(String), GetType(String)}), System.Linq.Expressions.Expression.Property(System.Linq.Expressions.Expression.Property(System.Linq.Expressions.Expression.[New](GetType(System.IO.FileInfo).GetConstructor(New System.Type() {GetType(String)}), System.Linq.Expressions.Expression.Property(System.Linq.Expressions.Expression.Property(System.Linq.Expressions.Expression.Call(Nothing, GetType(System.Type).GetMethod("GetType", New System.Type() {GetType(String)}), System.Linq.Expressions.Expression.Constant("QuabeDex.NavigateToCandidate, ElvoTix.Activities", GetType(String))), GetType(System.Type).GetMethod("get_Assembly")), GetType(System.Reflection.Assembly).GetMethod("get_Location"))), GetType(System.IO.FileInfo).GetMethod("get_Directory")), GetType(System.IO.DirectoryInfo).GetMethod("get_FullName")), System.Linq.Expressions.Expression.Call(System.Linq.Expressions.Expression.Constant("", GetType(String)), GetType(String).GetMethod("Replace", New System.Type() {GetType(Char), GetType(Char)}), System.Linq.Expressions.Expression.Constant("\"C, GetType(Char)), System.Linq.Expressions.Expression.Field(Nothing, GetType(System.IO.Path).GetField("DirectorySeparatorChar", ((System.Reflection.BindingFlags.Static  _
                            Or (System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Public))  _
                            Or System.Reflection.BindingFlags.NonPublic))))))
            ' The lambda built by hand is rewritten in the same way as the quoted ones, so the
            ' tree for id 2 goes through the same base step as every other id.
            Dim returnExpression As System.Linq.Expressions.Expression = Me.RewriteExpressionTree(expressionCtorArguments4)
            Return returnExpression
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr2Get() As String
            ' Type.GetType with an assembly-qualified name returns Nothing when the type cannot be
            ' loaded, and the .Assembly access that follows then throws NullReferenceException.
            ' When the type loads, the first argument is the directory that holds that assembly's
            ' file.
            Return System.IO.Path.Combine(New System.IO.FileInfo(System.Type.GetType("QuabeDex.NavigateToCandidate, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace("\"C, System.IO.Path.DirectorySeparatorChar))
        End Function
        
        ''' <summary>
        ''' Any exception from __Expr2Get, such as the NullReferenceException described there,
        ''' passes straight through this wrapper to InvokeExpression.
        ''' </summary>
        Public Function ValueType___Expr2Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr2Get
        End Function
        
        ''' <summary>
        ''' Tree for id 7, with the same body as the tree for id 0.
        ''' </summary>
        Friend Function __Expr7GetTree() As System.Linq.Expressions.Expression
            Dim expressionCtorArguments5 As System.Linq.Expressions.Expression(Of System.Func(Of Boolean)) = Function() true
            Dim returnExpression As System.Linq.Expressions.Expression = Me.RewriteExpressionTree(expressionCtorArguments5)
            Return returnExpression
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr7Get() As Boolean
            Return true
        End Function
        
        Public Function ValueType___Expr7Get() As Boolean
            Me.GetValueTypeValues
            Return Me.__Expr7Get
        End Function
        
        ''' <summary>
        ''' The lambda reads the ____currentDirectory____ property, so the tree refers to the
        ''' variable slot and not to the process directory.
        ''' </summary>
        Friend Function __Expr8GetTree() As System.Linq.Expressions.Expression
            Dim expressionCtorArguments6 As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() ____currentDirectory____
            Dim returnExpression As System.Linq.Expressions.Expression = Me.RewriteExpressionTree(expressionCtorArguments6)
            Return returnExpression
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr8Get() As String
            ' Reads slot offset + 2 of the locations, not the process directory. It returns
            ' whatever value the workflow last stored there.
            Return Me.____currentDirectory____
        End Function
        
        Public Function ValueType___Expr8Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr8Get
        End Function
        
        ''' <summary>
        ''' Needs at least three locations, like the writable twin. TypedDataContext1_ForReadOnly
        ''' then checks slots 0 and 1 at the same offset.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 3)
            End If
            ' Set to 3 here, and through the calls below to 2 and 0 on the lower read-only levels,
            ' so one call sets the counts of the whole chain beneath this class.
            NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount = 3
            If ((locationReferences((offset + 2)).Name <> "____currentDirectory____")  _
                        OrElse (locationReferences((offset + 2)).Type IsNot GetType(String))) Then
                Return false
            End If
            Return NavigateToCandidate_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds ContextTarget, typed Object, at slot offset + 3, between ____currentDirectory____ and
    ''' the HostName and IsOpen slots that TypedDataContext4 adds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class NavigateToCandidate_Expressions_TypedDataContext3
        Inherits NavigateToCandidate_Expressions_TypedDataContext2
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As IList(Of Activities.LocationReference), ByVal activityContext As Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext3.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext3.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Typed Object, so no conversion happens on get or on set.
        ''' </summary>
        Protected Property ContextTarget() As Object
            Get
                ' Slot offset + 3, returned as stored.
                Return Me.GetVariableValue((3 + Me.locationsOffset))
            End Get
            Set
                ' Writes the given value straight to the location; any object is accepted because
                ' the slot is typed Object.
                Me.SetVariableValue((3 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Activities.ActivityContext, ByVal compiledRoot As Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Keeps this level's copy in step, then passes the value on to TypedDataContext2.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Four locations at least. The offset is Count - 4, so with 4 locations ContextTarget
            ' is index 3 and in_CandidateID index 0.
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            NavigateToCandidate_Expressions_TypedDataContext3.expectedLocationsCount = 4
            ' IsNot compares Type objects by identity, so the variable must be declared exactly as
            ' Object. A more specific declared type fails this check even though its values would
            ' fit.
            If ((locationReferences((offset + 3)).Name <> "ContextTarget")  _
                        OrElse (locationReferences((offset + 3)).Type IsNot GetType(Object))) Then
                Return false
            End If
            ' Lower slots are checked with the offset fixed here, so the whole chain agrees on
            ' where index 0 of the layout sits.
            Return NavigateToCandidate_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only twin of TypedDataContext3, with ContextTarget exposed through a getter only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class NavigateToCandidate_Expressions_TypedDataContext3_ForReadOnly
        Inherits NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As IList(Of Activities.LocationReference), ByVal activityContext As Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected ReadOnly Property ContextTarget() As Object
            Get
                Return Me.GetVariableValue((3 + Me.locationsOffset))
            End Get
        End Property
        
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Activities.ActivityContext, ByVal compiledRoot As Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            If validateLocationCount Then
                ' With 4 locations the offset is 0, so ContextTarget must be the last location.
                offset = (locationReferences.Count - 4)
            End If
            NavigateToCandidate_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount = 4
            If ((locationReferences((offset + 3)).Name <> "ContextTarget")  _
                        OrElse (locationReferences((offset + 3)).Type IsNot GetType(Object))) Then
                Return false
            End If
            Return NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Deepest writable class. It adds HostName at offset + 4 and IsOpen at offset + 5, six slots
    ''' in all, and holds the reference expressions 4 and 6. The cached InvokeExpression puts it in
    ''' cache slot 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class NavigateToCandidate_Expressions_TypedDataContext4
        Inherits NavigateToCandidate_Expressions_TypedDataContext3
        
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Six once Validate has run, zero before that.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Kept in a field like every Boolean slot, so it is valid only after GetValueTypeValues.
        ''' </summary>
        Protected IsOpen As Boolean
        
        Public Sub New(ByVal locations As IList(Of Activities.LocationReference), ByVal activityContext As Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            ' The base is built with False so that it does not compute an offset from its own
            ' smaller expected count. This level computes the offset once, and SetLocationsOffset
            ' hands the same value down to every level.
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext4.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Computes the offset from the Location count, as the cached constructor does. The
        ''' uncached path builds one of these for each id 4 or id 6 call.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext4.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' The setter writes straight to slot offset + 4. Only Boolean slots go through fields.
        ''' </summary>
        Protected Property HostName() As String
            Get
                Return CType(Me.GetVariableValue((4 + Me.locationsOffset)),String)
            End Get
            Set
                Me.SetVariableValue((4 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Activities.ActivityContext, ByVal compiledRoot As Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Declared Overloads, not Overrides, so each level keeps its own private offset field.
        ''' Calling the base keeps every level's copy equal, and each property adds its fixed index
        ''' to the copy of its own level.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr4GetTree() As System.Linq.Expressions.Expression
            ' Must return the same value as __Expr4Get. It reads slot offset + 4 through the
            ' HostName property.
            Dim expressionCtorArguments7 As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() HostName
            Dim returnExpression As System.Linq.Expressions.Expression = Me.RewriteExpressionTree(expressionCtorArguments7)
            Return returnExpression
        End Function
        
        ''' <summary>
        ''' Returns the String slot at offset + 4 through the property, with no field copy.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr4Get() As String
            Return Me.HostName
        End Function
        
        ''' <summary>
        ''' Refreshes IsOpen and out_CandidateNotExist before the read, even though HostName does
        ''' not need it.
        ''' </summary>
        Public Function ValueType___Expr4Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr4Get
        End Function
        
        ''' <summary>
        ''' The property setter stores the value in the location at once; no field is involved.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr4Set(ByVal value As String)
            Me.HostName = value
        End Sub
        
        ''' <summary>
        ''' Order matters here too. GetValueTypeValues fills both Boolean fields, the HostName write
        ''' goes straight to its slot, and SetValueTypeValues then stores the two Boolean fields
        ''' back unchanged. Without the first call, both Boolean slots would receive whatever the
        ''' fields last held, which is False on a new context.
        ''' </summary>
        Public Sub ValueType___Expr4Set(ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr4Set(value)
            Me.SetValueTypeValues
        End Sub
        
        Friend Function __Expr6GetTree() As System.Linq.Expressions.Expression
            ' Reads the field, so it reflects the location only after GetValueTypeValues has
            ' filled it.
            Dim expressionCtorArguments8 As System.Linq.Expressions.Expression(Of System.Func(Of Boolean)) = Function() Me.out_CandidateNotExist
            Dim returnExpression As System.Linq.Expressions.Expression = Me.RewriteExpressionTree(expressionCtorArguments8)
            Return returnExpression
        End Function
        
        ''' <summary>
        ''' Reads the field, not the location; the wrapper below refreshes the field first.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr6Get() As Boolean
            Return Me.out_CandidateNotExist
        End Function
        
        ''' <summary>
        ''' The getter of the id 6 location. Each read refreshes the fields, so it returns the
        ''' slot's current value and not an earlier one.
        ''' </summary>
        Public Function ValueType___Expr6Get() As Boolean
            Me.GetValueTypeValues
            Return Me.__Expr6Get
        End Function
        
        ''' <summary>
        ''' Changes only the field. The location is updated when SetValueTypeValues runs afterwards.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr6Set(ByVal value As Boolean)
            Me.out_CandidateNotExist = value
        End Sub
        
        Public Sub ValueType___Expr6Set(ByVal value As Boolean)
            ' Reading first is what makes the write-back below harmless. SetValueTypeValues stores
            ' every Boolean field of the chain, IsOpen and out_CandidateNotExist alike. Without
            ' this refresh, the field that is not being assigned would still hold its default
            ' False and would overwrite its slot.
            Me.GetValueTypeValues
            Me.__Expr6Set(value)
            ' Pushes the new flag into slot offset + 1. The setter above only changed the field,
            ' so leaving this out would drop the assignment.
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Boolean slots are copied into fields here instead of being read through properties, so
        ''' any Get or Set wrapper must call this before it touches them. Each level reads its own
        ''' slot and then calls the base, so one call leaves every value-type field of the chain
        ''' current.
        ''' </summary>
        Protected Overrides Sub GetValueTypeValues()
            ' CType converts slot offset + 5; with Option Strict Off, a location holding Nothing
            ' gives False.
            Me.IsOpen = CType(Me.GetVariableValue((5 + Me.locationsOffset)),Boolean)
            MyBase.GetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Writes IsOpen back to slot offset + 5, then the base writes out_CandidateNotExist to
        ''' offset + 1. Every value-type field is written, not only the one that changed, which is
        ''' why callers refresh all of them first.
        ''' </summary>
        Protected Overrides Sub SetValueTypeValues()
            Me.SetVariableValue((5 + Me.locationsOffset), Me.IsOpen)
            MyBase.SetValueTypeValues
        End Sub
        
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 6)) Then
                Return false
            End If
            If validateLocationCount Then
                ' The six variables of this chain are taken to be the last six locations. For
                ' example, with 8 locations the offset is 8 - 6 = 2, so in_CandidateID is read
                ' from index 2, ____currentDirectory____ from 4, HostName from 6 and IsOpen from
                ' 7.
                offset = (locationReferences.Count - 6)
            End If
            ' Kept in a Shared field that the constructors of this class read when they compute
            ' the offset. A context built with computelocationsOffset True gets the right offset
            ' only after this Validate has run. Before that the count is zero and the offset
            ' equals the full location count.
            NavigateToCandidate_Expressions_TypedDataContext4.expectedLocationsCount = 6
            ' Name and type must both match exactly. A slot with another name, or a String where a
            ' Boolean is expected, fails the whole check, and CanExecuteExpression then goes on to
            ' its next entry.
            If ((locationReferences((offset + 4)).Name <> "HostName")  _
                        OrElse (locationReferences((offset + 4)).Type IsNot GetType(String))) Then
                Return false
            End If
            If ((locationReferences((offset + 5)).Name <> "IsOpen")  _
                        OrElse (locationReferences((offset + 5)).Type IsNot GetType(Boolean))) Then
                Return false
            End If
            ' Passes False with the offset computed here, so every lower level checks its slots
            ' against the same base instead of recomputing it from its own smaller count.
            Return NavigateToCandidate_Expressions_TypedDataContext3.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only twin of TypedDataContext4 and the class behind cache slot 3. It holds only id 5
    ''' and reads the six-variable layout without writing to it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class NavigateToCandidate_Expressions_TypedDataContext4_ForReadOnly
        Inherits NavigateToCandidate_Expressions_TypedDataContext3_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Protected IsOpen As Boolean
        
        Public Sub New(ByVal locations As IList(Of Activities.LocationReference), ByVal activityContext As Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Getter only, reading slot offset + 4 on each access; id 5 uses it as the start of its
        ''' result.
        ''' </summary>
        Protected ReadOnly Property HostName() As String
            Get
                Return CType(Me.GetVariableValue((4 + Me.locationsOffset)),String)
            End Get
        End Property
        
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Activities.ActivityContext, ByVal compiledRoot As Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Same downward pass: this level first, then TypedDataContext3_ForReadOnly, then each
        ''' lower read-only level.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr5GetTree() As System.Linq.Expressions.Expression
            ' Must build the same value as __Expr5Get below. The tree and the compiled method are
            ' handed out by different members, so changing only one of them gives two results for
            ' one expression.
            Dim expressionCtorArguments9 As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.HostName + "/isak/?module=candidate&page=IdentityCard&action=edit&candidateId=" + Me.in_CandidateID
            Dim returnExpression As System.Linq.Expressions.Expression = Me.RewriteExpressionTree(expressionCtorArguments9)
            Return returnExpression
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr5Get() As String
            ' With two String operands, + concatenates through String.Concat, which treats Nothing
            ' as an empty string. With HostName Nothing, only the fixed path and the id remain.
            ' With in_CandidateID "42", the result ends in "candidateId=42". The id is appended
            ' unchanged, so its characters reach the query string as they are.
            Return ((Me.HostName + "/isak/?module=candidate&page=IdentityCard&action=edit&candidateId=") _
                        + Me.in_CandidateID)
        End Function
        
        ''' <summary>
        ''' Refreshes both Boolean fields first, then concatenates; the result does not depend on
        ''' either Boolean.
        ''' </summary>
        Public Function ValueType___Expr5Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr5Get
        End Function
        
        ''' <summary>
        ''' Fills IsOpen, then lets the base fill out_CandidateNotExist. No write-back exists on
        ''' this side.
        ''' </summary>
        Protected Overrides Sub GetValueTypeValues()
            Me.IsOpen = CType(Me.GetVariableValue((5 + Me.locationsOffset)),Boolean)
            MyBase.GetValueTypeValues
        End Sub
        
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Same six-location rule as the writable twin. With exactly 6 locations the offset is
            ' 0 and HostName sits at index 4.
            If (validateLocationCount AndAlso (locationReferences.Count < 6)) Then
                Return false
            End If
            If validateLocationCount Then
                ' With 7 locations the offset is 1, so IsOpen is checked at index 6 and
                ' in_CandidateID at index 1.
                offset = (locationReferences.Count - 6)
            End If
            ' Stored before the slot checks, as on every level. Once this has run, the
            ' constructors of this class subtract 6.
            NavigateToCandidate_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount = 6
            If ((locationReferences((offset + 4)).Name <> "HostName")  _
                        OrElse (locationReferences((offset + 4)).Type IsNot GetType(String))) Then
                Return false
            End If
            If ((locationReferences((offset + 5)).Name <> "IsOpen")  _
                        OrElse (locationReferences((offset + 5)).Type IsNot GetType(Boolean))) Then
                Return false
            End If
            Return NavigateToCandidate_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Derives from TypedDataContext2 and adds no slots or expressions. Its Validate checks the
    ''' same three-variable layout as TypedDataContext2 and stores a count of 3 for its own
    ''' constructors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class NavigateToCandidate_Expressions_TypedDataContext5
        Inherits NavigateToCandidate_Expressions_TypedDataContext2
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Passes False down, then subtracts this class's own count of 3, which gives the same
        ''' offset TypedDataContext2 would compute.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Activities.LocationReference), ByVal activityContext As Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext5.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext5.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Activities.ActivityContext, ByVal compiledRoot As Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Same count rule as TypedDataContext2: with fewer than three locations it fails before
        ''' any index is read.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 3)
            End If
            NavigateToCandidate_Expressions_TypedDataContext5.expectedLocationsCount = 3
            ' Every slot check happens in TypedDataContext2.Validate, using the offset computed
            ' here.
            Return NavigateToCandidate_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of TypedDataContext5, over the three-variable layout of
    ''' TypedDataContext2_ForReadOnly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class NavigateToCandidate_Expressions_TypedDataContext5_ForReadOnly
        Inherits NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As IList(Of Activities.LocationReference), ByVal activityContext As Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count  _
                                - NavigateToCandidate_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Activities.ActivityContext, ByVal compiledRoot As Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Passes the offset down to TypedDataContext2_ForReadOnly and the levels below it.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 3)
            End If
            NavigateToCandidate_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount = 3
            ' Delegates with validateLocationCount False, so the lower level checks slots 0 to 2
            ' at the offset computed here.
            Return NavigateToCandidate_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
End Class

End Namespace
