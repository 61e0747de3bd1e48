' Serves the compiled bodies of a workflow's VB expressions to the System.Activities runtime
' through ICompiledExpressionRoot. The runtime first calls CanExecuteExpression, which matches an
' expression's exact text, its direction and its variable layout to an integer id. It then passes
' that id to InvokeExpression, which returns a value or a writable Location, or to
' GetExpressionTreeForExpression, which returns a LINQ tree. Nested typed data contexts expose
' workflow variables as properties by indexing the location list; levels 1 to 3 each add one
' variable, and a parallel chain offers read-only access. Validate writes shared expected-count
' fields that the constructors later read, so validation must come before construction.
Imports System
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Statements
Imports System.Activities.Validation
Imports System.Activities.XamlIntegration
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Linq.Expressions
Imports System.Reflection

''' <summary>
''' Every entry point dispatches on the same integer ids: CanExecuteExpression, both
''' InvokeExpression overloads, GetRequiredLocations and GetExpressionTreeForExpression. A given
''' number must mean the same expression in all five, so adding or renumbering an expression means
''' editing all of them together.
''' </summary>
Public Class NavigateToTaskTray_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot
    
    ''' <summary>
    ''' Compiled root whose expressions this object serves. It is the argument for data-context
    ''' discovery and for every cache lookup, and the context-based overload hands it to GetLocation
    ''' for reference expressions.
    ''' </summary>
    Private rootActivity As Activity
    
    ''' <summary>
    ''' Holds the result of CompiledDataContext.GetDataContextActivities as an opaque Object that is
    ''' only ever passed back to the cache helpers. It stays Nothing until the first context-based
    ''' InvokeExpression call fills it.
    ''' </summary>
    Private dataContextActivities As Object
    
    ''' <summary>
    ''' Passed unchanged both to data-context discovery and to every cache lookup, so the two calls
    ''' agree on which view of the root they describe. Changing it in only one of those calls would
    ''' make them disagree.
    ''' </summary>
    Private forImplementation As Boolean = true
    
    ''' <summary>
    ''' Rejects a missing root up front, because InvokeExpression later dereferences it for
    ''' data-context discovery, cache lookup and location creation.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Public Sub New(ByVal rootActivity As Activity)
        If (rootActivity Is Nothing) Then
            Throw New System.ArgumentNullException("rootActivity")
        End If
        Me.rootActivity = rootActivity
    End Sub
    
    ''' <summary>
    ''' Reports the expression language. The texts matched in CanExecuteExpression are VB source,
    ''' for example the doubled quotes of a string literal and the trailing C of a Char literal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function GetLanguage() As String Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetLanguage
        Return "VB"
    End Function
    
    ''' <summary>
    ''' Evaluates the id chosen by CanExecuteExpression inside a running activity. Each branch
    ''' fetches the four-slot context cache for this activity context and creates its slot's context
    ''' on first use. Read-only ids then return a value; ids 2, 6 and 8 return a Location built from
    ''' getter and setter delegates. Slot 0 holds the read-only level-2 context, slot 1 the writable
    ''' level-2 context, slot 2 the read-only level-4 context and slot 3 the writable level-4
    ''' context.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' Discovery of data-context activities runs once per instance, and every later call reuses
        ' the stored result instead of repeating it for each evaluation.
        If (Me.dataContextActivities Is Nothing) Then
            Me.dataContextActivities = NavigateToTaskTray_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(Me.rootActivity, Me.forImplementation)
        End If
        If (expressionId = 0) Then
            ' The final 4 is the slot count, one slot per context kind this method creates. Every
            ' branch asks for the same count, and the slot index chooses which kind of context is
            ' stored.
            Dim dataContexts As CompiledDataContext() = CType(NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4),CompiledDataContext())
            ' A slot is filled the first time it is needed for this activity context. Passing True
            ' makes the new context compute its offset as the location count minus the expected
            ' count; for example, 2 locations with 2 expected gives offset 0.
            If (dataContexts(0) Is Nothing) Then
                dataContexts(0) = New NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' The ValueType wrapper refreshes variable values from the context before running the
            ' body. Here the body reads the process's current directory.
            Return CType(dataContexts(0),NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr0Get()
        End If
        If (expressionId = 1) Then
            Dim dataContexts As CompiledDataContext() = CType(NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4),CompiledDataContext())
            If (dataContexts(0) Is Nothing) Then
                dataContexts(0) = New NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' Id 1 computes a folder path from a loaded assembly's location. It does not read any
            ' workflow variable, although it still goes through the same cached read-only context
            ' as id 0.
            Return CType(dataContexts(0),NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr1Get()
        End If
        ' Reference expression: this branch uses the writable level-2 context in slot 1. That
        ' context is separate from the read-only one in slot 0, so reads and writes never share a
        ' cached instance.
        If (expressionId = 2) Then
            Dim dataContexts As CompiledDataContext() = CType(NavigateToTaskTray_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4),CompiledDataContext())
            If (dataContexts(1) Is Nothing) Then
                dataContexts(1) = New NavigateToTaskTray_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            Dim typedDataContext As NavigateToTaskTray_Expressions_TypedDataContext2 = CType(dataContexts(1),NavigateToTaskTray_Expressions_TypedDataContext2)
            ' Returns a Location(Of String) whose reads call ValueType___Expr2Get and whose writes
            ' call ValueType___Expr2Set. The id, the root and the activity context are passed to
            ' GetLocation along with the delegates.
            Return typedDataContext.GetLocation(Of String)(AddressOf typedDataContext.ValueType___Expr2Get, AddressOf typedDataContext.ValueType___Expr2Set, expressionId, rootActivity, activityContext)
        End If
        If (expressionId = 3) Then
            Dim dataContexts As CompiledDataContext() = CType(NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4),CompiledDataContext())
            If (dataContexts(0) Is Nothing) Then
                dataContexts(0) = New NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' Ids 3 and 4 return constant marker strings typed as Object. The cached context is
            ' still created, even though neither body reads a variable.
            Return CType(dataContexts(0),NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr3Get()
        End If
        If (expressionId = 4) Then
            Dim dataContexts As CompiledDataContext() = CType(NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4),CompiledDataContext())
            If (dataContexts(0) Is Nothing) Then
                dataContexts(0) = New NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(dataContexts(0),NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr4Get()
        End If
        ' Id 5 is the first id here that reads a workflow variable rather than process state or a
        ' constant. GetRequiredLocations reports ____currentDirectory____ for it.
        If (expressionId = 5) Then
            Dim dataContexts As CompiledDataContext() = CType(NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4),CompiledDataContext())
            If (dataContexts(0) Is Nothing) Then
                dataContexts(0) = New NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(dataContexts(0),NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr5Get()
        End If
        If (expressionId = 6) Then
            Dim dataContexts As CompiledDataContext() = CType(NavigateToTaskTray_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4),CompiledDataContext())
            If (dataContexts(1) Is Nothing) Then
                dataContexts(1) = New NavigateToTaskTray_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            Dim typedDataContext As NavigateToTaskTray_Expressions_TypedDataContext2 = CType(dataContexts(1),NavigateToTaskTray_Expressions_TypedDataContext2)
            ' Id 6 builds a writable location exactly like id 2, using the same slot-1 context but
            ' with its own id and delegates.
            Return typedDataContext.GetLocation(Of String)(AddressOf typedDataContext.ValueType___Expr6Get, AddressOf typedDataContext.ValueType___Expr6Set, expressionId, rootActivity, activityContext)
        End If
        ' Level-4 contexts use slots 2 and 3. Level 4 adds no variable of its own but keeps
        ' separate slots, so its cached instances are distinct from the level-2 ones even though
        ' they read the same locations.
        If (expressionId = 7) Then
            Dim dataContexts As CompiledDataContext() = CType(NavigateToTaskTray_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4),CompiledDataContext())
            If (dataContexts(2) Is Nothing) Then
                dataContexts(2) = New NavigateToTaskTray_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(dataContexts(2),NavigateToTaskTray_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr7Get()
        End If
        If (expressionId = 8) Then
            Dim dataContexts As CompiledDataContext() = CType(NavigateToTaskTray_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4),CompiledDataContext())
            If (dataContexts(3) Is Nothing) Then
                dataContexts(3) = New NavigateToTaskTray_Expressions_TypedDataContext4(locations, activityContext, true)
            End If
            Dim typedDataContext As NavigateToTaskTray_Expressions_TypedDataContext4 = CType(dataContexts(3),NavigateToTaskTray_Expressions_TypedDataContext4)
            ' Same get and set bodies as ids 2 and 6, but bound to the writable level-4 context
            ' held in slot 3.
            Return typedDataContext.GetLocation(Of String)(AddressOf typedDataContext.ValueType___Expr8Get, AddressOf typedDataContext.ValueType___Expr8Set, expressionId, rootActivity, activityContext)
        End If
        ' Any id outside 0 to 8, including the -1 that CanExecuteExpression reports for unmatched
        ' text, falls through to Nothing without creating any context.
        Return Nothing
    End Function
    
    ''' <summary>
    ''' Evaluates an id against a list of already-resolved locations with no activity context. Each
    ''' call builds a fresh data context instead of using the per-context cache, so nothing carries
    ''' over between calls. The mapping from id to context kind mirrors the other overload.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location)) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        If (expressionId = 0) Then
            ' Passing True anchors the variables at the end of the list. With locations [x,
            ' in_TrayName, ____currentDirectory____], the offset is 3 - 2 = 1, so in_TrayName is
            ' item 1 and ____currentDirectory____ is item 2.
            Dim typedDataContext As NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly = New NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return typedDataContext.ValueType___Expr0Get()
        End If
        If (expressionId = 1) Then
            Dim typedDataContext As NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly = New NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return typedDataContext.ValueType___Expr1Get()
        End If
        If (expressionId = 2) Then
            Dim typedDataContext As NavigateToTaskTray_Expressions_TypedDataContext2 = New NavigateToTaskTray_Expressions_TypedDataContext2(locations, true)
            ' This two-argument GetLocation receives only the getter and setter, because this
            ' overload has no id, root or activity context to pass. Reads and writes still go
            ' through the ValueType wrappers.
            Return typedDataContext.GetLocation(Of String)(AddressOf typedDataContext.ValueType___Expr2Get, AddressOf typedDataContext.ValueType___Expr2Set)
        End If
        If (expressionId = 3) Then
            Dim typedDataContext As NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly = New NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return typedDataContext.ValueType___Expr3Get()
        End If
        If (expressionId = 4) Then
            Dim typedDataContext As NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly = New NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return typedDataContext.ValueType___Expr4Get()
        End If
        If (expressionId = 5) Then
            Dim typedDataContext As NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly = New NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return typedDataContext.ValueType___Expr5Get()
        End If
        If (expressionId = 6) Then
            Dim typedDataContext As NavigateToTaskTray_Expressions_TypedDataContext2 = New NavigateToTaskTray_Expressions_TypedDataContext2(locations, true)
            Return typedDataContext.GetLocation(Of String)(AddressOf typedDataContext.ValueType___Expr6Get, AddressOf typedDataContext.ValueType___Expr6Set)
        End If
        If (expressionId = 7) Then
            ' Id 7 uses a fresh read-only level-4 context. Its expected count of 2 puts
            ' ____currentDirectory____ at the last item of the list.
            Dim typedDataContext As NavigateToTaskTray_Expressions_TypedDataContext4_ForReadOnly = New NavigateToTaskTray_Expressions_TypedDataContext4_ForReadOnly(locations, true)
            Return typedDataContext.ValueType___Expr7Get()
        End If
        If (expressionId = 8) Then
            Dim typedDataContext As NavigateToTaskTray_Expressions_TypedDataContext4 = New NavigateToTaskTray_Expressions_TypedDataContext4(locations, true)
            Return typedDataContext.GetLocation(Of String)(AddressOf typedDataContext.ValueType___Expr8Get, AddressOf typedDataContext.ValueType___Expr8Set)
        End If
        ' Unknown ids return Nothing, matching the context-based overload.
        Return Nothing
    End Function
    
    ''' <summary>
    ''' Maps an expression to an id. The text must match character for character, including spacing
    ''' and doubled quotes. isReference separates assignment targets (ids 2, 6, 8) from value reads.
    ''' Each candidate also requires its context's Validate to accept the location layout, and that
    ''' call records the expected count the matching constructor later uses. Checks run in the order
    ''' written, and the first full match sets expressionId and returns True.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function CanExecuteExpression(ByVal expressionText As String, ByVal isReference As Boolean, ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByRef expressionId As Integer) As Boolean Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.CanExecuteExpression
        ' AndAlso short-circuits, so Validate, together with its write to a shared expected count,
        ' runs only after the direction and the text have already matched.
        If ((isReference = false)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")  _
                    AndAlso NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            expressionId = 0
            Return true
        End If
        ' The comparison is against literal source text, so an equivalent expression written with
        ' different whitespace or quoting gets no id here.
        If ((isReference = false)  _
                    AndAlso (expressionText = "System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(""QuabeDex.NavigateToTaskTray, ElvoTix.Activities"").Assembly.Location).Directory.FullName, """".Replace(""\""C, System.IO.Path.DirectorySeparatorChar))")  _
                    AndAlso NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            expressionId = 1
            Return true
        End If
        ' Same text as id 0 but with isReference True. An assignment to the current directory
        ' therefore maps to a writable context instead of the read-only one.
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")  _
                    AndAlso NavigateToTaskTray_Expressions_TypedDataContext2.Validate(locations, true, 0)) Then
            expressionId = 2
            Return true
        End If
        ' The doubled quotes inside the VB literal mean the expected text is itself a quoted
        ' string, so this expression is a constant string value.
        If ((isReference = false)  _
                    AndAlso (expressionText = """Start - ElvoTix_NavigateToTaskTray""")  _
                    AndAlso NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            expressionId = 3
            Return true
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = """End - ElvoTix_NavigateToTaskTray""")  _
                    AndAlso NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            expressionId = 4
            Return true
        End If
        ' Validate with True checks that the last two references are in_TrayName and then
        ' ____currentDirectory____, both String. For example, [a, in_TrayName,
        ' ____currentDirectory____] passes, while [in_TrayName] fails the count check.
        If ((isReference = false)  _
                    AndAlso (expressionText = "____currentDirectory____")  _
                    AndAlso NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            expressionId = 5
            Return true
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")  _
                    AndAlso NavigateToTaskTray_Expressions_TypedDataContext2.Validate(locations, true, 0)) Then
            expressionId = 6
            Return true
        End If
        ' Same text and direction as id 5. This check is reached only when the id-5 check did not
        ' match, and it accepts the layout through the level-4 read-only Validate, which defers
        ' entirely to the read-only level 2.
        If ((isReference = false)  _
                    AndAlso (expressionText = "____currentDirectory____")  _
                    AndAlso NavigateToTaskTray_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0)) Then
            expressionId = 7
            Return true
        End If
        ' Writable level-4 candidate for the current-directory reference. It is checked last,
        ' after ids 2 and 6 with the same text.
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")  _
                    AndAlso NavigateToTaskTray_Expressions_TypedDataContext4.Validate(locations, true, 0)) Then
            expressionId = 8
            Return true
        End If
        ' When nothing matches, the caller gets -1 and False.
        expressionId = -1
        Return false
    End Function
    
    ''' <summary>
    ''' Lists the workflow variables that an id reads by name. Only ids 5 and 7 read
    ''' ____currentDirectory____. All other ids, and unknown ids, read process state or constants
    ''' and so get an empty list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function GetRequiredLocations(ByVal expressionId As Integer) As Global.System.Collections.Generic.IList(Of String) Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetRequiredLocations
        Dim requiredLocations As Generic.List(Of String) = New Generic.List(Of String)
        If (expressionId = 5) Then
            requiredLocations.Add("____currentDirectory____")
        End If
        If (expressionId = 7) Then
            requiredLocations.Add("____currentDirectory____")
        End If
        Return requiredLocations
    End Function
    
    ''' <summary>
    ''' Builds the LINQ tree for an id using a context made from location references alone, with no
    ''' runtime values and an offset left at 0. RewriteExpressionTree then adapts the tree to those
    ''' references. Unknown ids give Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function GetExpressionTreeForExpression(ByVal expressionId As Integer, ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference)) As Global.System.Linq.Expressions.Expression Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetExpressionTreeForExpression
        If (expressionId = 0) Then
            Return (New NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr0GetTree()
        End If
        If (expressionId = 1) Then
            Return (New NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr1GetTree()
        End If
        If (expressionId = 2) Then
            Return (New NavigateToTaskTray_Expressions_TypedDataContext2(locationReferences)).__Expr2GetTree()
        End If
        If (expressionId = 3) Then
            Return (New NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr3GetTree()
        End If
        If (expressionId = 4) Then
            Return (New NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr4GetTree()
        End If
        If (expressionId = 5) Then
            Return (New NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr5GetTree()
        End If
        If (expressionId = 6) Then
            Return (New NavigateToTaskTray_Expressions_TypedDataContext2(locationReferences)).__Expr6GetTree()
        End If
        If (expressionId = 7) Then
            Return (New NavigateToTaskTray_Expressions_TypedDataContext4_ForReadOnly(locationReferences)).__Expr7GetTree()
        End If
        If (expressionId = 8) Then
            Return (New NavigateToTaskTray_Expressions_TypedDataContext4(locationReferences)).__Expr8GetTree()
        End If
        Return Nothing
    End Function
    
    ''' <summary>
    ''' Base of the writable chain. It holds no variables, so its expected count is 0, and it only
    ''' wraps the base CompiledDataContext helpers for the outer class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class NavigateToTaskTray_Expressions_TypedDataContext0
        Inherits System.Activities.XamlIntegration.CompiledDataContext
        
        ''' <summary>
        ''' Offset added to each fixed slot number to find a variable in the location list. Each
        ''' level keeps its own private copy, and the SetLocationsOffset forwarding keeps all the
        ''' copies equal.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Shared by all instances: Validate writes it and the constructors read it. A construction
        ''' that happens before any Validate on this level sees 0.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Runtime constructor. When asked, it sets the offset to the location count minus the
        ''' expected count, which places this level's variables at the end of the list; 4 locations
        ''' with 0 expected gives offset 4.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext0.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Same offset rule, applied to a list of resolved Location objects instead of references.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext0.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Reference-only form used for building expression trees. No offset is computed here, so
        ''' it stays at its default of 0.
        ''' </summary>
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Gives the outer class Friend access to the shared base GetDataContextActivities;
        ''' InvokeExpression calls it through the read-only counterpart.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
        
        ''' <summary>
        ''' Returns the per-activity-context array of compiledDataContextCount slots, which
        ''' InvokeExpression fills lazily.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Overridable so that a constructor's call reaches the most derived override in its chain.
        ''' Derived levels store their own offset and then forward it here.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub
        
        ''' <summary>
        ''' With no variables, this level checks no names. A list count cannot be below 0, so it
        ''' accepts any list and simply records an expected count of 0.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            NavigateToTaskTray_Expressions_TypedDataContext0.expectedLocationsCount = 0
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of the base level. The read-only chain mirrors the writable chain
    ''' member for member, except that its variable properties have no setters.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class NavigateToTaskTray_Expressions_TypedDataContext0_ForReadOnly
        Inherits System.Activities.XamlIntegration.CompiledDataContext
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' InvokeExpression uses this helper for data-context discovery for every id, read-only and
        ''' writable alike.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub
        
        ''' <summary>
        ''' Same rule as the writable base: any list is accepted, and the count recorded for this
        ''' level is 0.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            NavigateToTaskTray_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount = 0
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' First variable level: it adds in_TrayName, a String at slot 0 of the layout, on top of the
    ''' empty base.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class NavigateToTaskTray_Expressions_TypedDataContext1
        Inherits NavigateToTaskTray_Expressions.NavigateToTaskTray_Expressions_TypedDataContext0
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            ' Passes False to the base so the offset is computed once, here, from this level's
            ' expected count. It is then forwarded down, instead of being derived from the base's
            ' count of 0.
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext1.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext1.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Reads item 0 + offset. When built as part of a level-2 context over four locations, the
        ''' offset is 4 - 2 = 2, so in_TrayName is item 2 and ____currentDirectory____ is item 3.
        ''' </summary>
        Protected Property in_TrayName() As String
            Get
                Return CType(Me.GetVariableValue((0 + Me.locationsOffset)),String)
            End Get
            Set
                ' Writes go through the base context into the same location, so the workflow
                ' variable itself is changed.
                Me.SetVariableValue((0 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Shadows rather than Overrides, so this method starts a new overridable chain that hides
        ''' level 0's method. It still calls level 0's method through MyBase so both offsets stay
        ''' equal.
        ''' </summary>
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' When validateLocationCount is True, the caller is checking a whole layout, and the
        ''' offset is reset to Count - 1 to look at the last reference. Higher levels pass False
        ''' along with their own offset.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 1)) Then
                Return false
            End If
            If validateLocationCount Then
                ' For example, 3 references give offset 2, so reference 2 must be in_TrayName.
                offset = (locationReferences.Count - 1)
            End If
            NavigateToTaskTray_Expressions_TypedDataContext1.expectedLocationsCount = 1
            ' Both the name and the exact type must match, so a same-named variable of another
            ' type is rejected. Level 0 is then checked at the same offset.
            If (((locationReferences(offset + 0).Name <> "in_TrayName")  _
                        OrElse (locationReferences(offset + 0).Type IsNot GetType(String)))  _
                        OrElse  _
                        Not NavigateToTaskTray_Expressions_TypedDataContext0.Validate(locationReferences, false, offset)) Then
                Return false
            End If
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only version of the in_TrayName level, which the read-only contexts behind the
    ''' value-read ids build on.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class NavigateToTaskTray_Expressions_TypedDataContext1_ForReadOnly
        Inherits NavigateToTaskTray_Expressions.NavigateToTaskTray_Expressions_TypedDataContext0_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Getter only: contexts in this chain cannot assign the variable, and value-read ids are
        ''' served from this chain.
        ''' </summary>
        Protected ReadOnly Property in_TrayName() As String
            Get
                Return CType(Me.GetVariableValue((0 + Me.locationsOffset)),String)
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Stores this level's offset and forwards it to the read-only base, keeping both copies
        ''' equal.
        ''' </summary>
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Same layout rule as writable level 1, checked down the read-only chain with the same
        ''' name and type test.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 1)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 1)
            End If
            NavigateToTaskTray_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount = 1
            If (((locationReferences(offset + 0).Name <> "in_TrayName")  _
                        OrElse (locationReferences(offset + 0).Type IsNot GetType(String)))  _
                        OrElse  _
                        Not NavigateToTaskTray_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, false, offset)) Then
                Return false
            End If
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' Adds ____currentDirectory____ at slot 1 and carries the writable bodies for ids 2 and 6,
    ''' which read and assign System.Environment.CurrentDirectory.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class NavigateToTaskTray_Expressions_TypedDataContext2
        Inherits NavigateToTaskTray_Expressions.NavigateToTaskTray_Expressions_TypedDataContext1
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            ' Passes False down the chain so that only this level's expected count of 2 decides
            ' the offset.
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext2.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext2.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Slot 1 + offset: in a two-item list the offset is 0 and this variable is the last item.
        ''' </summary>
        Protected Property ____currentDirectory____() As String
            Get
                Return CType(Me.GetVariableValue((1 + Me.locationsOffset)),String)
            End Get
            Set
                Me.SetVariableValue((1 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Overrides level 1's method, so an offset set here reaches level 1 and then, through
        ''' level 1's MyBase call, level 0.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Tree form of the same read as __Expr2Get, passed through RewriteExpressionTree with this
        ''' context's references.
        ''' </summary>
        Friend Function __Expr2GetTree() As Global.System.Linq.Expressions.Expression
            Dim expr As Expression(Of Func(Of String)) = Function() System.Environment.CurrentDirectory
            
            Return Me.RewriteExpressionTree(expr)
        End Function
        
        ''' <summary>
        ''' DebuggerHidden keeps the debugger from stepping into this one-line body.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr2Get() As String
            Return System.Environment.CurrentDirectory
        End Function
        
        ''' <summary>
        ''' Entry point the delegates call. It runs GetValueTypeValues first so that variable values
        ''' held by the context are current before the body runs.
        ''' </summary>
        Public Function ValueType___Expr2Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr2Get
        End Function
        
        ''' <summary>
        ''' Assigning Environment.CurrentDirectory changes the working directory of the whole
        ''' process, not a workflow variable, so later relative paths on any thread resolve against
        ''' it. The assignment throws if the directory does not exist.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr2Set(ByVal value As String)
            System.Environment.CurrentDirectory = value
        End Sub
        
        ''' <summary>
        ''' Brackets the write with GetValueTypeValues and SetValueTypeValues, so variable values
        ''' are loaded before the assignment and stored back after it.
        ''' </summary>
        Public Sub ValueType___Expr2Set(ByVal value As String)
            Me.GetValueTypeValues()
            Me.__Expr2Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Id 6 repeats id 2's tree and bodies exactly; the two differ only in their id.
        ''' </summary>
        Friend Function __Expr6GetTree() As Global.System.Linq.Expressions.Expression
            Dim expr As Expression(Of Func(Of String)) = Function() System.Environment.CurrentDirectory
            
            Return Me.RewriteExpressionTree(expr)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr6Get() As String
            Return System.Environment.CurrentDirectory
        End Function
        
        Public Function ValueType___Expr6Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr6Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr6Set(ByVal value As String)
            System.Environment.CurrentDirectory = value
        End Sub
        
        ''' <summary>
        ''' Same load, write and store-back order as ValueType___Expr2Set.
        ''' </summary>
        Public Sub ValueType___Expr6Set(ByVal value As String)
            Me.GetValueTypeValues()
            Me.__Expr6Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Requires at least two references and checks the last two. The offset is Count - 2; item
        ''' offset+1 must be a String named ____currentDirectory____, and level 1 then checks item
        ''' offset+0 for in_TrayName. For example, [a, in_TrayName, ____currentDirectory____] gives
        ''' offset 1 and passes.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 2)
            End If
            ' Recorded for this level's constructors, which then compute locations.Count - 2.
            NavigateToTaskTray_Expressions_TypedDataContext2.expectedLocationsCount = 2
            If (((locationReferences(offset + 1).Name <> "____currentDirectory____")  _
                        OrElse (locationReferences(offset + 1).Type IsNot GetType(String)))  _
                        OrElse  _
                        Not NavigateToTaskTray_Expressions_TypedDataContext1.Validate(locationReferences, false, offset)) Then
                Return false
            End If
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only level-2 context that serves ids 0, 1, 3, 4 and 5, whose bodies read process state,
    ''' constants or ____currentDirectory____.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly
        Inherits NavigateToTaskTray_Expressions.NavigateToTaskTray_Expressions_TypedDataContext1_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Getter only, at slot 1 + offset, matching the writable property's position.
        ''' </summary>
        Protected ReadOnly Property ____currentDirectory____() As String
            Get
                Return CType(Me.GetVariableValue((1 + Me.locationsOffset)),String)
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Overrides the read-only level 1 method, so the offset flows down to level 1 and then to
        ''' level 0.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Tree for id 0: a parameterless lambda reading the current directory.
        ''' </summary>
        Friend Function __Expr0GetTree() As Global.System.Linq.Expressions.Expression
            Dim expr As Expression(Of Func(Of String)) = Function() System.Environment.CurrentDirectory
            
            Return Me.RewriteExpressionTree(expr)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr0Get() As String
            Return System.Environment.CurrentDirectory
        End Function
        
        Public Function ValueType___Expr0Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr0Get
        End Function
        
        ''' <summary>
        ''' Builds id 1's tree with explicit Expression factory calls that mirror __Expr1Get node
        ''' for node: Type.GetType on the constant name, Assembly, Location, a new FileInfo,
        ''' Directory, FullName, and Path.Combine with the Replace call. The trailing New
        ''' ParameterExpression(-1) {} is a zero-length array, so the lambda takes no parameters.
        ''' </summary>
        Friend Function __Expr1GetTree() As Global.System.Linq.Expressions.Expression
            Dim expr As Expression(Of Func(Of String)) = System.Linq.Expressions.Expression.Lambda(Of Func(Of String))(System.Linq.Expressions.Expression.Call(Nothing, GetType(System.IO.Path).GetMethod("Combine", New System.Type() {GetType(String), GetType(String)}), New System.Linq.Expressions.Expression() {System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.[New](GetType(System.IO.FileInfo).GetConstructor(New System.Type() {GetType(String)}), New System.Linq.Expressions.Expression() {System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Call(Nothing, GetType(System.Type).GetMethod("GetType", New System.Type() {GetType(String)}), New System.Linq.Expressions.Expression() {System.Linq.Expressions.Expression.Constant("QuabeDex.NavigateToTaskTray, ElvoTix.Activities", GetType(String))}), GetType(System.Type).GetMethod("get_Assembly", New System.Type() {})), GetType(System.Reflection.Assembly).GetMethod("get_Location", New System.Type() {}))}), GetType(System.IO.FileInfo).GetMethod("get_Directory", New System.Type() {})), GetType(System.IO.DirectoryInfo).GetMethod("get_FullName", New System.Type() {})), System.Linq.Expressions.Expression.Call(System.Linq.Expressions.Expression.Constant("", GetType(String)), GetType(String).GetMethod("Replace", New System.Type() {GetType(Char), GetType(Char)}), New System.Linq.Expressions.Expression() {System.Linq.Expressions.Expression.Constant("\"c, GetType(Char)), System.Linq.Expressions.Expression.Field(Nothing, GetType(System.IO.Path).GetField("DirectorySeparatorChar", System.Reflection.BindingFlags.NonPublic Or (System.Reflection.BindingFlags.Public Or (System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Instance))))})}), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return Me.RewriteExpressionTree(expr)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr1Get() As String
            ' Finds the directory of the assembly that defines the named type. The second argument
            ' is an empty string with backslashes swapped for the platform separator, which stays
            ' empty, and Path.Combine returns the first path unchanged when the second is empty.
            ' If the name does not resolve, Type.GetType returns Nothing and reading .Assembly
            ' throws a NullReferenceException.
            Return System.IO.Path.Combine(New System.IO.FileInfo(System.Type.GetType("QuabeDex.NavigateToTaskTray, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace("\"C, System.IO.Path.DirectorySeparatorChar))
        End Function
        
        Public Function ValueType___Expr1Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr1Get
        End Function
        
        ''' <summary>
        ''' CObj makes the tree's result type Object, matching the Object that __Expr3Get returns.
        ''' </summary>
        Friend Function __Expr3GetTree() As Global.System.Linq.Expressions.Expression
            Dim expr As Expression(Of Func(Of Object)) = Function() CObj("Start - ElvoTix_NavigateToTaskTray")
            
            Return Me.RewriteExpressionTree(expr)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr3Get() As Object
            Return "Start - ElvoTix_NavigateToTaskTray"
        End Function
        
        Public Function ValueType___Expr3Get() As Object
            Me.GetValueTypeValues()
            Return Me.__Expr3Get
        End Function
        
        ''' <summary>
        ''' Tree for id 4: the end marker, also typed Object.
        ''' </summary>
        Friend Function __Expr4GetTree() As Global.System.Linq.Expressions.Expression
            Dim expr As Expression(Of Func(Of Object)) = Function() CObj("End - ElvoTix_NavigateToTaskTray")
            
            Return Me.RewriteExpressionTree(expr)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr4Get() As Object
            Return "End - ElvoTix_NavigateToTaskTray"
        End Function
        
        Public Function ValueType___Expr4Get() As Object
            Me.GetValueTypeValues()
            Return Me.__Expr4Get
        End Function
        
        ''' <summary>
        ''' Unlike the other trees in this context, this one reads a data-context property.
        ''' GetRequiredLocations lists ____currentDirectory____ for id 5 to match.
        ''' </summary>
        Friend Function __Expr5GetTree() As Global.System.Linq.Expressions.Expression
            Dim expr As Expression(Of Func(Of String)) = Function() ____currentDirectory____
            
            Return Me.RewriteExpressionTree(expr)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr5Get() As String
            ' Reads the read-only property, which resolves to location item 1 + offset.
            Return ____currentDirectory____
        End Function
        
        Public Function ValueType___Expr5Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr5Get
        End Function
        
        ''' <summary>
        ''' Same layout rule as the writable level 2, checked down the read-only chain.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 2)
            End If
            NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount = 2
            If (((locationReferences(offset + 1).Name <> "____currentDirectory____")  _
                        OrElse (locationReferences(offset + 1).Type IsNot GetType(String)))  _
                        OrElse  _
                        Not NavigateToTaskTray_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, false, offset)) Then
                Return false
            End If
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' Adds ContextTarget, typed Object, at slot 2 above the level-2 variables. This level declares
    ''' no expression bodies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class NavigateToTaskTray_Expressions_TypedDataContext3
        Inherits NavigateToTaskTray_Expressions.NavigateToTaskTray_Expressions_TypedDataContext2
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext3.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext3.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property ContextTarget() As Object
            Get
                ' Returns the stored value without a cast, so ContextTarget comes back as whatever
                ' the variable holds.
                Return Me.GetVariableValue((2 + Me.locationsOffset))
            End Get
            Set
                Me.SetVariableValue((2 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Shadows again, starting a separate overridable chain above level 2's. The MyBase call
        ''' still pushes the offset down to levels 2, 1 and 0.
        ''' </summary>
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Three references are required. With [in_TrayName, ____currentDirectory____,
        ''' ContextTarget] the offset is 0, and slots 2, 1 and 0 are checked in turn from this level
        ''' down.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 3)
            End If
            NavigateToTaskTray_Expressions_TypedDataContext3.expectedLocationsCount = 3
            If (((locationReferences(offset + 2).Name <> "ContextTarget")  _
                        OrElse (locationReferences(offset + 2).Type IsNot GetType(Object)))  _
                        OrElse  _
                        Not NavigateToTaskTray_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)) Then
                Return false
            End If
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only mirror of level 3, adding a getter-only ContextTarget at slot 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class NavigateToTaskTray_Expressions_TypedDataContext3_ForReadOnly
        Inherits NavigateToTaskTray_Expressions.NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected ReadOnly Property ContextTarget() As Object
            Get
                Return Me.GetVariableValue((2 + Me.locationsOffset))
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Same three-reference rule as the writable level 3, checked down the read-only chain.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 3)
            End If
            NavigateToTaskTray_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount = 3
            If (((locationReferences(offset + 2).Name <> "ContextTarget")  _
                        OrElse (locationReferences(offset + 2).Type IsNot GetType(Object)))  _
                        OrElse  _
                        Not NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)) Then
                Return false
            End If
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' Writable context for id 8. It derives from level 2 and adds no variable, so it expects the
    ''' same two locations and inherits in_TrayName and ____currentDirectory____.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class NavigateToTaskTray_Expressions_TypedDataContext4
        Inherits NavigateToTaskTray_Expressions.NavigateToTaskTray_Expressions_TypedDataContext2
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' The expected count stays 2: with 5 locations the offset is 3, the same as a
                ' level-2 context over the same list.
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext4.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext4.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Overrides level 2's method, so an offset set here reaches levels 2, 1 and 0.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Id 8 repeats ids 2 and 6: it reads and assigns the process current directory.
        ''' </summary>
        Friend Function __Expr8GetTree() As Global.System.Linq.Expressions.Expression
            Dim expr As Expression(Of Func(Of String)) = Function() System.Environment.CurrentDirectory
            
            Return Me.RewriteExpressionTree(expr)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr8Get() As String
            Return System.Environment.CurrentDirectory
        End Function
        
        Public Function ValueType___Expr8Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr8Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr8Set(ByVal value As String)
            ' Same process-wide effect as __Expr2Set, including the exception for a missing
            ' directory.
            System.Environment.CurrentDirectory = value
        End Sub
        
        Public Sub ValueType___Expr8Set(ByVal value As String)
            Me.GetValueTypeValues()
            Me.__Expr8Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Shadows the inherited shared Validate of the same signature. It checks no name of its
        ''' own, defers to level 2 at offset Count - 2, and records 2 for its own constructors.
        ''' </summary>
        Public Shadows Shared Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 2)
            End If
            NavigateToTaskTray_Expressions_TypedDataContext4.expectedLocationsCount = 2
            If Not NavigateToTaskTray_Expressions_TypedDataContext2.Validate(locationReferences, false, offset) Then
                Return false
            End If
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only context for id 7, which reads ____currentDirectory____ just as id 5 does.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class NavigateToTaskTray_Expressions_TypedDataContext4_ForReadOnly
        Inherits NavigateToTaskTray_Expressions.NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' Offset = count - 2, the same placement as the read-only level 2 over the same
                ' list.
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - NavigateToTaskTray_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Overrides the read-only level-2 method, so the offset flows down through the whole
        ''' read-only chain.
        ''' </summary>
        Public Overrides Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Tree for id 7 reads the inherited read-only property; GetRequiredLocations lists the
        ''' same variable for it as for id 5.
        ''' </summary>
        Friend Function __Expr7GetTree() As Global.System.Linq.Expressions.Expression
            Dim expr As Expression(Of Func(Of String)) = Function() ____currentDirectory____
            
            Return Me.RewriteExpressionTree(expr)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr7Get() As String
            Return ____currentDirectory____
        End Function
        
        Public Function ValueType___Expr7Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr7Get
        End Function
        
        ''' <summary>
        ''' Like the writable level 4, this adds no check of its own and relies on the read-only
        ''' level 2 for the layout.
        ''' </summary>
        Public Shadows Shared Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 2)
            End If
            ' Stored for this level's constructors. The read-only level-2 count is set separately
            ' by the Validate call below, and level-4 constructors pass False to their base, so
            ' only this value decides their offset.
            NavigateToTaskTray_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount = 2
            If Not NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset) Then
                Return false
            End If
            Return true
        End Function
    End Class
End Class
