Option Strict On
Option Explicit On
Option Infer On

Imports System.Activities.Expressions
Imports System.Activities
Imports System.Activities.XamlIntegration

Partial Public Class GetCandidatesWIthFilter_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot

    ''' <summary>
    ''' A new data context is built on every call over the given location references; nothing is
    ''' cached here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
     System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function GetExpressionTreeForExpression(ByVal expressionId As Integer, _
            ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference)) _
            As System.Linq.Expressions.Expression Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetExpressionTreeForExpression
        ' Each id selects one expression and the context class able to evaluate it. Several ids
        ' share a class. A ForReadOnly class is used where the expression only reads its
        ' locations.
        If (expressionId = 0) Then
            ' Expression 0 uses only literals, so the read-only root context with no locations is
            ' enough.
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext0_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext0_ForReadOnly(locationReferences)
            ' The context built above is a local and is not stored, so nothing from this call
            ' carries into the next one. __Expr0GetTree is called without parentheses, which
            ' Visual Basic allows for a parameterless function. What comes back is the rewritten
            ' tree, not the original lambda.
            Return dataContext.__Expr0GetTree
        End If
        ' Ids 1, 2, 49 and 53 all build a TypedDataContext2_ForReadOnly, while ids 3 and 50 build
        ' the writable TypedDataContext2. Each branch must name a class that declares the matching
        ' __ExprNGetTree, or the call will not compile.
        If (expressionId = 1) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
            Return dataContext.__Expr1GetTree
        End If
        ' Every id appears in exactly one branch, so the order of these If blocks does not change
        ' the result. The first match returns at once and later tests are never reached.
        If (expressionId = 2) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
            Return dataContext.__Expr2GetTree
        End If
        If (expressionId = 3) Then
            ' Expression 3 is assigned to as well as read, so it needs the context with setters
            ' rather than the ForReadOnly one.
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext2 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext2(locationReferences)
            ' The tree for id 3 reads Environment.CurrentDirectory directly and touches no
            ' location slot, so the offset stored in this context does not change what the tree
            ' evaluates to.
            Return dataContext.__Expr3GetTree
        End If
        ' Ids 4, 37, 38 and 47 use the writable TypedDataContext4, while ids 36, 39 and 48 use its
        ' ForReadOnly counterpart. Moving an expression between the two forms means changing the
        ' class named in its branch.
        If (expressionId = 4) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext4 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext4(locationReferences)
            Return dataContext.__Expr4GetTree
        End If
        If (expressionId = 5) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext6_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext6_ForReadOnly(locationReferences)
            Return dataContext.__Expr5GetTree
        End If
        ' The TypedDataContext8 pair serves more ids here than any other class. Neighbouring ids
        ' mix the ForReadOnly and writable forms, so each branch has to be checked on its own
        ' rather than inferred from the ids around it.
        If (expressionId = 6) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locationReferences)
            Return dataContext.__Expr6GetTree
        End If
        If (expressionId = 7) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8(locationReferences)
            Return dataContext.__Expr7GetTree
        End If
        If (expressionId = 8) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locationReferences)
            Return dataContext.__Expr8GetTree
        End If
        If (expressionId = 9) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8(locationReferences)
            Return dataContext.__Expr9GetTree
        End If
        If (expressionId = 10) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locationReferences)
            Return dataContext.__Expr10GetTree
        End If
        If (expressionId = 11) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8(locationReferences)
            Return dataContext.__Expr11GetTree
        End If
        ' Id 12 is the only id that builds TypedDataContext10, and no ForReadOnly form of that
        ' class is chosen anywhere in this method.
        If (expressionId = 12) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext10 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext10(locationReferences)
            Return dataContext.__Expr12GetTree
        End If
        ' Class numbers do not follow id order: id 12 maps to class 10 while id 13 maps to class
        ' 9. The class for a given id has to be read from its branch, not worked out from the id.
        If (expressionId = 13) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext9_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext9_ForReadOnly(locationReferences)
            Return dataContext.__Expr13GetTree
        End If
        If (expressionId = 14) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locationReferences)
            Return dataContext.__Expr14GetTree
        End If
        If (expressionId = 15) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8(locationReferences)
            Return dataContext.__Expr15GetTree
        End If
        If (expressionId = 16) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8(locationReferences)
            Return dataContext.__Expr16GetTree
        End If
        If (expressionId = 17) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locationReferences)
            Return dataContext.__Expr17GetTree
        End If
        If (expressionId = 18) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locationReferences)
            Return dataContext.__Expr18GetTree
        End If
        If (expressionId = 19) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8(locationReferences)
            Return dataContext.__Expr19GetTree
        End If
        If (expressionId = 20) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locationReferences)
            Return dataContext.__Expr20GetTree
        End If
        If (expressionId = 21) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8(locationReferences)
            Return dataContext.__Expr21GetTree
        End If
        If (expressionId = 22) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locationReferences)
            Return dataContext.__Expr22GetTree
        End If
        If (expressionId = 23) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locationReferences)
            Return dataContext.__Expr23GetTree
        End If
        ' Id 24 builds the writable TypedDataContext12, and ids 25, 28 and 30 build
        ' TypedDataContext12_ForReadOnly. Ids 26, 27 and 29 in between use classes 14, 13 and 15.
        If (expressionId = 24) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext12 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext12(locationReferences)
            Return dataContext.__Expr24GetTree
        End If
        If (expressionId = 25) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly(locationReferences)
            Return dataContext.__Expr25GetTree
        End If
        If (expressionId = 26) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext14 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext14(locationReferences)
            Return dataContext.__Expr26GetTree
        End If
        If (expressionId = 27) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext13_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext13_ForReadOnly(locationReferences)
            Return dataContext.__Expr27GetTree
        End If
        If (expressionId = 28) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly(locationReferences)
            Return dataContext.__Expr28GetTree
        End If
        If (expressionId = 29) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext15_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext15_ForReadOnly(locationReferences)
            Return dataContext.__Expr29GetTree
        End If
        If (expressionId = 30) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly(locationReferences)
            Return dataContext.__Expr30GetTree
        End If
        If (expressionId = 31) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locationReferences)
            Return dataContext.__Expr31GetTree
        End If
        If (expressionId = 32) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8(locationReferences)
            Return dataContext.__Expr32GetTree
        End If
        If (expressionId = 33) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locationReferences)
            Return dataContext.__Expr33GetTree
        End If
        If (expressionId = 34) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext17_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext17_ForReadOnly(locationReferences)
            Return dataContext.__Expr34GetTree
        End If
        If (expressionId = 35) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext16_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext16_ForReadOnly(locationReferences)
            Return dataContext.__Expr35GetTree
        End If
        If (expressionId = 36) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return dataContext.__Expr36GetTree
        End If
        If (expressionId = 37) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext4 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext4(locationReferences)
            Return dataContext.__Expr37GetTree
        End If
        If (expressionId = 38) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext4 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext4(locationReferences)
            Return dataContext.__Expr38GetTree
        End If
        If (expressionId = 39) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return dataContext.__Expr39GetTree
        End If
        ' Ids 40 and 41 read through TypedDataContext18_ForReadOnly, and ids 42 and 43 go through
        ' the writable TypedDataContext18, so this method builds both forms of that class.
        If (expressionId = 40) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly(locationReferences)
            Return dataContext.__Expr40GetTree
        End If
        If (expressionId = 41) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly(locationReferences)
            Return dataContext.__Expr41GetTree
        End If
        If (expressionId = 42) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext18 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext18(locationReferences)
            Return dataContext.__Expr42GetTree
        End If
        If (expressionId = 43) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext18 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext18(locationReferences)
            Return dataContext.__Expr43GetTree
        End If
        If (expressionId = 44) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext21_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext21_ForReadOnly(locationReferences)
            Return dataContext.__Expr44GetTree
        End If
        If (expressionId = 45) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext22_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext22_ForReadOnly(locationReferences)
            Return dataContext.__Expr45GetTree
        End If
        If (expressionId = 46) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext22 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext22(locationReferences)
            Return dataContext.__Expr46GetTree
        End If
        If (expressionId = 47) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext4 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext4(locationReferences)
            Return dataContext.__Expr47GetTree
        End If
        If (expressionId = 48) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return dataContext.__Expr48GetTree
        End If
        ' Ids 49 and 53 return to the same ForReadOnly class as ids 1 and 2, and id 50 to the
        ' writable TypedDataContext2 used by id 3. Context classes are reused across ids rather
        ' than numbered alongside them.
        If (expressionId = 49) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
            Return dataContext.__Expr49GetTree
        End If
        If (expressionId = 50) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext2 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext2(locationReferences)
            Return dataContext.__Expr50GetTree
        End If
        If (expressionId = 51) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext23_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext23_ForReadOnly(locationReferences)
            Return dataContext.__Expr51GetTree
        End If
        If (expressionId = 52) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext23 = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext23(locationReferences)
            Return dataContext.__Expr52GetTree
        End If
        If (expressionId = 53) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly = _
            New GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
            ' Id 53 is the highest id handled. A larger id, or a negative one, passes every test
            ' and reaches the final Return.
            Return dataContext.__Expr53GetTree
        End If
        ' Any id that matches none of the branches above gets Nothing rather than an exception.
        Return Nothing
    End Function

    ''' <summary>
    ''' Root of the writable context chain. It declares no locations itself, and each subclass adds
    ''' its slots after those of its base.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
     System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext0
        Inherits CompiledDataContext

        ''' <summary>
        ''' Each level of the chain keeps its own private copy. The derived SetLocationsOffset
        ''' writes its copy and then the base's, which keeps all levels equal.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Shared, so one value serves every instance of this class on every thread. It holds 0
        ''' until Validate has run, and the constructors read it, so Validate must come first for
        ''' the computed offset to be right.
        ''' </summary>
        Private Shared expectedLocationsCount As Global.System.Int32

        ''' <summary>
        ''' Chosen when the context is bound to an ActivityContext at run time. The locations and
        ''' activityContext go straight to CompiledDataContext, and the only work this class adds is
        ''' the optional offset computed from the list size.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            ' When False, a derived constructor sets the offset later. Computing it here would use
            ' this class's own expected count and give a different value.
            If computelocationsOffset Then
                ' Example: with 4 locations and an expected count of 0, the offset is 4. The root
                ' declares no properties, so at this level the value is only stored and is never
                ' used to index a slot.
                Me.SetLocationsOffset(CType((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext0.expectedLocationsCount), Global.System.Int32))
            End If
        End Sub

        ''' <summary>
        ''' Applies the same offset rule as the constructor above, but to a list of Location objects
        ''' instead of references. No ActivityContext is handed to the base here.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset(CType((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext0.expectedLocationsCount), Global.System.Int32))
            End If
        End Sub

        ''' <summary>
        ''' This constructor leaves the offset at 0. It is the one used when building expression
        ''' trees from location references.
        ''' </summary>
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Passes straight through to CompiledDataContext and adds no logic.
        ''' </summary>
        Friend Shared Overloads Function GetDataContextActivitiesHelper(ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
        ''' <summary>
        ''' Forwards all five arguments unchanged. The array it returns comes from
        ''' CompiledDataContext, and this class neither fills nor reads it.
        ''' </summary>
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        ''' <summary>
        ''' Stores the value in this level's own field and calls nothing further, so the chain of
        ''' SetLocationsOffset calls from derived classes ends here.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub

        ''' <summary>
        ''' Last step of the Validate chain that runs down from TypedDataContext2 through
        ''' TypedDataContext1. The levels above have already checked their own slots, so this one
        ''' only records its expected count and returns True.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (True AndAlso validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return False
            End If
            ' This root context declares no locations, so it expects 0 of its own.
            GetCandidatesWIthFilter_Expressions_TypedDataContext0.expectedLocationsCount = 0
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Read-only counterpart of the root. It also carries expression 0, which reads no locations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
     System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext0_ForReadOnly
        Inherits CompiledDataContext

        ''' <summary>
        ''' This level's own copy of the offset, written only by SetLocationsOffset. No property in
        ''' this class reads it, since the class exposes no location slots.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Kept apart from the writable root's field of the same name. Each class has its own
        ''' Shared copy, set by its own Validate.
        ''' </summary>
        Private Shared expectedLocationsCount As Global.System.Int32

        ''' <summary>
        ''' Mirrors the writable root's constructor. When computelocationsOffset is True, the offset
        ''' is the list size minus this class's shared count, which its Validate sets to 0.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                Me.SetLocationsOffset(CType((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount), Global.System.Int32))
            End If
        End Sub

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset(CType((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount), Global.System.Int32))
            End If
        End Sub

        ''' <summary>
        ''' Used by the dispatcher for id 0. The offset keeps its default of 0, which has no effect
        ''' here because expression 0 reads no slot.
        ''' </summary>
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Overloads Function GetDataContextActivitiesHelper(ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
        ''' <summary>
        ''' Same pass-through to CompiledDataContext as in the writable root, with every argument
        ''' forwarded unchanged.
        ''' </summary>
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        ''' <summary>
        ''' End of the SetLocationsOffset chain for the ForReadOnly classes. It stores the value and
        ''' calls no base method.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub

        ''' <summary>
        ''' The lambda takes no parameters and uses nothing from this context, so the tree contains
        ''' no access to any property of this class.
        ''' </summary>
        Friend Function __Expr0GetTree() As Global.System.Linq.Expressions.Expression
            ' The tree and __Expr0Get must hold the same expression. The tree is passed through
            ' RewriteExpressionTree while __Expr0Get runs directly, so editing only one makes the
            ' two forms disagree.
            Dim tree As Global.System.Linq.Expressions.Expression(Of Global.System.Func(Of Global.System.Collections.Generic.Dictionary(Of String, String))) = Function() New System.Collections.Generic.Dictionary(Of String, String) From {{"Forløbsstatus", "A - Ny Vikar, ROV"}}
            Return Me.RewriteExpressionTree(tree)
        End Function

        ''' <summary>
        ''' DebuggerHidden stops the debugger from stepping into this method, so stepping through
        ''' the workflow passes over the construction of the default dictionary.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerHidden()>
        Public Function __Expr0Get() As Global.System.Collections.Generic.Dictionary(Of String, String)
            ' A new dictionary is built on each call, so a caller that adds or removes entries
            ' does not change the default seen by the next evaluation. The default comparer makes
            ' key lookups case-sensitive and exact, so the key's spelling must stay as written.
            Return New System.Collections.Generic.Dictionary(Of String, String) From {{"Forløbsstatus", "A - Ny Vikar, ROV"}}
        End Function
        ''' <summary>
        ''' For expression 0 the refresh cannot change the result, because the dictionary is built
        ''' from literals only.
        ''' </summary>
        Public Function ValueType___Expr0Get() As Global.System.Collections.Generic.Dictionary(Of String, String)
            ' GetValueTypeValues runs first so any value-type locations the expression uses are
            ' current.
            Me.GetValueTypeValues()
            Return __Expr0Get
        End Function

        ''' <summary>
        ''' Records an expected count of 0 for the ForReadOnly root and returns True. It is the last
        ''' call in the chain that TypedDataContext1_ForReadOnly.Validate starts.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (True AndAlso validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return False
            End If
            GetCandidatesWIthFilter_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount = 0
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Adds out_CandidateDT and in_Filters at slots 0 and 1, with setters, for expressions that
    ''' assign to them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
     System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext1
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext0

        ''' <summary>
        ''' Offset used by out_CandidateDT and in_Filters. It must hold the same value as the copies
        ''' in the base and derived levels of one instance, and SetLocationsOffset keeps them in
        ''' step.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 2 by this class's Validate. The constructors below subtract it from the list size
        ''' when Context1 is the most derived class.
        ''' </summary>
        Private Shared expectedLocationsCount As Global.System.Int32

        ''' <summary>
        ''' Passes False to the root so it does not compute its own offset from its count of 0; this
        ''' level's count of 2 is used instead. Example: 5 locations give offset 3, so
        ''' out_CandidateDT is index 3 and in_Filters index 4.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(CType((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext1.expectedLocationsCount), Global.System.Int32))
            End If
        End Sub

        ''' <summary>
        ''' Same handling for a list of Location objects: the root is told not to compute, and this
        ''' level sets the offset from its own count.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(CType((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext1.expectedLocationsCount), Global.System.Int32))
            End If
        End Sub

        ''' <summary>
        ''' The offset stays at its default of 0, so the properties below pass indexes 0 and 1
        ''' straight to GetVariableValue and SetVariableValue.
        ''' </summary>
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Protected Property out_CandidateDT As Global.System.Data.DataTable
            Get
                ' Slot 0 relative to the offset. A stored Nothing reads as Nothing. A stored value
                ' of another type throws InvalidCastException.
                Return CType(GetVariableValue((0 + Me.locationsOffset)),Global.System.Data.DataTable)
            End Get
            Set
                ' Writes at the same index the getter reads. Changing the 0 here without changing
                ' the getter would split reads and writes across two different locations.
                SetVariableValue((0 + Me.locationsOffset), value)
            End Set
        End Property

        Protected Property in_Filters As Global.System.Collections.Generic.Dictionary(Of String, String)
            Get
                ' Slot 1 relative to the offset. The index must stay in step with the position
                ' Validate checks for in_Filters.
                Return CType(GetVariableValue((1 + Me.locationsOffset)),Global.System.Collections.Generic.Dictionary(Of String, String))
            End Get
            Set
                ' Must use the same index as the getter above, 1 plus the offset. A mismatch would
                ' have the getter and setter work on different locations.
                SetVariableValue((1 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Only the cache helper is declared again at this level. GetDataContextActivitiesHelper is
        ''' not, so calls to it resolve to the root's version.
        ''' </summary>
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        Public Overloads Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            ' Writes this level's copy first, then passes the same value down, so inherited
            ' properties index the same window as this class.
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Fewer than two locations cannot hold out_CandidateDT and in_Filters, so the list is
            ' rejected before any index is read.
            If (True AndAlso validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return False
            End If
            If validateLocationCount Then
                ' The offset is replaced only when this class checks the count itself. A derived
                ' Validate calls in with False and its offset is kept, so every level checks the
                ' same window at the end of the list.
                offset = (locationReferences.Count - 2)
            End If
            ' This is the count the Context1 constructors subtract from the list size. It is
            ' written on every call, whether or not validateLocationCount is True.
            GetCandidatesWIthFilter_Expressions_TypedDataContext1.expectedLocationsCount = 2
            ' Names and types must match the workflow's declared arguments exactly and at these
            ' positions. Renaming out_CandidateDT or in_Filters in the workflow, or changing their
            ' types, makes Validate return False.
            If ((locationReferences((offset + 0)).Name <> "out_CandidateDT") _
                        OrElse (locationReferences((offset + 0)).Type <> GetType(Global.System.Data.DataTable))) Then
                ' The Type comparison is exact, so a location typed as a class derived from
                ' DataTable does not equal GetType(DataTable) and is rejected here.
                Return False
            End If
            If ((locationReferences((offset + 1)).Name <> "in_Filters") _
                        OrElse (locationReferences((offset + 1)).Type <> GetType(Global.System.Collections.Generic.Dictionary(Of String, String)))) Then
                ' The dictionary type must likewise be exactly Dictionary(Of String, String). A
                ' location with other key or value types, or typed as a derived class, fails this
                ' check.
                Return False
            End If
            ' The base is called with False so it checks its slots against this same offset
            ' instead of recomputing one from its own smaller expected count.
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext0.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Same two slots without setters, for expressions that only read them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
     System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext1_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext0_ForReadOnly

        ''' <summary>
        ''' Same role as the writable Context1's offset field, but for the ForReadOnly chain. The
        ''' two chains never share a field.
        ''' </summary>
        Private locationsOffset As Integer

        Private Shared expectedLocationsCount As Global.System.Int32

        ''' <summary>
        ''' Mirrors the writable constructor: the base is told not to compute, and the offset, when
        ''' computed, is the list size minus 2. Example: 2 locations give offset 0.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(CType((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount), Global.System.Int32))
            End If
        End Sub

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(CType((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount), Global.System.Int32))
            End If
        End Sub

        ''' <summary>
        ''' The offset is left at 0, so the two read-only properties read indexes 0 and 1.
        ''' </summary>
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' No setter, so only reads of out_CandidateDT go through the ForReadOnly chain.
        ''' </summary>
        Protected ReadOnly Property out_CandidateDT As Global.System.Data.DataTable
            Get
                Return CType(GetVariableValue((0 + Me.locationsOffset)),Global.System.Data.DataTable)
            End Get
        End Property

        Protected ReadOnly Property in_Filters As Global.System.Collections.Generic.Dictionary(Of String, String)
            Get
                ' Reads the same slot as the writable in_Filters, 1 plus the offset, so both
                ' chains read a given location list at the same index.
                Return CType(GetVariableValue((1 + Me.locationsOffset)),Global.System.Collections.Generic.Dictionary(Of String, String))
            End Get
        End Property

        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        ''' <summary>
        ''' Stores this level's copy, then hands the same value to the ForReadOnly root, so both
        ''' levels index the same window.
        ''' </summary>
        Public Overloads Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Makes the same checks as the writable Validate: at least two locations, out_CandidateDT
        ''' and in_Filters at offset 0 and 1, and exact types. Only the shared count it sets
        ''' differs.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (True AndAlso validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 2)
            End If
            GetCandidatesWIthFilter_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount = 2
            If ((locationReferences((offset + 0)).Name <> "out_CandidateDT") _
                        OrElse (locationReferences((offset + 0)).Type <> GetType(Global.System.Data.DataTable))) Then
                Return False
            End If
            If ((locationReferences((offset + 1)).Name <> "in_Filters") _
                        OrElse (locationReferences((offset + 1)).Type <> GetType(Global.System.Collections.Generic.Dictionary(Of String, String)))) Then
                Return False
            End If
            ' Passes False so the ForReadOnly root keeps the offset computed here instead of
            ' working one out itself.
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Adds ____currentDirectory____ at slot 2 and holds the expressions that read and assign
    ''' Environment.CurrentDirectory.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
     System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext2
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext1

        ''' <summary>
        ''' Offset for ____currentDirectory____. SetLocationsOffset pushes it down to the Context1
        ''' and root copies, so all three levels agree.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Set to 3 by Validate: the two inherited slots plus ____currentDirectory____.
        ''' </summary>
        Private Shared expectedLocationsCount As Global.System.Int32

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' Only the most derived context computes the offset. Its base constructors were
                ' given False and skip it, and SetLocationsOffset pushes this one value down the
                ' chain. Example: 5 locations minus an expected count of 3 gives offset 2, so
                ' out_CandidateDT is read from index 2, in_Filters from 3 and
                ' ____currentDirectory____ from 4.
                Me.SetLocationsOffset(CType((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext2.expectedLocationsCount), Global.System.Int32))
            End If
        End Sub

        ''' <summary>
        ''' Same offset rule for a list of Location objects. Example: 3 locations minus the expected
        ''' count of 3 give offset 0, so the slots are indexes 0, 1 and 2.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(CType((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext2.expectedLocationsCount), Global.System.Int32))
            End If
        End Sub

        ''' <summary>
        ''' Builds the chain with the offset at 0. This is the form the dispatcher uses for ids 3
        ''' and 50.
        ''' </summary>
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Protected Property ____currentDirectory____ As String
            Get
                ' Slot 2 follows the two inherited slots. The order 0, 1, 2 must match the order
                ' Validate checks.
                Return CType(GetVariableValue((2 + Me.locationsOffset)),String)
            End Get
            Set
                ' Writes slot 2 at the same index the getter reads. The expressions in this class
                ' read Environment.CurrentDirectory itself, not this slot.
                SetVariableValue((2 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Pass-through like the versions at the lower levels, with all five arguments forwarded
        ''' unchanged.
        ''' </summary>
        Friend Shared Overloads Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        ''' <summary>
        ''' Top of this chain: storing here and then calling the base sets the offset in Context1
        ''' and, from there, in the root.
        ''' </summary>
        Public Overloads Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree for id 3. Its lambda reads Environment.CurrentDirectory directly, so the value held
        ''' in the ____currentDirectory____ slot has no bearing on what the tree yields.
        ''' </summary>
        Friend Function __Expr3GetTree() As Global.System.Linq.Expressions.Expression
            Dim tree As Global.System.Linq.Expressions.Expression(Of Global.System.Func(Of String)) = Function() Global.System.Environment.CurrentDirectory
            Return Me.RewriteExpressionTree(tree)
        End Function

        ''' <summary>
        ''' DebuggerHidden keeps the debugger from stepping into this one-line read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerHidden()>
        Public Function __Expr3Get() As String
            ' Reads the process's current directory on each call. The context keeps no copy, so a
            ' change made anywhere in the process shows up on the next call.
            Return Global.System.Environment.CurrentDirectory
        End Function
        ''' <summary>
        ''' Refreshes value-type locations before reading so the result reflects their current
        ''' values.
        ''' </summary>
        Public Function ValueType___Expr3Get() As String
            Me.GetValueTypeValues()
            Return __Expr3Get
        End Function

        <Global.System.Diagnostics.DebuggerHidden()>
        Public Sub __Expr3Set(ByVal value As String)
            ' Environment.CurrentDirectory is process-wide, so this changes how every relative
            ' path in the process resolves, not only those in this workflow. The setter throws if
            ' the value is null, empty or not an existing directory.
            Global.System.Environment.CurrentDirectory = value
        End Sub
        ''' <summary>
        ''' GetValueTypeValues brings value-type locations up to date before the set, and
        ''' SetValueTypeValues writes them back after it, so changes made by the expression are
        ''' kept.
        ''' </summary>
        Public Sub ValueType___Expr3Set(ByVal value As String)
            Me.GetValueTypeValues()
            ' If this call throws because the directory is not valid, SetValueTypeValues on the
            ' next line is never reached, so nothing is written back for that call.
            __Expr3Set(value)
            Me.SetValueTypeValues()
        End Sub


        ''' <summary>
        ''' Same read and write of the current directory as expression 3, under its own id. Each id
        ''' stands for one expression, so the two are not merged.
        ''' </summary>
        Friend Function __Expr50GetTree() As Global.System.Linq.Expressions.Expression
            ' The lambda is identical to the one for id 3, but the two trees are separate, so
            ' editing one does not change the other.
            Dim tree As Global.System.Linq.Expressions.Expression(Of Global.System.Func(Of String)) = Function() Global.System.Environment.CurrentDirectory
            Return Me.RewriteExpressionTree(tree)
        End Function

        <Global.System.Diagnostics.DebuggerHidden()>
        Public Function __Expr50Get() As String
            Return Global.System.Environment.CurrentDirectory
        End Function
        ''' <summary>
        ''' Same refresh-then-read order as ValueType___Expr3Get.
        ''' </summary>
        Public Function ValueType___Expr50Get() As String
            Me.GetValueTypeValues()
            Return __Expr50Get
        End Function

        ''' <summary>
        ''' Like __Expr3Set, this changes the current directory for the whole process, and the same
        ''' invalid values make it throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerHidden()>
        Public Sub __Expr50Set(ByVal value As String)
            Global.System.Environment.CurrentDirectory = value
        End Sub
        Public Sub ValueType___Expr50Set(ByVal value As String)
            Me.GetValueTypeValues()
            ' If this throws, the SetValueTypeValues write-back on the next line is skipped, as in
            ' ValueType___Expr3Set.
            __Expr50Set(value)
            Me.SetValueTypeValues()
        End Sub


        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Fewer than three locations cannot hold the two inherited slots plus
            ' ____currentDirectory____, so the list is rejected before any index is read.
            If (True AndAlso validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return False
            End If
            If validateLocationCount Then
                ' Example: 7 locations give offset 4. Slot 2 is then index 6, the last entry, and
                ' the base checks indexes 4 and 5.
                offset = (locationReferences.Count - 3)
            End If
            ' Written before the name and type checks, so it is set even when Validate goes on to
            ' return False.
            GetCandidatesWIthFilter_Expressions_TypedDataContext2.expectedLocationsCount = 3
            ' Only slot 2 is checked here. Slots 0 and 1 are checked by the base Validate below.
            If ((locationReferences((offset + 2)).Name <> "____currentDirectory____") _
                        OrElse (locationReferences((offset + 2)).Type <> GetType(Global.System.String))) Then
                ' Reached when the name differs from ____currentDirectory____ as written, or the
                ' type is not exactly String.
                Return False
            End If
            ' Passing the offset on matters: with 7 locations, Context1 would otherwise compute 7
            ' minus 2, which is 5, and check indexes 5 and 6 instead of 4 and 5.
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext1.Validate(locationReferences, False, offset)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
     System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Partial Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext1_ForReadOnly

        ''' <summary>
        ''' This level's offset copy for the ForReadOnly chain. The property below reads slot 2 from
        ''' it.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Each class keeps its own Shared count, and this one is separate from the writable
        ''' TypedDataContext2's.
        ''' </summary>
        Private Shared expectedLocationsCount As Global.System.Int32

        ''' <summary>
        ''' Same pattern as the writable Context2: the base gets False, and when asked, this level
        ''' alone computes the offset from its own count.
        ''' </summary>
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(CType((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount), Global.System.Int32))
            End If
        End Sub

        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(CType((locations.Count - GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount), Global.System.Int32))
            End If
        End Sub

        ''' <summary>
        ''' The form the dispatcher uses for ids 1, 2, 49 and 53. The offset is left at 0.
        ''' </summary>
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Read-only view of slot 2 for expressions that only read the directory.
        ''' </summary>
        Protected ReadOnly Property ____currentDirectory____ As String
            Get
                ' Same index as the writable ____currentDirectory____, 2 plus the offset, so both
                ' forms read the same location from a given list.
                Return CType(GetVariableValue((2 + Me.locationsOffset)),String)
            End Get
        End Property

    End Class

End Class
