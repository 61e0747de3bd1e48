' Evaluates the expressions of one workflow activity from ready-made code instead of compiling
' their text at run time. A host first calls CanExecuteExpression with an expression text and
' whether it is a reference. If the text is known and the location list has the expected shape, it
' gets a numeric id back, which it then passes to InvokeExpression or
' GetExpressionTreeForExpression. Each id maps to a getter, or for the two reference ids a
' getter/setter pair, on one of the nested data contexts, which come in a writable chain and a
' read-only chain. Each context class must be validated before it is constructed, because Validate
' stores the location count that its constructors use to find where its locations start.
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Validation
Imports System.Activities.XamlIntegration
Imports System.ComponentModel
Imports System.IO

Namespace Namespace_d558
''' <summary>
''' Answers the workflow runtime's expression-root contract for its root activity. Across calls it
''' keeps only the root and the lazily fetched data-context activities, so all per-execution state
''' lives in the framework's per-context cache arrays.
''' </summary>
Public Class LogOut_Expressions

    Implements ICompiledExpressionRoot

    ''' <summary>
    ''' The activity whose expressions are served here; it is handed to every cache and location
    ''' helper so the framework can key its lookups to this root.
    ''' </summary>
    Dim rootActivity As Activity
    ''' <summary>
    ''' Stays Nothing until the first activity-context evaluation, then is reused for every later
    ''' call; it is typed Object because the value is only passed back into the cache lookup and
    ''' never inspected here.
    ''' </summary>
    Dim dataContextActivities As Object
    ''' <summary>
    ''' Passed unchanged to every framework helper call to select the implementation view of the
    ''' root's data; nothing in this class ever sets it to False.
    ''' </summary>
    Dim forImplementation As Boolean = True

    ''' <summary>
    ''' Requires a root activity because every later call forwards it to framework helpers that key
    ''' their caches and locations to it.
    ''' </summary>
    Public Sub New(ByVal rootActivity As Activity)

        ' A null root is rejected here with the parameter name, so it never surfaces later as a
        ' failure inside a helper.
        If rootActivity Is Nothing Then
            Throw New ArgumentNullException("rootActivity")
        End If

        Me.rootActivity = rootActivity

    End Sub

    ''' <summary>
    ''' Tells the host which language the expression texts are written in, so that texts written in
    ''' VB are matched against this root.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function GetLanguage() As String Implements ICompiledExpressionRoot.GetLanguage
        Return "VB"
    End Function

    ''' <summary>
    ''' Evaluates the expression with the given id inside a live activity context. For value
    ''' expressions it returns the value; for ids 3 and 8 it returns a Location that reads and
    ''' writes the process current directory. Ids are the ones handed out by CanExecuteExpression,
    ''' and any other id reaches the final Return Nothing without an exception.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext) As Object Implements ICompiledExpressionRoot.InvokeExpression
        ' Fetched once and kept in the field, so later calls skip the lookup; any of the nested
        ' classes' helpers would do, since they all forward to the same framework method.
        If (Me.dataContextActivities Is Nothing) Then
            Me.dataContextActivities = LogOut_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(Me.rootActivity, Me.forImplementation)
        End If

        ' Id 0 yields a constant flag. Like every value id, it goes through cache slot 0 and the
        ' read-only context.
        If (expressionId = 0) Then
            ' Gets the cache array for this activity context, sized by the final argument to two
            ' slots. Slot 0 holds the read-only context shared by ids 0, 1, 2, 4, 5, 6 and 7, and
            ' slot 1 holds the writable context for ids 3 and 8. The first expression evaluated in
            ' a context builds its data context, and later ones reuse it.
            Dim cachedCompiledDataContext As CompiledDataContext() = LogOut_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 2)
            ' The constructor is called with computelocationsOffset True so that it derives where
            ' its variable sits from the list length. That relies on Validate having already
            ' stored the expected count for this class.
            If (cachedCompiledDataContext(0) Is Nothing) Then
                cachedCompiledDataContext(0) = New LogOut_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            ' Slot 0 is only ever filled with the read-only type in this method, so the cast
            ' always finds that type.
            Dim valDataContext As LogOut_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), LogOut_Expressions_TypedDataContext2_ForReadOnly)
            ' The ValueType wrapper refreshes the context's copies of value-type locations before
            ' the getter runs.
            Return valDataContext.ValueType___Expr0Get()
        End If

        ' Id 1 reads the process current directory as a value.
        If (expressionId = 1) Then
            Dim cachedCompiledDataContext As CompiledDataContext() = LogOut_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 2)
            If (cachedCompiledDataContext(0) Is Nothing) Then
                cachedCompiledDataContext(0) = New LogOut_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            Dim valDataContext As LogOut_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), LogOut_Expressions_TypedDataContext2_ForReadOnly)
            Return valDataContext.ValueType___Expr1Get()
        End If

        ' Id 2 computes a directory path from the location of an assembly found by type name; a
        ' type that cannot be resolved makes the getter throw.
        If (expressionId = 2) Then
            Dim cachedCompiledDataContext As CompiledDataContext() = LogOut_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 2)
            If (cachedCompiledDataContext(0) Is Nothing) Then
                cachedCompiledDataContext(0) = New LogOut_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            Dim valDataContext As LogOut_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), LogOut_Expressions_TypedDataContext2_ForReadOnly)
            Return valDataContext.ValueType___Expr2Get()
        End If

        ' Id 3 is the reference form of the current directory, so it needs the writable context in
        ' slot 1 rather than the read-only one.
        If (expressionId = 3) Then
            ' The call goes through the writable class's helper but passes the same count of 2, so
            ' it returns the same two-slot array that the value ids use.
            Dim cachedCompiledDataContext As CompiledDataContext() = LogOut_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 2)
            If (cachedCompiledDataContext(1) Is Nothing) Then
                cachedCompiledDataContext(1) = New LogOut_Expressions_TypedDataContext2(locations, activityContext, True)
            End If
            Dim refDataContext As LogOut_Expressions_TypedDataContext2 = CType(cachedCompiledDataContext(1), LogOut_Expressions_TypedDataContext2)
            ' The getter and setter delegates are wrapped into a Location, so a caller such as an
            ' assignment target can write the process current directory through it. The id, root
            ' and context are passed along so the framework can tie that Location to this
            ' expression.
            Return refDataContext.GetLocation(Of String)(AddressOf refDataContext.ValueType___Expr3Get, AddressOf refDataContext.ValueType___Expr3Set, expressionId, Me.rootActivity, activityContext)
        End If

        ' Id 4 returns the fixed start marker text, typed as Object.
        If (expressionId = 4) Then
            Dim cachedCompiledDataContext As CompiledDataContext() = LogOut_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 2)
            If (cachedCompiledDataContext(0) Is Nothing) Then
                cachedCompiledDataContext(0) = New LogOut_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            Dim valDataContext As LogOut_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), LogOut_Expressions_TypedDataContext2_ForReadOnly)
            Return valDataContext.ValueType___Expr4Get()
        End If

        ' Id 5 returns the fixed end marker text, typed as Object.
        If (expressionId = 5) Then
            Dim cachedCompiledDataContext As CompiledDataContext() = LogOut_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 2)
            If (cachedCompiledDataContext(0) Is Nothing) Then
                cachedCompiledDataContext(0) = New LogOut_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            Dim valDataContext As LogOut_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), LogOut_Expressions_TypedDataContext2_ForReadOnly)
            Return valDataContext.ValueType___Expr5Get()
        End If

        ' Id 6 yields the same constant flag as id 0 through its own getter.
        If (expressionId = 6) Then
            Dim cachedCompiledDataContext As CompiledDataContext() = LogOut_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 2)
            If (cachedCompiledDataContext(0) Is Nothing) Then
                cachedCompiledDataContext(0) = New LogOut_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            Dim valDataContext As LogOut_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), LogOut_Expressions_TypedDataContext2_ForReadOnly)
            Return valDataContext.ValueType___Expr6Get()
        End If

        ' Id 7 is the only id that reads a workflow variable: the String location that Validate
        ' checked as the last one in the list.
        If (expressionId = 7) Then
            Dim cachedCompiledDataContext As CompiledDataContext() = LogOut_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 2)
            If (cachedCompiledDataContext(0) Is Nothing) Then
                cachedCompiledDataContext(0) = New LogOut_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            Dim valDataContext As LogOut_Expressions_TypedDataContext2_ForReadOnly = CType(cachedCompiledDataContext(0), LogOut_Expressions_TypedDataContext2_ForReadOnly)
            Return valDataContext.ValueType___Expr7Get()
        End If

        ' Id 8 builds a reference to the current directory in the same way as id 3, with its own
        ' getter/setter pair.
        If (expressionId = 8) Then
            Dim cachedCompiledDataContext As CompiledDataContext() = LogOut_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 2)
            If (cachedCompiledDataContext(1) Is Nothing) Then
                cachedCompiledDataContext(1) = New LogOut_Expressions_TypedDataContext2(locations, activityContext, True)
            End If
            Dim refDataContext As LogOut_Expressions_TypedDataContext2 = CType(cachedCompiledDataContext(1), LogOut_Expressions_TypedDataContext2)
            Return refDataContext.GetLocation(Of String)(AddressOf refDataContext.ValueType___Expr8Get, AddressOf refDataContext.ValueType___Expr8Set, expressionId, Me.rootActivity, activityContext)
        End If

        ' An id that is not handed out by CanExecuteExpression returns Nothing here rather than
        ' throwing.
        Return Nothing
    End Function

    ''' <summary>
    ''' Evaluates an id against resolved Location objects when no activity context is available. It
    ''' uses no cache, so every call builds a fresh data context and discards it afterwards. The
    ''' offset is still computed from the list length, so the class's Validate must have run first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As IList(Of Location)) As Object Implements ICompiledExpressionRoot.InvokeExpression
        If (expressionId = 0) Then
            ' The Location-list constructor takes the locations directly instead of resolving
            ' references through a context.
            Dim valDataContext As New LogOut_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return valDataContext.ValueType___Expr0Get()
        End If

        If (expressionId = 1) Then
            Dim valDataContext As New LogOut_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return valDataContext.ValueType___Expr1Get()
        End If

        If (expressionId = 2) Then
            Dim valDataContext As New LogOut_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return valDataContext.ValueType___Expr2Get()
        End If

        ' With no context, the reference id uses the two-argument GetLocation, which wraps only
        ' the getter and setter delegates.
        If (expressionId = 3) Then
            Dim refDataContext As New LogOut_Expressions_TypedDataContext2(locations, True)
            Return refDataContext.GetLocation(Of String)(AddressOf refDataContext.ValueType___Expr3Get, AddressOf refDataContext.ValueType___Expr3Set)
        End If

        If (expressionId = 4) Then
            Dim valDataContext As New LogOut_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return valDataContext.ValueType___Expr4Get()
        End If

        If (expressionId = 5) Then
            Dim valDataContext As New LogOut_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return valDataContext.ValueType___Expr5Get()
        End If

        If (expressionId = 6) Then
            Dim valDataContext As New LogOut_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return valDataContext.ValueType___Expr6Get()
        End If

        If (expressionId = 7) Then
            Dim valDataContext As New LogOut_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return valDataContext.ValueType___Expr7Get()
        End If

        ' Same reference path as id 3; it differs only in which getter/setter pair is wrapped.
        If (expressionId = 8) Then
            Dim refDataContext As New LogOut_Expressions_TypedDataContext2(locations, True)
            Return refDataContext.GetLocation(Of String)(AddressOf refDataContext.ValueType___Expr8Get, AddressOf refDataContext.ValueType___Expr8Set)
        End If

        ' Any other id gets Nothing, as in the context overload.
        Return Nothing
    End Function

    ''' <summary>
    ''' Maps an expression text and reference flag to an id. The text must equal one of the known
    ''' texts exactly, the reference flag must match, and the location list must pass the chosen
    ''' class's Validate. The branches are tested in order and the first match wins. Validate also
    ''' stores the expected location count that the later constructors rely on, so skipping this
    ''' call breaks offset computation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function CanExecuteExpression(ByVal expressionText As String, ByVal isReference As Boolean, ByVal locations As IList(Of LocationReference), ByRef expressionId As Integer) As Boolean Implements ICompiledExpressionRoot.CanExecuteExpression
        ' VB string equality here compares the whole text, so any change in spacing or casing in
        ' the workflow's expression stops it from matching and it falls through to the next
        ' branch.
        If ((isReference = False) AndAlso (expressionText = "__QuabeDex.LogOut__.CompilationFlags.EnableCurrentDirectoryWrapper") AndAlso (LogOut_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0) = True)) Then
            expressionId = 0
            Return True
        End If

        ' The value form of the current-directory text is checked with the read-only context's
        ' Validate.
        If ((isReference = False) AndAlso (expressionText = "System.Environment.CurrentDirectory") AndAlso (LogOut_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0) = True)) Then
            expressionId = 1
            Return True
        End If

        ' The doubled quotes are VB escapes inside the literal: the workflow's expression text
        ' itself contains quoted string literals and a character literal.
        If ((isReference = False) AndAlso (expressionText = "System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(""QuabeDex.LogOut, ElvoTix.Activities"").Assembly.Location).Directory.FullName, """".Replace(""\""C, System.IO.Path.DirectorySeparatorChar))") AndAlso (LogOut_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0) = True)) Then
            expressionId = 2
            Return True
        End If

        ' The same text as id 1, but as a reference it is checked with the writable context's
        ' Validate, and the returned id selects the getter/setter pair.
        If ((isReference = True) AndAlso (expressionText = "System.Environment.CurrentDirectory") AndAlso (LogOut_Expressions_TypedDataContext2.Validate(locations, True, 0) = True)) Then
            expressionId = 3
            Return True
        End If

        ' Literal marker texts need no variables, yet they still have to pass Validate, which
        ' requires the String variable at the end of the list.
        If ((isReference = False) AndAlso (expressionText = """Start - ElvoTix_LogOut""") AndAlso (LogOut_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0) = True)) Then
            expressionId = 4
            Return True
        End If

        If ((isReference = False) AndAlso (expressionText = """End - ElvoTix_LogOut""") AndAlso (LogOut_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0) = True)) Then
            expressionId = 5
            Return True
        End If

        If ((isReference = False) AndAlso (expressionText = "__QuabeDex.LogOut__.CompilationFlags.EnableCurrentDirectoryWrapper") AndAlso (LogOut_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0) = True)) Then
            expressionId = 6
            Return True
        End If

        ' The bare variable name is matched as text, and Validate confirms that the last location
        ' really is that name with type String.
        If ((isReference = False) AndAlso (expressionText = "____currentDirectory____") AndAlso (LogOut_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0) = True)) Then
            expressionId = 7
            Return True
        End If

        If ((isReference = True) AndAlso (expressionText = "System.Environment.CurrentDirectory") AndAlso (LogOut_Expressions_TypedDataContext2.Validate(locations, True, 0) = True)) Then
            expressionId = 8
            Return True
        End If

        ' On no match the id is set to -1 as well as returning False, so callers never see a stale
        ' id.
        expressionId = -1
        Return False
    End Function

    ''' <summary>
    ''' Lists the variable names an id reads when evaluated without a context. Only id 7 reads a
    ''' variable, so for example id 1 returns an empty list and id 7 returns a one-element list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function GetRequiredLocations(ByVal expressionId As Integer) As IList(Of String) Implements ICompiledExpressionRoot.GetRequiredLocations
        Dim returnLocations As New List(Of String)()
        If (expressionId = 7) Then
            returnLocations.Add("____currentDirectory____")
        End If
        Return returnLocations
    End Function

    ''' <summary>
    ''' Builds a LINQ expression tree for an id by constructing a context from references alone and
    ''' asking it for the matching lambda. This constructor computes no offset, so locationsOffset
    ''' stays 0 on this path. Ids 3 and 8 use the writable context and all others the read-only one;
    ''' an unknown id returns Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function GetExpressionTreeForExpression(ByVal expressionId As Integer, ByVal locationReferences As IList(Of LocationReference)) As System.Linq.Expressions.Expression Implements ICompiledExpressionRoot.GetExpressionTreeForExpression
        If (expressionId = 0) Then
            Return New LogOut_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr0GetTree()
        End If
        If (expressionId = 1) Then
            Return New LogOut_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr1GetTree()
        End If
        If (expressionId = 2) Then
            Return New LogOut_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr2GetTree()
        End If
        If (expressionId = 3) Then
            Return New LogOut_Expressions_TypedDataContext2(locationReferences).__Expr3GetTree()
        End If
        If (expressionId = 4) Then
            Return New LogOut_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr4GetTree()
        End If
        If (expressionId = 5) Then
            Return New LogOut_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr5GetTree()
        End If
        If (expressionId = 6) Then
            Return New LogOut_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr6GetTree()
        End If
        If (expressionId = 7) Then
            Return New LogOut_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr7GetTree()
        End If
        If (expressionId = 8) Then
            Return New LogOut_Expressions_TypedDataContext2(locationReferences).__Expr8GetTree()
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Bottom of the writable context chain: it adds no locations of its own, so its Validate only
    ''' resets its expected count to 0. Each derived level keeps its own private copies of the
    ''' offset and count fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Class LogOut_Expressions_TypedDataContext0

        Inherits CompiledDataContext
        ''' <summary>
        ''' Start index of this level's own locations in the list; it is set through
        ''' SetLocationsOffset, and the most derived level passes the same value down the chain.
        ''' </summary>
        Private locationsOffset As Integer
        ''' <summary>
        ''' Shared per class, not per instance: Validate writes it and the constructors read it, so
        ''' a constructor can only compute a correct offset after its class has been validated.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Offset is the list length minus this level's expected count; for example 3 locations and
        ''' an expected count of 0 give 3. Derived classes pass False here so that only the most
        ''' derived level computes it.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        ''' <summary>
        ''' Same offset rule for the Location-list path, which has no activity context.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        ''' <summary>
        ''' Used only to build expression trees; no offset is computed, so it stays 0.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Operator doesn't return a value on all code paths
        ''' <summary>
        ''' Forwards to the framework so the root can fetch the data-context activities once and
        ''' keep them in its field.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Operator doesn't return a value on all code paths

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Operator doesn't return a value on all code paths
        ''' <summary>
        ''' Forwards to the framework; compiledDataContextCount fixes the length of the returned
        ''' cache array, and every caller here passes 2.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Operator doesn't return a value on all code paths

        ''' <summary>
        ''' Stores the offset at this level; derived levels call this after storing their own copy.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
        End Sub

        ''' <summary>
        ''' This level owns no locations, so nothing is checked by name. A count can never be below
        ''' zero, so the method returns True whenever it is reached, after setting the expected
        ''' count to 0.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount = True AndAlso (locationReferences.Count < 0) Then
                Return False
            End If

            expectedLocationsCount = 0
            Return True
        End Function

    End Class

    ''' <summary>
    ''' Read-only counterpart of the bottom level: the same offset and Validate logic, used as the
    ''' base of the chain whose properties have no setters.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Class LogOut_Expressions_TypedDataContext0_ForReadOnly

        Inherits CompiledDataContext
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Same offset rule as the writable bottom level: list length minus this class's own
        ''' expected count.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Operator doesn't return a value on all code paths
        ''' <summary>
        ''' The root calls this wrapper once to fetch the data-context activities it keeps for later
        ''' calls.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Operator doesn't return a value on all code paths

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Operator doesn't return a value on all code paths
        ''' <summary>
        ''' Same forwarding to the framework cache as the other levels; the array length comes from
        ''' the caller.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Operator doesn't return a value on all code paths

        ''' <summary>
        ''' End of the read-only offset chain; derived levels forward their value here.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
        End Sub

        ''' <summary>
        ''' Accepts any list and resets this class's own expected count to 0, since this level adds
        ''' no locations.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount = True AndAlso (locationReferences.Count < 0) Then
                Return False
            End If

            expectedLocationsCount = 0
            Return True
        End Function

    End Class

    ''' <summary>
    ''' Middle level of the writable chain; it adds no locations and only forwards offset and
    ''' validation between level 2 and level 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Class LogOut_Expressions_TypedDataContext1

        Inherits LogOut_Expressions_TypedDataContext0
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            ' False stops the base from computing an offset with its own count of 0, which would
            ' point past the end of the list.
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset = True Then
                ' Computed here only when this class is the one being constructed directly.
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Operator doesn't return a value on all code paths
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Operator doesn't return a value on all code paths

        ''' <summary>
        ''' Declared with Overloads, so it hides the base method rather than overriding it. Each
        ''' level therefore stores its own field and then forwards the same value, leaving every
        ''' level with an identical offset.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Passes False and the received offset down, so the base checks its locations at positions
        ''' relative to the offset chosen by the most derived class instead of recomputing it.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount = True AndAlso (locationReferences.Count < 0) Then
                Return False
            End If

            expectedLocationsCount = 0
            Return LogOut_Expressions_TypedDataContext0.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only middle level, mirroring the writable one: no locations of its own, only
    ''' forwarding.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Class LogOut_Expressions_TypedDataContext1_ForReadOnly

        Inherits LogOut_Expressions_TypedDataContext0_ForReadOnly
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            ' False keeps the base from computing an offset with a count of 0.
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Operator doesn't return a value on all code paths
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Operator doesn't return a value on all code paths

        ''' <summary>
        ''' Hides the base method; it stores its own copy of the offset and then forwards it down.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Resets its expected count to 0 and delegates with the same offset and counting turned
        ''' off.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount = True AndAlso (locationReferences.Count < 0) Then
                Return False
            End If

            expectedLocationsCount = 0
            Return LogOut_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Writable context that adds one String variable named ____currentDirectory____. It also holds
    ''' the getter/setter pairs that the root wraps into Locations for reference ids 3 and 8.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Class LogOut_Expressions_TypedDataContext2

        Inherits LogOut_Expressions_TypedDataContext1
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' For example, with 2 locations and an expected count of 1 that Validate has set, the
        ''' offset becomes 1, so the variable is read from index 1, the last entry.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Reads and writes the variable at the start of this level's block; with 1 location and
        ''' offset 0 that is index 0.
        ''' </summary>
        Protected Property [____currentDirectory____]() As String
            Get
                Return CType(Me.GetVariableValue((0 + Me.locationsOffset)), String)
            End Get
            Set(ByVal Value As String)
                Me.SetVariableValue((0 + Me.locationsOffset), Value)
            End Set
        End Property

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Operator doesn't return a value on all code paths
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Operator doesn't return a value on all code paths

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Wraps the current-directory read in a lambda and hands it to the base class's
        ''' RewriteExpressionTree.
        ''' </summary>
        Friend Function __Expr3GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return Me.RewriteExpressionTree(expression)
        End Function

        ''' <summary>
        ''' Reads the process-wide current directory directly; it uses no workflow variable, even
        ''' though the class requires one to be present.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr3Get() As String
            Return System.Environment.CurrentDirectory
        End Function

        ''' <summary>
        ''' The ValueType wrapper first refreshes the value-type copies, keeping every read on the
        ''' same path as the other expressions.
        ''' </summary>
        Public Function ValueType___Expr3Get() As String
            GetValueTypeValues()
            Return __Expr3Get()
        End Function

        ''' <summary>
        ''' Changes the current directory of the whole process, not just this workflow, so every
        ''' relative path resolved afterwards on any thread uses the new value. A missing directory
        ''' makes the assignment throw.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr3Set(ByVal value As String)
            System.Environment.CurrentDirectory = value
        End Sub

        ''' <summary>
        ''' The order is refresh, then write, then copy value-type values back into their locations,
        ''' so any change made through the context is not lost.
        ''' </summary>
        Public Sub ValueType___Expr3Set(ByVal value As String)
            GetValueTypeValues()
            __Expr3Set(value)
            SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Same tree as id 3; id 8 keeps its own members so that each id maps to a distinct getter.
        ''' </summary>
        Friend Function __Expr8GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return Me.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr8Get() As String
            Return System.Environment.CurrentDirectory
        End Function

        Public Function ValueType___Expr8Get() As String
            GetValueTypeValues()
            Return __Expr8Get()
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr8Set(ByVal value As String)
            System.Environment.CurrentDirectory = value
        End Sub

        ''' <summary>
        ''' Same refresh, write and copy-back order as the setter for id 3.
        ''' </summary>
        Public Sub ValueType___Expr8Set(ByVal value As String)
            GetValueTypeValues()
            __Expr8Set(value)
            SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Accepts a list of at least one location whose last entry is named
        ''' ____currentDirectory____ with type String. For example, with 3 locations the offset
        ''' becomes 2 and index 2 is checked; an empty list returns False. When called from a
        ''' derived level with counting off, the offset given by that level is used instead.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount = True AndAlso (locationReferences.Count < 1) Then
                Return False
            Else
                If validateLocationCount = True Then
                    ' The variable is taken to be the last location, so entries before it in the
                    ' list are ignored.
                    offset = locationReferences.Count - 1
                End If

                ' Stored before any name check, so a failed check still leaves the count set for
                ' this class.
                expectedLocationsCount = 1

                ' Is compares the Type objects by reference, so a location of any other type fails
                ' even when the value could be converted to String.
                If Not ((locationReferences(offset + 0).Name = "____currentDirectory____") AndAlso (locationReferences(offset + 0).Type Is GetType(String))) Then
                    Return False
                End If
            End If

            ' The base is called with counting turned off, so it checks nothing at new positions
            ' and its offset stays the one computed here.
            Return LogOut_Expressions_TypedDataContext1.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only twin of the level-2 context. It exposes the same String variable without a setter
    ''' and holds the value getters for ids 0, 1, 2, 4, 5, 6 and 7, all of which share cache slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Class LogOut_Expressions_TypedDataContext2_ForReadOnly

        Inherits LogOut_Expressions_TypedDataContext1_ForReadOnly
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Same offset rule as the writable level 2: list length minus 1.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Read-only, so the only way into this variable from this class is a read at the offset
        ''' computed from the list.
        ''' </summary>
        Protected ReadOnly Property [____currentDirectory____]() As String
            Get
                Return CType(Me.GetVariableValue((0 + Me.locationsOffset)), String)
            End Get
        End Property

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Operator doesn't return a value on all code paths
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Operator doesn't return a value on all code paths

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' The tree for the constant flag is a parameterless lambda; it needs no variables, so the
        ''' rewrite has nothing to map.
        ''' </summary>
        Friend Function __Expr0GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of Boolean)) = Function() True
            Return Me.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr0Get() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' The refresh runs even for a constant, keeping every value id on the same call path.
        ''' </summary>
        Public Function ValueType___Expr0Get() As Boolean
            GetValueTypeValues()
            Return __Expr0Get()
        End Function

        ''' <summary>
        ''' A lambda that reads the process current directory, passed through the same rewrite as
        ''' the other trees.
        ''' </summary>
        Friend Function __Expr1GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return Me.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr1Get() As String
            Return System.Environment.CurrentDirectory
        End Function

        Public Function ValueType___Expr1Get() As String
            GetValueTypeValues()
            Return __Expr1Get()
        End Function

        ''' <summary>
        ''' The tree mirrors the getter for id 2, so the same resolution and path rules apply when
        ''' the host evaluates it.
        ''' </summary>
        Friend Function __Expr2GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.IO.Path.Combine(New System.IO.FileInfo(System.Type.GetType("QuabeDex.LogOut, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace("\"c, Path.DirectorySeparatorChar))
            Return Me.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr2Get() As String
            ' Resolves the type by its assembly-qualified name, takes that assembly's file, and
            ' uses its directory. The relative part has backslashes turned into the platform
            ' separator, so it stays valid on systems that use a forward slash. If the type cannot
            ' be loaded, Type.GetType returns Nothing and the member access throws.
            Return System.IO.Path.Combine(New System.IO.FileInfo(System.Type.GetType("QuabeDex.LogOut, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace("\"c, Path.DirectorySeparatorChar))
        End Function

        Public Function ValueType___Expr2Get() As String
            GetValueTypeValues()
            Return __Expr2Get()
        End Function

        ''' <summary>
        ''' The lambda is typed Object, so the text reaches its consumer as Object rather than
        ''' String.
        ''' </summary>
        Friend Function __Expr4GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of Object)) = Function() "Start - ElvoTix_LogOut"
            Return Me.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr4Get() As Object
            ' Fixed marker text with no variables; its only dependency is the Validate check made
            ' before the id was issued.
            Return "Start - ElvoTix_LogOut"
        End Function

        Public Function ValueType___Expr4Get() As Object
            GetValueTypeValues()
            Return __Expr4Get()
        End Function

        Friend Function __Expr5GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of Object)) = Function() "End - ElvoTix_LogOut"
            Return Me.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr5Get() As Object
            ' Fixed end marker text, the counterpart of id 4.
            Return "End - ElvoTix_LogOut"
        End Function

        Public Function ValueType___Expr5Get() As Object
            GetValueTypeValues()
            Return __Expr5Get()
        End Function

        ''' <summary>
        ''' A second constant-flag tree, identical to id 0 but tied to id 6.
        ''' </summary>
        Friend Function __Expr6GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of Boolean)) = Function() True
            Return Me.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr6Get() As Boolean
            Return True
        End Function

        Public Function ValueType___Expr6Get() As Boolean
            GetValueTypeValues()
            Return __Expr6Get()
        End Function

        ''' <summary>
        ''' The lambda reads the variable through the property, so the tree refers to the location
        ''' rather than to a captured value.
        ''' </summary>
        Friend Function __Expr7GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() [____currentDirectory____]
            Return Me.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr7Get() As String
            ' Reads the variable at index 0 plus the offset; with 4 locations and an expected
            ' count of 1 that is index 3.
            Return [____currentDirectory____]
        End Function

        Public Function ValueType___Expr7Get() As String
            GetValueTypeValues()
            Return __Expr7Get()
        End Function

        ''' <summary>
        ''' Same rule as the writable level 2: at least one location, and the last one must be the
        ''' String variable. Constructing this class is only correct after a call that leaves its
        ''' expected count at 1.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount = True AndAlso (locationReferences.Count < 1) Then
                Return False
            Else
                If validateLocationCount = True Then
                    offset = locationReferences.Count - 1
                End If

                expectedLocationsCount = 1

                ' A name that matches with a different type fails here too, because Is compares
                ' the Type objects exactly.
                If Not ((locationReferences(offset + 0).Name = "____currentDirectory____") AndAlso (locationReferences(offset + 0).Type Is GetType(String))) Then
                    Return False
                End If
            End If

            Return LogOut_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Writable level that adds an Object location named ContextTarget directly after the
    ''' current-directory variable. For example, with 2 locations the variable is at index 0 and
    ''' ContextTarget at index 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Class LogOut_Expressions_TypedDataContext3

        Inherits LogOut_Expressions_TypedDataContext2
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset = True Then
                ' With an expected count of 2 and, for example, 5 locations, the offset becomes 3,
                ' giving the variable index 3 and ContextTarget index 4.
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Uses index 1 plus the offset, the slot right after the level-2 variable, which sits at
        ''' index 0 plus the same offset.
        ''' </summary>
        Protected Property [ContextTarget]() As Object
            Get
                Return Me.GetVariableValue((1 + Me.locationsOffset))
            End Get
            Set(ByVal Value As Object)
                Me.SetVariableValue((1 + Me.locationsOffset), Value)
            End Set
        End Property

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Operator doesn't return a value on all code paths
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Operator doesn't return a value on all code paths

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Requires at least two locations. It checks that the last one is ContextTarget of type
        ''' Object, then lets level 2 check the one before it using the same offset. For example,
        ''' with 2 locations the offset is 0, index 1 must be ContextTarget and index 0 the String
        ''' variable; with 1 location it returns False at once.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount = True AndAlso (locationReferences.Count < 2) Then
                Return False
            Else
                If validateLocationCount = True Then
                    offset = locationReferences.Count - 2
                End If

                expectedLocationsCount = 2

                ' Both the name and the exact Object type must match, so a location declared with
                ' a more specific type fails.
                If Not ((locationReferences(offset + 1).Name = "ContextTarget") AndAlso (locationReferences(offset + 1).Type Is GetType(Object))) Then
                    Return False
                End If
            End If

            ' Passing the offset down makes level 2 check index offset+0 instead of the last entry
            ' it would pick on its own.
            Return LogOut_Expressions_TypedDataContext2.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only twin of level 3: the same two-location layout, exposed through getters only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Class LogOut_Expressions_TypedDataContext3_ForReadOnly

        Inherits LogOut_Expressions_TypedDataContext2_ForReadOnly
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            ' False leaves the offset to be computed once, at the most derived level being
            ' constructed.
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Read-only access to the slot right after the current-directory variable.
        ''' </summary>
        Protected ReadOnly Property [ContextTarget]() As Object
            Get
                Return Me.GetVariableValue((1 + Me.locationsOffset))
            End Get
        End Property

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Operator doesn't return a value on all code paths
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Operator doesn't return a value on all code paths

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Same two-location rule as the writable level 3, delegating to the read-only level 2 for
        ''' the first slot.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount = True AndAlso (locationReferences.Count < 2) Then
                Return False
            Else
                If validateLocationCount = True Then
                    offset = locationReferences.Count - 2
                End If

                expectedLocationsCount = 2

                If Not ((locationReferences(offset + 1).Name = "ContextTarget") AndAlso (locationReferences(offset + 1).Type Is GetType(Object))) Then
                    Return False
                End If
            End If

            Return LogOut_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Writable level that adds no locations of its own beyond level 3's pair, so its Validate only
    ''' counts and then delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Class LogOut_Expressions_TypedDataContext4

        Inherits LogOut_Expressions_TypedDataContext3
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Operator doesn't return a value on all code paths
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Operator doesn't return a value on all code paths

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Requires two locations and places the offset at the last two. The actual name and type
        ''' checks happen in level 3 and level 2, which receive that offset.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount = True AndAlso (locationReferences.Count < 2) Then
                Return False
            Else
                If validateLocationCount = True Then
                    offset = locationReferences.Count - 2
                End If

                expectedLocationsCount = 2
            End If

            Return LogOut_Expressions_TypedDataContext3.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only twin of level 4, with the same counting and delegation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Class LogOut_Expressions_TypedDataContext4_ForReadOnly

        Inherits LogOut_Expressions_TypedDataContext3_ForReadOnly
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Operator doesn't return a value on all code paths
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Operator doesn't return a value on all code paths

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Counts two locations and hands the offset to the read-only level 3, which does every
        ''' check.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount = True AndAlso (locationReferences.Count < 2) Then
                Return False
            Else
                If validateLocationCount = True Then
                    offset = locationReferences.Count - 2
                End If

                expectedLocationsCount = 2
            End If

            Return LogOut_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Another writable level over level 3 with no locations of its own; it behaves the same way as
    ''' level 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Class LogOut_Expressions_TypedDataContext5

        Inherits LogOut_Expressions_TypedDataContext3
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Operator doesn't return a value on all code paths
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Operator doesn't return a value on all code paths

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Same as level 4: a count check of two and then full delegation with the computed offset.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount = True AndAlso (locationReferences.Count < 2) Then
                Return False
            Else
                If validateLocationCount = True Then
                    offset = locationReferences.Count - 2
                End If

                expectedLocationsCount = 2
            End If

            Return LogOut_Expressions_TypedDataContext3.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only twin of level 5, over the read-only level 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Class LogOut_Expressions_TypedDataContext5_ForReadOnly

        Inherits LogOut_Expressions_TypedDataContext3_ForReadOnly
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Operator doesn't return a value on all code paths
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Operator doesn't return a value on all code paths

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Two-location count check, then the read-only level 3 checks ContextTarget and level 2
        ''' checks the variable.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount = True AndAlso (locationReferences.Count < 2) Then
                Return False
            Else
                If validateLocationCount = True Then
                    offset = locationReferences.Count - 2
                End If

                expectedLocationsCount = 2
            End If

            Return LogOut_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Writable level directly over level 2 with no locations of its own; it expects the single
    ''' current-directory variable at the end of the list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Class LogOut_Expressions_TypedDataContext6

        Inherits LogOut_Expressions_TypedDataContext2
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Operator doesn't return a value on all code paths
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Operator doesn't return a value on all code paths

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Needs at least one location and sets the offset to the last entry, for example 4
        ''' locations give offset 3. Level 2 then checks that entry's name and type.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount = True AndAlso (locationReferences.Count < 1) Then
                Return False
            Else
                If validateLocationCount = True Then
                    offset = locationReferences.Count - 1
                End If

                expectedLocationsCount = 1
            End If

            Return LogOut_Expressions_TypedDataContext2.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only twin of level 6, built on the read-only level 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Class LogOut_Expressions_TypedDataContext6_ForReadOnly

        Inherits LogOut_Expressions_TypedDataContext2_ForReadOnly
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset = True Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Operator doesn't return a value on all code paths
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Operator doesn't return a value on all code paths

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Same single-location rule, delegating to the read-only level 2 for the name and type
        ''' check.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount = True AndAlso (locationReferences.Count < 1) Then
                Return False
            Else
                If validateLocationCount = True Then
                    offset = locationReferences.Count - 1
                End If

                expectedLocationsCount = 1
            End If

            Return LogOut_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

End Class

End Namespace
