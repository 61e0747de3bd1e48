Namespace Namespace_39b4
Partial Public Class ExtractCandidateLog_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot

    ''' <summary>
    ''' Root activity whose compiled expressions this object evaluates. The constructor guarantees
    ''' it is non-null. Every cache lookup and every GetLocation call in InvokeExpression receives
    ''' it, so cached contexts and returned locations are keyed to this one root.
    ''' </summary>
    Private rootActivity As System.Activities.Activity

    ''' <summary>
    ''' Typed as Object and treated as opaque. It stays Nothing until the first InvokeExpression
    ''' call fills it from the root activity. After that, the same value goes to every
    ''' GetCompiledDataContextCacheHelper call, so the data-context activities are computed once per
    ''' instance rather than once per expression.
    ''' </summary>
    Private dataContextActivities As Object

    ''' <summary>
    ''' Initialised to True and passed unchanged both to GetDataContextActivitiesHelper and to every
    ''' cache lookup. The two calls must use the same flag, or the cache array would be built for a
    ''' different view of the root's data-context activities than the one stored in
    ''' dataContextActivities.
    ''' </summary>
    Private forImplementation As Boolean = True

    ''' <summary>
    ''' Stores the root activity that all later lookups need. Rejecting Nothing here, with an
    ''' ArgumentNullException naming the parameter, keeps InvokeExpression from failing later inside
    ''' a cache or location call with a less direct error.
    ''' </summary>
    Public Sub New(ByVal rootActivity As System.Activities.Activity)
        If (rootActivity Is Nothing) Then
            Throw New System.ArgumentNullException("rootActivity")
        End If
        Me.rootActivity = rootActivity
    End Sub

    ''' <summary>
    ''' Reports the language of the expression bodies in this class as the fixed string "VB". This
    ''' matches the Visual Basic lambdas in the nested data-context classes below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    <System.ComponentModel.BrowsableAttribute(false)> _
    Public Function GetLanguage() As String Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetLanguage
        Return "VB"
    End Function

    ''' <summary>
    ''' Maps an expression id from 0 to 36 onto the nested data-context class that holds its body.
    ''' Read-only ids return the computed value directly. Writable ids return a Location built by
    ''' GetLocation from a getter and setter pair, so the caller can assign through it. Each branch
    ''' fetches the cache array for the current activity context and fills its own slot on first
    ''' use. Ids that share a context class therefore share one context object per activity context.
    ''' Ids outside the range fall through to Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    <System.ComponentModel.BrowsableAttribute(false)> _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' Lazy one-time fill. Every branch below passes dataContextActivities to the cache helper,
        ' so it has to be ready before the id dispatch starts. Here it is resolved through the
        ' TypedDataContext0_ForReadOnly helper, which only forwards to
        ' CompiledDataContext.GetDataContextActivities.
        If (Me.dataContextActivities Is Nothing) Then
            Me.dataContextActivities = ExtractCandidateLog_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(Me.rootActivity, Me.forImplementation)
        End If
        ' Ids 0, 1, 2, 34 and 35 share slot 0, which holds only a TypedDataContext2_ForReadOnly.
        ' Id 0 evaluates to the constant True, returned boxed as Object.
        If (expressionId = 0) Then
            ' The final argument 11 is the number of cache slots. Across all branches the slot
            ' indexes run from 0 through 10, one index per context class. Every cache helper in
            ' this file forwards the same five arguments to
            ' CompiledDataContext.GetCompiledDataContextCache, so the slot index, not the helper
            ' class used for the call, is what separates the contexts.
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            ' The slot is filled only when empty. Passing True makes the constructor compute the
            ' locations offset from locations.Count. For example, 5 locations against an expected
            ' count of 3 give an offset of 2. The cached object is then reused by later calls for
            ' ids 1, 2, 34 and 35.
            If (cachedCompiledDataContext(0) Is Nothing) Then
                cachedCompiledDataContext(0) = New ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' This cast cannot fail as long as slot 0 is only ever assigned a
            ' TypedDataContext2_ForReadOnly, which holds for every branch of this method. Putting
            ' another class into slot 0 in any branch would break the cast in all five branches
            ' that read it.
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly)
            ' The ValueType_ wrapper refreshes value-type copies before evaluating. For this
            ' constant body the refresh has no effect on the result.
            Return valDataContext.ValueType___Expr0Get
        End If
        ' Id 1 reads System.Environment.CurrentDirectory through the cached slot 0 context. It is
        ' the read-only counterpart of ids 3 and 36, which return a writable location over the
        ' same property.
        If (expressionId = 1) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(0) Is Nothing) Then
                cachedCompiledDataContext(0) = New ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly)
            Return valDataContext.ValueType___Expr1Get
        End If
        ' Id 2 builds a path from the directory of the assembly that defines the type named in the
        ' expression string. Like ids 0 and 1 it uses slot 0.
        If (expressionId = 2) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(0) Is Nothing) Then
                cachedCompiledDataContext(0) = New ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly)
            Return valDataContext.ValueType___Expr2Get
        End If
        ' Ids 3 and 36 use slot 1, the writable TypedDataContext2. GetLocation(Of String) wraps
        ' the ValueType getter and setter, so assigning through the returned location runs
        ' __Expr3Set. That changes System.Environment.CurrentDirectory for the whole process, not
        ' a workflow variable.
        If (expressionId = 3) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(1) Is Nothing) Then
                cachedCompiledDataContext(1) = New ExtractCandidateLog_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            Dim refDataContext As ExtractCandidateLog_Expressions_TypedDataContext2 = CType(cachedCompiledDataContext(1), ExtractCandidateLog_Expressions_TypedDataContext2)
            Return refDataContext.GetLocation(Of String)(AddressOf refDataContext.ValueType___Expr3Get, AddressOf refDataContext.ValueType___Expr3Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Ids 4, 7, 8, 11, 13, 30 and 32 share slot 2, the writable TypedDataContext4. Each
        ' returns a typed location from GetLocation. The Of type must match the getter's return
        ' type: String here, Boolean for id 7, DataTable for ids 8 and 30.
        If (expressionId = 4) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(2) Is Nothing) Then
                cachedCompiledDataContext(2) = New ExtractCandidateLog_Expressions_TypedDataContext4(locations, activityContext, true)
            End If
            Dim refDataContext As ExtractCandidateLog_Expressions_TypedDataContext4 = CType(cachedCompiledDataContext(2), ExtractCandidateLog_Expressions_TypedDataContext4)
            Return refDataContext.GetLocation(Of String)(AddressOf refDataContext.ValueType___Expr4Get, AddressOf refDataContext.ValueType___Expr4Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Ids 5, 6, 9, 10, 12, 31 and 33 share slot 3, the TypedDataContext4_ForReadOnly, and
        ' return plain values. This keeps them apart from slot 2 even though both classes describe
        ' the same variable scope.
        If (expressionId = 5) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(3) Is Nothing) Then
                cachedCompiledDataContext(3) = New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly = CType(cachedCompiledDataContext(3), ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly)
            Return valDataContext.ValueType___Expr5Get
        End If
        ' Id 6 is a read-only value from slot 3. The ValueType getter runs GetValueTypeValues
        ' first, so any value-type copies held by that context are current before the body reads
        ' them.
        If (expressionId = 6) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(3) Is Nothing) Then
                cachedCompiledDataContext(3) = New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly = CType(cachedCompiledDataContext(3), ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly)
            Return valDataContext.ValueType___Expr6Get
        End If
        ' Id 7 gives a Boolean location over slot 2. Its getter and setter are the ValueType
        ' wrappers, so a write through the location is followed by SetValueTypeValues on the
        ' context.
        If (expressionId = 7) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(2) Is Nothing) Then
                cachedCompiledDataContext(2) = New ExtractCandidateLog_Expressions_TypedDataContext4(locations, activityContext, true)
            End If
            Dim refDataContext As ExtractCandidateLog_Expressions_TypedDataContext4 = CType(cachedCompiledDataContext(2), ExtractCandidateLog_Expressions_TypedDataContext4)
            Return refDataContext.GetLocation(Of Boolean)(AddressOf refDataContext.ValueType___Expr7Get, AddressOf refDataContext.ValueType___Expr7Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 8 gives a DataTable location over slot 2. Writing through the location replaces the
        ' table reference held by the underlying variable. Edits to the rows of a table read
        ' through it need no write.
        If (expressionId = 8) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(2) Is Nothing) Then
                cachedCompiledDataContext(2) = New ExtractCandidateLog_Expressions_TypedDataContext4(locations, activityContext, true)
            End If
            Dim refDataContext As ExtractCandidateLog_Expressions_TypedDataContext4 = CType(cachedCompiledDataContext(2), ExtractCandidateLog_Expressions_TypedDataContext4)
            Return refDataContext.GetLocation(Of System.Data.DataTable)(AddressOf refDataContext.ValueType___Expr8Get, AddressOf refDataContext.ValueType___Expr8Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 9 is a read-only value from the slot 3 context shared with ids 5, 6, 10, 12, 31 and
        ' 33.
        If (expressionId = 9) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(3) Is Nothing) Then
                cachedCompiledDataContext(3) = New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly = CType(cachedCompiledDataContext(3), ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly)
            Return valDataContext.ValueType___Expr9Get
        End If
        ' Id 10 is a read-only value from slot 3. If the slot was already filled by an earlier id
        ' in the same activity context, only the cast and the getter run here.
        If (expressionId = 10) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(3) Is Nothing) Then
                cachedCompiledDataContext(3) = New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly = CType(cachedCompiledDataContext(3), ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly)
            Return valDataContext.ValueType___Expr10Get
        End If
        ' Id 11 gives a String location over slot 2, with the getter and setter taken from the
        ' same cached TypedDataContext4 as ids 4, 7, 8, 13, 30 and 32.
        If (expressionId = 11) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(2) Is Nothing) Then
                cachedCompiledDataContext(2) = New ExtractCandidateLog_Expressions_TypedDataContext4(locations, activityContext, true)
            End If
            Dim refDataContext As ExtractCandidateLog_Expressions_TypedDataContext4 = CType(cachedCompiledDataContext(2), ExtractCandidateLog_Expressions_TypedDataContext4)
            Return refDataContext.GetLocation(Of String)(AddressOf refDataContext.ValueType___Expr11Get, AddressOf refDataContext.ValueType___Expr11Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 12 is a read-only value from slot 3.
        If (expressionId = 12) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(3) Is Nothing) Then
                cachedCompiledDataContext(3) = New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly = CType(cachedCompiledDataContext(3), ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly)
            Return valDataContext.ValueType___Expr12Get
        End If
        ' Id 13 gives a location typed exactly as List(Of DataRow). A caller that expects a
        ' location of another collection type would not get a matching Location(Of T) from this
        ' branch.
        If (expressionId = 13) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(2) Is Nothing) Then
                cachedCompiledDataContext(2) = New ExtractCandidateLog_Expressions_TypedDataContext4(locations, activityContext, true)
            End If
            Dim refDataContext As ExtractCandidateLog_Expressions_TypedDataContext4 = CType(cachedCompiledDataContext(2), ExtractCandidateLog_Expressions_TypedDataContext4)
            Return refDataContext.GetLocation(Of System.Collections.Generic.List(Of System.Data.DataRow))(AddressOf refDataContext.ValueType___Expr13Get, AddressOf refDataContext.ValueType___Expr13Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 14 is the only id that uses slot 4, a TypedDataContext7. It returns an Integer
        ' location over RowIndex, which is inherited from TypedDataContext4.
        If (expressionId = 14) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext7.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(4) Is Nothing) Then
                cachedCompiledDataContext(4) = New ExtractCandidateLog_Expressions_TypedDataContext7(locations, activityContext, true)
            End If
            Dim refDataContext As ExtractCandidateLog_Expressions_TypedDataContext7 = CType(cachedCompiledDataContext(4), ExtractCandidateLog_Expressions_TypedDataContext7)
            Return refDataContext.GetLocation(Of Integer)(AddressOf refDataContext.ValueType___Expr14Get, AddressOf refDataContext.ValueType___Expr14Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 15 is the only id that uses slot 5, a TypedDataContext8_ForReadOnly. It returns the
        ' current out_LogsDT table as a value, read at index 1 plus the offset.
        If (expressionId = 15) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(5) Is Nothing) Then
                cachedCompiledDataContext(5) = New ExtractCandidateLog_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext8_ForReadOnly = CType(cachedCompiledDataContext(5), ExtractCandidateLog_Expressions_TypedDataContext8_ForReadOnly)
            Return valDataContext.ValueType___Expr15Get
        End If
        ' Ids 16, 17, 18, 21, 22, 23, 25 and 26 share slot 6, the TypedDataContext10_ForReadOnly.
        ' Id 16 returns Nothing typed as IFormatProvider.
        If (expressionId = 16) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(6) Is Nothing) Then
                cachedCompiledDataContext(6) = New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly = CType(cachedCompiledDataContext(6), ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly)
            Return valDataContext.ValueType___Expr16Get
        End If
        ' Id 17 returns DateTimeStyles.None boxed as Object, from the same slot 6 context as id
        ' 16.
        If (expressionId = 17) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(6) Is Nothing) Then
                cachedCompiledDataContext(6) = New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly = CType(cachedCompiledDataContext(6), ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly)
            Return valDataContext.ValueType___Expr17Get
        End If
        ' Id 18 returns the text of the CurrentRow cell whose column is named by ColName. It reads
        ' the DataRow-typed CurrentRow at index 10 plus the offset, not the Object-typed one at
        ' index 9.
        If (expressionId = 18) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(6) Is Nothing) Then
                cachedCompiledDataContext(6) = New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly = CType(cachedCompiledDataContext(6), ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly)
            Return valDataContext.ValueType___Expr18Get
        End If
        ' Ids 19, 20 and 24 share slot 7, the writable TypedDataContext10. Id 19 gives a DateTime
        ' location over the RowDateTime field. Its setter writes the field back to the location at
        ' index 11 plus the offset through SetValueTypeValues.
        If (expressionId = 19) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext10.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(7) Is Nothing) Then
                cachedCompiledDataContext(7) = New ExtractCandidateLog_Expressions_TypedDataContext10(locations, activityContext, true)
            End If
            Dim refDataContext As ExtractCandidateLog_Expressions_TypedDataContext10 = CType(cachedCompiledDataContext(7), ExtractCandidateLog_Expressions_TypedDataContext10)
            Return refDataContext.GetLocation(Of System.DateTime)(AddressOf refDataContext.ValueType___Expr19Get, AddressOf refDataContext.ValueType___Expr19Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 20 gives a Boolean location over the DateParsed field. This branch uses the same slot
        ' 7 object as id 19, so the two share one pair of value-type fields.
        If (expressionId = 20) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext10.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(7) Is Nothing) Then
                cachedCompiledDataContext(7) = New ExtractCandidateLog_Expressions_TypedDataContext10(locations, activityContext, true)
            End If
            Dim refDataContext As ExtractCandidateLog_Expressions_TypedDataContext10 = CType(cachedCompiledDataContext(7), ExtractCandidateLog_Expressions_TypedDataContext10)
            Return refDataContext.GetLocation(Of Boolean)(AddressOf refDataContext.ValueType___Expr20Get, AddressOf refDataContext.ValueType___Expr20Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 21 is the read-only DateParsed from slot 6. It is refreshed from index 12 plus the
        ' offset on each evaluation, so it reflects writes made through id 20's location.
        If (expressionId = 21) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(6) Is Nothing) Then
                cachedCompiledDataContext(6) = New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly = CType(cachedCompiledDataContext(6), ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly)
            Return valDataContext.ValueType___Expr21Get
        End If
        ' Id 22 formats RowDateTime as text using the pattern in __Expr22Get. The value comes from
        ' the slot 6 context after refreshing its value-type fields.
        If (expressionId = 22) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(6) Is Nothing) Then
                cachedCompiledDataContext(6) = New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly = CType(cachedCompiledDataContext(6), ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly)
            Return valDataContext.ValueType___Expr22Get
        End If
        ' Id 23 returns RowDateTime boxed to Object.
        If (expressionId = 23) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(6) Is Nothing) Then
                cachedCompiledDataContext(6) = New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly = CType(cachedCompiledDataContext(6), ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly)
            Return valDataContext.ValueType___Expr23Get
        End If
        ' Id 24 gives an Object location over the "DateTemp" column of the DataRow-typed
        ' CurrentRow. Writing through it stores the value into that row cell.
        If (expressionId = 24) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext10.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(7) Is Nothing) Then
                cachedCompiledDataContext(7) = New ExtractCandidateLog_Expressions_TypedDataContext10(locations, activityContext, true)
            End If
            Dim refDataContext As ExtractCandidateLog_Expressions_TypedDataContext10 = CType(cachedCompiledDataContext(7), ExtractCandidateLog_Expressions_TypedDataContext10)
            Return refDataContext.GetLocation(Of Object)(AddressOf refDataContext.ValueType___Expr24Get, AddressOf refDataContext.ValueType___Expr24Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 25 returns RowsToDelete typed as ICollection(Of DataRow). Compare id 27, which
        ' returns the same member typed as IEnumerable from a different context class.
        If (expressionId = 25) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(6) Is Nothing) Then
                cachedCompiledDataContext(6) = New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly = CType(cachedCompiledDataContext(6), ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly)
            Return valDataContext.ValueType___Expr25Get
        End If
        ' Id 26 returns the DataRow-typed CurrentRow itself from slot 6.
        If (expressionId = 26) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(6) Is Nothing) Then
                cachedCompiledDataContext(6) = New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly = CType(cachedCompiledDataContext(6), ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly)
            Return valDataContext.ValueType___Expr26Get
        End If
        ' Id 27 is the only id that uses slot 8, a TypedDataContext12_ForReadOnly. It returns
        ' RowsToDelete as a non-generic IEnumerable.
        If (expressionId = 27) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext12_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(8) Is Nothing) Then
                cachedCompiledDataContext(8) = New ExtractCandidateLog_Expressions_TypedDataContext12_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext12_ForReadOnly = CType(cachedCompiledDataContext(8), ExtractCandidateLog_Expressions_TypedDataContext12_ForReadOnly)
            Return valDataContext.ValueType___Expr27Get
        End If
        ' Id 28 is the only id that uses slot 9, a TypedDataContext13_ForReadOnly. It returns the
        ' DataRow-typed Row read at index 10 plus the offset.
        If (expressionId = 28) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext13_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(9) Is Nothing) Then
                cachedCompiledDataContext(9) = New ExtractCandidateLog_Expressions_TypedDataContext13_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext13_ForReadOnly = CType(cachedCompiledDataContext(9), ExtractCandidateLog_Expressions_TypedDataContext13_ForReadOnly)
            Return valDataContext.ValueType___Expr28Get
        End If
        ' Id 29 is the only id that uses slot 10, the writable TypedDataContext13. It gives a
        ' DataTable location whose setter replaces out_LogsDT at index 1 plus the offset, the same
        ' variable that id 15 reads.
        If (expressionId = 29) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext13.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(10) Is Nothing) Then
                cachedCompiledDataContext(10) = New ExtractCandidateLog_Expressions_TypedDataContext13(locations, activityContext, true)
            End If
            Dim refDataContext As ExtractCandidateLog_Expressions_TypedDataContext13 = CType(cachedCompiledDataContext(10), ExtractCandidateLog_Expressions_TypedDataContext13)
            Return refDataContext.GetLocation(Of System.Data.DataTable)(AddressOf refDataContext.ValueType___Expr29Get, AddressOf refDataContext.ValueType___Expr29Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 30 gives a DataTable location from the slot 2 TypedDataContext4.
        If (expressionId = 30) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(2) Is Nothing) Then
                cachedCompiledDataContext(2) = New ExtractCandidateLog_Expressions_TypedDataContext4(locations, activityContext, true)
            End If
            Dim refDataContext As ExtractCandidateLog_Expressions_TypedDataContext4 = CType(cachedCompiledDataContext(2), ExtractCandidateLog_Expressions_TypedDataContext4)
            Return refDataContext.GetLocation(Of System.Data.DataTable)(AddressOf refDataContext.ValueType___Expr30Get, AddressOf refDataContext.ValueType___Expr30Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 31 is a read-only value from slot 3.
        If (expressionId = 31) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(3) Is Nothing) Then
                cachedCompiledDataContext(3) = New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly = CType(cachedCompiledDataContext(3), ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly)
            Return valDataContext.ValueType___Expr31Get
        End If
        ' Id 32 gives a String location from slot 2.
        If (expressionId = 32) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(2) Is Nothing) Then
                cachedCompiledDataContext(2) = New ExtractCandidateLog_Expressions_TypedDataContext4(locations, activityContext, true)
            End If
            Dim refDataContext As ExtractCandidateLog_Expressions_TypedDataContext4 = CType(cachedCompiledDataContext(2), ExtractCandidateLog_Expressions_TypedDataContext4)
            Return refDataContext.GetLocation(Of String)(AddressOf refDataContext.ValueType___Expr32Get, AddressOf refDataContext.ValueType___Expr32Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 33 is a read-only value from slot 3.
        If (expressionId = 33) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(3) Is Nothing) Then
                cachedCompiledDataContext(3) = New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly = CType(cachedCompiledDataContext(3), ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly)
            Return valDataContext.ValueType___Expr33Get
        End If
        ' Id 34 is the constant True again, evaluated through the same cached slot 0 context as id
        ' 0.
        If (expressionId = 34) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(0) Is Nothing) Then
                cachedCompiledDataContext(0) = New ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly)
            Return valDataContext.ValueType___Expr34Get
        End If
        ' Id 35 is a read-only value from slot 0.
        If (expressionId = 35) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(0) Is Nothing) Then
                cachedCompiledDataContext(0) = New ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Dim valDataContext As ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly)
            Return valDataContext.ValueType___Expr35Get
        End If
        ' Id 36 repeats id 3 with its own Expr36 getter and setter on the slot 1 context.
        ' Assigning through it also changes the process-wide current directory.
        If (expressionId = 36) Then
            Dim cachedCompiledDataContext As System.Activities.XamlIntegration.CompiledDataContext() = ExtractCandidateLog_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 11)
            If (cachedCompiledDataContext(1) Is Nothing) Then
                cachedCompiledDataContext(1) = New ExtractCandidateLog_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            Dim refDataContext As ExtractCandidateLog_Expressions_TypedDataContext2 = CType(cachedCompiledDataContext(1), ExtractCandidateLog_Expressions_TypedDataContext2)
            Return refDataContext.GetLocation(Of String)(AddressOf refDataContext.ValueType___Expr36Get, AddressOf refDataContext.ValueType___Expr36Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Any id outside 0 to 36, including a negative one, yields Nothing rather than an
        ' exception. A caller has to treat Nothing as "no such expression".
        Return Nothing
    End Function

    ''' <summary>
    ''' Uses the same id-to-class mapping as InvokeExpression, but builds a fresh context from the
    ''' location references alone, with no ActivityContext and no cache, and returns the lambda from
    ''' the matching GetTree method. An id whose class differs between the two methods would give a
    ''' tree that disagrees with its runtime evaluation. The constructor used here computes no
    ''' offset, so the offset fields stay at their default of zero.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    <System.ComponentModel.BrowsableAttribute(false)> _
    Public Function GetExpressionTreeForExpression(ByVal expressionId As Integer, ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference)) As System.Linq.Expressions.Expression Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetExpressionTreeForExpression
        ' Ids 0 to 2 are read from TypedDataContext2_ForReadOnly, matching slot 0 in
        ' InvokeExpression.
        If (expressionId = 0) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr0GetTree
        End If
        If (expressionId = 1) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr1GetTree
        End If
        If (expressionId = 2) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr2GetTree
        End If
        ' Id 3 takes its tree from the writable TypedDataContext2, as in InvokeExpression. The
        ' tree comes from __Expr3GetTree, not from the setter.
        If (expressionId = 3) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext2(locationReferences).__Expr3GetTree
        End If
        If (expressionId = 4) Then
            ' Ids 4 to 13 alternate between TypedDataContext4 and TypedDataContext4_ForReadOnly
            ' exactly as InvokeExpression alternates slots 2 and 3.
            Return New ExtractCandidateLog_Expressions_TypedDataContext4(locationReferences).__Expr4GetTree
        End If
        If (expressionId = 5) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locationReferences).__Expr5GetTree
        End If
        If (expressionId = 6) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locationReferences).__Expr6GetTree
        End If
        If (expressionId = 7) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext4(locationReferences).__Expr7GetTree
        End If
        If (expressionId = 8) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext4(locationReferences).__Expr8GetTree
        End If
        If (expressionId = 9) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locationReferences).__Expr9GetTree
        End If
        If (expressionId = 10) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locationReferences).__Expr10GetTree
        End If
        If (expressionId = 11) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext4(locationReferences).__Expr11GetTree
        End If
        If (expressionId = 12) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locationReferences).__Expr12GetTree
        End If
        If (expressionId = 13) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext4(locationReferences).__Expr13GetTree
        End If
        If (expressionId = 14) Then
            ' Id 14 is the only tree taken from TypedDataContext7, the class that exposes RowIndex
            ' as an Integer expression.
            Return New ExtractCandidateLog_Expressions_TypedDataContext7(locationReferences).__Expr14GetTree
        End If
        If (expressionId = 15) Then
            ' Id 15 is the only tree taken from TypedDataContext8_ForReadOnly.
            Return New ExtractCandidateLog_Expressions_TypedDataContext8_ForReadOnly(locationReferences).__Expr15GetTree
        End If
        If (expressionId = 16) Then
            ' Ids 16 to 26 use the two TypedDataContext10 variants. Ids 19, 20 and 24 use the
            ' writable class, and the rest use the read-only one.
            Return New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locationReferences).__Expr16GetTree
        End If
        If (expressionId = 17) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locationReferences).__Expr17GetTree
        End If
        If (expressionId = 18) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locationReferences).__Expr18GetTree
        End If
        If (expressionId = 19) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext10(locationReferences).__Expr19GetTree
        End If
        If (expressionId = 20) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext10(locationReferences).__Expr20GetTree
        End If
        If (expressionId = 21) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locationReferences).__Expr21GetTree
        End If
        If (expressionId = 22) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locationReferences).__Expr22GetTree
        End If
        If (expressionId = 23) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locationReferences).__Expr23GetTree
        End If
        If (expressionId = 24) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext10(locationReferences).__Expr24GetTree
        End If
        If (expressionId = 25) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locationReferences).__Expr25GetTree
        End If
        If (expressionId = 26) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locationReferences).__Expr26GetTree
        End If
        If (expressionId = 27) Then
            ' Id 27 is the only tree from TypedDataContext12_ForReadOnly.
            Return New ExtractCandidateLog_Expressions_TypedDataContext12_ForReadOnly(locationReferences).__Expr27GetTree
        End If
        If (expressionId = 28) Then
            ' Ids 28 and 29 come from the two TypedDataContext13 variants, read-only for the Row
            ' value and writable for the out_LogsDT location.
            Return New ExtractCandidateLog_Expressions_TypedDataContext13_ForReadOnly(locationReferences).__Expr28GetTree
        End If
        If (expressionId = 29) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext13(locationReferences).__Expr29GetTree
        End If
        ' Ids 30 to 36 reuse classes already seen: TypedDataContext4 variants for ids 30 to 33,
        ' and TypedDataContext2 variants for ids 34 to 36.
        If (expressionId = 30) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext4(locationReferences).__Expr30GetTree
        End If
        If (expressionId = 31) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locationReferences).__Expr31GetTree
        End If
        If (expressionId = 32) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext4(locationReferences).__Expr32GetTree
        End If
        If (expressionId = 33) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locationReferences).__Expr33GetTree
        End If
        If (expressionId = 34) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr34GetTree
        End If
        If (expressionId = 35) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr35GetTree
        End If
        If (expressionId = 36) Then
            Return New ExtractCandidateLog_Expressions_TypedDataContext2(locationReferences).__Expr36GetTree
        End If
        ' Unknown ids return Nothing, as InvokeExpression does.
        Return Nothing
    End Function

    ''' <summary>
    ''' Base of the writable context chain. It declares no variables of its own. Its Validate
    ''' records an expected count of zero, and it supplies the shared cache and data-context helpers
    ''' that the derived classes redeclare.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext0
        Inherits System.Activities.XamlIntegration.CompiledDataContext

        ''' <summary>
        ''' Shift added to every variable index at this level of the chain. Every class in the chain
        ''' keeps its own private copy, which SetLocationsOffset fills from the most derived level
        ''' downward.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Filled only by Validate and read by the constructors to compute the offset. Until
        ''' Validate has run, it holds zero, and the computed offset equals locations.Count. The
        ''' constructors therefore depend on Validate having been called first.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Runtime constructor. When asked, it sets the offset to locations.Count minus the
        ''' expected count. With zero expected, 4 locations give an offset of 4.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext0.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Builds the context from a list of Location objects instead of references, with the same
        ''' optional offset computation.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext0.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' References-only constructor used by GetExpressionTreeForExpression. It computes no
        ''' offset.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Thin forwarder to CompiledDataContext.GetDataContextActivities. InvokeExpression calls
        ''' the read-only twin of this helper once and caches its result.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean) As Object
            Return System.Activities.XamlIntegration.CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function

        ''' <summary>
        ''' Forwards all five arguments unchanged to
        ''' CompiledDataContext.GetCompiledDataContextCache. The count argument decides how many
        ''' slots the returned array is indexed over.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' End of the offset chain. It only stores the value, because there is no typed base below
        ''' it to propagate to.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub

        ''' <summary>
        ''' With no variables to check at this level, it records zero as the expected count and
        ''' accepts the list whenever the count test passes. The derived Validate methods call it
        ''' last, with the count check turned off.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return False
            End If
            Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext0.expectedLocationsCount = 0
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Read-only twin of TypedDataContext0. It is the base of the chain whose properties expose
    ''' getters only, and InvokeExpression uses its static helper to resolve dataContextActivities.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext0_ForReadOnly
        Inherits System.Activities.XamlIntegration.CompiledDataContext

        ''' <summary>
        ''' Offset for this level of the read-only chain, kept separately from the writable chain's
        ''' field of the same name.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to zero by Validate and read by the constructors when they compute an offset.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Computes locations.Count minus the expected count when requested. Derived constructors
        ''' pass False so that only the most derived class computes it.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list form of the runtime constructor, with the same offset rule.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Used when only location references exist, as in building expression trees. No offset is
        ''' computed.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' This is the helper that InvokeExpression actually calls, once per instance, to get the
        ''' data-context activities for the root.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean) As Object
            Return System.Activities.XamlIntegration.CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function

        ''' <summary>
        ''' Same forwarding as the writable base. The array it returns is indexed by the fixed slot
        ''' numbers used in InvokeExpression.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Bottom of the read-only offset chain. It stores the value only.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub

        ''' <summary>
        ''' Accepts the list and records zero expected locations, mirroring
        ''' TypedDataContext0.Validate.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return False
            End If
            Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount = 0
            Return True
        End Function
    End Class

    ''' <summary>
    ''' First writable level with variables. It maps in_CandidateId to index 0 and out_LogsDT to
    ''' index 1, both counted from this context's offset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext1
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext0

        ''' <summary>
        ''' Each class declares its own private offset, so this level's properties read the value
        ''' that SetLocationsOffset pushed into this field, not a base field.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Becomes 2 once Validate runs, because this level and its bases use the last two location
        ''' slots.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Passes False to the base so that TypedDataContext0 does not compute an offset from its
        ''' own zero expected count. For example, with 2 locations it would otherwise get an offset
        ''' of 2, and index 0 would point past the list. Only this level's count is used.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext1.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list variant. The base offset is still suppressed, so the most derived class
        ''' sets it once for every level.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext1.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Tree-building constructor. The offset stays zero here.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Reads and writes the location at index 0 plus the offset, cast to String. With 5
        ''' locations and an expected count of 2, the offset is 3 and in_CandidateId lives at index
        ''' 3.
        ''' </summary>
        Protected Property in_CandidateId() As String
            Get
                Return CType(MyBase.GetVariableValue((0 + Me.locationsOffset)), String)
            End Get
            Set
                MyBase.SetVariableValue((0 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Location at index 1 plus the offset, cast to DataTable. Assigning replaces the
        ''' variable's table reference. Rows changed on the table returned by the getter need no
        ''' write back through this setter.
        ''' </summary>
        Protected Property out_LogsDT() As System.Data.DataTable
            Get
                Return CType(MyBase.GetVariableValue((1 + Me.locationsOffset)), System.Data.DataTable)
            End Get
            Set
                MyBase.SetVariableValue((1 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Overloads keeps this helper available on the derived class. It forwards the same
        ''' arguments as every other cache helper, so the result does not depend on which class it
        ''' is called through.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Stores the offset for this level, then passes the same value down, so the base levels'
        ''' properties shift by the same amount. Without the base call, the lower levels would keep
        ''' an offset of zero.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Checks that the references end with in_CandidateId as String and out_LogsDT as
        ''' DataTable, then lets the base check the earlier slots.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                ' Fewer than two references cannot hold this level's two variables.
                Return False
            Else
                ' Only the outermost call derives the offset. Nested calls arrive with
                ' validateLocationCount False and reuse the offset they were given.
                If validateLocationCount Then
                    ' The offset is a ByVal parameter, so this change stays local. Example: 5
                    ' references give an offset of 3, and the checks below look at indexes 3 and
                    ' 4.
                    offset = (locationReferences.Count - 2)
                End If
                ' Recorded before the name checks, so the constructors see 2 even if a check below
                ' then returns False.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext1.expectedLocationsCount = 2
                ' Name and type must both match. A variable with the right name but another type,
                ' say Object, fails here.
                If ((locationReferences((offset + 0)).Name <> "in_CandidateId") _
                            OrElse (locationReferences((offset + 0)).Type <> GetType(String))) Then
                    ' A mismatch at index 0 plus the offset rejects the whole list.
                    Return False
                ElseIf ((locationReferences((offset + 1)).Name <> "out_LogsDT") _
                            OrElse (locationReferences((offset + 1)).Type <> GetType(System.Data.DataTable))) Then
                    ' A mismatch at the out_LogsDT slot rejects the list.
                    Return False
                Else
                    ' Hands the same offset to TypedDataContext0.Validate with the count check
                    ' off, so the base checks its own slots relative to this level's offset
                    ' instead of recomputing one from its own count.
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext0.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' Read-only twin of TypedDataContext1. It gives the same two variables at the same indexes but
    ''' exposes getters only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext1_ForReadOnly
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext0_ForReadOnly

        ''' <summary>
        ''' Private offset for this read-only level, filled by its own SetLocationsOffset.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 2 by Validate and used by the constructors.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Suppresses the base offset with False and computes its own when asked.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list variant with the same suppression of the base offset.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Tree-building constructor with no offset.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter over index 0 plus the offset, cast to String. It has no setter, so an expression
        ''' in this chain cannot assign in_CandidateId.
        ''' </summary>
        Protected ReadOnly Property in_CandidateId() As String
            Get
                Return CType(MyBase.GetVariableValue((0 + Me.locationsOffset)), String)
            End Get
        End Property

        ''' <summary>
        ''' Getter over index 1 plus the offset, returning the table reference.
        ''' </summary>
        Protected ReadOnly Property out_LogsDT() As System.Data.DataTable
            Get
                Return CType(MyBase.GetVariableValue((1 + Me.locationsOffset)), System.Data.DataTable)
            End Get
        End Property

        ''' <summary>
        ''' Forwards to the shared cache method like every other helper in this file.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Stores the offset and pushes it down to TypedDataContext0_ForReadOnly.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Applies the same two name-and-type checks as TypedDataContext1.Validate, then defers to
        ''' the read-only base.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                ' Rejects lists shorter than this level's two slots.
                Return False
            Else
                ' Derives the offset only on the outermost call.
                If validateLocationCount Then
                    ' With 2 references the offset is 0, so the checks look at indexes 0 and 1.
                    offset = (locationReferences.Count - 2)
                End If
                ' Records the count that the constructors of this class will use.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount = 2
                ' in_CandidateId must be String at index 0 plus the offset.
                If ((locationReferences((offset + 0)).Name <> "in_CandidateId") _
                            OrElse (locationReferences((offset + 0)).Type <> GetType(String))) Then
                    ' Wrong name or type at the first slot.
                    Return False
                ElseIf ((locationReferences((offset + 1)).Name <> "out_LogsDT") _
                            OrElse (locationReferences((offset + 1)).Type <> GetType(System.Data.DataTable))) Then
                    ' Wrong name or type at the out_LogsDT slot.
                    Return False
                Else
                    ' Continues with the read-only base, count check off and offset unchanged.
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' Writable level that adds ____currentDirectory____ at index 2 and holds the settable bodies
    ''' of ids 3 and 36. Those bodies use System.Environment.CurrentDirectory, not this variable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext2
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext1

        ''' <summary>
        ''' Offset for this level, pushed down to TypedDataContext1 and TypedDataContext0 by
        ''' SetLocationsOffset.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Becomes 3 when Validate runs.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Passes False so that TypedDataContext1 does not compute a wrong offset from its count of
        ''' 2. With 3 locations, TypedDataContext1 alone would give 1, while this level gives 0.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext2.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list variant. The offset comes only from this level's expected count.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext2.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Tree-building constructor used for ids 3 and 36.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Location at index 2 plus the offset, cast to String, readable and writable.
        ''' </summary>
        Protected Property ____currentDirectory____() As String
            Get
                Return CType(MyBase.GetVariableValue((2 + Me.locationsOffset)), String)
            End Get
            Set
                MyBase.SetVariableValue((2 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Cache helper used by the id 3 and id 36 branches. It returns the same kind of array as
        ''' every other helper.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Stores, then chains the offset down to the in_CandidateId and out_LogsDT level.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Builds the lambda for id 3 over the process current directory and passes it through the
        ''' base class's RewriteExpressionTree before returning it.
        ''' </summary>
        Friend Function __Expr3GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' DebuggerHidden makes the debugger step over this body.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr3Get() As String
            Return System.Environment.CurrentDirectory
        End Function

        ''' <summary>
        ''' Refreshes value-type copies, then evaluates. Neither this class nor TypedDataContext1 or
        ''' TypedDataContext0 overrides GetValueTypeValues, so the call reaches
        ''' CompiledDataContext's own version.
        ''' </summary>
        Public Function ValueType___Expr3Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr3Get
        End Function

        ''' <summary>
        ''' Assigning Environment.CurrentDirectory changes the working directory of the whole
        ''' process. It throws if the directory does not exist.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr3Set(ByVal value As String)
            System.Environment.CurrentDirectory = value
        End Sub

        ''' <summary>
        ''' Runs in three steps: refresh copies, assign, then write copies back. GetLocation for id
        ''' 3 uses this as its setter.
        ''' </summary>
        Public Sub ValueType___Expr3Set(ByVal value As String)
            Me.GetValueTypeValues()
            Me.__Expr3Set(value)
            Me.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Tree for id 36, with the same body as id 3. It is kept separate because each id resolves
        ''' its own GetTree method.
        ''' </summary>
        Friend Function __Expr36GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Same read as __Expr3Get, hidden from the debugger.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr36Get() As String
            Return System.Environment.CurrentDirectory
        End Function

        ''' <summary>
        ''' Getter passed to GetLocation for id 36.
        ''' </summary>
        Public Function ValueType___Expr36Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr36Get
        End Function

        ''' <summary>
        ''' Same process-wide directory change as __Expr3Set.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr36Set(ByVal value As String)
            System.Environment.CurrentDirectory = value
        End Sub

        ''' <summary>
        ''' Setter passed to GetLocation for id 36, with the same refresh, assign and write-back
        ''' order.
        ''' </summary>
        Public Sub ValueType___Expr36Set(ByVal value As String)
            Me.GetValueTypeValues()
            Me.__Expr36Set(value)
            Me.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Expects 3 references, checks the ____currentDirectory____ slot, then lets
        ''' TypedDataContext1 check indexes 0 and 1.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                ' Fewer than 3 references cannot hold the three variables of this chain.
                Return False
            Else
                ' Derives the offset on the outermost call only.
                If validateLocationCount Then
                    ' Example: 4 references give an offset of 1, so ____currentDirectory____ is
                    ' expected at index 3.
                    offset = (locationReferences.Count - 3)
                End If
                ' Stored before the checks so that the constructors compute offsets against 3.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext2.expectedLocationsCount = 3
                ' Only the slot added by this level is checked here. The lower slots are checked
                ' by the delegated call.
                If ((locationReferences((offset + 2)).Name <> "____currentDirectory____") _
                            OrElse (locationReferences((offset + 2)).Type <> GetType(String))) Then
                    ' Rejects the list if slot 2 plus the offset is not a String named
                    ' ____currentDirectory____.
                    Return False
                Else
                    ' Continues down the chain with the count check off and this offset.
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext1.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Partial Private Class ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext1_ForReadOnly

        ''' <summary>
        ''' Private offset for the read-only level that serves slot 0 of the cache.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Uses this class's own expectedLocationsCount and passes False down, as every level of
        ''' the chain does.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list variant with the same offset rule.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' References-only constructor used for the trees of ids 0, 1, 2, 34 and 35.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter over index 2 plus the offset. None of the expression bodies in this class read
        ''' it.
        ''' </summary>
        Protected ReadOnly Property ____currentDirectory____() As String
            Get
                Return CType(MyBase.GetVariableValue((2 + Me.locationsOffset)), String)
            End Get
        End Property

        ''' <summary>
        ''' This is the helper the slot 0 branches call.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Pushes the offset down into TypedDataContext1_ForReadOnly and
        ''' TypedDataContext0_ForReadOnly.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree for id 0, a constant True lambda.
        ''' </summary>
        Friend Function __Expr0GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of Boolean)) = Function() True
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' The runtime body of id 0, hidden from the debugger.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr0Get() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Read-only getter called by InvokeExpression for id 0.
        ''' </summary>
        Public Function ValueType___Expr0Get() As Boolean
            Me.GetValueTypeValues()
            Return Me.__Expr0Get
        End Function

        ''' <summary>
        ''' Tree for id 1, a read of the process current directory.
        ''' </summary>
        Friend Function __Expr1GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Returns the working directory at the moment of evaluation. Later changes through ids 3
        ''' or 36 are visible on the next call.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr1Get() As String
            Return System.Environment.CurrentDirectory
        End Function

        ''' <summary>
        ''' Getter used by the id 1 branch.
        ''' </summary>
        Public Function ValueType___Expr1Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr1Get
        End Function

        ''' <summary>
        ''' Tree for id 2, built from the same expression as __Expr2Get.
        ''' </summary>
        Friend Function __Expr2GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.IO.Path.Combine(New System.IO.FileInfo(System.Type.GetType("QuabeDex.ExtractCandidateLog, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace("\"c, System.IO.Path.DirectorySeparatorChar))
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Resolves the type by the assembly-qualified name in the string. It takes that type's
        ''' assembly file, gets its directory's full path, and combines it with a second segment
        ''' whose backslashes are replaced by the platform directory separator. Type.GetType returns
        ''' Nothing when the name cannot be resolved, and the following .Assembly access then throws
        ''' NullReferenceException.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr2Get() As String
            Return System.IO.Path.Combine(New System.IO.FileInfo(System.Type.GetType("QuabeDex.ExtractCandidateLog, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace("\"c, System.IO.Path.DirectorySeparatorChar))
        End Function

        ''' <summary>
        ''' Getter used by the id 2 branch.
        ''' </summary>
        Public Function ValueType___Expr2Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr2Get
        End Function

        ''' <summary>
        ''' Tree for id 34, the same constant True as id 0 but under its own id.
        ''' </summary>
        Friend Function __Expr34GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of Boolean)) = Function() True
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Constant body for id 34.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr34Get() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Getter used by the id 34 branch.
        ''' </summary>
        Public Function ValueType___Expr34Get() As Boolean
            Me.GetValueTypeValues()
            Return Me.__Expr34Get
        End Function
    End Class

    ''' <summary>
    ''' Writable level above TypedDataContext4. It adds a variable named CurrentRow, typed Object,
    ''' at index 9. TypedDataContext9 later adds a second CurrentRow typed DataRow at index 10, and
    ''' that one hides this one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext6
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4

        ''' <summary>
        ''' Offset for this level, pushed down into TypedDataContext4.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Becomes 10 once Validate runs.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Suppresses the base offset so that TypedDataContext4's own count does not skew the
        ''' indexes.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext6.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list form with the same offset rule.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext6.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' References-only form.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Untyped access to index 9 plus the offset. No cast is applied, so callers get whatever
        ''' object the location holds.
        ''' </summary>
        Protected Property CurrentRow() As Object
            Get
                Return MyBase.GetVariableValue((9 + Me.locationsOffset))
            End Get
            Set
                MyBase.SetVariableValue((9 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Cache helper for this class. It is not called by InvokeExpression.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Stores the offset and chains it down.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Checks CurrentRow as Object at slot 9, then delegates the first nine slots to
        ''' TypedDataContext4.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 10)) Then
                ' Fewer than 10 references are rejected.
                Return False
            Else
                ' Derives the offset only when the count check is on.
                If validateLocationCount Then
                    ' Example: 12 references give an offset of 2, so CurrentRow is checked at
                    ' index 11.
                    offset = (locationReferences.Count - 10)
                End If
                ' Records 10 before checking names.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext6.expectedLocationsCount = 10
                ' The type must be exactly Object. A DataRow-typed CurrentRow at this slot fails,
                ' because Type equality, not assignability, is compared.
                If ((locationReferences((offset + 9)).Name <> "CurrentRow") _
                            OrElse (locationReferences((offset + 9)).Type <> GetType(Object))) Then
                    ' Wrong name or type at slot 9.
                    Return False
                Else
                    ' Continues into TypedDataContext4's checks with the same offset.
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' Read-only twin of TypedDataContext6, with the Object CurrentRow getter only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext6_ForReadOnly
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly

        ''' <summary>
        ''' Offset for this read-only level.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 10 by Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Same False-to-base pattern as every other level.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list variant.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Tree-building variant.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter over index 9 plus the offset, uncast.
        ''' </summary>
        Protected ReadOnly Property CurrentRow() As Object
            Get
                Return MyBase.GetVariableValue((9 + Me.locationsOffset))
            End Get
        End Property

        ''' <summary>
        ''' Forwarding cache helper.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Pushes the offset into TypedDataContext4_ForReadOnly.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Checks that slot 9 holds an Object-typed CurrentRow, then defers to the read-only
        ''' TypedDataContext4.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 10)) Then
                ' Rejects short lists.
                Return False
            Else
                ' Derives the offset only on the outermost call.
                If validateLocationCount Then
                    ' With exactly 10 references the offset is 0.
                    offset = (locationReferences.Count - 10)
                End If
                ' Stored for the constructors of this class.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount = 10
                ' Name and exact type check at slot 9.
                If ((locationReferences((offset + 9)).Name <> "CurrentRow") _
                            OrElse (locationReferences((offset + 9)).Type <> GetType(Object))) Then
                    ' Mismatch at the CurrentRow slot.
                    Return False
                Else
                    ' Delegates the remaining slots with the count check off.
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' Writable level that declares no variable of its own. Its expected count of 9 equals
    ''' TypedDataContext4's span. It exists to host the settable RowIndex expression of id 14.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext7
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4

        ''' <summary>
        ''' Offset for this level, pushed into TypedDataContext4.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Becomes 9 in Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Passes False down and computes the offset from 9 when asked.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext7.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list variant.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext7.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Used for the id 14 tree.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Cache helper for slot 4.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Stores and chains the offset so that RowIndex in the base is resolved at the right
        ''' index.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree for id 14 over RowIndex, which is inherited from TypedDataContext4.
        ''' </summary>
        Friend Function __Expr14GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of Integer)) = Function() Me.RowIndex
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Returns RowIndex as an Integer.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr14Get() As Integer
            Return Me.RowIndex
        End Function

        ''' <summary>
        ''' Getter that GetLocation(Of Integer) wraps for id 14.
        ''' </summary>
        Public Function ValueType___Expr14Get() As Integer
            Me.GetValueTypeValues()
            Return Me.__Expr14Get
        End Function

        ''' <summary>
        ''' Assigns RowIndex through the inherited member.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr14Set(ByVal value As Integer)
            Me.RowIndex = value
        End Sub

        ''' <summary>
        ''' Refreshes copies, assigns, then writes copies back, so RowIndex reaches whatever the
        ''' base level keeps in sync.
        ''' </summary>
        Public Sub ValueType___Expr14Set(ByVal value As Integer)
            Me.GetValueTypeValues()
            Me.__Expr14Set(value)
            Me.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Adds no slot checks of its own. It only fixes the expected count at 9 and lets
        ''' TypedDataContext4 check every slot.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                ' Rejects lists of fewer than 9 references.
                Return False
            Else
                ' Derives the offset only on the outermost call.
                If validateLocationCount Then
                    ' Example: 11 references give an offset of 2 for all of TypedDataContext4's
                    ' checks.
                    offset = (locationReferences.Count - 9)
                End If
                ' Stored for this class's constructors.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext7.expectedLocationsCount = 9
                ' All checking happens in TypedDataContext4.Validate.
                Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locationReferences, False, offset)
            End If
        End Function
    End Class

    ''' <summary>
    ''' Read-only level with no variable of its own, hosting the id 15 read of out_LogsDT.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext8_ForReadOnly
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly

        ''' <summary>
        ''' Offset pushed down through TypedDataContext4_ForReadOnly to the out_LogsDT getter.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 9 by Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Same constructor pattern as the other levels, with the base offset suppressed.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext8_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list variant.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext8_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Tree-building variant for id 15.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Cache helper matching slot 5.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Chains the offset so that out_LogsDT, two levels down, reads index 1 plus this offset.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree for id 15 over the inherited out_LogsDT getter.
        ''' </summary>
        Friend Function __Expr15GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.Data.DataTable)) = Function() Me.out_LogsDT
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Returns the table reference stored at index 1 plus the offset.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr15Get() As System.Data.DataTable
            Return Me.out_LogsDT
        End Function

        ''' <summary>
        ''' Getter used by InvokeExpression for id 15.
        ''' </summary>
        Public Function ValueType___Expr15Get() As System.Data.DataTable
            Me.GetValueTypeValues()
            Return Me.__Expr15Get
        End Function

        ''' <summary>
        ''' Like TypedDataContext7.Validate, it only sets the count and defers to the read-only
        ''' TypedDataContext4.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                ' Rejects short lists.
                Return False
            Else
                ' Derives the offset on the outermost call only.
                If validateLocationCount Then
                    ' With 9 references the offset is 0.
                    offset = (locationReferences.Count - 9)
                End If
                ' Stored for the constructors.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext8_ForReadOnly.expectedLocationsCount = 9
                ' All slot checks happen in TypedDataContext4_ForReadOnly.
                Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, False, offset)
            End If
        End Function
    End Class

    ''' <summary>
    ''' Writable level that adds a DataRow-typed CurrentRow at index 10 over TypedDataContext6's
    ''' Object-typed one at index 9. Code at this level and above binds CurrentRow to the DataRow
    ''' version.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext9
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext6

        ''' <summary>
        ''' Offset for this level, chained into TypedDataContext6.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Becomes 11 in Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Suppresses the base offset. TypedDataContext6 would compute one from 10 and land one
        ''' slot too far.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext9.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list variant.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext9.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Tree-building variant.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Location at index 10 plus the offset, cast to DataRow. A non-DataRow value in that
        ''' location raises InvalidCastException on read.
        ''' </summary>
        Protected Property CurrentRow() As System.Data.DataRow
            Get
                Return CType(MyBase.GetVariableValue((10 + Me.locationsOffset)), System.Data.DataRow)
            End Get
            Set
                MyBase.SetVariableValue((10 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Forwarding cache helper.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Stores and chains the offset.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Checks the DataRow-typed CurrentRow at slot 10, then lets TypedDataContext6 check the
        ''' Object-typed CurrentRow at slot 9 and everything below it.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 11)) Then
                ' Rejects fewer than 11 references.
                Return False
            Else
                ' Derives the offset only when counting.
                If validateLocationCount Then
                    ' Example: 13 references give an offset of 2, so slot 10 is checked at index
                    ' 12.
                    offset = (locationReferences.Count - 11)
                End If
                ' Stored before the name checks.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext9.expectedLocationsCount = 11
                ' Both the name and the exact DataRow type must match.
                If ((locationReferences((offset + 10)).Name <> "CurrentRow") _
                            OrElse (locationReferences((offset + 10)).Type <> GetType(System.Data.DataRow))) Then
                    ' Mismatch at slot 10.
                    Return False
                Else
                    ' Continues into TypedDataContext6.Validate, which checks slot 9 at the same
                    ' offset.
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext6.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' Read-only twin of TypedDataContext9. It is the base of TypedDataContext10_ForReadOnly, whose
    ''' expressions read this DataRow CurrentRow.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext9_ForReadOnly
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext6_ForReadOnly

        ''' <summary>
        ''' Offset for this read-only level.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 11 by Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Standard constructor with the base offset suppressed.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext9_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list variant.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext9_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Tree-building variant.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter over index 10 plus the offset, cast to DataRow. Ids 18, 24 and 26 rely on this
        ''' cast.
        ''' </summary>
        Protected ReadOnly Property CurrentRow() As System.Data.DataRow
            Get
                Return CType(MyBase.GetVariableValue((10 + Me.locationsOffset)), System.Data.DataRow)
            End Get
        End Property

        ''' <summary>
        ''' Forwarding cache helper.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Pushes the offset into TypedDataContext6_ForReadOnly.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Checks slot 10 for a DataRow-typed CurrentRow, then defers to the read-only
        ''' TypedDataContext6.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 11)) Then
                ' Rejects short lists.
                Return False
            Else
                ' Derives the offset only on the outermost call.
                If validateLocationCount Then
                    ' With 11 references the offset is 0.
                    offset = (locationReferences.Count - 11)
                End If
                ' Stored for the constructors.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext9_ForReadOnly.expectedLocationsCount = 11
                ' Name and exact type check at slot 10.
                If ((locationReferences((offset + 10)).Name <> "CurrentRow") _
                            OrElse (locationReferences((offset + 10)).Type <> GetType(System.Data.DataRow))) Then
                    ' Mismatch at slot 10.
                    Return False
                Else
                    ' Delegates the lower slots.
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext6_ForReadOnly.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' Writable level for ids 19, 20 and 24. It keeps RowDateTime and DateParsed as fields rather
    ''' than location-backed properties because they are value types. The overridden
    ''' GetValueTypeValues and SetValueTypeValues copy them in from, and out to, indexes 11 and 12
    ''' plus the offset around every ValueType getter and setter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext10
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext9

        ''' <summary>
        ''' Offset used for the indexes 11 and 12 in the value-type copy methods, and chained into
        ''' TypedDataContext9.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Becomes 13 in Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Local copy of the DateTime variable at index 11 plus the offset. It is valid only
        ''' between a GetValueTypeValues call and the next change to the location.
        ''' </summary>
        Protected RowDateTime As System.DateTime

        ''' <summary>
        ''' Local copy of the Boolean variable at index 12 plus the offset. It follows the same
        ''' refresh and write-back rule as RowDateTime.
        ''' </summary>
        Protected DateParsed As Boolean

        ''' <summary>
        ''' Suppresses the base offset. With 13 locations this level yields an offset of 0, whereas
        ''' TypedDataContext9's count of 11 would yield 2.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext10.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list variant.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext10.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Tree-building variant for ids 19, 20 and 24.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Cache helper matching slot 7.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Stores the offset used by the value-type copy methods and chains it down.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree for id 19 over the RowDateTime field.
        ''' </summary>
        Friend Function __Expr19GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.DateTime)) = Function() Me.RowDateTime
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Returns the field, which is current only if GetValueTypeValues has just run.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr19Get() As System.DateTime
            Return Me.RowDateTime
        End Function

        ''' <summary>
        ''' Refreshes the fields from the locations before reading. Because this context object
        ''' stays cached in slot 7, skipping the refresh would return a value copied on an earlier
        ''' call.
        ''' </summary>
        Public Function ValueType___Expr19Get() As System.DateTime
            Me.GetValueTypeValues()
            Return Me.__Expr19Get
        End Function

        ''' <summary>
        ''' Changes only the field. The location is updated by SetValueTypeValues.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr19Set(ByVal value As System.DateTime)
            Me.RowDateTime = value
        End Sub

        ''' <summary>
        ''' Order matters. The refresh loads both fields, the assignment changes RowDateTime, and
        ''' the write-back stores both fields at indexes 11 and 12 plus the offset. Without the
        ''' final step, the new DateTime would stay in this object only.
        ''' </summary>
        Public Sub ValueType___Expr19Set(ByVal value As System.DateTime)
            Me.GetValueTypeValues()
            Me.__Expr19Set(value)
            Me.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Tree for id 20 over the DateParsed field.
        ''' </summary>
        Friend Function __Expr20GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of Boolean)) = Function() Me.DateParsed
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Returns the DateParsed copy.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr20Get() As Boolean
            Return Me.DateParsed
        End Function

        ''' <summary>
        ''' Refreshes, then reads DateParsed.
        ''' </summary>
        Public Function ValueType___Expr20Get() As Boolean
            Me.GetValueTypeValues()
            Return Me.__Expr20Get
        End Function

        ''' <summary>
        ''' Sets the field only.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr20Set(ByVal value As Boolean)
            Me.DateParsed = value
        End Sub

        ''' <summary>
        ''' Same three steps as the id 19 setter. The write-back also rewrites RowDateTime with the
        ''' value it just loaded.
        ''' </summary>
        Public Sub ValueType___Expr20Set(ByVal value As Boolean)
            Me.GetValueTypeValues()
            Me.__Expr20Set(value)
            Me.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Tree for id 24 over the "DateTemp" cell of the DataRow-typed CurrentRow.
        ''' </summary>
        Friend Function __Expr24GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of Object)) = Function() Me.CurrentRow.Item("DateTemp")
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Reads the cell by column name. DataRow.Item raises ArgumentException if no column has
        ''' that name, and the call fails if CurrentRow is Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr24Get() As Object
            Return Me.CurrentRow.Item("DateTemp")
        End Function

        ''' <summary>
        ''' Refreshes the value-type fields, although this body reads only the row.
        ''' </summary>
        Public Function ValueType___Expr24Get() As Object
            Me.GetValueTypeValues()
            Return Me.__Expr24Get
        End Function

        ''' <summary>
        ''' Writes straight into the row's "DateTemp" cell. The DataRow is a reference, so no
        ''' location write is needed for this change.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr24Set(ByVal value As Object)
            Me.CurrentRow.Item("DateTemp") = value
        End Sub

        ''' <summary>
        ''' Refresh, cell write, then SetValueTypeValues, which writes RowDateTime and DateParsed
        ''' back unchanged.
        ''' </summary>
        Public Sub ValueType___Expr24Set(ByVal value As Object)
            Me.GetValueTypeValues()
            Me.__Expr24Set(value)
            Me.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Loads both value-type fields from their locations. The DateTime cast expects a DateTime
        ''' in the location at index 11 plus the offset. For example, an offset of 2 reads indexes
        ''' 13 and 14. It then calls the base version so that lower levels can refresh theirs.
        ''' </summary>
        Protected Overrides Sub GetValueTypeValues()
            Me.RowDateTime = CType(MyBase.GetVariableValue((11 + Me.locationsOffset)), System.DateTime)
            Me.DateParsed = CType(MyBase.GetVariableValue((12 + Me.locationsOffset)), Boolean)
            MyBase.GetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Writes both fields back to indexes 11 and 12 plus the offset, then lets the base write
        ''' its own values.
        ''' </summary>
        Protected Overrides Sub SetValueTypeValues()
            MyBase.SetVariableValue((11 + Me.locationsOffset), Me.RowDateTime)
            MyBase.SetVariableValue((12 + Me.locationsOffset), Me.DateParsed)
            MyBase.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Checks RowDateTime at slot 11 and DateParsed at slot 12, then lets TypedDataContext9
        ''' check slots 0 to 10.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 13)) Then
                ' Rejects fewer than 13 references.
                Return False
            Else
                ' Derives the offset only when counting.
                If validateLocationCount Then
                    ' Example: 15 references give an offset of 2, with RowDateTime expected at
                    ' index 13 and DateParsed at index 14.
                    offset = (locationReferences.Count - 13)
                End If
                ' Stored before the checks.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext10.expectedLocationsCount = 13
                ' RowDateTime must be exactly DateTime at slot 11.
                If ((locationReferences((offset + 11)).Name <> "RowDateTime") _
                            OrElse (locationReferences((offset + 11)).Type <> GetType(System.DateTime))) Then
                    ' Mismatch at slot 11.
                    Return False
                ElseIf ((locationReferences((offset + 12)).Name <> "DateParsed") _
                            OrElse (locationReferences((offset + 12)).Type <> GetType(Boolean))) Then
                    ' DateParsed must be exactly Boolean at slot 12.
                    Return False
                Else
                    ' Continues with TypedDataContext9.Validate at the same offset.
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext9.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' Read-only twin of TypedDataContext10 for ids 16, 17, 18, 21, 22, 23, 25 and 26. It keeps the
    ''' same value-type fields but only loads them, since nothing here writes back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext9_ForReadOnly

        ''' <summary>
        ''' Offset used by GetValueTypeValues for indexes 11 and 12.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 13 by Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Copy of the DateTime at index 11 plus the offset, loaded before every read.
        ''' </summary>
        Protected RowDateTime As System.DateTime

        ''' <summary>
        ''' Copy of the Boolean at index 12 plus the offset.
        ''' </summary>
        Protected DateParsed As Boolean

        ''' <summary>
        ''' Standard constructor with the base offset suppressed.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list variant.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Tree-building variant.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Cache helper matching slot 6.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Stores and chains the offset.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree for id 16, a lambda that yields Nothing as IFormatProvider.
        ''' </summary>
        Friend Function __Expr16GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.IFormatProvider)) = Function() Nothing
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Returns a null provider. .NET formatting and parsing methods that take an
        ''' IFormatProvider fall back to the current culture when it is null.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr16Get() As System.IFormatProvider
            Return Nothing
        End Function

        ''' <summary>
        ''' Getter for id 16. The refresh does not affect the constant.
        ''' </summary>
        Public Function ValueType___Expr16Get() As System.IFormatProvider
            Me.GetValueTypeValues()
            Return Me.__Expr16Get
        End Function

        ''' <summary>
        ''' Tree for id 17.
        ''' </summary>
        Friend Function __Expr17GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.Globalization.DateTimeStyles)) = Function() System.Globalization.DateTimeStyles.None
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Returns the default style flags, with no whitespace or kind adjustments requested.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr17Get() As System.Globalization.DateTimeStyles
            Return System.Globalization.DateTimeStyles.None
        End Function

        ''' <summary>
        ''' Getter for id 17.
        ''' </summary>
        Public Function ValueType___Expr17Get() As System.Globalization.DateTimeStyles
            Me.GetValueTypeValues()
            Return Me.__Expr17Get
        End Function

        ''' <summary>
        ''' Tree for id 18, reading a cell chosen by ColName, a member inherited from the base
        ''' chain.
        ''' </summary>
        Friend Function __Expr18GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.CurrentRow.Item(Me.ColName).ToString
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Indexes the row by the column name held in ColName and converts the cell to text. An
        ''' unknown column name raises ArgumentException.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr18Get() As String
            Return Me.CurrentRow.Item(Me.ColName).ToString
        End Function

        ''' <summary>
        ''' Getter for id 18.
        ''' </summary>
        Public Function ValueType___Expr18Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr18Get
        End Function

        ''' <summary>
        ''' Tree for id 21.
        ''' </summary>
        Friend Function __Expr21GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of Boolean)) = Function() Me.DateParsed
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Returns the DateParsed copy.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr21Get() As Boolean
            Return Me.DateParsed
        End Function

        ''' <summary>
        ''' Refreshes so that a write made through id 20's location is seen here.
        ''' </summary>
        Public Function ValueType___Expr21Get() As Boolean
            Me.GetValueTypeValues()
            Return Me.__Expr21Get
        End Function

        ''' <summary>
        ''' Tree for id 22.
        ''' </summary>
        Friend Function __Expr22GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.RowDateTime.ToString("yyyy-MM-dd HH:mm")
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Formats with a four-digit year, two-digit month and day, and 24-hour hours and minutes,
        ''' dropping seconds. The ":" in the pattern is the culture's time separator in .NET custom
        ''' formats.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr22Get() As String
            Return Me.RowDateTime.ToString("yyyy-MM-dd HH:mm")
        End Function

        ''' <summary>
        ''' Getter for id 22. The refresh makes sure the formatted value is the current RowDateTime.
        ''' </summary>
        Public Function ValueType___Expr22Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr22Get
        End Function

        ''' <summary>
        ''' Tree for id 23.
        ''' </summary>
        Friend Function __Expr23GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of Object)) = Function() CType(Me.RowDateTime, Object)
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Boxes the DateTime copy into an Object.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr23Get() As Object
            Return CType(Me.RowDateTime, Object)
        End Function

        ''' <summary>
        ''' Getter for id 23.
        ''' </summary>
        Public Function ValueType___Expr23Get() As Object
            Me.GetValueTypeValues()
            Return Me.__Expr23Get
        End Function

        ''' <summary>
        ''' Tree for id 25 over RowsToDelete, a member inherited from the base chain.
        ''' </summary>
        Friend Function __Expr25GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.Collections.Generic.ICollection(Of System.Data.DataRow))) = Function() Me.RowsToDelete
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Returns RowsToDelete typed as ICollection(Of DataRow).
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr25Get() As System.Collections.Generic.ICollection(Of System.Data.DataRow)
            Return Me.RowsToDelete
        End Function

        ''' <summary>
        ''' Getter for id 25.
        ''' </summary>
        Public Function ValueType___Expr25Get() As System.Collections.Generic.ICollection(Of System.Data.DataRow)
            Me.GetValueTypeValues()
            Return Me.__Expr25Get
        End Function

        ''' <summary>
        ''' Tree for id 26.
        ''' </summary>
        Friend Function __Expr26GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.Data.DataRow)) = Function() Me.CurrentRow
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Returns the DataRow-typed CurrentRow from index 10 plus the offset.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr26Get() As System.Data.DataRow
            Return Me.CurrentRow
        End Function

        ''' <summary>
        ''' Getter for id 26.
        ''' </summary>
        Public Function ValueType___Expr26Get() As System.Data.DataRow
            Me.GetValueTypeValues()
            Return Me.__Expr26Get
        End Function

        ''' <summary>
        ''' Loads the two value-type fields, then lets the base refresh. There is no matching
        ''' SetValueTypeValues override in this class, since its getters do not change the fields.
        ''' </summary>
        Protected Overrides Sub GetValueTypeValues()
            Me.RowDateTime = CType(MyBase.GetVariableValue((11 + Me.locationsOffset)), System.DateTime)
            Me.DateParsed = CType(MyBase.GetVariableValue((12 + Me.locationsOffset)), Boolean)
            MyBase.GetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Performs the same slot 11 and slot 12 checks as the writable TypedDataContext10, then
        ''' defers to TypedDataContext9_ForReadOnly.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 13)) Then
                ' Rejects short lists.
                Return False
            Else
                ' Derives the offset on the outermost call.
                If validateLocationCount Then
                    ' With 13 references the offset is 0.
                    offset = (locationReferences.Count - 13)
                End If
                ' Stored for the constructors.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.expectedLocationsCount = 13
                ' Exact DateTime type required at slot 11.
                If ((locationReferences((offset + 11)).Name <> "RowDateTime") _
                            OrElse (locationReferences((offset + 11)).Type <> GetType(System.DateTime))) Then
                    ' Mismatch at slot 11.
                    Return False
                ElseIf ((locationReferences((offset + 12)).Name <> "DateParsed") _
                            OrElse (locationReferences((offset + 12)).Type <> GetType(Boolean))) Then
                    ' Mismatch at slot 12.
                    Return False
                Else
                    ' Delegates the lower slots.
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext9_ForReadOnly.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' Writable level above TypedDataContext4 that adds an Object-typed Row at index 9. It plays
    ''' the same role as TypedDataContext6 but for a variable named Row, and it is the base of
    ''' TypedDataContext13.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext11
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4

        ''' <summary>
        ''' Offset chained into TypedDataContext4.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Becomes 10 in Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Standard constructor with the base offset suppressed.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext11.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list variant.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext11.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Tree-building variant.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Uncast access to index 9 plus the offset.
        ''' </summary>
        Protected Property Row() As Object
            Get
                Return MyBase.GetVariableValue((9 + Me.locationsOffset))
            End Get
            Set
                MyBase.SetVariableValue((9 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Forwarding cache helper. It is not called by InvokeExpression.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Stores and chains the offset.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Checks that slot 9 holds an Object-typed Row, then defers to TypedDataContext4.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 10)) Then
                ' Rejects fewer than 10 references.
                Return False
            Else
                ' Derives the offset only when counting.
                If validateLocationCount Then
                    ' Example: 10 references give an offset of 0, so Row is checked at index 9.
                    offset = (locationReferences.Count - 10)
                End If
                ' Stored before the check.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext11.expectedLocationsCount = 10
                ' Name and exact Object type at slot 9.
                If ((locationReferences((offset + 9)).Name <> "Row") _
                            OrElse (locationReferences((offset + 9)).Type <> GetType(Object))) Then
                    ' Mismatch at slot 9.
                    Return False
                Else
                    ' Continues into TypedDataContext4.Validate.
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' Read-only twin of TypedDataContext11 and the base of TypedDataContext13_ForReadOnly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext11_ForReadOnly
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly

        ''' <summary>
        ''' Offset for this read-only level.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 10 by Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Standard constructor.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext11_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list variant.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext11_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Tree-building variant.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter over index 9 plus the offset, uncast.
        ''' </summary>
        Protected ReadOnly Property Row() As Object
            Get
                Return MyBase.GetVariableValue((9 + Me.locationsOffset))
            End Get
        End Property

        ''' <summary>
        ''' Forwarding cache helper.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Pushes the offset into TypedDataContext4_ForReadOnly.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Checks the Object-typed Row at slot 9, then defers.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 10)) Then
                ' Rejects short lists.
                Return False
            Else
                ' Derives the offset only on the outermost call.
                If validateLocationCount Then
                    ' With 12 references the offset is 2.
                    offset = (locationReferences.Count - 10)
                End If
                ' Stored for the constructors.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext11_ForReadOnly.expectedLocationsCount = 10
                ' Name and exact type check at slot 9.
                If ((locationReferences((offset + 9)).Name <> "Row") _
                            OrElse (locationReferences((offset + 9)).Type <> GetType(Object))) Then
                    ' Mismatch at slot 9.
                    Return False
                Else
                    ' Delegates the lower slots.
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' Read-only level with no variable of its own, hosting id 27's non-generic view of
    ''' RowsToDelete.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext12_ForReadOnly
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly

        ''' <summary>
        ''' Offset chained into TypedDataContext4_ForReadOnly.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 9 by Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Standard constructor.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext12_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list variant.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext12_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Tree-building variant for id 27.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Cache helper matching slot 8.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Stores and chains the offset.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree for id 27, typed as IEnumerable rather than the ICollection(Of DataRow) used by id
        ''' 25.
        ''' </summary>
        Friend Function __Expr27GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.Collections.IEnumerable)) = Function() Me.RowsToDelete
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Returns RowsToDelete through the non-generic interface, so consumers enumerate Object
        ''' items.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr27Get() As System.Collections.IEnumerable
            Return Me.RowsToDelete
        End Function

        ''' <summary>
        ''' Getter for id 27.
        ''' </summary>
        Public Function ValueType___Expr27Get() As System.Collections.IEnumerable
            Me.GetValueTypeValues()
            Return Me.__Expr27Get
        End Function

        ''' <summary>
        ''' Only sets the count to 9 and defers every slot check to TypedDataContext4_ForReadOnly.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                ' Rejects fewer than 9 references.
                Return False
            Else
                ' Derives the offset when counting.
                If validateLocationCount Then
                    ' With 9 references the offset is 0.
                    offset = (locationReferences.Count - 9)
                End If
                ' Stored for the constructors.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext12_ForReadOnly.expectedLocationsCount = 9
                ' All checks happen in the base.
                Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, False, offset)
            End If
        End Function
    End Class

    ''' <summary>
    ''' Writable level that adds a DataRow-typed Row at index 10 over TypedDataContext11's
    ''' Object-typed Row at index 9. It hosts the settable out_LogsDT expression of id 29.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext13
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext11

        ''' <summary>
        ''' Offset chained through TypedDataContext11 down to the out_LogsDT level.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Becomes 11 in Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Suppresses the base offset. TypedDataContext11 would compute one from 10.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext13.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list variant.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext13.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Tree-building variant for id 29.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Location at index 10 plus the offset, cast to DataRow, readable and writable.
        ''' </summary>
        Protected Property Row() As System.Data.DataRow
            Get
                Return CType(MyBase.GetVariableValue((10 + Me.locationsOffset)), System.Data.DataRow)
            End Get
            Set
                MyBase.SetVariableValue((10 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Cache helper matching slot 10.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Stores and chains the offset so that out_LogsDT reads index 1 plus the same value.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree for id 29 over out_LogsDT.
        ''' </summary>
        Friend Function __Expr29GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.Data.DataTable)) = Function() Me.out_LogsDT
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Returns the table reference at index 1 plus the offset.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr29Get() As System.Data.DataTable
            Return Me.out_LogsDT
        End Function

        ''' <summary>
        ''' Getter that GetLocation(Of DataTable) wraps for id 29.
        ''' </summary>
        Public Function ValueType___Expr29Get() As System.Data.DataTable
            Me.GetValueTypeValues()
            Return Me.__Expr29Get
        End Function

        ''' <summary>
        ''' Replaces the table reference through the inherited out_LogsDT setter, which writes the
        ''' location directly.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr29Set(ByVal value As System.Data.DataTable)
            Me.out_LogsDT = value
        End Sub

        ''' <summary>
        ''' Refresh, assign, then write back. The assignment itself already reaches the location
        ''' through SetVariableValue.
        ''' </summary>
        Public Sub ValueType___Expr29Set(ByVal value As System.Data.DataTable)
            Me.GetValueTypeValues()
            Me.__Expr29Set(value)
            Me.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Checks the DataRow-typed Row at slot 10, then defers to TypedDataContext11 for slot 9
        ''' and below.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 11)) Then
                ' Rejects fewer than 11 references.
                Return False
            Else
                ' Derives the offset only when counting.
                If validateLocationCount Then
                    ' Example: 14 references give an offset of 3, so Row is expected at index 13.
                    offset = (locationReferences.Count - 11)
                End If
                ' Stored before the check.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext13.expectedLocationsCount = 11
                ' Name and exact DataRow type at slot 10.
                If ((locationReferences((offset + 10)).Name <> "Row") _
                            OrElse (locationReferences((offset + 10)).Type <> GetType(System.Data.DataRow))) Then
                    ' Mismatch at slot 10.
                    Return False
                Else
                    ' Continues into TypedDataContext11.Validate.
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext11.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Partial Private Class ExtractCandidateLog_Expressions_TypedDataContext13_ForReadOnly
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext11_ForReadOnly

        ''' <summary>
        ''' Offset for the read-only level serving slot 9, pushed into
        ''' TypedDataContext11_ForReadOnly.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Uses this class's own expectedLocationsCount and passes False down.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext13_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Location-list variant.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext13_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Tree-building variant for id 28.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter over index 10 plus the offset, cast to DataRow.
        ''' </summary>
        Protected ReadOnly Property Row() As System.Data.DataRow
            Get
                Return CType(MyBase.GetVariableValue((10 + Me.locationsOffset)), System.Data.DataRow)
            End Get
        End Property

        ''' <summary>
        ''' Cache helper matching slot 9.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Stores and chains the offset.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree for id 28 over the DataRow-typed Row.
        ''' </summary>
        Friend Function __Expr28GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.Data.DataRow)) = Function() Me.Row
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Returns the DataRow-typed Row, not the Object-typed one at index 9.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr28Get() As System.Data.DataRow
            Return Me.Row
        End Function

        ''' <summary>
        ''' Getter for id 28.
        ''' </summary>
        Public Function ValueType___Expr28Get() As System.Data.DataRow
            Me.GetValueTypeValues()
            Return Me.__Expr28Get
        End Function
    End Class
End Class
End Namespace
