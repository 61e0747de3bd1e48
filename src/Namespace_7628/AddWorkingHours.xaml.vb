' Lets the workflow runtime run the VB expressions of the AddWorkingHours workflow as compiled
' code rather than from their text. CanExecuteExpression maps an expression's exact text, its
' value-or-reference role and the shape of the variables in scope to a numeric id.
' InvokeExpression and GetExpressionTreeForExpression then use that id to pick a typed
' data-context class and call its getter, setter or tree builder. The data-context classes form
' two parallel inheritance chains, one writable and one read-only, and each level adds variables
' at fixed indices. Validate must run on a class before that class is constructed with offset
' computation, because Validate sets the shared expected count that the constructor subtracts from
' the location count.
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Statements
Imports System.Activities.Validation
Imports System.Activities.XamlIntegration
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Windows.Markup
Imports UiPath.UiAutomation.Activities
Imports UiPath.UiAutomation.Activities.Validation

''' <summary>
''' Implements ICompiledExpressionRoot for the activity passed to the constructor. Ids 0 to 10 name
''' the expressions handled here. CanExecuteExpression, both InvokeExpression overloads,
''' GetRequiredLocations and GetExpressionTreeForExpression must agree on which id means which
''' expression and which data-context class serves it, so adding an expression means adding a branch
''' with the same id to all five.
''' </summary>
Public Class AddWorkingHours_Expressions
    Implements ICompiledExpressionRoot

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
    ''' <summary>
    ''' The workflow whose expressions this object serves. It is handed to the library both to find
    ''' the data-context activities and as the key for cached contexts and locations.
    ''' </summary>
    Private rootActivity As Activity
    ''' <summary>
    ''' Filled lazily on the first context-aware InvokeExpression call and reused after that. It is
    ''' typed Object because the value is only passed back into CompiledDataContext helpers and
    ''' never inspected here.
    ''' </summary>
    Private dataContextActivities As Object
    ''' <summary>
    ''' Never changed in this class. It is passed unchanged into both library lookups, so
    ''' data-context activities and cached contexts are always looked up for the implementation side
    ''' of the root activity.
    ''' </summary>
    Private forImplementation As Boolean = True

    ''' <summary>
    ''' Fails fast on a missing root, because every later lookup and location request passes this
    ''' activity to the library and would otherwise fail far from its cause.
    ''' </summary>
    Public Sub New(rootActivity As Activity)
        If rootActivity Is Nothing Then
            Throw New ArgumentNullException("rootActivity")
        End If
        Me.rootActivity = rootActivity
    End Sub

    ''' <summary>
    ''' Reports that the expression texts matched in CanExecuteExpression are Visual Basic, so the
    ''' host compares and compiles them with VB rules.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public Function GetLanguage() As String Implements ICompiledExpressionRoot.GetLanguage
        Return "VB"
    End Function

    ''' <summary>
    ''' Evaluates expression expressionId in a running activity context. The data context is reused
    ''' from the library's per-context cache instead of being rebuilt on every call. Value ids
    ''' return the computed value directly. Reference ids 3 and 10 return a Location wrapping a
    ''' getter and a setter, so the caller can assign through it. An unknown id falls through to
    ''' Nothing.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public Function InvokeExpression(expressionId As Integer, locations As IList(Of LocationReference), activityContext As ActivityContext) As Object Implements ICompiledExpressionRoot.InvokeExpression
        ' Done once per instance, because the set of data-context activities depends only on
        ' rootActivity and forImplementation, which do not change after construction.
        If dataContextActivities Is Nothing Then
            dataContextActivities = AddWorkingHours_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(rootActivity, forImplementation)
        End If
        If expressionId = 0 Then
            ' Cache slots are fixed per data-context type: 0 holds TypedDataContext2_ForReadOnly,
            ' 1 holds TypedDataContext2, 2 holds TypedDataContext4_ForReadOnly, 3 holds
            ' TypedDataContext6_ForReadOnly and 4 holds TypedDataContext8_ForReadOnly. The count
            ' of 5 passed in must cover the highest slot used.
            Dim context As CompiledDataContext() = AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            ' The first expression evaluated in an activity context creates the context. Ids 0, 1,
            ' 2, 8 and 9 then share the same instance through slot 0.
            If context(0) Is Nothing Then
                ' Passing True makes the constructor compute locationsOffset from the shared
                ' expected count, which the matching Validate call in CanExecuteExpression has
                ' already set to 4.
                context(0) = New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            ' The cast is valid only because slot 0 is filled by this one type in every branch.
            ' Storing a different type in slot 0 would make this cast throw.
            Return CType(context(0), AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr0Get()
        ElseIf expressionId = 1 Then
            Dim context As CompiledDataContext() = AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If context(0) Is Nothing Then
                context(0) = New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            Return CType(context(0), AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr1Get()
        ElseIf expressionId = 2 Then
            Dim context As CompiledDataContext() = AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If context(0) Is Nothing Then
                context(0) = New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            Return CType(context(0), AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr2Get()
        ElseIf expressionId = 3 Then
            ' Id 3 is the reference form of System.Environment.CurrentDirectory. It needs the
            ' writable TypedDataContext2, which is why it uses its own slot 1 and not the
            ' read-only slot 0.
            Dim context As CompiledDataContext() = AddWorkingHours_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If context(1) Is Nothing Then
                context(1) = New AddWorkingHours_Expressions_TypedDataContext2(locations, activityContext, True)
            End If
            Dim langCompiledDataContext As AddWorkingHours_Expressions_TypedDataContext2 = CType(context(1), AddWorkingHours_Expressions_TypedDataContext2)
            ' GetLocation wraps the getter and setter delegates in a Location of String. Writing
            ' to that location calls ValueType___Expr3Set, which changes the process-wide current
            ' directory.
            Return langCompiledDataContext.GetLocation(Of String)(AddressOf langCompiledDataContext.ValueType___Expr3Get, AddressOf langCompiledDataContext.ValueType___Expr3Set, expressionId, rootActivity, activityContext)
        ElseIf expressionId = 4 Then
            ' Id 4 reads in_CandidateID. The cast below relies on slot 2 holding only
            ' TypedDataContext4_ForReadOnly, and id 7 shares this slot.
            Dim context As CompiledDataContext() = AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If context(2) Is Nothing Then
                context(2) = New AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
            End If
            Return CType(context(2), AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr4Get()
        ElseIf expressionId = 5 Then
            ' Id 5 yields in_WorkingHours as an enumerable. TypedDataContext6_ForReadOnly is
            ' cached in its own slot 3 even though it adds no variables to level 4, because it is
            ' a distinct type.
            Dim context As CompiledDataContext() = AddWorkingHours_Expressions_TypedDataContext6_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If context(3) Is Nothing Then
                context(3) = New AddWorkingHours_Expressions_TypedDataContext6_ForReadOnly(locations, activityContext, True)
            End If
            Return CType(context(3), AddWorkingHours_Expressions_TypedDataContext6_ForReadOnly).ValueType___Expr5Get()
        ElseIf expressionId = 6 Then
            ' Id 6 formats a string from item. Only TypedDataContext8_ForReadOnly exposes the
            ' String-typed item at index 7, so it uses slot 4.
            Dim context As CompiledDataContext() = AddWorkingHours_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If context(4) Is Nothing Then
                context(4) = New AddWorkingHours_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, True)
            End If
            Return CType(context(4), AddWorkingHours_Expressions_TypedDataContext8_ForReadOnly).ValueType___Expr6Get()
        ElseIf expressionId = 7 Then
            ' Id 7 reads the Boolean in_ThrowOnSaveError through the same slot-2 context as id 4.
            ' The value is refreshed from the workflow by ValueType___Expr7Get, not frozen from
            ' the time the context was first cached.
            Dim context As CompiledDataContext() = AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If context(2) Is Nothing Then
                context(2) = New AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
            End If
            Return CType(context(2), AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr7Get()
        ElseIf expressionId = 8 Then
            ' Same dispatch as id 0. It shares slot 0 and calls the matching getter.
            Dim context As CompiledDataContext() = AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If context(0) Is Nothing Then
                context(0) = New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            Return CType(context(0), AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr8Get()
        ElseIf expressionId = 9 Then
            ' Id 9 reads the ____currentDirectory____ variable at index 3 plus the offset, through
            ' the shared slot-0 context.
            Dim context As CompiledDataContext() = AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If context(0) Is Nothing Then
                context(0) = New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            Return CType(context(0), AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr9Get()
        ElseIf expressionId = 10 Then
            ' Same reference-location path as id 3 through writable slot 1. A write again sets
            ' System.Environment.CurrentDirectory.
            Dim context As CompiledDataContext() = AddWorkingHours_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If context(1) Is Nothing Then
                context(1) = New AddWorkingHours_Expressions_TypedDataContext2(locations, activityContext, True)
            End If
            Dim langCompiledDataContext As AddWorkingHours_Expressions_TypedDataContext2 = CType(context(1), AddWorkingHours_Expressions_TypedDataContext2)
            Return langCompiledDataContext.GetLocation(Of String)(AddressOf langCompiledDataContext.ValueType___Expr10Get, AddressOf langCompiledDataContext.ValueType___Expr10Set, expressionId, rootActivity, activityContext)
        End If
        ' Reached for any id outside 0 to 10. The caller gets Nothing rather than an exception.
        Return Nothing
    End Function


    ''' <summary>
    ''' Evaluates an expression against a plain list of Location objects when there is no activity
    ''' context. A new data context is built on every call and nothing is cached, so no state
    ''' carries over between calls. Ids and return shapes match the context-aware overload.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function InvokeExpression(expressionId As Integer, locations As IList(Of Location)) As Object Implements ICompiledExpressionRoot.InvokeExpression
        If expressionId = 0 Then
            ' True asks the constructor to derive locationsOffset as locations.Count minus 4. With
            ' 6 locations the offset is 2, so ____currentDirectory____ is read from index 5.
            Dim langCompiledDataContext As New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return langCompiledDataContext.ValueType___Expr0Get()
        ElseIf expressionId = 1 Then
            Dim langCompiledDataContext As New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return langCompiledDataContext.ValueType___Expr1Get()
        ElseIf expressionId = 2 Then
            Dim langCompiledDataContext As New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return langCompiledDataContext.ValueType___Expr2Get()
        ElseIf expressionId = 3 Then
            Dim langCompiledDataContext As New AddWorkingHours_Expressions_TypedDataContext2(locations, True)
            ' With no activity context, GetLocation is given only the getter and setter. The
            ' returned Location still writes through to System.Environment.CurrentDirectory.
            Return langCompiledDataContext.GetLocation(Of String)(AddressOf langCompiledDataContext.ValueType___Expr3Get, AddressOf langCompiledDataContext.ValueType___Expr3Set)
        ElseIf expressionId = 4 Then
            ' The read-only level-4 context puts in_CandidateID at index 1 plus the offset of
            ' locations.Count minus 6.
            Dim langCompiledDataContext As New AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return langCompiledDataContext.ValueType___Expr4Get()
        ElseIf expressionId = 5 Then
            ' Level 6 expects 6 locations like level 4, so in_WorkingHours is found at index 0
            ' plus the offset.
            Dim langCompiledDataContext As New AddWorkingHours_Expressions_TypedDataContext6_ForReadOnly(locations, True)
            Return langCompiledDataContext.ValueType___Expr5Get()
        ElseIf expressionId = 6 Then
            ' Level 8 expects 9 locations. For example, with exactly 9 locations the offset is 0
            ' and item is read from index 7.
            Dim langCompiledDataContext As New AddWorkingHours_Expressions_TypedDataContext8_ForReadOnly(locations, True)
            Return langCompiledDataContext.ValueType___Expr6Get()
        ElseIf expressionId = 7 Then
            Dim langCompiledDataContext As New AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return langCompiledDataContext.ValueType___Expr7Get()
        ElseIf expressionId = 8 Then
            Dim langCompiledDataContext As New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return langCompiledDataContext.ValueType___Expr8Get()
        ElseIf expressionId = 9 Then
            Dim langCompiledDataContext As New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return langCompiledDataContext.ValueType___Expr9Get()
        ElseIf expressionId = 10 Then
            Dim langCompiledDataContext As New AddWorkingHours_Expressions_TypedDataContext2(locations, True)
            Return langCompiledDataContext.GetLocation(Of String)(AddressOf langCompiledDataContext.ValueType___Expr10Get, AddressOf langCompiledDataContext.ValueType___Expr10Set)
        End If
        ' Unknown ids yield Nothing here too, so both overloads behave the same for ids outside 0
        ' to 10.
        Return Nothing
    End Function

    ''' <summary>
    ''' Decides whether an expression can run compiled and, if so, which id to use. A branch matches
    ''' only when the text is identical character for character, the isReference flag matches, and
    ''' the scope passes the named class's Validate. Branches are tried top to bottom and the first
    ''' match wins. A miss sets expressionId to -1 and returns False.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public Function CanExecuteExpression(expressionText As String, isReference As Boolean, locations As IList(Of LocationReference), ByRef expressionId As Integer) As Boolean Implements ICompiledExpressionRoot.CanExecuteExpression
        ' The constant-True flag expression. Validate with True checks that there are at least 4
        ' locations and that the last 4 have the expected names and types. It also sets the
        ' expected count that the later constructor needs.
        If Not isReference AndAlso expressionText = "__QuabeDex.AddWorkingHours__.CompilationFlags.EnableCurrentDirectoryWrapper" AndAlso AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0) Then
            expressionId = 0
            Return True
        ElseIf Not isReference AndAlso expressionText = "System.Environment.CurrentDirectory" AndAlso AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0) Then
            expressionId = 1
            Return True
        ElseIf Not isReference AndAlso expressionText = "System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(""QuabeDex.AddWorkingHours, ElvoTix.Activities"").Assembly.Location).Directory.FullName, """".Replace(""\""C, System.IO.Path.DirectorySeparatorChar))" AndAlso AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0) Then
            expressionId = 2
            Return True
        ElseIf isReference AndAlso expressionText = "System.Environment.CurrentDirectory" AndAlso AddWorkingHours_Expressions_TypedDataContext2.Validate(locations, True, 0) Then
            expressionId = 3
            Return True
        ElseIf Not isReference AndAlso expressionText = "in_CandidateID" AndAlso AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, True, 0) Then
            expressionId = 4
            Return True
        ElseIf Not isReference AndAlso expressionText = "in_WorkingHours" AndAlso AddWorkingHours_Expressions_TypedDataContext6_ForReadOnly.Validate(locations, True, 0) Then
            expressionId = 5
            Return True
        ElseIf Not isReference AndAlso expressionText = "String.Format(""<webctrl name='staffingActivityTypes[]' tag='INPUT' type='checkbox' value='{0}' />"", item)" AndAlso AddWorkingHours_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, True, 0) Then
            expressionId = 6
            Return True
        ElseIf Not isReference AndAlso expressionText = "in_ThrowOnSaveError" AndAlso AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, True, 0) Then
            expressionId = 7
            Return True
        ElseIf Not isReference AndAlso expressionText = "__QuabeDex.AddWorkingHours__.CompilationFlags.EnableCurrentDirectoryWrapper" AndAlso AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0) Then
            expressionId = 8
            Return True
        ElseIf Not isReference AndAlso expressionText = "____currentDirectory____" AndAlso AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0) Then
            expressionId = 9
            Return True
        ElseIf isReference AndAlso expressionText = "System.Environment.CurrentDirectory" AndAlso AddWorkingHours_Expressions_TypedDataContext2.Validate(locations, True, 0) Then
            expressionId = 10
            Return True
        Else
            ' -1 is the only id value set on a miss. No dispatch branch handles it, so a caller
            ' that ignores the False result gets Nothing back.
            expressionId = -1
            Return False
        End If
    End Function

    ''' <summary>
    ''' Lists the workflow variable names an expression reads, so the caller can supply those
    ''' locations. Ids that only use constants, System.Environment or System.IO (0 to 3, 8 and 10)
    ''' return an empty list. An unknown id also returns an empty list, not Nothing.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function GetRequiredLocations(expressionId As Integer) As IList(Of String) Implements ICompiledExpressionRoot.GetRequiredLocations
        ' A new list on every call, so callers may change the result without affecting later
        ' calls.
        Dim result As New List(Of String)

        ' Each check is a separate If rather than ElseIf, but since ids are exclusive at most one
        ' name is ever added.
        If expressionId = 4 Then
            ' in_CandidateID
            result.Add("in_CandidateID")
        End If

        If expressionId = 5 Then
            ' in_WorkingHours
            result.Add("in_WorkingHours")
        End If

        ' Expression 6 reads item. The name alone is listed, even though two item variables with
        ' different types sit at indices 6 and 7.
        If expressionId = 6 Then
            ' item
            result.Add("item")
        End If

        If expressionId = 7 Then
            ' in_ThrowOnSaveError
            result.Add("in_ThrowOnSaveError")
        End If

        ' The only directory-related id that needs a location. Ids 1 to 3 and 10 read
        ' System.Environment directly instead.
        If expressionId = 9 Then
            ' ____currentDirectory____
            result.Add("____currentDirectory____")
        End If

        ' At most one name is returned, because every expression here references at most one
        ' variable.
        Return result
    End Function

    ''' <summary>
    ''' Returns a LINQ expression tree for expression expressionId, built from the same lambda the
    ''' compiled getter runs. The context is built from location references only, with no activity
    ''' context and no offset computation. Each call builds a new context, and an unknown id returns
    ''' Nothing.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public Function GetExpressionTreeForExpression(expressionId As Integer, locationReferences As IList(Of LocationReference)) As System.Linq.Expressions.Expression _
                    Implements ICompiledExpressionRoot.GetExpressionTreeForExpression
        ' The class chosen for each id must match the one used in InvokeExpression. Otherwise the
        ' tree would refer to properties at different indices from the ones the compiled getters
        ' read.
        If expressionId = 0 Then
            Return New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr0GetTree()
        ElseIf expressionId = 1 Then
            Return New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr1GetTree()
        ElseIf expressionId = 2 Then
            Return New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr2GetTree()
        ElseIf expressionId = 3 Then
            Return New AddWorkingHours_Expressions_TypedDataContext2(locationReferences).__Expr3GetTree()
        ElseIf expressionId = 4 Then
            Return New AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly(locationReferences).__Expr4GetTree()
        ElseIf expressionId = 5 Then
            Return New AddWorkingHours_Expressions_TypedDataContext6_ForReadOnly(locationReferences).__Expr5GetTree()
        ElseIf expressionId = 6 Then
            Return New AddWorkingHours_Expressions_TypedDataContext8_ForReadOnly(locationReferences).__Expr6GetTree()
        ElseIf expressionId = 7 Then
            Return New AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly(locationReferences).__Expr7GetTree()
        ElseIf expressionId = 8 Then
            Return New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr8GetTree()
        ElseIf expressionId = 9 Then
            Return New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr9GetTree()
        ElseIf expressionId = 10 Then
            Return New AddWorkingHours_Expressions_TypedDataContext2(locationReferences).__Expr10GetTree()
        End If
        ' Same Nothing result for unknown ids as both InvokeExpression overloads.
        Return Nothing
    End Function

    ''' <summary>
    ''' Root of the writable chain. It declares no variables, so its expected count is 0 and its
    ''' Validate accepts any scope. It also supplies the shared helpers that the derived classes
    ''' shadow.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext0
        Inherits CompiledDataContext

        ''' <summary>
        ''' Each level keeps its own private copy. Derived levels push their offset down through
        ''' SetLocationsOffset so that every level's copy ends up equal.
        ''' </summary>
        Private locationsOffset As Integer
        ''' <summary>
        ''' Shared across all instances of this exact class. It is written by Validate and read by
        ''' the constructor, so the constructor's result depends on which Validate call ran last.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Context-aware constructor. Derived classes pass False here and apply their own offset
        ''' afterwards, so a derived object computes the offset once, from its own expected count.
        ''' </summary>
        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)

            If computelocationsOffset Then
                ' Offset is the number of extra locations ahead of the ones this level knows. With
                ' 5 locations and an expected count of 0 it is 5, but a derived class overwrites
                ' it.
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        ''' <summary>
        ''' Constructor for plain Location lists, used by the InvokeExpression overload without an
        ''' activity context. The offset rule is the same.
        ''' </summary>
        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        ''' <summary>
        ''' Tree-building constructor. It never sets an offset, so it is only suited to building
        ''' expression trees, not to reading values.
        ''' </summary>
        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Thin pass-through to the library, reached through TypedDataContext0_ForReadOnly in
        ''' InvokeExpression.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(compiledRoot As Activity, forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function

        ''' <summary>
        ''' Returns the library's array of cached contexts for this activity context. Its length is
        ''' compiledDataContextCount.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Overridable, so a derived class that shadows it can forward the value here.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
        End Sub

        ''' <summary>
        ''' Chain terminator. Derived Validate methods call it with validateLocationCount False once
        ''' their own slots have passed.
        ''' </summary>
        Public Shared Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 0 Then
                Return False
            End If

            ' Records that this level owns no slots. Together with the check above, the method
            ' always returns True.
            expectedLocationsCount = 0

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Read-only twin of TypedDataContext0 and root of the read-only chain. InvokeExpression uses
    ''' its GetDataContextActivitiesHelper to fill dataContextActivities.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext0_ForReadOnly
        Inherits CompiledDataContext

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Derived read-only levels pass False here, so their own offset is the one that takes
        ''' effect.
        ''' </summary>
        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' The only helper called directly from the root class, to fill dataContextActivities once.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(compiledRoot As Activity, forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function

        Friend Shared Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
        End Sub

        ''' <summary>
        ''' Same terminator as in TypedDataContext0. Because the name and type checks are done by
        ''' the derived levels, this call only finishes the chain.
        ''' </summary>
        Public Shared Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 0 Then
                Return False
            End If

            expectedLocationsCount = 0

            Return True
        End Function
    End Class

    ''' <summary>
    ''' First writable level. It owns slots 0 to 2 for the workflow arguments in_WorkingHours,
    ''' in_CandidateID and in_ThrowOnSaveError. The Boolean is held in a field and copied in and out
    ''' around each evaluation.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext1
        Inherits AddWorkingHours_Expressions_TypedDataContext0

        ''' <summary>
        ''' Private and separate from the base field of the same name. Each level's properties add
        ''' their fixed index to this copy.
        ''' </summary>
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer
        ''' <summary>
        ''' A value-type variable, kept in a field rather than read through a property. Expressions
        ''' read the field, so GetValueTypeValues must run first to load the current value from slot
        ''' 2.
        ''' </summary>
        Protected in_ThrowOnSaveError As Boolean

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            ' False keeps the base from computing an offset from its own expected count of 0,
            ' which would be wrong for this level's layout.
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                ' Uses this class's shared expected count of 3, set by Validate. With 3 locations
                ' the offset is 0.
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Slot 0 read and written directly through the workflow location each time, so it always
        ''' sees the current array.
        ''' </summary>
        Protected Property in_WorkingHours() As String()
            Get
                Return CType(GetVariableValue(0 + locationsOffset), String())
            End Get
            Set(value As String())
                SetVariableValue(0 + locationsOffset, value)
            End Set
        End Property

        ''' <summary>
        ''' Slot 1, also read live. A Nothing value reaches the expression as Nothing.
        ''' </summary>
        Protected Property in_CandidateID() As String
            Get
                Return CType(GetVariableValue(1 + locationsOffset), String)
            End Get
            Set(value As String)
                SetVariableValue(1 + locationsOffset, value)
            End Set
        End Property

        ''' <summary>
        ''' Shadows the base helper. The library call is identical, so the class named at the call
        ''' site does not change the returned cache.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Stores the value, then forwards it down so that every level's private offset matches.
        ''' Without the forward, inherited properties would use an offset of 0.
        ''' </summary>
        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Copies the Boolean in before the base does its own copying, so every value-type variable
        ''' is current when an expression runs.
        ''' </summary>
        Protected Overrides Sub GetValueTypeValues()
            in_ThrowOnSaveError = CType(GetVariableValue(2 + locationsOffset), Boolean)

            MyBase.GetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Writes the possibly changed Boolean back to slot 2 after a setter runs. Without this
        ''' step, a change made through the field would be lost.
        ''' </summary>
        Protected Overrides Sub SetValueTypeValues()
            SetVariableValue(2 + locationsOffset, in_ThrowOnSaveError)

            MyBase.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Checks that the scope ends with this level's three slots, then delegates down. With
        ''' validateLocationCount True the offset is recomputed from the count, so the offset
        ''' argument only matters on delegated calls.
        ''' </summary>
        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            ' Fewer than 3 references cannot hold the three arguments, and indexing below would
            ' throw.
            If validateLocationCount AndAlso locationReferences.Count < 3 Then
                Return False
            ElseIf validateLocationCount Then
                ' Aligns the layout to the end of the list. With 5 references the offset is 2, so
                ' in_WorkingHours must be at index 2.
                offset = locationReferences.Count - 3
            End If

            ' Set before the name checks, so a failed check still leaves 3 as the expected count.
            expectedLocationsCount = 3

            ' Type identity is compared with IsNot, so the type must be exactly String(), not a
            ' derived or compatible one.
            If locationReferences(offset + 0).Name <> "in_WorkingHours" OrElse locationReferences(offset + 0).Type IsNot GetType(String()) Then
                Return False
            End If

            If locationReferences(offset + 1).Name <> "in_CandidateID" OrElse locationReferences(offset + 1).Type IsNot GetType(String) Then
                Return False
            End If

            ' The Boolean slot must match exactly, because GetValueTypeValues casts slot 2
            ' straight to Boolean.
            If locationReferences(offset + 2).Name <> "in_ThrowOnSaveError" OrElse locationReferences(offset + 2).Type IsNot GetType(Boolean) Then
                Return False
            End If

            ' Passes False and the already computed offset, so the root level neither recounts nor
            ' shifts the layout.
            Return AddWorkingHours_Expressions_TypedDataContext0.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only twin of level 1. Its argument properties have getters only, and it loads the
    ''' Boolean but never writes it back, since read-only expressions cannot change it.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext1_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext0_ForReadOnly

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer
        ''' <summary>
        ''' Loaded by GetValueTypeValues before each read-only evaluation, so expression 7 sees the
        ''' value current at call time.
        ''' </summary>
        Protected in_ThrowOnSaveError As Boolean

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            ' The offset is applied by the most-derived class, so the base is told not to compute
            ' one.
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter-only, so value expressions cannot assign to the argument array through this
        ''' context.
        ''' </summary>
        Protected ReadOnly Property in_WorkingHours() As String()
            Get
                Return CType(GetVariableValue(0 + locationsOffset), String())
            End Get
        End Property

        Protected ReadOnly Property in_CandidateID() As String
            Get
                Return CType(GetVariableValue(1 + locationsOffset), String)
            End Get
        End Property

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' There is no matching write-back on this side of the chain. Loading the value is enough
        ''' for expressions that only read it.
        ''' </summary>
        Protected Overrides Sub GetValueTypeValues()
            in_ThrowOnSaveError = CType(GetVariableValue(2 + locationsOffset), Boolean)

            MyBase.GetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Same layout rules as TypedDataContext1.Validate, so both chains accept exactly the same
        ''' scopes.
        ''' </summary>
        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 3 Then
                Return False
            ElseIf validateLocationCount Then
                offset = locationReferences.Count - 3
            End If

            expectedLocationsCount = 3

            If locationReferences(offset + 0).Name <> "in_WorkingHours" OrElse locationReferences(offset + 0).Type IsNot GetType(String()) Then
                Return False
            End If

            If locationReferences(offset + 1).Name <> "in_CandidateID" OrElse locationReferences(offset + 1).Type IsNot GetType(String) Then
                Return False
            End If

            If locationReferences(offset + 2).Name <> "in_ThrowOnSaveError" OrElse locationReferences(offset + 2).Type IsNot GetType(Boolean) Then
                Return False
            End If

            Return AddWorkingHours_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Writable level 2. It adds ____currentDirectory____ at slot 3 and holds the setter-backed
    ''' expressions 3 and 10 for System.Environment.CurrentDirectory. It is cached in slot 1 of the
    ''' context array.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext2
        Inherits AddWorkingHours_Expressions_TypedDataContext1

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            ' Level 2 sets the offset itself after the whole base chain is built, so the levels
            ' below end up with this level's value.
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Slot 3. It is read and written live through the workflow location, like the other
        ''' reference-type variables.
        ''' </summary>
        Protected Property ____currentDirectory____() As String
            Get
                Return CType(GetVariableValue(3 + locationsOffset), String)
            End Get
            Set(value As String)
                SetVariableValue(3 + locationsOffset, value)
            End Set
        End Property

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' The same value reaches levels 1 and 0 through the chain of MyBase calls, which keeps all
        ''' index arithmetic consistent.
        ''' </summary>
        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' The tree body matches __Expr3Get. RewriteExpressionTree adapts it for use outside the
        ''' compiled path.
        ''' </summary>
        Friend Function __Expr3GetTree() As System.Linq.Expressions.Expression
            Dim lambdaExpression As System.Linq.Expressions.Expression(Of Func(Of String)) = Function() _
                        System.Environment.CurrentDirectory
            Return RewriteExpressionTree(lambdaExpression)
        End Function
        ''' <summary>
        ''' Hidden from the debugger so that stepping goes into the workflow rather than this
        ''' wrapper.
        ''' </summary>
        <DebuggerHidden()>
        Public Function __Expr3Get() As String
            Return System.Environment.CurrentDirectory
        End Function

        ''' <summary>
        ''' Loads value-type variables first, even though this expression reads none, so every
        ''' getter follows the same pattern.
        ''' </summary>
        Public Function ValueType___Expr3Get() As String
            GetValueTypeValues()
            Return __Expr3Get()
        End Function

        <DebuggerHidden()>
        Public Sub __Expr3Set(value As String)
            System.Environment.CurrentDirectory = value
        End Sub

        ''' <summary>
        ''' Loads the value-type fields, runs the setter, then writes the fields back, so a setter
        ''' cannot leave in_ThrowOnSaveError out of sync with its location.
        ''' </summary>
        Public Sub ValueType___Expr3Set(value As String)
            GetValueTypeValues()
            __Expr3Set(value)
            ' Writes in_ThrowOnSaveError back to slot 2 even though this setter does not touch it.
            ' That write is harmless because the field was just loaded.
            SetValueTypeValues()
        End Sub


        ''' <summary>
        ''' Same body as expression 3. Expression 10 builds its tree independently with an identical
        ''' lambda.
        ''' </summary>
        Friend Function __Expr10GetTree() As System.Linq.Expressions.Expression
            Dim lambdaExpression As System.Linq.Expressions.Expression(Of Func(Of String)) = Function() _
                        System.Environment.CurrentDirectory
            Return RewriteExpressionTree(lambdaExpression)
        End Function
        <DebuggerHidden()>
        Public Function __Expr10Get() As String
            Return System.Environment.CurrentDirectory
        End Function

        ''' <summary>
        ''' Same load-then-read pattern as ValueType___Expr3Get.
        ''' </summary>
        Public Function ValueType___Expr10Get() As String
            GetValueTypeValues()
            Return __Expr10Get()
        End Function

        <DebuggerHidden()>
        Public Sub __Expr10Set(value As String)
            System.Environment.CurrentDirectory = value
        End Sub

        ''' <summary>
        ''' Same load, set and write-back order as ValueType___Expr3Set.
        ''' </summary>
        Public Sub ValueType___Expr10Set(value As String)
            GetValueTypeValues()
            __Expr10Set(value)
            SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Requires at least 4 references ending in ____currentDirectory____, then checks the three
        ''' argument slots through level 1 with the same offset.
        ''' </summary>
        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 4 Then
                Return False
            ElseIf validateLocationCount Then
                ' For example, 4 references give offset 0 and 7 references give offset 3. Each
                ' check below adds its fixed index to this offset.
                offset = locationReferences.Count - 4
            End If

            expectedLocationsCount = 4

            ' Only slot 3 is checked here. Slots 0 to 2 are left to the level-1 call below.
            If locationReferences(offset + 3).Name <> "____currentDirectory____" OrElse locationReferences(offset + 3).Type IsNot GetType(String) Then
                Return False
            End If

            ' Delegates with the computed offset, so level 1 checks indices offset to offset plus
            ' 2.
            Return AddWorkingHours_Expressions_TypedDataContext1.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only level 2, cached in slot 0 and shared by ids 0, 1, 2, 8 and 9. These are all value
    ''' expressions: two constant Trues, two directory reads and the assembly directory.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext1_ForReadOnly

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter-only view of slot 3, so id 9 can read the variable but never assign it.
        ''' </summary>
        Protected ReadOnly Property ____currentDirectory____() As String
            Get
                Return CType(GetVariableValue(3 + locationsOffset), String)
            End Get
        End Property

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Forwards the offset down the read-only chain to level 1 and then level 0.
        ''' </summary>
        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' A constant True. The tree is still rewritten so that the caller gets the same kind of
        ''' result for every id.
        ''' </summary>
        Friend Function __Expr0GetTree() As System.Linq.Expressions.Expression
            Dim lambdaExpression As System.Linq.Expressions.Expression(Of Func(Of Boolean)) = Function() _
                        True
            Return RewriteExpressionTree(lambdaExpression)
        End Function
        <DebuggerHidden()>
        Public Function __Expr0Get() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Calls GetValueTypeValues even though the result is constant, because every ValueType
        ''' getter here follows the same order.
        ''' </summary>
        Public Function ValueType___Expr0Get() As Boolean
            GetValueTypeValues()
            Return __Expr0Get()
        End Function

        ''' <summary>
        ''' Reads the process current directory at call time, not the value held in the
        ''' ____currentDirectory____ variable.
        ''' </summary>
        Friend Function __Expr1GetTree() As System.Linq.Expressions.Expression
            Dim lambdaExpression As System.Linq.Expressions.Expression(Of Func(Of String)) = Function() _
                        System.Environment.CurrentDirectory
            Return RewriteExpressionTree(lambdaExpression)
        End Function
        <DebuggerHidden()>
        Public Function __Expr1Get() As String
            Return System.Environment.CurrentDirectory
        End Function

        Public Function ValueType___Expr1Get() As String
            GetValueTypeValues()
            Return __Expr1Get()
        End Function

        ''' <summary>
        ''' Looks up the AddWorkingHours type by name at each evaluation. If that type cannot be
        ''' resolved, GetType returns Nothing and the property access throws.
        ''' </summary>
        Friend Function __Expr2GetTree() As System.Linq.Expressions.Expression
            Dim lambdaExpression As System.Linq.Expressions.Expression(Of Func(Of String)) = Function() _
                        System.IO.Path.Combine(New System.IO.FileInfo(System.Type.GetType("QuabeDex.AddWorkingHours, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace("\"C, System.IO.Path.DirectorySeparatorChar))
            Return RewriteExpressionTree(lambdaExpression)
        End Function
        <DebuggerHidden()>
        Public Function __Expr2Get() As String
            ' For example, if the assembly file is C:\app\lib\a.dll, this returns C:\app\lib,
            ' because combining with an empty string leaves the first path unchanged.
            Return System.IO.Path.Combine(New System.IO.FileInfo(System.Type.GetType("QuabeDex.AddWorkingHours, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace("\"C, System.IO.Path.DirectorySeparatorChar))
        End Function

        Public Function ValueType___Expr2Get() As String
            GetValueTypeValues()
            Return __Expr2Get()
        End Function

        ''' <summary>
        ''' Same constant True as expression 0, with its own tree builder.
        ''' </summary>
        Friend Function __Expr8GetTree() As System.Linq.Expressions.Expression
            Dim lambdaExpression As System.Linq.Expressions.Expression(Of Func(Of Boolean)) = Function() _
                        True
            Return RewriteExpressionTree(lambdaExpression)
        End Function
        <DebuggerHidden()>
        Public Function __Expr8Get() As Boolean
            Return True
        End Function

        Public Function ValueType___Expr8Get() As Boolean
            GetValueTypeValues()
            Return __Expr8Get()
        End Function

        ''' <summary>
        ''' Unlike expressions 1 and 3, this reads the workflow variable through the slot-3
        ''' property.
        ''' </summary>
        Friend Function __Expr9GetTree() As System.Linq.Expressions.Expression
            Dim lambdaExpression As System.Linq.Expressions.Expression(Of Func(Of String)) = Function() _
                        ____currentDirectory____
            Return RewriteExpressionTree(lambdaExpression)
        End Function
        <DebuggerHidden()>
        Public Function __Expr9Get() As String
            ' Returns whatever is stored in slot 3 plus the offset, Nothing included.
            Return ____currentDirectory____
        End Function

        Public Function ValueType___Expr9Get() As String
            GetValueTypeValues()
            Return __Expr9Get()
        End Function

        ''' <summary>
        ''' Same checks as the writable level 2, so a scope that passes here would also pass for ids
        ''' 3 and 10.
        ''' </summary>
        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 4 Then
                Return False
            ElseIf validateLocationCount Then
                offset = locationReferences.Count - 4
            End If

            expectedLocationsCount = 4

            ' The variable must be exactly String. If a workflow gives it another type, every
            ' read-only id that depends on level 2 is refused.
            If locationReferences(offset + 3).Name <> "____currentDirectory____" OrElse locationReferences(offset + 3).Type IsNot GetType(String) Then
                Return False
            End If

            Return AddWorkingHours_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Writable level 3. It adds ContextTarget at slot 4. No expression reads it here, but it must
    ''' stay in the layout so that HostName and later slots keep their indices.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext3
        Inherits AddWorkingHours_Expressions_TypedDataContext2

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Typed Object, so the value is handed out without a cast.
        ''' </summary>
        Protected Property ContextTarget() As Object
            Get
                Return GetVariableValue(4 + locationsOffset)
            End Get
            Set(value As Object)
                SetVariableValue(4 + locationsOffset, value)
            End Set
        End Property

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' A scope now needs at least 5 references, the fifth from the end being ContextTarget
        ''' typed exactly as Object.
        ''' </summary>
        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 5 Then
                Return False
            ElseIf validateLocationCount Then
                offset = locationReferences.Count - 5
            End If

            expectedLocationsCount = 5

            If locationReferences(offset + 4).Name <> "ContextTarget" OrElse locationReferences(offset + 4).Type IsNot GetType(Object) Then
                Return False
            End If

            Return AddWorkingHours_Expressions_TypedDataContext2.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only twin of level 3. It exists so that the read-only chain keeps the same slot
    ''' numbering as the writable chain.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext3_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter-only access to slot 4. No expression in the read-only chain reads it.
        ''' </summary>
        Protected ReadOnly Property ContextTarget() As Object
            Get
                Return GetVariableValue(4 + locationsOffset)
            End Get
        End Property

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 5 Then
                Return False
            ElseIf validateLocationCount Then
                offset = locationReferences.Count - 5
            End If

            expectedLocationsCount = 5

            If locationReferences(offset + 4).Name <> "ContextTarget" OrElse locationReferences(offset + 4).Type IsNot GetType(Object) Then
                Return False
            End If

            Return AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Writable level 4. It adds HostName at slot 5, giving a six-slot layout. It is the base of
    ''' the two sibling branches, levels 5 and 6.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext4
        Inherits AddWorkingHours_Expressions_TypedDataContext3

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Slot 5. Expressions here do not read it, but Validate requires it.
        ''' </summary>
        Protected Property HostName() As String
            Get
                Return CType(GetVariableValue(5 + locationsOffset), String)
            End Get
            Set(value As String)
                SetVariableValue(5 + locationsOffset, value)
            End Set
        End Property

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Needs at least 6 references. With 6 the offset is 0, HostName must be last, and
        ''' ContextTarget is checked by level 3 at index 4.
        ''' </summary>
        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 6 Then
                Return False
            ElseIf validateLocationCount Then
                offset = locationReferences.Count - 6
            End If

            expectedLocationsCount = 6

            If locationReferences(offset + 5).Name <> "HostName" OrElse locationReferences(offset + 5).Type IsNot GetType(String) Then
                Return False
            End If

            Return AddWorkingHours_Expressions_TypedDataContext3.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only level 4, cached in slot 2 and used by ids 4 and 7 to read two of the workflow
    ''' arguments.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext3_ForReadOnly

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter-only view of slot 5, kept to preserve the layout.
        ''' </summary>
        Protected ReadOnly Property HostName() As String
            Get
                Return CType(GetVariableValue(5 + locationsOffset), String)
            End Get
        End Property

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree form of reading the in_CandidateID argument, which resolves to the level-1 property
        ''' at slot 1 plus the offset.
        ''' </summary>
        Friend Function __Expr4GetTree() As System.Linq.Expressions.Expression
            Dim lambdaExpression As System.Linq.Expressions.Expression(Of Func(Of String)) = Function() _
                        in_CandidateID
            Return RewriteExpressionTree(lambdaExpression)
        End Function
        <DebuggerHidden()>
        Public Function __Expr4Get() As String
            ' Reads live through the location. An unset argument gives Nothing.
            Return in_CandidateID
        End Function

        Public Function ValueType___Expr4Get() As String
            GetValueTypeValues()
            Return __Expr4Get()
        End Function

        ''' <summary>
        ''' The tree reads the field, not the location, which is why GetValueTypeValues must have
        ''' filled it before the tree's values are used.
        ''' </summary>
        Friend Function __Expr7GetTree() As System.Linq.Expressions.Expression
            Dim lambdaExpression As System.Linq.Expressions.Expression(Of Func(Of Boolean)) = Function() _
                        in_ThrowOnSaveError
            Return RewriteExpressionTree(lambdaExpression)
        End Function
        <DebuggerHidden()>
        Public Function __Expr7Get() As Boolean
            ' Returns the field copy loaded from slot 2. Calling __Expr7Get without loading first
            ' would return the last loaded value, or False on a new context.
            Return in_ThrowOnSaveError
        End Function

        ''' <summary>
        ''' Loading first makes the result reflect the argument's current value, even when the
        ''' context is reused from the cache.
        ''' </summary>
        Public Function ValueType___Expr7Get() As Boolean
            GetValueTypeValues()
            Return __Expr7Get()
        End Function

        ''' <summary>
        ''' Same six-slot rule as the writable level 4. CanExecuteExpression relies on it for ids 4
        ''' and 7.
        ''' </summary>
        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 6 Then
                Return False
            ElseIf validateLocationCount Then
                offset = locationReferences.Count - 6
            End If

            expectedLocationsCount = 6

            If locationReferences(offset + 5).Name <> "HostName" OrElse locationReferences(offset + 5).Type IsNot GetType(String) Then
                Return False
            End If

            Return AddWorkingHours_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Writable level 5. It adds an item variable typed Object at slot 6, in the branch that leads
    ''' to levels 7 and 8.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext5
        Inherits AddWorkingHours_Expressions_TypedDataContext4

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' The Object-typed item. Level 7 declares another item at slot 7 that hides this one in
        ''' its subclasses.
        ''' </summary>
        Protected Property item() As Object
            Get
                Return GetVariableValue(6 + locationsOffset)
            End Get
            Set(value As Object)
                SetVariableValue(6 + locationsOffset, value)
            End Set
        End Property

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Needs at least 7 references, the one at offset plus 6 being item typed Object.
        ''' </summary>
        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 7 Then
                Return False
            ElseIf validateLocationCount Then
                offset = locationReferences.Count - 7
            End If

            expectedLocationsCount = 7

            If locationReferences(offset + 6).Name <> "item" OrElse locationReferences(offset + 6).Type IsNot GetType(Object) Then
                Return False
            End If

            Return AddWorkingHours_Expressions_TypedDataContext4.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only twin of level 5, on the path to the read-only level 8 used by expression 6.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext5_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Hidden in levels 7 and 8 by the String-typed item. Unqualified item in expression 6
        ''' therefore never reaches this slot.
        ''' </summary>
        Protected ReadOnly Property item() As Object
            Get
                Return GetVariableValue(6 + locationsOffset)
            End Get
        End Property

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 7 Then
                Return False
            ElseIf validateLocationCount Then
                offset = locationReferences.Count - 7
            End If

            expectedLocationsCount = 7

            If locationReferences(offset + 6).Name <> "item" OrElse locationReferences(offset + 6).Type IsNot GetType(Object) Then
                Return False
            End If

            Return AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Writable level 6, a sibling of level 5 built on level 4. It adds no variables, so it accepts
    ''' exactly the six-slot layout.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext6
        Inherits AddWorkingHours_Expressions_TypedDataContext4

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Same count rule as level 4. Only the count and offset are set here, and every slot check
        ''' comes from level 4 and below.
        ''' </summary>
        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 6 Then
                Return False
            ElseIf validateLocationCount Then
                offset = locationReferences.Count - 6
            End If

            ' Set to 6 because nothing is added above level 4. A constructor of this class then
            ' gets the same offset that level 4 would.
            expectedLocationsCount = 6

            Return AddWorkingHours_Expressions_TypedDataContext4.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only level 6, cached in slot 3 and used only by expression 5.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext6_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' The lambda is typed to return IEnumerable, so the String() argument is handed out as a
        ''' plain enumerable.
        ''' </summary>
        Friend Function __Expr5GetTree() As System.Linq.Expressions.Expression
            Dim lambdaExpression As System.Linq.Expressions.Expression(Of Func(Of System.Collections.IEnumerable)) = Function() _
                        in_WorkingHours
            Return RewriteExpressionTree(lambdaExpression)
        End Function
        <DebuggerHidden()>
        Public Function __Expr5Get() As System.Collections.IEnumerable
            ' Returns the array itself. A Nothing argument gives Nothing, not an empty sequence.
            Return in_WorkingHours
        End Function

        ''' <summary>
        ''' Same load-then-read pattern. No value-type variable affects the result here.
        ''' </summary>
        Public Function ValueType___Expr5Get() As System.Collections.IEnumerable
            GetValueTypeValues()
            Return __Expr5Get()
        End Function

        ''' <summary>
        ''' Accepts the same scopes as level 4's Validate, so id 5 needs the six-slot shape.
        ''' </summary>
        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 6 Then
                Return False
            ElseIf validateLocationCount Then
                offset = locationReferences.Count - 6
            End If

            expectedLocationsCount = 6

            Return AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Writable level 7. It adds a second item, typed String, at slot 7. Inside this class and its
    ''' subclasses, the name item refers to this slot, not the Object one at slot 6.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext7
        Inherits AddWorkingHours_Expressions_TypedDataContext5

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Shadows the Object-typed item from level 5 by name. The cast to String fails at run time
        ''' if slot 7 holds anything other than a String or Nothing.
        ''' </summary>
        Protected Property item() As String
            Get
                Return CType(GetVariableValue(7 + locationsOffset), String)
            End Get
            Set(value As String)
                SetVariableValue(7 + locationsOffset, value)
            End Set
        End Property

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Needs at least 8 references. For example, with 10 references the offset is 2, so this
        ''' item must be at index 9 and the Object item at index 8.
        ''' </summary>
        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 8 Then
                Return False
            ElseIf validateLocationCount Then
                offset = locationReferences.Count - 8
            End If

            expectedLocationsCount = 8

            ' Both item checks must pass: this one wants String at offset plus 7, and level 5 then
            ' wants Object at offset plus 6.
            If locationReferences(offset + 7).Name <> "item" OrElse locationReferences(offset + 7).Type IsNot GetType(String) Then
                Return False
            End If

            Return AddWorkingHours_Expressions_TypedDataContext5.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only twin of level 7. It provides the String item that expression 6 formats.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext7_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext5_ForReadOnly

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter-only String item, read by expression 6 through TypedDataContext8_ForReadOnly.
        ''' </summary>
        Protected ReadOnly Property item() As String
            Get
                Return CType(GetVariableValue(7 + locationsOffset), String)
            End Get
        End Property

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 8 Then
                Return False
            ElseIf validateLocationCount Then
                offset = locationReferences.Count - 8
            End If

            expectedLocationsCount = 8

            If locationReferences(offset + 7).Name <> "item" OrElse locationReferences(offset + 7).Type IsNot GetType(String) Then
                Return False
            End If

            Return AddWorkingHours_Expressions_TypedDataContext5_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Writable level 8, the top of the longest branch. It adds andArgumentResolver at slot 8,
    ''' which makes nine slots in all.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext8
        Inherits AddWorkingHours_Expressions_TypedDataContext7

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Slot 8, cast to the UiPath placeholder-resolver interface on each read. The cast fails
        ''' if the slot holds an object that does not implement it.
        ''' </summary>
        Protected Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(GetVariableValue(8 + locationsOffset), UiPath.Core.Activities.IPlaceholderResolver)
            End Get
            Set(value As UiPath.Core.Activities.IPlaceholderResolver)
                SetVariableValue(8 + locationsOffset, value)
            End Set
        End Property

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Needs at least 9 references. With exactly 9, every slot from in_WorkingHours at 0 to
        ''' andArgumentResolver at 8 is checked at its own index.
        ''' </summary>
        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 9 Then
                Return False
            ElseIf validateLocationCount Then
                offset = locationReferences.Count - 9
            End If

            expectedLocationsCount = 9

            ' The type must be exactly the interface type itself. A location declared with a
            ' concrete class type is refused.
            If locationReferences(offset + 8).Name <> "andArgumentResolver" OrElse locationReferences(offset + 8).Type IsNot GetType(UiPath.Core.Activities.IPlaceholderResolver) Then
                Return False
            End If

            Return AddWorkingHours_Expressions_TypedDataContext7.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only level 8, cached in slot 4 and used only by expression 6.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext8_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext7_ForReadOnly

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter-only view of slot 8. Expression 6 does not read it, but it is part of the layout
        ''' Validate checks.
        ''' </summary>
        Protected ReadOnly Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(GetVariableValue(8 + locationsOffset), UiPath.Core.Activities.IPlaceholderResolver)
            End Get
        End Property

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' The tree formats the String item from level 7. For item "Training" the result is the
        ''' checkbox selector with value='Training'.
        ''' </summary>
        Friend Function __Expr6GetTree() As System.Linq.Expressions.Expression
            Dim lambdaExpression As System.Linq.Expressions.Expression(Of Func(Of String)) = Function() _
                        String.Format("<webctrl name='staffingActivityTypes[]' tag='INPUT' type='checkbox' value='{0}' />", item)
            Return RewriteExpressionTree(lambdaExpression)
        End Function
        <DebuggerHidden()>
        Public Function __Expr6Get() As String
            ' If item is Nothing, String.Format puts an empty string in its place, so the result
            ' contains value=''. Single quotes in item are inserted as they are.
            Return String.Format("<webctrl name='staffingActivityTypes[]' tag='INPUT' type='checkbox' value='{0}' />", item)
        End Function

        ''' <summary>
        ''' Same load-then-read pattern. Only the reference-type item affects the result.
        ''' </summary>
        Public Function ValueType___Expr6Get() As String
            GetValueTypeValues()
            Return __Expr6Get()
        End Function

        ''' <summary>
        ''' Needs the full nine-slot shape. A scope with just the six arguments and directory slots
        ''' fails here, and id 6 is not matched.
        ''' </summary>
        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 9 Then
                Return False
            ElseIf validateLocationCount Then
                offset = locationReferences.Count - 9
            End If

            expectedLocationsCount = 9

            If locationReferences(offset + 8).Name <> "andArgumentResolver" OrElse locationReferences(offset + 8).Type IsNot GetType(UiPath.Core.Activities.IPlaceholderResolver) Then
                Return False
            End If

            Return AddWorkingHours_Expressions_TypedDataContext7_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Writable level 9, a sibling built on level 2 that adds no variables. It accepts exactly the
    ''' four-slot layout of level 2 without requiring ContextTarget or later slots.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext9
        Inherits AddWorkingHours_Expressions_TypedDataContext2

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Same rule as level 2: at least 4 references, with the last 4 being the three arguments
        ''' and ____currentDirectory____.
        ''' </summary>
        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 4 Then
                Return False
            ElseIf validateLocationCount Then
                offset = locationReferences.Count - 4
            End If

            expectedLocationsCount = 4

            Return AddWorkingHours_Expressions_TypedDataContext2.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only twin of level 9, also adding nothing to the read-only level 2 it inherits.
    ''' </summary>
    <GeneratedCode("System.Activities", "4.0.0.0")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Private Class AddWorkingHours_Expressions_TypedDataContext9_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

        Public Sub New(locations As IList(Of LocationReference), activityContext As ActivityContext, computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locations As IList(Of Location), computelocationsOffset As Boolean)
            MyBase.New(locations, False)

            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(dataContextActivities As Object, activityContext As ActivityContext, compiledRoot As Activity, forImplementation As Boolean, compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Shadows Overridable Sub SetLocationsOffset(locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Sets its own expected count to 4 and leaves every slot check to read-only level 2, so it
        ''' accepts the same scopes.
        ''' </summary>
        Public Shared Shadows Function Validate(locationReferences As IList(Of LocationReference), validateLocationCount As Boolean, offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 4 Then
                Return False
            ElseIf validateLocationCount Then
                offset = locationReferences.Count - 4
            End If

            expectedLocationsCount = 4

            Return AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

End Class
