' Serves the compiled expressions of a login workflow to the System.Activities runtime.
' CanExecuteExpression matches fifteen expression texts, each with its read or reference kind, to
' the integer ids 0 to 14. A match counts only after a Validate call confirms that the in-scope
' locations have the expected names and types. InvokeExpression and GetExpressionTreeForExpression
' then dispatch on that id to a nested data context class that exposes workflow variables as
' properties indexed from a shared locations offset. Those classes form two parallel inheritance
' chains, one writable and one read-only, each level adding the variables of one more scope.
' Validate must run before a context is built with offset computation, because it records the
' Shared expected location count that the constructors subtract from the actual count.
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Validation
Imports System.Activities.XamlIntegration
Imports System.ComponentModel
Imports System.Net.Mail
Imports System.Runtime.CompilerServices
Imports System.Windows.Markup
Imports UiPath.Core
Imports UiPath.Core.Activities
Imports System.Activities.Statements
Imports System.IO
Imports System.Security
Imports System.Reflection
Imports UiPath.Core.Activities.Storage

''' <summary>
''' Root object for the ICompiledExpressionRoot contract. The runtime asks it for the language, asks
''' which id matches an expression text, asks which variable names that id needs, and then asks it
''' to evaluate the id or build its expression tree. All per-expression logic sits in the nested
''' data context classes. This class holds only the root activity, a lazily computed data context
''' activity set and a fixed flag, and passes all three to every framework lookup.
''' </summary>
Public Class Login_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot
    
    ''' <summary>
    ''' The workflow root whose expressions this object serves. It is passed to every cache lookup
    ''' and every GetLocation call, so cached contexts and returned locations are tied to this root.
    ''' The constructor sets it once and it is never Nothing afterwards.
    ''' </summary>
    Private rootActivity As Activity
    
    ''' <summary>
    ''' Opaque result of GetDataContextActivitiesHelper. The first context-aware InvokeExpression
    ''' call fills it, and later calls reuse it as the first argument of every cache lookup. It is
    ''' typed Object because nothing in this file inspects its contents.
    ''' </summary>
    Private dataContextActivities As Object
    
    ''' <summary>
    ''' Initialised to true and never reassigned. It is forwarded unchanged to both
    ''' GetDataContextActivities and GetCompiledDataContextCache, so every lookup made by this root
    ''' uses the same flag value.
    ''' </summary>
    Private forImplementation As Boolean = true
    
    ''' <summary>
    ''' Throws ArgumentNullException before storing a null root, because every later lookup and
    ''' GetLocation call passes rootActivity on and would otherwise fail at evaluation time, far
    ''' from the real cause.
    ''' </summary>
    Public Sub New(ByVal rootActivity As Activity)
        MyBase.New
        if (rootActivity Is Nothing) then
            throw New System.ArgumentNullException("rootActivity")
        end if
        Me.rootActivity = rootActivity
    End Sub
    
    ''' <summary>
    ''' Reports VB as the expression language, which fits the VB syntax of the texts compared in
    ''' CanExecuteExpression, such as the andAlso test and the doubled-quote string literals.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function GetLanguage() As String Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetLanguage
        Return "VB"
    End Function
    
    ''' <summary>
    ''' Evaluates expression expressionId inside a running activity. For each id it fetches the
    ''' per-context cache array, sized 6, and fills on first use the slot reserved for the data
    ''' context class that id needs. It then reads the value through that instance. Slot use is
    ''' fixed: 0 holds read-only level 2, 1 writable level 2, 2 read-only level 5, 3 read-only level
    ''' 3, 4 read-only level 6 and 5 writable level 6. Reference ids return a Location rather than a
    ''' value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' The data context activities are computed once per root object and then kept in the
        ' field. Every id below passes them to the cache lookup, so they must exist before any
        ' branch runs. The check sits outside the id test for that reason.
        If (dataContextActivities Is Nothing) Then
            dataContextActivities = Login_Expressions.Login_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(Me.rootActivity, Me.forImplementation)
        End If
        
        If (expressionId = 0) Then
            ' Id 0 is the value of System.Environment.CurrentDirectory. Slot 0 holds a
            ' Login_Expressions_TypedDataContext2_ForReadOnly. Building it with true makes the
            ' constructor subtract that class's recorded expected count of 4 from locations.Count
            ' to find where the four level-2 variables start.
            Dim compiledDataContext As CompiledDataContext() = Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            ' Only the first evaluation in a context allocates. After that, ids 0, 1, 3, 4, 7, 10
            ' and 11, which all use this class in slot 0, share one instance and its offset.
            If (compiledDataContext(0) Is Nothing) Then
                compiledDataContext(0) = New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' The cast holds because this method stores only
            ' Login_Expressions_TypedDataContext2_ForReadOnly instances in slot 0. Another class
            ' placed in that slot would make every slot 0 id throw InvalidCastException.
            Return CType(compiledDataContext(0),Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr0Get
        ElseIf (expressionId = 1) Then
            ' Id 1 is the path built from the directory of the assembly that holds a type looked
            ' up by assembly-qualified name. It reuses the slot 0 read-only context even though
            ' the expression reads no workflow variable.
            Dim compiledDataContext1 As CompiledDataContext() = Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (compiledDataContext1(0) Is Nothing) Then
                compiledDataContext1(0) = New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(compiledDataContext1(0),Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr1Get
        ElseIf (expressionId = 2) Then
            ' Id 2 is the reference form of the working directory, so it needs the writable
            ' Login_Expressions_TypedDataContext2. That class is kept in slot 1 so it never
            ' collides with the read-only instance that shares the same level in slot 0.
            Dim compiledDataContext2 As CompiledDataContext() = Login_Expressions.Login_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (compiledDataContext2(1) Is Nothing) Then
                compiledDataContext2(1) = New Login_Expressions.Login_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            Dim ictdc As Login_Expressions.Login_Expressions_TypedDataContext2 = CType(compiledDataContext2(1),Login_Expressions.Login_Expressions_TypedDataContext2)
            ' GetLocation wraps the getter and setter delegates into a Location bound to this id,
            ' the root and the activity context. An activity that holds the reference can then
            ' read the working directory and assign to it through the same object.
            Return ictdc.GetLocation(Of String)(New System.Func(Of String)(AddressOf ictdc.ValueType___Expr2Get), New System.Action(Of String)(AddressOf ictdc.ValueType___Expr2Set), expressionId, Me.rootActivity, activityContext)
        ElseIf (expressionId = 3) Then
            Dim compiledDataContext3 As CompiledDataContext() = Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (compiledDataContext3(0) Is Nothing) Then
                compiledDataContext3(0) = New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' Id 3 is the fixed start label. It is returned as Object because __Expr3Get is
            ' declared with that type.
            Return CType(compiledDataContext3(0),Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr3Get
        ElseIf (expressionId = 4) Then
            ' Id 4 is the Boolean test that is True only when both in_Username and in_Password are
            ' Nothing. It is evaluated through the same slot 0 read-only context as ids 0, 1 and
            ' 3.
            Dim compiledDataContext4 As CompiledDataContext() = Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (compiledDataContext4(0) Is Nothing) Then
                compiledDataContext4(0) = New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(compiledDataContext4(0),Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr4Get
        ElseIf (expressionId = 5) Then
            ' Id 5 hands out a writable reference to in_Username. Assignments through the returned
            ' Location go through the writable property into the location at offset plus 0, in the
            ' slot 1 instance shared with ids 2, 6 and 12.
            Dim compiledDataContext5 As CompiledDataContext() = Login_Expressions.Login_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (compiledDataContext5(1) Is Nothing) Then
                compiledDataContext5(1) = New Login_Expressions.Login_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            Dim ictdc1 As Login_Expressions.Login_Expressions_TypedDataContext2 = CType(compiledDataContext5(1),Login_Expressions.Login_Expressions_TypedDataContext2)
            Return ictdc1.GetLocation(Of String)(New System.Func(Of String)(AddressOf ictdc1.ValueType___Expr5Get), New System.Action(Of String)(AddressOf ictdc1.ValueType___Expr5Set), expressionId, Me.rootActivity, activityContext)
        ElseIf (expressionId = 6) Then
            Dim compiledDataContext6 As CompiledDataContext() = Login_Expressions.Login_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (compiledDataContext6(1) Is Nothing) Then
                compiledDataContext6(1) = New Login_Expressions.Login_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            Dim ictdc2 As Login_Expressions.Login_Expressions_TypedDataContext2 = CType(compiledDataContext6(1),Login_Expressions.Login_Expressions_TypedDataContext2)
            ' Id 6 is the same pattern for in_Password. The generic argument is SecureString to
            ' match the property, so the Location it returns is typed SecureString rather than
            ' String.
            Return ictdc2.GetLocation(Of System.Security.SecureString)(New System.Func(Of System.Security.SecureString)(AddressOf ictdc2.ValueType___Expr6Get), New System.Action(Of System.Security.SecureString)(AddressOf ictdc2.ValueType___Expr6Set), expressionId, Me.rootActivity, activityContext)
        ElseIf (expressionId = 7) Then
            ' Id 7 reads in_Url, the location at offset plus 1, through the shared slot 0
            ' read-only context.
            Dim compiledDataContext7 As CompiledDataContext() = Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (compiledDataContext7(0) Is Nothing) Then
                compiledDataContext7(0) = New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(compiledDataContext7(0),Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr7Get
        ElseIf (expressionId = 8) Then
            ' Id 8 reads in_Username through Login_Expressions_TypedDataContext5_ForReadOnly in
            ' slot 2, the scope that Validate confirmed as five locations deep. The property comes
            ' from level 1, but the offset is the one computed for five trailing locations.
            Dim compiledDataContext8 As CompiledDataContext() = Login_Expressions.Login_Expressions_TypedDataContext5_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (compiledDataContext8(2) Is Nothing) Then
                compiledDataContext8(2) = New Login_Expressions.Login_Expressions_TypedDataContext5_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(compiledDataContext8(2),Login_Expressions.Login_Expressions_TypedDataContext5_ForReadOnly).ValueType___Expr8Get
        ElseIf (expressionId = 9) Then
            ' Id 9 reads in_Password through Login_Expressions_TypedDataContext3_ForReadOnly,
            ' whose instance lives in slot 3. With ContextTarget as the last location, the
            ' password sits one index earlier than it does under level 2.
            Dim compiledDataContext9 As CompiledDataContext() = Login_Expressions.Login_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (compiledDataContext9(3) Is Nothing) Then
                compiledDataContext9(3) = New Login_Expressions.Login_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(compiledDataContext9(3),Login_Expressions.Login_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr9Get
        ElseIf (expressionId = 10) Then
            ' Id 10 is the fixed end label, returned as Object like the start label of id 3.
            Dim compiledDataContext10 As CompiledDataContext() = Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (compiledDataContext10(0) Is Nothing) Then
                compiledDataContext10(0) = New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(compiledDataContext10(0),Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr10Get
        ElseIf (expressionId = 11) Then
            ' Id 11 reads the workflow variable ____currentDirectory____ at offset plus 3. This is
            ' a stored location, unlike ids 0, 2 and 12, which read the live process directory.
            Dim compiledDataContext11 As CompiledDataContext() = Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (compiledDataContext11(0) Is Nothing) Then
                compiledDataContext11(0) = New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(compiledDataContext11(0),Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr11Get
        ElseIf (expressionId = 12) Then
            ' Id 12 repeats the reference handling of id 2. It uses the same writable level-2
            ' instance in slot 1, and GetLocation binds the result to id 12 instead of id 2.
            Dim compiledDataContext12 As CompiledDataContext() = Login_Expressions.Login_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (compiledDataContext12(1) Is Nothing) Then
                compiledDataContext12(1) = New Login_Expressions.Login_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            Dim ictdc3 As Login_Expressions.Login_Expressions_TypedDataContext2 = CType(compiledDataContext12(1),Login_Expressions.Login_Expressions_TypedDataContext2)
            Return ictdc3.GetLocation(Of String)(New System.Func(Of String)(AddressOf ictdc3.ValueType___Expr12Get), New System.Action(Of String)(AddressOf ictdc3.ValueType___Expr12Set), expressionId, Me.rootActivity, activityContext)
        ElseIf (expressionId = 13) Then
            ' Id 13 reads ____currentDirectory____ through
            ' Login_Expressions_TypedDataContext6_ForReadOnly in slot 4. That class adds no
            ' variables, so the value comes from offset plus 3 under its own four-location
            ' expected count.
            Dim compiledDataContext13 As CompiledDataContext() = Login_Expressions.Login_Expressions_TypedDataContext6_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (compiledDataContext13(4) Is Nothing) Then
                compiledDataContext13(4) = New Login_Expressions.Login_Expressions_TypedDataContext6_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(compiledDataContext13(4),Login_Expressions.Login_Expressions_TypedDataContext6_ForReadOnly).ValueType___Expr13Get
        ElseIf (expressionId = 14) Then
            ' Id 14 is a working-directory reference served by the writable
            ' Login_Expressions_TypedDataContext6 in slot 5, the last of the six slots the cache
            ' array was sized for.
            Dim compiledDataContext14 As CompiledDataContext() = Login_Expressions.Login_Expressions_TypedDataContext6.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (compiledDataContext14(5) Is Nothing) Then
                compiledDataContext14(5) = New Login_Expressions.Login_Expressions_TypedDataContext6(locations, activityContext, true)
            End If
            Dim ictdc4 As Login_Expressions.Login_Expressions_TypedDataContext6 = CType(compiledDataContext14(5),Login_Expressions.Login_Expressions_TypedDataContext6)
            Return ictdc4.GetLocation(Of String)(New System.Func(Of String)(AddressOf ictdc4.ValueType___Expr14Get), New System.Action(Of String)(AddressOf ictdc4.ValueType___Expr14Set), expressionId, Me.rootActivity, activityContext)
        Else
            ' Any id outside 0 to 14, including the -1 that CanExecuteExpression reports for no
            ' match, yields Nothing rather than an exception.
            Return Nothing
        End If
    End Function
    
    ''' <summary>
    ''' Evaluates an expression from a plain list of Location objects with no activity context.
    ''' Unlike the other overload, it keeps no cache: each call builds a fresh data context with
    ''' offset computation, uses it once and lets it go. Reference ids use the two-argument
    ''' GetLocation, which has no id, root or context to bind to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As IList(Of System.Activities.Location)) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        If (expressionId = 0) Then
            ' The offset here is locations.Count minus 4, the count recorded by
            ' Login_Expressions_TypedDataContext2_ForReadOnly.Validate. For example, with seven
            ' locations the offset is 3, so in_Username is index 3, in_Url 4, in_Password 5 and
            ' ____currentDirectory____ 6.
            Dim ictdc As Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly = New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return ictdc.ValueType___Expr0Get
        ElseIf (expressionId = 1) Then
            Dim ictdc1 As Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly = New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return ictdc1.ValueType___Expr1Get
        ElseIf (expressionId = 2) Then
            Dim ictdc2 As Login_Expressions.Login_Expressions_TypedDataContext2 = New Login_Expressions.Login_Expressions_TypedDataContext2(locations, true)
            ' A new writable context is built per call, so the returned Location's delegates point
            ' at this throwaway instance. Writes through them still go into the locations list it
            ' wraps.
            Return ictdc2.GetLocation(Of String)(New System.Func(Of String)(AddressOf ictdc2.ValueType___Expr2Get), New System.Action(Of String)(AddressOf ictdc2.ValueType___Expr2Set))
        ElseIf (expressionId = 3) Then
            Dim ictdc3 As Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly = New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return ictdc3.ValueType___Expr3Get
        ElseIf (expressionId = 4) Then
            Dim ictdc4 As Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly = New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return ictdc4.ValueType___Expr4Get
        ElseIf (expressionId = 5) Then
            Dim ictdc5 As Login_Expressions.Login_Expressions_TypedDataContext2 = New Login_Expressions.Login_Expressions_TypedDataContext2(locations, true)
            Return ictdc5.GetLocation(Of String)(New System.Func(Of String)(AddressOf ictdc5.ValueType___Expr5Get), New System.Action(Of String)(AddressOf ictdc5.ValueType___Expr5Set))
        ElseIf (expressionId = 6) Then
            Dim ictdc6 As Login_Expressions.Login_Expressions_TypedDataContext2 = New Login_Expressions.Login_Expressions_TypedDataContext2(locations, true)
            ' Id 6 again returns a SecureString-typed Location. Its setter writes into whatever
            ' location sits at offset plus 2 in the supplied list.
            Return ictdc6.GetLocation(Of System.Security.SecureString)(New System.Func(Of System.Security.SecureString)(AddressOf ictdc6.ValueType___Expr6Get), New System.Action(Of System.Security.SecureString)(AddressOf ictdc6.ValueType___Expr6Set))
        ElseIf (expressionId = 7) Then
            Dim ictdc7 As Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly = New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return ictdc7.ValueType___Expr7Get
        ElseIf (expressionId = 8) Then
            ' For Login_Expressions_TypedDataContext5_ForReadOnly the expected count is 5. With
            ' seven locations the offset is 2, so in_Username is read from index 2 and
            ' ContextTarget occupies index 6.
            Dim ictdc8 As Login_Expressions.Login_Expressions_TypedDataContext5_ForReadOnly = New Login_Expressions.Login_Expressions_TypedDataContext5_ForReadOnly(locations, true)
            Return ictdc8.ValueType___Expr8Get
        ElseIf (expressionId = 9) Then
            Dim ictdc9 As Login_Expressions.Login_Expressions_TypedDataContext3_ForReadOnly = New Login_Expressions.Login_Expressions_TypedDataContext3_ForReadOnly(locations, true)
            ' Level 3 read-only also expects five locations, so in_Password comes from offset plus
            ' 2, which is the third location from the end.
            Return ictdc9.ValueType___Expr9Get
        ElseIf (expressionId = 10) Then
            Dim ictdc10 As Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly = New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return ictdc10.ValueType___Expr10Get
        ElseIf (expressionId = 11) Then
            Dim ictdc11 As Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly = New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return ictdc11.ValueType___Expr11Get
        ElseIf (expressionId = 12) Then
            Dim ictdc12 As Login_Expressions.Login_Expressions_TypedDataContext2 = New Login_Expressions.Login_Expressions_TypedDataContext2(locations, true)
            Return ictdc12.GetLocation(Of String)(New System.Func(Of String)(AddressOf ictdc12.ValueType___Expr12Get), New System.Action(Of String)(AddressOf ictdc12.ValueType___Expr12Set))
        ElseIf (expressionId = 13) Then
            Dim ictdc13 As Login_Expressions.Login_Expressions_TypedDataContext6_ForReadOnly = New Login_Expressions.Login_Expressions_TypedDataContext6_ForReadOnly(locations, true)
            ' Level 6 read-only expects four locations, so ____currentDirectory____ is the last
            ' location in the list whatever its length.
            Return ictdc13.ValueType___Expr13Get
        ElseIf (expressionId = 14) Then
            Dim ictdc14 As Login_Expressions.Login_Expressions_TypedDataContext6 = New Login_Expressions.Login_Expressions_TypedDataContext6(locations, true)
            Return ictdc14.GetLocation(Of String)(New System.Func(Of String)(AddressOf ictdc14.ValueType___Expr14Get), New System.Action(Of String)(AddressOf ictdc14.ValueType___Expr14Set))
        Else
            ' Unknown ids return Nothing, matching the context-aware overload, so both entry
            ' points treat bad ids alike.
            Return Nothing
        End If
    End Function
    
    ''' <summary>
    ''' Maps an expression text to an id by testing candidates in a fixed order. The first candidate
    ''' wins when its text matches exactly, its read or reference kind equals isReference, and its
    ''' Validate accepts the in-scope locations; it then writes its id and returns True. The
    ''' comparison is plain string equality on the whole text, so any change in spacing, casing or
    ''' quoting finds no match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function CanExecuteExpression(ByVal expressionText As String, ByVal isReference As Boolean, ByVal locations As IList(Of System.Activities.LocationReference), ByRef expressionId As Integer) As Boolean Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.CanExecuteExpression
        ' Every Validate call here passes True for validateLocationCount. Each level therefore
        ' derives the offset from the end of the list and rejects lists shorter than its depth,
        ' and the 0 passed as offset is replaced inside the deeper levels.
        If (((Not (isReference)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory"))  _
                    AndAlso Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))) Then
            expressionId = 0
            Return true
        End If
        
        ' The comparison literal doubles each quote because it is VB source stored inside a VB
        ' string. The matched text itself contains single quotes around the type name and the
        ' backslash character.
        If (((Not (isReference)  _
                    AndAlso (expressionText = "System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(""QuabeDex.Login, ElvoTix.Activities"").Assembly.Location).Directory.FullName, """".Replace(""\""C, System.IO.Path.DirectorySeparatorChar))"))  _
                    AndAlso Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))) Then
            expressionId = 1
            Return true
        End If
        
        ' The same text can match twice with a different isReference. This reference form of
        ' System.Environment.CurrentDirectory is validated against the writable
        ' Login_Expressions_TypedDataContext2, while id 0 covers the value form.
        If (((isReference  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory"))  _
                    AndAlso Login_Expressions.Login_Expressions_TypedDataContext2.Validate(locations, true, 0))) Then
            expressionId = 2
            Return true
        End If
        
        ' The start label is matched including its surrounding quotes, since the expression text
        ' is a string literal rather than a variable name.
        If (((Not (isReference)  _
                    AndAlso (expressionText = """Start - ElvoTix_Login"""))  _
                    AndAlso Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))) Then
            expressionId = 3
            Return true
        End If
        
        ' Matched with the exact lowercase andAlso spelling of the stored text. The casing used in
        ' __Expr4Get does not take part in matching.
        If (((Not (isReference)  _
                    AndAlso (expressionText = "in_Username is Nothing andAlso in_Password is Nothing"))  _
                    AndAlso Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))) Then
            expressionId = 4
            Return true
        End If
        
        ' Reference to in_Username. The writable level-2 Validate checks that in_Username is a
        ' String at the fourth location from the end.
        If (((isReference  _
                    AndAlso (expressionText = "in_Username"))  _
                    AndAlso Login_Expressions.Login_Expressions_TypedDataContext2.Validate(locations, true, 0))) Then
            expressionId = 5
            Return true
        End If
        
        ' Reference to in_Password. The same writable level-2 check also requires that location to
        ' be declared exactly as SecureString.
        If (((isReference  _
                    AndAlso (expressionText = "in_Password"))  _
                    AndAlso Login_Expressions.Login_Expressions_TypedDataContext2.Validate(locations, true, 0))) Then
            expressionId = 6
            Return true
        End If
        
        ' Value of in_Url, validated against the read-only level-2 layout of four trailing
        ' locations.
        If (((Not (isReference)  _
                    AndAlso (expressionText = "in_Url"))  _
                    AndAlso Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))) Then
            expressionId = 7
            Return true
        End If
        
        ' The value form of in_Username uses Login_Expressions_TypedDataContext5_ForReadOnly,
        ' which needs five locations with ContextTarget last. No later candidate has this text, so
        ' in a scope without ContextTarget the method ends with -1 and False.
        If (((Not (isReference)  _
                    AndAlso (expressionText = "in_Username"))  _
                    AndAlso Login_Expressions.Login_Expressions_TypedDataContext5_ForReadOnly.Validate(locations, true, 0))) Then
            expressionId = 8
            Return true
        End If
        
        ' The value form of in_Password likewise needs the five-location level-3 layout, with an
        ' Object-typed ContextTarget at the end.
        If (((Not (isReference)  _
                    AndAlso (expressionText = "in_Password"))  _
                    AndAlso Login_Expressions.Login_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0))) Then
            expressionId = 9
            Return true
        End If
        
        If (((Not (isReference)  _
                    AndAlso (expressionText = """End - ElvoTix_Login"""))  _
                    AndAlso Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))) Then
            expressionId = 10
            Return true
        End If
        
        ' The value of ____currentDirectory____ is tried first against the level-2 read-only
        ' layout (id 11) and, if that fails, against the level-6 read-only layout (id 13) further
        ' down.
        If (((Not (isReference)  _
                    AndAlso (expressionText = "____currentDirectory____"))  _
                    AndAlso Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))) Then
            expressionId = 11
            Return true
        End If
        
        If (((isReference  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory"))  _
                    AndAlso Login_Expressions.Login_Expressions_TypedDataContext2.Validate(locations, true, 0))) Then
            expressionId = 12
            Return true
        End If
        
        ' Second candidate for the value of ____currentDirectory____, reached only when id 11 did
        ' not match. It records the expected count of
        ' Login_Expressions_TypedDataContext6_ForReadOnly.
        If (((Not (isReference)  _
                    AndAlso (expressionText = "____currentDirectory____"))  _
                    AndAlso Login_Expressions.Login_Expressions_TypedDataContext6_ForReadOnly.Validate(locations, true, 0))) Then
            expressionId = 13
            Return true
        End If
        
        ' Last candidate: a working-directory reference checked against the writable level-6
        ' class, which records that class's own expected count for slot 5.
        If (((isReference  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory"))  _
                    AndAlso Login_Expressions.Login_Expressions_TypedDataContext6.Validate(locations, true, 0))) Then
            expressionId = 14
            Return true
        End If
        
        ' -1 is not a valid id in any dispatch method here. Both InvokeExpression overloads and
        ' GetExpressionTreeForExpression return Nothing for it.
        expressionId = -1
        Return false
    End Function
    
    ''' <summary>
    ''' Lists the workflow variable names an id reads or writes, so the runtime knows which
    ''' locations to supply. Ids that touch only constants or System.Environment.CurrentDirectory
    ''' (0, 1, 2, 3, 10, 12 and 14) return an empty list, as does any unknown id. Each id matches at
    ''' most one branch, so no name is added twice.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function GetRequiredLocations(ByVal expressionId As Integer) As IList(Of String) Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetRequiredLocations
        ' A new list is built on every call, so a caller can keep or change the result without
        ' affecting later calls.
        Dim result As List(Of String) = New List(Of String)()
        ' Id 4 tests both credentials, so it is the only id that lists two names. They are added
        ' in the order they appear in the expression text.
        If (expressionId = 4) Then
            result.Add("in_Username")
            result.Add("in_Password")
        End If
        If (expressionId = 5) Then
            result.Add("in_Username")
        End If
        If (expressionId = 6) Then
            result.Add("in_Password")
        End If
        If (expressionId = 7) Then
            result.Add("in_Url")
        End If
        If (expressionId = 8) Then
            result.Add("in_Username")
        End If
        If (expressionId = 9) Then
            result.Add("in_Password")
        End If
        ' Ids 11 and 13 read the stored ____currentDirectory____ variable, so they list it. Ids 0,
        ' 2, 12 and 14 read the live process directory and list nothing.
        If (expressionId = 11) Then
            result.Add("____currentDirectory____")
        End If
        If (expressionId = 13) Then
            result.Add("____currentDirectory____")
        End If
        Return result
    End Function
    
    ''' <summary>
    ''' Returns the LINQ expression tree for an id. It builds the data context from location
    ''' references only, which sets no locations offset and reads no values, and returns the tree
    ''' after the base class's RewriteExpressionTree has processed it. Each id uses the same context
    ''' class here as in InvokeExpression, so tree and delegate see the same properties. Unknown ids
    ''' return Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function GetExpressionTreeForExpression(ByVal expressionId As Integer, ByVal locationReferences As IList(Of System.Activities.LocationReference)) As System.Linq.Expressions.Expression Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetExpressionTreeForExpression
        If (expressionId = 0) Then
            Return (New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr0GetTree
        ElseIf (expressionId = 1) Then
            Return (New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr1GetTree
        ElseIf (expressionId = 2) Then
            Return (New Login_Expressions.Login_Expressions_TypedDataContext2(locationReferences)).__Expr2GetTree
        ElseIf (expressionId = 3) Then
            Return (New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr3GetTree
        ElseIf (expressionId = 4) Then
            Return (New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr4GetTree
        ElseIf (expressionId = 5) Then
            Return (New Login_Expressions.Login_Expressions_TypedDataContext2(locationReferences)).__Expr5GetTree
        ElseIf (expressionId = 6) Then
            Return (New Login_Expressions.Login_Expressions_TypedDataContext2(locationReferences)).__Expr6GetTree
        ElseIf (expressionId = 7) Then
            Return (New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr7GetTree
        ElseIf (expressionId = 8) Then
            Return (New Login_Expressions.Login_Expressions_TypedDataContext5_ForReadOnly(locationReferences)).__Expr8GetTree
        ElseIf (expressionId = 9) Then
            Return (New Login_Expressions.Login_Expressions_TypedDataContext3_ForReadOnly(locationReferences)).__Expr9GetTree
        ElseIf (expressionId = 10) Then
            Return (New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr10GetTree
        ElseIf (expressionId = 11) Then
            Return (New Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr11GetTree
        ElseIf (expressionId = 12) Then
            Return (New Login_Expressions.Login_Expressions_TypedDataContext2(locationReferences)).__Expr12GetTree
        ElseIf (expressionId = 13) Then
            Return (New Login_Expressions.Login_Expressions_TypedDataContext6_ForReadOnly(locationReferences)).__Expr13GetTree
        ElseIf (expressionId = 14) Then
            Return (New Login_Expressions.Login_Expressions_TypedDataContext6(locationReferences)).__Expr14GetTree
        Else
            Return Nothing
        End If
    End Function
    
    ''' <summary>
    ''' Base of the writable chain. It declares no variables; it wraps the two framework helpers and
    ''' anchors the offset chain that each derived level extends through MyBase.SetLocationsOffset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private class Login_Expressions_TypedDataContext0
        Inherits System.Activities.XamlIntegration.CompiledDataContext
        
        ''' <summary>
        ''' Start index of this chain's variables in the location list. Every level keeps its own
        ''' private copy, and the SetLocationsOffset chain keeps the copies equal.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Number of trailing locations this level expects. Validate records it. Because it is
        ''' Shared it holds one value for all instances, and it stays 0 until Validate has run.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' With computelocationsOffset True the offset is locations.Count minus this level's
        ''' expected count, which is 0, so the offset equals the list length. Derived constructors
        ''' pass False so that only the most derived level computes the offset and pushes it down.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext0.expectedLocationsCount))
            end if
        End Sub
        
        ''' <summary>
        ''' The same offset rule applied to a plain list of Location objects, for evaluation without
        ''' an activity context.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext0.expectedLocationsCount))
            end if
        End Sub
        
        ''' <summary>
        ''' Constructor for tree building. It takes only references and leaves locationsOffset at
        ''' its default of 0, since no values are read through such an instance.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Forwards its arguments unchanged to CompiledDataContext.GetDataContextActivities.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
        
        ''' <summary>
        ''' Forwards to CompiledDataContext.GetCompiledDataContextCache. The callers pass 6 as the
        ''' count and index the returned array from 0 to 5.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Overridable here but redeclared with Shadows at every derived level. Each level stores
        ''' the value and calls MyBase, so one call from the most derived constructor sets every
        ''' level's copy.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub
        
        ''' <summary>
        ''' End of the writable validation chain. With no variables of its own it accepts the list
        ''' once the count guard passes, and it records 0 as its expected count. Derived levels call
        ''' it with validateLocationCount False, which skips the guard.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount  _
                        AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            
            Login_Expressions.Login_Expressions_TypedDataContext0.expectedLocationsCount = 0
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of Login_Expressions_TypedDataContext0 at the base of the second
    ''' chain. It mirrors the same offset and validation plumbing, and its
    ''' GetDataContextActivitiesHelper is the one the root calls to fill dataContextActivities.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private class Login_Expressions_TypedDataContext0_ForReadOnly
        Inherits System.Activities.XamlIntegration.CompiledDataContext
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' The root calls this once, on its first context-aware evaluation, with the same
        ''' forImplementation value it later passes to every cache lookup.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub
        
        ''' <summary>
        ''' Closes the read-only validation chain the same way
        ''' Login_Expressions_TypedDataContext0.Validate closes the writable one. It always records
        ''' an expected count of 0 for its own Shared field.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount  _
                        AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            
            Login_Expressions.Login_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount = 0
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' First writable level. It exposes the three workflow arguments in_Username, in_Url and
    ''' in_Password at positions 0, 1 and 2 past the offset, with setters that write back into the
    ''' locations. Every deeper level inherits these properties, so each layout begins with these
    ''' three.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private class Login_Expressions_TypedDataContext1
        Inherits Login_Expressions.Login_Expressions_TypedDataContext0
        
        ''' <summary>
        ''' Shadows the base offset field. This level's properties index with this copy, which
        ''' SetLocationsOffset keeps equal to the base copy.
        ''' </summary>
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Passes False to the base so the base does not subtract its own count of 0. This level
        ''' subtracts its count of 3 and pushes the result down; with five locations, for example,
        ''' the offset is 2.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext1.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext1.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Reads and writes the location at offset plus 0. A Nothing value passes through the CType
        ''' as Nothing, which is what lets __Expr4Get detect an absent username.
        ''' </summary>
        Protected Property in_Username() As String
            
            Get
                Return CType(Me.GetVariableValue((0 + Me.locationsOffset)),String)
            End Get
            
            Set
                Me.SetVariableValue((0 + Me.locationsOffset),value)
            End Set
        End Property
        
        ''' <summary>
        ''' The location at offset plus 1. Validate requires its declared type to be exactly String,
        ''' so the CType in the getter matches the declared type.
        ''' </summary>
        Protected Property in_Url() As String
            
            Get
                Return CType(Me.GetVariableValue((1 + Me.locationsOffset)),String)
            End Get
            
            Set
                Me.SetVariableValue((1 + Me.locationsOffset),value)
            End Set
        End Property
        
        ''' <summary>
        ''' The location at offset plus 2, cast to SecureString. Validate requires exactly that
        ''' declared type, so a String-typed password location in scope makes the match fail instead
        ''' of failing at evaluation time.
        ''' </summary>
        Protected Property in_Password() As System.Security.SecureString
            
            Get
                Return CType(Me.GetVariableValue((2 + Me.locationsOffset)),System.Security.SecureString)
            End Get
            
            Set
                Me.SetVariableValue((2 + Me.locationsOffset),value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Stores the offset in this level's field first and then forwards it. The level-1
        ''' properties and the base level end up using the same start index.
        ''' </summary>
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Checks that the three argument locations sit at offset plus 0, 1 and 2 with exact names
        ''' and types. When validateLocationCount is True it needs at least 3 locations and anchors
        ''' them at the end: with five locations the offset is 2 and names are read at indices 2, 3
        ''' and 4. Types are compared with Is, so an assignable but different type fails.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount  _
                        AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            
            If validateLocationCount Then
                offset = (locationReferences.Count - 3)
            End If
            
            ' Recorded before the name checks. Even when a check below fails, 3 remains the
            ' expected count that the next construction at this level will subtract.
            Login_Expressions.Login_Expressions_TypedDataContext1.expectedLocationsCount = 3
            If ((Not (locationReferences((offset + 0)).Name = "in_Username")  _
                        OrElse (Not (locationReferences((offset + 0)).Type Is GetType(String))))  _
                        OrElse (Not (locationReferences((offset + 1)).Name = "in_Url")  _
                        OrElse (Not (locationReferences((offset + 1)).Type Is GetType(String))))) Then
                Return false
            End If
            
            If ((Not (locationReferences((offset + 2)).Name = "in_Password")  _
                        OrElse (Not (locationReferences((offset + 2)).Type Is GetType(System.Security.SecureString))))) Then
                Return false
            End If
            
            ' Hands the same offset to the base with False, so the base neither repeats the count
            ' check nor moves the offset.
            Return Login_Expressions.Login_Expressions_TypedDataContext0.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only mirror of level 1. It exposes the same three arguments at the same positions, but
    ''' with getters only, so expressions evaluated through this chain have no way to assign them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private class Login_Expressions_TypedDataContext1_ForReadOnly
        Inherits Login_Expressions.Login_Expressions_TypedDataContext0_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Like the writable level 1, it passes False down and subtracts its own recorded count of
        ''' 3. That count is a separate Shared field from the writable class's.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Getter-only form of in_Username at offset plus 0. Id 8 reaches it through level 5 and id
        ''' 4 through level 2.
        ''' </summary>
        Protected ReadOnly Property in_Username() As String
            
            Get
                Return CType(Me.GetVariableValue((0 + Me.locationsOffset)),String)
            End Get
        End Property
        
        Protected ReadOnly Property in_Url() As String
            
            Get
                Return CType(Me.GetVariableValue((1 + Me.locationsOffset)),String)
            End Get
        End Property
        
        Protected ReadOnly Property in_Password() As System.Security.SecureString
            
            Get
                Return CType(Me.GetVariableValue((2 + Me.locationsOffset)),System.Security.SecureString)
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Performs the same three name and type checks as the writable level 1, but records the
        ''' count in the read-only class's own Shared field and continues into the read-only base.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount  _
                        AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            
            If validateLocationCount Then
                offset = (locationReferences.Count - 3)
            End If
            
            Login_Expressions.Login_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount = 3
            If ((Not (locationReferences((offset + 0)).Name = "in_Username")  _
                        OrElse (Not (locationReferences((offset + 0)).Type Is GetType(String))))  _
                        OrElse (Not (locationReferences((offset + 1)).Name = "in_Url")  _
                        OrElse (Not (locationReferences((offset + 1)).Type Is GetType(String))))) Then
                Return false
            End If
            
            If ((Not (locationReferences((offset + 2)).Name = "in_Password")  _
                        OrElse (Not (locationReferences((offset + 2)).Type Is GetType(System.Security.SecureString))))) Then
                Return false
            End If
            
            Return Login_Expressions.Login_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Writable level 2. It adds ____currentDirectory____ at offset plus 3 and carries the
    ''' reference expressions 2, 5, 6 and 12, each as a getter and setter pair that GetLocation
    ''' wraps. Login_Expressions_TypedDataContext3 and Login_Expressions_TypedDataContext6 derive
    ''' from it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private class Login_Expressions_TypedDataContext2
        Inherits Login_Expressions.Login_Expressions_TypedDataContext1
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Subtracts this level's count of 4. For example, with six locations the offset is 2, so
        ''' in_Username, in_Url, in_Password and ____currentDirectory____ land at indices 2, 3, 4
        ''' and 5.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext2.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext2.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' String location at offset plus 3, readable and writable at this level. It is inherited
        ''' unchanged by levels 3 to 6.
        ''' </summary>
        Protected Property ____currentDirectory____() As String
            
            Get
                Return CType(Me.GetVariableValue((3 + Me.locationsOffset)),String)
            End Get
            
            Set
                Me.SetVariableValue((3 + Me.locationsOffset),value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Builds the same lambda as __Expr2Get, but as a LINQ tree. The lambda uses no property of
        ''' this context.
        ''' </summary>
        Friend Function __Expr2GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return Me.RewriteExpressionTree(expression)
        End Function
        
        ''' <summary>
        ''' Reads the process working directory directly. The result depends on process state and on
        ''' no workflow location.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr2Get() As String
            Return System.Environment.CurrentDirectory
        End Function
        
        ''' <summary>
        ''' Calls GetValueTypeValues before reading, the same first step every ValueType getter in
        ''' this class takes, then returns __Expr2Get.
        ''' </summary>
        Public Function ValueType___Expr2Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr2Get
        End Function
        
        ''' <summary>
        ''' Assigning Environment.CurrentDirectory changes the working directory of the whole
        ''' process, not just this workflow. A null, empty or nonexistent path makes .NET throw, and
        ''' the exception reaches the assigning activity.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr2Set(ByVal value As String)
            System.Environment.CurrentDirectory = value
        End Sub
        
        ''' <summary>
        ''' Brackets the assignment with GetValueTypeValues and SetValueTypeValues, so value-type
        ''' state is loaded before the set and written back after it. Every setter wrapper here
        ''' follows this three-step order.
        ''' </summary>
        Public Sub ValueType___Expr2Set(ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr2Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Tree form of reading in_Username. The lambda refers to Me.in_Username, a property of
        ''' this data context, rather than a captured local.
        ''' </summary>
        Friend Function __Expr5GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.in_Username
            Return Me.RewriteExpressionTree(expression)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr5Get() As String
            ' Plain read of the inherited level-1 property at offset plus 0.
            Return Me.in_Username
        End Function
        
        Public Function ValueType___Expr5Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr5Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr5Set(ByVal value As String)
            ' Writes through the writable in_Username property into the location at offset plus 0.
            ' This write is what makes id 5 usable as an assignment target.
            Me.in_Username = value
        End Sub
        
        Public Sub ValueType___Expr5Set(ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr5Set(value)
            Me.SetValueTypeValues
        End Sub
        
        Friend Function __Expr6GetTree() As System.Linq.Expressions.Expression
            ' Tree form of reading in_Password. The lambda is typed Func of SecureString to match
            ' the property.
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.Security.SecureString)) = Function() Me.in_Password
            Return Me.RewriteExpressionTree(expression)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr6Get() As System.Security.SecureString
            Return Me.in_Password
        End Function
        
        Public Function ValueType___Expr6Get() As System.Security.SecureString
            Me.GetValueTypeValues
            Return Me.__Expr6Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr6Set(ByVal value As System.Security.SecureString)
            ' Stores the given SecureString object as the in_Password location's value. Whatever
            ' the caller passes, including Nothing, becomes the variable's value.
            Me.in_Password = value
        End Sub
        
        Public Sub ValueType___Expr6Set(ByVal value As System.Security.SecureString)
            Me.GetValueTypeValues
            Me.__Expr6Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' The same lambda as __Expr2GetTree. Ids 2 and 12 share text and context class and differ
        ''' only in their id.
        ''' </summary>
        Friend Function __Expr12GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return Me.RewriteExpressionTree(expression)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr12Get() As String
            Return System.Environment.CurrentDirectory
        End Function
        
        Public Function ValueType___Expr12Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr12Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr12Set(ByVal value As String)
            ' Same process-wide working-directory assignment as __Expr2Set, with the same
            ' exceptions for a bad path.
            System.Environment.CurrentDirectory = value
        End Sub
        
        Public Sub ValueType___Expr12Set(ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr12Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Needs at least 4 locations and checks only its own addition, a String named
        ''' ____currentDirectory____ at offset plus 3, before handing the same offset to level 1 for
        ''' the first three. With six locations the offset is 2, so index 5 must be
        ''' ____currentDirectory____ and indices 2 to 4 the arguments.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount  _
                        AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            
            Login_Expressions.Login_Expressions_TypedDataContext2.expectedLocationsCount = 4
            If ((Not (locationReferences((offset + 3)).Name = "____currentDirectory____")  _
                        OrElse (Not (locationReferences((offset + 3)).Type Is GetType(String))))) Then
                Return false
            End If
            
            Return Login_Expressions.Login_Expressions_TypedDataContext1.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only level 2, the class behind most value expressions (ids 0, 1, 3, 4, 7, 10 and 11).
    ''' Those expressions read arguments, ____currentDirectory____, constants or process state
    ''' without writing anything.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private class Login_Expressions_TypedDataContext2_ForReadOnly
        Inherits Login_Expressions.Login_Expressions_TypedDataContext1_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Subtracts the read-only level 2's own count of 4. Validate must have set that count, or
        ''' the Shared field is still 0 and the offset equals the full list length.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Getter-only view of the location at offset plus 3. Ids 11 and 13 read it.
        ''' </summary>
        Protected ReadOnly Property ____currentDirectory____() As String
            
            Get
                Return CType(Me.GetVariableValue((3 + Me.locationsOffset)),String)
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Tree form of id 0. It matches __Expr0Get exactly and reads no location.
        ''' </summary>
        Friend Function __Expr0GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return Me.RewriteExpressionTree(expression)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr0Get() As String
            Return System.Environment.CurrentDirectory
        End Function
        
        Public Function ValueType___Expr0Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr0Get
        End Function
        
        ''' <summary>
        ''' Tree form of the path expression. The type lookup and file path work happen only when
        ''' the tree is compiled and run, not when it is built.
        ''' </summary>
        Friend Function __Expr1GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.IO.Path.Combine(New System.IO.FileInfo(System.Type.GetType("QuabeDex.Login, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace("\"C, System.IO.Path.DirectorySeparatorChar))
            Return Me.RewriteExpressionTree(expression)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr1Get() As String
            ' Looks up a type by assembly-qualified name, takes its assembly's file path, and
            ' combines that file's directory with a second argument whose backslashes are replaced
            ' by Path.DirectorySeparatorChar. Type.GetType returns Nothing when the name cannot be
            ' resolved, and the .Assembly access that follows then throws NullReferenceException.
            Return System.IO.Path.Combine(New System.IO.FileInfo(System.Type.GetType("QuabeDex.Login, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace("\"C, System.IO.Path.DirectorySeparatorChar))
        End Function
        
        Public Function ValueType___Expr1Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr1Get
        End Function
        
        ''' <summary>
        ''' The start-label lambda returns Object rather than String, the same return type that
        ''' __Expr3Get and ValueType___Expr3Get declare.
        ''' </summary>
        Friend Function __Expr3GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of Object)) = Function() "Start - ElvoTix_Login"
            Return Me.RewriteExpressionTree(expression)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr3Get() As Object
            Return "Start - ElvoTix_Login"
        End Function
        
        Public Function ValueType___Expr3Get() As Object
            Me.GetValueTypeValues
            Return Me.__Expr3Get
        End Function
        
        Friend Function __Expr4GetTree() As System.Linq.Expressions.Expression
            ' Tree form of the both-credentials-absent test, written with AndAlso so the tree
            ' keeps the short-circuit.
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of Boolean)) = Function() Me.in_Username Is Nothing AndAlso Me.in_Password Is Nothing
            Return Me.RewriteExpressionTree(expression)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr4Get() As Boolean
            ' AndAlso short-circuits, so in_Password is read only when in_Username is Nothing. The
            ' result is True only when both are Nothing, and a username alone is enough to make it
            ' False.
            Return ((Me.in_Username Is Nothing)  _
                        AndAlso (Me.in_Password Is Nothing))
        End Function
        
        Public Function ValueType___Expr4Get() As Boolean
            Me.GetValueTypeValues
            Return Me.__Expr4Get
        End Function
        
        Friend Function __Expr7GetTree() As System.Linq.Expressions.Expression
            ' Tree form of reading in_Url through the getter-only level-1 property.
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.in_Url
            Return Me.RewriteExpressionTree(expression)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr7Get() As String
            Return Me.in_Url
        End Function
        
        Public Function ValueType___Expr7Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr7Get
        End Function
        
        Friend Function __Expr10GetTree() As System.Linq.Expressions.Expression
            ' End-label counterpart of __Expr3GetTree, also typed Func of Object.
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of Object)) = Function() "End - ElvoTix_Login"
            Return Me.RewriteExpressionTree(expression)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr10Get() As Object
            Return "End - ElvoTix_Login"
        End Function
        
        Public Function ValueType___Expr10Get() As Object
            Me.GetValueTypeValues
            Return Me.__Expr10Get
        End Function
        
        Friend Function __Expr11GetTree() As System.Linq.Expressions.Expression
            ' Tree form of reading the stored ____currentDirectory____ variable. Unlike the tree
            ' for id 0, this one goes through a context property.
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.____currentDirectory____
            Return Me.RewriteExpressionTree(expression)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr11Get() As String
            ' Reads the variable at offset plus 3. Its value is whatever the workflow stored
            ' there, which may differ from the live process directory.
            Return Me.____currentDirectory____
        End Function
        
        Public Function ValueType___Expr11Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr11Get
        End Function
        
        ''' <summary>
        ''' The same single-position check as writable level 2, with the count recorded in the
        ''' read-only class's own field. It continues into read-only level 1 with the computed
        ''' offset.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount  _
                        AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            
            Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount = 4
            If ((Not (locationReferences((offset + 3)).Name = "____currentDirectory____")  _
                        OrElse (Not (locationReferences((offset + 3)).Type Is GetType(String))))) Then
                Return false
            End If
            
            Return Login_Expressions.Login_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Writable level 3 adds ContextTarget, an Object location at offset plus 4, on top of level
    ''' 2's four variables. Login_Expressions_TypedDataContext4 and
    ''' Login_Expressions_TypedDataContext5 derive from it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private class Login_Expressions_TypedDataContext3
        Inherits Login_Expressions.Login_Expressions_TypedDataContext2
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Subtracts this level's count of 5, so with five locations the offset is 0 and
        ''' ContextTarget is index 4.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext3.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext3.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Object-typed, so the value from GetVariableValue is returned with no cast. Any stored
        ''' value, including Nothing, passes through.
        ''' </summary>
        Protected Property ContextTarget() As Object
            
            Get
                Return Me.GetVariableValue((4 + Me.locationsOffset))
            End Get
            
            Set
                Me.SetVariableValue((4 + Me.locationsOffset),value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Needs five locations and a ContextTarget declared exactly as Object at offset plus 4.
        ''' With seven locations the offset is 2, so index 6 is ContextTarget and indices 2 to 5 go
        ''' to level 2 and then level 1.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount  _
                        AndAlso (locationReferences.Count < 5)) Then
                Return false
            End If
            
            If validateLocationCount Then
                offset = (locationReferences.Count - 5)
            End If
            
            Login_Expressions.Login_Expressions_TypedDataContext3.expectedLocationsCount = 5
            If ((Not (locationReferences((offset + 4)).Name = "ContextTarget")  _
                        OrElse (Not (locationReferences((offset + 4)).Type Is GetType(Object))))) Then
                Return false
            End If
            
            Return Login_Expressions.Login_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only level 3, used by id 9 (the in_Password value) in cache slot 3. It adds a
    ''' getter-only ContextTarget.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private class Login_Expressions_TypedDataContext3_ForReadOnly
        Inherits Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected ReadOnly Property ContextTarget() As Object
            
            Get
                Return Me.GetVariableValue((4 + Me.locationsOffset))
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr9GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.Security.SecureString)) = Function() Me.in_Password
            Return Me.RewriteExpressionTree(expression)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr9Get() As System.Security.SecureString
            ' Reads in_Password through the inherited level-1 property, but at this level's
            ' offset. With seven locations that is index 4, the third from the end, one index
            ' earlier than under level 2.
            Return Me.in_Password
        End Function
        
        Public Function ValueType___Expr9Get() As System.Security.SecureString
            Me.GetValueTypeValues
            Return Me.__Expr9Get
        End Function
        
        ''' <summary>
        ''' The same ContextTarget check as writable level 3. Only a successful run leaves a correct
        ''' count of 5 for the slot 3 constructor to use.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount  _
                        AndAlso (locationReferences.Count < 5)) Then
                Return false
            End If
            
            If validateLocationCount Then
                offset = (locationReferences.Count - 5)
            End If
            
            Login_Expressions.Login_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount = 5
            If ((Not (locationReferences((offset + 4)).Name = "ContextTarget")  _
                        OrElse (Not (locationReferences((offset + 4)).Type Is GetType(Object))))) Then
                Return false
            End If
            
            Return Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Writable level 4 adds andArgumentResolver, typed
    ''' UiPath.Core.Activities.IPlaceholderResolver, at offset plus 5, for six trailing locations in
    ''' all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private class Login_Expressions_TypedDataContext4
        Inherits Login_Expressions.Login_Expressions_TypedDataContext3
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext4.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext4.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Casts the location value to IPlaceholderResolver. Validate requires the declared type to
        ''' be exactly that interface.
        ''' </summary>
        Protected Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            
            Get
                Return CType(Me.GetVariableValue((5 + Me.locationsOffset)),UiPath.Core.Activities.IPlaceholderResolver)
            End Get
            
            Set
                Me.SetVariableValue((5 + Me.locationsOffset),value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' With eight locations the offset is 2. andArgumentResolver must then be at index 7 and
        ''' ContextTarget at 6, and the level-2 and level-1 checks cover indices 2 to 5.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount  _
                        AndAlso (locationReferences.Count < 6)) Then
                Return false
            End If
            
            If validateLocationCount Then
                offset = (locationReferences.Count - 6)
            End If
            
            Login_Expressions.Login_Expressions_TypedDataContext4.expectedLocationsCount = 6
            If ((Not (locationReferences((offset + 5)).Name = "andArgumentResolver")  _
                        OrElse (Not (locationReferences((offset + 5)).Type Is GetType(UiPath.Core.Activities.IPlaceholderResolver))))) Then
                Return false
            End If
            
            Return Login_Expressions.Login_Expressions_TypedDataContext3.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only mirror of level 4. It adds a getter-only andArgumentResolver at offset plus 5 on
    ''' top of read-only level 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private class Login_Expressions_TypedDataContext4_ForReadOnly
        Inherits Login_Expressions.Login_Expressions_TypedDataContext3_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected ReadOnly Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            
            Get
                Return CType(Me.GetVariableValue((5 + Me.locationsOffset)),UiPath.Core.Activities.IPlaceholderResolver)
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The same andArgumentResolver check as writable level 4, recorded in this class's own
        ''' Shared count of 6 before delegating to read-only level 3.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount  _
                        AndAlso (locationReferences.Count < 6)) Then
                Return false
            End If
            
            If validateLocationCount Then
                offset = (locationReferences.Count - 6)
            End If
            
            Login_Expressions.Login_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount = 6
            If ((Not (locationReferences((offset + 5)).Name = "andArgumentResolver")  _
                        OrElse (Not (locationReferences((offset + 5)).Type Is GetType(UiPath.Core.Activities.IPlaceholderResolver))))) Then
                Return false
            End If
            
            Return Login_Expressions.Login_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Level 5 branches from level 3 and adds no variables, so its layout is the same five trailing
    ''' locations. It keeps its own expected count and offset fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private class Login_Expressions_TypedDataContext5
        Inherits Login_Expressions.Login_Expressions_TypedDataContext3
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext5.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext5.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Only checks for at least 5 locations and records that count. The name and type checks
        ''' for positions 0 to 4 are left to level 3, which receives the computed offset.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount  _
                        AndAlso (locationReferences.Count < 5)) Then
                Return false
            End If
            
            If validateLocationCount Then
                offset = (locationReferences.Count - 5)
            End If
            
            Login_Expressions.Login_Expressions_TypedDataContext5.expectedLocationsCount = 5
            Return Login_Expressions.Login_Expressions_TypedDataContext3.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only level 5, serving id 8 (the in_Username value) in cache slot 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private class Login_Expressions_TypedDataContext5_ForReadOnly
        Inherits Login_Expressions.Login_Expressions_TypedDataContext3_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Tree form of id 8, the same lambda as id 5's tree but built on the read-only level-5
        ''' context.
        ''' </summary>
        Friend Function __Expr8GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.in_Username
            Return Me.RewriteExpressionTree(expression)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr8Get() As String
            ' Reads in_Username at offset plus 0, where the offset comes from this level's count
            ' of 5. With six locations that is index 1.
            Return Me.in_Username
        End Function
        
        Public Function ValueType___Expr8Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr8Get
        End Function
        
        ''' <summary>
        ''' Records 5 in the read-only level-5 field and defers every name check to read-only level
        ''' 3.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount  _
                        AndAlso (locationReferences.Count < 5)) Then
                Return false
            End If
            
            If validateLocationCount Then
                offset = (locationReferences.Count - 5)
            End If
            
            Login_Expressions.Login_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount = 5
            Return Login_Expressions.Login_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Level 6 branches from level 2 with no new variables and keeps the four-location layout. It
    ''' carries the writable reference expression 14, used through cache slot 5.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private class Login_Expressions_TypedDataContext6
        Inherits Login_Expressions.Login_Expressions_TypedDataContext2
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Subtracts this level's count of 4, so the four level-2 variables are always the last
        ''' four locations.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext6.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext6.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Tree form of id 14, the same lambda as the trees for ids 2 and 12.
        ''' </summary>
        Friend Function __Expr14GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return Me.RewriteExpressionTree(expression)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr14Get() As String
            Return System.Environment.CurrentDirectory
        End Function
        
        Public Function ValueType___Expr14Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr14Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr14Set(ByVal value As String)
            ' Changes the working directory of the whole process, with the same exceptions for a
            ' null, empty or nonexistent path as the level-2 setters.
            System.Environment.CurrentDirectory = value
        End Sub
        
        Public Sub ValueType___Expr14Set(ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr14Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Records 4 as this level's own count, which its constructors need because every class has
        ''' a separate Shared field. It then runs the full level-2 check with the computed offset.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount  _
                        AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            
            Login_Expressions.Login_Expressions_TypedDataContext6.expectedLocationsCount = 4
            Return Login_Expressions.Login_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only level 6, holding id 13 (the ____currentDirectory____ value) in cache slot 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private class Login_Expressions_TypedDataContext6_ForReadOnly
        Inherits Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            if computelocationsOffset then
                Me.SetLocationsOffset((locations.Count - Login_Expressions.Login_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount))
            end if
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr13GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.____currentDirectory____
            Return Me.RewriteExpressionTree(expression)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr13Get() As String
            ' Reads the inherited getter-only ____currentDirectory____ at offset plus 3, which is
            ' always the last location under this level's count of 4.
            Return Me.____currentDirectory____
        End Function
        
        Public Function ValueType___Expr13Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr13Get
        End Function
        
        ''' <summary>
        ''' Records 4 in the read-only level-6 field, then applies the read-only level-2 check for
        ''' ____currentDirectory____ and the three arguments at the same offset.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount  _
                        AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            
            Login_Expressions.Login_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount = 4
            Return Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
End Class
