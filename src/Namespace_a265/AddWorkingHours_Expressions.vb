' Serves compiled evaluation of twelve workflow expressions, ids 0 to 11, for one activity through
' the ICompiledExpressionRoot contract. CanExecuteExpression turns an expression's exact text and
' reference flag into an id once the location references match that id's data context, and the
' other public methods dispatch on that id. Each id is bound to a nested data-context class from
' one of two parallel inheritance chains, one writable and one read-only, where each level reads
' its variables at fixed positions above a computed offset. Validate must run for a class before
' that class is constructed with offset computation, because the constructors subtract the shared
' count that Validate stores.
Imports System
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.XamlIntegration
Imports System.Collections
Imports System.Collections.Generic
Imports System.Linq
Imports System.Linq.Expressions
Imports System.Windows.Markup
Imports System.Xaml
Imports UiPath.Core

''' <summary>
''' Expression ids are the contract between all five public entry points. Adding, removing or
''' reordering an expression means changing CanExecuteExpression, both InvokeExpression overloads,
''' GetRequiredLocations and GetExpressionTreeForExpression together. The slot numbers used with the
''' data-context cache must also stay unique per context class.
''' </summary>
Public Class AddWorkingHours_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot

    ''' <summary>
    ''' Passed to every cache lookup and to GetLocation, so cached contexts and returned locations
    ''' are tied to this activity.
    ''' </summary>
    Private rootActivity As System.Activities.Activity
    ''' <summary>
    ''' Starts as Nothing and is filled on the first call of the activity-context overload of
    ''' InvokeExpression. It is typed Object because this class only hands it back to the cache
    ''' helper and never inspects it.
    ''' </summary>
    Private dataContextActivities As Object
    ''' <summary>
    ''' Never reassigned, so every lookup of data-context activities and cache slots passes True and
    ''' they all agree with each other.
    ''' </summary>
    Private forImplementation As Boolean = True

    Public Sub New(ByVal rootActivity As Activity)
        ' Rejects a missing root at construction time, since every later cache lookup and
        ' GetLocation call depends on it.
        If (rootActivity Is Nothing) Then
            Throw New ArgumentNullException("rootActivity")
        End If
        Me.rootActivity = rootActivity
    End Sub

    '''<summary>
    '''Provides the language for the expressions
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function GetLanguage() As String Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetLanguage
        ' The texts compared in CanExecuteExpression are therefore read as Visual Basic, which is
        ' why they use VB syntax such as "new" and string concatenation with +.
        Return "VB"
    End Function

    '''<summary>
    '''The entry point to invoke the given expression in the specified domain
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression

        ' The activity tree is walked once per instance; later calls reuse the stored result,
        ' whatever activity context they come with.
        If (Me.dataContextActivities Is Nothing) Then
            Me.dataContextActivities = AddWorkingHours_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(Me.rootActivity, forImplementation)
        End If

        ' Each branch fetches this activity context's cache array, creates the context in its slot
        ' on first use and then evaluates through that context. Ids that use the same context
        ' class share a slot: ids 1, 2 and 8 share slot 1, and ids 3 and 9 share slot 2. Nine
        ' distinct classes use slots 0 to 8.
        Select Case expressionId
            Case 0

                ' The count 9 passed here must equal the number of distinct slots used across this
                ' Select; a slot index at or above it would fall outside the returned array and
                ' throw.
                Dim compiledDataContext = AddWorkingHours_Expressions_TypedDataContext0_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, rootActivity, forImplementation, 9)

                If (compiledDataContext(0) Is Nothing) Then
                    ' True makes the constructor compute the offset as the location count minus
                    ' the expected count that Validate stored for this class during
                    ' CanExecuteExpression.
                    compiledDataContext(0) = New AddWorkingHours_Expressions_TypedDataContext0_ForReadOnly(locations, activityContext, True)
                End If

                ' Value expression: the result is the four-element string array and no workflow
                ' variable is read.
                Return DirectCast(compiledDataContext(0), AddWorkingHours_Expressions_TypedDataContext0_ForReadOnly).ValueType___Expr0Get()

            Case 1

                ' Id 1 reads the process working directory; no variable is read, but the context
                ' is still created so the read goes through the same value-type wrapper as the
                ' other ids.
                Dim compiledDataContext = AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, rootActivity, forImplementation, 9)

                If (compiledDataContext(1) Is Nothing) Then
                    compiledDataContext(1) = New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
                End If

                ' Id 2 yields the folder of the file that holds the assembly of a type named in
                ' the expression text.
                Return DirectCast(compiledDataContext(1), AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr1Get()

            Case 2

                Dim compiledDataContext = AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, rootActivity, forImplementation, 9)

                If (compiledDataContext(1) Is Nothing) Then
                    compiledDataContext(1) = New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
                End If

                Return DirectCast(compiledDataContext(1), AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr2Get()

            Case 3

                ' Id 3 uses the writable chain because it is a reference expression and needs the
                ' setter as well as the getter.
                Dim compiledDataContext = AddWorkingHours_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, rootActivity, forImplementation, 9)

                If (compiledDataContext(2) Is Nothing) Then
                    compiledDataContext(2) = New AddWorkingHours_Expressions_TypedDataContext2(locations, activityContext, True)
                End If

                With DirectCast(compiledDataContext(2), AddWorkingHours_Expressions_TypedDataContext2)
                    ' Returns a location rather than a value, so the runtime can both read and
                    ' assign the process working directory through it. The getter and setter
                    ' delegates are bound to the cached context, and the id and root activity are
                    ' passed along with them.
                    Return .GetLocation(Of String)(AddressOf .ValueType___Expr3Get, AddressOf .ValueType___Expr3Set, expressionId, rootActivity, activityContext)
                End With

            Case 4

                ' Id 4 is the only reference to a workflow variable; it uses level 4 of the
                ' writable chain, which requires five trailing locations.
                Dim compiledDataContext = AddWorkingHours_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, rootActivity, forImplementation, 9)

                If (compiledDataContext(3) Is Nothing) Then
                    compiledDataContext(3) = New AddWorkingHours_Expressions_TypedDataContext4(locations, activityContext, True)
                End If

                With DirectCast(compiledDataContext(3), AddWorkingHours_Expressions_TypedDataContext4)
                    ' Assignments through the returned location go to the HostName variable at
                    ' position 4 above the offset.
                    Return .GetLocation(Of String)(AddressOf .ValueType___Expr4Get, AddressOf .ValueType___Expr4Set, expressionId, rootActivity, activityContext)
                End With

            Case 5

                ' Id 5 needs both HostName and in_CandidateID, so it uses the read-only level 4,
                ' whose Validate covers positions 0 to 4.
                Dim compiledDataContext = AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, rootActivity, forImplementation, 9)

                If (compiledDataContext(4) Is Nothing) Then
                    compiledDataContext(4) = New AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
                End If

                Return DirectCast(compiledDataContext(4), AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr5Get()

            Case 6

                ' Id 6 uses level 6, which adds no location of its own, so its layout equals level
                ' 4's five locations.
                Dim compiledDataContext = AddWorkingHours_Expressions_TypedDataContext6_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, rootActivity, forImplementation, 9)

                If (compiledDataContext(5) Is Nothing) Then
                    compiledDataContext(5) = New AddWorkingHours_Expressions_TypedDataContext6_ForReadOnly(locations, activityContext, True)
                End If

                Return DirectCast(compiledDataContext(5), AddWorkingHours_Expressions_TypedDataContext6_ForReadOnly).ValueType___Expr6Get()

            Case 7

                ' Id 7 uses level 8 of the read-only chain; that level inherits the String-typed
                ' item at position 6, which the expression formats.
                Dim compiledDataContext = AddWorkingHours_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, rootActivity, forImplementation, 9)

                If (compiledDataContext(6) Is Nothing) Then
                    compiledDataContext(6) = New AddWorkingHours_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, True)
                End If

                Return DirectCast(compiledDataContext(6), AddWorkingHours_Expressions_TypedDataContext8_ForReadOnly).ValueType___Expr7Get()

            Case 8

                ' Id 8 shares slot 1 with ids 1 and 2, so whichever of them runs first in this
                ' activity context creates the object the others reuse.
                Dim compiledDataContext = AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, rootActivity, forImplementation, 9)

                If (compiledDataContext(1) Is Nothing) Then
                    compiledDataContext(1) = New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
                End If

                ' Reads the ____currentDirectory____ variable, not the process setting, so after a
                ' change through id 3 the two can differ.
                Return DirectCast(compiledDataContext(1), AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr8Get()

            Case 9

                ' Id 9 shares slot 2 with id 3 and gets its own getter and setter pair from the
                ' same cached object.
                Dim compiledDataContext = AddWorkingHours_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, rootActivity, forImplementation, 9)

                If (compiledDataContext(2) Is Nothing) Then
                    compiledDataContext(2) = New AddWorkingHours_Expressions_TypedDataContext2(locations, activityContext, True)
                End If

                With DirectCast(compiledDataContext(2), AddWorkingHours_Expressions_TypedDataContext2)
                    Return .GetLocation(Of String)(AddressOf .ValueType___Expr9Get, AddressOf .ValueType___Expr9Set, expressionId, rootActivity, activityContext)
                End With

            Case 10

                ' Id 10 uses level 9, which adds nothing beyond level 2, so the same
                ' three-location layout is required under a different slot, 7.
                Dim compiledDataContext = AddWorkingHours_Expressions_TypedDataContext9_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, rootActivity, forImplementation, 9)

                If (compiledDataContext(7) Is Nothing) Then
                    compiledDataContext(7) = New AddWorkingHours_Expressions_TypedDataContext9_ForReadOnly(locations, activityContext, True)
                End If

                Return DirectCast(compiledDataContext(7), AddWorkingHours_Expressions_TypedDataContext9_ForReadOnly).ValueType___Expr10Get()

            Case 11

                ' Id 11 takes slot 8, the last one that the count of 9 allows.
                Dim compiledDataContext = AddWorkingHours_Expressions_TypedDataContext9.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, rootActivity, forImplementation, 9)

                If (compiledDataContext(8) Is Nothing) Then
                    compiledDataContext(8) = New AddWorkingHours_Expressions_TypedDataContext9(locations, activityContext, True)
                End If

                With DirectCast(compiledDataContext(8), AddWorkingHours_Expressions_TypedDataContext9)
                    Return .GetLocation(Of String)(AddressOf .ValueType___Expr11Get, AddressOf .ValueType___Expr11Set, expressionId, rootActivity, activityContext)
                End With

            Case Else

                ' Ids outside 0 to 11 yield Nothing rather than an exception.
                Return Nothing

        End Select

    End Function

    '''<summary>
    '''The entry point to invoke the given expression in the unspecified domain
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As IList(Of Location)) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' Nothing is cached in this overload: a fresh context is built over the supplied Location
        ' list on every call, and GetLocation takes only the getter and setter. The offset still
        ' depends on the expected count that Validate stored for the chosen class.
        Select Case expressionId
            Case 0
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext0_ForReadOnly(locations, True)
                Return expressionContext.ValueType___Expr0Get()
            Case 1
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locations, True)
                Return expressionContext.ValueType___Expr1Get()
            Case 2
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locations, True)
                Return expressionContext.ValueType___Expr2Get()
            Case 3
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext2(locations, True)
                ' Each call returns a new location object bound to the context created just above.
                Return expressionContext.GetLocation(Of String)(AddressOf expressionContext.ValueType___Expr3Get, AddressOf expressionContext.ValueType___Expr3Set)
            Case 4
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext4(locations, True)
                Return expressionContext.GetLocation(Of String)(AddressOf expressionContext.ValueType___Expr4Get, AddressOf expressionContext.ValueType___Expr4Set)
            Case 5
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly(locations, True)
                Return expressionContext.ValueType___Expr5Get()
            Case 6
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext6_ForReadOnly(locations, True)
                Return expressionContext.ValueType___Expr6Get()
            Case 7
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext8_ForReadOnly(locations, True)
                Return expressionContext.ValueType___Expr7Get()
            Case 8
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locations, True)
                Return expressionContext.ValueType___Expr8Get()
            Case 9
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext2(locations, True)
                Return expressionContext.GetLocation(Of String)(AddressOf expressionContext.ValueType___Expr9Get, AddressOf expressionContext.ValueType___Expr9Set)
            Case 10
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext9_ForReadOnly(locations, True)
                Return expressionContext.ValueType___Expr10Get()
            Case 11
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext9(locations, True)
                Return expressionContext.GetLocation(Of String)(AddressOf expressionContext.ValueType___Expr11Get, AddressOf expressionContext.ValueType___Expr11Set)
            Case Else
                ' Same rule as the other overload: any other id returns Nothing.
                Return Nothing
        End Select
    End Function

    '''<summary>
    '''The entry point to validate if the given string can be used as an expression in the specified domain
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function CanExecuteExpression(ByVal expressionText As String, ByVal isReference As Boolean, ByVal locations As IList(Of LocationReference), ByRef expressionId As Integer) As Boolean Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.CanExecuteExpression
        ' Candidates are tried in id order and the first one whose text, reference flag and
        ' location layout all match wins. The text must match character for character, so a change
        ' in spacing or quoting of the expression leaves it unmatched. Each Validate call also
        ' records the expected count that the constructor later subtracts, so this method has to
        ' run before InvokeExpression for the same layout.
        If Not (isReference) AndAlso (expressionText = "{""1000484"",""1000481"",""1000487"",""1000542""}") AndAlso (AddWorkingHours_Expressions_TypedDataContext0_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 0
            Return True
        End If
        ' The same text can yield different ids: as a value it maps to id 1 with the read-only
        ' level 2, and as a reference it maps to id 3 with the writable one.
        If Not (isReference) AndAlso (expressionText = "System.Environment.CurrentDirectory") AndAlso (AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 1
            Return True
        End If
        If Not (isReference) AndAlso (expressionText = "new System.IO.FileInfo(System.Type.GetType(""QuabeDex.AddWorkingHours, ElvoTix.Activities"").Assembly.Location).Directory.FullName") AndAlso (AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 2
            Return True
        End If
        ' Ids 3, 9 and 11 all expect this text with the reference flag set; the earliest whose
        ' Validate passes sets expressionId.
        If (isReference) AndAlso (expressionText = "System.Environment.CurrentDirectory") AndAlso (AddWorkingHours_Expressions_TypedDataContext2.Validate(locations, True, 0)) Then
            expressionId = 3
            Return True
        End If
        ' A reference to HostName is accepted only when the last five locations form the level 4
        ' layout, HostName last.
        If (isReference) AndAlso (expressionText = "HostName") AndAlso (AddWorkingHours_Expressions_TypedDataContext4.Validate(locations, True, 0)) Then
            expressionId = 4
            Return True
        End If
        ' Validation through the read-only level 4 covers HostName at offset+4 and, through its
        ' bases, in_CandidateID at offset+1.
        If Not (isReference) AndAlso (expressionText = "HostName+""/isak/?module=candidate&page=IdentityCard&action=edit&candidateId=""+in_CandidateID") AndAlso (AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 5
            Return True
        End If
        ' in_WorkingHours is checked through level 6, which itself checks nothing and passes
        ' straight to level 4's five-position layout.
        If Not (isReference) AndAlso (expressionText = "in_WorkingHours") AndAlso (AddWorkingHours_Expressions_TypedDataContext6_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 6
            Return True
        End If
        ' Needs eight trailing locations, ending with andArgumentResolver, with the String-typed
        ' item just before it.
        If Not (isReference) AndAlso (expressionText = "String.Format(""<webctrl name='staffingActivityTypes[]' tag='INPUT' type='checkbox' value='{0}' />"", item)") AndAlso (AddWorkingHours_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 7
            Return True
        End If
        ' The variable reference is accepted through level 2's three-location layout, ending with
        ' ____currentDirectory____.
        If Not (isReference) AndAlso (expressionText = "____currentDirectory____") AndAlso (AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 8
            Return True
        End If
        If (isReference) AndAlso (expressionText = "System.Environment.CurrentDirectory") AndAlso (AddWorkingHours_Expressions_TypedDataContext2.Validate(locations, True, 0)) Then
            expressionId = 9
            Return True
        End If
        If Not (isReference) AndAlso (expressionText = "____currentDirectory____") AndAlso (AddWorkingHours_Expressions_TypedDataContext9_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 10
            Return True
        End If
        If (isReference) AndAlso (expressionText = "System.Environment.CurrentDirectory") AndAlso (AddWorkingHours_Expressions_TypedDataContext9.Validate(locations, True, 0)) Then
            expressionId = 11
            Return True
        End If
        ' -1 with False means none of the twelve candidates matched this text, flag and layout.
        expressionId = -1
        Return False
    End Function

    '''<summary>
    '''The entry point to query required variables of the given expression
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function GetRequiredLocations(ByVal expressionId As Integer) As IList(Of String) Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetRequiredLocations
        ' Lists the variable names an id reads. Ids 0 to 3, 9 and 11 return an empty list because
        ' they read only constants, a type lookup or the process working directory. Id 5 is the
        ' only one that needs two names.
        Dim requiredLocations As New List(Of String)
        If expressionId = 4 Then
            requiredLocations.Add("HostName")
        End If
        If expressionId = 5 Then
            requiredLocations.Add("HostName")
            requiredLocations.Add("in_CandidateID")
        End If
        If expressionId = 6 Then
            requiredLocations.Add("in_WorkingHours")
        End If
        If expressionId = 7 Then
            requiredLocations.Add("item")
        End If
        If expressionId = 8 Then
            requiredLocations.Add("____currentDirectory____")
        End If
        If expressionId = 10 Then
            requiredLocations.Add("____currentDirectory____")
        End If
        Return requiredLocations
    End Function

    '''<summary>
    '''The entry point to query expression tree of the given expression
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function GetExpressionTreeForExpression(ByVal expressionId As Integer, ByVal locationReferences As IList(Of LocationReference)) As Expression Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetExpressionTreeForExpression

        ' A context is built over the location references alone, so its offset stays 0; each
        ' GetTree method returns the lambda after the base class's RewriteExpressionTree has
        ' processed it. Ids outside 0 to 11 return Nothing.
        Select Case expressionId
            Case 0
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext0_ForReadOnly(locationReferences)
                Return expressionContext.__Expr0GetTree()
            Case 1
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
                Return expressionContext.__Expr1GetTree()
            Case 2
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
                Return expressionContext.__Expr2GetTree()
            Case 3
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext2(locationReferences)
                Return expressionContext.__Expr3GetTree()
            Case 4
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext4(locationReferences)
                Return expressionContext.__Expr4GetTree()
            Case 5
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
                Return expressionContext.__Expr5GetTree()
            Case 6
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext6_ForReadOnly(locationReferences)
                Return expressionContext.__Expr6GetTree()
            Case 7
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext8_ForReadOnly(locationReferences)
                Return expressionContext.__Expr7GetTree()
            Case 8
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
                Return expressionContext.__Expr8GetTree()
            Case 9
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext2(locationReferences)
                Return expressionContext.__Expr9GetTree()
            Case 10
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext9_ForReadOnly(locationReferences)
                Return expressionContext.__Expr10GetTree()
            Case 11
                Dim expressionContext As New AddWorkingHours_Expressions_TypedDataContext9(locationReferences)
                Return expressionContext.__Expr11GetTree()
            Case Else
                Return Nothing
        End Select

    End Function

    ''' <summary>
    ''' Root of the writable chain. It owns no location, so its Validate accepts any list and
    ''' records an expected count of 0; it supplies the offset field and the cache helpers that the
    ''' derived levels build on.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext0
        Inherits System.Activities.XamlIntegration.CompiledDataContext

        ''' <summary>
        ''' Number of leading entries in the location list this class skips; the chain's own
        ''' locations are the last expectedLocationsCount entries.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Shared by all instances and written only by Validate; every level declares its own copy,
        ''' so each level keeps its own count.
        ''' </summary>
        Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Worked offset: three locations with an expected count of 0 give an offset of 3, which
        ''' does no harm here because this level reads no variable.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        ''' <summary>
        ''' Same offset rule over concrete Location objects, for the overload of InvokeExpression
        ''' that has no activity context.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        ''' <summary>
        ''' Leaves the offset at 0; this form is used only to build expression trees, where no
        ''' variable value is read.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Forwards to the base class so the outer class can reach the lookup through a nested
        ''' type.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function

        ''' <summary>
        ''' Returns the array of compiledDataContextCount slots for the given activity context; the
        ''' caller fills the empty slots itself.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Bottom of the offset propagation: each derived level stores its copy and then calls down
        ''' until this level stores it too.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
        End Sub

        ''' <summary>
        ''' A count is never negative, so this returns True for any list and sets the expected count
        ''' to 0; the offset argument is not used.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 0) Then
                Return False
            End If
            expectedLocationsCount = 0
            Return True
        End Function

    End Class

    ''' <summary>
    ''' Root of the read-only chain. It mirrors the writable root but also holds id 0, the only
    ''' expression that neither reads a variable nor touches process state.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext0_ForReadOnly
        Inherits System.Activities.XamlIntegration.CompiledDataContext

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
        End Sub

        ''' <summary>
        ''' Builds the same array inside a lambda so the runtime gets a tree instead of a value; it
        ''' must stay in step with __Expr0Get.
        ''' </summary>
        Friend Function __Expr0GetTree() As Expression
            Dim tree As Expression(Of Func(Of String())) = Function() New String() { "1000484", "1000481", "1000487", "1000542" }
            Return RewriteExpressionTree(tree)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr0Get() As String()
            ' A new array is created on every call, so changes a caller makes to one result do not
            ' show in later evaluations.
            Return New String() {"1000484", "1000481", "1000487", "1000542"}
        End Function

        ''' <summary>
        ''' Calls the base class's GetValueTypeValues before evaluating; every ValueType wrapper
        ''' below keeps this order.
        ''' </summary>
        Public Function ValueType___Expr0Get() As String()
            GetValueTypeValues()
            Return __Expr0Get()
        End Function

        Public Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 0) Then
                Return False
            End If
            expectedLocationsCount = 0
            Return True
        End Function

    End Class

    ''' <summary>
    ''' Adds in_WorkingHours at position 0 and in_CandidateID at position 1 above the offset, giving
    ''' an expected count of 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext1
        Inherits AddWorkingHours_Expressions_TypedDataContext0

        ''' <summary>
        ''' Hides the base field of the same name; SetLocationsOffset writes both, so they always
        ''' hold the same value.
        ''' </summary>
        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Passes False to the base so only the most derived constructor computes the offset, then
        ''' pushes that value down through SetLocationsOffset. For a level 4 object over seven
        ''' locations, every level ends up with 7 - 5 = 2.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Reads entry offset+0 and casts it to String(); with offset 2 that is the third entry of
        ''' the list.
        ''' </summary>
        Protected Property in_WorkingHours As String()
            Get
                Return DirectCast(GetVariableValue(0 + locationsOffset), String())
            End Get
            Set(ByVal value As String())
                SetVariableValue(0 + locationsOffset, value)
            End Set
        End Property

        ''' <summary>
        ''' Reads entry offset+1 and converts it with CStr; assignment writes back to the same
        ''' entry.
        ''' </summary>
        Protected Property in_CandidateID As String
            Get
                Return CStr(GetVariableValue(1 + locationsOffset))
            End Get
            Set(ByVal value As String)
                SetVariableValue(1 + locationsOffset, value)
            End Set
        End Property

        ''' <summary>
        ''' Same forwarding helper as the root's; each level declares its own, so the outer class
        ''' can call it on whichever class it is about to construct.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Declared Shadows, so the call is resolved by the declaring type: each constructor
        ''' reaches its own level's version, which stores the value and then calls the base version.
        ''' </summary>
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' When validateLocationCount is True, the offset argument is replaced by count minus 2;
        ''' derived levels pass False, so their offset is kept. A list with fewer than two entries
        ''' is rejected before any index is read.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 2) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 2
            End If
            expectedLocationsCount = 2

            ' Types are compared by identity, so a location declared with a base type or as Object
            ' fails the check.
            If (locationReferences(offset + 0).Name <> "in_WorkingHours") OrElse (locationReferences(offset + 0).Type IsNot GetType(String())) Then
                Return False
            End If
            If (locationReferences(offset + 1).Name <> "in_CandidateID") OrElse (locationReferences(offset + 1).Type IsNot GetType(String)) Then
                Return False
            End If
            ' False stops the root from recomputing the offset from its own count of 0, which
            ' would point past the end of the list.
            Return AddWorkingHours_Expressions_TypedDataContext0.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only twin of level 1: same positions and checks, but the properties have no setter, so
    ''' no expression on this chain can assign a variable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext1_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext0_ForReadOnly

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Same entry as the writable level 1, offset+0, but with no setter.
        ''' </summary>
        Protected ReadOnly Property in_WorkingHours As String()
            Get
                Return DirectCast(GetVariableValue(0 + locationsOffset), String())
            End Get
        End Property

        Protected ReadOnly Property in_CandidateID As String
            Get
                Return CStr(GetVariableValue(1 + locationsOffset))
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Mirrors level 1's check, then delegates to the read-only root instead of the writable
        ''' one.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 2) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 2
            End If
            expectedLocationsCount = 2

            If (locationReferences(offset + 0).Name <> "in_WorkingHours") OrElse (locationReferences(offset + 0).Type IsNot GetType(String())) Then
                Return False
            End If
            If (locationReferences(offset + 1).Name <> "in_CandidateID") OrElse (locationReferences(offset + 1).Type IsNot GetType(String)) Then
                Return False
            End If
            Return AddWorkingHours_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Adds ____currentDirectory____ at position 2 (expected count 3) and holds the reference
    ''' expressions 3 and 9, which both target the process working directory.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext2
        Inherits AddWorkingHours_Expressions_TypedDataContext1

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Entry offset+2; the value is set by the workflow and is separate from
        ''' Environment.CurrentDirectory.
        ''' </summary>
        Protected Property ____currentDirectory____ As String
            Get
                Return CStr(GetVariableValue(2 + locationsOffset))
            End Get
            Set(ByVal value As String)
                SetVariableValue(2 + locationsOffset, value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Same body as __Expr3Get, as a lambda for the runtime's tree inspection.
        ''' </summary>
        Friend Function __Expr3GetTree() As Expression
            Dim tree As Expression(Of Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return RewriteExpressionTree(tree)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr3Get() As String
            ' Reads the process setting at the moment of the call, not a value captured in the
            ' workflow.
            Return System.Environment.CurrentDirectory
        End Function

        Public Function ValueType___Expr3Get() As String
            GetValueTypeValues()
            Return __Expr3Get()
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr3Set(ByVal value As System.String)
            ' Assigning Environment.CurrentDirectory changes the working directory of the whole
            ' process, not only this workflow; the framework throws for a null, empty or missing
            ' path.
            System.Environment.CurrentDirectory = DirectCast(value, System.String)
        End Sub

        ''' <summary>
        ''' Reads value-type values, assigns, then calls SetValueTypeValues, in that order; every
        ''' writable setter wrapper here follows the same sequence.
        ''' </summary>
        Public Sub ValueType___Expr3Set(ByVal value As System.String)
            GetValueTypeValues()
            __Expr3Set(value)
            SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Same lambda as expression 3; it is reached through its own id.
        ''' </summary>
        Friend Function __Expr9GetTree() As Expression
            Dim tree As Expression(Of Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return RewriteExpressionTree(tree)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr9Get() As String
            Return System.Environment.CurrentDirectory
        End Function

        Public Function ValueType___Expr9Get() As String
            GetValueTypeValues()
            Return __Expr9Get()
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr9Set(ByVal value As System.String)
            System.Environment.CurrentDirectory = DirectCast(value, System.String)
        End Sub

        ''' <summary>
        ''' Same sequence as expression 3's setter, addressed by id 9.
        ''' </summary>
        Public Sub ValueType___Expr9Set(ByVal value As System.String)
            GetValueTypeValues()
            __Expr9Set(value)
            SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Checks position 2 itself and delegates positions 0 and 1 to level 1, so a list is
        ''' accepted only if its last three entries are in_WorkingHours, in_CandidateID and
        ''' ____currentDirectory____, in that order and with exact types.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 3) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 3
            End If
            expectedLocationsCount = 3

            If (locationReferences(offset + 2).Name <> "____currentDirectory____") OrElse (locationReferences(offset + 2).Type IsNot GetType(String)) Then
                Return False
            End If
            Return AddWorkingHours_Expressions_TypedDataContext1.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only level 2, holding the value expressions 1, 2 and 8, which all share slot 1 in the
    ''' cache.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext1_ForReadOnly

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Entry offset+2 as String, readable only.
        ''' </summary>
        Protected ReadOnly Property ____currentDirectory____ As String
            Get
                Return CStr(GetVariableValue(2 + locationsOffset))
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree form of __Expr1Get; the two must stay identical.
        ''' </summary>
        Friend Function __Expr1GetTree() As Expression
            Dim tree As Expression(Of Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return RewriteExpressionTree(tree)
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
        ''' Tree form of __Expr2Get; the type name string must match the one in CanExecuteExpression
        ''' exactly.
        ''' </summary>
        Friend Function __Expr2GetTree() As Expression
            Dim tree As Expression(Of Func(Of String)) = Function() New System.IO.FileInfo(System.Type.GetType("QuabeDex.AddWorkingHours, ElvoTix.Activities").Assembly.Location).Directory.FullName
            Return RewriteExpressionTree(tree)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr2Get() As String
            ' Resolves the type by its assembly-qualified name, takes the file path of that type's
            ' assembly and returns the folder holding it. Type.GetType returns Nothing when the
            ' name can't be resolved, and the member access then throws NullReferenceException.
            Return New System.IO.FileInfo(System.Type.GetType("QuabeDex.AddWorkingHours, ElvoTix.Activities").Assembly.Location).Directory.FullName
        End Function

        Public Function ValueType___Expr2Get() As String
            GetValueTypeValues()
            Return __Expr2Get()
        End Function

        ''' <summary>
        ''' Tree form of __Expr8Get, which reads the variable rather than the process setting.
        ''' </summary>
        Friend Function __Expr8GetTree() As Expression
            Dim tree As Expression(Of Func(Of String)) = Function() ____currentDirectory____
            Return RewriteExpressionTree(tree)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr8Get() As String
            ' Reads the workflow variable at offset+2; expression 10 reads the same entry through
            ' level 9.
            Return ____currentDirectory____
        End Function

        Public Function ValueType___Expr8Get() As String
            GetValueTypeValues()
            Return __Expr8Get()
        End Function

        ''' <summary>
        ''' Same layout rule as writable level 2, then delegates to the read-only level 1.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 3) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 3
            End If
            expectedLocationsCount = 3

            If (locationReferences(offset + 2).Name <> "____currentDirectory____") OrElse (locationReferences(offset + 2).Type IsNot GetType(String)) Then
                Return False
            End If
            Return AddWorkingHours_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Adds ContextTarget as Object at position 3 (expected count 4); no expression is evaluated at
    ''' this level, but it fixes position 3 for every level above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext3
        Inherits AddWorkingHours_Expressions_TypedDataContext2

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Untyped entry offset+3; no expression shown here reads it.
        ''' </summary>
        Protected Property ContextTarget As Object
            Get
                Return GetVariableValue(3 + locationsOffset)
            End Get
            Set(ByVal value As Object)
                SetVariableValue(3 + locationsOffset, value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' The reference at offset+3 must be named ContextTarget and typed exactly Object for any
        ''' level 3 or higher layout to pass.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 4) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 4
            End If
            expectedLocationsCount = 4

            If (locationReferences(offset + 3).Name <> "ContextTarget") OrElse (locationReferences(offset + 3).Type IsNot GetType(Object)) Then
                Return False
            End If
            Return AddWorkingHours_Expressions_TypedDataContext2.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only twin of level 3, keeping position 3 for the read-only levels above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext3_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Protected ReadOnly Property ContextTarget As Object
            Get
                Return GetVariableValue(3 + locationsOffset)
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 4) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 4
            End If
            expectedLocationsCount = 4

            ' Same name and exact Object type check as the writable level 3.
            If (locationReferences(offset + 3).Name <> "ContextTarget") OrElse (locationReferences(offset + 3).Type IsNot GetType(Object)) Then
                Return False
            End If
            Return AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Adds HostName at position 4 (expected count 5) and holds reference expression 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext4
        Inherits AddWorkingHours_Expressions_TypedDataContext3

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Entry offset+4; writes through expression 4 land here.
        ''' </summary>
        Protected Property HostName As String
            Get
                Return CStr(GetVariableValue(4 + locationsOffset))
            End Get
            Set(ByVal value As String)
                SetVariableValue(4 + locationsOffset, value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree form of the HostName read; the tree's property access goes through the base class's
        ''' rewrite like every other tree.
        ''' </summary>
        Friend Function __Expr4GetTree() As Expression
            Dim tree As Expression(Of Func(Of String)) = Function() HostName
            Return RewriteExpressionTree(tree)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr4Get() As String
            Return HostName
        End Function

        Public Function ValueType___Expr4Get() As String
            GetValueTypeValues()
            Return __Expr4Get()
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr4Set(ByVal value As System.String)
            ' Writes the workflow variable, not process state, unlike the setters on levels 2 and
            ' 9.
            HostName = DirectCast(value, System.String)
        End Sub

        ''' <summary>
        ''' Same read, assign and write-back order as the other setter wrappers.
        ''' </summary>
        Public Sub ValueType___Expr4Set(ByVal value As System.String)
            GetValueTypeValues()
            __Expr4Set(value)
            SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Worked: for seven references, offset = 7 - 5 = 2; checks then run HostName at 6,
        ''' ContextTarget at 5, ____currentDirectory____ at 4, in_WorkingHours at 2 and
        ''' in_CandidateID at 3. The first mismatch returns False without checking the rest.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 5) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 5
            End If
            expectedLocationsCount = 5

            If (locationReferences(offset + 4).Name <> "HostName") OrElse (locationReferences(offset + 4).Type IsNot GetType(String)) Then
                Return False
            End If
            Return AddWorkingHours_Expressions_TypedDataContext3.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only level 4, holding expression 5, the only one that combines two variables.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext3_ForReadOnly

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Entry offset+4 as String, readable only.
        ''' </summary>
        Protected ReadOnly Property HostName As String
            Get
                Return CStr(GetVariableValue(4 + locationsOffset))
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree form of the concatenation; its fragment must match __Expr5Get and the text in
        ''' CanExecuteExpression.
        ''' </summary>
        Friend Function __Expr5GetTree() As Expression
            Dim tree As Expression(Of Func(Of String)) = Function() HostName + "/isak/?module=candidate&page=IdentityCard&action=edit&candidateId=" + in_CandidateID
            Return RewriteExpressionTree(tree)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr5Get() As String
            ' Concatenates HostName, a fixed path-and-query fragment and in_CandidateID, in that
            ' order. For a HostName of "h" and an ID of "42", the result is "h", then the
            ' fragment, then "42".
            Return HostName + "/isak/?module=candidate&page=IdentityCard&action=edit&candidateId=" + in_CandidateID
        End Function

        Public Function ValueType___Expr5Get() As String
            GetValueTypeValues()
            Return __Expr5Get()
        End Function

        ''' <summary>
        ''' Same five-position layout as writable level 4, delegating to the read-only level 3.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 5) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 5
            End If
            expectedLocationsCount = 5

            If (locationReferences(offset + 4).Name <> "HostName") OrElse (locationReferences(offset + 4).Type IsNot GetType(String)) Then
                Return False
            End If
            Return AddWorkingHours_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Adds item as Object at position 5 (expected count 6); no expression reads it, and level 7
    ''' declares a String-typed item at position 6 that hides this one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext5
        Inherits AddWorkingHours_Expressions_TypedDataContext4

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Untyped entry offset+5; the item used by expression 7 is the one on level 7.
        ''' </summary>
        Protected Property item As Object
            Get
                Return GetVariableValue(5 + locationsOffset)
            End Get
            Set(ByVal value As Object)
                SetVariableValue(5 + locationsOffset, value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Position 5 must be named item and typed exactly Object, so a layout with only the
        ''' String-typed item fails here.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 6) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 6
            End If
            expectedLocationsCount = 6

            If (locationReferences(offset + 5).Name <> "item") OrElse (locationReferences(offset + 5).Type IsNot GetType(Object)) Then
                Return False
            End If
            Return AddWorkingHours_Expressions_TypedDataContext4.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only twin of level 5, the base of read-only level 7.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext5_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Protected ReadOnly Property item As Object
            Get
                Return GetVariableValue(5 + locationsOffset)
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 6) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 6
            End If
            expectedLocationsCount = 6

            If (locationReferences(offset + 5).Name <> "item") OrElse (locationReferences(offset + 5).Type IsNot GetType(Object)) Then
                Return False
            End If
            Return AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Branches from level 4, not level 5, and adds no location; its expected count stays 5, the
    ''' same layout as level 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext6
        Inherits AddWorkingHours_Expressions_TypedDataContext4

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Checks no position of its own and passes straight to level 4 with the offset count minus
        ''' 5.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 5) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 5
            End If
            expectedLocationsCount = 5

            Return AddWorkingHours_Expressions_TypedDataContext4.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only level 6, holding expression 6 over the five-location layout of level 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext6_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        Friend Function __Expr6GetTree() As Expression
            ' The lambda casts explicitly because its declared result type is IEnumerable while
            ' the property is String().
            Dim tree As Expression(Of Func(Of IEnumerable)) = Function() CType(in_WorkingHours, System.Collections.IEnumerable)
            Return RewriteExpressionTree(tree)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr6Get() As IEnumerable
            ' Returns the in_WorkingHours array typed as IEnumerable; a Nothing array passes
            ' through as Nothing.
            Return in_WorkingHours
        End Function

        Public Function ValueType___Expr6Get() As IEnumerable
            GetValueTypeValues()
            Return __Expr6Get()
        End Function

        ''' <summary>
        ''' Requires at least five references and leaves every check to read-only level 4.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 5) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 5
            End If
            expectedLocationsCount = 5

            Return AddWorkingHours_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Adds item as String at position 6 (expected count 7); its item property hides level 5's
    ''' Object-typed one, so expressions on this branch format the String entry.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext7
        Inherits AddWorkingHours_Expressions_TypedDataContext5

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Entry offset+6; position 5, the Object item, stays in the layout but is not reached
        ''' through this name.
        ''' </summary>
        Protected Property item As String
            Get
                Return CStr(GetVariableValue(6 + locationsOffset))
            End Get
            Set(ByVal value As String)
                SetVariableValue(6 + locationsOffset, value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' Both item entries must be present: String at offset+6 here and Object at offset+5
        ''' through level 5.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 7) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 7
            End If
            expectedLocationsCount = 7

            If (locationReferences(offset + 6).Name <> "item") OrElse (locationReferences(offset + 6).Type IsNot GetType(String)) Then
                Return False
            End If
            Return AddWorkingHours_Expressions_TypedDataContext5.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only twin of level 7, the base of read-only level 8.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext7_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext5_ForReadOnly

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Protected ReadOnly Property item As String
            Get
                Return CStr(GetVariableValue(6 + locationsOffset))
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 7) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 7
            End If
            expectedLocationsCount = 7

            If (locationReferences(offset + 6).Name <> "item") OrElse (locationReferences(offset + 6).Type IsNot GetType(String)) Then
                Return False
            End If
            Return AddWorkingHours_Expressions_TypedDataContext5_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Adds andArgumentResolver at position 7 (expected count 8), typed as the UiPath.Core
    ''' placeholder resolver interface; this writable level holds no expression.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext8
        Inherits AddWorkingHours_Expressions_TypedDataContext7

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Entry offset+7, cast with DirectCast, so an entry holding another type throws on read.
        ''' </summary>
        Protected Property andArgumentResolver As UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return DirectCast(GetVariableValue(7 + locationsOffset), UiPath.Core.Activities.IPlaceholderResolver)
            End Get
            Set(ByVal value As UiPath.Core.Activities.IPlaceholderResolver)
                SetVariableValue(7 + locationsOffset, value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        ''' <summary>
        ''' The deepest layout here: eight trailing references, validated from position 7 down to
        ''' position 0.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 8) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 8
            End If
            expectedLocationsCount = 8

            If (locationReferences(offset + 7).Name <> "andArgumentResolver") OrElse (locationReferences(offset + 7).Type IsNot GetType(UiPath.Core.Activities.IPlaceholderResolver)) Then
                Return False
            End If
            Return AddWorkingHours_Expressions_TypedDataContext7.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only level 8, holding expression 7, which formats the String-typed item.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext8_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext7_ForReadOnly

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Protected ReadOnly Property andArgumentResolver As UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return DirectCast(GetVariableValue(7 + locationsOffset), UiPath.Core.Activities.IPlaceholderResolver)
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        Friend Function __Expr7GetTree() As Expression
            ' Tree form of the String.Format call; the format string must match __Expr7Get and the
            ' text in CanExecuteExpression.
            Dim tree As Expression(Of Func(Of String)) = Function() [String].Format("<webctrl name='staffingActivityTypes[]' tag='INPUT' type='checkbox' value='{0}' />", item)
            Return RewriteExpressionTree(tree)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr7Get() As String
            ' Places item into the value attribute of a fixed markup string. For an item of "X",
            ' the result ends with value='X' />; a Nothing item gives an empty attribute, since
            ' String.Format formats a null argument as an empty string.
            Return [String].Format("<webctrl name='staffingActivityTypes[]' tag='INPUT' type='checkbox' value='{0}' />", item)
        End Function

        Public Function ValueType___Expr7Get() As String
            GetValueTypeValues()
            Return __Expr7Get()
        End Function

        ''' <summary>
        ''' Same eight-position check as writable level 8, delegating to read-only level 7.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 8) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 8
            End If
            expectedLocationsCount = 8

            If (locationReferences(offset + 7).Name <> "andArgumentResolver") OrElse (locationReferences(offset + 7).Type IsNot GetType(UiPath.Core.Activities.IPlaceholderResolver)) Then
                Return False
            End If
            Return AddWorkingHours_Expressions_TypedDataContext7_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Branches from level 2, adds nothing (expected count 3), and holds reference expression 11,
    ''' which targets the process working directory like expressions 3 and 9.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext9
        Inherits AddWorkingHours_Expressions_TypedDataContext2

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        Friend Function __Expr11GetTree() As Expression
            Dim tree As Expression(Of Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return RewriteExpressionTree(tree)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr11Get() As String
            Return System.Environment.CurrentDirectory
        End Function

        Public Function ValueType___Expr11Get() As String
            GetValueTypeValues()
            Return __Expr11Get()
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr11Set(ByVal value As System.String)
            ' Changes the working directory for the whole process, with the same framework
            ' exceptions for null, empty or missing paths.
            System.Environment.CurrentDirectory = DirectCast(value, System.String)
        End Sub

        Public Sub ValueType___Expr11Set(ByVal value As System.String)
            GetValueTypeValues()
            __Expr11Set(value)
            SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Requires at least three references and leaves every check to level 2.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 3) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 3
            End If
            expectedLocationsCount = 3

            Return AddWorkingHours_Expressions_TypedDataContext2.Validate(locationReferences, False, offset)
        End Function

    End Class

    ''' <summary>
    ''' Read-only level 9, branching from read-only level 2 and holding expression 10.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class AddWorkingHours_Expressions_TypedDataContext9_ForReadOnly
        Inherits AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly

        Private locationsOffset As Integer

        Shared expectedLocationsCount As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                SetLocationsOffset(locations.Count - expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(locationsOffset)
        End Sub

        Friend Function __Expr10GetTree() As Expression
            Dim tree As Expression(Of Func(Of String)) = Function() ____currentDirectory____
            Return RewriteExpressionTree(tree)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr10Get() As String
            ' Reads entry offset+2 inherited from level 2, the same variable as expression 8,
            ' through a class with its own cache slot.
            Return ____currentDirectory____
        End Function

        Public Function ValueType___Expr10Get() As String
            GetValueTypeValues()
            Return __Expr10Get()
        End Function

        ''' <summary>
        ''' Only the count is checked here; the ____currentDirectory____ name and type are checked
        ''' by read-only level 2.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount) AndAlso (locationReferences.Count < 3) Then
                Return False
            End If
            If (validateLocationCount) Then
                offset = locationReferences.Count - 3
            End If
            expectedLocationsCount = 3

            Return AddWorkingHours_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, False, offset)
        End Function

    End Class

End Class
