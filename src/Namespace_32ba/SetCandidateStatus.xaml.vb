Option Strict Off
Option Explicit On

#Region "Imports directives"
Imports System
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Statements
Imports System.Activities.Validation
Imports System.Activities.XamlIntegration
Imports System.Collections.Generic
Imports System.ComponentModel

Imports System.IO
Imports System.Linq

Imports UiPath.Core
Imports UiPath.Core.Activities

#End Region


Namespace Namespace_32ba
''' <summary>
''' Evaluates the expressions of the SetCandidateStatus workflow by integer id. CanExecuteExpression
''' maps expression text to an id, and both InvokeExpression overloads, GetRequiredLocations and
''' GetExpressionTreeForExpression branch on that same id. All five members must agree on what each
''' id means and which data context type it uses.
''' </summary>
Public Class SetCandidateStatus_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot
    ''' <summary>
    ''' The root activity this instance was created for. The constructor is the only place that
    ''' assigns it. Every data context helper call and every Location built for a reference id
    ''' passes it on.
    ''' </summary>
    Private rootActivity As System.Activities.Activity
    ''' <summary>
    ''' Typed as Object because this class never inspects the value; it is only handed back to
    ''' GetCompiledDataContextCacheHelper. It stays Nothing until the first call of the
    ''' ActivityContext overload of InvokeExpression, and the other overload never reads it.
    ''' </summary>
    Private dataContextActivities As Object
    ''' <summary>
    ''' Assigned once in the constructor and not changed afterwards. The activities lookup and every
    ''' cache request read it, so all of them resolve against the same view of the root.
    ''' </summary>
    Private forImplementation As Boolean

    
    ''' <summary>
    ''' Construction only records the root activity. No data context, cache array or activities list
    ''' exists until an expression is first evaluated through the ActivityContext overload of
    ''' InvokeExpression.
    ''' </summary>
    Public Sub New(ByVal rootActivity As Activity)
        MyBase.New
        ' Passed as forImplementation to every data context lookup below, so locations are
        ' resolved for the root's implementation.
        Me.forImplementation = true
        ' Rejected up front because every lookup below passes rootActivity on.
        If (rootActivity Is Nothing) Then
            ' The exception carries the parameter name so the caller can tell which argument was
            ' Nothing. At this point only forImplementation has been assigned.
            Throw New ArgumentNullException("rootActivity")
        End If
        ' After this assignment the instance is ready for CanExecuteExpression and both
        ' InvokeExpression overloads, and none of them reassigns the field.
        Me.rootActivity = rootActivity
    End Sub

    ''' <summary>
    ''' Reports the expression language of the compiled root. The answer is fixed and does not
    ''' depend on the root activity or on any earlier call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Function GetLanguage() As String Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetLanguage
        ' Returned unchanged on every call; no other member of this class reads it.
        Return "VB"
    End Function

    ''' <summary>
    ''' Evaluates one expression under a live activity context. Value ids 0, 1, 2, 5, 7, 8, 9, 11
    ''' and 12 return the computed value. Reference ids 3, 4, 6, 10 and 13 return a Location that
    ''' reads and writes through the chosen data context. The id is expected to be the one
    ''' CanExecuteExpression produced for the same text and location layout.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As ActivityContext) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' The data context activities are looked up on the first call and then reused for every
        ' later expression evaluated by this instance.
        If (Me.dataContextActivities Is Nothing) Then
            ' The helper is reached through TypedDataContext0_ForReadOnly, but it only forwards
            ' both arguments to CompiledDataContext.GetDataContextActivities, so the class used
            ' does not change the result. The value is kept in a field and not refreshed by later
            ' calls.
            Me.dataContextActivities = SetCandidateStatus_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(Me.rootActivity, Me.forImplementation)
        End If
        ' Each branch below has the same shape. It fetches the cache array for the current
        ' activity context, creates the slot's context if the slot is empty, casts it back to its
        ' concrete type, and then reads through the ValueType wrapper of the expression.
        If (expressionId = 0) Then
            ' Cache slots are fixed per data context type: 0 holds TypedDataContext2_ForReadOnly,
            ' 1 holds TypedDataContext2, 2 holds TypedDataContext4, 3 holds
            ' TypedDataContext4_ForReadOnly and 4 holds TypedDataContext6. That is why 5 is passed
            ' as the array length. A slot must hold one type only, because the CType below casts
            ' whatever is stored there. Adding a new context type needs a new slot and a larger
            ' count in every call.
            Dim cachedCompiledDataContext() As CompiledDataContext = SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
            ' The slot is filled on first use with the locations of that call and is reused
            ' afterwards. Later calls neither rebuild the context nor recompute its offset.
            If (cachedCompiledDataContext(0) Is Nothing) Then
                ' computelocationsOffset is true here, so the new context takes its offset from
                ' locations.Count minus the expected count last stored by
                ' TypedDataContext2_ForReadOnly.Validate, which is 3. With five locations the
                ' offset is 2, so ____currentDirectory____ is read at 2 + 2 = 4.
                cachedCompiledDataContext(0) = New SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' If another branch stored a different context type in slot 0, this cast would fail
            ' with InvalidCastException at evaluation time, not when the expression is matched.
            Dim dataContext As SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly)
            ' The Boolean comes back boxed as Object. ValueType___Expr0Get calls the base class's
            ' GetValueTypeValues before the plain getter, and every value read below goes through
            ' the same kind of wrapper.
            Return dataContext.ValueType___Expr0Get
        End If
        ' Id 1 uses slot 0, as do ids 0, 2, 11 and 12. Whichever of these runs first under a given
        ' activity context creates the instance. The rest reuse it, together with the offset
        ' computed from that first call's locations.
        If (expressionId = 1) Then
            Dim cachedCompiledDataContext() As CompiledDataContext = SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
            If (cachedCompiledDataContext(0) Is Nothing) Then
                cachedCompiledDataContext(0) = New SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Dim dataContext As SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly)
            ' The working directory is read when this line runs, not when the cached context was
            ' created. A reused context therefore still reports changes made between evaluations.
            Return dataContext.ValueType___Expr1Get
        End If
        ' Id 2 also uses slot 0. The path it returns is rebuilt on each evaluation, because the
        ' context keeps only variable positions and not expression results.
        If (expressionId = 2) Then
            Dim cachedCompiledDataContext() As CompiledDataContext = SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
            If (cachedCompiledDataContext(0) Is Nothing) Then
                cachedCompiledDataContext(0) = New SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Dim dataContext As SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly)
            ' The combined folder path comes back as an Object holding a String.
            Return dataContext.ValueType___Expr2Get
        End If
        ' Id 3 uses the writable TypedDataContext2 in slot 1, because only the writable class has
        ' the setter that the returned Location needs.
        If (expressionId = 3) Then
            Dim cachedCompiledDataContext() As CompiledDataContext = SetCandidateStatus_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
            ' Slot 1 is shared with id 13, the other reference on the process working directory,
            ' so one instance serves both under the same activity context.
            If (cachedCompiledDataContext(1) Is Nothing) Then
                cachedCompiledDataContext(1) = New SetCandidateStatus_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            ' In this method slot 1 only ever receives TypedDataContext2, so this cast matches the
            ' object stored just above.
            Dim dataContext As SetCandidateStatus_Expressions_TypedDataContext2 = CType(cachedCompiledDataContext(1), SetCandidateStatus_Expressions_TypedDataContext2)
            ' Reference expressions return a Location wrapping both the getter and the setter, so
            ' the calling activity can write through it. The expression id, root activity and
            ' context tie that Location to this evaluation.
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr3Get, AddressOf dataContext.ValueType___Expr3Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 4 is the reference on Origin. It needs the seven-variable writable layout that
        ' TypedDataContext4 provides, with Origin at index 4 from the offset.
        If (expressionId = 4) Then
            Dim cachedCompiledDataContext() As CompiledDataContext = SetCandidateStatus_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
            ' When this slot is empty, the context created next computes its offset from the
            ' expected count of 7 stored by TypedDataContext4.Validate.
            If (cachedCompiledDataContext(2) Is Nothing) Then
                cachedCompiledDataContext(2) = New SetCandidateStatus_Expressions_TypedDataContext4(locations, activityContext, true)
            End If
            ' Origin is read and written at 4 plus the offset of this instance, whichever of ids 4
            ' and 10 created it.
            Dim dataContext As SetCandidateStatus_Expressions_TypedDataContext4 = CType(cachedCompiledDataContext(2), SetCandidateStatus_Expressions_TypedDataContext4)
            ' Ids 4 and 10 both use slot 2, so a single TypedDataContext4 instance serves the
            ' Origin and ButtonChoice references for this context.
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr4Get, AddressOf dataContext.ValueType___Expr4Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 5 is the edit page address. GetRequiredLocations names Origin and in_CandidateId for
        ' the same id, and the read-only context below reads them at indices 4 and 0.
        If (expressionId = 5) Then
            ' Ids 5, 7, 8 and 9 share slot 3, so the address, log message, selector and prompt
            ' text are all read from one TypedDataContext4_ForReadOnly instance.
            Dim cachedCompiledDataContext() As CompiledDataContext = SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
            If (cachedCompiledDataContext(3) Is Nothing) Then
                ' Slot 3 only ever receives the read-only class. Its properties have no setters,
                ' so nothing evaluated through this slot can change a variable.
                cachedCompiledDataContext(3) = New SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, true)
            End If
            Dim dataContext As SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly = CType(cachedCompiledDataContext(3), SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly)
            ' The address is returned as Object. It depends on Origin, so an earlier write through
            ' the id 4 Location in the same run changes what this returns.
            Return dataContext.ValueType___Expr5Get
        End If
        ' Id 6 is the only id whose setter writes OldStatus, and it is the only id that uses slot
        ' 4.
        If (expressionId = 6) Then
            Dim cachedCompiledDataContext() As CompiledDataContext = SetCandidateStatus_Expressions_TypedDataContext6.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
            ' The offset for this context uses the expected count of 7 stored by
            ' TypedDataContext6.Validate. TypedDataContext4 stores the same count, so both classes
            ' resolve OldStatus to the same position for the same list.
            If (cachedCompiledDataContext(4) Is Nothing) Then
                cachedCompiledDataContext(4) = New SetCandidateStatus_Expressions_TypedDataContext6(locations, activityContext, true)
            End If
            Dim dataContext As SetCandidateStatus_Expressions_TypedDataContext6 = CType(cachedCompiledDataContext(4), SetCandidateStatus_Expressions_TypedDataContext6)
            ' Slot 4 is used by id 6 alone; TypedDataContext6 has the same seven-variable layout
            ' as TypedDataContext4 but occupies its own slot because it is a different type.
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr6Get, AddressOf dataContext.ValueType___Expr6Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 7 is the status change log message. It reads in_CandidateId, OldStatus and
        ' in_NewStatus through the slot 3 instance.
        If (expressionId = 7) Then
            Dim cachedCompiledDataContext() As CompiledDataContext = SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
            If (cachedCompiledDataContext(3) Is Nothing) Then
                cachedCompiledDataContext(3) = New SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, true)
            End If
            Dim dataContext As SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly = CType(cachedCompiledDataContext(3), SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly)
            ' ValueType___Expr7Get already returns Object, so the message passes through without
            ' another conversion.
            Return dataContext.ValueType___Expr7Get
        End If
        ' Id 8 is the status entry selector, built from in_NewStatus alone.
        If (expressionId = 8) Then
            Dim cachedCompiledDataContext() As CompiledDataContext = SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
            If (cachedCompiledDataContext(3) Is Nothing) Then
                cachedCompiledDataContext(3) = New SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, true)
            End If
            Dim dataContext As SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly = CType(cachedCompiledDataContext(3), SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly)
            ' The selector comes back as a String inside Object. Its text follows the current
            ' value of in_NewStatus on every evaluation.
            Return dataContext.ValueType___Expr8Get
        End If
        ' Id 9 reads no variables, yet it still goes through the cache request and the slot 3
        ' context like the other value ids of that class.
        If (expressionId = 9) Then
            Dim cachedCompiledDataContext() As CompiledDataContext = SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
            If (cachedCompiledDataContext(3) Is Nothing) Then
                cachedCompiledDataContext(3) = New SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, true)
            End If
            Dim dataContext As SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly = CType(cachedCompiledDataContext(3), SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly)
            ' Returns the constant prompt text as Object.
            Return dataContext.ValueType___Expr9Get
        End If
        ' Id 10 is the reference on ButtonChoice, read and written at index 5 from the offset of
        ' the slot 2 instance.
        If (expressionId = 10) Then
            Dim cachedCompiledDataContext() As CompiledDataContext = SetCandidateStatus_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
            If (cachedCompiledDataContext(2) Is Nothing) Then
                cachedCompiledDataContext(2) = New SetCandidateStatus_Expressions_TypedDataContext4(locations, activityContext, true)
            End If
            Dim dataContext As SetCandidateStatus_Expressions_TypedDataContext4 = CType(cachedCompiledDataContext(2), SetCandidateStatus_Expressions_TypedDataContext4)
            ' The Location pairs the ButtonChoice getter and setter and carries expressionId 10.
            ' It is therefore distinct from the id 4 Location even though both are built on one
            ' context object.
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr10Get, AddressOf dataContext.ValueType___Expr10Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 11 evaluates the same constant as id 0, through the same slot 0 context.
        If (expressionId = 11) Then
            Dim cachedCompiledDataContext() As CompiledDataContext = SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
            If (cachedCompiledDataContext(0) Is Nothing) Then
                cachedCompiledDataContext(0) = New SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Dim dataContext As SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly)
            ' Returns true boxed as Object, as for id 0.
            Return dataContext.ValueType___Expr11Get
        End If
        ' Id 12 reads the workflow variable ____currentDirectory____ at index 2 from the slot 0
        ' offset.
        If (expressionId = 12) Then
            Dim cachedCompiledDataContext() As CompiledDataContext = SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
            If (cachedCompiledDataContext(0) Is Nothing) Then
                cachedCompiledDataContext(0) = New SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Dim dataContext As SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly)
            ' Returns the value held in the variable's location, converted to String by the
            ' property.
            Return dataContext.ValueType___Expr12Get
        End If
        ' Id 13 repeats the getter and setter of id 3 on the process working directory and shares
        ' slot 1 with it.
        If (expressionId = 13) Then
            Dim cachedCompiledDataContext() As CompiledDataContext = SetCandidateStatus_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
            If (cachedCompiledDataContext(1) Is Nothing) Then
                cachedCompiledDataContext(1) = New SetCandidateStatus_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            Dim dataContext As SetCandidateStatus_Expressions_TypedDataContext2 = CType(cachedCompiledDataContext(1), SetCandidateStatus_Expressions_TypedDataContext2)
            ' Writing through this Location changes Environment.CurrentDirectory for the whole
            ' process, as with id 3.
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr13Get, AddressOf dataContext.ValueType___Expr13Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Ids outside 0 to 13 return Nothing rather than throwing.
        Return Nothing
    End Function

    ''' <summary>
    ''' This overload receives Location values that are already resolved. It takes no activity
    ''' context, so it never touches the cache array, dataContextActivities or rootActivity.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location)) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' This overload receives resolved Location values and builds a fresh context on every
        ' call, with no caching. Its ids and context types must stay in step with the first
        ' overload.
        If (expressionId = 0) Then
            ' The Location-value constructor computes its offset the same way: locations.Count
            ' minus the shared expected count of TypedDataContext2_ForReadOnly. With three
            ' locations the offset is 0, and the arguments are read from indices 0 and 1.
            Dim dataContext As New SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr0Get
        End If
        If (expressionId = 1) Then
            ' A new context is created on each call here, so no two evaluations share an instance.
            Dim dataContext As New SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr1Get
        End If
        If (expressionId = 2) Then
            ' This uses the same read-only class as ids 0 and 1, and the path is computed on the
            ' spot.
            Dim dataContext As New SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr2Get
        End If
        If (expressionId = 3) Then
            ' The writable class is built here so that the Location can carry a setter.
            Dim dataContext As New SetCandidateStatus_Expressions_TypedDataContext2(locations, true)
            ' Without an activity context, the Location is built from the getter and setter alone.
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr3Get, AddressOf dataContext.ValueType___Expr3Set)
        End If
        If (expressionId = 4) Then
            ' The new context is reachable only through the getter and setter delegates handed to
            ' GetLocation; this class keeps no copy of it.
            Dim dataContext As New SetCandidateStatus_Expressions_TypedDataContext4(locations, true)
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr4Get, AddressOf dataContext.ValueType___Expr4Set)
        End If
        If (expressionId = 5) Then
            ' Reads Origin and in_CandidateId through a fresh read-only context built from the
            ' given Location list.
            Dim dataContext As New SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr5Get
        End If
        If (expressionId = 6) Then
            ' TypedDataContext6 is built here as in the first overload, so OldStatus is written at
            ' index 6 from the offset.
            Dim dataContext As New SetCandidateStatus_Expressions_TypedDataContext6(locations, true)
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr6Get, AddressOf dataContext.ValueType___Expr6Set)
        End If
        If (expressionId = 7) Then
            ' The log message is the same as in the first overload; only the way the context is
            ' obtained differs.
            Dim dataContext As New SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr7Get
        End If
        If (expressionId = 8) Then
            ' Builds the selector from in_NewStatus with a fresh context.
            Dim dataContext As New SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr8Get
        End If
        If (expressionId = 9) Then
            ' A context is created for the constant prompt text, but no variable is read.
            Dim dataContext As New SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr9Get
        End If
        If (expressionId = 10) Then
            ' ButtonChoice reference with the two-argument GetLocation, as for ids 3, 4, 6 and 13
            ' in this overload.
            Dim dataContext As New SetCandidateStatus_Expressions_TypedDataContext4(locations, true)
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr10Get, AddressOf dataContext.ValueType___Expr10Set)
        End If
        If (expressionId = 11) Then
            ' Constant true, as for id 0.
            Dim dataContext As New SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr11Get
        End If
        If (expressionId = 12) Then
            ' Reads ____currentDirectory____ at index 2 from the offset of the fresh context.
            Dim dataContext As New SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr12Get
        End If
        If (expressionId = 13) Then
            ' Writes through this Location change the process working directory, as with id 3.
            Dim dataContext As New SetCandidateStatus_Expressions_TypedDataContext2(locations, true)
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr13Get, AddressOf dataContext.ValueType___Expr13Set)
        End If
        ' Unknown ids return Nothing here as well.
        Return Nothing
    End Function

    ''' <summary>
    ''' Maps the expression text, the reference flag and the caller's location layout to an id.
    ''' expressionId is used for output only; its value on entry is never read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Function CanExecuteExpression(ByVal expressionText As String, ByVal isReference As Boolean, ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByRef expressionId As Integer) As Boolean Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.CanExecuteExpression
        ' Checks run top to bottom, and the first entry whose text, reference flag and location
        ' layout all match sets expressionId and returns. Where two entries could both match,
        ' their order decides which id the text gets.
        If ((isReference = false)  _
                    AndAlso (expressionText = "__QuabeDex.SetCandidateStatus__.CompilationFlags.EnableCurrentDirectoryWrapper")) Then
            ' validateLocationCount is true here, so the layout is checked against the tail of
            ' locations. A false result skips this entry and moves on to the later ones.
            If SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                ' The id is written only after Validate accepts the layout. A failed check leaves
                ' expressionId untouched until a later entry matches or the final -1 is assigned.
                expressionId = 0
                ' Returning here means later entries with the same text are not tried once one has
                ' succeeded.
                Return true
            End If
        End If
        ' The same text is registered once as a value (id 1), which reads the directory, and once
        ' as a reference (id 3), which lets the workflow assign it. isReference picks between the
        ' two.
        If ((isReference = false)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")) Then
            ' Besides checking names, this Validate call stores 3 as the shared expected count of
            ' TypedDataContext2_ForReadOnly. InvokeExpression later uses that count to compute the
            ' offset for ids 0, 1, 2, 11 and 12.
            If SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 1
                Return true
            End If
        End If
        ' The doubled quotes and the "\"C character literal are part of the text being compared
        ' and must stay exactly as written.
        If ((isReference = false)  _
                    AndAlso (expressionText = "System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(""QuabeDex.SetCandidateStatus, ElvoTix.Activities"").Assembly.Location).Directory.FullName, """".Replace(""\""C, System.IO.Path.DirectorySeparatorChar))")) Then
            ' The same three-variable check as for ids 0 and 1, although this expression reads no
            ' workflow variable.
            If SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 2
                Return true
            End If
        End If
        ' The reference entry for the working directory validates through the writable
        ' TypedDataContext2. That call stores the expected count for the writable class, not the
        ' read-only one.
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")) Then
            ' Needs at least three references. ____currentDirectory____ is checked at the last
            ' position first, then in_CandidateId and in_NewStatus in the two positions before it.
            If SetCandidateStatus_Expressions_TypedDataContext2.Validate(locations, true, 0) Then
                expressionId = 3
                Return true
            End If
        End If
        ' Origin as a reference is validated against the writable TypedDataContext4, so a setter
        ' is available.
        If ((isReference = true)  _
                    AndAlso (expressionText = "Origin")) Then
            ' TypedDataContext4.Validate needs at least seven references. With exactly seven the
            ' offset is 0, and Origin must be the fifth entry, at index 4.
            If SetCandidateStatus_Expressions_TypedDataContext4.Validate(locations, true, 0) Then
                expressionId = 4
                Return true
            End If
        End If
        ' The text spells origin in lower case while the variable is Origin. VB identifiers are
        ' not case sensitive, so both name the same variable, but the text comparison here still
        ' needs the lower-case spelling.
        If ((isReference = false)  _
                    AndAlso (expressionText = "origin+""/isak/?module=candidate&page=IdentityCard&action=edit&candidateId=""+in_CandidateId")) Then
            ' The read-only seven-variable check. It also stores 7 as the expected count that the
            ' slot 3 constructor later reads.
            If SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 5
                Return true
            End If
        End If
        ' The OldStatus reference validates against TypedDataContext6, whose layout equals that of
        ' TypedDataContext4.
        If ((isReference = true)  _
                    AndAlso (expressionText = "OldStatus")) Then
            ' TypedDataContext6.Validate checks no names itself and defers to
            ' TypedDataContext4.Validate with the offset it computed, so it accepts the same
            ' layouts as the id 4 check.
            If SetCandidateStatus_Expressions_TypedDataContext6.Validate(locations, true, 0) Then
                expressionId = 6
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = """Changing candidate ""+in_CandidateId+"" status from """"""+OldStatus+"""""" to """"""+in_NewStatus+""""""""")) Then
            ' Every quote mark in the workflow text is doubled once more in this literal, so six
            ' quotes in a row here stand for three in the compared text.
            If SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 7
                Return true
            End If
        End If
        ' The selector text is compared exactly, quotes and spacing included; any change to the
        ' selector in the workflow must be mirrored here.
        If ((isReference = false)  _
                    AndAlso (expressionText = "String.Format(""<webctrl aaname='{0}' parentid='courseStatus' tag='DIV' />"", in_NewStatus)")) Then
            ' The full seven names and types must match, even though the selector uses only
            ' in_NewStatus.
            If SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 8
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = """save?""")) Then
            ' The prompt text also needs the full seven-variable layout, because it is validated
            ' against TypedDataContext4_ForReadOnly.
            If SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 9
                Return true
            End If
        End If
        ' ButtonChoice is registered as a reference, so the activity using it can store a result.
        If ((isReference = true)  _
                    AndAlso (expressionText = "ButtonChoice")) Then
            ' ButtonChoice is checked against the writable class, like Origin, so both reference
            ' ids map to the same context type and slot.
            If SetCandidateStatus_Expressions_TypedDataContext4.Validate(locations, true, 0) Then
                expressionId = 10
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "__QuabeDex.SetCandidateStatus__.CompilationFlags.EnableCurrentDirectoryWrapper")) Then
            ' Same text, flag and check as the entry for id 0.
            If SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 11
                Return true
            End If
        End If
        ' ____currentDirectory____ is read as a value from the three-variable layout.
        If ((isReference = false)  _
                    AndAlso (expressionText = "____currentDirectory____")) Then
            ' A value read of the workflow's directory variable, validated against the
            ' three-variable read-only layout.
            If SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 12
                Return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")) Then
            ' Same text, flag and check as the entry for id 3.
            If SetCandidateStatus_Expressions_TypedDataContext2.Validate(locations, true, 0) Then
                expressionId = 13
                Return true
            End If
        End If
        ' With no match, expressionId is left at -1 and false is returned; no other member handles
        ' -1.
        expressionId = -1
        Return false
    End Function

    ''' <summary>
    ''' A new list is created on each call, so a caller that changes the returned list does not
    ''' affect later results.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Function GetRequiredLocations(ByVal expressionId As Integer) As System.Collections.Generic.IList(Of String) Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetRequiredLocations
        ' Lists the workflow variables each expression uses. Ids missing here, the constants and
        ' the process directory expressions, need no variables and get an empty list.
        Dim locations As New System.Collections.Generic.List(Of String)
        ' Each name added here must match a variable that the id's context actually reads. For id
        ' 4 that is Origin, which its Location reads and writes.
        If (expressionId = 4) Then
            locations.Add("Origin")
        End If
        ' The address needs both Origin and in_CandidateId.
        If (expressionId = 5) Then
            ' The names follow their order in the expression text: Origin first, then
            ' in_CandidateId.
            locations.Add("Origin")
            locations.Add("in_CandidateId")
        End If
        ' OldStatus alone, for the id 6 reference.
        If (expressionId = 6) Then
            locations.Add("OldStatus")
        End If
        ' The log message uses all three of in_CandidateId, OldStatus and in_NewStatus.
        If (expressionId = 7) Then
            locations.Add("in_CandidateId")
            locations.Add("OldStatus")
            locations.Add("in_NewStatus")
        End If
        ' The selector uses in_NewStatus only.
        If (expressionId = 8) Then
            locations.Add("in_NewStatus")
        End If
        ' ButtonChoice alone, for the id 10 reference.
        If (expressionId = 10) Then
            locations.Add("ButtonChoice")
        End If
        ' Id 12 uses the ____currentDirectory____ variable, not the process directory.
        If (expressionId = 12) Then
            locations.Add("____currentDirectory____")
        End If
        ' Ids 0, 1, 2, 3, 9, 11 and 13, and any unknown id, return an empty list rather than
        ' Nothing.
        Return locations
    End Function

    ''' <summary>
    ''' Builds LINQ expression trees by id. Each context here uses the locationReferences-only
    ''' constructor, so no offset is computed and every level's locationsOffset keeps its default of
    ''' 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Function GetExpressionTreeForExpression(ByVal expressionId As Integer, ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference)) As System.Linq.Expressions.Expression Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetExpressionTreeForExpression
        ' Each context here is built from location references only, so the returned tree describes
        ' the expression without evaluating it. Ids and context types must match those in
        ' InvokeExpression.
        If (expressionId = 0) Then
            ' Tree for the constant true, typed Func(Of Boolean).
            Return (New SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr0GetTree
        End If
        If (expressionId = 1) Then
            Return (New SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr1GetTree
        End If
        If (expressionId = 2) Then
            ' Only the lambda is built here. The type lookup and Path.Combine inside it do not run
            ' during this call.
            Return (New SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr2GetTree
        End If
        If (expressionId = 3) Then
            ' Reference ids get their trees from the writable classes, the same classes
            ' InvokeExpression uses for them.
            Return (New SetCandidateStatus_Expressions_TypedDataContext2(locationReferences)).__Expr3GetTree
        End If
        If (expressionId = 4) Then
            Return (New SetCandidateStatus_Expressions_TypedDataContext4(locationReferences)).__Expr4GetTree
        End If
        If (expressionId = 5) Then
            ' In this tree Origin and in_CandidateId appear as property reads on the context
            ' object, and the lambda is passed to RewriteExpressionTree in that form.
            Return (New SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly(locationReferences)).__Expr5GetTree
        End If
        If (expressionId = 6) Then
            ' Tree for OldStatus, built on TypedDataContext6.
            Return (New SetCandidateStatus_Expressions_TypedDataContext6(locationReferences)).__Expr6GetTree
        End If
        If (expressionId = 7) Then
            ' The log message tree is typed Func(Of Object) because its lambda converts the
            ' concatenation to Object.
            Return (New SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly(locationReferences)).__Expr7GetTree
        End If
        If (expressionId = 8) Then
            Return (New SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly(locationReferences)).__Expr8GetTree
        End If
        If (expressionId = 9) Then
            ' The prompt text tree is also typed Func(Of Object).
            Return (New SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly(locationReferences)).__Expr9GetTree
        End If
        If (expressionId = 10) Then
            Return (New SetCandidateStatus_Expressions_TypedDataContext4(locationReferences)).__Expr10GetTree
        End If
        If (expressionId = 11) Then
            Return (New SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr11GetTree
        End If
        If (expressionId = 12) Then
            ' Tree reading ____currentDirectory____ from the read-only class.
            Return (New SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr12GetTree
        End If
        If (expressionId = 13) Then
            Return (New SetCandidateStatus_Expressions_TypedDataContext2(locationReferences)).__Expr13GetTree
        End If
        ' Unknown ids yield Nothing here, as in both InvokeExpression overloads.
        Return Nothing
    End Function

    ''' <summary>
    ''' Root of the writable chain of typed data contexts. It declares no workflow variables; each
    ''' derived level appends its own variables at fixed indices counted from the locations offset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SetCandidateStatus_Expressions_TypedDataContext0
        Inherits System.Activities.XamlIntegration.CompiledDataContext

        ''' <summary>
        ''' Each level keeps a private copy of the offset. SetLocationsOffset in the derived classes
        ''' writes the same value into every level.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' This field is Shared and is written by Validate, while constructors that compute the
        ''' offset read it. Validate for the same class must therefore run before such a
        ''' constructor, as CanExecuteExpression does before any InvokeExpression for that id.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        
        ''' <summary>
        ''' The offset is locations.Count minus expectedLocationsCount, so the variables this chain
        ''' knows about are taken from the end of the list. Locations from enclosing scopes sit in
        ''' front of them and are skipped.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            ' The base constructor receives the references and the activity context. The offset is
            ' applied only if the caller asks for it, and the derived constructors in this file
            ' always pass false.
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                ' SetLocationsOffset is Overridable, so when this runs on a derived instance the
                ' most derived override receives the value.
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext0.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Same offset rule as above, applied to resolved Location values instead of references.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            ' Location-value variant, reached through the constructor chain of the second
            ' InvokeExpression overload.
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext0.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Used when only an expression tree is needed, so no offset is computed.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            ' Tree-only constructor; locationsOffset keeps its default of 0.
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Friend so that the outer class can call it. It passes both arguments to the base class's
        ''' shared method unchanged.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function

        ''' <summary>
        ''' The derived classes declare Shadows copies with the same body, so the class name used
        ''' for the call does not change the result.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' The last stop of the override chain. Each derived override stores its own copy and then
        ''' calls its base, which ends here.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub

        ''' <summary>
        ''' When a derived Validate calls this with validateLocationCount false, the count check is
        ''' skipped and the derived class's offset is kept.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            ' This level adds no variables, so nothing is checked by name and the expected count
            ' is zero.
            SetCandidateStatus_Expressions_TypedDataContext0.expectedLocationsCount = 0
            ' Returning true ends the validation chain for the writable classes. All name checks
            ' happen in the derived levels.
            Return true
        End Function
    End Class

    ''' <summary>
    ''' Read-only counterpart of TypedDataContext0, the root of the chain used by value expressions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SetCandidateStatus_Expressions_TypedDataContext0_ForReadOnly
        Inherits System.Activities.XamlIntegration.CompiledDataContext

        ''' <summary>
        ''' Private copy of the offset for this level. Read-only descendants push their value down
        ''' into it through SetLocationsOffset.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' One value for the class, shared by every instance, and set to 0 by Validate below.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        
        ''' <summary>
        ''' Mirrors the constructor of the writable root. Descendants pass false, so the offset is
        ''' set once from the most derived class.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Location-value variant, used when no activity context is available.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Tree-only constructor; the offset stays at 0.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' InvokeExpression calls this through this class to fill dataContextActivities on first
        ''' use.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function

        ''' <summary>
        ''' Forwards unchanged to the base class, as in TypedDataContext0.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' End of the read-only override chain.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub

        ''' <summary>
        ''' Ends the read-only validation chain. Derived Validate methods call it with
        ''' validateLocationCount false and their own offset.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            ' This level contributes no variables, so it stores 0.
            SetCandidateStatus_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount = 0
            Return true
        End Function
    End Class

    ''' <summary>
    ''' Adds the two workflow arguments: in_CandidateId at index 0 and in_NewStatus at index 1, both
    ''' String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SetCandidateStatus_Expressions_TypedDataContext1
        Inherits SetCandidateStatus_Expressions_TypedDataContext0

        ''' <summary>
        ''' This level's copy of the offset, read by in_CandidateId and in_NewStatus below.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 2 by Validate. The constructors read it only when TypedDataContext1 itself is the
        ''' class computing the offset.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            ' Passes false so the base does not work out an offset from its own smaller expected
            ' count. The offset is computed once, by the most derived class, and pushed down
            ' through SetLocationsOffset.
            MyBase.New(locations, activityContext, false)
            ' True only when TypedDataContext1 is constructed directly; each class derived from it
            ' passes false here.
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext1.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Location-value variant with the same two-step offset handling.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext1.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Tree-only constructor; it passes the references straight down the chain.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Writable view of in_CandidateId at index 0 relative to the offset.
        ''' </summary>
        Protected Property in_CandidateId() As String
            Get
                ' Index 0 relative to the offset. Validate checks that the reference at this
                ' position is named in_CandidateId and declared as String.
                Return CType(Me.GetVariableValue((0 + Me.locationsOffset)),String)
            End Get
            Set
                ' Writes through the base class's SetVariableValue at the same index the getter
                ' reads, so the getter returns this value next.
                Me.SetVariableValue((0 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Index 1 relative to the offset. With an offset of 3, in_NewStatus is read at 4.
        ''' </summary>
        Protected Property in_NewStatus() As String
            Get
                Return CType(Me.GetVariableValue((1 + Me.locationsOffset)),String)
            End Get
            Set
                ' Same index as the getter above.
                Me.SetVariableValue((1 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Shadows hides the base helper of the same signature for calls made through this class
        ''' name; the body is the same.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Stores the offset at this level, then hands it to the base so inherited properties read
        ''' the same positions. Without the MyBase call, properties declared in base classes would
        ''' keep reading with offset 0.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Checks in_CandidateId and in_NewStatus, then hands the same offset to
        ''' TypedDataContext0.Validate.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Fewer than two references cannot hold both arguments, so the layout is rejected
            ' before any index is read.
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                ' Example: with five references, the offset becomes 3, so in_CandidateId must be
                ' at 3 and in_NewStatus at 4, the last two entries.
                offset = (locationReferences.Count - 2)
            End If
            ' Stored before the name checks, so the count is set even when the checks below fail.
            SetCandidateStatus_Expressions_TypedDataContext1.expectedLocationsCount = 2
            ' The name must match with case taken into account, and the declared type must be
            ' exactly String.
            If Not((locationReferences(offset+ 0).Name = "in_CandidateId")  _
                        AndAlso locationReferences(offset+ 0).Type Is GetType(String)) Then
                Return false
            End If
            ' in_NewStatus must come directly after in_CandidateId.
            If Not((locationReferences(offset+ 1).Name = "in_NewStatus")  _
                        AndAlso locationReferences(offset+ 1).Type Is GetType(String)) Then
                Return false
            End If
            ' Lower levels are checked with validateLocationCount false, so they use the offset
            ' computed here rather than one of their own.
            Return SetCandidateStatus_Expressions_TypedDataContext0.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only counterpart of TypedDataContext1, with the same arguments at the same indices but
    ''' no setters, for value expressions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SetCandidateStatus_Expressions_TypedDataContext1_ForReadOnly
        Inherits SetCandidateStatus_Expressions_TypedDataContext0_ForReadOnly

        ''' <summary>
        ''' Offset read by the read-only argument properties below.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 2 by this class's Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        
        ''' <summary>
        ''' Passes false down and computes from its own expected count only when constructed
        ''' directly.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Location-value variant.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Tree-only constructor.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' No setter: value expressions cannot assign the arguments.
        ''' </summary>
        Protected ReadOnly Property in_CandidateId() As String
            Get
                ' Same index 0 as in the writable class, so both chains read in_CandidateId from
                ' the same position in the same list.
                Return CType(Me.GetVariableValue((0 + Me.locationsOffset)),String)
            End Get
        End Property

        ''' <summary>
        ''' Index 1, matching in_NewStatus in the writable class.
        ''' </summary>
        Protected ReadOnly Property in_NewStatus() As String
            Get
                Return CType(Me.GetVariableValue((1 + Me.locationsOffset)),String)
            End Get
        End Property

        ''' <summary>
        ''' The same forwarding helper as in the other classes.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Stores the offset here and passes it on to the read-only root.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' The read-only twin of TypedDataContext1.Validate, with the same checks.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                ' With two references the offset is 0; with four it is 2.
                offset = (locationReferences.Count - 2)
            End If
            ' Stored before the checks, as in the writable class.
            SetCandidateStatus_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount = 2
            If Not((locationReferences(offset+ 0).Name = "in_CandidateId")  _
                        AndAlso locationReferences(offset+ 0).Type Is GetType(String)) Then
                Return false
            End If
            If Not((locationReferences(offset+ 1).Name = "in_NewStatus")  _
                        AndAlso locationReferences(offset+ 1).Type Is GetType(String)) Then
                Return false
            End If
            ' Continues into the read-only root, not the writable one.
            Return SetCandidateStatus_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Adds ____currentDirectory____ at index 2. Also holds the reference expressions on
    ''' System.Environment.CurrentDirectory, ids 3 and 13.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SetCandidateStatus_Expressions_TypedDataContext2
        Inherits SetCandidateStatus_Expressions_TypedDataContext1

        ''' <summary>
        ''' Offset used by the ____currentDirectory____ property below.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 3 by Validate. Read when InvokeExpression builds this class for ids 3 and 13.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            ' As in every derived class, false keeps the base from computing its own offset.
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' With three references the offset is 0 and ____currentDirectory____ is at 2. With
                ' six references the offset is 3 and the variable is at 5.
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext2.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Used by the second InvokeExpression overload for ids 3 and 13.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext2.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Used by GetExpressionTreeForExpression for ids 3 and 13.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Writable view of ____currentDirectory____ at index 2 relative to the offset.
        ''' </summary>
        Protected Property ____currentDirectory____() As String
            Get
                Return CType(Me.GetVariableValue((2 + Me.locationsOffset)),String)
            End Get
            Set
                ' Writes the workflow variable only; the process working directory is not
                ' affected.
                Me.SetVariableValue((2 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Called by InvokeExpression for ids 3 and 13.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Sets this level, then TypedDataContext1 and TypedDataContext0 in turn through MyBase.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' The lambda reads Environment.CurrentDirectory directly and refers to no workflow
        ''' variable.
        ''' </summary>
        Friend Function __Expr3GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function ()  _
                        System.Environment.CurrentDirectory
            Return Me.RewriteExpressionTree(exprTree)
        End Function

        <System.Diagnostics.DebuggerHidden>  _
        Function __Expr3Get() As String
            ' Reads the process directory at the time of the call.
            Return System.Environment.CurrentDirectory
        End Function

        ''' <summary>
        ''' Getter wrapper passed to GetLocation for id 3.
        ''' </summary>
        Function ValueType___Expr3Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr3Get
        End Function
        <System.Diagnostics.DebuggerHidden>  _
        Sub __Expr3Set(ByVal value As String)
            ' Assigning Environment.CurrentDirectory changes the working directory of the whole
            ' process, not just this workflow. Every relative path resolved anywhere in the
            ' process afterwards uses the new value. Assigning a directory that does not exist
            ' throws.
            System.Environment.CurrentDirectory = value
        End Sub

        ''' <summary>
        ''' GetValueTypeValues runs before the setter and SetValueTypeValues after it, the same
        ''' bracket every setter here uses. Keep the pair together when adding setters.
        ''' </summary>
        Sub ValueType___Expr3Set(ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr3Set(value)
            Me.SetValueTypeValues
        End Sub

        ''' <summary>
        ''' The same lambda as for id 3.
        ''' </summary>
        Friend Function __Expr13GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function ()  _
                        System.Environment.CurrentDirectory
            Return Me.RewriteExpressionTree(exprTree)
        End Function

        <System.Diagnostics.DebuggerHidden>  _
        Function __Expr13Get() As String
            ' The same read as __Expr3Get.
            Return System.Environment.CurrentDirectory
        End Function

        ''' <summary>
        ''' Getter wrapper passed to GetLocation for id 13.
        ''' </summary>
        Function ValueType___Expr13Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr13Get
        End Function
        <System.Diagnostics.DebuggerHidden>  _
        Sub __Expr13Set(ByVal value As String)
            ' The same process-wide assignment as __Expr3Set.
            System.Environment.CurrentDirectory = value
        End Sub

        ''' <summary>
        ''' Setter wrapper for id 13, with the same Get and Set bracket as id 3.
        ''' </summary>
        Sub ValueType___Expr13Set(ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr13Set(value)
            Me.SetValueTypeValues
        End Sub

        ''' <summary>
        ''' Validates the three-variable writable layout used by ids 3 and 13.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' At least three references are required. With exactly three, the offset is 0 and
            ' ____currentDirectory____ must be the last one, at index 2.
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 3)
            End If
            SetCandidateStatus_Expressions_TypedDataContext2.expectedLocationsCount = 3
            ' The variable must be declared as String; a different declared type rejects the
            ' layout even when the name matches.
            If Not((locationReferences(offset+ 2).Name = "____currentDirectory____")  _
                        AndAlso locationReferences(offset+ 2).Type Is GetType(String)) Then
                Return false
            End If
            ' Continues with the argument checks at indices 0 and 1, using the offset computed
            ' here.
            Return SetCandidateStatus_Expressions_TypedDataContext1.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only counterpart of TypedDataContext2. It holds the value expressions that need no
    ''' variables beyond the first three: the Boolean constants, the process directory, the assembly
    ''' directory path and ____currentDirectory____.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly
        Inherits SetCandidateStatus_Expressions_TypedDataContext1_ForReadOnly

        ''' <summary>
        ''' Offset read by the read-only ____currentDirectory____ property.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 3 by Validate. Read when InvokeExpression fills slot 0.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        
        ''' <summary>
        ''' The constructor used to fill slot 0 in the first InvokeExpression overload.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Used by the second overload for ids 0, 1, 2, 11 and 12.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Used by GetExpressionTreeForExpression for the same ids.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Same index 2 as in the writable class.
        ''' </summary>
        Protected ReadOnly Property ____currentDirectory____() As String
            Get
                Return CType(Me.GetVariableValue((2 + Me.locationsOffset)),String)
            End Get
        End Property

        ''' <summary>
        ''' Called by InvokeExpression for ids 0, 1, 2, 11 and 12.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Pushes the offset down through TypedDataContext1_ForReadOnly to the read-only root.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree for the constant true of id 0.
        ''' </summary>
        Friend Function __Expr0GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As System.Linq.Expressions.Expression(Of Func(Of Boolean)) = Function ()  _
                        true
            Return Me.RewriteExpressionTree(exprTree)
        End Function

        <System.Diagnostics.DebuggerHidden>  _
        Function __Expr0Get() As Boolean
            ' Returns the constant true for the expression text registered under ids 0 and 11;
            ' nothing is read at run time.
            Return true
        End Function

        ''' <summary>
        ''' Called by InvokeExpression for id 0.
        ''' </summary>
        Function ValueType___Expr0Get() As Boolean
            Me.GetValueTypeValues
            Return Me.__Expr0Get
        End Function
        ''' <summary>
        ''' Tree for the process directory read of id 1.
        ''' </summary>
        Friend Function __Expr1GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function ()  _
                        System.Environment.CurrentDirectory
            Return Me.RewriteExpressionTree(exprTree)
        End Function

        <System.Diagnostics.DebuggerHidden>  _
        Function __Expr1Get() As String
            ' Reads the process working directory at the moment of evaluation, so it reflects any
            ' earlier assignment made through the reference expressions.
            Return System.Environment.CurrentDirectory
        End Function

        ''' <summary>
        ''' Called for id 1; returns the live directory.
        ''' </summary>
        Function ValueType___Expr1Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr1Get
        End Function
        ''' <summary>
        ''' Tree for the path expression of id 2.
        ''' </summary>
        Friend Function __Expr2GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function ()  _
                        System.IO.Path.Combine(New System.IO.FileInfo(System.Type.GetType("QuabeDex.SetCandidateStatus, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace("\"C, System.IO.Path.DirectorySeparatorChar))
            Return Me.RewriteExpressionTree(exprTree)
        End Function

        <System.Diagnostics.DebuggerHidden>  _
        Function __Expr2Get() As String
            ' Resolves the type from its assembly-qualified name, takes the file location of its
            ' assembly, and combines that folder with the second argument. If the type cannot be
            ' resolved, Type.GetType returns Nothing and the member access throws
            ' NullReferenceException. The result does not depend on the process working directory.
            Return System.IO.Path.Combine(New System.IO.FileInfo(System.Type.GetType("QuabeDex.SetCandidateStatus, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace("\"C, System.IO.Path.DirectorySeparatorChar))
        End Function

        ''' <summary>
        ''' Called for id 2.
        ''' </summary>
        Function ValueType___Expr2Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr2Get
        End Function
        ''' <summary>
        ''' Tree for id 11, the same constant as id 0.
        ''' </summary>
        Friend Function __Expr11GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As System.Linq.Expressions.Expression(Of Func(Of Boolean)) = Function ()  _
                        true
            Return Me.RewriteExpressionTree(exprTree)
        End Function

        <System.Diagnostics.DebuggerHidden>  _
        Function __Expr11Get() As Boolean
            ' Constant true, as in __Expr0Get.
            Return true
        End Function

        ''' <summary>
        ''' Called for id 11.
        ''' </summary>
        Function ValueType___Expr11Get() As Boolean
            Me.GetValueTypeValues
            Return Me.__Expr11Get
        End Function
        ''' <summary>
        ''' Tree for id 12; it refers to the context's ____currentDirectory____ property.
        ''' </summary>
        Friend Function __Expr12GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function ()  _
                        ____currentDirectory____
            Return Me.RewriteExpressionTree(exprTree)
        End Function

        <System.Diagnostics.DebuggerHidden>  _
        Function __Expr12Get() As String
            ' Reads the workflow variable ____currentDirectory____, which can differ from the
            ' process directory.
            Return ____currentDirectory____
        End Function

        ''' <summary>
        ''' Called for id 12.
        ''' </summary>
        Function ValueType___Expr12Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr12Get
        End Function

        ''' <summary>
        ''' The read-only twin of TypedDataContext2.Validate, used by ids 0, 1, 2, 11 and 12.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Fewer than three references cannot hold the two arguments and the directory
            ' variable.
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                ' With four references the offset is 1, so the checks read index 3, then indices 1
                ' and 2.
                offset = (locationReferences.Count - 3)
            End If
            ' Stored before the name check, so InvokeExpression reads 3 here even if the check
            ' below fails.
            SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount = 3
            ' Checks the name and the exact String type, as in the writable class.
            If Not((locationReferences(offset+ 2).Name = "____currentDirectory____")  _
                        AndAlso locationReferences(offset+ 2).Type Is GetType(String)) Then
                Return false
            End If
            ' Continues into the read-only argument checks with the same offset.
            Return SetCandidateStatus_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Adds ContextTarget at index 3, declared as Object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SetCandidateStatus_Expressions_TypedDataContext3
        Inherits SetCandidateStatus_Expressions_TypedDataContext2

        ''' <summary>
        ''' Offset used by ContextTarget.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 4 by Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            ' Passes false, so TypedDataContext2 and its bases take their offset from this class
            ' or a descendant.
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' With four references the offset is 0, and ContextTarget is the last one, at
                ' index 3.
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext3.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Location-value variant.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext3.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Tree-only constructor.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Returned as Object without conversion.
        ''' </summary>
        Protected Property ContextTarget() As Object
            Get
                ' Reads index 3 relative to the offset.
                Return Me.GetVariableValue((3 + Me.locationsOffset))
            End Get
            Set
                ' Stores whatever object is given; this level does no type check.
                Me.SetVariableValue((3 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Forwards unchanged to the base class.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Passes the offset on to TypedDataContext2.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Checks ContextTarget, then the three-variable layout below it.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Four references are the minimum: the two arguments, the directory variable and
            ' ContextTarget.
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            If validateLocationCount Then
                ' With seven references the offset is 3, and ContextTarget must be at index 6.
                offset = (locationReferences.Count - 4)
            End If
            ' Stored before the check, as at every level.
            SetCandidateStatus_Expressions_TypedDataContext3.expectedLocationsCount = 4
            ' The declared type must be exactly Object; a more specific declared type fails the Is
            ' comparison.
            If Not((locationReferences(offset+ 3).Name = "ContextTarget")  _
                        AndAlso locationReferences(offset+ 3).Type Is GetType(Object)) Then
                Return false
            End If
            ' The lower Validate is not told to check the count, so it keeps this offset. It still
            ' stores its own expected count of 3, so after this chain each class in it holds its
            ' own fixed count.
            Return SetCandidateStatus_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' The read-only counterpart of TypedDataContext3. It adds ContextTarget at index 3 with a
    ''' getter only and is the base of TypedDataContext4_ForReadOnly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SetCandidateStatus_Expressions_TypedDataContext3_ForReadOnly
        Inherits SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly

        ''' <summary>
        ''' Offset read by the read-only ContextTarget.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 4 by Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        
        ''' <summary>
        ''' Passes false down; computes from its own count only when constructed directly.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Location-value variant.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Tree-only constructor.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Protected ReadOnly Property ContextTarget() As Object
            Get
                ' Same index 3 as in the writable class, returned as Object.
                Return Me.GetVariableValue((3 + Me.locationsOffset))
            End Get
        End Property

        ''' <summary>
        ''' Forwards unchanged to the base class.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Passes the offset on to TypedDataContext2_ForReadOnly.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' The read-only twin of TypedDataContext3.Validate.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            SetCandidateStatus_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount = 4
            ' Checks the exact Object type, as in the writable class.
            If Not((locationReferences(offset+ 3).Name = "ContextTarget")  _
                        AndAlso locationReferences(offset+ 3).Type Is GetType(Object)) Then
                Return false
            End If
            ' Continues down the read-only chain with the same offset.
            Return SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Adds Origin, ButtonChoice and OldStatus at indices 4 to 6, all String, seven variables in
    ''' all. Holds the reference expressions on Origin (id 4) and ButtonChoice (id 10).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SetCandidateStatus_Expressions_TypedDataContext4
        Inherits SetCandidateStatus_Expressions_TypedDataContext3

        ''' <summary>
        ''' Offset used by Origin, ButtonChoice and OldStatus.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 7 by Validate. Read when InvokeExpression fills slot 2.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            ' Passes false down the chain, so the offset from the most derived class is the one
            ' applied.
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' Example: with nine location references and an expected count of 7, the offset is
                ' 2. Origin is then read at 2 + 4 = 6 and OldStatus at 2 + 6 = 8.
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext4.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Location-value variant, used by the second overload for ids 4 and 10.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext4.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Tree-only constructor, used for ids 4 and 10.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Writable Origin at index 4 relative to the offset.
        ''' </summary>
        Protected Property Origin() As String
            Get
                Return CType(Me.GetVariableValue((4 + Me.locationsOffset)),String)
            End Get
            Set
                ' Writes at the same index the getter reads.
                Me.SetVariableValue((4 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Writable ButtonChoice at index 5 relative to the offset.
        ''' </summary>
        Protected Property ButtonChoice() As String
            Get
                Return CType(Me.GetVariableValue((5 + Me.locationsOffset)),String)
            End Get
            Set
                ' Same index as the getter above.
                Me.SetVariableValue((5 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' OldStatus is at index 6, the last index of this level; Validate checks the same
        ''' position.
        ''' </summary>
        Protected Property OldStatus() As String
            Get
                Return CType(Me.GetVariableValue((6 + Me.locationsOffset)),String)
            End Get
            Set
                ' TypedDataContext6 inherits this property, and its setter for id 6 writes
                ' OldStatus through here.
                Me.SetVariableValue((6 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Called by InvokeExpression for ids 4 and 10.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Pushes the offset down through TypedDataContext3, 2, 1 and 0.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree for the Origin reference of id 4.
        ''' </summary>
        Friend Function __Expr4GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function ()  _
                        Origin
            Return Me.RewriteExpressionTree(exprTree)
        End Function

        <System.Diagnostics.DebuggerHidden>  _
        Function __Expr4Get() As String
            ' Reads Origin at 4 plus the offset.
            Return Origin
        End Function

        ''' <summary>
        ''' Getter wrapper passed to GetLocation for id 4.
        ''' </summary>
        Function ValueType___Expr4Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr4Get
        End Function
        <System.Diagnostics.DebuggerHidden>  _
        Sub __Expr4Set(ByVal value As String)
            ' Writes Origin through its location, so later reads of Origin, including the address
            ' in id 5, see this value.
            Origin = value
        End Sub

        ''' <summary>
        ''' Setter wrapper for id 4, bracketed by the base value-type calls.
        ''' </summary>
        Sub ValueType___Expr4Set(ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr4Set(value)
            Me.SetValueTypeValues
        End Sub

        ''' <summary>
        ''' Tree for the ButtonChoice reference of id 10.
        ''' </summary>
        Friend Function __Expr10GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function ()  _
                        ButtonChoice
            Return Me.RewriteExpressionTree(exprTree)
        End Function

        <System.Diagnostics.DebuggerHidden>  _
        Function __Expr10Get() As String
            ' Reads ButtonChoice at 5 plus the offset.
            Return ButtonChoice
        End Function

        ''' <summary>
        ''' Getter wrapper passed to GetLocation for id 10.
        ''' </summary>
        Function ValueType___Expr10Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr10Get
        End Function
        <System.Diagnostics.DebuggerHidden>  _
        Sub __Expr10Set(ByVal value As String)
            ' Lets the activity bound to id 10 store its result in ButtonChoice.
            ButtonChoice = value
        End Sub

        ''' <summary>
        ''' Setter wrapper for id 10, with the same bracket as id 4.
        ''' </summary>
        Sub ValueType___Expr10Set(ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr10Set(value)
            Me.SetValueTypeValues
        End Sub

        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This level's three names and types are checked first, and only then the lower
            ' levels, with the same offset. A mismatch at any level rejects the whole layout.
            ' Indices 4, 5 and 6 here must stay equal to the indices used by the properties above.
            If (validateLocationCount AndAlso (locationReferences.Count < 7)) Then
                ' Fewer than seven references cannot hold this layout.
                Return false
            End If
            If validateLocationCount Then
                ' With ten references the offset is 3, so Origin, ButtonChoice and OldStatus must
                ' be at 7, 8 and 9.
                offset = (locationReferences.Count - 7)
            End If
            ' Stored before the checks.
            SetCandidateStatus_Expressions_TypedDataContext4.expectedLocationsCount = 7
            If Not((locationReferences(offset+ 4).Name = "Origin")  _
                        AndAlso locationReferences(offset+ 4).Type Is GetType(String)) Then
                Return false
            End If
            If Not((locationReferences(offset+ 5).Name = "ButtonChoice")  _
                        AndAlso locationReferences(offset+ 5).Type Is GetType(String)) Then
                Return false
            End If
            If Not((locationReferences(offset+ 6).Name = "OldStatus")  _
                        AndAlso locationReferences(offset+ 6).Type Is GetType(String)) Then
                Return false
            End If
            ' TypedDataContext3 then checks ContextTarget with the same offset, and the chain
            ' continues down from there.
            Return SetCandidateStatus_Expressions_TypedDataContext3.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only counterpart of TypedDataContext4. It holds the value expressions that use the
    ''' workflow's own variables: the edit page address, the log message, the selector and the
    ''' prompt text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly
        Inherits SetCandidateStatus_Expressions_TypedDataContext3_ForReadOnly

        ''' <summary>
        ''' Offset read by the read-only Origin, ButtonChoice and OldStatus.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 7 by Validate. Read when InvokeExpression fills slot 3.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        
        ''' <summary>
        ''' The constructor used to fill slot 3 for ids 5, 7, 8 and 9.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Used by the second overload for the same ids.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Used by GetExpressionTreeForExpression for ids 5, 7, 8 and 9.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Same index 4 as the writable class; the two chains must keep identical indices, because
        ''' ids switch between them.
        ''' </summary>
        Protected ReadOnly Property Origin() As String
            Get
                Return CType(Me.GetVariableValue((4 + Me.locationsOffset)),String)
            End Get
        End Property

        ''' <summary>
        ''' Index 5, matching the writable ButtonChoice.
        ''' </summary>
        Protected ReadOnly Property ButtonChoice() As String
            Get
                Return CType(Me.GetVariableValue((5 + Me.locationsOffset)),String)
            End Get
        End Property

        ''' <summary>
        ''' Index 6, matching the writable OldStatus, which id 6 writes.
        ''' </summary>
        Protected ReadOnly Property OldStatus() As String
            Get
                Return CType(Me.GetVariableValue((6 + Me.locationsOffset)),String)
            End Get
        End Property

        ''' <summary>
        ''' Called by InvokeExpression for ids 5, 7, 8 and 9.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Pushes the offset down through TypedDataContext3_ForReadOnly and the rest of the
        ''' read-only chain.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree for the address of id 5.
        ''' </summary>
        Friend Function __Expr5GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function ()  _
                        (Origin & "/isak/?module=candidate&page=IdentityCard&action=edit&candidateId=" & in_CandidateId)
            Return Me.RewriteExpressionTree(exprTree)
        End Function

        <System.Diagnostics.DebuggerHidden>  _
        Function __Expr5Get() As String
            ' Plain concatenation with no encoding or slash handling. Origin "X" and
            ' in_CandidateId "42" give
            ' "X/isak/?module=candidate&page=IdentityCard&action=edit&candidateId=42". An Origin
            ' ending in a slash yields a double slash. The & operator treats a Nothing id as an
            ' empty string, which leaves candidateId= with no value.
            Return (Origin & "/isak/?module=candidate&page=IdentityCard&action=edit&candidateId=" & in_CandidateId)
        End Function

        ''' <summary>
        ''' Called for id 5. With Origin Nothing and in_CandidateId "42", the result starts at
        ''' "/isak/" and ends in candidateId=42.
        ''' </summary>
        Function ValueType___Expr5Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr5Get
        End Function
        ''' <summary>
        ''' Tree for the log message of id 7.
        ''' </summary>
        Friend Function __Expr7GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As System.Linq.Expressions.Expression(Of Func(Of Object)) = Function ()  _
                        CType((((((("Changing candidate " & in_CandidateId) & " status from """) & OldStatus) & """ to """) & in_NewStatus) & """"),Object)
            Return Me.RewriteExpressionTree(exprTree)
        End Function

        <System.Diagnostics.DebuggerHidden>  _
        Function __Expr7Get() As Object
            ' Each doubled quote inside the literals produces one quote mark in the text. With
            ' in_CandidateId "42", OldStatus "New" and in_NewStatus "Hired" the result is:
            ' Changing candidate 42 status from "New" to "Hired". The value is returned as Object,
            ' matching the Func(Of Object) used for the tree above.
            Return (((((("Changing candidate " & in_CandidateId) & " status from """) & OldStatus) & """ to """) & in_NewStatus) & """")
        End Function

        ''' <summary>
        ''' Called for id 7.
        ''' </summary>
        Function ValueType___Expr7Get() As Object
            Me.GetValueTypeValues
            Return Me.__Expr7Get
        End Function
        ''' <summary>
        ''' Tree for the selector of id 8.
        ''' </summary>
        Friend Function __Expr8GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function ()  _
                        String.Format("<webctrl aaname='{0}' parentid='courseStatus' tag='DIV' />", in_NewStatus)
            Return Me.RewriteExpressionTree(exprTree)
        End Function

        <System.Diagnostics.DebuggerHidden>  _
        Function __Expr8Get() As String
            ' Builds the selector for the status entry. in_NewStatus "Hired" gives <webctrl
            ' aaname='Hired' parentid='courseStatus' tag='DIV' />. The status is inserted
            ' unchanged, so it must equal the element's accessible name exactly and must not
            ' contain a single quote, which would close the aaname value early. String.Format
            ' renders a Nothing status as an empty string.
            Return String.Format("<webctrl aaname='{0}' parentid='courseStatus' tag='DIV' />", in_NewStatus)
        End Function

        ''' <summary>
        ''' Called for id 8.
        ''' </summary>
        Function ValueType___Expr8Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr8Get
        End Function
        ''' <summary>
        ''' Tree for the prompt text of id 9.
        ''' </summary>
        Friend Function __Expr9GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As System.Linq.Expressions.Expression(Of Func(Of Object)) = Function ()  _
                        CType("save?",Object)
            Return Me.RewriteExpressionTree(exprTree)
        End Function

        <System.Diagnostics.DebuggerHidden>  _
        Function __Expr9Get() As Object
            ' Constant prompt text, returned as Object like the log message.
            Return "save?"
        End Function

        ''' <summary>
        ''' Called for id 9.
        ''' </summary>
        Function ValueType___Expr9Get() As Object
            Me.GetValueTypeValues
            Return Me.__Expr9Get
        End Function

        ''' <summary>
        ''' The read-only twin of TypedDataContext4.Validate, used by ids 5, 7, 8 and 9.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 7)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 7)
            End If
            ' Stored before the checks. InvokeExpression later subtracts it from the location
            ' count.
            SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount = 7
            ' Same names, indices and String types as the writable class.
            If Not((locationReferences(offset+ 4).Name = "Origin")  _
                        AndAlso locationReferences(offset+ 4).Type Is GetType(String)) Then
                Return false
            End If
            If Not((locationReferences(offset+ 5).Name = "ButtonChoice")  _
                        AndAlso locationReferences(offset+ 5).Type Is GetType(String)) Then
                Return false
            End If
            If Not((locationReferences(offset+ 6).Name = "OldStatus")  _
                        AndAlso locationReferences(offset+ 6).Type Is GetType(String)) Then
                Return false
            End If
            ' The read-only chain is validated only against other read-only classes, so both
            ' chains must describe the same layout.
            Return SetCandidateStatus_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Adds andArgumentResolver at index 7, declared as
    ''' UiPath.Core.Activities.IPlaceholderResolver, eight variables in all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SetCandidateStatus_Expressions_TypedDataContext5
        Inherits SetCandidateStatus_Expressions_TypedDataContext4

        ''' <summary>
        ''' Offset used by andArgumentResolver.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 8 by Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        
        ''' <summary>
        ''' Passes false down, as at every level.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext5.expectedLocationsCount))
            End If
        End Sub

        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext5.expectedLocationsCount))
            End If
        End Sub

        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Writable andArgumentResolver at index 7, converted with CType to the resolver interface.
        ''' </summary>
        Protected Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(Me.GetVariableValue((7 + Me.locationsOffset)),UiPath.Core.Activities.IPlaceholderResolver)
            End Get
            Set
                ' Writes at the same index the getter reads.
                Me.SetVariableValue((7 + Me.locationsOffset), value)
            End Set
        End Property

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Passes the offset on to TypedDataContext4 and its bases.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Checks andArgumentResolver, then the seven-variable layout below it.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Eight references are the minimum for this layout.
            If (validateLocationCount AndAlso (locationReferences.Count < 8)) Then
                Return false
            End If
            If validateLocationCount Then
                ' With eight references the offset is 0 and andArgumentResolver is the last one,
                ' at index 7.
                offset = (locationReferences.Count - 8)
            End If
            ' Stored before the check.
            SetCandidateStatus_Expressions_TypedDataContext5.expectedLocationsCount = 8
            ' Is GetType compares exact types, so a variable declared as a class that implements
            ' IPlaceholderResolver fails this check. It must be declared as the interface itself.
            If Not((locationReferences(offset+ 7).Name = "andArgumentResolver")  _
                        AndAlso locationReferences(offset+ 7).Type Is GetType(UiPath.Core.Activities.IPlaceholderResolver)) Then
                Return false
            End If
            ' Continues into TypedDataContext4.Validate, which checks Origin, ButtonChoice and
            ' OldStatus with this offset.
            Return SetCandidateStatus_Expressions_TypedDataContext4.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only counterpart of TypedDataContext5, with the same index 7 for andArgumentResolver.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SetCandidateStatus_Expressions_TypedDataContext5_ForReadOnly
        Inherits SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly

        ''' <summary>
        ''' Offset read by the read-only andArgumentResolver.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 8 by Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        
        ''' <summary>
        ''' Passes false down the read-only chain.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Location-value variant.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Tree-only constructor.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter only; same index 7 as in the writable class.
        ''' </summary>
        Protected ReadOnly Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(Me.GetVariableValue((7 + Me.locationsOffset)),UiPath.Core.Activities.IPlaceholderResolver)
            End Get
        End Property

        ''' <summary>
        ''' Forwards unchanged to the base class.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Passes the offset on to TypedDataContext4_ForReadOnly.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' The read-only twin of TypedDataContext5.Validate.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 8)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 8)
            End If
            ' Stored before the check.
            SetCandidateStatus_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount = 8
            ' Checks the name and the exact interface type, as in the writable class.
            If Not((locationReferences(offset+ 7).Name = "andArgumentResolver")  _
                        AndAlso locationReferences(offset+ 7).Type Is GetType(UiPath.Core.Activities.IPlaceholderResolver)) Then
                Return false
            End If
            ' Continues down the read-only chain with this offset.
            Return SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Declares no variables of its own and checks the same seven as TypedDataContext4. Holds the
    ''' reference expression on OldStatus, id 6.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SetCandidateStatus_Expressions_TypedDataContext6
        Inherits SetCandidateStatus_Expressions_TypedDataContext4

        ''' <summary>
        ''' This level's copy of the offset. The inherited properties read their own copies, which
        ''' SetLocationsOffset fills.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 7 by Validate. Read when InvokeExpression fills slot 4.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            ' Passes false down, so TypedDataContext4 takes the offset computed here.
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' With eight references the offset is 1, so OldStatus is read and written at 1 + 6
                ' = 7.
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext6.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Location-value variant, used by the second overload for id 6.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext6.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Tree-only constructor, used for id 6.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Called by InvokeExpression for id 6.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Pushes the offset to TypedDataContext4, whose OldStatus property the expression below
        ''' uses.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree for the OldStatus reference of id 6.
        ''' </summary>
        Friend Function __Expr6GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function ()  _
                        OldStatus
            Return Me.RewriteExpressionTree(exprTree)
        End Function

        <System.Diagnostics.DebuggerHidden>  _
        Function __Expr6Get() As String
            ' Reads the inherited OldStatus at 6 plus the offset.
            Return OldStatus
        End Function

        ''' <summary>
        ''' Getter wrapper passed to GetLocation for id 6.
        ''' </summary>
        Function ValueType___Expr6Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr6Get
        End Function
        <System.Diagnostics.DebuggerHidden>  _
        Sub __Expr6Set(ByVal value As String)
            ' Expression 7 reads OldStatus, so the log message shows whatever value was last
            ' written through this setter. If nothing wrote it, the & operator treats Nothing as
            ' empty and the quote marks in the message enclose nothing.
            OldStatus = value
        End Sub

        ''' <summary>
        ''' Setter wrapper for id 6, with the same value-type bracket as the other setters.
        ''' </summary>
        Sub ValueType___Expr6Set(ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr6Set(value)
            Me.SetValueTypeValues
        End Sub

        ''' <summary>
        ''' Validates the seven-variable layout for the OldStatus reference.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 7)) Then
                Return false
            End If
            If validateLocationCount Then
                ' With seven references the offset is 0, so OldStatus must be the last one.
                offset = (locationReferences.Count - 7)
            End If
            SetCandidateStatus_Expressions_TypedDataContext6.expectedLocationsCount = 7
            ' No names are checked at this level; all seven are checked by
            ' TypedDataContext4.Validate, using the offset computed here.
            Return SetCandidateStatus_Expressions_TypedDataContext4.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only counterpart of TypedDataContext6, with the same seven-variable layout and no
    ''' variables of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SetCandidateStatus_Expressions_TypedDataContext6_ForReadOnly
        Inherits SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly

        ''' <summary>
        ''' Offset copy for this level, passed down to TypedDataContext4_ForReadOnly.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 7 by Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        
        ''' <summary>
        ''' Passes false down the read-only chain.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Location-value variant.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Tree-only constructor.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Forwards unchanged to the base class.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Passes the offset on to TypedDataContext4_ForReadOnly.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Checks no names itself; the count and offset handling match TypedDataContext6.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 7)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 7)
            End If
            ' Stored before delegating.
            SetCandidateStatus_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount = 7
            ' All seven names are checked by TypedDataContext4_ForReadOnly.Validate with this
            ' offset.
            Return SetCandidateStatus_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Declares no variables of its own and validates the same three as TypedDataContext2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SetCandidateStatus_Expressions_TypedDataContext7
        Inherits SetCandidateStatus_Expressions_TypedDataContext2

        ''' <summary>
        ''' Offset copy for this level, passed down to TypedDataContext2.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 3 by Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        
        ''' <summary>
        ''' Passes false, so TypedDataContext2 uses the offset computed here.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' With three references the offset is 0, and ____currentDirectory____ is read
                ' through the inherited property at index 2.
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext7.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Location-value variant.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext7.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Tree-only constructor.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Forwards unchanged to the base class.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Passes the offset on to TypedDataContext2 and its bases.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Applies the same three-variable count and offset rule as TypedDataContext2.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 3)
            End If
            ' Stored before delegating.
            SetCandidateStatus_Expressions_TypedDataContext7.expectedLocationsCount = 3
            ' The names are checked by TypedDataContext2.Validate with this offset.
            Return SetCandidateStatus_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only counterpart of TypedDataContext7, checking the same three variables through
    ''' TypedDataContext2_ForReadOnly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SetCandidateStatus_Expressions_TypedDataContext7_ForReadOnly
        Inherits SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly

        ''' <summary>
        ''' Offset copy for this level, passed down to TypedDataContext2_ForReadOnly.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 3 by Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        
        ''' <summary>
        ''' Passes false down the read-only chain.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext7_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Location-value variant.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SetCandidateStatus_Expressions_TypedDataContext7_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        
        ''' <summary>
        ''' Tree-only constructor.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Forwards unchanged to the base class.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Passes the offset on to TypedDataContext2_ForReadOnly.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Applies the same three-variable count and offset rule as the read-only
        ''' TypedDataContext2.
        ''' </summary>
        Public Overloads Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 3)
            End If
            ' Stored before delegating.
            SetCandidateStatus_Expressions_TypedDataContext7_ForReadOnly.expectedLocationsCount = 3
            ' The names are checked by TypedDataContext2_ForReadOnly.Validate with this offset.
            Return SetCandidateStatus_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
End Class
End Namespace
