' Expression accessors for a workflow data context that exposes the process current directory in
' two forms: a read-write context whose expression reads or assigns Environment.CurrentDirectory,
' and a read-only context whose expression returns the ____currentDirectory____ member. Each
' expression comes both as a tree, passed through RewriteExpressionTree, and as a direct getter or
' setter. The ValueType wrappers call GetValueTypeValues before the direct call and, for writes,
' SetValueTypeValues after it. Each class's shared Validate needs at least three location
' references when counting, stores three as the expected count and hands the rest to its parent
' context with the count check off.
Option Strict Off
Option Explicit On

Imports System
Imports System.Activities
Imports System.Activities.ExpressionParser
Imports System.Activities.XamlIntegration
Imports System.Collections.Generic
Imports System.Linq
Imports System.Linq.Expressions
Imports System.Runtime.CompilerServices

Partial Public Class GetCandidatesWIthFilter_Expressions
    Implements ICompiledExpressionRoot
    
    Partial Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext23
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext2
        
        Friend Function __Expr52GetTree() As System.Linq.Expressions.Expression
            ' The lambda is kept as an expression tree rather than run, so callers get a tree form
            ' of the same read that __Expr52Get performs directly.
            Dim _expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return RewriteExpressionTree(_expression)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function [__Expr52Get]() As String
            Return System.Environment.CurrentDirectory
        End Function
        
        Public Function ValueType___Expr52Get() As String
            GetValueTypeValues()
            Return [__Expr52Get]()
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub [__Expr52Set](ByVal value As String)
            ' Assigning this changes the current directory for the whole process, so relative
            ' paths on every thread resolve against the new value.
            System.Environment.CurrentDirectory = value
        End Sub
        
        Public Sub ValueType___Expr52Set(ByVal value As String)
            GetValueTypeValues()
            [__Expr52Set](value)
            ' Values are loaded before the set and written back after it, so any value-type state
            ' touched by the setter reaches the underlying locations.
            SetValueTypeValues()
        End Sub
        
        Public Overloads Shared Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' The three-reference minimum applies only when validateLocationCount is true; with
            ' false, any count passes this step.
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If (validateLocationCount AndAlso true) Then
                ' The offset skips references ahead of this context's three, e.g. 5 references
                ' give offset 2; offset is ByVal, so the new value only reaches the parent call.
                offset = (locationReferences.Count - 3)
            End If
            expectedLocationsCount = 3
            ' Passing false stops the parent from repeating the count check and makes it use the
            ' offset computed here.
            Dim validationResult As Boolean = GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
            Return validationResult
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Partial Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext23_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly
        
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Shared by all instances; Validate sets it to 3, and the constructors subtract it from
        ''' the location count to find the offset.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            ' The parent is told not to compute an offset itself; this class computes it from its
            ' own expected count and pushes it down through SetLocationsOffset.
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' For example, 4 locations with an expected count of 3 give an offset of 1.
                SetLocationsOffset((locations.Count - expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            ' Delegates directly to the CompiledDataContext cache lookup with the same arguments.
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            ' The same offset is passed on so that lookups made by the parent context line up with
            ' this one.
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr51GetTree() As System.Linq.Expressions.Expression
            Dim _expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() ____currentDirectory____
            Return RewriteExpressionTree(_expression)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function [__Expr51Get]() As String
            ' The read-only context offers only this getter; no setter exists for expression 51.
            Return ____currentDirectory____
        End Function
        
        Public Function ValueType___Expr51Get() As String
            GetValueTypeValues()
            Return [__Expr51Get]()
        End Function
        
        Public Overloads Shared Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If (validateLocationCount AndAlso true) Then
                offset = (locationReferences.Count - 3)
            End If
            expectedLocationsCount = 3
            ' Mirrors the read-write Validate but defers to the read-only parent context.
            Dim validationResult As Boolean = GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
            Return validationResult
        End Function
    End Class
End Class
