' Maps a workflow's variables, held as an ordered list of locations, onto typed members so that
' compiled expressions can read and write them by name. Each data context class adds the variables
' of one nested scope on top of its base class, and reads or writes each one at a fixed slot index
' plus a shared offset. Validate checks, from the deepest class down to the base, that every slot
' holds the expected name and type. Constructors that compute the offset depend on Validate having
' already recorded the class's expected location count. The ForReadOnly twins expose the same
' slots without setters, for expressions that only read.
Option Strict Off
Option Explicit On

Imports System
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Validation
Imports System.Activities.XamlIntegration
Imports System.Collections
Imports System.Collections.Generic
Imports System.Linq
Imports System.Linq.Expressions
Imports System.Net.Mail
Imports System.Runtime.CompilerServices
Imports UiPath.Core
Imports UiPath.Core.Activities
Imports UiPath.UiAutomation.Activities
Imports UiPath.UiAutomation.Activities.Design.Properties
Imports UiPath.UiAutomation.Core


Partial Public Class GetCandidatesWIthFilter_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot
    
    Partial Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext5_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly
        
        ''' <summary>
        ''' Forwards its arguments unchanged to CompiledDataContext.GetCompiledDataContextCache.
        ''' Because it is Shared, callers can reach the cache for this level without building a
        ''' context.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Stores the offset in this level's own field and then passes it down, so every class in
        ''' the chain adds the same shift when it computes a slot index.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Accepts the location list only if slot offset+7 is a variable named kv of type Object,
        ''' and the base levels accept their own slots at the same offset.
        ''' </summary>
        Public Shadows Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' With fewer than eight locations there is no room for slot 7, so the list is rejected
            ' before any index is read.
            If (validateLocationCount AndAlso (locationReferences.Count < 8)) Then
                Return false
            End If
            If validateLocationCount Then
                ' When the count is being checked, the offset is taken from the end of the list.
                ' For example, 10 locations give an offset of 2, so the kv slot is read at index
                ' 9.
                offset = (locationReferences.Count - 8)
            End If
            ' Records the count in the shared field that the constructors later use to work out
            ' the offset from the length of the list.
            expectedLocationsCount = 8
            ' Both the name and the exact type must match. A kv of any other type at this slot,
            ' such as the KeyValuePair one checked one level up, fails here.
            If ((locationReferences.Item((offset + 7)).Name<>"kv")  _
                        OrElse (locationReferences.Item((offset + 7)).Type IsNot GetType(Object))) Then
                Return false
            End If
            ' Passes False so the base level reuses this offset instead of working one out from
            ' its own smaller count.
            Return GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds no variables of its own to the context it inherits. It only widens the expected count
    ''' to 7 and routes validation and offset handling through its base.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext6
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext4
        
        ''' <summary>
        ''' Each level keeps a private copy of the offset, and SetLocationsOffset keeps all the
        ''' copies equal down the chain.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Shared by every instance of this class. It is written only by Validate, so it stays 0
        ''' until Validate has run for this class.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Passes False to the base so the base does not compute an offset from its own count. This
        ''' level computes it once and pushes it down through SetLocationsOffset. For example, 9
        ''' locations minus an expected 7 gives an offset of 2.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Same offset rule as the reference-based constructor, applied to a list of runtime
        ''' locations.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Builds from references only, so the offset fields keep their default of 0.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Checks no slot of its own. It requires at least 7 locations, sets the offset from the
        ''' end when asked, and leaves the slot checks to the base.
        ''' </summary>
        Public Shadows Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 7)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 7)
            End If
            expectedLocationsCount = 7
            Return GetCandidatesWIthFilter_Expressions_TypedDataContext4.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of the level above. It adds one expression that reads in_Filters from
    ''' its base context.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext6_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Wraps a read of in_Filters, cast to the non-generic IEnumerable, in a lambda expression
        ''' and hands the tree to RewriteExpressionTree so the base context can adapt it to its
        ''' variable access.
        ''' </summary>
        Friend Function __Expr5GetTree() As Expression
            Dim expressionTree As Expression(Of Func(Of IEnumerable)) = Function()DirectCast(Me.in_Filters,IEnumerable)
            Return Me.RewriteExpressionTree(expressionTree)
        End Function
        
        ''' <summary>
        ''' Returns the current value directly and does not refresh any value-type copies first.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr5Get() As IEnumerable
            Return Me.in_Filters
        End Function
        
        ''' <summary>
        ''' Refreshes the value-type copies held in fields before reading, so any expression that
        ''' depends on them sees the current values.
        ''' </summary>
        Public Function ValueType___Expr5Get() As IEnumerable
            Me.GetValueTypeValues
            Return Me.__Expr5Get
        End Function
        
        ''' <summary>
        ''' Same rule as the writable level-6 Validate, but it chains to the read-only base.
        ''' </summary>
        Public Shadows Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 7)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 7)
            End If
            expectedLocationsCount = 7
            Return GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds one variable at slot 8, kv, a KeyValuePair(Of String, String). Because it is a value
    ''' type, it is kept in a field and copied to and from its location around each expression.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext7
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext5
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' A local copy of slot 8. It is valid only after GetValueTypeValues has filled it, and
        ''' changes reach the workflow only after SetValueTypeValues writes it back.
        ''' </summary>
        Protected kv As KeyValuePair(Of String, String)
        
        ''' <summary>
        ''' Works out the offset as the location count minus the 9 that Validate recorded. For
        ''' example, 12 locations give an offset of 3.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Copies slot 8 plus the offset into kv, then lets each base level refresh its own
        ''' value-type copies, so the whole chain is current before an expression runs.
        ''' </summary>
        Protected Overrides Sub GetValueTypeValues()
            Me.kv = CType(GetVariableValue((&H8+locationsOffset)),KeyValuePair(Of String, String))
            MyBase.GetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Writes kv back to slot 8 plus the offset, then lets the base levels write back their own
        ''' copies. Without this step, a change made to the field would be lost.
        ''' </summary>
        Protected Overrides Sub SetValueTypeValues()
            Me.SetVariableValue((&H8+locationsOffset), Me.kv)
            MyBase.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Requires at least 9 locations, with kv of type KeyValuePair(Of String, String) at slot
        ''' offset+8. For example, 12 locations give an offset of 3, so index 11 is checked.
        ''' </summary>
        Public Shadows Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 9)
            End If
            expectedLocationsCount = 9
            ' The type test uses IsNot, so the declared type must be exactly KeyValuePair(Of
            ' String, String), not just a type that can be assigned to it.
            If ((locationReferences.Item((offset + 8)).Name<>"kv")  _
                        OrElse (locationReferences.Item((offset + 8)).Type IsNot GetType(KeyValuePair(Of String, String)))) Then
                Return false
            End If
            ' The level-5 check then requires a second kv, of type Object, at slot offset+7 under
            ' the same offset.
            Return GetCandidatesWIthFilter_Expressions_TypedDataContext5.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only twin of level 7. It refreshes kv from its slot but has no write-back, because
    ''' expressions here never change the value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext7_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext5_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Protected kv As KeyValuePair(Of String, String)
        
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Only reads slot 8 into the field and then refreshes the bases. Nothing is ever written
        ''' back from this class.
        ''' </summary>
        Protected Overrides Sub GetValueTypeValues()
            Me.kv = CType(GetVariableValue((&H8+locationsOffset)),KeyValuePair(Of String, String))
            MyBase.GetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Same slot rules as the writable level-7 Validate, chained to the read-only level-5
        ''' check.
        ''' </summary>
        Public Shadows Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 9)
            End If
            expectedLocationsCount = 9
            If ((locationReferences.Item((offset + 8)).Name<>"kv")  _
                        OrElse (locationReferences.Item((offset + 8)).Type IsNot GetType(KeyValuePair(Of String, String)))) Then
                Return false
            End If
            Return GetCandidatesWIthFilter_Expressions_TypedDataContext5_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds eight variables in slots 9 to 16, for a total of 17. Each one is read and written
    ''' straight through its location by index, so none needs a field copy.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext8
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext7
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Reads and writes slot 9 plus the offset. With an offset of 3 that is index 12. The cast
        ''' assumes Validate confirmed the slot holds a String.
        ''' </summary>
        Protected Property FilterLabel() As String
            Get
                Return CType(GetVariableValue((&H9+locationsOffset)),String)
            End Get
            Set
                SetVariableValue((&H9+locationsOffset), value)
            End Set
        End Property
        
        Protected Property FilterValue() As String
            Get
                Return CType(GetVariableValue((&HA+locationsOffset)),String)
            End Get
            Set
                SetVariableValue((&HA+locationsOffset), value)
            End Set
        End Property
        
        ''' <summary>
        ''' Slot 11. The stored value is cast to UiElement on each read, and no element is cached
        ''' here.
        ''' </summary>
        Protected Property LabelElement() As UiElement
            Get
                Return CType(GetVariableValue((&HB+locationsOffset)),UiElement)
            End Get
            Set
                SetVariableValue((&HB+locationsOffset), value)
            End Set
        End Property
        
        Protected Property ParentId() As String
            Get
                Return CType(GetVariableValue((&HC+locationsOffset)),String)
            End Get
            Set
                SetVariableValue((&HC+locationsOffset), value)
            End Set
        End Property
        
        Protected Property InputElement() As UiElement
            Get
                Return CType(GetVariableValue((&HD+locationsOffset)),UiElement)
            End Get
            Set
                SetVariableValue((&HD+locationsOffset), value)
            End Set
        End Property
        
        Protected Property InputTag() As String
            Get
                Return CType(GetVariableValue((&HE+locationsOffset)),String)
            End Get
            Set
                SetVariableValue((&HE+locationsOffset), value)
            End Set
        End Property
        
        ''' <summary>
        ''' Slot 15 holds a sequence of UiElement. Whatever object the location stores is returned
        ''' as it is, after the cast.
        ''' </summary>
        Protected Property ElementChildren() As IEnumerable(Of UiElement)
            Get
                Return CType(GetVariableValue((&HF+locationsOffset)),IEnumerable(Of UiElement))
            End Get
            Set
                SetVariableValue((&HF+locationsOffset), value)
            End Set
        End Property
        
        ''' <summary>
        ''' Slot &amp;H10, which is 16, is the last slot, so a full context needs 17 locations,
        ''' which matches the count that Validate records.
        ''' </summary>
        Protected Property ListElement() As UiElement
            Get
                Return CType(GetVariableValue((&H10+locationsOffset)),UiElement)
            End Get
            Set
                SetVariableValue((&H10+locationsOffset), value)
            End Set
        End Property
        
        ''' <summary>
        ''' With 20 locations and the 17 recorded by Validate, the offset is 3, and that shift is
        ''' pushed down to every base level.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Builds from references alone, so the offset is left at 0 and slots are read at their
        ''' base indices.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Wraps a read of FilterLabel in a lambda and passes it to RewriteExpressionTree, so the
        ''' expression is given as a tree over the context instead of as a compiled delegate.
        ''' </summary>
        Friend Function __Expr7GetTree() As Expression
            Dim expressionTree As Expression(Of Func(Of String)) = Function()Me.FilterLabel
            Return Me.RewriteExpressionTree(expressionTree)
        End Function
        
        ''' <summary>
        ''' Reads FilterLabel through its slot without first refreshing kv or the other value-type
        ''' copies.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr7Get() As String
            Return Me.FilterLabel
        End Function
        
        ''' <summary>
        ''' Refreshes the value-type copies first, so that reading in a scope where they matter
        ''' gives consistent results.
        ''' </summary>
        Public Function ValueType___Expr7Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr7Get
        End Function
        
        ''' <summary>
        ''' Writes straight into slot 9 plus the offset, with no value-type copy involved.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr7Set(ByVal value As String)
            Me.FilterLabel = value
        End Sub
        
        ''' <summary>
        ''' The order matters. GetValueTypeValues loads kv so that SetValueTypeValues, run after the
        ''' assignment, writes back the current kv and not a stale or default copy.
        ''' </summary>
        Public Sub ValueType___Expr7Set(ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr7Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Same pattern as the FilterLabel expression, over slot 10.
        ''' </summary>
        Friend Function __Expr9GetTree() As Expression
            Dim expressionTree As Expression(Of Func(Of String)) = Function()Me.FilterValue
            Return Me.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr9Get() As String
            Return Me.FilterValue
        End Function
        
        Public Function ValueType___Expr9Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr9Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr9Set(ByVal value As String)
            Me.FilterValue = value
        End Sub
        
        ''' <summary>
        ''' Loads the value-type copies, assigns slot 10, and then writes the copies back, so kv in
        ''' slot 8 keeps its current value.
        ''' </summary>
        Public Sub ValueType___Expr9Set(ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr9Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Expression tree over LabelElement, in slot 11.
        ''' </summary>
        Friend Function __Expr11GetTree() As Expression
            Dim expressionTree As Expression(Of Func(Of UiElement)) = Function()Me.LabelElement
            Return Me.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr11Get() As UiElement
            Return Me.LabelElement
        End Function
        
        Public Function ValueType___Expr11Get() As UiElement
            Me.GetValueTypeValues
            Return Me.__Expr11Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr11Set(ByVal value As UiElement)
            Me.LabelElement = value
        End Sub
        
        Public Sub ValueType___Expr11Set(ByVal value As UiElement)
            Me.GetValueTypeValues
            Me.__Expr11Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Expression tree over ParentId, in slot 12.
        ''' </summary>
        Friend Function __Expr15GetTree() As Expression
            Dim expressionTree As Expression(Of Func(Of String)) = Function()Me.ParentId
            Return Me.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr15Get() As String
            Return Me.ParentId
        End Function
        
        Public Function ValueType___Expr15Get() As String
            Me.GetValueTypeValues
            Return Me.__Expr15Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr15Set(ByVal value As String)
            Me.ParentId = value
        End Sub
        
        Public Sub ValueType___Expr15Set(ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr15Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Expression tree over InputElement, in slot 13.
        ''' </summary>
        Friend Function __Expr16GetTree() As Expression
            Dim expressionTree As Expression(Of Func(Of UiElement)) = Function()Me.InputElement
            Return Me.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr16Get() As UiElement
            Return Me.InputElement
        End Function
        
        Public Function ValueType___Expr16Get() As UiElement
            Me.GetValueTypeValues
            Return Me.__Expr16Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr16Set(ByVal value As UiElement)
            Me.InputElement = value
        End Sub
        
        Public Sub ValueType___Expr16Set(ByVal value As UiElement)
            Me.GetValueTypeValues
            Me.__Expr16Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Expression tree over ElementChildren, in slot 15.
        ''' </summary>
        Friend Function __Expr19GetTree() As Expression
            Dim expressionTree As Expression(Of Func(Of IEnumerable(Of UiElement))) = Function()Me.ElementChildren
            Return Me.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr19Get() As IEnumerable(Of UiElement)
            Return Me.ElementChildren
        End Function
        
        Public Function ValueType___Expr19Get() As IEnumerable(Of UiElement)
            Me.GetValueTypeValues
            Return Me.__Expr19Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr19Set(ByVal value As IEnumerable(Of UiElement))
            Me.ElementChildren = value
        End Sub
        
        Public Sub ValueType___Expr19Set(ByVal value As IEnumerable(Of UiElement))
            Me.GetValueTypeValues
            Me.__Expr19Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Expression tree over ListElement, in slot 16.
        ''' </summary>
        Friend Function __Expr21GetTree() As Expression
            Dim expressionTree As Expression(Of Func(Of UiElement)) = Function()Me.ListElement
            Return Me.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr21Get() As UiElement
            Return Me.ListElement
        End Function
        
        Public Function ValueType___Expr21Get() As UiElement
            Me.GetValueTypeValues
            Return Me.__Expr21Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr21Set(ByVal value As UiElement)
            Me.ListElement = value
        End Sub
        
        Public Sub ValueType___Expr21Set(ByVal value As UiElement)
            Me.GetValueTypeValues
            Me.__Expr21Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Reads the same InputElement slot, 13, as the __Expr16 members, under a separate
        ''' expression number. Get and set go through the same location.
        ''' </summary>
        Friend Function __Expr32GetTree() As Expression
            Dim expressionTree As Expression(Of Func(Of UiElement)) = Function()Me.InputElement
            Return Me.RewriteExpressionTree(expressionTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr32Get() As UiElement
            Return Me.InputElement
        End Function
        
        Public Function ValueType___Expr32Get() As UiElement
            Me.GetValueTypeValues
            Return Me.__Expr32Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr32Set(ByVal value As UiElement)
            Me.InputElement = value
        End Sub
        
        Public Sub ValueType___Expr32Set(ByVal value As UiElement)
            Me.GetValueTypeValues
            Me.__Expr32Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Requires 17 locations and checks slots 9 to 16 against their expected names and exact
        ''' types before passing the same offset on to level 7. For example, 20 locations give an
        ''' offset of 3, so indices 12 to 19 are checked here.
        ''' </summary>
        Public Shadows Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 17)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 17)
            End If
            expectedLocationsCount = 17
            ' Each slot is checked in turn, and the first mismatch in name or type rejects the
            ' whole list before any deeper level is checked.
            If ((locationReferences.Item((offset + 9)).Name<>"FilterLabel")  _
                        OrElse (locationReferences.Item((offset + 9)).Type IsNot GetType(String))) Then
                Return false
            End If
            If ((locationReferences.Item((offset + 10)).Name<>"FilterValue")  _
                        OrElse (locationReferences.Item((offset + 10)).Type IsNot GetType(String))) Then
                Return false
            End If
            If ((locationReferences.Item((offset + 11)).Name<>"LabelElement")  _
                        OrElse (locationReferences.Item((offset + 11)).Type IsNot GetType(UiElement))) Then
                Return false
            End If
            If ((locationReferences.Item((offset + 12)).Name<>"ParentId")  _
                        OrElse (locationReferences.Item((offset + 12)).Type IsNot GetType(String))) Then
                Return false
            End If
            If ((locationReferences.Item((offset + 13)).Name<>"InputElement")  _
                        OrElse (locationReferences.Item((offset + 13)).Type IsNot GetType(UiElement))) Then
                Return false
            End If
            If ((locationReferences.Item((offset + 14)).Name<>"InputTag")  _
                        OrElse (locationReferences.Item((offset + 14)).Type IsNot GetType(String))) Then
                Return false
            End If
            If ((locationReferences.Item((offset + 15)).Name<>"ElementChildren")  _
                        OrElse (locationReferences.Item((offset + 15)).Type IsNot GetType(IEnumerable(Of UiElement)))) Then
                Return false
            End If
            If ((locationReferences.Item((offset + 16)).Name<>"ListElement")  _
                        OrElse (locationReferences.Item((offset + 16)).Type IsNot GetType(UiElement))) Then
                Return false
            End If
            ' Level 7 then checks kv at slot 8, and its bases check the lower slots, so together
            ' they cover every slot from the base up to 16.
            Return GetCandidatesWIthFilter_Expressions_TypedDataContext7.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Partial Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions_TypedDataContext7_ForReadOnly
        
        ''' <summary>
        ''' Read-only twin of level 8. It keeps its own offset copy, which SetLocationsOffset keeps
        ''' equal with the bases.
        ''' </summary>
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Reads slot 9 plus the offset and has no setter, so expressions bound to this context
        ''' cannot change FilterLabel.
        ''' </summary>
        Protected ReadOnly Property FilterLabel() As String
            Get
                Return CType(GetVariableValue((&H9+locationsOffset)),String)
            End Get
        End Property
        
        Protected ReadOnly Property FilterValue() As String
            Get
                Return CType(GetVariableValue((&HA+locationsOffset)),String)
            End Get
        End Property
        
        Protected ReadOnly Property LabelElement() As UiElement
            Get
                Return CType(GetVariableValue((&HB+locationsOffset)),UiElement)
            End Get
        End Property
        
        ''' <summary>
        ''' Slot 12 plus the offset. Like the other read-only members, its cast relies on the slot
        ''' holding the validated type.
        ''' </summary>
        Protected ReadOnly Property ParentId() As String
            Get
                Return CType(GetVariableValue((&HC+locationsOffset)),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Computes the offset from the shared expected count, which is still 0 unless some code in
        ''' this class sets it first.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Builds from references only, so no offset is computed and the default of 0 is used.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
    End Class
    
End Class
