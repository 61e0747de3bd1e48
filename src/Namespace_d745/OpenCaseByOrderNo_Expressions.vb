Imports System.Activities
Imports System.Activities.XamlIntegration

''' <summary>
''' Maps each expression text of the step to a numbered compiled form and evaluates it. Ids 0 to 10
''' must mean the same expression in CanExecuteExpression, both InvokeExpression overloads,
''' GetRequiredLocations and GetExpressionTreeForExpression.
''' </summary>
Public Class OpenCaseByOrderNo_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot
    ''' <summary>
    ''' The activity this class serves. It is set once in the constructor and never replaced, and it
    ''' is passed to every data-context lookup, cache request and GetLocation call. Every cached
    ''' context is therefore tied to this one activity.
    ''' </summary>
    Private rootActivity As Activity
    ''' <summary>
    ''' Typed Object because this class only hands it back to GetCompiledDataContextCacheHelper and
    ''' never inspects it. It stays Nothing until the first InvokeExpression call that has an
    ''' activity context. The other InvokeExpression overload and GetExpressionTreeForExpression
    ''' never read or fill it.
    ''' </summary>
    Private dataContextActivities As Object
    ''' <summary>
    ''' Always True here. It is passed to every data-context lookup, so those lookups work over the
    ''' activity's implementation.
    ''' </summary>
    Private forImplementation As Boolean = True

    ''' <summary>
    ''' Takes the activity whose expressions this class evaluates. The constructor does no lookups;
    ''' the data-context activities are fetched later, on first use in InvokeExpression.
    ''' </summary>
    Public Sub New(ByVal rootActivity As Activity)
        ' The root activity is required because every data-context lookup and every cache request
        ' is made against it.
        If rootActivity Is Nothing Then
            ' Failing here reports a missing activity by parameter name when the object is built,
            ' instead of on the first expression call.
            Throw New ArgumentNullException("rootActivity")
        End If
        Me.rootActivity = rootActivity
    End Sub

    ''' <summary>
    ''' Returns the fixed text "VB". It does not depend on the root activity or on any expression
    ''' id.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>
    <System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function GetLanguage() As String Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetLanguage
        Return "VB"
    End Function

    ''' <summary>
    ''' Entry point for expressions that run inside an activity context. It takes an id handed out
    ''' by CanExecuteExpression, gets the cache array for the activity, builds the typed context in
    ''' its fixed slot on first use, and calls that context's ValueType_ wrapper. Ids 2, 7 and 9
    ''' return a Location, and every other known id returns the value itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>
    <System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' The data-context activities are looked up once per instance of this class, then reused
        ' by every later call.
        If (Me.dataContextActivities Is Nothing) Then
            ' The lookup goes through the TypedDataContext0_ForReadOnly helper. Every helper
            ' forwards to the same CompiledDataContext.GetDataContextActivities call, so the
            ' choice of class does not change the result.
            Me.dataContextActivities = OpenCaseByOrderNo_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(rootActivity, forImplementation)
        End If

        ' Every branch follows the same three steps: get the cache array, create the context in
        ' its fixed slot if that slot is empty, then cast and evaluate. Ids 0, 1, 3, 5, 6 and 10
        ' all use slot 0, so within one cache array they share a single context object once any of
        ' them has run.
        If expressionId = 0 Then
            ' The cache array has 5 slots, one per context class used here: 0
            ' TypedDataContext2_ForReadOnly, 1 TypedDataContext2, 2 TypedDataContext3_ForReadOnly,
            ' 3 TypedDataContext6_ForReadOnly, 4 TypedDataContext6. A slot must always hold the
            ' same class or the DirectCast below fails. A new context class needs a new slot and a
            ' larger count in every one of these calls.
            Dim compiledDataContextCarrier As CompiledDataContext() = OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            ' While the slot stays filled, later calls reuse the context built here even if they
            ' pass another locations list. That context keeps the offset it computed when it was
            ' first built.
            If compiledDataContextCarrier(0) Is Nothing Then
                ' True makes the constructor compute the offset from the location count and from
                ' the Shared expected count that the last TypedDataContext2_ForReadOnly.Validate
                ' call recorded.
                compiledDataContextCarrier(0) = New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' The ValueType_ wrapper is called rather than __Expr0Get so that cached value-type
            ' values are refreshed first.
            Return DirectCast(compiledDataContextCarrier(0), OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr0Get()
        ElseIf expressionId = 1 Then
            ' Uses the same slot-0 context as id 0; only the expression method that is called
            ' differs.
            Dim compiledDataContextCarrier As CompiledDataContext() = OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If compiledDataContextCarrier(0) Is Nothing Then
                compiledDataContextCarrier(0) = New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' Returns the folder of the file that the named type was loaded from. See __Expr1Get
            ' for the case where the type name does not resolve.
            Return DirectCast(compiledDataContextCarrier(0), OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr1Get()
        ElseIf expressionId = 2 Then
            ' Slot 1 holds the writable TypedDataContext2 and is kept apart from the read-only
            ' class in slot 0. This way the cast in each branch always finds the class it expects.
            Dim compiledDataContextCarrier As CompiledDataContext() = OpenCaseByOrderNo_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If compiledDataContextCarrier(1) Is Nothing Then
                compiledDataContextCarrier(1) = New OpenCaseByOrderNo_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            ' The delegates bound below capture this exact context object. The returned Location
            ' therefore keeps reading and writing through it after this method returns.
            Dim dataContext = DirectCast(compiledDataContextCarrier(1), OpenCaseByOrderNo_Expressions_TypedDataContext2)
            ' Reference expressions return a Location that wraps the getter and the setter, so the
            ' workflow can assign through it. All other ids return the value itself.
            Return dataContext.GetLocation(Of String)(New Func(Of String)(AddressOf dataContext.ValueType___Expr2Get), New Action(Of String)(AddressOf dataContext.ValueType___Expr2Set), expressionId, rootActivity, activityContext)
        ElseIf expressionId = 3 Then
            ' Id 3 returns fixed text and reads no variable. It still goes through the slot-0
            ' context, so GetValueTypeValues runs for it as for every other id.
            Dim compiledDataContextCarrier As CompiledDataContext() = OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If compiledDataContextCarrier(0) Is Nothing Then
                compiledDataContextCarrier(0) = New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Return DirectCast(compiledDataContextCarrier(0), OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr3Get()
        ElseIf expressionId = 4 Then
            ' Slot 2 is the only slot that holds TypedDataContext3_ForReadOnly. Id 4 reads
            ' in_OrderNo, and only this class validated the three trailing locations in_OrderNo,
            ' ____currentDirectory____ and ContextTarget.
            Dim compiledDataContextCarrier As CompiledDataContext() = OpenCaseByOrderNo_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If compiledDataContextCarrier(2) Is Nothing Then
                compiledDataContextCarrier(2) = New OpenCaseByOrderNo_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
            End If
            ' The result is an Object holding the joined text, for example "Opening A-17" for an
            ' order number of "A-17".
            Return DirectCast(compiledDataContextCarrier(2), OpenCaseByOrderNo_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr4Get()
        ElseIf expressionId = 5 Then
            ' Uses slot 0 again. Id 5 is the constant closing text and reads no variable.
            Dim compiledDataContextCarrier As CompiledDataContext() = OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If compiledDataContextCarrier(0) Is Nothing Then
                compiledDataContextCarrier(0) = New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Return DirectCast(compiledDataContextCarrier(0), OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr5Get()
        ElseIf expressionId = 6 Then
            ' Id 6 reads the ____currentDirectory____ variable through the slot-0 context. The
            ' offset that context computed decides which location entry that is.
            Dim compiledDataContextCarrier As CompiledDataContext() = OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If compiledDataContextCarrier(0) Is Nothing Then
                compiledDataContextCarrier(0) = New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Return DirectCast(compiledDataContextCarrier(0), OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr6Get()
        ElseIf expressionId = 7 Then
            ' Same class and slot as id 2, so ids 2 and 7 share one writable context object per
            ' cache array.
            Dim compiledDataContextCarrier As CompiledDataContext() = OpenCaseByOrderNo_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If compiledDataContextCarrier(1) Is Nothing Then
                compiledDataContextCarrier(1) = New OpenCaseByOrderNo_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            ' The cast must name TypedDataContext2 because the AddressOf expressions below bind to
            ' methods declared on that class.
            Dim dataContext = DirectCast(compiledDataContextCarrier(1), OpenCaseByOrderNo_Expressions_TypedDataContext2)
            ' As for id 2, this Location wraps the getter and setter of
            ' Environment.CurrentDirectory. Assigning through it changes the directory of the
            ' whole process.
            Return dataContext.GetLocation(Of String)(New Func(Of String)(AddressOf dataContext.ValueType___Expr7Get), New Action(Of String)(AddressOf dataContext.ValueType___Expr7Set), expressionId, rootActivity, activityContext)
        ElseIf expressionId = 8 Then
            ' Slot 3 holds TypedDataContext6_ForReadOnly. It checks the same two trailing
            ' locations as the slot-0 class, but it is a separate class, so it needs its own slot
            ' for the DirectCast to succeed.
            Dim compiledDataContextCarrier As CompiledDataContext() = OpenCaseByOrderNo_Expressions_TypedDataContext6_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If compiledDataContextCarrier(3) Is Nothing Then
                compiledDataContextCarrier(3) = New OpenCaseByOrderNo_Expressions_TypedDataContext6_ForReadOnly(locations, activityContext, true)
            End If
            Return DirectCast(compiledDataContextCarrier(3), OpenCaseByOrderNo_Expressions_TypedDataContext6_ForReadOnly).ValueType___Expr8Get()
        ElseIf expressionId = 9 Then
            ' Slot 4, the last of the five, holds the writable TypedDataContext6, which has its
            ' own getter and setter pair for id 9.
            Dim compiledDataContextCarrier As CompiledDataContext() = OpenCaseByOrderNo_Expressions_TypedDataContext6.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If compiledDataContextCarrier(4) Is Nothing Then
                compiledDataContextCarrier(4) = New OpenCaseByOrderNo_Expressions_TypedDataContext6(locations, activityContext, true)
            End If
            Dim dataContext = DirectCast(compiledDataContextCarrier(4), OpenCaseByOrderNo_Expressions_TypedDataContext6)
            ' Returns a Location over Environment.CurrentDirectory, built from this slot-4 context
            ' the same way ids 2 and 7 are built.
            Return dataContext.GetLocation(Of String)(New Func(Of String)(AddressOf dataContext.ValueType___Expr9Get), New Action(Of String)(AddressOf dataContext.ValueType___Expr9Set), expressionId, rootActivity, activityContext)
        ElseIf expressionId = 10 Then
            ' Id 10 evaluates to the Boolean True through the slot-0 context.
            Dim compiledDataContextCarrier As CompiledDataContext() = OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, rootActivity, forImplementation, 5)
            If compiledDataContextCarrier(0) Is Nothing Then
                compiledDataContextCarrier(0) = New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' The Boolean is boxed into the Object return value.
            Return DirectCast(compiledDataContextCarrier(0), OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr10Get()
        End If

        ' Unknown ids return Nothing rather than throwing.
        Return Nothing
    End Function

    ''' <summary>
    ''' Evaluates an expression from Location values that are already resolved, with no activity
    ''' context. Nothing is cached: each call builds a new context, so GetValueTypeValues and the
    ''' offset computation run again every time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>
    <System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location)) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' Unlike the other overload, this path never fetches the data-context activities or a
        ' cache array. It only needs the locations list.
        If expressionId = 0 Then
            ' This overload builds a new context on every call and caches nothing. The offset is
            ' still derived from the count of the passed locations.
            Dim dataContext = New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            ' The offset is locations.Count minus the expected count that
            ' TypedDataContext2_ForReadOnly.Validate last recorded. This method never calls
            ' Validate, so an earlier Validate call for that class is a precondition. For example,
            ' 2 locations and a recorded count of 2 give an offset of 0.
            Return dataContext.ValueType___Expr0Get()
        ElseIf expressionId = 1 Then
            Dim dataContext = New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr1Get()
        ElseIf expressionId = 2 Then
            ' A writable context is needed because id 2 is a reference expression. A read-only
            ' context has no setter to bind.
            Dim dataContext = New OpenCaseByOrderNo_Expressions_TypedDataContext2(locations, true)
            ' Without an activity context, GetLocation gets only the getter and the setter.
            Return dataContext.GetLocation(Of String)(New Func(Of String)(AddressOf dataContext.ValueType___Expr2Get), New Action(Of String)(AddressOf dataContext.ValueType___Expr2Set))
        ElseIf expressionId = 3 Then
            Dim dataContext = New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr3Get()
        ElseIf expressionId = 4 Then
            ' This class expects three locations. If only 2 are passed after Validate recorded 3,
            ' the offset is 2 - 3 = -1, and in_OrderNo then reads index -1.
            Dim dataContext = New OpenCaseByOrderNo_Expressions_TypedDataContext3_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr4Get()
        ElseIf expressionId = 5 Then
            Dim dataContext = New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr5Get()
        ElseIf expressionId = 6 Then
            Dim dataContext = New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr6Get()
        ElseIf expressionId = 7 Then
            Dim dataContext = New OpenCaseByOrderNo_Expressions_TypedDataContext2(locations, true)
            ' Same reference shape as id 2, with the getter and setter taken from this newly built
            ' context.
            Return dataContext.GetLocation(Of String)(New Func(Of String)(AddressOf dataContext.ValueType___Expr7Get), New Action(Of String)(AddressOf dataContext.ValueType___Expr7Set))
        ElseIf expressionId = 8 Then
            ' A read-only TypedDataContext6 context is enough because id 8 only reads the
            ' ____currentDirectory____ variable.
            Dim dataContext = New OpenCaseByOrderNo_Expressions_TypedDataContext6_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr8Get()
        ElseIf expressionId = 9 Then
            ' The writable TypedDataContext6 is needed here for the setter delegate of id 9.
            Dim dataContext = New OpenCaseByOrderNo_Expressions_TypedDataContext6(locations, true)
            Return dataContext.GetLocation(Of String)(New Func(Of String)(AddressOf dataContext.ValueType___Expr9Get), New Action(Of String)(AddressOf dataContext.ValueType___Expr9Set))
        ElseIf expressionId = 10 Then
            ' Constant True. The new context is built only so the wrapper's GetValueTypeValues
            ' call has an object to run on.
            Dim dataContext = New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr10Get()
        End If

        ' Unknown ids return Nothing rather than throwing.
        Return Nothing
    End Function

    ''' <summary>
    ''' Maps an expression text, its kind and the visible locations to an id. isReference separates
    ''' the value and reference forms of the same text: "System.Environment.CurrentDirectory" gives
    ''' id 0 as a value and id 2 as a reference, provided the locations validate. A True result also
    ''' leaves the chosen class's Shared expected count set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>
    <System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function CanExecuteExpression(ByVal expressionText As String, ByVal isReference As Boolean, ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByRef expressionId As Integer) As Boolean Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.CanExecuteExpression
        ' Branches are tested in order and the first match wins. Validate checks the names and
        ' types of the visible locations, and it also sets the Shared expected count that the
        ' matching class's constructor later reads. Text comparison is exact and case-sensitive,
        ' so any change of spacing or spelling in the workflow expression falls through to -1.
        If (Not isReference AndAlso expressionText = "System.Environment.CurrentDirectory" AndAlso OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            ' Even ids whose body ignores variables are matched only if Validate passes. The text
            ' alone is not enough: the last two locations must be in_OrderNo and
            ' ____currentDirectory____, both typed String.
            expressionId = 0

            ' expressionId is ByRef. A caller should read it only together with this True result.
            Return True
        ElseIf (Not isReference AndAlso expressionText = "new System.IO.FileInfo(System.Type.GetType(""QuabeDex.OpenCaseByOrderNo, ElvoTix.Activities"").Assembly.Location).Directory.FullName" AndAlso OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            ' The doubled quotes in the test above are VB escapes. The compared workflow text
            ' therefore holds the type name between ordinary double quotes.
            expressionId = 1

            Return True
        ElseIf (isReference AndAlso expressionText = "System.Environment.CurrentDirectory" AndAlso OpenCaseByOrderNo_Expressions_TypedDataContext2.Validate(locations, true, 0)) Then
            ' This reference form is validated against the writable TypedDataContext2 because the
            ' Location that id 2 returns needs a setter.
            expressionId = 2

            Return True
        ElseIf (Not isReference AndAlso expressionText = """Start - ElvoTix_OpenCaseByOrderNo""" AndAlso OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            ' The compared text includes its own quote marks. It matches the workflow's string
            ' literal, not bare words.
            expressionId = 3

            Return True
        ElseIf (Not isReference AndAlso expressionText = """Opening ""+in_OrderNo" AndAlso OpenCaseByOrderNo_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0)) Then
            ' Only this id is checked with TypedDataContext3_ForReadOnly, which needs three
            ' trailing locations ending in ContextTarget typed Object. The same text with only two
            ' visible locations does not match.
            expressionId = 4

            Return True
        ElseIf (Not isReference AndAlso expressionText = """End - ElvoTix_OpenCaseByOrderNo""" AndAlso OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            ' Like id 3, a quoted literal checked against the two-location read-only context.
            expressionId = 5

            Return True
        ElseIf (Not isReference AndAlso expressionText = "____currentDirectory____" AndAlso OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            ' As a value, ____currentDirectory____ reads the workflow variable of that name, not
            ' Environment.CurrentDirectory.
            expressionId = 6

            Return True
        ElseIf (isReference AndAlso expressionText = "System.Environment.CurrentDirectory" AndAlso OpenCaseByOrderNo_Expressions_TypedDataContext2.Validate(locations, true, 0)) Then
            expressionId = 7

            Return True
        ElseIf (Not isReference AndAlso expressionText = "____currentDirectory____" AndAlso OpenCaseByOrderNo_Expressions_TypedDataContext6_ForReadOnly.Validate(locations, true, 0)) Then
            expressionId = 8

            Return True
        ElseIf (isReference AndAlso expressionText = "System.Environment.CurrentDirectory" AndAlso OpenCaseByOrderNo_Expressions_TypedDataContext6.Validate(locations, true, 0)) Then
            expressionId = 9

            Return True
        ElseIf (Not isReference AndAlso expressionText = "__QuabeDex.OpenCaseByOrderNo__.CompilationFlags.EnableCurrentDirectoryWrapper" AndAlso OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            ' Matches a flag text and maps it to a compiled constant True. At run time the text is
            ' not evaluated as a member access.
            expressionId = 10

            Return True
        End If

        ' -1 together with False means no compiled form matched this text, kind and set of
        ' locations.
        expressionId = -1
        Return False
    End Function

    ''' <summary>
    ''' Returns the names of the workflow variables that an id's compiled body reads. A new list is
    ''' built on every call, so changing the returned list does not affect later calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>
    <System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function GetRequiredLocations(ByVal expressionId As Integer) As Global.System.Collections.Generic.IList(Of String) Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetRequiredLocations
        Dim list = New Global.System.Collections.Generic.List(Of String)()

        ' Only ids 4, 6 and 8 read workflow variables. Every other id returns an empty list.
        If expressionId = 4 Then
            ' Id 4 lists only in_OrderNo, even though its Validate also requires
            ' ____currentDirectory____ and ContextTarget. The list follows what the body reads,
            ' not what Validate checks.
            list.Add("in_OrderNo")
        End If
        If expressionId = 6 Then
            ' Ids 6 and 8 both read this one variable, so they report the same single name.
            list.Add("____currentDirectory____")
        End If
        If expressionId = 8 Then
            list.Add("____currentDirectory____")
        End If

        ' Unknown ids, including the -1 that CanExecuteExpression sets on failure, pass every test
        ' and get an empty list.
        Return list
    End Function

    ''' <summary>
    ''' Returns the expression as a LINQ tree instead of running it. Each call builds a temporary
    ''' context from the LocationReferences only, with no activity context, cache or location
    ''' values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>
    <System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function GetExpressionTreeForExpression(ByVal expressionId As Integer, ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference)) As System.Linq.Expressions.Expression Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetExpressionTreeForExpression
        If expressionId = 0 Then
            ' The tree form uses the constructor that takes no offset. The returned tree is the
            ' lambda after RewriteExpressionTree.
            Return (New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr0GetTree()
        ElseIf expressionId = 1 Then
            ' No offset is set on this path, so every level's locationsOffset keeps its default of
            ' 0. A tree that mentions a property refers to it through that zero-offset context.
            Return (New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr1GetTree()
        ElseIf expressionId = 2 Then
            ' Even for a reference id, only the getter lambda is turned into a tree; no setter
            ' tree is built.
            Return (New OpenCaseByOrderNo_Expressions_TypedDataContext2(locationReferences)).__Expr2GetTree()
        ElseIf expressionId = 3 Then
            Return (New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr3GetTree()
        ElseIf expressionId = 4 Then
            ' Id 4's tree is Function() "Opening " + in_OrderNo. It refers to the in_OrderNo
            ' property of this context, not to a value captured now.
            Return (New OpenCaseByOrderNo_Expressions_TypedDataContext3_ForReadOnly(locationReferences)).__Expr4GetTree()
        ElseIf expressionId = 5 Then
            Return (New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr5GetTree()
        ElseIf expressionId = 6 Then
            ' The tree refers to the ____currentDirectory____ property, so the variable is read
            ' only when the tree is compiled and run.
            Return (New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr6GetTree()
        ElseIf expressionId = 7 Then
            Return (New OpenCaseByOrderNo_Expressions_TypedDataContext2(locationReferences)).__Expr7GetTree()
        ElseIf expressionId = 8 Then
            ' Same shape as the tree for id 6, built on the TypedDataContext6_ForReadOnly class.
            Return (New OpenCaseByOrderNo_Expressions_TypedDataContext6_ForReadOnly(locationReferences)).__Expr8GetTree()
        ElseIf expressionId = 9 Then
            ' Like id 2, this returns only the getter lambda over Environment.CurrentDirectory.
            Return (New OpenCaseByOrderNo_Expressions_TypedDataContext6(locationReferences)).__Expr9GetTree()
        ElseIf expressionId = 10 Then
            ' The tree is Function() True, typed Func(Of Boolean).
            Return (New OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr10GetTree()
        End If

        ' Unknown ids return Nothing rather than throwing.
        Return Nothing
    End Function

    ''' <summary>
    ''' Root of the writable data-context chain. It declares no variables, and each derived class
    ''' adds one variable at the next index.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class OpenCaseByOrderNo_Expressions_TypedDataContext0
    	Inherits System.Activities.XamlIntegration.CompiledDataContext
        ''' <summary>
        ''' Defaults to 0 until SetLocationsOffset runs. No property in this root class reads it.
        ''' </summary>
        Private locationsOffset As Integer
        ''' <summary>
        ''' Only this class's Validate writes it, and it always writes 0.
        ''' </summary>
        Private Shared expectedLocationsCount as Integer

        ''' <summary>
        ''' The constructor used when an activity context exists. Every derived class calls it with
        ''' False, so the offset is set only by the most derived constructor.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)

            If computelocationsOffset Then
                ' In this class the expected count is 0, so the offset equals the full location
                ' count. Derived classes pass False here and set the offset themselves.
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        ''' <summary>
        ''' The constructor for resolved Location lists, reached from the InvokeExpression overload
        ''' that has no activity context.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        ''' <summary>
        ''' The tree-only constructor. It sets no offset, so locationsOffset stays 0.
        ''' </summary>
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activity, ByVal forImplementation As Boolean) As Object
            Return System.Activities.XamlIntegration.CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' The last link of the MyBase chain. Each derived SetLocationsOffset stores its own copy
        ''' and then calls MyBase, so one call from the most derived constructor fills every level
        ''' down to this one.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub

        ''' <summary>
        ''' End of the Validate chain. There is no name to check at this level, so it only records
        ''' an expected count of 0.
        ''' </summary>
        Shared Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 0 Then
                Return False
            End If

            expectedLocationsCount = 0

            ' Returning True here lets the whole chain succeed, but only after every derived level
            ' has passed its own name check.
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Read-only root of the chain, matching the writable root above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class OpenCaseByOrderNo_Expressions_TypedDataContext0_ForReadOnly
    	Inherits System.Activities.XamlIntegration.CompiledDataContext
        ''' <summary>
        ''' Private to this read-only root. The value reaches it only through the SetLocationsOffset
        ''' chain.
        ''' </summary>
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount as Integer

        ''' <summary>
        ''' Mirrors the writable root's constructor. Derived read-only classes always pass False, so
        ''' this class never computes an offset for them.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' This is the helper InvokeExpression uses to fetch the data-context activities once per
        ''' instance of the outer class.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activity, ByVal forImplementation As Boolean) As Object
            Return System.Activities.XamlIntegration.CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' The end of the read-only SetLocationsOffset chain, matching the writable root.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub

        ''' <summary>
        ''' Same behaviour as TypedDataContext0.Validate: no name check, and it records 0 in this
        ''' read-only class's own Shared count.
        ''' </summary>
        Shared Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 0 Then
                Return False
            End If

            expectedLocationsCount = 0

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Adds in_OrderNo as a String at index 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class OpenCaseByOrderNo_Expressions_TypedDataContext1
    	Inherits OpenCaseByOrderNo_Expressions_TypedDataContext0
        ''' <summary>
        ''' Private, so derived levels cannot see it. A derived class's offset reaches it only
        ''' through SetLocationsOffset.
        ''' </summary>
        Private locationsOffset As Integer
        ''' <summary>
        ''' Validate sets this to 1. Constructors of this class read it only when TypedDataContext1
        ''' is the class being built.
        ''' </summary>
        Private Shared expectedLocationsCount as Integer

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            ' False stops the base constructor from computing an offset from its own, smaller
            ' expected count. The offset computed by the most derived class reaches the base
            ' through SetLocationsOffset instead.
            MyBase.New(locations, activityContext, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Writable property. The setter writes into the same location index, 0 plus this level's
        ''' offset, that the getter reads.
        ''' </summary>
        Protected Property in_OrderNo() As String
            Get
                ' Index 0 plus the offset: in_OrderNo is the first of the locations this chain
                ' expects.
                Return CType(Me.GetVariableValue((0 + Me.locationsOffset)),String)
            End Get
            Set
                Me.SetVariableValue((0 + Me.locationsOffset), value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Every level keeps its own private locationsOffset that hides the base one. The value is
        ''' stored here and then handed down. Without the MyBase call, base-level properties such as
        ''' in_OrderNo would keep reading with an offset of 0.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' At least one reference is needed for in_OrderNo. When a derived class calls this
            ' method, validateLocationCount is False and this count check is skipped.
            If validateLocationCount AndAlso locationReferences.Count < 1 Then
                Return False
            End If

            If validateLocationCount Then
                ' The checked names are taken from the end of the list. With 4 references the
                ' offset is 3, so in_OrderNo must be entry 3, and anything in front of it is
                ' ignored.
                offset = locationReferences.Count - 1
            End If

            expectedLocationsCount = 1

            ' Name and type must both match exactly. A location named in_OrderNo but typed Object
            ' is rejected.
            If locationReferences((offset + 0)).Name <> "in_OrderNo" OrElse locationReferences((offset + 0)).Type <> GetType(String) Then
                Return False
            End If

            ' False makes the base level reuse this offset instead of recomputing it from its own
            ' smaller count.
            Return OpenCaseByOrderNo_Expressions_TypedDataContext0.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only counterpart: in_OrderNo can be read but not set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class OpenCaseByOrderNo_Expressions_TypedDataContext1_ForReadOnly
    	Inherits OpenCaseByOrderNo_Expressions_TypedDataContext0_ForReadOnly
        ''' <summary>
        ''' This read-only level keeps its own offset, which its in_OrderNo getter reads. The most
        ''' derived constructor supplies it through SetLocationsOffset.
        ''' </summary>
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount as Integer

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter only, so expressions compiled against the read-only chain cannot assign
        ''' in_OrderNo.
        ''' </summary>
        Protected ReadOnly Property in_OrderNo() As String
            Get
                Return CType(Me.GetVariableValue((0 + Me.locationsOffset)),String)
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Stores this read-only level's offset, then passes it to the read-only root.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Same checks as TypedDataContext1.Validate: in_OrderNo typed String at the offset, then
        ''' the read-only root.
        ''' </summary>
        Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 1 Then
                Return False
            End If

            If validateLocationCount Then
                offset = locationReferences.Count - 1
            End If

            expectedLocationsCount = 1

            If locationReferences((offset + 0)).Name <> "in_OrderNo" OrElse locationReferences((offset + 0)).Type <> GetType(String) Then
                Return False
            End If

            ' Continues down the read-only chain only; it never calls into the writable classes.
            Return OpenCaseByOrderNo_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Writable context that adds ____currentDirectory____ at index 1, after in_OrderNo. It also
    ''' holds the reference forms for ids 2 and 7, whose setters assign
    ''' Environment.CurrentDirectory.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class OpenCaseByOrderNo_Expressions_TypedDataContext2
    	Inherits OpenCaseByOrderNo_Expressions_TypedDataContext1
        ''' <summary>
        ''' Filled by this class's SetLocationsOffset. The ____currentDirectory____ property reads
        ''' it, and the same value is passed down, so in_OrderNo uses it too.
        ''' </summary>
        Private locationsOffset As Integer
        ''' <summary>
        ''' expectedLocationsCount is Shared and only Validate assigns it, while the constructors
        ''' read it. Validate for this same class must run before a context is built with
        ''' computelocationsOffset True. Otherwise the value is still 0 and the offset becomes the
        ''' whole location count, so every property reads past the variables it expects.
        ''' </summary>
        Private Shared expectedLocationsCount as Integer

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)

            If computelocationsOffset Then
                ' The variables this class needs sit at the tail of the visible locations, so the
                ' offset is the count minus the expected count. Example: 5 visible locations and
                ' an expected count of 2 give an offset of 3, so ____currentDirectory____ (index
                ' 1) reads entry 4 and in_OrderNo (index 0) reads entry 3.
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        ''' <summary>
        ''' The same offset rule for resolved Location lists. With 3 locations and an expected count
        ''' of 2, the offset is 1, so in_OrderNo is entry 1 and ____currentDirectory____ is entry 2.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' The writable form of the variable. The setter stores into the same index, 1 plus the
        ''' offset, that the getter reads.
        ''' </summary>
        Protected Property ____currentDirectory____() As String
            Get
                ' Index 1 must stay right after in_OrderNo at index 0, or Validate and the
                ' property no longer agree.
                Return CType(Me.GetVariableValue((1 + Me.locationsOffset)),String)
            End Get
            Set
                Me.SetVariableValue((1 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' InvokeExpression calls this for ids 2 and 7. Like every helper, it forwards to the
        ''' framework cache with the slot count it is given.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Stores this level's offset, then passes it to TypedDataContext1 and on to the root.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Builds the lambda as a tree instead of compiling it, and returns the base class's
        ''' rewritten form.
        ''' </summary>
        Friend Function __Expr2GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function() System.Environment.CurrentDirectory

            Return MyBase.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr2Get() As String
            ' Reads the live process directory on each call, so two calls can return different
            ' paths if the directory changed in between.
            Return System.Environment.CurrentDirectory
        End Function

        Public Function ValueType___Expr2Get() As String
        	' GetValueTypeValues refreshes cached value-type variables before the expression body
        	' reads them.
        	Me.GetValueTypeValues()
            Return __Expr2Get()
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr2Set(ByVal value As String)
            ' Environment.CurrentDirectory belongs to the whole process, so this assignment
            ' affects every thread and workflow running in it. A path that does not exist throws
            ' DirectoryNotFoundException, an empty string throws ArgumentException and Nothing
            ' throws ArgumentNullException.
            System.Environment.CurrentDirectory = value
        End Sub

        Public Sub ValueType___Expr2Set(ByVal value As String)
            ' The cached value-type values are refreshed first, the assignment runs, and then
            ' SetValueTypeValues writes the cached values back. Dropping the last call would lose
            ' such changes.
            Me.GetValueTypeValues()
            __Expr2Set(value)
        	Me.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Same lambda as the tree for id 2, built for the separate id 7.
        ''' </summary>
        Friend Function __Expr7GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function() System.Environment.CurrentDirectory

            Return MyBase.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr7Get() As String
            ' Reads the live process directory, the same as __Expr2Get.
            Return System.Environment.CurrentDirectory
        End Function

        Public Function ValueType___Expr7Get() As String
        	Me.GetValueTypeValues()
            Return __Expr7Get()
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr7Set(ByVal value As String)
            ' Same process-wide effect and the same exceptions as __Expr2Set.
            System.Environment.CurrentDirectory = value
        End Sub

        Public Sub ValueType___Expr7Set(ByVal value As String)
            Me.GetValueTypeValues()
            __Expr7Set(value)
        	Me.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Checks only its own name at offset + 1, then lets TypedDataContext1 check in_OrderNo at
        ''' offset + 0 with the same offset.
        ''' </summary>
        Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 2 Then
                Return False
            End If

            If validateLocationCount Then
                ' Example: with 2 references the offset is 0, so ____currentDirectory____ must be
                ' entry 1 and in_OrderNo entry 0. One extra leading reference shifts both of them
                ' up by one.
                offset = locationReferences.Count - 2
            End If

            ' Recorded before the name check, so the count is set even when Validate then returns
            ' False.
            expectedLocationsCount = 2

            ' Both the name and the exact type must match. A String-typed reference with another
            ' name fails here, and so does the right name typed Object.
            If locationReferences((offset + 1)).Name <> "____currentDirectory____" OrElse locationReferences((offset + 1)).Type <> GetType(String) Then
                Return False
            End If

            Return OpenCaseByOrderNo_Expressions_TypedDataContext1.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only context used for the value expressions 0, 1, 3, 5 and 6. Its properties have
    ''' getters only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly
    	Inherits OpenCaseByOrderNo_Expressions_TypedDataContext1_ForReadOnly
        ''' <summary>
        ''' Read by this class's ____currentDirectory____ getter, and passed down so the inherited
        ''' in_OrderNo getter uses the same offset.
        ''' </summary>
        Private locationsOffset As Integer
        ''' <summary>
        ''' Same rule as in the writable class: Validate must run first, or this count is still 0
        ''' when a constructor reads it.
        ''' </summary>
        Private Shared expectedLocationsCount as Integer

        ''' <summary>
        ''' The read-only context in slot 0, also built by the overload without an activity context,
        ''' for ids 0, 1, 3, 5, 6 and 10.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter only. Id 6 reads the variable through this property.
        ''' </summary>
        Protected ReadOnly Property ____currentDirectory____() As String
            Get
                Return CType(Me.GetVariableValue((1 + Me.locationsOffset)),String)
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Stores this level's offset, then hands it down the read-only chain.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Friend Function __Expr0GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function() System.Environment.CurrentDirectory

            Return MyBase.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr0Get() As String
            ' Reads Environment.CurrentDirectory when called, not the ____currentDirectory____
            ' variable. The two can hold different paths.
            Return System.Environment.CurrentDirectory
        End Function

        Public Function ValueType___Expr0Get() As String
        	Me.GetValueTypeValues()
            Return __Expr0Get()
        End Function

        Friend Function __Expr1GetTree() As System.Linq.Expressions.Expression
            ' The tree keeps the Type.GetType call together with its string argument. That call
            ' runs only if a caller compiles and runs the tree.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function() New System.IO.FileInfo(System.Type.GetType("QuabeDex.OpenCaseByOrderNo, ElvoTix.Activities").Assembly.Location).Directory.FullName

            Return MyBase.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr1Get() As String
            ' Type.GetType returns Nothing when the assembly-qualified name cannot be resolved,
            ' and the .Assembly access then throws NullReferenceException. The result is the
            ' folder of the loaded assembly file: a Location ending in \bin\Lib.dll gives the path
            ' ending in \bin.
            Return New System.IO.FileInfo(System.Type.GetType("QuabeDex.OpenCaseByOrderNo, ElvoTix.Activities").Assembly.Location).Directory.FullName
        End Function

        Public Function ValueType___Expr1Get() As String
        	Me.GetValueTypeValues()
            Return __Expr1Get()
        End Function

        Friend Function __Expr3GetTree() As System.Linq.Expressions.Expression
            ' The lambda is typed Func(Of Object), so the string constant appears in the tree as
            ' an Object result.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of Object)) = Function() "Start - ElvoTix_OpenCaseByOrderNo"

            Return MyBase.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr3Get() As Object
            ' Always the same constant; no location is read.
            Return "Start - ElvoTix_OpenCaseByOrderNo"
        End Function

        Public Function ValueType___Expr3Get() As Object
        	Me.GetValueTypeValues()
            Return __Expr3Get()
        End Function

        Friend Function __Expr5GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of Object)) = Function() "End - ElvoTix_OpenCaseByOrderNo"

            Return MyBase.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr5Get() As Object
            ' Always the same constant, the closing counterpart of id 3.
            Return "End - ElvoTix_OpenCaseByOrderNo"
        End Function

        Public Function ValueType___Expr5Get() As Object
        	Me.GetValueTypeValues()
            Return __Expr5Get()
        End Function

        Friend Function __Expr6GetTree() As System.Linq.Expressions.Expression
            ' The tree refers to the property, so it reads the variable's value at the time the
            ' tree runs.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function() ____currentDirectory____

            Return MyBase.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr6Get() As String
            ' Returns the value held in the workflow variable, not the live process directory.
            Return ____currentDirectory____
        End Function

        Public Function ValueType___Expr6Get() As String
        	Me.GetValueTypeValues()
            Return __Expr6Get()
        End Function

        Friend Function __Expr10GetTree() As System.Linq.Expressions.Expression
            ' The tree is a constant True, with no variables or calls.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of Boolean)) = Function() True

            Return MyBase.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr10Get() As Boolean
            Return True
        End Function

        Public Function ValueType___Expr10Get() As Boolean
        	Me.GetValueTypeValues()
            Return __Expr10Get()
        End Function

        ''' <summary>
        ''' Same checks as TypedDataContext2.Validate, but it records the count in this read-only
        ''' class's own Shared field, which is the one this class's constructors read.
        ''' </summary>
        Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 2 Then
                Return False
            End If

            If validateLocationCount Then
                offset = locationReferences.Count - 2
            End If

            expectedLocationsCount = 2

            If locationReferences((offset + 1)).Name <> "____currentDirectory____" OrElse locationReferences((offset + 1)).Type <> GetType(String) Then
                Return False
            End If

            Return OpenCaseByOrderNo_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Adds ContextTarget, typed Object, at index 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class OpenCaseByOrderNo_Expressions_TypedDataContext3
    	Inherits OpenCaseByOrderNo_Expressions_TypedDataContext2
        ''' <summary>
        ''' The offset for the ContextTarget property. It is passed down so the properties at
        ''' indexes 1 and 0 use the same value.
        ''' </summary>
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount as Integer

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Typed Object, matching the type check in Validate. The getter returns the raw location
        ''' value without any conversion.
        ''' </summary>
        Protected Property ContextTarget() As Object
            Get
                ' Index 2 follows in_OrderNo and ____currentDirectory____. This order must match
                ' Validate.
                Return Me.GetVariableValue((2 + Me.locationsOffset))
            End Get
            Set
                Me.SetVariableValue((2 + Me.locationsOffset), value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Needs at least three references. ContextTarget is checked here, then TypedDataContext2
        ''' checks ____currentDirectory____ and TypedDataContext1 checks in_OrderNo, all at the same
        ''' offset.
        ''' </summary>
        Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 3 Then
                Return False
            End If

            If validateLocationCount Then
                offset = locationReferences.Count - 3
            End If

            expectedLocationsCount = 3

            ' ContextTarget must be the last reference and typed Object. ____currentDirectory____
            ' and in_OrderNo must sit directly before it.
            If locationReferences((offset + 2)).Name <> "ContextTarget" OrElse locationReferences((offset + 2)).Type <> GetType(Object) Then
                Return False
            End If

            ' Example: with 4 references the offset is 1. ContextTarget must be entry 3,
            ' ____currentDirectory____ entry 2 and in_OrderNo entry 1, and entry 0 is never
            ' checked.
            Return OpenCaseByOrderNo_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only context used for id 4, the only expression that reads in_OrderNo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class OpenCaseByOrderNo_Expressions_TypedDataContext3_ForReadOnly
    	Inherits OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount as Integer

        ''' <summary>
        ''' Built in cache slot 2 for id 4. Once Validate has recorded 3, its offset is the location
        ''' count minus 3.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Getter at index 2, matching the writable class.
        ''' </summary>
        Protected ReadOnly Property ContextTarget() As Object
            Get
                Return Me.GetVariableValue((2 + Me.locationsOffset))
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Stores this level's offset, then passes it to TypedDataContext2_ForReadOnly, where the
        ''' ____currentDirectory____ and in_OrderNo getters read it.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' The tree adds the literal to the in_OrderNo property, so the order number is read when
        ''' the tree runs.
        ''' </summary>
        Friend Function __Expr4GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of Object)) = Function() "Opening " + in_OrderNo

            Return MyBase.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr4Get() As Object
            ' VB string + treats a Nothing in_OrderNo as an empty string, giving "Opening ". An
            ' order number of "A-17" gives "Opening A-17".
            Return "Opening " + in_OrderNo
        End Function

        Public Function ValueType___Expr4Get() As Object
        	Me.GetValueTypeValues()
            Return __Expr4Get()
        End Function

        ''' <summary>
        ''' Mirrors TypedDataContext3.Validate on the read-only chain. A True result leaves 3 in
        ''' this class's Shared count, and 2 and 1 in the counts of its two bases.
        ''' </summary>
        Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 3 Then
                Return False
            End If

            If validateLocationCount Then
                offset = locationReferences.Count - 3
            End If

            expectedLocationsCount = 3

            If locationReferences((offset + 2)).Name <> "ContextTarget" OrElse locationReferences((offset + 2)).Type <> GetType(Object) Then
                Return False
            End If

            Return OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Adds no variables. It expects the same three locations as TypedDataContext3 and leaves all
    ''' name checks to it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class OpenCaseByOrderNo_Expressions_TypedDataContext4
    	Inherits OpenCaseByOrderNo_Expressions_TypedDataContext3
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount as Integer

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Stores this level's offset, then passes it on to TypedDataContext3.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 3 Then
                Return False
            End If

            If validateLocationCount Then
                offset = locationReferences.Count - 3
            End If

            expectedLocationsCount = 3

            Return OpenCaseByOrderNo_Expressions_TypedDataContext3.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only counterpart of TypedDataContext4. It declares no variables; its Validate records 3
    ''' and passes the offset to TypedDataContext3_ForReadOnly, which does every name check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class OpenCaseByOrderNo_Expressions_TypedDataContext4_ForReadOnly
    	Inherits OpenCaseByOrderNo_Expressions_TypedDataContext3_ForReadOnly
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount as Integer

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' With exactly 3 references the offset is 0, so ContextTarget, ____currentDirectory____
        ''' and in_OrderNo must be entries 2, 1 and 0.
        ''' </summary>
        Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 3 Then
                Return False
            End If

            If validateLocationCount Then
                offset = locationReferences.Count - 3
            End If

            expectedLocationsCount = 3

            Return OpenCaseByOrderNo_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Adds no variables. It expects the same three locations as TypedDataContext3 and leaves all
    ''' name checks to it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class OpenCaseByOrderNo_Expressions_TypedDataContext5
    	Inherits OpenCaseByOrderNo_Expressions_TypedDataContext3
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount as Integer

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' The count is checked first. With fewer than 3 references this returns False before any
        ''' offset is computed or any count is recorded.
        ''' </summary>
        Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 3 Then
                Return False
            End If

            If validateLocationCount Then
                offset = locationReferences.Count - 3
            End If

            expectedLocationsCount = 3

            Return OpenCaseByOrderNo_Expressions_TypedDataContext3.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only counterpart of TypedDataContext5. It declares no variables and has the same
    ''' Validate shape as TypedDataContext4_ForReadOnly, ending in TypedDataContext3_ForReadOnly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class OpenCaseByOrderNo_Expressions_TypedDataContext5_ForReadOnly
    	Inherits OpenCaseByOrderNo_Expressions_TypedDataContext3_ForReadOnly
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount as Integer

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Stores this level's offset, then passes it on to TypedDataContext3_ForReadOnly.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 3 Then
                Return False
            End If

            If validateLocationCount Then
                offset = locationReferences.Count - 3
            End If

            expectedLocationsCount = 3

            Return OpenCaseByOrderNo_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Adds no variables. It expects the same two locations as TypedDataContext2 and holds the
    ''' reference form for id 9.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class OpenCaseByOrderNo_Expressions_TypedDataContext6
    	Inherits OpenCaseByOrderNo_Expressions_TypedDataContext2
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount as Integer

        ''' <summary>
        ''' Built in cache slot 4 for id 9. With an expected count of 2, 3 visible locations give an
        ''' offset of 1.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' InvokeExpression calls this for id 9.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Stores the offset here, then passes it to TypedDataContext2, whose
        ''' ____currentDirectory____ and in_OrderNo properties use it.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Friend Function __Expr9GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function() System.Environment.CurrentDirectory

            Return MyBase.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr9Get() As String
            ' Reads the process directory. The ____currentDirectory____ variable inherited from
            ' TypedDataContext2 is not read.
            Return System.Environment.CurrentDirectory
        End Function

        Public Function ValueType___Expr9Get() As String
        	Me.GetValueTypeValues()
            Return __Expr9Get()
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr9Set(ByVal value As String)
            ' Same process-wide effect and the same exceptions as __Expr2Set.
            System.Environment.CurrentDirectory = value
        End Sub

        ''' <summary>
        ''' The same order as ValueType___Expr2Set: refresh the cached values, assign, then write
        ''' them back.
        ''' </summary>
        Public Sub ValueType___Expr9Set(ByVal value As String)
            Me.GetValueTypeValues()
            __Expr9Set(value)
        	Me.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Only the count and the offset are handled here. The name checks come from
        ''' TypedDataContext2.Validate below, which receives the same offset.
        ''' </summary>
        Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 2 Then
                Return False
            End If

            If validateLocationCount Then
                offset = locationReferences.Count - 2
            End If

            ' The count stays 2 because this class adds no location of its own.
            expectedLocationsCount = 2

            Return OpenCaseByOrderNo_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
        End Function
    End Class

    ''' <summary>
    ''' Read-only counterpart used for id 8. It reads the ____currentDirectory____ variable through
    ''' the inherited property.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class OpenCaseByOrderNo_Expressions_TypedDataContext6_ForReadOnly
    	Inherits OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount as Integer

        ''' <summary>
        ''' Built in cache slot 3 for id 8, with its offset taken from this class's own recorded
        ''' count of 2.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)

            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' InvokeExpression calls this for id 8.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        
        ''' <summary>
        ''' Stores this level's offset, then passes it to TypedDataContext2_ForReadOnly, which owns
        ''' the ____currentDirectory____ getter.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Friend Function __Expr8GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of String)) = Function() ____currentDirectory____

            Return MyBase.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr8Get() As String
            ' Reads the inherited read-only ____currentDirectory____ property, whose offset this
            ' class sets through SetLocationsOffset.
            Return ____currentDirectory____
        End Function

        Public Function ValueType___Expr8Get() As String
        	Me.GetValueTypeValues()
            Return __Expr8Get()
        End Function

        ''' <summary>
        ''' Records 2 in its own count, which is the one its constructors read, then leaves every
        ''' name check to TypedDataContext2_ForReadOnly.
        ''' </summary>
        Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If validateLocationCount AndAlso locationReferences.Count < 2 Then
                Return False
            End If

            If validateLocationCount Then
                offset = locationReferences.Count - 2
            End If

            ' The count stays 2 because this class adds no location of its own.
            expectedLocationsCount = 2

            Return OpenCaseByOrderNo_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
End Class
