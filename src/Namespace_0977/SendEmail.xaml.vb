''' <summary>
''' Evaluates the eleven expressions of the SendEmail workflow. They are the process working directory
''' (both read and written), the folder of the activities assembly, the directory flag, the start and end log messages,
''' the in_Recipient argument and the ____currentDirectory____ variable. Each id is tied to one data
''' context class, and that class knows where its arguments and variables sit in the location list.
''' </summary>
Public Class SendEmail_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot
    
    ''' <summary>
    ''' Set once by the constructor and never replaced. It is the activity handed to the data
    ''' context activity lookup, to every cache lookup and to GetLocation for the writable ids, so
    ''' all expressions evaluated through this instance resolve against the same activity.
    ''' </summary>
    Private rootActivity As Global.System.Activities.Activity
    
    ''' <summary>
    ''' Stays Nothing until the first InvokeExpression that takes locations, and is never reset
    ''' after that.
    ''' </summary>
    Private dataContextActivities As Object
    
    ''' <summary>
    ''' Passed unchanged to every data context lookup. Nothing in this class sets it to False.
    ''' </summary>
    Private forImplementation As Boolean = true
    
    ''' <summary>
    ''' The root is handed to every data context lookup and location call, so Nothing is rejected
    ''' here and does not surface later at the first evaluation.
    ''' </summary>
    Public Sub New(ByVal rootActivity As Global.System.Activities.Activity)
        ' Nothing is rejected before any field is assigned. The exception names the parameter, so
        ' the caller can see which argument was missing.
        If (rootActivity Is Nothing) Then
            Throw New Global.System.ArgumentNullException("rootActivity")
        End If
        ' From here on rootActivity is never Nothing for the life of the object. The
        ' InvokeExpression branches and the cache helpers rely on that and do not check it again.
        Me.rootActivity = rootActivity
    End Sub
    
    ''' <summary>
    ''' The EditorBrowsable Never and Browsable False attributes on this member and the interface
    ''' members below keep them out of IntelliSense and property grids. They can still be called
    ''' through ICompiledExpressionRoot.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function GetLanguage() As String Implements Global.System.Activities.XamlIntegration.ICompiledExpressionRoot.GetLanguage
        ' The expression text handed to CanExecuteExpression is VB, which is why its string
        ' literals use doubled quotes.
        Return "VB"
    End Function
    
    ''' <summary>
    ''' This overload gets location references and a live activity context. Each id takes the same
    ''' route: fetch the five-slot cache for this context, create the id's data context if its slot
    ''' is empty, then return either a value or, for ids 2, 7 and 9, a Location built over a getter
    ''' and setter pair. The id should be one CanExecuteExpression produced, because the Validate
    ''' call made there stored the expected count that the constructors below subtract.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext) As Object Implements Global.System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' The data context activities are looked up once, on the first call, and kept for the life
        ' of this root. Every later call, for any id, reuses them.
        If (Me.dataContextActivities Is Nothing) Then
            ' The helper is reached through TypedDataContext0_ForReadOnly only because it is a
            ' shared member there. Every class in this file wraps the same CompiledDataContext
            ' call, so the class chosen does not change the result. The result is kept as Object
            ' and passed back unread to every cache lookup below.
            Me.dataContextActivities = SendEmail_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(Me.rootActivity, Me.forImplementation)
        End If
        ' The nested If chain acts as a switch on the id. Ids 0 to 10 here must keep the numbers
        ' CanExecuteExpression assigns, the names GetRequiredLocations lists and the trees
        ' GetExpressionTreeForExpression builds, because all four methods key on the same integer.
        If (expressionId = 0) Then
            ' The cache array has five slots, and each data context class keeps to one of them.
            ' Slot 0 is TypedDataContext2_ForReadOnly, 1 is TypedDataContext2, 2 is
            ' TypedDataContext5_ForReadOnly, 3 is TypedDataContext7_ForReadOnly and 4 is
            ' TypedDataContext7. The count passed here must cover the highest slot in use. A new
            ' class needs a slot of its own, because each slot is cast to a single type and a
            ' mismatch throws InvalidCastException.
            Dim compiledDataContexts() As Global.System.Activities.XamlIntegration.CompiledDataContext = SendEmail_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
            ' A slot is filled on first use within this activity context and reused afterwards.
            ' Ids 0, 1, 3, 5 and 6 therefore all read through the same slot 0 instance.
            If (CType((compiledDataContexts(0)),SendEmail_Expressions_TypedDataContext2_ForReadOnly) Is Nothing) Then
                ' True makes the constructor compute the offset as locations.Count minus the count
                ' that TypedDataContext2_ForReadOnly.Validate last stored, which is 3. With three
                ' references that gives 0, so the three String entries are read at indexes 0, 1
                ' and 2. With five references it gives 2, and they move to 2, 3 and 4.
                compiledDataContexts(0) = New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' The ValueType wrapper is called instead of __Expr0Get, so value-type values are
            ' brought in from their locations before the expression runs.
            Return CType((compiledDataContexts(0)),SendEmail_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr0Get
        Else
            ' Id 1, the folder of the activities assembly, shares slot 0. It therefore reuses any
            ' TypedDataContext2_ForReadOnly instance that id 0 or another slot 0 id already
            ' created in this activity context.
            If (expressionId = 1) Then
                Dim compiledDataContexts() As Global.System.Activities.XamlIntegration.CompiledDataContext = SendEmail_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
                If (CType((compiledDataContexts(0)),SendEmail_Expressions_TypedDataContext2_ForReadOnly) Is Nothing) Then
                    compiledDataContexts(0) = New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
                End If
                ' Only the data context is cached, not the folder string it yields. The type
                ' lookup and the file path are worked out again on every call.
                Return CType((compiledDataContexts(0)),SendEmail_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr1Get
            Else
                If (expressionId = 2) Then
                    ' Id 2 asks for the cache through TypedDataContext2's helper. Like every
                    ' helper here, it forwards to the same CompiledDataContext call with the same
                    ' arguments, the count of 5 included.
                    Dim compiledDataContexts() As Global.System.Activities.XamlIntegration.CompiledDataContext = SendEmail_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
                    ' Slot 1 is cast to the writable TypedDataContext2. Only this branch and the
                    ' id 7 branch write slot 1, and both store a TypedDataContext2, so the cast
                    ' holds.
                    If (CType((compiledDataContexts(1)),SendEmail_Expressions_TypedDataContext2) Is Nothing) Then
                        compiledDataContexts(1) = New SendEmail_Expressions_TypedDataContext2(locations, activityContext, true)
                    End If
                    ' Keeping the instance in a local lets both delegates below bind to the one
                    ' cached context. Reads and writes through the returned location then run on
                    ' the same object with the same offset.
                    Dim currentContext As SendEmail_Expressions_TypedDataContext2 = CType((compiledDataContexts(1)),SendEmail_Expressions_TypedDataContext2)
                    ' Id 2 is a reference expression. It returns a location whose getter and
                    ' setter are the Expr2 methods, not a value. An activity that assigns to it
                    ' therefore sets System.Environment.CurrentDirectory for the process.
                    Return currentContext.GetLocation(Of String)(New Global.System.Func(Of String)(AddressOf currentContext.ValueType___Expr2Get), New Global.System.Action(Of String)(AddressOf currentContext.ValueType___Expr2Set), expressionId, Me.rootActivity, activityContext)
                Else
                    ' Id 3 reads no location. Its value is the fixed start message, but it still
                    ' goes through slot 0 and the GetValueTypeValues refresh like the other read
                    ' ids.
                    If (expressionId = 3) Then
                        Dim compiledDataContexts() As Global.System.Activities.XamlIntegration.CompiledDataContext = SendEmail_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
                        If (CType((compiledDataContexts(0)),SendEmail_Expressions_TypedDataContext2_ForReadOnly) Is Nothing) Then
                            compiledDataContexts(0) = New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
                        End If
                        Return CType((compiledDataContexts(0)),SendEmail_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr3Get
                    Else
                        If (expressionId = 4) Then
                            Dim compiledDataContexts() As Global.System.Activities.XamlIntegration.CompiledDataContext = SendEmail_Expressions_TypedDataContext5_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
                            ' Id 4 reads in_Recipient through slot 2. It needs the four-entry
                            ' shape with ContextTarget last, unlike the three-entry shape of ids 0
                            ' to 3.
                            If (CType((compiledDataContexts(2)),SendEmail_Expressions_TypedDataContext5_ForReadOnly) Is Nothing) Then
                                ' The constructor subtracts the 4 that
                                ' TypedDataContext5_ForReadOnly.Validate stored. With five
                                ' references the offset is 5 - 4 = 1, so in_Recipient is read at
                                ' index 2 and ContextTarget sits at index 4.
                                compiledDataContexts(2) = New SendEmail_Expressions_TypedDataContext5_ForReadOnly(locations, activityContext, true)
                            End If
                            ' The result is whatever String the in_Recipient location holds. If
                            ' that location holds Nothing, the cast passes Nothing through and
                            ' Nothing is returned.
                            Return CType((compiledDataContexts(2)),SendEmail_Expressions_TypedDataContext5_ForReadOnly).ValueType___Expr4Get
                        Else
                            ' Id 5 mirrors id 3 with the end message text. It also comes from the
                            ' slot 0 instance.
                            If (expressionId = 5) Then
                                Dim compiledDataContexts() As Global.System.Activities.XamlIntegration.CompiledDataContext = SendEmail_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
                                If (CType((compiledDataContexts(0)),SendEmail_Expressions_TypedDataContext2_ForReadOnly) Is Nothing) Then
                                    compiledDataContexts(0) = New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
                                End If
                                Return CType((compiledDataContexts(0)),SendEmail_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr5Get
                            Else
                                ' Id 6 reads the ____currentDirectory____ workflow variable at
                                ' position 2 after the offset, through the slot 0 instance.
                                ' GetRequiredLocations lists this name for id 6.
                                If (expressionId = 6) Then
                                    Dim compiledDataContexts() As Global.System.Activities.XamlIntegration.CompiledDataContext = SendEmail_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
                                    If (CType((compiledDataContexts(0)),SendEmail_Expressions_TypedDataContext2_ForReadOnly) Is Nothing) Then
                                        compiledDataContexts(0) = New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
                                    End If
                                    Return CType((compiledDataContexts(0)),SendEmail_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr6Get
                                Else
                                    If (expressionId = 7) Then
                                        Dim compiledDataContexts() As Global.System.Activities.XamlIntegration.CompiledDataContext = SendEmail_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
                                        ' Slot 1 is shared with id 2. If id 2 already ran in this
                                        ' activity context, the same TypedDataContext2 instance is
                                        ' reused here and only the delegate pair differs.
                                        If (CType((compiledDataContexts(1)),SendEmail_Expressions_TypedDataContext2) Is Nothing) Then
                                            compiledDataContexts(1) = New SendEmail_Expressions_TypedDataContext2(locations, activityContext, true)
                                        End If
                                        Dim currentContext As SendEmail_Expressions_TypedDataContext2 = CType((compiledDataContexts(1)),SendEmail_Expressions_TypedDataContext2)
                                        ' Id 7 has the same text and body as id 2 but its own
                                        ' getter and setter pair. Its setter writes the process
                                        ' working directory in the same way.
                                        Return currentContext.GetLocation(Of String)(New Global.System.Func(Of String)(AddressOf currentContext.ValueType___Expr7Get), New Global.System.Action(Of String)(AddressOf currentContext.ValueType___Expr7Set), expressionId, Me.rootActivity, activityContext)
                                    Else
                                        If (expressionId = 8) Then
                                            ' Id 8 uses slot 3, a separate cache entry from slot 0
                                            ' even though it reads the same variable as id 6.
                                            Dim compiledDataContexts() As Global.System.Activities.XamlIntegration.CompiledDataContext = SendEmail_Expressions_TypedDataContext7_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
                                            If (CType((compiledDataContexts(3)),SendEmail_Expressions_TypedDataContext7_ForReadOnly) Is Nothing) Then
                                                ' TypedDataContext7_ForReadOnly.Validate stored 3,
                                                ' the same count as its base. On the same location
                                                ' list the offset is therefore the one slot 0 would
                                                ' compute, and the variable is read at the same
                                                ' index.
                                                compiledDataContexts(3) = New SendEmail_Expressions_TypedDataContext7_ForReadOnly(locations, activityContext, true)
                                            End If
                                            Return CType((compiledDataContexts(3)),SendEmail_Expressions_TypedDataContext7_ForReadOnly).ValueType___Expr8Get
                                        Else
                                            If (expressionId = 9) Then
                                                Dim compiledDataContexts() As Global.System.Activities.XamlIntegration.CompiledDataContext = SendEmail_Expressions_TypedDataContext7.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
                                                ' Slot 4 holds a TypedDataContext7. It inherits the
                                                ' ____currentDirectory____ property and the Location
                                                ' plumbing from TypedDataContext2 but adds its own
                                                ' Expr9 pair.
                                                If (CType((compiledDataContexts(4)),SendEmail_Expressions_TypedDataContext7) Is Nothing) Then
                                                    ' The constructor subtracts TypedDataContext7's
                                                    ' stored count of 3. SetLocationsOffset then passes
                                                    ' the result down through TypedDataContext2, 1 and
                                                    ' 0, so every inherited property reads with it.
                                                    compiledDataContexts(4) = New SendEmail_Expressions_TypedDataContext7(locations, activityContext, true)
                                                End If
                                                Dim currentContext As SendEmail_Expressions_TypedDataContext7 = CType((compiledDataContexts(4)),SendEmail_Expressions_TypedDataContext7)
                                                ' Id 9 is the third writable working directory
                                                ' location, served from slot 4.
                                                Return currentContext.GetLocation(Of String)(New Global.System.Func(Of String)(AddressOf currentContext.ValueType___Expr9Get), New Global.System.Action(Of String)(AddressOf currentContext.ValueType___Expr9Set), expressionId, Me.rootActivity, activityContext)
                                            Else
                                                ' Id 10 returns the Boolean True boxed as Object.
                                                ' Its text reads no location, so the slot 0 context
                                                ' contributes only the GetValueTypeValues refresh
                                                ' before the constant is returned.
                                                If (expressionId = 10) Then
                                                    Dim compiledDataContexts() As Global.System.Activities.XamlIntegration.CompiledDataContext = SendEmail_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 5)
                                                    If (CType((compiledDataContexts(0)),SendEmail_Expressions_TypedDataContext2_ForReadOnly) Is Nothing) Then
                                                        compiledDataContexts(0) = New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
                                                    End If
                                                    Return CType((compiledDataContexts(0)),SendEmail_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr10Get
                                                Else
                                                    ' Any id outside 0 to 10 yields Nothing rather than
                                                    ' throwing.
                                                    Return Nothing
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function
    
    ''' <summary>
    ''' Ids and data context classes here pair up one for one with the overload above. A change to
    ''' the class chosen for an id has to be made in both overloads, in CanExecuteExpression and in
    ''' GetExpressionTreeForExpression.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location)) As Object Implements Global.System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' This overload receives resolved locations and no activity context, so nothing is cached
        ' and each call builds a new data context. Passing computelocationsOffset True relies on
        ' that class's Validate having already stored its expected count.
        If (expressionId = 0) Then
            ' With a Location list the constructor uses CompiledDataContext's Location overload,
            ' but the offset arithmetic is unchanged. A list of four gives 4 - 3 = 1, so the three
            ' String entries are read at indexes 1, 2 and 3.
            Dim context As SendEmail_Expressions_TypedDataContext2_ForReadOnly = New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            ' The context is dropped after this read, and nothing from it carries over into the
            ' next call.
            Return context.ValueType___Expr0Get
        Else
            If (expressionId = 1) Then
                Dim context As SendEmail_Expressions_TypedDataContext2_ForReadOnly = New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locations, true)
                Return context.ValueType___Expr1Get
            Else
                If (expressionId = 2) Then
                    ' A new writable TypedDataContext2 is built on each call. The returned
                    ' Location keeps that context reachable through its two delegates for as long
                    ' as the caller holds the Location.
                    Dim context As SendEmail_Expressions_TypedDataContext2 = New SendEmail_Expressions_TypedDataContext2(locations, true)
                    ' With no activity context, GetLocation gets only the getter and setter. The
                    ' overload above also passes the id, the root and the context.
                    Return context.GetLocation(Of String)(New Global.System.Func(Of String)(AddressOf context.ValueType___Expr2Get), New Global.System.Action(Of String)(AddressOf context.ValueType___Expr2Set))
                Else
                    If (expressionId = 3) Then
                        Dim context As SendEmail_Expressions_TypedDataContext2_ForReadOnly = New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locations, true)
                        Return context.ValueType___Expr3Get
                    Else
                        If (expressionId = 4) Then
                            ' TypedDataContext5_ForReadOnly subtracts 4 here. With five Location
                            ' entries the offset is 1, so in_Recipient is read from index 2.
                            Dim context As SendEmail_Expressions_TypedDataContext5_ForReadOnly = New SendEmail_Expressions_TypedDataContext5_ForReadOnly(locations, true)
                            Return context.ValueType___Expr4Get
                        Else
                            If (expressionId = 5) Then
                                Dim context As SendEmail_Expressions_TypedDataContext2_ForReadOnly = New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locations, true)
                                Return context.ValueType___Expr5Get
                            Else
                                If (expressionId = 6) Then
                                    ' The variable is read from index 2 plus the offset. With
                                    ' exactly three Location entries, that is index 2.
                                    Dim context As SendEmail_Expressions_TypedDataContext2_ForReadOnly = New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locations, true)
                                    Return context.ValueType___Expr6Get
                                Else
                                    If (expressionId = 7) Then
                                        ' Id 7 gets the same kind of getter-and-setter Location as
                                        ' id 2, built over its own fresh TypedDataContext2.
                                        Dim context As SendEmail_Expressions_TypedDataContext2 = New SendEmail_Expressions_TypedDataContext2(locations, true)
                                        Return context.GetLocation(Of String)(New Global.System.Func(Of String)(AddressOf context.ValueType___Expr7Get), New Global.System.Action(Of String)(AddressOf context.ValueType___Expr7Set))
                                    Else
                                        If (expressionId = 8) Then
                                            ' TypedDataContext7_ForReadOnly uses its stored count
                                            ' of 3. On the same list the variable lands at the
                                            ' same index it does for id 6.
                                            Dim context As SendEmail_Expressions_TypedDataContext7_ForReadOnly = New SendEmail_Expressions_TypedDataContext7_ForReadOnly(locations, true)
                                            Return context.ValueType___Expr8Get
                                        Else
                                            If (expressionId = 9) Then
                                                ' Assigning through the returned Location runs
                                                ' ValueType___Expr9Set, which writes
                                                ' System.Environment.CurrentDirectory for the whole
                                                ' process.
                                                Dim context As SendEmail_Expressions_TypedDataContext7 = New SendEmail_Expressions_TypedDataContext7(locations, true)
                                                Return context.GetLocation(Of String)(New Global.System.Func(Of String)(AddressOf context.ValueType___Expr9Get), New Global.System.Action(Of String)(AddressOf context.ValueType___Expr9Set))
                                            Else
                                                If (expressionId = 10) Then
                                                    ' The flag evaluates to True and reads no location,
                                                    ' yet a context is still built for the
                                                    ' GetValueTypeValues refresh.
                                                    Dim context As SendEmail_Expressions_TypedDataContext2_ForReadOnly = New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locations, true)
                                                    Return context.ValueType___Expr10Get
                                                Else
                                                    ' As in the cached overload, an unknown id gives
                                                    ' Nothing. A Nothing result on its own does not show
                                                    ' whether the id was known.
                                                    Return Nothing
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function
    
    ''' <summary>
    ''' The caller passes the expression text as written in the workflow, whether the activity
    ''' writes to it, and the references in scope. On success, expressionId is the key that both
    ''' InvokeExpression overloads, GetRequiredLocations and GetExpressionTreeForExpression use.
    ''' Each Validate call made here also records that class's expected count, and the constructors
    ''' later depend on it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function CanExecuteExpression(ByVal expressionText As String, ByVal isReference As Boolean, ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByRef expressionId As Integer) As Boolean Implements Global.System.Activities.XamlIntegration.ICompiledExpressionRoot.CanExecuteExpression
        ' Checks run top to bottom, and the first one whose text, reference kind and location
        ' shape all match decides the id. Several checks share the same text and differ only in
        ' isReference or in which data context validates the locations. Reordering them changes
        ' which id, and so which cache slot, an expression gets.
        If ((isReference = false)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")  _
                    AndAlso SendEmail_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            ' Id 0 is the read form of System.Environment.CurrentDirectory. AndAlso runs Validate
            ' only after isReference and the text already match, so a failed text comparison
            ' leaves every stored count as it was.
            expressionId = 0
            Return true
        End If
        ' The text must equal the expression as written in the workflow, character for character.
        ' A change of spacing, of the type name or of the assembly name there means this check no
        ' longer matches.
        If ((isReference = false)  _
                    AndAlso (expressionText = "new System.IO.FileInfo(System.Type.GetType(""QuabeDex.SendEmail, ElvoTix.Activities"").Assembly.Location).Directory.FullName")  _
                    AndAlso SendEmail_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            ' Id 1 reads no workflow variable, but its check still uses
            ' TypedDataContext2_ForReadOnly.Validate. It therefore only matches when in_Template,
            ' in_Recipient and ____currentDirectory____ are the last three references.
            expressionId = 1
            Return true
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")  _
                    AndAlso SendEmail_Expressions_TypedDataContext2.Validate(locations, true, 0)) Then
            ' The reference form of the same text gets id 2. Its InvokeExpression branch returns a
            ' Location instead of a value, and writing that Location changes the process working
            ' directory.
            expressionId = 2
            Return true
        End If
        ' The expression text is itself a VB string literal, quotes included. The doubled quotes
        ' in this source stand for single quote characters in the compared text.
        If ((isReference = false)  _
                    AndAlso (expressionText = """Start - ElvoTix_SendEmail""")  _
                    AndAlso SendEmail_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            ' The literal needs no variable, but this check still requires the three String
            ' references at the end of the list, in that order and with those exact names and
            ' types.
            expressionId = 3
            Return true
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "in_Recipient")  _
                    AndAlso SendEmail_Expressions_TypedDataContext5_ForReadOnly.Validate(locations, true, 0)) Then
            ' in_Recipient alone needs four references, the last being ContextTarget of type
            ' Object. With only the three String entries in scope, Validate returns False at its
            ' count check and the search moves on.
            expressionId = 4
            Return true
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = """End - ElvoTix_SendEmail""")  _
                    AndAlso SendEmail_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            ' The end message differs from the start message only in its leading word. The
            ' comparison is exact, so that word decides between ids 3 and 5.
            expressionId = 5
            Return true
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "____currentDirectory____")  _
                    AndAlso SendEmail_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            ' The bare variable name, validated against the TypedDataContext2_ForReadOnly shape,
            ' gets id 6. InvokeExpression then serves it from slot 0.
            expressionId = 6
            Return true
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")  _
                    AndAlso SendEmail_Expressions_TypedDataContext2.Validate(locations, true, 0)) Then
            ' A match here yields id 7, which InvokeExpression serves from TypedDataContext2 in
            ' slot 1 with the Expr7 getter and setter.
            expressionId = 7
            Return true
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "____currentDirectory____")  _
                    AndAlso SendEmail_Expressions_TypedDataContext7_ForReadOnly.Validate(locations, true, 0)) Then
            ' A match here yields id 8, served from slot 3 by TypedDataContext7_ForReadOnly. Its
            ' Validate adds no check beyond those of its base.
            expressionId = 8
            Return true
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")  _
                    AndAlso SendEmail_Expressions_TypedDataContext7.Validate(locations, true, 0)) Then
            ' A match here yields id 9, the writable working directory in slot 4. It is validated
            ' through TypedDataContext7 and therefore through TypedDataContext2's checks.
            expressionId = 9
            Return true
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "__QuabeDex.SendEmail__.CompilationFlags.EnableCurrentDirectoryWrapper")  _
                    AndAlso SendEmail_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)) Then
            ' The flag text is compared as a plain string and never evaluated as a member access.
            ' Id 10 then returns the constant True.
            expressionId = 10
            Return true
        End If
        ' With no match, the id is set to -1 and False tells the caller this root cannot evaluate
        ' the text.
        expressionId = -1
        Return false
    End Function
    
    ''' <summary>
    ''' A new list is built on each call, so a caller may change the returned list without affecting
    ''' later calls. An id outside 0 to 10 also gives an empty list, not Nothing.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function GetRequiredLocations(ByVal expressionId As Integer) As Global.System.Collections.Generic.IList(Of String) Implements Global.System.Activities.XamlIntegration.ICompiledExpressionRoot.GetRequiredLocations
        ' Only ids 4, 6 and 8 read a named argument or variable. Every other expression reads the
        ' environment, the assembly location or a literal, so its list stays empty.
        Dim locationNameList As Global.System.Collections.Generic.List(Of String) = New Global.System.Collections.Generic.List(Of String)
        ' in_Recipient must be spelled exactly as TypedDataContext1_ForReadOnly.Validate checks it
        ' and as its property reads it. A rename in one place and not the others breaks the match.
        If (expressionId = 4) Then
            locationNameList.Add("in_Recipient")
        End If
        ' Ids 6 and 8 read the same variable through different classes, so both list the same
        ' name. Each If is independent, so an id only ever adds its own entry.
        If (expressionId = 6) Then
            locationNameList.Add("____currentDirectory____")
        End If
        If (expressionId = 8) Then
            locationNameList.Add("____currentDirectory____")
        End If
        Return locationNameList
    End Function
    
    ''' <summary>
    ''' Returns the same expression as a LINQ tree. The tree is built on a data context made from
    ''' references only, so no variable values are read. An unknown id gives Nothing.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function GetExpressionTreeForExpression(ByVal expressionId As Integer, ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference)) As Global.System.Linq.Expressions.Expression Implements Global.System.Activities.XamlIntegration.ICompiledExpressionRoot.GetExpressionTreeForExpression
        ' The constructor that takes only references sets no offset, so every class in the chain
        ' keeps locationsOffset at 0. Each id uses the same class as in InvokeExpression, because
        ' each __ExprNGetTree is declared on that class or on one of its bases.
        If (expressionId = 0) Then
            Return New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr0GetTree
        Else
            If (expressionId = 1) Then
                Return New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr1GetTree
            Else
                If (expressionId = 2) Then
                    ' Id 2's tree is only the read of System.Environment.CurrentDirectory. The
                    ' setter half of the reference has no tree here.
                    Return New SendEmail_Expressions_TypedDataContext2(locationReferences).__Expr2GetTree
                Else
                    If (expressionId = 3) Then
                        Return New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr3GetTree
                    Else
                        If (expressionId = 4) Then
                            ' Id 4 builds TypedDataContext5_ForReadOnly, whose tree refers to the
                            ' in_Recipient property inherited from TypedDataContext1_ForReadOnly.
                            Return New SendEmail_Expressions_TypedDataContext5_ForReadOnly(locationReferences).__Expr4GetTree
                        Else
                            If (expressionId = 5) Then
                                Return New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr5GetTree
                            Else
                                If (expressionId = 6) Then
                                    Return New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr6GetTree
                                Else
                                    If (expressionId = 7) Then
                                        Return New SendEmail_Expressions_TypedDataContext2(locationReferences).__Expr7GetTree
                                    Else
                                        If (expressionId = 8) Then
                                            ' Ids 8 and 9 use the classes of cache slots 3 and 4,
                                            ' each of which declares its own tree method.
                                            Return New SendEmail_Expressions_TypedDataContext7_ForReadOnly(locationReferences).__Expr8GetTree
                                        Else
                                            If (expressionId = 9) Then
                                                Return New SendEmail_Expressions_TypedDataContext7(locationReferences).__Expr9GetTree
                                            Else
                                                If (expressionId = 10) Then
                                                    Return New SendEmail_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr10GetTree
                                                Else
                                                    ' Any other id returns Nothing, the same as both
                                                    ' InvokeExpression overloads.
                                                    Return Nothing
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function
    
    ''' <summary>
    ''' Root of the writable chain. It owns no entries, so its expected count is 0, and each class
    ''' below adds the entries it reads at the next positions.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SendEmail_Expressions_TypedDataContext0
        Inherits Global.System.Activities.XamlIntegration.CompiledDataContext
        
        ''' <summary>
        ''' Position of the first entry this chain owns; every variable index adds it. Each class in
        ''' the chain keeps its own copy, and SetLocationsOffset in the subclasses hands the value
        ''' down to the base so all copies agree.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Held per class, not per instance, and written only by Validate. Every instance computes
        ''' its offset against the value Validate last stored.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Every subclass passes False here, so in practice this class's offset is set only through
        ''' SetLocationsOffset called from a subclass.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                ' The entries of this class are the last expectedLocationsCount items of
                ' locations, so the offset is the number of items in front of them.
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext0.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Mirrors the reference constructor above. The base receives already resolved locations
        ''' instead of references plus an activity context.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext0.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Builds a context that is used only to produce expression trees. No offset is computed,
        ''' so locationsOffset stays at 0.
        ''' </summary>
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Gives the outer class, which does not derive from CompiledDataContext, a way to reach
        ''' the base class's shared data context activity lookup.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean) As Object
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
        
        ''' <summary>
        ''' Returns the per-context array with compiledDataContextCount slots. The caller decides
        ''' which class owns which slot, and nothing here checks the type held in a slot.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Subclasses declare a method with the same signature as Overloads rather than Overrides,
        ''' which hides this one instead of overriding it. The chain relies on each subclass calling
        ''' MyBase.SetLocationsOffset explicitly.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub
        
        ''' <summary>
        ''' Subclasses call this with validateLocationCount False and their computed offset. This
        ''' class has no entries, so the offset is not used.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            ' Records 0 because this class owns no entries of its own.
            SendEmail_Expressions_TypedDataContext0.expectedLocationsCount = 0
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only root of the second chain. It mirrors TypedDataContext0 but the classes built on it
    ''' expose getters only.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SendEmail_Expressions_TypedDataContext0_ForReadOnly
        Inherits Global.System.Activities.XamlIntegration.CompiledDataContext
        
        ''' <summary>
        ''' This is the read-only chain's own copy of the offset. TypedDataContext1_ForReadOnly
        ''' writes it through MyBase.SetLocationsOffset.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Validate sets this to 0. Subclasses pass False to this class's constructors, so the
        ''' value is read only when this class itself is built with True.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' This is the copy InvokeExpression calls once to fetch the data context activities it
        ''' then keeps for the life of the root.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean) As Object
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Ends the read-only offset chain. It stores the value and calls no further base.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub
        
        ''' <summary>
        ''' The read-only chain's base check. It records 0 and accepts, so the checks in the derived
        ''' classes decide the outcome.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            SendEmail_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount = 0
            Return true
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SendEmail_Expressions_TypedDataContext1
        Inherits SendEmail_Expressions_TypedDataContext0
        
        ''' <summary>
        ''' This class's copy of the offset, read by in_Template and in_Recipient.
        ''' SetLocationsOffset also copies it into TypedDataContext0's private field.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Validate sets this to 2. The constructors below subtract it only when this class itself
        ''' is asked to compute the offset.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            ' The base is built with False so that only the most derived class computes the
            ' offset. Its SetLocationsOffset then passes the same value to every base.
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' With two references the offset is 2 - 2 = 0. With one more entry in front of
                ' them it is 1, and in_Template moves to index 1.
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext1.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext1.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property in_Template() As String
            Get
                ' in_Template is fixed at position 0 after the offset and in_Recipient at position
                ' 1. These positions must match the order Validate checks.
                Return CType(MyBase.GetVariableValue(0 + Me.locationsOffset),String)
            End Get
            Set
                ' The setter exists because this class belongs to the writable chain.
                ' TypedDataContext1_ForReadOnly exposes the same two entries with getters only.
                MyBase.SetVariableValue(0 + Me.locationsOffset, value)
            End Set
        End Property
        
        Protected Property in_Recipient() As String
            Get
                ' in_Recipient is read at index 1 plus the offset. With an offset of 1, that is
                ' index 2.
                Return CType(MyBase.GetVariableValue(1 + Me.locationsOffset),String)
            End Get
            Set
                MyBase.SetVariableValue(1 + Me.locationsOffset, value)
            End Set
        End Property
        
        ''' <summary>
        ''' Declared Overloads rather than Shadows, but it has the same signature as the base helper
        ''' and forwards to the same CompiledDataContext call.
        ''' </summary>
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            ' Stores the offset and then hands it to the base, so a property declared in any
            ' ancestor reads with the offset the most derived class computed.
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Fewer than two references means the two String arguments cannot both be present, so
            ' this context cannot serve the expression.
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                ' The offset puts the two entries at the very end of the list. With five
                ' references it is 3, so in_Template must be at index 3 and in_Recipient at index
                ' 4.
                offset = (locationReferences.Count - 2)
            End If
            ' Stored before the name checks, so the count is set to 2 even when those checks then
            ' fail.
            SendEmail_Expressions_TypedDataContext1.expectedLocationsCount = 2
            ' Name and type must both match exactly. A String argument renamed or retyped in the
            ' workflow makes Validate fail, and CanExecuteExpression then moves on to its next
            ' check.
            If ((locationReferences((offset + 0)).Name <> "in_Template")  _
                        OrElse (locationReferences((offset + 0)).Type IsNot GetType(String))) Then
                Return false
            End If
            If ((locationReferences((offset + 1)).Name <> "in_Recipient")  _
                        OrElse (locationReferences((offset + 1)).Type IsNot GetType(String))) Then
                Return false
            End If
            ' The base is called with validateLocationCount False, so it checks at the offset
            ' already chosen here instead of computing one from the full count.
            Return SendEmail_Expressions_TypedDataContext0.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Same layout as TypedDataContext1, with in_Template at 0 and in_Recipient at 1, but its
    ''' properties have no setter. It backs expressions that only read.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SendEmail_Expressions_TypedDataContext1_ForReadOnly
        Inherits SendEmail_Expressions_TypedDataContext0_ForReadOnly
        
        ''' <summary>
        ''' Read by the two getters below and kept equal to TypedDataContext0_ForReadOnly's copy by
        ''' SetLocationsOffset.
        ''' </summary>
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected ReadOnly Property in_Template() As String
            Get
                Return CType(MyBase.GetVariableValue(0 + Me.locationsOffset),String)
            End Get
        End Property
        
        Protected ReadOnly Property in_Recipient() As String
            Get
                Return CType(MyBase.GetVariableValue(1 + Me.locationsOffset),String)
            End Get
        End Property
        
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Stores the value for this class's getters, then passes it to
        ''' TypedDataContext0_ForReadOnly so both copies hold the same number.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Checks the same two names and types as TypedDataContext1.Validate, but records the count
        ''' in this class's own shared field.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 2)
            End If
            SendEmail_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount = 2
            If ((locationReferences((offset + 0)).Name <> "in_Template")  _
                        OrElse (locationReferences((offset + 0)).Type IsNot GetType(String))) Then
                Return false
            End If
            If ((locationReferences((offset + 1)).Name <> "in_Recipient")  _
                        OrElse (locationReferences((offset + 1)).Type IsNot GetType(String))) Then
                Return false
            End If
            ' Passes False so the base keeps the offset chosen here instead of working out its own
            ' from the full count.
            Return SendEmail_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds ____currentDirectory____ at position 2, so it needs three entries. It holds the
    ''' writable working directory expressions, ids 2 and 7.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SendEmail_Expressions_TypedDataContext2
        Inherits SendEmail_Expressions_TypedDataContext1
        
        ''' <summary>
        ''' This class's copy of the offset, used by the ____currentDirectory____ property at
        ''' position 2.
        ''' </summary>
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' With four references the offset is 4 - 3 = 1, so ____currentDirectory____ is
                ' read at index 3 and in_Template at index 1.
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext2.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext2.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property [____currentDirectory____]() As String
            Get
                ' The variable is read from position 2 after the offset. The cast to String throws
                ' if the location holds another type.
                Return CType(MyBase.GetVariableValue(2 + Me.locationsOffset),String)
            End Get
            Set
                ' Writes the workflow variable, not the process directory. The Expr2 and Expr7
                ' setters below write the process directory instead.
                MyBase.SetVariableValue(2 + Me.locationsOffset, value)
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows hides the inherited helper of the same name. InvokeExpression calls this one for
        ''' ids 2 and 7.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Hands the offset to TypedDataContext1, which hands it to TypedDataContext0, so all three
        ''' private copies hold the same number.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Has the same body as __Expr2Get. The two must change together, or the tree and the
        ''' direct evaluation disagree.
        ''' </summary>
        Friend Function __Expr2GetTree() As Global.System.Linq.Expressions.Expression
            ' Assigning the lambda to an Expression(Of Func) variable makes it a tree of nodes
            ' rather than a delegate. RewriteExpressionTree receives that tree, and its result is
            ' what this method returns.
            Dim expression As Global.System.Linq.Expressions.Expression(Of Global.System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return MyBase.RewriteExpressionTree(expression)
        End Function
        
        <Global.System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr2Get() As String
            ' DebuggerHidden keeps the debugger from stopping inside this method, so a breakpoint
            ' for this read has to be placed in the caller.
            Return System.Environment.CurrentDirectory
        End Function
        
        Public Function ValueType___Expr2Get() As String
            ' GetValueTypeValues runs first so any value-type variable seen through this context
            ' is current when the expression reads it.
            MyBase.GetValueTypeValues
            Return Me.__Expr2Get
        End Function
        
        <Global.System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub __Expr2Set(ByVal value As String)
            ' This changes the working directory of the whole process, not a workflow variable.
            ' Every relative path resolved afterwards moves with it, in this workflow and in any
            ' other code running in the same process. The setter throws for Nothing, for an empty
            ' string and for a folder that does not exist.
            System.Environment.CurrentDirectory = value
        End Sub
        
        Public Sub ValueType___Expr2Set(ByVal value As String)
            ' Values are refreshed before the write and SetValueTypeValues pushes them back to
            ' their locations afterwards. Both steps are needed for a write through this context
            ' to stay in step.
            MyBase.GetValueTypeValues
            Me.__Expr2Set(value)
            MyBase.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' The same tree as __Expr2GetTree. Id 7 keeps a separate copy so that each id has its own
        ''' tree method.
        ''' </summary>
        Friend Function __Expr7GetTree() As Global.System.Linq.Expressions.Expression
            Dim expression As Global.System.Linq.Expressions.Expression(Of Global.System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return MyBase.RewriteExpressionTree(expression)
        End Function
        
        <Global.System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr7Get() As String
            Return System.Environment.CurrentDirectory
        End Function
        
        Public Function ValueType___Expr7Get() As String
            MyBase.GetValueTypeValues
            Return Me.__Expr7Get
        End Function
        
        <Global.System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub __Expr7Set(ByVal value As String)
            ' Reached through ValueType___Expr7Set, which surrounds this write with the value-type
            ' refresh before it and the write-back after it.
            System.Environment.CurrentDirectory = value
        End Sub
        
        Public Sub ValueType___Expr7Set(ByVal value As String)
            MyBase.GetValueTypeValues
            Me.__Expr7Set(value)
            MyBase.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' This is the Validate CanExecuteExpression uses for ids 2 and 7. TypedDataContext3 and
        ''' TypedDataContext7 also call it as their base check, with False.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                ' The variables this class knows are the last three entries, and the offset skips
                ' whatever comes before them. With five references the offset is 5 - 3 = 2:
                ' in_Template is checked at index 2, in_Recipient at 3 and
                ' ____currentDirectory____ at 4.
                offset = (locationReferences.Count - 3)
            End If
            ' Only Validate stores this count, and the constructors later subtract it from
            ' locations.Count. So Validate for this class must have run before any instance is
            ' built with computelocationsOffset True. Otherwise the count is still 0, the offset
            ' equals the full count, and every variable index lands past the end of the list.
            SendEmail_Expressions_TypedDataContext2.expectedLocationsCount = 3
            ' Position 2 is checked here and positions 0 and 1 by the base. All three checks run
            ' against the same offset.
            If ((locationReferences((offset + 2)).Name <> "____currentDirectory____")  _
                        OrElse (locationReferences((offset + 2)).Type IsNot GetType(String))) Then
                Return false
            End If
            Return SendEmail_Expressions_TypedDataContext1.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of TypedDataContext2. It backs ids 0, 1, 3, 5 and 6 through slot 0 and
    ''' is the base of the class used for id 8.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SendEmail_Expressions_TypedDataContext2_ForReadOnly
        Inherits SendEmail_Expressions_TypedDataContext1_ForReadOnly
        
        ''' <summary>
        ''' Read by the ____currentDirectory____ getter and kept equal to the copies in the base
        ''' classes.
        ''' </summary>
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' With exactly three references the offset is 0. This is the count stored when
                ' CanExecuteExpression validated ids 0, 1, 3, 5, 6 or 10.
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected ReadOnly Property [____currentDirectory____]() As String
            Get
                ' Read-only here. Ids 6 and 8 read this value, and nothing in the read-only chain
                ' writes it.
                Return CType(MyBase.GetVariableValue(2 + Me.locationsOffset),String)
            End Get
        End Property
        
        ''' <summary>
        ''' InvokeExpression calls this helper for every slot 0 id. It forwards to the same library
        ''' call as the other helpers.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The tree and __Expr0Get must keep the same body. This one reads the process working
        ''' directory, not the ____currentDirectory____ variable.
        ''' </summary>
        Friend Function __Expr0GetTree() As Global.System.Linq.Expressions.Expression
            Dim expression As Global.System.Linq.Expressions.Expression(Of Global.System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return MyBase.RewriteExpressionTree(expression)
        End Function
        
        <Global.System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr0Get() As String
            ' Reads the process working directory at the moment of the call. It therefore shows
            ' the folder as it stands after any earlier write, including one made through ids 2, 7
            ' or 9.
            Return System.Environment.CurrentDirectory
        End Function
        
        Public Function ValueType___Expr0Get() As String
            ' The refresh runs even though this expression reads no variable. Every ValueType
            ' getter wrapper in this file follows the same two steps.
            MyBase.GetValueTypeValues
            Return Me.__Expr0Get
        End Function
        
        Friend Function __Expr1GetTree() As Global.System.Linq.Expressions.Expression
            ' The tree holds the same member chain as __Expr1Get. The type lookup and the file
            ' path are part of the tree, not worked out in advance.
            Dim expression As Global.System.Linq.Expressions.Expression(Of Global.System.Func(Of String)) = Function() New IO.FileInfo(System.Type.GetType("QuabeDex.SendEmail, ElvoTix.Activities").Assembly.Location).Directory.FullName
            Return MyBase.RewriteExpressionTree(expression)
        End Function
        
        <Global.System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr1Get() As String
            ' Takes the folder of the assembly that holds QuabeDex.SendEmail, so a
            ' template placed beside that assembly is found whatever the working directory is. If
            ' the assembly-qualified name cannot be resolved, Type.GetType returns Nothing and the
            ' member access throws NullReferenceException. An assembly loaded without a file has
            ' an empty Location, which FileInfo rejects with ArgumentException.
            Return New IO.FileInfo(System.Type.GetType("QuabeDex.SendEmail, ElvoTix.Activities").Assembly.Location).Directory.FullName
        End Function
        
        Public Function ValueType___Expr1Get() As String
            MyBase.GetValueTypeValues
            Return Me.__Expr1Get
        End Function
        
        Friend Function __Expr3GetTree() As Global.System.Linq.Expressions.Expression
            ' The log text is typed as Object, not String, so the value comes back as a string
            ' held in an Object. Id 5 has the same shape.
            Dim expression As Global.System.Linq.Expressions.Expression(Of Global.System.Func(Of Object)) = Function() "Start - ElvoTix_SendEmail"
            Return MyBase.RewriteExpressionTree(expression)
        End Function
        
        <Global.System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr3Get() As Object
            Return "Start - ElvoTix_SendEmail"
        End Function
        
        Public Function ValueType___Expr3Get() As Object
            MyBase.GetValueTypeValues
            Return Me.__Expr3Get
        End Function
        
        Friend Function __Expr5GetTree() As Global.System.Linq.Expressions.Expression
            Dim expression As Global.System.Linq.Expressions.Expression(Of Global.System.Func(Of Object)) = Function() "End - ElvoTix_SendEmail"
            Return MyBase.RewriteExpressionTree(expression)
        End Function
        
        <Global.System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr5Get() As Object
            Return "End - ElvoTix_SendEmail"
        End Function
        
        Public Function ValueType___Expr5Get() As Object
            MyBase.GetValueTypeValues
            Return Me.__Expr5Get
        End Function
        
        Friend Function __Expr6GetTree() As Global.System.Linq.Expressions.Expression
            ' The tree refers to this context's ____currentDirectory____ property rather than to
            ' System.Environment, matching __Expr6Get.
            Dim expression As Global.System.Linq.Expressions.Expression(Of Global.System.Func(Of String)) = Function() [____currentDirectory____]
            Return MyBase.RewriteExpressionTree(expression)
        End Function
        
        <Global.System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr6Get() As String
            ' Reads the ____currentDirectory____ workflow variable, not
            ' System.Environment.CurrentDirectory. The two hold different values if either changes
            ' after the other was read.
            Return [____currentDirectory____]
        End Function
        
        Public Function ValueType___Expr6Get() As String
            MyBase.GetValueTypeValues
            Return Me.__Expr6Get
        End Function
        
        Friend Function __Expr10GetTree() As Global.System.Linq.Expressions.Expression
            ' The tree is a single constant True.
            Dim expression As Global.System.Linq.Expressions.Expression(Of Global.System.Func(Of Boolean)) = Function() True
            Return MyBase.RewriteExpressionTree(expression)
        End Function
        
        <Global.System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr10Get() As Boolean
            ' Returns True on every call. Nothing here reads the flag's name or any location for
            ' it.
            Return True
        End Function
        
        Public Function ValueType___Expr10Get() As Boolean
            MyBase.GetValueTypeValues
            Return Me.__Expr10Get
        End Function
        
        ''' <summary>
        ''' This is the Validate for ids 0, 1, 3, 5, 6 and 10. It is also the base check for
        ''' TypedDataContext3_ForReadOnly and TypedDataContext7_ForReadOnly.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                ' With five references the offset is 2. The checks then look at indexes 2, 3 and 4
                ' and ignore indexes 0 and 1.
                offset = (locationReferences.Count - 3)
            End If
            SendEmail_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount = 3
            ' Only position 2 is checked here, and positions 0 and 1 are left to the base. All
            ' three must be Strings with these exact names.
            If ((locationReferences((offset + 2)).Name <> "____currentDirectory____")  _
                        OrElse (locationReferences((offset + 2)).Type IsNot GetType(String))) Then
                Return false
            End If
            Return SendEmail_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds ContextTarget of type Object at position 3, on top of the three entries of
    ''' TypedDataContext2, so it needs four entries.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SendEmail_Expressions_TypedDataContext3
        Inherits SendEmail_Expressions_TypedDataContext2
        
        ''' <summary>
        ''' This class's copy of the offset, used by ContextTarget at position 3. Validate sets the
        ''' count below it to 4.
        ''' </summary>
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' With four references the offset is 0, so ContextTarget is at index 3 and the
                ' three String entries are at 0 to 2.
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext3.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext3.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Declared as Object, so the value is returned without a cast.
        ''' </summary>
        Protected Property ContextTarget() As Object
            Get
                Return MyBase.GetVariableValue(3 + Me.locationsOffset)
            End Get
            Set
                ' Any object may be stored here, and this setter checks no type on the way in.
                MyBase.SetVariableValue(3 + Me.locationsOffset, value)
            End Set
        End Property
        
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            ' Passes the offset down to TypedDataContext2 and on through the chain.
            ' ____currentDirectory____ and the String arguments then use the same value as
            ' ContextTarget.
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The base check for TypedDataContext4, 5 and 6. It checks position 3 itself and leaves
        ''' positions 0 to 2 to TypedDataContext2.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            If validateLocationCount Then
                ' With six references the offset is 2, so ContextTarget must be at index 5 and
                ' ____currentDirectory____ at index 4.
                offset = (locationReferences.Count - 4)
            End If
            SendEmail_Expressions_TypedDataContext3.expectedLocationsCount = 4
            ' The type is compared by identity, so only a reference declared exactly as Object
            ' passes. A more specific type fails even though it would fit in Object.
            If ((locationReferences((offset + 3)).Name <> "ContextTarget")  _
                        OrElse (locationReferences((offset + 3)).Type IsNot GetType(Object))) Then
                Return false
            End If
            Return SendEmail_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SendEmail_Expressions_TypedDataContext3_ForReadOnly
        Inherits SendEmail_Expressions_TypedDataContext2_ForReadOnly
        
        ''' <summary>
        ''' Read by the ContextTarget getter and passed down to the copies in the base classes.
        ''' </summary>
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected ReadOnly Property ContextTarget() As Object
            Get
                ' Returned without a cast, as in the writable class.
                Return MyBase.GetVariableValue(3 + Me.locationsOffset)
            End Get
        End Property
        
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The base check for TypedDataContext4_ForReadOnly, 5_ForReadOnly and 6_ForReadOnly. It
        ''' runs the same checks as TypedDataContext3.Validate but records the count in this class's
        ''' own field.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            ' Recorded before the ContextTarget check, so the count is 4 even if that check then
            ' fails.
            SendEmail_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount = 4
            If ((locationReferences((offset + 3)).Name <> "ContextTarget")  _
                        OrElse (locationReferences((offset + 3)).Type IsNot GetType(Object))) Then
                Return false
            End If
            Return SendEmail_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds andArgumentResolver at position 4, on top of the four entries of TypedDataContext3, so
    ''' it needs five entries.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SendEmail_Expressions_TypedDataContext4
        Inherits SendEmail_Expressions_TypedDataContext3
        
        ''' <summary>
        ''' This class's copy of the offset, used by andArgumentResolver at position 4.
        ''' </summary>
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' With five references the offset is 0 and andArgumentResolver is at index 4. With
                ' seven it is 2 and the entry moves to index 6.
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext4.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext4.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property andArgumentResolver() As Global.UiPath.Core.Activities.IPlaceholderResolver
            Get
                ' The cast throws InvalidCastException if the location at position 4 holds
                ' something that does not implement IPlaceholderResolver.
                Return CType(MyBase.GetVariableValue(4 + Me.locationsOffset),Global.UiPath.Core.Activities.IPlaceholderResolver)
            End Get
            Set
                ' The setter stores the value at the same position the getter reads and casts
                ' from.
                MyBase.SetVariableValue(4 + Me.locationsOffset, value)
            End Set
        End Property
        
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Checks position 4 itself and hands positions 0 to 3 to TypedDataContext3.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 5)) Then
                Return false
            End If
            If validateLocationCount Then
                ' With seven references the offset is 2. andArgumentResolver must then be at index
                ' 6 and ContextTarget at index 5.
                offset = (locationReferences.Count - 5)
            End If
            SendEmail_Expressions_TypedDataContext4.expectedLocationsCount = 5
            ' The reference must be declared with exactly the IPlaceholderResolver interface type.
            ' A class that implements it does not pass this identity check.
            If ((locationReferences((offset + 4)).Name <> "andArgumentResolver")  _
                        OrElse (locationReferences((offset + 4)).Type IsNot GetType(Global.UiPath.Core.Activities.IPlaceholderResolver))) Then
                Return false
            End If
            Return SendEmail_Expressions_TypedDataContext3.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of TypedDataContext4, with andArgumentResolver at position 4 and a
    ''' getter only.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SendEmail_Expressions_TypedDataContext4_ForReadOnly
        Inherits SendEmail_Expressions_TypedDataContext3_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected ReadOnly Property andArgumentResolver() As Global.UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(MyBase.GetVariableValue(4 + Me.locationsOffset),Global.UiPath.Core.Activities.IPlaceholderResolver)
            End Get
        End Property
        
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Checks the same five-entry shape as TypedDataContext4.Validate, records the count in
        ''' this class's own field and then calls the read-only bases.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 5)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 5)
            End If
            SendEmail_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount = 5
            If ((locationReferences((offset + 4)).Name <> "andArgumentResolver")  _
                        OrElse (locationReferences((offset + 4)).Type IsNot GetType(Global.UiPath.Core.Activities.IPlaceholderResolver))) Then
                Return false
            End If
            Return SendEmail_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Expects four entries, the same as TypedDataContext3, and adds no variable of its own.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SendEmail_Expressions_TypedDataContext5
        Inherits SendEmail_Expressions_TypedDataContext3
        
        ''' <summary>
        ''' No property of this class reads this copy. The inherited properties read their own base
        ''' copies, which SetLocationsOffset keeps equal to it.
        ''' </summary>
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' Subtracts 4, the same count as TypedDataContext3, so the inherited properties
                ' read the same indexes they would there.
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext5.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext5.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            ' The offset flows on through TypedDataContext3, 2, 1 and 0.
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Checks nothing at its own level, so the result is TypedDataContext3's.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            If validateLocationCount Then
                ' With four references the offset is 0, so ContextTarget is checked at index 3 and
                ' the three String entries at 0 to 2.
                offset = (locationReferences.Count - 4)
            End If
            ' Stored here and also in TypedDataContext3's field, because the base call below
            ' records its own count even when called with False.
            SendEmail_Expressions_TypedDataContext5.expectedLocationsCount = 4
            Return SendEmail_Expressions_TypedDataContext3.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Backs id 4, the read of in_Recipient, through cache slot 2. It accepts the four-entry shape
    ''' with ContextTarget last.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SendEmail_Expressions_TypedDataContext5_ForReadOnly
        Inherits SendEmail_Expressions_TypedDataContext3_ForReadOnly
        
        ''' <summary>
        ''' Kept equal to the base copies. The in_Recipient property this class reads through is
        ''' declared in TypedDataContext1_ForReadOnly and uses that class's copy.
        ''' </summary>
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' Subtracts the 4 stored when CanExecuteExpression validated id 4.
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            ' Passes the value through TypedDataContext3_ForReadOnly, 2_ForReadOnly, 1_ForReadOnly
            ' and 0_ForReadOnly, so in_Recipient reads with it.
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr4GetTree() As Global.System.Linq.Expressions.Expression
            ' The tree refers to the in_Recipient property, which is declared two levels up in
            ' TypedDataContext1_ForReadOnly.
            Dim expression As Global.System.Linq.Expressions.Expression(Of Global.System.Func(Of String)) = Function() in_Recipient
            Return MyBase.RewriteExpressionTree(expression)
        End Function
        
        <Global.System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr4Get() As String
            ' in_Recipient sits at position 1 after the offset. With six references the offset is
            ' 6 - 4 = 2, so it is read from index 3.
            Return in_Recipient
        End Function
        
        Public Function ValueType___Expr4Get() As String
            MyBase.GetValueTypeValues
            Return Me.__Expr4Get
        End Function
        
        ''' <summary>
        ''' This is the Validate CanExecuteExpression calls for id 4.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            SendEmail_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount = 4
            ' Adds no check of its own. The shape is exactly the one TypedDataContext3_ForReadOnly
            ' accepts.
            Return SendEmail_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Same layout as TypedDataContext4, with andArgumentResolver at position 4 over
    ''' TypedDataContext3, and the same five-entry requirement.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SendEmail_Expressions_TypedDataContext6
        Inherits SendEmail_Expressions_TypedDataContext3
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' With six references the offset is 1, so andArgumentResolver is at index 5 and
                ' ContextTarget at index 4.
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext6.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext6.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property andArgumentResolver() As Global.UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(MyBase.GetVariableValue(4 + Me.locationsOffset),Global.UiPath.Core.Activities.IPlaceholderResolver)
            End Get
            Set
                MyBase.SetVariableValue(4 + Me.locationsOffset, value)
            End Set
        End Property
        
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Checks andArgumentResolver at position 4 with an exact type identity test, then hands
        ''' positions 0 to 3 to TypedDataContext3.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 5)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 5)
            End If
            ' Stored before the andArgumentResolver check, and in this class's field only.
            ' TypedDataContext4's count is not touched.
            SendEmail_Expressions_TypedDataContext6.expectedLocationsCount = 5
            If ((locationReferences((offset + 4)).Name <> "andArgumentResolver")  _
                        OrElse (locationReferences((offset + 4)).Type IsNot GetType(Global.UiPath.Core.Activities.IPlaceholderResolver))) Then
                Return false
            End If
            Return SendEmail_Expressions_TypedDataContext3.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of TypedDataContext6, with andArgumentResolver exposed through a
    ''' getter only.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SendEmail_Expressions_TypedDataContext6_ForReadOnly
        Inherits SendEmail_Expressions_TypedDataContext3_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected ReadOnly Property andArgumentResolver() As Global.UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(MyBase.GetVariableValue(4 + Me.locationsOffset),Global.UiPath.Core.Activities.IPlaceholderResolver)
            End Get
        End Property
        
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Runs the same five-entry check as TypedDataContext6.Validate, then passes it on to the
        ''' read-only bases.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 5)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 5)
            End If
            SendEmail_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount = 5
            If ((locationReferences((offset + 4)).Name <> "andArgumentResolver")  _
                        OrElse (locationReferences((offset + 4)).Type IsNot GetType(Global.UiPath.Core.Activities.IPlaceholderResolver))) Then
                Return false
            End If
            Return SendEmail_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Expects the same three entries as TypedDataContext2. It backs id 9, the writable working
    ''' directory, in cache slot 4.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SendEmail_Expressions_TypedDataContext7
        Inherits SendEmail_Expressions_TypedDataContext2
        
        ''' <summary>
        ''' This class's copy of the offset. The inherited ____currentDirectory____ property reads
        ''' TypedDataContext2's copy, which SetLocationsOffset keeps equal to this one.
        ''' </summary>
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' With three references the offset is 0. With four it is 1, and the variable is
                ' read at index 3.
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext7.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext7.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr9GetTree() As Global.System.Linq.Expressions.Expression
            ' The tree for id 9 is the same read of System.Environment.CurrentDirectory as the
            ' trees for ids 2 and 7.
            Dim expression As Global.System.Linq.Expressions.Expression(Of Global.System.Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return MyBase.RewriteExpressionTree(expression)
        End Function
        
        <Global.System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr9Get() As String
            Return System.Environment.CurrentDirectory
        End Function
        
        Public Function ValueType___Expr9Get() As String
            MyBase.GetValueTypeValues
            Return Me.__Expr9Get
        End Function
        
        <Global.System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub __Expr9Set(ByVal value As String)
            ' Same process-wide effect as the Expr2 setter. Any relative path resolved afterwards,
            ' anywhere in the process, uses the new folder.
            System.Environment.CurrentDirectory = value
        End Sub
        
        Public Sub ValueType___Expr9Set(ByVal value As String)
            MyBase.GetValueTypeValues
            Me.__Expr9Set(value)
            ' Follows the same order as the Expr2 and Expr7 wrappers: refresh, write, then write
            ' back.
            MyBase.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' This is the Validate for id 9. It stores 3 for this class and then runs
        ''' TypedDataContext2's checks, which store 3 there too.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                ' With four references the offset is 1, so TypedDataContext2's checks run at
                ' indexes 1 to 3.
                offset = (locationReferences.Count - 3)
            End If
            SendEmail_Expressions_TypedDataContext7.expectedLocationsCount = 3
            ' Adds no check of its own. The shape is exactly the one TypedDataContext2 accepts.
            Return SendEmail_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Backs id 8, a read of ____currentDirectory____, in cache slot 3. It needs the same three
    ''' entries as TypedDataContext2_ForReadOnly.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class SendEmail_Expressions_TypedDataContext7_ForReadOnly
        Inherits SendEmail_Expressions_TypedDataContext2_ForReadOnly
        
        ''' <summary>
        ''' This class's copy of the offset. The inherited ____currentDirectory____ getter reads
        ''' TypedDataContext2_ForReadOnly's copy.
        ''' </summary>
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' Subtracts 3, the count its Validate stored for id 8.
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext7_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - SendEmail_Expressions_TypedDataContext7_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr8GetTree() As Global.System.Linq.Expressions.Expression
            ' The tree reads the inherited ____currentDirectory____ property, the same member as
            ' id 6's tree.
            Dim expression As Global.System.Linq.Expressions.Expression(Of Global.System.Func(Of String)) = Function() [____currentDirectory____]
            Return MyBase.RewriteExpressionTree(expression)
        End Function
        
        <Global.System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr8Get() As String
            ' Reads the workflow variable at position 2 after the offset. With three references
            ' and an offset of 0, that is index 2.
            Return [____currentDirectory____]
        End Function
        
        Public Function ValueType___Expr8Get() As String
            MyBase.GetValueTypeValues
            Return Me.__Expr8Get
        End Function
        
        ''' <summary>
        ''' This is the Validate for id 8.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                ' With five references the offset is 2, so ____currentDirectory____ must be at
                ' index 4.
                offset = (locationReferences.Count - 3)
            End If
            SendEmail_Expressions_TypedDataContext7_ForReadOnly.expectedLocationsCount = 3
            ' Adds no check of its own. The shape is exactly the one TypedDataContext2_ForReadOnly
            ' accepts.
            Return SendEmail_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
End Class
