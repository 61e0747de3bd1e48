' Lets compiled workflow expressions read and write workflow variables as ordinary members by
' layering typed data contexts over a location list. Each class adds one nested scope's locations
' at fixed indexes and inherits the outer scopes' members from its base, and each has a
' ForReadOnly twin that offers getters only. Validate on the most derived class checks names and
' types, records the expected count and recurses to its base. Constructors then derive one offset
' from that count and push it down the chain. Boolean variables live in cached fields, so the
' ValueType_ wrappers copy them in before use and, for setters, back out afterwards.
Imports System.Activities.XamlIntegration
Imports System.Runtime.CompilerServices

'''<summary>
'''An auto-generated partial class that provides support for compiled XAML expressions.
'''</summary>
Partial Public Class GetCandidatesWIthFilter_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot

    Partial Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext1_ForReadOnly

        ''' <summary>
        ''' Passes every argument unchanged to CompiledDataContext.GetCompiledDataContextCache; the
        ''' class adds no caching of its own, and each level below repeats the same pass-through.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Stores the offset for this level's index arithmetic, then forwards the same value to the
        ''' base, so every ancestor shifts its indexes by the same amount. Declared Shadows, so a
        ''' call resolves by the static type: it starts at the level named and walks up through each
        ''' base.
        ''' </summary>
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' The lambda body mirrors __Expr1Get, so a change to one belongs in the other as well; the
        ''' base's RewriteExpressionTree receives the tree before it is returned.
        ''' </summary>
        Friend Function __Expr1GetTree() As System.Linq.Expressions.Expression
            Return MyBase.RewriteExpressionTree(CType((Function() System.Environment.CurrentDirectory), System.Linq.Expressions.Expression(Of System.Func(Of String))))
        End Function

        <System.Diagnostics.DebuggerHidden()>
        Public Function __Expr1Get() As String
            ' Reads the process-wide current directory at the moment of evaluation, so the result
            ' reflects any directory change made earlier in the same process.
            Return System.Environment.CurrentDirectory
        End Function

        ''' <summary>
        ''' Calls GetValueTypeValues first so that any cached value-type fields are current before
        ''' the getter runs; every ValueType_ getter below follows this two-step pattern.
        ''' </summary>
        Public Function ValueType___Expr1Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr1Get
        End Function


        Friend Function __Expr2GetTree() As System.Linq.Expressions.Expression
            ' Type.GetType returns Nothing when the assembly-qualified name cannot be resolved,
            ' and the chained .Assembly access would then throw instead of yielding a path.
            Return MyBase.RewriteExpressionTree(CType((Function() New System.IO.FileInfo(System.Type.GetType("QuabeDex.GetCandidatesWIthFilter, ElvoTix.Activities").Assembly.Location).Directory.FullName), System.Linq.Expressions.Expression(Of System.Func(Of String))))
        End Function

        <System.Diagnostics.DebuggerHidden()>
        Public Function __Expr2Get() As String
            ' Example: if the defining assembly's Location were C:\a\b\lib.dll,
            ' FileInfo(...).Directory.FullName yields C:\a\b, the folder without the file name.
            Return New System.IO.FileInfo(System.Type.GetType("QuabeDex.GetCandidatesWIthFilter, ElvoTix.Activities").Assembly.Location).Directory.FullName
        End Function

        Public Function ValueType___Expr2Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr2Get
        End Function


        ''' <summary>
        ''' Wraps the variable ____currentDirectory____ as an expression tree; Validate below
        ''' expects that variable at index 2 plus the offset.
        ''' </summary>
        Friend Function __Expr49GetTree() As System.Linq.Expressions.Expression
            Return MyBase.RewriteExpressionTree(CType((Function() ____currentDirectory____), System.Linq.Expressions.Expression(Of System.Func(Of String))))
        End Function

        <System.Diagnostics.DebuggerHidden()>
        Public Function __Expr49Get() As String
            Return ____currentDirectory____
        End Function

        Public Function ValueType___Expr49Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr49Get
        End Function


        ''' <summary>
        ''' The tree is a lambda with the constant True, so evaluating it never reads any location.
        ''' </summary>
        Friend Function __Expr53GetTree() As System.Linq.Expressions.Expression
            Return MyBase.RewriteExpressionTree(CType((Function() True), System.Linq.Expressions.Expression(Of System.Func(Of Boolean))))
        End Function

        <System.Diagnostics.DebuggerHidden()>
        Public Function __Expr53Get() As Boolean
            ' The flag text is resolved to the constant True, as when the root was built, so the
            ' working directory is always switched to the assembly's folder and put back.
            Return True
        End Function

        Public Function ValueType___Expr53Get() As Boolean
            Me.GetValueTypeValues()
            Return Me.__Expr53Get
        End Function

        ''' <summary>
        ''' Confirms the location list fits this scope: ____currentDirectory____ of type String at
        ''' index 2 plus offset. It then hands the same offset to the base. Example: with 5
        ''' references and the count flag set, the offset is 2, so index 4 is checked here.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Fewer than 3 references cannot hold indexes 0 to 2, so the list is rejected before
            ' any indexing could go out of range.
            If validateLocationCount AndAlso (locationReferences.Count < 3) Then
                Return False
            End If
            If validateLocationCount Then
                ' Extra leading references belong to enclosing contexts; the offset skips past
                ' them, so this scope's locations are read from the end of the list.
                offset = (locationReferences.Count - 3)
            End If
            ' Recorded as a side effect so the constructors can later compute the offset as
            ' locations.Count minus 3; before any Validate call the shared field still holds its
            ' default 0.
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount = 3
            ' Both name and exact Type must match; IsNot compares Type objects by reference, so a
            ' location declared with any other type, even a related one, fails.
            If ((locationReferences((2 + offset)).Name <> "____currentDirectory____") OrElse (locationReferences((2 + offset)).Type IsNot GetType(String))) Then
                Return False
            End If
            ' Passing False stops the base from recomputing the offset from its own smaller
            ' expected count, which would shift its indexes by a different amount than this
            ' level's.
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Adds the read-write ContextTarget location at index 3 on top of the scope handled by
    ''' TypedDataContext2, and inherits that scope's members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext3
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2

        ''' <summary>
        ''' Per-level copy of the offset; a private field in a base class is not visible here, so
        ''' each class keeps its own, and SetLocationsOffset sets all of them to the same value.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Shared across all instances of this class and assigned only in Validate; it holds the
        ''' full list length this scope expects when there is no offset.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' The base gets False so it does not compute an offset from its own smaller count; this
        ''' level computes it once, and SetLocationsOffset pushes it to every base. Example: 9
        ''' locations against an expected 4 give an offset of 5.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext3.expectedLocationsCount)
            End If
        End Sub

        ''' <summary>
        ''' Same offset rule, applied to a list of live Location objects instead of references.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext3.expectedLocationsCount)
            End If
        End Sub

        ''' <summary>
        ''' Passes the references straight to the base with no offset work; locationsOffset stays 0
        ''' unless SetLocationsOffset is called later.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Index 3 matches the slot Validate checks for ContextTarget; the offset skips the
        ''' locations of enclosing contexts. The value is typed Object, so callers cast it as
        ''' needed.
        ''' </summary>
        Protected Property ContextTarget() As Object
            Get
                Return Me.GetVariableValue(3 + Me.locationsOffset)
            End Get
            Set(ByVal value As Object)
                ' A reference-type value goes straight to its location by index, so no cached
                ' field needs syncing, unlike the Boolean variables in TypedDataContext4.
                Me.SetVariableValue(3 + Me.locationsOffset, value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Checks ContextTarget at index 3 plus offset and needs at least 4 references when
        ''' counting. Example: 6 references give an offset of 2, so index 5 must be ContextTarget of
        ''' type Object, and the base then checks its own indexes with the same offset of 2.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso (locationReferences.Count < 4) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext3.expectedLocationsCount = 4
            If ((locationReferences((3 + offset)).Name <> "ContextTarget") OrElse (locationReferences((3 + offset)).Type IsNot GetType(Object))) Then
                Return False
            End If
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only twin of TypedDataContext3: it exposes ContextTarget at the same index, but with a
    ''' getter only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext3_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly

        Private locationsOffset As Integer

        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Uses the same offset computation as the read-write class, but against this class's own
        ''' shared count, which only this class's Validate sets.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Read-only view of the index 3 slot; with no setter, expressions bound to this context
        ''' cannot assign ContextTarget.
        ''' </summary>
        Protected ReadOnly Property ContextTarget() As Object
            Get
                Return Me.GetVariableValue(3 + Me.locationsOffset)
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Makes the same checks as TypedDataContext3.Validate, but records the count in this
        ''' class's own field and recurses into the ForReadOnly base chain.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso (locationReferences.Count < 4) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount = 4
            If ((locationReferences((3 + offset)).Name <> "ContextTarget") OrElse (locationReferences((3 + offset)).Type IsNot GetType(Object))) Then
                Return False
            End If
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Adds three variables at indexes 4 to 6. AllLabels is a reference-type property read by
    ''' index, while NoResults and LoadingData are Boolean fields cached from their locations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext4
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext3

        Private locationsOffset As Integer

        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Cached copy of location 5 plus offset. It is current only after GetValueTypeValues and
        ''' reaches the workflow only after SetValueTypeValues.
        ''' </summary>
        Protected NoResults As Boolean

        ''' <summary>
        ''' Cached copy of location 6 plus offset, with the same refresh and write-back rules as
        ''' NoResults.
        ''' </summary>
        Protected LoadingData As Boolean

        ''' <summary>
        ''' Once Validate has run, the offset here is locations.Count minus 7, and it is passed down
        ''' to every base level.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Reads the element sequence from index 4 plus offset and casts it on every read. A
        ''' Nothing value comes back as Nothing, and a stored value of an incompatible type makes
        ''' CType throw InvalidCastException.
        ''' </summary>
        Protected Property AllLabels() As System.Collections.Generic.IEnumerable(Of UiPath.Core.UiElement)
            Get
                Return CType(Me.GetVariableValue(4 + Me.locationsOffset), System.Collections.Generic.IEnumerable(Of UiPath.Core.UiElement))
            End Get
            Set(ByVal value As System.Collections.Generic.IEnumerable(Of UiPath.Core.UiElement))
                Me.SetVariableValue(4 + Me.locationsOffset, value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Expression 4 both reads and writes AllLabels; the tree form mirrors __Expr4Get.
        ''' </summary>
        Friend Function __Expr4GetTree() As System.Linq.Expressions.Expression
            Return MyBase.RewriteExpressionTree(CType((Function() AllLabels), System.Linq.Expressions.Expression(Of System.Func(Of System.Collections.Generic.IEnumerable(Of UiPath.Core.UiElement)))))
        End Function

        <System.Diagnostics.DebuggerHidden()>
        Public Function __Expr4Get() As System.Collections.Generic.IEnumerable(Of UiPath.Core.UiElement)
            Return AllLabels
        End Function

        Public Function ValueType___Expr4Get() As System.Collections.Generic.IEnumerable(Of UiPath.Core.UiElement)
            Me.GetValueTypeValues()
            Return Me.__Expr4Get
        End Function


        <System.Diagnostics.DebuggerHidden()>
        Public Sub __Expr4Set(ByVal value As System.Collections.Generic.IEnumerable(Of UiPath.Core.UiElement))
            ' The assignment goes through the AllLabels setter straight to location 4 plus offset,
            ' with no cached copy in between.
            AllLabels = value
        End Sub

        ''' <summary>
        ''' Refreshes the cached Booleans, runs the setter, then writes the Booleans back. Even this
        ''' AllLabels setter therefore re-stores NoResults and LoadingData with the values just
        ''' loaded.
        ''' </summary>
        Public Sub ValueType___Expr4Set(ByVal value As System.Collections.Generic.IEnumerable(Of UiPath.Core.UiElement))
            Me.GetValueTypeValues()
            Me.__Expr4Set(value)
            Me.SetValueTypeValues()
        End Sub


        Friend Function __Expr37GetTree() As System.Linq.Expressions.Expression
            ' LoadingData is a field, so this tree reads the cached copy; the ValueType_ wrapper
            ' is the path that refreshes it first.
            Return MyBase.RewriteExpressionTree(CType((Function() LoadingData), System.Linq.Expressions.Expression(Of System.Func(Of Boolean))))
        End Function

        <System.Diagnostics.DebuggerHidden()>
        Public Function __Expr37Get() As Boolean
            ' Returns the field as last loaded; without a prior GetValueTypeValues call this may
            ' be a stale value or the default False.
            Return LoadingData
        End Function

        Public Function ValueType___Expr37Get() As Boolean
            Me.GetValueTypeValues()
            Return Me.__Expr37Get
        End Function


        <System.Diagnostics.DebuggerHidden()>
        Public Sub __Expr37Set(ByVal value As Boolean)
            ' Changes only the field; the location itself is untouched until SetValueTypeValues
            ' runs.
            LoadingData = value
        End Sub

        ''' <summary>
        ''' The three steps must stay in this order. Example: location 6 holds True and the value is
        ''' False. The load reads True, the set makes the field False, and the write-back stores
        ''' False. Without the load first, the write-back would also overwrite NoResults with a
        ''' stale field.
        ''' </summary>
        Public Sub ValueType___Expr37Set(ByVal value As Boolean)
            Me.GetValueTypeValues()
            Me.__Expr37Set(value)
            Me.SetValueTypeValues()
        End Sub


        Friend Function __Expr38GetTree() As System.Linq.Expressions.Expression
            ' Same cached-field pattern as LoadingData, applied to NoResults at location 5 plus
            ' offset.
            Return MyBase.RewriteExpressionTree(CType((Function() NoResults), System.Linq.Expressions.Expression(Of System.Func(Of Boolean))))
        End Function

        <System.Diagnostics.DebuggerHidden()>
        Public Function __Expr38Get() As Boolean
            Return NoResults
        End Function

        Public Function ValueType___Expr38Get() As Boolean
            Me.GetValueTypeValues()
            Return Me.__Expr38Get
        End Function


        <System.Diagnostics.DebuggerHidden()>
        Public Sub __Expr38Set(ByVal value As Boolean)
            NoResults = value
        End Sub

        ''' <summary>
        ''' Loads both cached Booleans, assigns NoResults, then stores both back. Only location 5
        ''' changes, since LoadingData is written back with the value just read.
        ''' </summary>
        Public Sub ValueType___Expr38Set(ByVal value As Boolean)
            Me.GetValueTypeValues()
            Me.__Expr38Set(value)
            Me.SetValueTypeValues()
        End Sub


        Friend Function __Expr47GetTree() As System.Linq.Expressions.Expression
            ' out_CandidateDT is not declared in this class; the tree and the getter use the
            ' member inherited through the base chain.
            Return MyBase.RewriteExpressionTree(CType((Function() out_CandidateDT), System.Linq.Expressions.Expression(Of System.Func(Of System.Data.DataTable))))
        End Function

        <System.Diagnostics.DebuggerHidden()>
        Public Function __Expr47Get() As System.Data.DataTable
            Return out_CandidateDT
        End Function

        Public Function ValueType___Expr47Get() As System.Data.DataTable
            Me.GetValueTypeValues()
            Return Me.__Expr47Get
        End Function


        <System.Diagnostics.DebuggerHidden()>
        Public Sub __Expr47Set(ByVal value As System.Data.DataTable)
            ' Replaces the DataTable reference the variable holds; the rows of the previous table
            ' are not copied.
            out_CandidateDT = value
        End Sub

        Public Sub ValueType___Expr47Set(ByVal value As System.Data.DataTable)
            Me.GetValueTypeValues()
            Me.__Expr47Set(value)
            Me.SetValueTypeValues()
        End Sub


        ''' <summary>
        ''' Loads both Booleans from locations 5 and 6 plus offset, then lets the base load its own
        ''' cached values, so one call refreshes every level. CType to Boolean turns a Nothing
        ''' location value into False.
        ''' </summary>
        Protected Overrides Sub GetValueTypeValues()
            Me.NoResults = CType(Me.GetVariableValue(5 + Me.locationsOffset), Boolean)
            Me.LoadingData = CType(Me.GetVariableValue(6 + Me.locationsOffset), Boolean)
            MyBase.GetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Mirror of GetValueTypeValues: stores the cached Booleans back to their locations, then
        ''' defers to the base for its own cached values.
        ''' </summary>
        Protected Overrides Sub SetValueTypeValues()
            Me.SetVariableValue(5 + Me.locationsOffset, Me.NoResults)
            Me.SetVariableValue(6 + Me.locationsOffset, Me.LoadingData)
            MyBase.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Needs at least 7 references. Checks AllLabels, NoResults and LoadingData at indexes 4, 5
        ''' and 6 plus offset, in that order, stopping at the first mismatch. Then validates the
        ''' inherited indexes with the same offset. Example: 7 references give an offset of 0; 10
        ''' give an offset of 3 and indexes 7, 8 and 9.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso (locationReferences.Count < 7) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 7)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4.expectedLocationsCount = 7
            ' The type must be exactly IEnumerable of UiElement; a location declared as a List of
            ' UiElement fails the IsNot check.
            If ((locationReferences((4 + offset)).Name <> "AllLabels") OrElse (locationReferences((4 + offset)).Type IsNot GetType(System.Collections.Generic.IEnumerable(Of UiPath.Core.UiElement)))) Then
                Return False
            End If
            If ((locationReferences((5 + offset)).Name <> "NoResults") OrElse (locationReferences((5 + offset)).Type IsNot GetType(Boolean))) Then
                Return False
            End If
            If ((locationReferences((6 + offset)).Name <> "LoadingData") OrElse (locationReferences((6 + offset)).Type IsNot GetType(Boolean))) Then
                Return False
            End If
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext3.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only twin of TypedDataContext4: AllLabels has only a getter, and it overrides
    ''' GetValueTypeValues but not SetValueTypeValues, since none of its expressions write the
    ''' Booleans.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext3_ForReadOnly

        Private locationsOffset As Integer

        Private Shared expectedLocationsCount As Integer

        Protected NoResults As Boolean

        Protected LoadingData As Boolean

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' Computes the offset from this class's own shared count of 7, which its own
                ' Validate sets, independently of TypedDataContext4.
                Me.SetLocationsOffset(locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter only, reading index 4 plus offset just as the read-write class does.
        ''' </summary>
        Protected ReadOnly Property AllLabels() As System.Collections.Generic.IEnumerable(Of UiPath.Core.UiElement)
            Get
                Return CType(Me.GetVariableValue(4 + Me.locationsOffset), System.Collections.Generic.IEnumerable(Of UiPath.Core.UiElement))
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Friend Function __Expr36GetTree() As System.Linq.Expressions.Expression
            ' Reads the cached LoadingData field, so the ValueType_ wrapper below is what makes
            ' the value current.
            Return MyBase.RewriteExpressionTree(CType((Function() LoadingData), System.Linq.Expressions.Expression(Of System.Func(Of Boolean))))
        End Function

        <System.Diagnostics.DebuggerHidden()>
        Public Function __Expr36Get() As Boolean
            Return LoadingData
        End Function

        Public Function ValueType___Expr36Get() As Boolean
            Me.GetValueTypeValues()
            Return Me.__Expr36Get
        End Function


        Friend Function __Expr39GetTree() As System.Linq.Expressions.Expression
            ' Negated NoResults, True when the flag is False. Example: location 5 holds False, so
            ' after GetValueTypeValues the expression yields True.
            Return MyBase.RewriteExpressionTree(CType((Function() Not (NoResults)), System.Linq.Expressions.Expression(Of System.Func(Of Boolean))))
        End Function

        <System.Diagnostics.DebuggerHidden()>
        Public Function __Expr39Get() As Boolean
            Return Not (NoResults)
        End Function

        Public Function ValueType___Expr39Get() As Boolean
            Me.GetValueTypeValues()
            Return Me.__Expr39Get
        End Function


        Friend Function __Expr48GetTree() As System.Linq.Expressions.Expression
            ' Builds a message from the row count of the inherited out_CandidateDT; a table with
            ' 12 rows yields "Found 12 results". If the table is Nothing, the Rows access throws
            ' NullReferenceException.
            Return MyBase.RewriteExpressionTree(CType((Function() (("Found " & Me.out_CandidateDT.Rows.Count.ToString) & " results")), System.Linq.Expressions.Expression(Of System.Func(Of Object))))
        End Function

        <System.Diagnostics.DebuggerHidden()>
        Public Function __Expr48Get() As Object
            ' The string is returned typed as Object, matching the Func(Of Object) of the tree
            ' form above.
            Return (("Found " & Me.out_CandidateDT.Rows.Count.ToString) & " results")
        End Function

        Public Function ValueType___Expr48Get() As Object
            Me.GetValueTypeValues()
            Return Me.__Expr48Get
        End Function


        ''' <summary>
        ''' Same loading as in TypedDataContext4, reading indexes 5 and 6 plus offset before the
        ''' base refreshes its own values.
        ''' </summary>
        Protected Overrides Sub GetValueTypeValues()
            Me.NoResults = CType(Me.GetVariableValue(5 + Me.locationsOffset), Boolean)
            Me.LoadingData = CType(Me.GetVariableValue(6 + Me.locationsOffset), Boolean)
            MyBase.GetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Validates the same names, types and indexes as TypedDataContext4, but sets this class's
        ''' own expected count and recurses into TypedDataContext3_ForReadOnly.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso (locationReferences.Count < 7) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 7)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount = 7
            If ((locationReferences((4 + offset)).Name <> "AllLabels") OrElse (locationReferences((4 + offset)).Type IsNot GetType(System.Collections.Generic.IEnumerable(Of UiPath.Core.UiElement)))) Then
                Return False
            End If
            If ((locationReferences((5 + offset)).Name <> "NoResults") OrElse (locationReferences((5 + offset)).Type IsNot GetType(Boolean))) Then
                Return False
            End If
            If ((locationReferences((6 + offset)).Name <> "LoadingData") OrElse (locationReferences((6 + offset)).Type IsNot GetType(Boolean))) Then
                Return False
            End If
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Innermost read-write scope: adds kv at index 7, so its full location list holds 8 entries
    ''' when there is no offset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext5
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4

        Private locationsOffset As Integer

        Private Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' Offset is locations.Count minus 8 once Validate has run. Example: 10 locations
                ' give an offset of 2, so kv is read from index 9.
                Me.SetLocationsOffset(locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext5.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext5.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' kv is typed Object and stored at index 7 plus offset; callers cast it as needed.
        ''' </summary>
        Protected Property kv() As Object
            Get
                Return Me.GetVariableValue(7 + Me.locationsOffset)
            End Get
            Set(ByVal value As Object)
                Me.SetVariableValue(7 + Me.locationsOffset, value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Needs 8 references. Checks kv at index 7 plus offset, then lets TypedDataContext4 check
        ''' indexes 4 to 6 and its bases the lower ones. Example: 8 references give an offset of 0
        ''' and index 7; 11 give an offset of 3 and index 10.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso (locationReferences.Count < 8) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 8)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext5.expectedLocationsCount = 8
            If ((locationReferences((7 + offset)).Name <> "kv") OrElse (locationReferences((7 + offset)).Type IsNot GetType(Object))) Then
                Return False
            End If
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4.Validate(locationReferences, False, offset)
        End Function

    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Partial Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext5_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly

        Private locationsOffset As Integer

        Private Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' Subtracts this class's own shared expected count from locations.Count and passes
                ' the result to SetLocationsOffset.
                Me.SetLocationsOffset(locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter-only access to the kv slot at index 7 plus this class's locationsOffset.
        ''' </summary>
        Protected ReadOnly Property kv() As Object
            Get
                Return Me.GetVariableValue(7 + Me.locationsOffset)
            End Get
        End Property

    End Class
End Class
