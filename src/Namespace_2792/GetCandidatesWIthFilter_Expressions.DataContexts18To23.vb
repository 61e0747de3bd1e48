' Maps the named workflow variables that compiled Visual Basic expressions read and write onto
' positions in a list of locations, with one nested class per scope, and hosts the expression
' bodies that run against them. Each class adds at most one variable at a fixed slot after its
' base class's slots, so the layout grows along the inheritance chain: slot 7 holds
' CandidateRegex, slot 8 holds andArgumentResolver or an Object CurrentRow, and slot 9 holds a
' DataRow CurrentRow. Shared Validate checks that chain from the newest slot downward and records
' each class's expected location count. The constructors subtract that count from the real list
' length to get an offset, and SetLocationsOffset pushes the offset down so every level indexes
' the same list the same way. The _ForReadOnly twins expose getters only and carry the read
' expressions, while the writable classes add setters.
Option Strict Off
Option Explicit On

Imports System
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Validation
Imports System.Activities.XamlIntegration
Imports System.Collections.Generic
Imports System.Data
Imports System.Linq
Imports System.Linq.Expressions
Imports System.Net.Mail
Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions
Imports UiPath.Core
Imports UiPath.Core.Activities.Storage
Imports UiPath.Platform.ResourceHandling
Imports UiPath.Robot.Activities.Api

Partial Public Class GetCandidatesWIthFilter_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot
    
    Partial Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly
        
        ''' <summary>
        ''' Shared across all instances. Validate below sets it to 8, the number of locations
        ''' spanned by this level and its bases (slots 0 to 7).
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Builds the same Regex construction as __Expr40Get as a LINQ expression tree and passes
        ''' it through the inherited RewriteExpressionTree. The two bodies must be kept identical so
        ''' that the tree and the direct call describe the same value.
        ''' </summary>
        Friend Function [__Expr40GetTree]() As Expression
            Dim expr40 As Expression(Of Func(Of Regex)) = Function() New Regex("candidateId=(\d+)")
            Return Me.RewriteExpressionTree(expr40)
        End Function
        
        ''' <summary>
        ''' Evaluates directly and creates a new Regex on every call. The pattern captures the
        ''' digits that follow "candidateId=" in group 1, so for the text "candidateId=4821" group 1
        ''' is "4821". Text without that prefix followed by at least one digit does not match.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function [__Expr40Get]() As Regex
            Return New Regex("candidateId=(\d+)")
        End Function
        
        ''' <summary>
        ''' Calls the inherited GetValueTypeValues before evaluating, so whatever that step loads is
        ''' in place first. This particular expression reads no variable, but the wrapper keeps the
        ''' same call order as every other ValueType_ wrapper.
        ''' </summary>
        Public Function ValueType___Expr40Get() As Regex
            Me.GetValueTypeValues
            Return Me.[__Expr40Get]
        End Function
        
        ''' <summary>
        ''' Tree form of __Expr41Get, which reads the inherited LoadingData member. It must stay
        ''' identical to the direct body below.
        ''' </summary>
        Friend Function [__Expr41GetTree]() As Expression
            Dim expr41 As Expression(Of Func(Of Boolean)) = Function() Me.LoadingData
            Return Me.RewriteExpressionTree(expr41)
        End Function
        
        ''' <summary>
        ''' Direct read of LoadingData, with no conversion, since the member is already Boolean.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function [__Expr41Get]() As Boolean
            Return Me.LoadingData
        End Function
        
        ''' <summary>
        ''' Uses the same order as ValueType___Expr40Get: GetValueTypeValues runs first, then the
        ''' direct evaluation.
        ''' </summary>
        Public Function ValueType___Expr41Get() As Boolean
            Me.GetValueTypeValues
            Return Me.[__Expr41Get]
        End Function
        
        ''' <summary>
        ''' Checks that the reference at offset+7 is named CandidateRegex and typed Regex, then lets
        ''' the 4_ForReadOnly level check the lower slots at the same offset. With
        ''' validateLocationCount True, the offset is recomputed so that slot 7 lines up with the
        ''' list's tail: 11 references give offset 3, and index 10 is checked. Fewer than 8
        ''' references fail at once. With False, the caller's offset is used as given and the count
        ''' is not checked.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount Then
                If (locationReferences.Count < 8) Then
                    Return false
                End If
                ' offset is ByVal, so this reassignment stays local and only feeds the checks and
                ' the base call below.
                offset = (locationReferences.Count - 8)
            End If
            ' Stored on every call, before the name and type checks and regardless of their
            ' outcome.
            GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly.expectedLocationsCount = 8
            ' Both the name and the exact Type must match. A variable of a Regex subclass, or one
            ' with a different name at this slot, fails validation.
            If ((locationReferences(CType((offset + 7), Integer)).Name <> "CandidateRegex")  _
                        OrElse (locationReferences(CType((offset + 7), Integer)).Type <> GetType(Regex))) Then
                Return false
            End If
            ' Passing False stops the base from recomputing the offset from its own smaller count,
            ' which would aim its checks at different indexes than the ones just verified.
            Return GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences,  _
                                                                                              false,  _
                                                                                              offset)
        End Function
    End Class
    
    '''<summary>
    '''DataContext class for this expression.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext19
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext18
        
        ''' <summary>
        ''' This level's copy of the offset, set through SetLocationsOffset. Slot numbers below are
        ''' relative to it, so slot 8 is index 8 + locationsOffset.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Shared by all instances and set to 9 by Validate. The constructors subtract it from the
        ''' list length, so Validate has to run before a constructor is asked to compute the offset;
        ''' otherwise the default of 0 makes the offset equal the whole count.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Passes False to the base so that only this, the most-derived level, derives the offset.
        ''' For example, 12 locations with expectedLocationsCount 9 give offset 3, and
        ''' SetLocationsOffset then hands 3 down the chain.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext19.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Same offset rule as the constructor above, but built from a list of Location values
        ''' instead of references.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext19.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Sets no offset, so locationsOffset keeps its default of 0 and slot 8 means index 8.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Slot 8 of the list, read and written through the inherited GetVariableValue and
        ''' SetVariableValue at index 8 plus the offset; with offset 3 that is index 11. The getter
        ''' casts with CType, so a stored value that does not implement IPlaceholderResolver throws
        ''' InvalidCastException, while Nothing passes through.
        ''' </summary>
        Protected Property andArgumentResolver As UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(Me.GetVariableValue((8 + Me.locationsOffset)),  _
                        UiPath.Core.Activities.IPlaceholderResolver)
            End Get
            Set
                Me.SetVariableValue((8 + Me.locationsOffset), value)
            End Set
        End Property
        
        ''' <summary>
        ''' Forwards every argument unchanged to CompiledDataContext.GetCompiledDataContextCache. It
        ''' is declared Shadows so each class in the chain has its own entry point with the same
        ''' behaviour.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Stores the value in this level's field, then forwards it to the base, so every level up
        ''' the chain indexes with the same offset. Without the base call, inherited slots would
        ''' still be read at the base's old offset.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Checks slot 8 for a variable named andArgumentResolver of type IPlaceholderResolver,
        ''' then lets TypedDataContext18 check its own slots at the same offset. For example, 10
        ''' references with validateLocationCount True give offset 1, so index 9 is checked here
        ''' before the base runs.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount Then
                If (locationReferences.Count < 9) Then
                    Return false
                End If
                offset = (locationReferences.Count - 9)
            End If
            ' Recorded for the constructors on every call, whatever the checks below decide.
            GetCandidatesWIthFilter_Expressions_TypedDataContext19.expectedLocationsCount = 9
            If ((locationReferences(CType((offset + 8), Integer)).Name <> "andArgumentResolver")  _
                        OrElse (locationReferences(CType((offset + 8), Integer)).Type <> GetType(UiPath.Core.Activities.IPlaceholderResolver))) Then
                Return false
            End If
            Return GetCandidatesWIthFilter_Expressions_TypedDataContext18.Validate(locationReferences,  _
                                                                                   false,  _
                                                                                   offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only twin of TypedDataContext19. It has the same slot layout and validation but is
    ''' built on the 18_ForReadOnly chain, and it exposes andArgumentResolver for reading only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext19_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly
        
        ''' <summary>
        ''' This level's copy of the offset, kept in step with the base classes through
        ''' SetLocationsOffset.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Set to 9 by Validate and subtracted from the location count by the constructors below.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Only this most-derived level computes the offset. The base receives False and later gets
        ''' the same value through SetLocationsOffset.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext19_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Same rule for a list of Location values: the offset is the count minus 9 once Validate
        ''' has stored the expected count.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext19_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' No offset is computed here, so slot 8 stays at index 8.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Getter-only view of slot 8, using the same index arithmetic and CType cast as the
        ''' writable class.
        ''' </summary>
        Protected ReadOnly Property andArgumentResolver As UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(Me.GetVariableValue((8 + Me.locationsOffset)),  _
                        UiPath.Core.Activities.IPlaceholderResolver)
            End Get
        End Property
        
        ''' <summary>
        ''' Passes straight through to CompiledDataContext.GetCompiledDataContextCache with the
        ''' arguments unchanged.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Updates this level's field first, then the 18_ForReadOnly level, so that level's
        ''' CandidateRegex slot at 7 + offset lines up with slot 8 here.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Same checks as TypedDataContext19.Validate, ending in 18_ForReadOnly.Validate above. For
        ''' example, 9 references with True give offset 0: index 8 must be andArgumentResolver,
        ''' index 7 must be CandidateRegex, and the 4_ForReadOnly level checks the slots below.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount Then
                If (locationReferences.Count < 9) Then
                    Return false
                End If
                offset = (locationReferences.Count - 9)
            End If
            ' Stored before the checks, so it holds 9 even when validation fails.
            GetCandidatesWIthFilter_Expressions_TypedDataContext19_ForReadOnly.expectedLocationsCount = 9
            If ((locationReferences(CType((offset + 8), Integer)).Name <> "andArgumentResolver")  _
                        OrElse (locationReferences(CType((offset + 8), Integer)).Type <> GetType(UiPath.Core.Activities.IPlaceholderResolver))) Then
                Return false
            End If
            ' False keeps offset fixed for the remaining checks down the chain.
            Return GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly.Validate(locationReferences,  _
                                                                                               false,  _
                                                                                               offset)
        End Function
    End Class
    
    '''<summary>
    '''DataContext class for this expression.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext20
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext18
        
        ''' <summary>
        ''' This level's offset copy, added to the slot number in the CurrentRow accessors below.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Set to 9 by Validate and used by the constructors as the number of trailing locations
        ''' this scope occupies.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' The base gets False. This level alone computes count minus 9 and spreads it through
        ''' SetLocationsOffset; 14 locations give offset 5.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext20.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Location-list overload, with the same offset derivation as the constructor above.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext20.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Builds with offset 0, so CurrentRow maps to index 8.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Slot 8 here is a variable named CurrentRow typed Object, the same position that the
        ''' sibling class 19 uses for andArgumentResolver. Values pass through with no conversion,
        ''' since the CType targets Object.
        ''' </summary>
        Protected Property CurrentRow As Object
            Get
                Return CType(Me.GetVariableValue((8 + Me.locationsOffset)),  _
                        Object)
            End Get
            Set
                Me.SetVariableValue((8 + Me.locationsOffset), value)
            End Set
        End Property
        
        ''' <summary>
        ''' Unchanged pass-through to CompiledDataContext.GetCompiledDataContextCache.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Keeps this level and TypedDataContext18 on one offset, so slot 8 here and slot 7 below
        ''' it are read from adjacent indexes.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Requires slot 8 to be named CurrentRow with a declared type of exactly Object. A
        ''' CurrentRow declared as DataRow at this position fails here; that shape belongs to
        ''' TypedDataContext22 at slot 9.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount Then
                If (locationReferences.Count < 9) Then
                    Return false
                End If
                offset = (locationReferences.Count - 9)
            End If
            ' Written before the checks, so the constructors see 9 even when validation fails.
            GetCandidatesWIthFilter_Expressions_TypedDataContext20.expectedLocationsCount = 9
            If ((locationReferences(CType((offset + 8), Integer)).Name <> "CurrentRow")  _
                        OrElse (locationReferences(CType((offset + 8), Integer)).Type <> GetType(Object))) Then
                Return false
            End If
            ' The base continues with the same offset and without counting again.
            Return GetCandidatesWIthFilter_Expressions_TypedDataContext18.Validate(locationReferences,  _
                                                                                   false,  _
                                                                                   offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only twin of TypedDataContext20, built on the 18_ForReadOnly chain and exposing the
    ''' Object CurrentRow without a setter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext20_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly
        
        ''' <summary>
        ''' This level's copy of the offset, kept in step through SetLocationsOffset.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Set to 9 by Validate. The constructors below subtract it from the location count.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Only this level derives the offset; the base constructor gets False.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext20_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Location-list overload with the same count-minus-9 rule.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext20_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Leaves the offset at 0.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Getter-only access to slot 8 at index 8 plus the offset.
        ''' </summary>
        Protected ReadOnly Property CurrentRow As Object
            Get
                Return CType(Me.GetVariableValue((8 + Me.locationsOffset)),  _
                        Object)
            End Get
        End Property
        
        ''' <summary>
        ''' Forwards the arguments unchanged to CompiledDataContext.GetCompiledDataContextCache.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Sets this level's field, then pushes the same value to 18_ForReadOnly so its
        ''' CandidateRegex slot stays aligned.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Checks slot 8 for CurrentRow typed Object, then 18_ForReadOnly checks CandidateRegex at
        ''' offset+7 and passes the rest down. For example, 9 references with True give offset 0, so
        ''' indexes 8 and 7 are checked in that order.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount Then
                If (locationReferences.Count < 9) Then
                    Return false
                End If
                offset = (locationReferences.Count - 9)
            End If
            ' Recorded whatever the result of the checks below.
            GetCandidatesWIthFilter_Expressions_TypedDataContext20_ForReadOnly.expectedLocationsCount = 9
            If ((locationReferences(CType((offset + 8), Integer)).Name <> "CurrentRow")  _
                        OrElse (locationReferences(CType((offset + 8), Integer)).Type <> GetType(Object))) Then
                Return false
            End If
            ' False preserves the offset computed above for the lower levels.
            Return GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly.Validate(locationReferences,  _
                                                                                               false,  _
                                                                                               offset)
        End Function
    End Class
    
    '''<summary>
    '''DataContext class for this expression.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext21
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext18
        
        ''' <summary>
        ''' Offset copy for this level. It has no variable of its own, so the value matters only
        ''' through what it forwards to the base.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Validate sets this to 8, the same span as TypedDataContext18, because this scope adds no
        ''' slot.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Computes count minus 8 as the offset when asked; for example, 10 locations give offset
        ''' 2.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext21.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Location-list overload, using the same count-minus-8 rule.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext21.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Builds with offset 0.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Passes straight through to CompiledDataContext.GetCompiledDataContextCache.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Forwards the offset so the base's slots are read at the same shift.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Adds no slot check of its own. With validateLocationCount True it only requires at least
        ''' 8 references and aligns the offset to them; every name and type check is done by the
        ''' base.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount Then
                If (locationReferences.Count < 8) Then
                    Return false
                End If
                offset = (locationReferences.Count - 8)
            End If
            ' Stored for the constructors, which derive the offset from it.
            GetCandidatesWIthFilter_Expressions_TypedDataContext21.expectedLocationsCount = 8
            Return GetCandidatesWIthFilter_Expressions_TypedDataContext18.Validate(locationReferences,  _
                                                                                   false,  _
                                                                                   offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only scope with no variable of its own. It hosts __Expr44, which reads out_CandidateDT
    ''' through inherited members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext21_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly
        
        ''' <summary>
        ''' Offset copy for this level, forwarded to 18_ForReadOnly through SetLocationsOffset.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Validate sets this to 8 because this scope adds no slot.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Only this level derives the offset, as count minus 8.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext21_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Location-list overload, using the same count-minus-8 rule.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext21_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Leaves the offset at 0.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Forwards the arguments unchanged to CompiledDataContext.GetCompiledDataContextCache.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Keeps this level and 18_ForReadOnly on the same offset, so inherited members such as
        ''' out_CandidateDT resolve against aligned slots.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Tree form of __Expr44Get, which reads the inherited out_CandidateDT. It must stay
        ''' identical to the direct body.
        ''' </summary>
        Friend Function [__Expr44GetTree]() As Expression
            Dim expr44 As Expression(Of Func(Of DataTable)) = Function() Me.out_CandidateDT
            Return Me.RewriteExpressionTree(expr44)
        End Function
        
        ''' <summary>
        ''' Returns the DataTable reference held by out_CandidateDT.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function [__Expr44Get]() As DataTable
            Return Me.out_CandidateDT
        End Function
        
        ''' <summary>
        ''' Runs GetValueTypeValues before the read, the same order as the other read wrappers.
        ''' </summary>
        Public Function ValueType___Expr44Get() As DataTable
            Me.GetValueTypeValues
            Return Me.[__Expr44Get]
        End Function
        
        ''' <summary>
        ''' Only counts and aligns (at least 8 references), then 18_ForReadOnly checks
        ''' CandidateRegex at offset+7 and passes the lower slots down. For example, 8 references
        ''' with True give offset 0.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount Then
                If (locationReferences.Count < 8) Then
                    Return false
                End If
                offset = (locationReferences.Count - 8)
            End If
            ' Stored for the constructors before the base check runs.
            GetCandidatesWIthFilter_Expressions_TypedDataContext21_ForReadOnly.expectedLocationsCount = 8
            Return GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly.Validate(locationReferences,  _
                                                                                               false,  _
                                                                                               offset)
        End Function
    End Class
    
    '''<summary>
    '''DataContext class for this expression.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext22
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext20
        
        ''' <summary>
        ''' This level's copy of the offset, added to 9 in the CurrentRow accessors below.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Set to 10 by Validate. This scope spans slots 0 to 9.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' The base gets False; this level alone computes count minus 10 and passes it down. For
        ''' example, 12 locations give offset 2, so CurrentRow is index 11 and the inherited Object
        ''' CurrentRow is index 10.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext22.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Location-list overload with the same count-minus-10 rule.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext22.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Builds with offset 0, so the DataRow CurrentRow is index 9.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Slot 9 holds a second variable named CurrentRow, typed DataRow. It hides the Object
        ''' CurrentRow at slot 8 inherited from TypedDataContext20, so inside this class CurrentRow
        ''' refers to index 9 plus the offset. The getter's CType throws InvalidCastException if the
        ''' stored value is not a DataRow.
        ''' </summary>
        Protected Property CurrentRow As DataRow
            Get
                Return CType(Me.GetVariableValue((9 + Me.locationsOffset)),  _
                        DataRow)
            End Get
            Set
                Me.SetVariableValue((9 + Me.locationsOffset), value)
            End Set
        End Property
        
        ''' <summary>
        ''' Unchanged pass-through to CompiledDataContext.GetCompiledDataContextCache.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Sets this level's field and forwards to TypedDataContext20, which forwards further, so
        ''' slots 9, 8 and 7 all use one shift.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Tree form of the "ID" column access on the slot-9 DataRow. It must stay identical to
        ''' __Expr46Get and __Expr46Set.
        ''' </summary>
        Friend Function [__Expr46GetTree]() As Expression
            Dim expr46 As Expression(Of Func(Of Object)) = Function() Me.CurrentRow.Item("ID")
            Return Me.RewriteExpressionTree(expr46)
        End Function
        
        ''' <summary>
        ''' Reads the "ID" column by name. A row without that column throws ArgumentException, and a
        ''' CurrentRow of Nothing throws NullReferenceException.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function [__Expr46Get]() As Object
            Return Me.CurrentRow.Item("ID")
        End Function
        
        ''' <summary>
        ''' Runs GetValueTypeValues before the read.
        ''' </summary>
        Public Function ValueType___Expr46Get() As Object
            Me.GetValueTypeValues
            Return Me.[__Expr46Get]
        End Function
        
        ''' <summary>
        ''' Writes into the DataRow's "ID" column, not into the location; the location keeps the
        ''' same row reference. The DataRow may reject a value that does not fit the column.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub [__Expr46Set](ByVal value As Object)
            Me.CurrentRow.Item("ID") = value
        End Sub
        
        ''' <summary>
        ''' Places the write between GetValueTypeValues and SetValueTypeValues, in that order, while
        ''' the read wrappers call only the first.
        ''' </summary>
        Public Sub ValueType___Expr46Set(ByVal value As Object)
            Me.GetValueTypeValues
            Me.[__Expr46Set](value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' For example, with 12 references and True the offset is 2: index 11 must be CurrentRow
        ''' typed DataRow, then TypedDataContext20 checks index 10 for CurrentRow typed Object, and
        ''' its base continues below. As a side effect, the call also sets TypedDataContext20's
        ''' expected count to 9.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount Then
                If (locationReferences.Count < 10) Then
                    Return false
                End If
                offset = (locationReferences.Count - 10)
            End If
            ' Stored before the slot-9 check, so it holds 10 even on failure.
            GetCandidatesWIthFilter_Expressions_TypedDataContext22.expectedLocationsCount = 10
            If ((locationReferences(CType((offset + 9), Integer)).Name <> "CurrentRow")  _
                        OrElse (locationReferences(CType((offset + 9), Integer)).Type <> GetType(DataRow))) Then
                Return false
            End If
            ' The base receives False and the offset already computed, so it checks index offset+8
            ' rather than realigning to the tail.
            Return GetCandidatesWIthFilter_Expressions_TypedDataContext20.Validate(locationReferences,  _
                                                                                   false,  _
                                                                                   offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only twin of TypedDataContext22, built on 20_ForReadOnly. It carries __Expr45, which
    ''' extracts a value from the current row.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext22_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext20_ForReadOnly
        
        ''' <summary>
        ''' Offset copy for this level, added to 9 when reading CurrentRow.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Set to 10 by Validate and subtracted from the location count by the constructors below.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Only this level computes count minus 10; the base constructors receive False.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext22_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Location-list overload with the same offset rule.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext22_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Builds with offset 0.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Getter-only access to the DataRow at slot 9, hiding the Object CurrentRow at slot 8 from
        ''' 20_ForReadOnly.
        ''' </summary>
        Protected ReadOnly Property CurrentRow As DataRow
            Get
                Return CType(Me.GetVariableValue((9 + Me.locationsOffset)),  _
                        DataRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Forwards the arguments unchanged to CompiledDataContext.GetCompiledDataContextCache.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Pushes the offset down to 20_ForReadOnly and then 18_ForReadOnly, so CurrentRow at slot
        ''' 9 and CandidateRegex at slot 7 read from the same list alignment.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Takes column 1 (the second column by position) of the slot-9 row as text, matches
        ''' CandidateRegex against it and returns capture group 1. If CandidateRegex holds a pattern
        ''' like the one in __Expr40, a cell reading "ref candidateId=77" yields "77". A failed
        ''' match gives an empty Value rather than an exception.
        ''' </summary>
        Friend Function [__Expr45GetTree]() As Expression
            Dim expr45 As Expression(Of Func(Of Object)) = Function() DirectCast(Me.CandidateRegex.Match(Me.CurrentRow.Item(1).ToString).Groups(1).Value,  _
                    Object)
            Return Me.RewriteExpressionTree(expr45)
        End Function
        
        ''' <summary>
        ''' The CType to Object changes only the static type; the matched string itself is returned.
        ''' It throws NullReferenceException if CurrentRow or CandidateRegex is Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function [__Expr45Get]() As Object
            Return CType(Me.CandidateRegex.Match(Me.CurrentRow.Item(1).ToString).Groups(1).Value,  _
                    Object)
        End Function
        
        ''' <summary>
        ''' Runs GetValueTypeValues before evaluating, so the row and regex are read afterwards.
        ''' </summary>
        Public Function ValueType___Expr45Get() As Object
            Me.GetValueTypeValues
            Return Me.[__Expr45Get]
        End Function
        
        ''' <summary>
        ''' Checks slot 9 for CurrentRow typed DataRow, then 20_ForReadOnly checks slot 8 for an
        ''' Object CurrentRow and 18_ForReadOnly checks slot 7 for CandidateRegex. For example, 10
        ''' references with True give offset 0, checking indexes 9, 8 and 7 in that order.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount Then
                If (locationReferences.Count < 10) Then
                    Return false
                End If
                offset = (locationReferences.Count - 10)
            End If
            ' Written before the checks, so it is 10 even when validation fails.
            GetCandidatesWIthFilter_Expressions_TypedDataContext22_ForReadOnly.expectedLocationsCount = 10
            If ((locationReferences(CType((offset + 9), Integer)).Name <> "CurrentRow")  _
                        OrElse (locationReferences(CType((offset + 9), Integer)).Type <> GetType(DataRow))) Then
                Return false
            End If
            ' False keeps the offset from this call for the lower levels.
            Return GetCandidatesWIthFilter_Expressions_TypedDataContext20_ForReadOnly.Validate(locationReferences,  _
                                                                                               false,  _
                                                                                               offset)
        End Function
    End Class
    
    '''<summary>
    '''DataContext class for this expression.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Partial Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext23
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext2
        
        ''' <summary>
        ''' This level's copy of the offset. The class inherits directly from TypedDataContext2, so
        ''' its offset is kept in step with that level rather than the 18 chain above.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Read by the constructors below, which subtract it from the location count to derive the
        ''' offset.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Passes False to TypedDataContext2 so the offset is derived once here, as count minus
        ''' expectedLocationsCount, and then forwarded.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext23.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Location-list overload using the same derivation.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext23.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Builds without computing an offset, so it stays 0.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Forwards the arguments unchanged to CompiledDataContext.GetCompiledDataContextCache.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Stores the offset here, then forwards it to TypedDataContext2 so both levels index the
        ''' list with the same shift.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
    End Class
End Class
