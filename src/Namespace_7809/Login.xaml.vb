' Supplies precompiled Visual Basic bodies for fifteen expressions, ids 0 to 14, of a workflow
' whose arguments are in_Username and in_Url (String) and in_Password (SecureString). The workflow
' runtime can then evaluate them without parsing expression text. CanExecuteExpression maps an
' expression's text, its value-or-reference kind and the shape of the visible locations to an id.
' InvokeExpression, GetRequiredLocations and GetExpressionTreeForExpression then dispatch on that
' id to one nested data-context class, whose properties read or write workflow locations by index,
' shifted by an offset taken from the location count. The nested classes form a read-write chain
' and a parallel read-only chain; each level adds its locations and validates them before
' delegating to its base.
Option Strict On
Option Explicit On

Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Statements
Imports System.Activities.XamlIntegration
Imports System.Activities.Validation
Imports System.Reflection
Imports UiPath.Core
Imports UiPath.Core.Activities

Namespace Namespace_7809
    Public Class Login_Expressions
        Implements ICompiledExpressionRoot
        
        ''' <summary>
        ''' Workflow root given to the constructor and never Nothing afterwards; it is handed to
        ''' every data-context cache lookup and to GetLocation, so each evaluation is tied to this
        ''' root.
        ''' </summary>
        Private rootActivity As Activity
        
        ''' <summary>
        ''' Filled on the first call to the activity-context overload of InvokeExpression and reused
        ''' on every later call. It is typed Object because this class only hands it back to the
        ''' cache helper and never inspects it.
        ''' </summary>
        Private dataContextActivities As Object
        
        ''' <summary>
        ''' Set to True in the constructor and never changed, so every data-context query and cache
        ''' lookup here receives True for its forImplementation argument.
        ''' </summary>
        Private forImplementation As Boolean
        
        ''' <summary>
        ''' forImplementation is assigned before the argument check, but a Nothing root still throws
        ''' ArgumentNullException, so no instance escapes without a root.
        ''' </summary>
        Public Sub New(ByVal rootActivity As Activity)
            Me.forImplementation = true
            If (rootActivity Is Nothing) Then
                Throw New ArgumentNullException("rootActivity")
            End If
            Me.rootActivity = rootActivity
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Public Function GetLanguage() As String Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetLanguage
            ' Reports the language of the expression texts matched in CanExecuteExpression; they
            ' use Visual Basic syntax such as andAlso and Is Nothing.
            Return "VB"
        End Function
        
        ''' <summary>
        ''' Evaluates one id for a running activity. Ids 3, 6, 7 and 14 are references and return a
        ''' location built from a getter and a setter; every other id in range returns a plain
        ''' value. Data contexts come from a four-slot cache obtained for the given activity
        ''' context, so repeated evaluations there reuse one object per class instead of building a
        ''' new one. An id outside 0 to 14 matches no branch and yields Nothing.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
            ' Only the first call queries the root's data-context activities; every later cache
            ' lookup passes the same stored object. The helper forwards straight to
            ' CompiledDataContext.GetDataContextActivities.
            If (Me.dataContextActivities Is Nothing) Then
                Me.dataContextActivities = Login_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(Me.rootActivity, Me.forImplementation)
            End If
            ' Every branch that uses slot 0 stores and casts a
            ' Login_Expressions_TypedDataContext2_ForReadOnly there. Ids 0, 1, 2, 4, 5, 8, 11, 12
            ' and 13 therefore share one instance, and a new id placed in slot 0 must use that
            ' same class, or the CType below fails.
            If (expressionId = 0) Then
                ' The last argument is the number of cache slots requested. The branches use slots
                ' 0 to 3, one per context class: 0 for the read-only level 2, 1 for the read-write
                ' level 2, 2 for the read-only level 5 and 3 for the read-only level 3.
                Dim contexts() As CompiledDataContext = Login_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
                If (contexts(0) Is Nothing) Then
                    ' Passing True makes the constructor compute the offset as locations.Count
                    ' minus the count that Validate last stored for this class. For example, 7
                    ' references against an expected count of 4 give offset 3, so in_Username is
                    ' read at index 3 and ____currentDirectory____ at index 6.
                    contexts(0) = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
                End If
                ' The getter first refreshes value-type values, then returns the constant True.
                Return CType(contexts(0),Login_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr0Get
            End If
            ' Value form of System.Environment.CurrentDirectory, read afresh on each call, so it
            ' reflects any assignment made earlier through ids 3 or 14.
            If (expressionId = 1) Then
                Dim contexts() As CompiledDataContext = Login_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
                If (contexts(0) Is Nothing) Then
                    contexts(0) = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
                End If
                Return CType(contexts(0),Login_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr1Get
            End If
            ' Returns a path built from the folder of the assembly that holds a type named inside
            ' the expression; the work is done in __Expr2Get.
            If (expressionId = 2) Then
                Dim contexts() As CompiledDataContext = Login_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
                If (contexts(0) Is Nothing) Then
                    contexts(0) = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
                End If
                Return CType(contexts(0),Login_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr2Get
            End If
            ' Reference form of System.Environment.CurrentDirectory. Slot 1 holds the read-write
            ' Login_Expressions_TypedDataContext2, which is shared with ids 6, 7 and 14, because a
            ' location needs a setter and the read-only chain declares none.
            If (expressionId = 3) Then
                Dim contexts() As CompiledDataContext = Login_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
                If (contexts(1) Is Nothing) Then
                    contexts(1) = New Login_Expressions_TypedDataContext2(locations, activityContext, true)
                End If
                Dim cdc As Login_Expressions_TypedDataContext2 = CType(contexts(1),Login_Expressions_TypedDataContext2)
                ' GetLocation wraps the two delegates into a Location(Of String). Writing through
                ' it runs ValueType___Expr3Set, which assigns Environment.CurrentDirectory and so
                ' changes the working directory of the whole process, not just this workflow.
                Return cdc.GetLocation(Of String)(AddressOf cdc.ValueType___Expr3Get, AddressOf cdc.ValueType___Expr3Set, expressionId, Me.rootActivity, activityContext)
            End If
            ' Returns a fixed start-marker string, typed Object.
            If (expressionId = 4) Then
                Dim contexts() As CompiledDataContext = Login_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
                If (contexts(0) Is Nothing) Then
                    contexts(0) = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
                End If
                Return CType(contexts(0),Login_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr4Get
            End If
            ' True only when in_Username and in_Password are both Nothing; if either holds a
            ' value, the result is False.
            If (expressionId = 5) Then
                Dim contexts() As CompiledDataContext = Login_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
                If (contexts(0) Is Nothing) Then
                    contexts(0) = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
                End If
                Return CType(contexts(0),Login_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr5Get
            End If
            ' Reference to the in_Username argument. Writes through the returned location go to
            ' ValueType___Expr6Set and end at index 0 plus the offset.
            If (expressionId = 6) Then
                Dim contexts() As CompiledDataContext = Login_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
                If (contexts(1) Is Nothing) Then
                    contexts(1) = New Login_Expressions_TypedDataContext2(locations, activityContext, true)
                End If
                Dim cdc As Login_Expressions_TypedDataContext2 = CType(contexts(1),Login_Expressions_TypedDataContext2)
                Return cdc.GetLocation(Of String)(AddressOf cdc.ValueType___Expr6Get, AddressOf cdc.ValueType___Expr6Set, expressionId, Me.rootActivity, activityContext)
            End If
            ' Reference to in_Password, typed as Location(Of SecureString) to match the argument.
            ' The SecureString object is passed through as is, never converted to text.
            If (expressionId = 7) Then
                Dim contexts() As CompiledDataContext = Login_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
                If (contexts(1) Is Nothing) Then
                    contexts(1) = New Login_Expressions_TypedDataContext2(locations, activityContext, true)
                End If
                Dim cdc As Login_Expressions_TypedDataContext2 = CType(contexts(1),Login_Expressions_TypedDataContext2)
                Return cdc.GetLocation(Of System.Security.SecureString)(AddressOf cdc.ValueType___Expr7Get, AddressOf cdc.ValueType___Expr7Set, expressionId, Me.rootActivity, activityContext)
            End If
            ' Value of the in_Url argument, read at index 1 plus the offset.
            If (expressionId = 8) Then
                Dim contexts() As CompiledDataContext = Login_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
                If (contexts(0) Is Nothing) Then
                    contexts(0) = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
                End If
                Return CType(contexts(0),Login_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr8Get
            End If
            ' The value form of in_Username uses slot 2 and
            ' Login_Expressions_TypedDataContext5_ForReadOnly, because CanExecuteExpression
            ' matched id 9 only against a five-location shape. The offset therefore uses an
            ' expected count of 5: with 7 references it is 2, so in_Username sits at index 2 and
            ' ContextTarget at index 6.
            If (expressionId = 9) Then
                Dim contexts() As CompiledDataContext = Login_Expressions_TypedDataContext5_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
                If (contexts(2) Is Nothing) Then
                    contexts(2) = New Login_Expressions_TypedDataContext5_ForReadOnly(locations, activityContext, true)
                End If
                Return CType(contexts(2),Login_Expressions_TypedDataContext5_ForReadOnly).ValueType___Expr9Get
            End If
            ' The value form of in_Password uses slot 3 and
            ' Login_Expressions_TypedDataContext3_ForReadOnly. Its five-location shape also gives
            ' the offset as count minus 5.
            If (expressionId = 10) Then
                Dim contexts() As CompiledDataContext = Login_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
                If (contexts(3) Is Nothing) Then
                    contexts(3) = New Login_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
                End If
                Return CType(contexts(3),Login_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr10Get
            End If
            ' Returns a fixed end-marker string, typed Object, the counterpart of id 4.
            If (expressionId = 11) Then
                Dim contexts() As CompiledDataContext = Login_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
                If (contexts(0) Is Nothing) Then
                    contexts(0) = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
                End If
                Return CType(contexts(0),Login_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr11Get
            End If
            ' Constant True, evaluated through the same slot-0 context as id 0.
            If (expressionId = 12) Then
                Dim contexts() As CompiledDataContext = Login_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
                If (contexts(0) Is Nothing) Then
                    contexts(0) = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
                End If
                Return CType(contexts(0),Login_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr12Get
            End If
            ' Reads the workflow variable ____currentDirectory____ at index 3 plus the offset, not
            ' the live process directory.
            If (expressionId = 13) Then
                Dim contexts() As CompiledDataContext = Login_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
                If (contexts(0) Is Nothing) Then
                    contexts(0) = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
                End If
                Return CType(contexts(0),Login_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr13Get
            End If
            ' Same text, kind and behavior as id 3: a settable location over
            ' Environment.CurrentDirectory served from slot 1.
            If (expressionId = 14) Then
                Dim contexts() As CompiledDataContext = Login_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 4)
                If (contexts(1) Is Nothing) Then
                    contexts(1) = New Login_Expressions_TypedDataContext2(locations, activityContext, true)
                End If
                Dim cdc As Login_Expressions_TypedDataContext2 = CType(contexts(1),Login_Expressions_TypedDataContext2)
                Return cdc.GetLocation(Of String)(AddressOf cdc.ValueType___Expr14Get, AddressOf cdc.ValueType___Expr14Set, expressionId, Me.rootActivity, activityContext)
            End If
            ' Unknown ids produce Nothing instead of an exception.
            Return Nothing
        End Function
        
        ''' <summary>
        ''' Evaluates from Location objects the runtime has already resolved, with no activity
        ''' context. No cache is involved, so each call builds a fresh data context and nothing is
        ''' shared between calls. Reference ids return a location made from the getter and setter
        ''' alone, without the id, root and context that the other overload passes.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location)) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
            If (expressionId = 0) Then
                ' True again derives the offset from locations.Count minus the count that Validate
                ' last stored for the class. That value is only meaningful after
                ' CanExecuteExpression has run Validate for this id; before that, the stored count
                ' is 0 and the offset would equal the whole list length.
                Dim cdc As Login_Expressions_TypedDataContext2_ForReadOnly = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, true)
                Return cdc.ValueType___Expr0Get
            End If
            If (expressionId = 1) Then
                Dim cdc As Login_Expressions_TypedDataContext2_ForReadOnly = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, true)
                Return cdc.ValueType___Expr1Get
            End If
            If (expressionId = 2) Then
                Dim cdc As Login_Expressions_TypedDataContext2_ForReadOnly = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, true)
                Return cdc.ValueType___Expr2Get
            End If
            If (expressionId = 3) Then
                ' With only the two delegates, writes through the returned location run
                ' ValueType___Expr3Set directly and set the process working directory.
                Dim cdc As Login_Expressions_TypedDataContext2 = New Login_Expressions_TypedDataContext2(locations, true)
                Return cdc.GetLocation(Of String)(AddressOf cdc.ValueType___Expr3Get, AddressOf cdc.ValueType___Expr3Set)
            End If
            If (expressionId = 4) Then
                Dim cdc As Login_Expressions_TypedDataContext2_ForReadOnly = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, true)
                Return cdc.ValueType___Expr4Get
            End If
            If (expressionId = 5) Then
                Dim cdc As Login_Expressions_TypedDataContext2_ForReadOnly = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, true)
                Return cdc.ValueType___Expr5Get
            End If
            If (expressionId = 6) Then
                ' A settable location over in_Username; assigning it writes into the resolved
                ' Location entry at index 0 plus the offset.
                Dim cdc As Login_Expressions_TypedDataContext2 = New Login_Expressions_TypedDataContext2(locations, true)
                Return cdc.GetLocation(Of String)(AddressOf cdc.ValueType___Expr6Get, AddressOf cdc.ValueType___Expr6Set)
            End If
            If (expressionId = 7) Then
                ' Settable SecureString location over in_Password at index 2 plus the offset.
                Dim cdc As Login_Expressions_TypedDataContext2 = New Login_Expressions_TypedDataContext2(locations, true)
                Return cdc.GetLocation(Of System.Security.SecureString)(AddressOf cdc.ValueType___Expr7Get, AddressOf cdc.ValueType___Expr7Set)
            End If
            If (expressionId = 8) Then
                Dim cdc As Login_Expressions_TypedDataContext2_ForReadOnly = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, true)
                Return cdc.ValueType___Expr8Get
            End If
            If (expressionId = 9) Then
                ' Uses the five-location class, as the other overload does, so the offset here is
                ' also locations.Count minus 5.
                Dim cdc As Login_Expressions_TypedDataContext5_ForReadOnly = New Login_Expressions_TypedDataContext5_ForReadOnly(locations, true)
                Return cdc.ValueType___Expr9Get
            End If
            If (expressionId = 10) Then
                ' in_Password as a value, through the read-only level 3 class whose expected count
                ' is 5.
                Dim cdc As Login_Expressions_TypedDataContext3_ForReadOnly = New Login_Expressions_TypedDataContext3_ForReadOnly(locations, true)
                Return cdc.ValueType___Expr10Get
            End If
            If (expressionId = 11) Then
                Dim cdc As Login_Expressions_TypedDataContext2_ForReadOnly = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, true)
                Return cdc.ValueType___Expr11Get
            End If
            If (expressionId = 12) Then
                Dim cdc As Login_Expressions_TypedDataContext2_ForReadOnly = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, true)
                Return cdc.ValueType___Expr12Get
            End If
            If (expressionId = 13) Then
                Dim cdc As Login_Expressions_TypedDataContext2_ForReadOnly = New Login_Expressions_TypedDataContext2_ForReadOnly(locations, true)
                Return cdc.ValueType___Expr13Get
            End If
            If (expressionId = 14) Then
                Dim cdc As Login_Expressions_TypedDataContext2 = New Login_Expressions_TypedDataContext2(locations, true)
                Return cdc.GetLocation(Of String)(AddressOf cdc.ValueType___Expr14Get, AddressOf cdc.ValueType___Expr14Set)
            End If
            ' Out-of-range ids return Nothing, as in the other overload.
            Return Nothing
        End Function
        
        ''' <summary>
        ''' Decides, in a fixed order, whether an expression with this text and kind can be served
        ''' here, and if so returns its id through expressionId. A branch matches only when the
        ''' kind, the exact text and the Validate call for its context class all agree, and the
        ''' first match wins. Strings compare with the default binary, case-sensitive rule. For
        ''' example, a reference to System.Environment.CurrentDirectory matches the check for id 3
        ''' before the one for id 14.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Public Function CanExecuteExpression(ByVal expressionText As String, ByVal isReference As Boolean, ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByRef expressionId As Integer) As Boolean Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.CanExecuteExpression
            ' Passing True for validateLocationCount makes Validate align its checks with the end
            ' of the list instead of index 0. It also records the class's expected count, which
            ' the InvokeExpression constructors later subtract from the list length.
            If (((isReference = false)  _
                        AndAlso (expressionText = "__QuabeDex.Login__.CompilationFlags.EnableCurrentDirectoryWrapper"))  _
                        AndAlso Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
                expressionId = 0
                Return true
            End If
            If (((isReference = false)  _
                        AndAlso (expressionText = "System.Environment.CurrentDirectory"))  _
                        AndAlso Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
                expressionId = 1
                Return true
            End If
            ' Inside the VB string literal each doubled quote stands for one quote character, so
            ' the text matched is the expression as written in the workflow, embedded string
            ' literals included.
            If (((isReference = false)  _
                        AndAlso (expressionText = "System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(""QuabeDex.Login, ElvoTix.Activities"").Assembly.Location).Directory.FullName, """".Replace(""\""C, System.IO.Path.DirectorySeparatorChar))"))  _
                        AndAlso Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
                expressionId = 2
                Return true
            End If
            ' Same text as id 1 but as a reference. It validates against the read-write class,
            ' because the returned location must be able to assign the directory.
            If (((isReference = true)  _
                        AndAlso (expressionText = "System.Environment.CurrentDirectory"))  _
                        AndAlso Login_Expressions_TypedDataContext2.Validate(locations, true, 0)) Then
                expressionId = 3
                Return true
            End If
            If (((isReference = false)  _
                        AndAlso (expressionText = """Start - ElvoTix_Login"""))  _
                        AndAlso Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
                expressionId = 4
                Return true
            End If
            ' Matched verbatim, including the lower-case andAlso; a text differing in case or
            ' spacing falls through to -1.
            If (((isReference = false)  _
                        AndAlso (expressionText = "in_Username is Nothing andAlso in_Password is Nothing"))  _
                        AndAlso Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
                expressionId = 5
                Return true
            End If
            ' Reference to in_Username; the read-write level 2 shape needs at least four
            ' references, ending with the three arguments and ____currentDirectory____.
            If (((isReference = true)  _
                        AndAlso (expressionText = "in_Username"))  _
                        AndAlso Login_Expressions_TypedDataContext2.Validate(locations, true, 0)) Then
                expressionId = 6
                Return true
            End If
            ' Reference to in_Password, validated on the same four-location shape as id 6.
            If (((isReference = true)  _
                        AndAlso (expressionText = "in_Password"))  _
                        AndAlso Login_Expressions_TypedDataContext2.Validate(locations, true, 0)) Then
                expressionId = 7
                Return true
            End If
            ' Value of in_Url; only the read-only level 2 shape is required.
            If (((isReference = false)  _
                        AndAlso (expressionText = "in_Url"))  _
                        AndAlso Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
                expressionId = 8
                Return true
            End If
            ' The value form of in_Username is matched only when the last five references end with
            ' ContextTarget of type Object, because it validates through
            ' Login_Expressions_TypedDataContext5_ForReadOnly. With only the four level-2
            ' references, the ContextTarget check fails and this text falls through to -1.
            If (((isReference = false)  _
                        AndAlso (expressionText = "in_Username"))  _
                        AndAlso Login_Expressions_TypedDataContext5_ForReadOnly.Validate(locations, true, 0)) Then
                expressionId = 9
                Return true
            End If
            ' The value form of in_Password also needs ContextTarget in fifth-from-last place,
            ' through the read-only level 3 class.
            If (((isReference = false)  _
                        AndAlso (expressionText = "in_Password"))  _
                        AndAlso Login_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0)) Then
                expressionId = 10
                Return true
            End If
            ' The fixed end-marker text evaluated by id 11.
            If (((isReference = false)  _
                        AndAlso (expressionText = """End - ElvoTix_Login"""))  _
                        AndAlso Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
                expressionId = 11
                Return true
            End If
            ' Id 12 evaluates to the constant True, like id 0.
            If (((isReference = false)  _
                        AndAlso (expressionText = "__QuabeDex.Login__.CompilationFlags.EnableCurrentDirectoryWrapper"))  _
                        AndAlso Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
                expressionId = 12
                Return true
            End If
            ' The workflow variable ____currentDirectory____ as a value; the read-only level 2
            ' Validate checks that it is a String at index 3 of the aligned block.
            If (((isReference = false)  _
                        AndAlso (expressionText = "____currentDirectory____"))  _
                        AndAlso Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
                expressionId = 13
                Return true
            End If
            ' Id 14 reads and writes Environment.CurrentDirectory exactly like id 3.
            If (((isReference = true)  _
                        AndAlso (expressionText = "System.Environment.CurrentDirectory"))  _
                        AndAlso Login_Expressions_TypedDataContext2.Validate(locations, true, 0)) Then
                expressionId = 14
                Return true
            End If
            ' Writing -1 on failure means the caller never sees an id left over from an earlier
            ' call, and False reports that this root cannot serve the expression.
            expressionId = -1
            Return false
        End Function
        
        ''' <summary>
        ''' Lists the names of the workflow locations an id reads or writes. Ids that touch only
        ''' constants or Environment.CurrentDirectory (0 to 4, 11, 12 and 14) get an empty list,
        ''' while id 5 gets two names, in_Username then in_Password. A new list is built on each
        ''' call, so callers may change it without affecting later results.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Public Function GetRequiredLocations(ByVal expressionId As Integer) As System.Collections.Generic.IList(Of String) Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetRequiredLocations
            Dim result As System.Collections.Generic.List(Of String) = New System.Collections.Generic.List(Of String)
            If (expressionId = 5) Then
                result.Add("in_Username")
                result.Add("in_Password")
            End If
            If (expressionId = 6) Then
                result.Add("in_Username")
            End If
            If (expressionId = 7) Then
                result.Add("in_Password")
            End If
            If (expressionId = 8) Then
                result.Add("in_Url")
            End If
            If (expressionId = 9) Then
                result.Add("in_Username")
            End If
            If (expressionId = 10) Then
                result.Add("in_Password")
            End If
            ' Id 13 needs the ____currentDirectory____ variable, whereas ids 1, 3 and 14 read the
            ' process directory and need no location.
            If (expressionId = 13) Then
                result.Add("____currentDirectory____")
            End If
            Return result
        End Function
        
        ''' <summary>
        ''' Returns a LINQ expression tree for an id. It builds a context from location references
        ''' only; that constructor computes no offset, and no location value is read while the tree
        ''' is built. Each branch uses the same context class as InvokeExpression for that id, so a
        ''' body changed in one place must match the other. Unknown ids return Nothing.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Public Function GetExpressionTreeForExpression(ByVal expressionId As Integer, ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference)) As System.Linq.Expressions.Expression Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetExpressionTreeForExpression
            If (expressionId = 0) Then
                Return (New Login_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr0GetTree
            End If
            If (expressionId = 1) Then
                Return (New Login_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr1GetTree
            End If
            If (expressionId = 2) Then
                Return (New Login_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr2GetTree
            End If
            If (expressionId = 3) Then
                Return (New Login_Expressions_TypedDataContext2(locationReferences)).__Expr3GetTree
            End If
            If (expressionId = 4) Then
                Return (New Login_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr4GetTree
            End If
            If (expressionId = 5) Then
                Return (New Login_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr5GetTree
            End If
            If (expressionId = 6) Then
                Return (New Login_Expressions_TypedDataContext2(locationReferences)).__Expr6GetTree
            End If
            If (expressionId = 7) Then
                Return (New Login_Expressions_TypedDataContext2(locationReferences)).__Expr7GetTree
            End If
            If (expressionId = 8) Then
                Return (New Login_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr8GetTree
            End If
            If (expressionId = 9) Then
                Return (New Login_Expressions_TypedDataContext5_ForReadOnly(locationReferences)).__Expr9GetTree
            End If
            If (expressionId = 10) Then
                Return (New Login_Expressions_TypedDataContext3_ForReadOnly(locationReferences)).__Expr10GetTree
            End If
            If (expressionId = 11) Then
                Return (New Login_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr11GetTree
            End If
            If (expressionId = 12) Then
                Return (New Login_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr12GetTree
            End If
            If (expressionId = 13) Then
                Return (New Login_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr13GetTree
            End If
            If (expressionId = 14) Then
                Return (New Login_Expressions_TypedDataContext2(locationReferences)).__Expr14GetTree
            End If
            Return Nothing
        End Function
        
        ''' <summary>
        ''' Base of the read-write chain. It declares no locations, so its Validate records an
        ''' expected count of 0. Its SetLocationsOffset is the last link in the offset chain started
        ''' by derived classes, and its shared helpers forward straight to CompiledDataContext.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Private Class Login_Expressions_TypedDataContext0
            Inherits CompiledDataContext
            
            '<summary>
            'Maps variables, arguments, and values to and from arrays.
            '</summary>
            Private locationsOffset As Integer
            
            '<summary>
            'Number of variables, arguments, and values.
            '</summary>
            Private Shared expectedLocationsCount As Integer
            
            ''' <summary>
            ''' When computelocationsOffset is True, the offset is the list length minus this
            ''' class's expected count. Derived constructors pass False here, so only the most
            ''' derived class computes the offset, using its own larger expected count.
            ''' </summary>
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, activityContext)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext0.expectedLocationsCount))
                End If
            End Sub
            
            ''' <summary>
            ''' Same offset rule for already resolved Location objects, used by the context-free
            ''' InvokeExpression overload.
            ''' </summary>
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
                MyBase.New(locations)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext0.expectedLocationsCount))
                End If
            End Sub
            
            ''' <summary>
            ''' Used only to build expression trees: no activity context and no offset.
            ''' </summary>
            Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
                MyBase.New(locationReferences)
            End Sub
            
            '<summary>
            'Generated Helper Method: May be overwritten, please set helperMethodName attribute to the name of replacement method.
            '</summary>
            Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activity, ByVal forImplementation As Boolean) As Object
                Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
            End Function
            
            '<summary>
            'Generated Helper Method: May be overwritten, please set helperMethodName attribute to the name of replacement method.
            '</summary>
            Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
                ' Every nested class carries an identical forwarder, so InvokeExpression can call
                ' it on whichever class it is about to place in a cache slot.
                Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
            End Function
            
            '<summary>
            'Helper wrapper for setting the value of the locationOffset field, which contains the offset WorkflowDataContext must apply when resolving variables, arguments, and values.
            '</summary>
            Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
                ' Stores the offset for properties declared at this level; this class declares
                ' none, so the value is only kept in step with its derived classes.
                Me.locationsOffset = locationsOffsetValue
            End Sub
            
            '<summary>
            'Validate the Bindings in left to right order, and cache required information for Location retrieval.
            '</summary>
            Public Shared Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
                ' A list cannot have a negative count, so with no locations of its own this level
                ' accepts every list it is given.
                If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                    Return false
                End If
                ' The field is Shared, so the count is common to every instance of this class.
                ' Constructors that compute an offset read whatever value the most recent Validate
                ' left here.
                Login_Expressions_TypedDataContext0.expectedLocationsCount = 0
                Return true
            End Function
        End Class
        
        ''' <summary>
        ''' Read-only twin of Login_Expressions_TypedDataContext0 and base of the read-only chain,
        ''' with the same behavior. InvokeExpression calls its GetDataContextActivitiesHelper once
        ''' to fill dataContextActivities.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Private Class Login_Expressions_TypedDataContext0_ForReadOnly
            Inherits CompiledDataContext
            
            '<summary>
            'Maps variables, arguments, and values to and from arrays.
            '</summary>
            Private locationsOffset As Integer
            
            '<summary>
            'Number of variables, arguments, and values.
            '</summary>
            Private Shared expectedLocationsCount As Integer
            
            ''' <summary>
            ''' Same rule as the read-write base: derived constructors pass False, so this level
            ''' does not subtract its expected count of 0 from the list length.
            ''' </summary>
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, activityContext)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
                MyBase.New(locations)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
                End If
            End Sub
            
            ''' <summary>
            ''' Tree-building constructor; leaves the offset at its default.
            ''' </summary>
            Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
                MyBase.New(locationReferences)
            End Sub
            
            '<summary>
            'Generated Helper Method: May be overwritten, please set helperMethodName attribute to the name of replacement method.
            '</summary>
            Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activity, ByVal forImplementation As Boolean) As Object
                ' Called from InvokeExpression only while dataContextActivities is still Nothing;
                ' the result is kept for every later call.
                Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
            End Function
            
            '<summary>
            'Generated Helper Method: May be overwritten, please set helperMethodName attribute to the name of replacement method.
            '</summary>
            Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
                Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
            End Function
            
            '<summary>
            'Helper wrapper for setting the value of the locationOffset field, which contains the offset WorkflowDataContext must apply when resolving variables, arguments, and values.
            '</summary>
            Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
                ' Terminal store of the offset for the read-only chain; derived classes call it
                ' through MyBase after setting their own field.
                Me.locationsOffset = locationsOffsetValue
            End Sub
            
            '<summary>
            'Validate the Bindings in left to right order, and cache required information for Location retrieval.
            '</summary>
            Public Shared Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
                ' Never rejects a list, since the count cannot be negative. This level adds no
                ' names to check.
                If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                    Return false
                End If
                Login_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount = 0
                Return true
            End Function
        End Class
        
        ''' <summary>
        ''' Adds the three workflow arguments, at indices 0 to 2 past the offset: in_Username and
        ''' in_Url as String and in_Password as SecureString. Each property reads and writes through
        ''' GetVariableValue and SetVariableValue, and every read-write class further down the chain
        ''' inherits them.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Private Class Login_Expressions_TypedDataContext1
            Inherits Login_Expressions_TypedDataContext0
            
            '<summary>
            'Maps variables, arguments, and values to and from arrays.
            '</summary>
            Private locationsOffset As Integer
            
            '<summary>
            'Number of variables, arguments, and values.
            '</summary>
            Private Shared expectedLocationsCount As Integer
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
                ' False stops Login_Expressions_TypedDataContext0 from computing its own offset.
                ' With its expected count of 0, that offset would equal the whole list length and
                ' point past these arguments.
                MyBase.New(locations, activityContext, false)
                If computelocationsOffset Then
                    ' Example: with exactly 3 references the offset is 0; with 5, it is 2, so
                    ' in_Username is read from index 2.
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext1.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext1.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
                MyBase.New(locationReferences)
            End Sub
            
            '<summary>
            'Resolves the Arguments associated with the Activity Login_Expressions.Login_Expressions_TypedDataContext1.
            '</summary>
            Protected Property in_Username As String
                Get
                    ' The stored Object is converted with CType; Nothing passes through as
                    ' Nothing, and Validate has already checked that this slot is declared as
                    ' String.
                    Return CType(Me.GetVariableValue(0+Me.locationsOffset) ,String)
                End Get
                Set
                    ' Assigns into the argument's location at the same index that the getter
                    ' reads.
                    Me.SetVariableValue(0+Me.locationsOffset, value)
                End Set
            End Property
            
            '<summary>
            'Resolves the Arguments associated with the Activity Login_Expressions.Login_Expressions_TypedDataContext1.
            '</summary>
            Protected Property in_Url As String
                Get
                    Return CType(Me.GetVariableValue(1+Me.locationsOffset) ,String)
                End Get
                Set
                    Me.SetVariableValue(1+Me.locationsOffset, value)
                End Set
            End Property
            
            '<summary>
            'Resolves the Arguments associated with the Activity Login_Expressions.Login_Expressions_TypedDataContext1.
            '</summary>
            Protected Property in_Password As System.Security.SecureString
                Get
                    ' Returned as the same SecureString object, with no copy made here.
                    Return CType(Me.GetVariableValue(2+Me.locationsOffset) ,System.Security.SecureString)
                End Get
                Set
                    Me.SetVariableValue(2+Me.locationsOffset, value)
                End Set
            End Property
            
            '<summary>
            'Generated Helper Method: May be overwritten, please set helperMethodName attribute to the name of replacement method.
            '</summary>
            Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
                Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
            End Function
            
            '<summary>
            'Helper wrapper for setting the value of the locationOffset field, which contains the offset WorkflowDataContext must apply when resolving variables, arguments, and values.
            '</summary>
            Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
                ' Sets this level's own private field first, then passes the same value down, so
                ' every level holds an identical offset; each level's properties read only their
                ' own field. Because this method shadows the base version instead of overriding
                ' it, a constructor calling Me.SetLocationsOffset runs the version of its own
                ' class.
                Me.locationsOffset = locationsOffsetValue
                MyBase.SetLocationsOffset(Me.locationsOffset)
            End Sub
            
            '<summary>
            'Validate the Bindings in left to right order, and cache required information for Location retrieval.
            '</summary>
            Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
                ' When called directly with True, the list must hold at least 3 references and the
                ' checks align with its last 3. When a derived Validate calls with False, the
                ' offset it passes in is used unchanged.
                If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                    Return false
                End If
                If validateLocationCount Then
                    ' Example: 6 references give offset 3 here, so the names are checked at
                    ' indices 3, 4 and 5.
                    offset = locationReferences.Count - 3
                End If
                ' This runs even when a derived Validate is the caller. The derived class is
                ' unaffected, because it reads its own Shared count.
                Login_Expressions_TypedDataContext1.expectedLocationsCount = 3
                ' Name and exact type must both match at each index; Is compares Type objects, so
                ' a derived type fails. The order in_Username, in_Url, in_Password must stay in
                ' step with the property indices 0, 1 and 2 above.
                If (Not (((locationReferences(offset + 0).Name = "in_Username")  _
                                AndAlso (locationReferences(offset + 0).Type Is GetType(String))))  _
                            OrElse  _
                            Not (((locationReferences(offset + 1).Name = "in_Url")  _
                                AndAlso (locationReferences(offset + 1).Type Is GetType(String))))  _
                            OrElse  _
                            Not (((locationReferences(offset + 2).Name = "in_Password")  _
                                AndAlso (locationReferences(offset + 2).Type Is GetType(System.Security.SecureString))))) Then
                    Return false
                End If
                ' Delegates with False and the same offset, so the base checks stay aligned with
                ' this level's block rather than with its own count.
                If Not Login_Expressions_TypedDataContext0.Validate(locationReferences, false, offset) Then
                    Return false
                End If
                Return true
            End Function
        End Class
        
        ''' <summary>
        ''' Same three arguments as Login_Expressions_TypedDataContext1, but with getters only, so
        ''' no expression evaluated through the read-only chain can assign them.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Private Class Login_Expressions_TypedDataContext1_ForReadOnly
            Inherits Login_Expressions_TypedDataContext0_ForReadOnly
            
            '<summary>
            'Maps variables, arguments, and values to and from arrays.
            '</summary>
            Private locationsOffset As Integer
            
            '<summary>
            'Number of variables, arguments, and values.
            '</summary>
            Private Shared expectedLocationsCount As Integer
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
                ' False keeps the read-only base from deriving an offset from its count of 0.
                MyBase.New(locations, activityContext, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
                MyBase.New(locationReferences)
            End Sub
            
            '<summary>
            'Resolves the Arguments associated with the Activity Login_Expressions.Login_Expressions_TypedDataContext1_ForReadOnly.
            '</summary>
            Protected ReadOnly Property in_Username As String
                Get
                    ' Same index and conversion as the read-write property; only the setter is
                    ' absent.
                    Return CType(Me.GetVariableValue(0+Me.locationsOffset) ,String)
                End Get
            End Property
            
            '<summary>
            'Resolves the Arguments associated with the Activity Login_Expressions.Login_Expressions_TypedDataContext1_ForReadOnly.
            '</summary>
            Protected ReadOnly Property in_Url As String
                Get
                    Return CType(Me.GetVariableValue(1+Me.locationsOffset) ,String)
                End Get
            End Property
            
            '<summary>
            'Resolves the Arguments associated with the Activity Login_Expressions.Login_Expressions_TypedDataContext1_ForReadOnly.
            '</summary>
            Protected ReadOnly Property in_Password As System.Security.SecureString
                Get
                    ' Returns the SecureString object held in the location.
                    Return CType(Me.GetVariableValue(2+Me.locationsOffset) ,System.Security.SecureString)
                End Get
            End Property
            
            '<summary>
            'Generated Helper Method: May be overwritten, please set helperMethodName attribute to the name of replacement method.
            '</summary>
            Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
                Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
            End Function
            
            '<summary>
            'Helper wrapper for setting the value of the locationOffset field, which contains the offset WorkflowDataContext must apply when resolving variables, arguments, and values.
            '</summary>
            Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
                ' Same chaining as the read-write level: this field first, then the base, so all
                ' read-only levels share one offset.
                Me.locationsOffset = locationsOffsetValue
                MyBase.SetLocationsOffset(Me.locationsOffset)
            End Sub
            
            '<summary>
            'Validate the Bindings in left to right order, and cache required information for Location retrieval.
            '</summary>
            Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
                ' Requires at least 3 references when counting; otherwise relies on the caller's
                ' offset.
                If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                    Return false
                End If
                If validateLocationCount Then
                    offset = locationReferences.Count - 3
                End If
                Login_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount = 3
                ' Identical name, type and order checks to the read-write twin, so both chains
                ' accept the same shapes.
                If (Not (((locationReferences(offset + 0).Name = "in_Username")  _
                                AndAlso (locationReferences(offset + 0).Type Is GetType(String))))  _
                            OrElse  _
                            Not (((locationReferences(offset + 1).Name = "in_Url")  _
                                AndAlso (locationReferences(offset + 1).Type Is GetType(String))))  _
                            OrElse  _
                            Not (((locationReferences(offset + 2).Name = "in_Password")  _
                                AndAlso (locationReferences(offset + 2).Type Is GetType(System.Security.SecureString))))) Then
                    Return false
                End If
                ' Continues with False and the same offset, so the base level's checks stay
                ' aligned with this block.
                If Not Login_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, false, offset) Then
                    Return false
                End If
                Return true
            End Function
        End Class
        
        ''' <summary>
        ''' Adds the String variable ____currentDirectory____ at index 3 and holds the settable
        ''' expressions: ids 3 and 14 get and set Environment.CurrentDirectory, id 6 gets and sets
        ''' in_Username, and id 7 gets and sets in_Password. InvokeExpression keeps one instance in
        ''' cache slot 1.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Private Class Login_Expressions_TypedDataContext2
            Inherits Login_Expressions_TypedDataContext1
            
            '<summary>
            'Maps variables, arguments, and values to and from arrays.
            '</summary>
            Private locationsOffset As Integer
            
            '<summary>
            'Number of variables, arguments, and values.
            '</summary>
            Private Shared expectedLocationsCount As Integer
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
                ' False to the base matters. With 4 references this class computes offset 0 and
                ' passes it down, whereas Login_Expressions_TypedDataContext1 alone would subtract
                ' its count of 3, compute 1 and shift every argument by one place.
                MyBase.New(locations, activityContext, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext2.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext2.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
                MyBase.New(locationReferences)
            End Sub
            
            '<summary>
            'Resolves the Variables associated with the Activity Login_Expressions.Login_Expressions_TypedDataContext2.
            '</summary>
            Protected Property ____currentDirectory____ As String
                Get
                    ' Reads the workflow variable at index 3 plus the offset; Validate has checked
                    ' that it is declared as String.
                    Return CType(Me.GetVariableValue(3+Me.locationsOffset) ,String)
                End Get
                Set
                    ' Writes the workflow variable, not the process working directory.
                    Me.SetVariableValue(3+Me.locationsOffset, value)
                End Set
            End Property
            
            '<summary>
            'Generated Helper Method: May be overwritten, please set helperMethodName attribute to the name of replacement method.
            '</summary>
            Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
                ' Called by InvokeExpression for ids 3, 6, 7 and 14 before it reads or fills slot
                ' 1.
                Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
            End Function
            
            '<summary>
            'Helper wrapper for setting the value of the locationOffset field, which contains the offset WorkflowDataContext must apply when resolving variables, arguments, and values.
            '</summary>
            Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
                ' Same chaining: this level's field, then Context1's, then Context0's, all set to
                ' one value.
                Me.locationsOffset = locationsOffsetValue
                MyBase.SetLocationsOffset(Me.locationsOffset)
            End Sub
            
            ''' <summary>
            ''' The tree body must match __Expr3Get; GetExpressionTreeForExpression returns this
            ''' tree for id 3, while the getter is what actually runs.
            ''' </summary>
            Friend Function __Expr3GetTree() As System.Linq.Expressions.Expression
                Dim exprTree As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
                Return Me.RewriteExpressionTree(exprTree)
            End Function
            
            <DebuggerHidden()>  _
            Public Function __Expr3Get() As String
                Return System.Environment.CurrentDirectory
            End Function
            
            Public Function ValueType___Expr3Get() As String
                ' Refreshes value-type values before the read. The same order, refresh then read,
                ' is used by every ValueType getter here.
                Me.GetValueTypeValues
                Return __Expr3Get
            End Function
            
            <DebuggerHidden()>  _
            Public Sub __Expr3Set(ByVal value As String)
                ' Assigning Environment.CurrentDirectory affects every thread and workflow in the
                ' process; a path that does not exist makes the assignment throw.
                System.Environment.CurrentDirectory = value
            End Sub
            
            Public Sub ValueType___Expr3Set(ByVal value As String)
                ' Order matters: refresh value-type values, perform the assignment, then push
                ' value-type values back, so the change becomes visible through the locations.
                Me.GetValueTypeValues
                __Expr3Set(value)
                Me.SetValueTypeValues
            End Sub
            
            Friend Function __Expr6GetTree() As System.Linq.Expressions.Expression
                ' The lambda captures Me, so the tree refers to this context's in_Username
                ' property; the base class's RewriteExpressionTree processes the tree before it is
                ' returned.
                Dim exprTree As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.in_Username
                Return Me.RewriteExpressionTree(exprTree)
            End Function
            
            <DebuggerHidden()>  _
            Public Function __Expr6Get() As String
                Return Me.in_Username
            End Function
            
            Public Function ValueType___Expr6Get() As String
                Me.GetValueTypeValues
                Return __Expr6Get
            End Function
            
            <DebuggerHidden()>  _
            Public Sub __Expr6Set(ByVal value As String)
                ' Goes through the read-write property, so the value lands at index 0 plus the
                ' offset.
                Me.in_Username = value
            End Sub
            
            Public Sub ValueType___Expr6Set(ByVal value As String)
                ' Refresh, assign, push back: the same order as ValueType___Expr3Set.
                Me.GetValueTypeValues
                __Expr6Set(value)
                Me.SetValueTypeValues
            End Sub
            
            Friend Function __Expr7GetTree() As System.Linq.Expressions.Expression
                ' Tree for the in_Password reference; typed Func(Of SecureString) to match the
                ' location type used in InvokeExpression.
                Dim exprTree As System.Linq.Expressions.Expression(Of System.Func(Of System.Security.SecureString)) = Function() Me.in_Password
                Return Me.RewriteExpressionTree(exprTree)
            End Function
            
            <DebuggerHidden()>  _
            Public Function __Expr7Get() As System.Security.SecureString
                Return Me.in_Password
            End Function
            
            Public Function ValueType___Expr7Get() As System.Security.SecureString
                Me.GetValueTypeValues
                Return __Expr7Get
            End Function
            
            <DebuggerHidden()>  _
            Public Sub __Expr7Set(ByVal value As System.Security.SecureString)
                ' Stores the SecureString object itself into the argument's location.
                Me.in_Password = value
            End Sub
            
            Public Sub ValueType___Expr7Set(ByVal value As System.Security.SecureString)
                Me.GetValueTypeValues
                __Expr7Set(value)
                Me.SetValueTypeValues
            End Sub
            
            ''' <summary>
            ''' Same body as id 3; the two trees and getters must be kept alike if either changes.
            ''' </summary>
            Friend Function __Expr14GetTree() As System.Linq.Expressions.Expression
                Dim exprTree As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
                Return Me.RewriteExpressionTree(exprTree)
            End Function
            
            <DebuggerHidden()>  _
            Public Function __Expr14Get() As String
                Return System.Environment.CurrentDirectory
            End Function
            
            Public Function ValueType___Expr14Get() As String
                Me.GetValueTypeValues
                Return __Expr14Get
            End Function
            
            <DebuggerHidden()>  _
            Public Sub __Expr14Set(ByVal value As String)
                ' Process-wide assignment, exactly as in __Expr3Set.
                System.Environment.CurrentDirectory = value
            End Sub
            
            Public Sub ValueType___Expr14Set(ByVal value As String)
                Me.GetValueTypeValues
                __Expr14Set(value)
                Me.SetValueTypeValues
            End Sub
            
            '<summary>
            'Validate the Bindings in left to right order, and cache required information for Location retrieval.
            '</summary>
            Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
                ' With validateLocationCount, fewer than 4 references fails before any index is
                ' read. Example: 4 references align at offset 0; ____currentDirectory____ is
                ' checked at index 3, then Context1 checks indices 0 to 2.
                If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                    Return false
                End If
                If validateLocationCount Then
                    offset = locationReferences.Count - 4
                End If
                ' Recorded for the constructors, which subtract 4 from the list length to find the
                ' offset.
                Login_Expressions_TypedDataContext2.expectedLocationsCount = 4
                If Not (((locationReferences(offset + 3).Name = "____currentDirectory____")  _
                                AndAlso (locationReferences(offset + 3).Type Is GetType(String)))) Then
                    Return false
                End If
                ' Passing the computed offset down lets the argument checks run on the same block.
                If Not Login_Expressions_TypedDataContext1.Validate(locationReferences, false, offset) Then
                    Return false
                End If
                Return true
            End Function
        End Class
        
        ''' <summary>
        ''' Read-only level holding most value expressions: constants (ids 0, 4, 11 and 12), the
        ''' process directory (1), the assembly-relative path (2), the test for both credentials
        ''' being Nothing (5), in_Url (8) and the ____currentDirectory____ variable (13).
        ''' InvokeExpression caches one instance in slot 0.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Private Class Login_Expressions_TypedDataContext2_ForReadOnly
            Inherits Login_Expressions_TypedDataContext1_ForReadOnly
            
            '<summary>
            'Maps variables, arguments, and values to and from arrays.
            '</summary>
            Private locationsOffset As Integer
            
            '<summary>
            'Number of variables, arguments, and values.
            '</summary>
            Private Shared expectedLocationsCount As Integer
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
                ' False keeps the read-only level 1 from subtracting its own count of 3; only this
                ' level's count of 4 decides the offset.
                MyBase.New(locations, activityContext, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
                MyBase.New(locationReferences)
            End Sub
            
            '<summary>
            'Resolves the Variables associated with the Activity Login_Expressions.Login_Expressions_TypedDataContext2_ForReadOnly.
            '</summary>
            Protected ReadOnly Property ____currentDirectory____ As String
                Get
                    ' Read-only view of the variable at index 3 plus the offset, used by id 13.
                    Return CType(Me.GetVariableValue(3+Me.locationsOffset) ,String)
                End Get
            End Property
            
            '<summary>
            'Generated Helper Method: May be overwritten, please set helperMethodName attribute to the name of replacement method.
            '</summary>
            Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
                ' Used by InvokeExpression for every slot-0 id.
                Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
            End Function
            
            '<summary>
            'Helper wrapper for setting the value of the locationOffset field, which contains the offset WorkflowDataContext must apply when resolving variables, arguments, and values.
            '</summary>
            Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
                Me.locationsOffset = locationsOffsetValue
                MyBase.SetLocationsOffset(Me.locationsOffset)
            End Sub
            
            Friend Function __Expr0GetTree() As System.Linq.Expressions.Expression
                ' A constant body; the tree still goes through RewriteExpressionTree, like every
                ' other id.
                Dim exprTree As System.Linq.Expressions.Expression(Of System.Func(Of Boolean)) = Function() true
                Return Me.RewriteExpressionTree(exprTree)
            End Function
            
            <DebuggerHidden()>  _
            Public Function __Expr0Get() As Boolean
                Return true
            End Function
            
            Public Function ValueType___Expr0Get() As Boolean
                Me.GetValueTypeValues
                Return __Expr0Get
            End Function
            
            Friend Function __Expr1GetTree() As System.Linq.Expressions.Expression
                ' Read on each evaluation, never cached, so the tree and the getter always observe
                ' the current process directory.
                Dim exprTree As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.Environment.CurrentDirectory
                Return Me.RewriteExpressionTree(exprTree)
            End Function
            
            <DebuggerHidden()>  _
            Public Function __Expr1Get() As String
                Return System.Environment.CurrentDirectory
            End Function
            
            Public Function ValueType___Expr1Get() As String
                Me.GetValueTypeValues
                Return __Expr1Get
            End Function
            
            Friend Function __Expr2GetTree() As System.Linq.Expressions.Expression
                ' Must stay identical to __Expr2Get, including the type name string and the
                ' separator replacement.
                Dim exprTree As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() System.IO.Path.Combine(New System.IO.FileInfo(System.Type.GetType("QuabeDex.Login, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace("\"c, System.IO.Path.DirectorySeparatorChar))
                Return Me.RewriteExpressionTree(exprTree)
            End Function
            
            <DebuggerHidden()>  _
            Public Function __Expr2Get() As String
                ' Finds the type by its assembly-qualified name, takes the file location of the
                ' assembly that holds it, and combines that folder with a relative part in which
                ' each backslash becomes the platform's directory separator. Type.GetType loads
                ' the named assembly if it is not yet loaded.
                Return System.IO.Path.Combine(New System.IO.FileInfo(System.Type.GetType("QuabeDex.Login, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace("\"c, System.IO.Path.DirectorySeparatorChar))
            End Function
            
            Public Function ValueType___Expr2Get() As String
                Me.GetValueTypeValues
                Return __Expr2Get
            End Function
            
            Friend Function __Expr4GetTree() As System.Linq.Expressions.Expression
                ' Typed Func(Of Object), so the string reaches callers as Object, as does id 11.
                Dim exprTree As System.Linq.Expressions.Expression(Of System.Func(Of Object)) = Function() "Start - ElvoTix_Login"
                Return Me.RewriteExpressionTree(exprTree)
            End Function
            
            <DebuggerHidden()>  _
            Public Function __Expr4Get() As Object
                Return "Start - ElvoTix_Login"
            End Function
            
            Public Function ValueType___Expr4Get() As Object
                Me.GetValueTypeValues
                Return __Expr4Get
            End Function
            
            Friend Function __Expr5GetTree() As System.Linq.Expressions.Expression
                ' The tree keeps the short-circuit form so that it describes the same evaluation
                ' as __Expr5Get.
                Dim exprTree As System.Linq.Expressions.Expression(Of System.Func(Of Boolean)) = Function() ((Me.in_Username Is Nothing)  _
                            AndAlso (Me.in_Password Is Nothing))
                Return Me.RewriteExpressionTree(exprTree)
            End Function
            
            <DebuggerHidden()>  _
            Public Function __Expr5Get() As Boolean
                ' AndAlso short-circuits: in_Password is read only when in_Username is Nothing.
                Return ((Me.in_Username Is Nothing)  _
                            AndAlso (Me.in_Password Is Nothing))
            End Function
            
            Public Function ValueType___Expr5Get() As Boolean
                Me.GetValueTypeValues
                Return __Expr5Get
            End Function
            
            Friend Function __Expr8GetTree() As System.Linq.Expressions.Expression
                Dim exprTree As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.in_Url
                Return Me.RewriteExpressionTree(exprTree)
            End Function
            
            <DebuggerHidden()>  _
            Public Function __Expr8Get() As String
                ' Read-only access to the argument at index 1 plus the offset.
                Return Me.in_Url
            End Function
            
            Public Function ValueType___Expr8Get() As String
                Me.GetValueTypeValues
                Return __Expr8Get
            End Function
            
            Friend Function __Expr11GetTree() As System.Linq.Expressions.Expression
                Dim exprTree As System.Linq.Expressions.Expression(Of System.Func(Of Object)) = Function() "End - ElvoTix_Login"
                Return Me.RewriteExpressionTree(exprTree)
            End Function
            
            <DebuggerHidden()>  _
            Public Function __Expr11Get() As Object
                ' Counterpart of the start marker returned by id 4.
                Return "End - ElvoTix_Login"
            End Function
            
            Public Function ValueType___Expr11Get() As Object
                Me.GetValueTypeValues
                Return __Expr11Get
            End Function
            
            Friend Function __Expr12GetTree() As System.Linq.Expressions.Expression
                Dim exprTree As System.Linq.Expressions.Expression(Of System.Func(Of Boolean)) = Function() true
                Return Me.RewriteExpressionTree(exprTree)
            End Function
            
            <DebuggerHidden()>  _
            Public Function __Expr12Get() As Boolean
                ' Identical to id 0.
                Return true
            End Function
            
            Public Function ValueType___Expr12Get() As Boolean
                Me.GetValueTypeValues
                Return __Expr12Get
            End Function
            
            Friend Function __Expr13GetTree() As System.Linq.Expressions.Expression
                Dim exprTree As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.____currentDirectory____
                Return Me.RewriteExpressionTree(exprTree)
            End Function
            
            <DebuggerHidden()>  _
            Public Function __Expr13Get() As String
                ' Returns whatever the workflow stored in the variable, which may differ from
                ' Environment.CurrentDirectory.
                Return Me.____currentDirectory____
            End Function
            
            Public Function ValueType___Expr13Get() As String
                Me.GetValueTypeValues
                Return __Expr13Get
            End Function
            
            '<summary>
            'Validate the Bindings in left to right order, and cache required information for Location retrieval.
            '</summary>
            Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
                ' Example: 6 references give offset 2, so ____currentDirectory____ is checked at
                ' index 5 and the arguments at 2, 3 and 4.
                If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                    Return false
                End If
                If validateLocationCount Then
                    offset = locationReferences.Count - 4
                End If
                Login_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount = 4
                If Not (((locationReferences(offset + 3).Name = "____currentDirectory____")  _
                                AndAlso (locationReferences(offset + 3).Type Is GetType(String)))) Then
                    Return false
                End If
                ' The read-only level 1 then checks the three arguments on the same block.
                If Not Login_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, false, offset) Then
                    Return false
                End If
                Return true
            End Function
        End Class
        
        ''' <summary>
        ''' Adds ContextTarget, typed Object, at index 4. Its Validate needs five references, whose
        ''' last one must be ContextTarget.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Private Class Login_Expressions_TypedDataContext3
            Inherits Login_Expressions_TypedDataContext2
            
            '<summary>
            'Maps variables, arguments, and values to and from arrays.
            '</summary>
            Private locationsOffset As Integer
            
            '<summary>
            'Number of variables, arguments, and values.
            '</summary>
            Private Shared expectedLocationsCount As Integer
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
                ' False keeps level 2 from subtracting 4; with 5 references this class computes
                ' offset 0 rather than 1.
                MyBase.New(locations, activityContext, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext3.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext3.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
                MyBase.New(locationReferences)
            End Sub
            
            '<summary>
            'Resolves the Variables associated with the Activity Login_Expressions.Login_Expressions_TypedDataContext3.
            '</summary>
            Protected Property ContextTarget As Object
                Get
                    ' No conversion: the stored Object is returned as is.
                    Return Me.GetVariableValue(4+Me.locationsOffset)
                End Get
                Set
                    Me.SetVariableValue(4+Me.locationsOffset, value)
                End Set
            End Property
            
            '<summary>
            'Generated Helper Method: May be overwritten, please set helperMethodName attribute to the name of replacement method.
            '</summary>
            Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
                Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
            End Function
            
            '<summary>
            'Helper wrapper for setting the value of the locationOffset field, which contains the offset WorkflowDataContext must apply when resolving variables, arguments, and values.
            '</summary>
            Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
                Me.locationsOffset = locationsOffsetValue
                MyBase.SetLocationsOffset(Me.locationsOffset)
            End Sub
            
            '<summary>
            'Validate the Bindings in left to right order, and cache required information for Location retrieval.
            '</summary>
            Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
                ' Fewer than 5 references fails immediately when counting.
                If (validateLocationCount AndAlso (locationReferences.Count < 5)) Then
                    Return false
                End If
                If validateLocationCount Then
                    offset = locationReferences.Count - 5
                End If
                Login_Expressions_TypedDataContext3.expectedLocationsCount = 5
                ' Exact type Object is required; a location declared with any other type fails
                ' even though its value would fit in Object.
                If Not (((locationReferences(offset + 4).Name = "ContextTarget")  _
                                AndAlso (locationReferences(offset + 4).Type Is GetType(Object)))) Then
                    Return false
                End If
                ' Level 2 then checks index 3 and, through level 1, indices 0 to 2 of the same
                ' block.
                If Not Login_Expressions_TypedDataContext2.Validate(locationReferences, false, offset) Then
                    Return false
                End If
                Return true
            End Function
        End Class
        
        ''' <summary>
        ''' Read-only twin that adds ContextTarget at index 4 and holds id 10, the value of
        ''' in_Password. InvokeExpression caches it in cache slot 3.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Private Class Login_Expressions_TypedDataContext3_ForReadOnly
            Inherits Login_Expressions_TypedDataContext2_ForReadOnly
            
            '<summary>
            'Maps variables, arguments, and values to and from arrays.
            '</summary>
            Private locationsOffset As Integer
            
            '<summary>
            'Number of variables, arguments, and values.
            '</summary>
            Private Shared expectedLocationsCount As Integer
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, activityContext, false)
                If computelocationsOffset Then
                    ' Expected count 5: with 7 references the offset is 2, so in_Password, at
                    ' index 2 of the block, is read from index 4.
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
                MyBase.New(locationReferences)
            End Sub
            
            '<summary>
            'Resolves the Variables associated with the Activity Login_Expressions.Login_Expressions_TypedDataContext3_ForReadOnly.
            '</summary>
            Protected ReadOnly Property ContextTarget As Object
                Get
                    ' Read-only access with no conversion.
                    Return Me.GetVariableValue(4+Me.locationsOffset)
                End Get
            End Property
            
            '<summary>
            'Generated Helper Method: May be overwritten, please set helperMethodName attribute to the name of replacement method.
            '</summary>
            Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
                Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
            End Function
            
            '<summary>
            'Helper wrapper for setting the value of the locationOffset field, which contains the offset WorkflowDataContext must apply when resolving variables, arguments, and values.
            '</summary>
            Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
                Me.locationsOffset = locationsOffsetValue
                MyBase.SetLocationsOffset(Me.locationsOffset)
            End Sub
            
            Friend Function __Expr10GetTree() As System.Linq.Expressions.Expression
                Dim exprTree As System.Linq.Expressions.Expression(Of System.Func(Of System.Security.SecureString)) = Function() Me.in_Password
                Return Me.RewriteExpressionTree(exprTree)
            End Function
            
            <DebuggerHidden()>  _
            Public Function __Expr10Get() As System.Security.SecureString
                ' Uses the in_Password property inherited from the read-only level 1, so it cannot
                ' be assigned through this class.
                Return Me.in_Password
            End Function
            
            Public Function ValueType___Expr10Get() As System.Security.SecureString
                ' Refreshes value-type values, then returns the SecureString object held in the
                ' location.
                Me.GetValueTypeValues
                Return __Expr10Get
            End Function
            
            '<summary>
            'Validate the Bindings in left to right order, and cache required information for Location retrieval.
            '</summary>
            Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
                ' Requires five references when counting, which is why CanExecuteExpression
                ' matches id 10 only when ContextTarget is in scope.
                If (validateLocationCount AndAlso (locationReferences.Count < 5)) Then
                    Return false
                End If
                If validateLocationCount Then
                    offset = locationReferences.Count - 5
                End If
                Login_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount = 5
                ' Same exact-type check on ContextTarget as in the read-write twin.
                If Not (((locationReferences(offset + 4).Name = "ContextTarget")  _
                                AndAlso (locationReferences(offset + 4).Type Is GetType(Object)))) Then
                    Return false
                End If
                If Not Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset) Then
                    Return false
                End If
                Return true
            End Function
        End Class
        
        ''' <summary>
        ''' Adds andArgumentResolver, typed as UiPath.Core.Activities.IPlaceholderResolver, at index
        ''' 5; its Validate needs six references and checks that name and type before delegating to
        ''' level 3.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Private Class Login_Expressions_TypedDataContext4
            Inherits Login_Expressions_TypedDataContext3
            
            '<summary>
            'Maps variables, arguments, and values to and from arrays.
            '</summary>
            Private locationsOffset As Integer
            
            '<summary>
            'Number of variables, arguments, and values.
            '</summary>
            Private Shared expectedLocationsCount As Integer
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
                ' False to level 3 so that the offset is computed once, here, using the count of
                ' 6.
                MyBase.New(locations, activityContext, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext4.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext4.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
                MyBase.New(locationReferences)
            End Sub
            
            '<summary>
            'Resolves the Variables associated with the Activity Login_Expressions.Login_Expressions_TypedDataContext4.
            '</summary>
            Protected Property andArgumentResolver As UiPath.Core.Activities.IPlaceholderResolver
                Get
                    ' CType to the interface; Nothing passes through, and Validate has checked the
                    ' declared type.
                    Return CType(Me.GetVariableValue(5+Me.locationsOffset) ,UiPath.Core.Activities.IPlaceholderResolver)
                End Get
                Set
                    ' Assigns the resolver into the workflow location at index 5 plus the offset.
                    Me.SetVariableValue(5+Me.locationsOffset, value)
                End Set
            End Property
            
            '<summary>
            'Generated Helper Method: May be overwritten, please set helperMethodName attribute to the name of replacement method.
            '</summary>
            Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
                Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
            End Function
            
            '<summary>
            'Helper wrapper for setting the value of the locationOffset field, which contains the offset WorkflowDataContext must apply when resolving variables, arguments, and values.
            '</summary>
            Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
                Me.locationsOffset = locationsOffsetValue
                MyBase.SetLocationsOffset(Me.locationsOffset)
            End Sub
            
            '<summary>
            'Validate the Bindings in left to right order, and cache required information for Location retrieval.
            '</summary>
            Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
                ' Example: 8 references give offset 2, so andArgumentResolver is checked at index
                ' 7 and ContextTarget at index 6.
                If (validateLocationCount AndAlso (locationReferences.Count < 6)) Then
                    Return false
                End If
                If validateLocationCount Then
                    offset = locationReferences.Count - 6
                End If
                Login_Expressions_TypedDataContext4.expectedLocationsCount = 6
                ' The type must be exactly IPlaceholderResolver; a location declared with an
                ' implementing class fails.
                If Not (((locationReferences(offset + 5).Name = "andArgumentResolver")  _
                                AndAlso (locationReferences(offset + 5).Type Is GetType(UiPath.Core.Activities.IPlaceholderResolver)))) Then
                    Return false
                End If
                If Not Login_Expressions_TypedDataContext3.Validate(locationReferences, false, offset) Then
                    Return false
                End If
                Return true
            End Function
        End Class
        
        ''' <summary>
        ''' Read-only twin of level 4, adding the getter for andArgumentResolver at index 5.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Private Class Login_Expressions_TypedDataContext4_ForReadOnly
            Inherits Login_Expressions_TypedDataContext3_ForReadOnly
            
            '<summary>
            'Maps variables, arguments, and values to and from arrays.
            '</summary>
            Private locationsOffset As Integer
            
            '<summary>
            'Number of variables, arguments, and values.
            '</summary>
            Private Shared expectedLocationsCount As Integer
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, activityContext, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
                MyBase.New(locationReferences)
            End Sub
            
            '<summary>
            'Resolves the Variables associated with the Activity Login_Expressions.Login_Expressions_TypedDataContext4_ForReadOnly.
            '</summary>
            Protected ReadOnly Property andArgumentResolver As UiPath.Core.Activities.IPlaceholderResolver
                Get
                    ' Read-only access with the same conversion as the read-write property.
                    Return CType(Me.GetVariableValue(5+Me.locationsOffset) ,UiPath.Core.Activities.IPlaceholderResolver)
                End Get
            End Property
            
            '<summary>
            'Generated Helper Method: May be overwritten, please set helperMethodName attribute to the name of replacement method.
            '</summary>
            Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
                Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
            End Function
            
            '<summary>
            'Helper wrapper for setting the value of the locationOffset field, which contains the offset WorkflowDataContext must apply when resolving variables, arguments, and values.
            '</summary>
            Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
                Me.locationsOffset = locationsOffsetValue
                MyBase.SetLocationsOffset(Me.locationsOffset)
            End Sub
            
            '<summary>
            'Validate the Bindings in left to right order, and cache required information for Location retrieval.
            '</summary>
            Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
                ' Six-reference minimum, as in the read-write twin.
                If (validateLocationCount AndAlso (locationReferences.Count < 6)) Then
                    Return false
                End If
                If validateLocationCount Then
                    offset = locationReferences.Count - 6
                End If
                Login_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount = 6
                ' Same name and exact-type check on index 5 of the block.
                If Not (((locationReferences(offset + 5).Name = "andArgumentResolver")  _
                                AndAlso (locationReferences(offset + 5).Type Is GetType(UiPath.Core.Activities.IPlaceholderResolver)))) Then
                    Return false
                End If
                If Not Login_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, false, offset) Then
                    Return false
                End If
                Return true
            End Function
        End Class
        
        ''' <summary>
        ''' A second branch from level 3 that declares no locations of its own. Its expected count
        ''' is 5, the same as its base, so offsets and checks come out exactly as for
        ''' Login_Expressions_TypedDataContext3.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Private Class Login_Expressions_TypedDataContext5
            Inherits Login_Expressions_TypedDataContext3
            
            '<summary>
            'Maps variables, arguments, and values to and from arrays.
            '</summary>
            Private locationsOffset As Integer
            
            '<summary>
            'Number of variables, arguments, and values.
            '</summary>
            Private Shared expectedLocationsCount As Integer
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
                ' False to the base; the offset is computed here, with the count of 5.
                MyBase.New(locations, activityContext, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext5.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext5.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
                MyBase.New(locationReferences)
            End Sub
            
            '<summary>
            'Generated Helper Method: May be overwritten, please set helperMethodName attribute to the name of replacement method.
            '</summary>
            Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
                Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
            End Function
            
            '<summary>
            'Helper wrapper for setting the value of the locationOffset field, which contains the offset WorkflowDataContext must apply when resolving variables, arguments, and values.
            '</summary>
            Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
                ' Keeps this level's field in step with level 3 and everything below it.
                Me.locationsOffset = locationsOffsetValue
                MyBase.SetLocationsOffset(Me.locationsOffset)
            End Sub
            
            '<summary>
            'Validate the Bindings in left to right order, and cache required information for Location retrieval.
            '</summary>
            Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
                ' Counting requires 5 references, the same shape as level 3.
                If (validateLocationCount AndAlso (locationReferences.Count < 5)) Then
                    Return false
                End If
                If validateLocationCount Then
                    offset = locationReferences.Count - 5
                End If
                Login_Expressions_TypedDataContext5.expectedLocationsCount = 5
                ' All the name and type checks come from level 3, given this level's offset.
                If Not Login_Expressions_TypedDataContext3.Validate(locationReferences, false, offset) Then
                    Return false
                End If
                Return true
            End Function
        End Class
        
        ''' <summary>
        ''' Read-only twin of level 5 and home of id 9, the value of in_Username. InvokeExpression
        ''' caches it in cache slot 2.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Private Class Login_Expressions_TypedDataContext5_ForReadOnly
            Inherits Login_Expressions_TypedDataContext3_ForReadOnly
            
            '<summary>
            'Maps variables, arguments, and values to and from arrays.
            '</summary>
            Private locationsOffset As Integer
            
            '<summary>
            'Number of variables, arguments, and values.
            '</summary>
            Private Shared expectedLocationsCount As Integer
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, activityContext, false)
                If computelocationsOffset Then
                    ' Expected count 5: with 5 references the offset is 0 and in_Username is read
                    ' at index 0.
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
                MyBase.New(locationReferences)
            End Sub
            
            '<summary>
            'Generated Helper Method: May be overwritten, please set helperMethodName attribute to the name of replacement method.
            '</summary>
            Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
                Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
            End Function
            
            '<summary>
            'Helper wrapper for setting the value of the locationOffset field, which contains the offset WorkflowDataContext must apply when resolving variables, arguments, and values.
            '</summary>
            Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
                Me.locationsOffset = locationsOffsetValue
                MyBase.SetLocationsOffset(Me.locationsOffset)
            End Sub
            
            Friend Function __Expr9GetTree() As System.Linq.Expressions.Expression
                ' Uses the in_Username getter inherited from the read-only level 1.
                Dim exprTree As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.in_Username
                Return Me.RewriteExpressionTree(exprTree)
            End Function
            
            <DebuggerHidden()>  _
            Public Function __Expr9Get() As String
                Return Me.in_Username
            End Function
            
            Public Function ValueType___Expr9Get() As String
                ' Refreshes value-type values, then returns the argument's current String.
                Me.GetValueTypeValues
                Return __Expr9Get
            End Function
            
            '<summary>
            'Validate the Bindings in left to right order, and cache required information for Location retrieval.
            '</summary>
            Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
                ' Counting requires 5 references, so id 9 cannot match without ContextTarget in
                ' scope.
                If (validateLocationCount AndAlso (locationReferences.Count < 5)) Then
                    Return false
                End If
                If validateLocationCount Then
                    offset = locationReferences.Count - 5
                End If
                Login_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount = 5
                ' Delegates every check to the read-only level 3, which also checks ContextTarget.
                If Not Login_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, false, offset) Then
                    Return false
                End If
                Return true
            End Function
        End Class
        
        ''' <summary>
        ''' A branch from level 2 that adds no locations; its expected count stays 4, so it accepts
        ''' the same shape as Login_Expressions_TypedDataContext2.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Private Class Login_Expressions_TypedDataContext6
            Inherits Login_Expressions_TypedDataContext2
            
            '<summary>
            'Maps variables, arguments, and values to and from arrays.
            '</summary>
            Private locationsOffset As Integer
            
            '<summary>
            'Number of variables, arguments, and values.
            '</summary>
            Private Shared expectedLocationsCount As Integer
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
                ' False to level 2; this level computes the offset with the same count of 4.
                MyBase.New(locations, activityContext, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext6.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext6.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
                MyBase.New(locationReferences)
            End Sub
            
            '<summary>
            'Generated Helper Method: May be overwritten, please set helperMethodName attribute to the name of replacement method.
            '</summary>
            Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
                Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
            End Function
            
            '<summary>
            'Helper wrapper for setting the value of the locationOffset field, which contains the offset WorkflowDataContext must apply when resolving variables, arguments, and values.
            '</summary>
            Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
                ' Chains the offset down through level 2 to the base.
                Me.locationsOffset = locationsOffsetValue
                MyBase.SetLocationsOffset(Me.locationsOffset)
            End Sub
            
            '<summary>
            'Validate the Bindings in left to right order, and cache required information for Location retrieval.
            '</summary>
            Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
                ' Four-reference minimum, matching level 2.
                If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                    Return false
                End If
                If validateLocationCount Then
                    offset = locationReferences.Count - 4
                End If
                Login_Expressions_TypedDataContext6.expectedLocationsCount = 4
                ' Level 2 performs all the name and type checks.
                If Not Login_Expressions_TypedDataContext2.Validate(locationReferences, false, offset) Then
                    Return false
                End If
                Return true
            End Function
        End Class
        
        ''' <summary>
        ''' Read-only twin of level 6: no locations of its own and an expected count of 4.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Private Class Login_Expressions_TypedDataContext6_ForReadOnly
            Inherits Login_Expressions_TypedDataContext2_ForReadOnly
            
            '<summary>
            'Maps variables, arguments, and values to and from arrays.
            '</summary>
            Private locationsOffset As Integer
            
            '<summary>
            'Number of variables, arguments, and values.
            '</summary>
            Private Shared expectedLocationsCount As Integer
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
                ' False to the base; the offset uses this level's count of 4.
                MyBase.New(locations, activityContext, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
                MyBase.New(locations, false)
                If computelocationsOffset Then
                    Me.SetLocationsOffset((locations.Count - Login_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount))
                End If
            End Sub
            
            Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
                MyBase.New(locationReferences)
            End Sub
            
            '<summary>
            'Generated Helper Method: May be overwritten, please set helperMethodName attribute to the name of replacement method.
            '</summary>
            Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
                Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
            End Function
            
            '<summary>
            'Helper wrapper for setting the value of the locationOffset field, which contains the offset WorkflowDataContext must apply when resolving variables, arguments, and values.
            '</summary>
            Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
                ' Same offset chaining as every other level.
                Me.locationsOffset = locationsOffsetValue
                MyBase.SetLocationsOffset(Me.locationsOffset)
            End Sub
            
            '<summary>
            'Validate the Bindings in left to right order, and cache required information for Location retrieval.
            '</summary>
            Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
                ' Four-reference minimum.
                If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                    Return false
                End If
                If validateLocationCount Then
                    offset = locationReferences.Count - 4
                End If
                Login_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount = 4
                ' Delegates to the read-only level 2, which checks ____currentDirectory____ and
                ' the three arguments.
                If Not Login_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset) Then
                    Return false
                End If
                Return true
            End Function
        End Class
    End Class
End Namespace
