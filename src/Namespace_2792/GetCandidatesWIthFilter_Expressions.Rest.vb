Imports System.Activities.XamlIntegration

'''<summary>
'''The rest of the compiled expression root of GetCandidatesWIthFilter: the constructor, the
'''fields the InvokeExpression overloads read, GetLanguage, and the typed data contexts from the
'''tail of TypedDataContext10 to the head of TypedDataContext18_ForReadOnly.
'''</summary>
Partial Public Class GetCandidatesWIthFilter_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot
    
    ''' <summary>
    ''' The constructor assigns this only after its Nothing check, so construction never leaves it
    ''' Nothing. Activity is a reference type, so the field holds the caller's activity object
    ''' itself and not a copy.
    ''' </summary>
    Dim rootActivity As System.Activities.Activity
    
    ''' <summary>
    ''' Resolved on the first three-argument InvokeExpression call and reused after that.
    ''' </summary>
    Dim dataContextActivities As Object
    
    ''' <summary>
    ''' The activity registers this root with SetCompiledExpressionRootForImplementation, so
    ''' every lookup passes True.
    ''' </summary>
    Dim forImplementation As Boolean = True
    
    ''' <summary>
    ''' Takes the activity whose compiled expressions this root answers for. There is no
    ''' parameterless constructor in this part, so an instance cannot exist without that activity.
    ''' </summary>
    Public Sub New(ByVal rootActivity As System.Activities.Activity)
        ' A missing root fails here at construction, not later inside an expression lookup.
        If rootActivity Is Nothing Then
            ' The parameter name is passed to ArgumentNullException, so the exception message
            ' names which argument was missing.
            Throw New System.ArgumentNullException("rootActivity")
        End If
        ' The field and the parameter share a name, so Me is what makes this store into the field
        ' and not assign the parameter to itself.
        Me.rootActivity = rootActivity
    End Sub
    
    ''' <summary>
    ''' GeneratedCode, Browsable(false) and EditorBrowsable Never keep this member out of property
    ''' grids and IntelliSense. It is still reachable through the ICompiledExpressionRoot interface
    ''' it implements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function GetLanguage() As String Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetLanguage
        ' The texts matched in CanExecuteExpression are VB expressions.
        Return "VB"
    End Function
    
    Partial Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext10
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8
        
        ''' <summary>
        ''' Passes all five arguments unchanged to CompiledDataContext.GetCompiledDataContextCache
        ''' and returns the array it gives back. Being Shared and Shadows, the call binds by the
        ''' class named at the call site and not by any runtime type, which is why each data context
        ''' class repeats this same helper.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Stores the offset in this level's private field and then passes the same value to the
        ''' base. Each level of the inheritance chain keeps its own copy, and this call keeps every
        ''' copy equal, so inherited and new slots are shifted by one amount.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Lets the compiler quote the lambda as an Expression(Of Func(Of String)) reading
        ''' ParentId, then hands that tree to the base RewriteExpressionTree. The tree and
        ''' __Expr12Get must describe the same read. Editing one without the other makes the tree
        ''' form and the compiled form of Expr12 disagree.
        ''' </summary>
        Friend Function __Expr12GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() Me.ParentId, System.Linq.Expressions.Expression(Of System.Func(Of String)))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        ''' <summary>
        ''' The compiled form of Expr12. DebuggerHidden keeps the debugger from stopping inside this
        ''' one-line accessor.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr12Get() As String
            Return Me.ParentId
        End Function
        
        ''' <summary>
        ''' Calls GetValueTypeValues before the read, so the string returned is the value of
        ''' ParentId after the base's value-type step has run, not before it.
        ''' </summary>
        Public Function [ValueType___Expr12Get]() As String
            Me.GetValueTypeValues
            Return Me.__Expr12Get
        End Function
        
        ''' <summary>
        ''' The write half of Expr12. It lets ParentId serve as an assignment target and not only as
        ''' a value.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden>  _
        Public Sub __Expr12Set(ByVal value As String)
            Me.ParentId = value
        End Sub
        
        ''' <summary>
        ''' The order matters: GetValueTypeValues runs before the assignment and SetValueTypeValues
        ''' after it. The base's value-type state is loaded, the new ParentId is applied, and the
        ''' state is pushed back. Leaving out the last call would skip the base's write-back step
        ''' for this assignment.
        ''' </summary>
        Public Sub [ValueType___Expr12Set](ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr12Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Checks that a list of location references fits this layout of 17 slots. With
        ''' validateLocationCount True, the list needs at least 17 entries and the offset is
        ''' recomputed from the count. With False, the caller's offset is used unchanged and the
        ''' length is not checked. Example: 20 references give an offset of 20 - 17 = 3, so slot 0
        ''' is read at index 3 and slot 16 at index 19.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' AndAlso skips the length test whenever validateLocationCount is False. A short list
            ' is only caught later, when an index falls past its end.
            If (validateLocationCount AndAlso (locationReferences.Count < 17)) Then
                Return false
            End If
            If validateLocationCount Then
                ' The incoming offset argument is overwritten here, so its value matters only when
                ' validateLocationCount is False.
                offset = (locationReferences.Count - 17)
            End If
            ' Records 17 in the Shared field, which is class-wide and not per instance. This class
            ' adds no slot of its own, so its count equals the 17 of TypedDataContext8.
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext10.expectedLocationsCount = 17
            ' Passes False so the base does not recompute the offset from its own count. Together
            ' with the offset computed here, this makes the base check the same window of the
            ' list.
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of TypedDataContext10: the 17 slots of TypedDataContext8 and none of
    ''' its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext10_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Shared by every instance of this class and zero until Validate below assigns 17. The
        ''' constructors subtract it from the list length to get the offset.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Passes False to the base so that only this level computes the offset, then sets offset =
        ''' locations.Count - expectedLocationsCount. With 19 references and 17 expected, the offset
        ''' is 2 and slot 0 maps to index 2. If Validate has not stored the count yet, the field is
        ''' zero and the offset becomes the full list length.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext10_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Applies the same offset rule to a list of runtime Location objects instead of
        ''' references. The base again receives False, so the subtraction happens once, at this
        ''' level.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext10_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Computes no offset. locationsOffset keeps its default of zero unless SetLocationsOffset
        ''' is called afterwards, so each slot number is used directly as a list index.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' The same forwarding helper. Shadows hides the base's Shared helper of identical
        ''' signature for any caller that names this class.
        ''' </summary>
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Keeps this level's offset field and the base's offset field equal. A level that skipped
        ''' the MyBase call would leave its ancestors indexing with the old offset while its own
        ''' slots used the new one.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Runs the same check as TypedDataContext10.Validate, but stores the count in this class's
        ''' own Shared field and continues down the read-only chain. The writable and read-only
        ''' variants therefore keep separate expected counts.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 17)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 17)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext10_ForReadOnly.expectedLocationsCount = 17
            ' Hands over False and the offset computed here, so TypedDataContext8_ForReadOnly
            ' checks slots 0 through 16 at indices offset through offset + 16.
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds ContextTarget, the element scope body's argument typed Object, at slot 17.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext11
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Zero until Validate assigns 18, which is the 17 inherited slots plus ContextTarget.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Passes False to the base and computes the offset only here. With 18 expected and 18
        ''' references the offset is 0. With 22 references it is 4, and ContextTarget is then read
        ''' at index 21.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext11.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' The Location-list overload. It uses the same subtraction against this class's Shared
        ''' count and also passes False to the base.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext11.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Leaves the offset at zero, so ContextTarget is read at exactly index 17 of the list.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Reads slot 17 shifted by the offset. The CType to Object is an identity conversion, so
        ''' whatever the location holds, Nothing included, comes back unchanged.
        ''' </summary>
        Protected Property ContextTarget() As Object
            Get
                Return CType(MyBase.GetVariableValue((17 + Me.locationsOffset)),Object)
            End Get
            Set
                ' Writes through the base SetVariableValue at the same computed index the getter
                ' reads, so the value set here is what the next read returns.
                MyBase.SetVariableValue((17 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Updates this level's offset and forwards it. ContextTarget's index 17 + locationsOffset
        ''' then uses the same shift as the inherited slots 0 through 16.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Checks the length, then the entry for this class's own slot 17, then hands slots 0
        ''' through 16 to TypedDataContext8.Validate. Example: 18 references with
        ''' validateLocationCount True give offset 0. The entry at index 17 must be named
        ''' ContextTarget and declare exactly Object as its type.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 18)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 18)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext11.expectedLocationsCount = 18
            ' OrElse stops at the first mismatch, so the type test runs only when the name
            ' matches. Is compares Type objects by identity, so a location declared with any other
            ' type fails, even a type that derives from Object.
            If ((Not (locationReferences(offset+17).Name = "ContextTarget") OrElse Not (locationReferences(offset+17).Type Is GetType(Object)))) Then
                Return false
            End If
            ' Reached only when this level's own slot matched. The base then checks its 17 slots
            ' at the same offset, without recounting.
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of TypedDataContext11.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext11_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Zero until this class's Validate assigns 18. It is separate from TypedDataContext11's
        ''' field, so validating one variant does not set the count of the other.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Computes the offset as locations.Count minus this class's Shared count, after the base
        ''' has been built with False. Example: 20 locations give offset 2, and ContextTarget is
        ''' read at index 19.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext11_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext11_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' A read-only view of slot 17. With no setter, an expression compiled against this class
        ''' can read ContextTarget but not assign it.
        ''' </summary>
        Protected ReadOnly Property ContextTarget() As Object
            Get
                Return CType(MyBase.GetVariableValue((17 + Me.locationsOffset)),Object)
            End Get
        End Property
        
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Mirrors TypedDataContext11.Validate, including the exact Object type test at index
        ''' offset + 17. It records 18 on this class and continues down the read-only chain.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 18)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 18)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext11_ForReadOnly.expectedLocationsCount = 18
            If ((Not (locationReferences(offset+17).Name = "ContextTarget") OrElse Not (locationReferences(offset+17).Type Is GetType(Object)))) Then
                Return false
            End If
            ' Delegates with False and the same offset, so TypedDataContext8_ForReadOnly checks
            ' the 17 inherited slots just below ContextTarget.
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds InputType, the variable of the element scope's sequence, at slot 18. Expr24 writes
    ''' InputElement from here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext12
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext11
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Zero until Validate assigns 19. Slots 0 through 16 come from TypedDataContext8, slot 17
        ''' from TypedDataContext11, and slot 18 is added here.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Passes False to the base and subtracts this class's count. With 21 locations the offset
        ''' is 2, which puts InputType at index 20 and ContextTarget at 19.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' The Location-list form of the same offset rule.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Leaves the offset at zero, so InputType is read at index 18 and ContextTarget at 17.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Reads slot 18 shifted by the offset and converts the stored Object with CType to String.
        ''' An empty location gives Nothing.
        ''' </summary>
        Protected Property InputType() As String
            Get
                Return CType(MyBase.GetVariableValue((18 + Me.locationsOffset)),String)
            End Get
            Set
                ' Writes through the same index the getter uses, so the write and later reads
                ' always meet at slot 18 + locationsOffset.
                MyBase.SetVariableValue((18 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Keeps this level, TypedDataContext11 and TypedDataContext8 all on one offset, since each
        ''' keeps its own private copy.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Quotes a bare read of the inherited InputElement as an Expression(Of Func(Of
        ''' UiPath.Core.UiElement)) and passes it to RewriteExpressionTree. The tree and __Expr24Get
        ''' must read the same member.
        ''' </summary>
        Friend Function __Expr24GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() Me.InputElement, System.Linq.Expressions.Expression(Of System.Func(Of UiPath.Core.[UiElement])))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr24Get() As UiPath.Core.[UiElement]
            Return Me.InputElement
        End Function
        
        ''' <summary>
        ''' Runs GetValueTypeValues before returning InputElement, matching the other value-type
        ''' wrappers in this class.
        ''' </summary>
        Public Function [ValueType___Expr24Get]() As UiPath.Core.[UiElement]
            Me.GetValueTypeValues
            Return Me.__Expr24Get
        End Function
        
        ''' <summary>
        ''' The write half of Expr24. The element assigned here is stored wherever the inherited
        ''' InputElement property maps it.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden>  _
        Public Sub __Expr24Set(ByVal value As UiPath.Core.[UiElement])
            Me.InputElement = value
        End Sub
        
        ''' <summary>
        ''' Brackets the assignment with GetValueTypeValues before and SetValueTypeValues after, in
        ''' the same order as every other setter wrapper here.
        ''' </summary>
        Public Sub [ValueType___Expr24Set](ByVal value As UiPath.Core.[UiElement])
            Me.GetValueTypeValues
            Me.__Expr24Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Validation runs from the top down at one offset. Slot 18 is checked here,
        ''' TypedDataContext11 then checks slot 17, and TypedDataContext8 checks slots 0 through 16.
        ''' Example: 19 references pass the first two levels when index 18 is InputType typed String
        ''' and index 17 is ContextTarget typed Object.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 19)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 19)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12.expectedLocationsCount = 19
            ' Is requires the declared type to be String itself. A location with the right name
            ' but another type makes the whole check fail.
            If ((Not (locationReferences(offset+18).Name = "InputType") OrElse Not (locationReferences(offset+18).Type Is GetType(String)))) Then
                Return false
            End If
            ' Delegates to TypedDataContext11 and not to TypedDataContext8, because this class
            ' inherits slot 17 from TypedDataContext11. Skipping it would leave ContextTarget
            ' unchecked.
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext11.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of TypedDataContext12. It serves the INPUT selector (Expr25), the
    ''' checkbox test (Expr28) and the click target (Expr30).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext11_ForReadOnly
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Zero until this class's Validate assigns 19. It is kept apart from TypedDataContext12's
        ''' own count.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Builds the base with False and then subtracts this class's count. With 19 locations the
        ''' offset is 0, and InputType is index 18.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' A read-only view of slot 18. Expr28 reads it, and no expression here can write it.
        ''' </summary>
        Protected ReadOnly Property InputType() As String
            Get
                Return CType(MyBase.GetVariableValue((18 + Me.locationsOffset)),String)
            End Get
        End Property
        
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The tree form of Expr25. Its format string must stay identical, character for character,
        ''' to the one in __Expr25Get, or the tree and the compiled result differ.
        ''' </summary>
        Friend Function __Expr25GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() String.Format("<webctrl aaname='{0}' tag='DIV' /><webctrl tag='INPUT' />", Me.FilterValue), System.Linq.Expressions.Expression(Of System.Func(Of String)))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr25Get() As String
            ' FilterValue fills the single {0}. With FilterValue "Status" the result is <webctrl
            ' aaname='Status' tag='DIV' /><webctrl tag='INPUT' />. With FilterValue Nothing,
            ' String.Format writes an empty string there, giving aaname=''.
            Return String.Format("<webctrl aaname='{0}' tag='DIV' /><webctrl tag='INPUT' />", Me.FilterValue)
        End Function
        
        ''' <summary>
        ''' Runs GetValueTypeValues before building the string, so FilterValue is read after the
        ''' base's value-type step.
        ''' </summary>
        Public Function [ValueType___Expr25Get]() As String
            Me.GetValueTypeValues
            Return Me.__Expr25Get
        End Function
        
        ''' <summary>
        ''' The tree form of the checkbox test. It must compare against the same literal as
        ''' __Expr28Get.
        ''' </summary>
        Friend Function __Expr28GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() (Me.InputType = "checkbox"), System.Linq.Expressions.Expression(Of System.Func(Of Boolean)))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr28Get() As Boolean
            ' VB string equality treats Nothing as an empty string, so an unset InputType yields
            ' False rather than an exception. Only the text "checkbox" yields True.
            Return (Me.InputType = "checkbox")
        End Function
        
        Public Function [ValueType___Expr28Get]() As Boolean
            Me.GetValueTypeValues
            Return Me.__Expr28Get
        End Function
        
        ''' <summary>
        ''' The same read of InputElement as Expr24, but on the read-only context, so Expr30 has a
        ''' getter and no setter.
        ''' </summary>
        Friend Function __Expr30GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() Me.InputElement, System.Linq.Expressions.Expression(Of System.Func(Of UiPath.Core.[UiElement])))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr30Get() As UiPath.Core.[UiElement]
            Return Me.InputElement
        End Function
        
        Public Function [ValueType___Expr30Get]() As UiPath.Core.[UiElement]
            Me.GetValueTypeValues
            Return Me.__Expr30Get
        End Function
        
        ''' <summary>
        ''' Mirrors TypedDataContext12.Validate: it checks the length of 19 and the InputType name
        ''' and exact String type at offset + 18. It then hands slots 0 through 17 to
        ''' TypedDataContext11_ForReadOnly.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 19)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 19)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly.expectedLocationsCount = 19
            If ((Not (locationReferences(offset+18).Name = "InputType") OrElse Not (locationReferences(offset+18).Type Is GetType(String)))) Then
                Return false
            End If
            ' Continues to TypedDataContext11_ForReadOnly, which checks ContextTarget and then
            ' delegates again, so all 19 slots are checked before True is returned.
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext11_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds andArgumentResolver at slot 19: the Target scope of the Get Attribute inside the
    ''' element scope.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext13
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Zero until Validate assigns 20, the 19 slots of TypedDataContext12 plus
        ''' andArgumentResolver.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Passes False to the base and subtracts 20. With 23 locations the offset is 3, and
        ''' andArgumentResolver is read at index 22.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext13.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext13.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Reads slot 19 shifted by the offset. The CType to IPlaceholderResolver is a reference
        ''' conversion, so Nothing passes through and a stored object that does not implement the
        ''' interface raises InvalidCastException when read.
        ''' </summary>
        Protected Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(MyBase.GetVariableValue((19 + Me.locationsOffset)),UiPath.Core.Activities.IPlaceholderResolver)
            End Get
            Set
                ' Stores the resolver at the index the getter reads, one above InputType's slot
                ' 18.
                MyBase.SetVariableValue((19 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Forwards the offset so all four levels shift by the same amount: this class,
        ''' TypedDataContext12, TypedDataContext11 and TypedDataContext8.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Example: 20 references with validateLocationCount True give offset 0. Index 19 must be
        ''' named andArgumentResolver and declare exactly IPlaceholderResolver; a class that
        ''' implements the interface fails the Is test. After that, TypedDataContext12 checks
        ''' indices 18, 17 and 0 through 16.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 20)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 20)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext13.expectedLocationsCount = 20
            If ((Not (locationReferences(offset+19).Name = "andArgumentResolver") OrElse Not (locationReferences(offset+19).Type Is GetType(UiPath.Core.Activities.IPlaceholderResolver)))) Then
                Return false
            End If
            ' Delegates to TypedDataContext12 because the 19 slots below this one follow its
            ' layout.
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of TypedDataContext13. Expr27 reads the Get Attribute's target
    ''' element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext13_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Zero until this class's Validate assigns 20, and it is separate from
        ''' TypedDataContext13's count.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Builds the base with False, then computes the offset against 20. With 20 locations the
        ''' offset is 0.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext13_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext13_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' A read-only view of slot 19, cast the same way as in TypedDataContext13.
        ''' </summary>
        Protected ReadOnly Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(MyBase.GetVariableValue((19 + Me.locationsOffset)),UiPath.Core.Activities.IPlaceholderResolver)
            End Get
        End Property
        
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Quotes a read of the inherited InputElement for Expr27. It must stay in step with
        ''' __Expr27Get.
        ''' </summary>
        Friend Function __Expr27GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() Me.InputElement, System.Linq.Expressions.Expression(Of System.Func(Of UiPath.Core.[UiElement])))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr27Get() As UiPath.Core.[UiElement]
            Return Me.InputElement
        End Function
        
        ''' <summary>
        ''' Runs GetValueTypeValues before the read, as every read wrapper here does.
        ''' </summary>
        Public Function [ValueType___Expr27Get]() As UiPath.Core.[UiElement]
            Me.GetValueTypeValues
            Return Me.__Expr27Get
        End Function
        
        ''' <summary>
        ''' Needs at least 20 references and the andArgumentResolver entry at offset + 19 with the
        ''' exact interface type, then continues with TypedDataContext12_ForReadOnly at the same
        ''' offset.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 20)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 20)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext13_ForReadOnly.expectedLocationsCount = 20
            If ((Not (locationReferences(offset+19).Name = "andArgumentResolver") OrElse Not (locationReferences(offset+19).Type Is GetType(UiPath.Core.Activities.IPlaceholderResolver)))) Then
                Return false
            End If
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' The Get Attribute inside the element scope: the 19 slots of TypedDataContext12 and none of
    ''' its own. Expr26 writes its result to InputType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext14
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Zero until Validate assigns 19, the same count as TypedDataContext12, because this class
        ''' adds no slot.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' With 19 expected, a list of 19 locations gives offset 0. With 22 it gives 3, shifting
        ''' InputType to index 21.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext14.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext14.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Quotes a read of InputType for Expr26. Since InputType is inherited from
        ''' TypedDataContext12, the tree resolves to slot 18 plus the offset.
        ''' </summary>
        Friend Function __Expr26GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() Me.InputType, System.Linq.Expressions.Expression(Of System.Func(Of String)))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr26Get() As String
            Return Me.InputType
        End Function
        
        ''' <summary>
        ''' Runs GetValueTypeValues before returning InputType.
        ''' </summary>
        Public Function [ValueType___Expr26Get]() As String
            Me.GetValueTypeValues
            Return Me.__Expr26Get
        End Function
        
        ''' <summary>
        ''' Assigns InputType, so the string lands at slot 18 + locationsOffset through the property
        ''' inherited from TypedDataContext12.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden>  _
        Public Sub __Expr26Set(ByVal value As String)
            Me.InputType = value
        End Sub
        
        ''' <summary>
        ''' The same order as the other set wrappers: load the value-type state, assign, then push
        ''' it back with SetValueTypeValues.
        ''' </summary>
        Public Sub [ValueType___Expr26Set](ByVal value As String)
            Me.GetValueTypeValues
            Me.__Expr26Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' There is no slot of its own to test, so after the length and offset steps it only
        ''' records 19 and delegates. With 19 references the offset is 0 and the whole check is
        ''' TypedDataContext12's.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 19)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 19)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext14.expectedLocationsCount = 19
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of TypedDataContext14.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext14_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Zero until this class's Validate assigns 19. This read-only variant adds no slot either.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Computes the offset against 19 after building the base with False.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext14_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext14_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Checks the length of 19, stores the count and hands the rest to
        ''' TypedDataContext12_ForReadOnly with the computed offset.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 19)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 19)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext14_ForReadOnly.expectedLocationsCount = 19
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds andArgumentResolver at slot 19: the Target scope of the Check inside the element
    ''' scope.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext15
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Zero until Validate assigns 20. The layout matches TypedDataContext13, but the count is
        ''' kept on this class separately.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' With 21 locations the offset is 1, and andArgumentResolver is read at index 20.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext15.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext15.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Slot 19 plus the offset, cast to IPlaceholderResolver. Nothing passes through, and an
        ''' object that does not implement the interface raises InvalidCastException on read.
        ''' </summary>
        Protected Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(MyBase.GetVariableValue((19 + Me.locationsOffset)),UiPath.Core.Activities.IPlaceholderResolver)
            End Get
            Set
                MyBase.SetVariableValue((19 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Same rule as TypedDataContext13.Validate: at least 20 references, andArgumentResolver at
        ''' offset + 19 with the exact interface type, then TypedDataContext12 for the lower 19
        ''' slots.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 20)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 20)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext15.expectedLocationsCount = 20
            If ((Not (locationReferences(offset+19).Name = "andArgumentResolver") OrElse Not (locationReferences(offset+19).Type Is GetType(UiPath.Core.Activities.IPlaceholderResolver)))) Then
                Return false
            End If
            ' Delegates to TypedDataContext12, which checks InputType and then passes on to
            ' TypedDataContext11 and TypedDataContext8.
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of TypedDataContext15. Expr29 reads the Check's target element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext15_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Zero until this class's Validate assigns 20.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Builds the base with False and subtracts 20. With 20 locations the offset is 0.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext15_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext15_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' A read-only view of slot 19. Expressions on this context cannot assign the resolver.
        ''' </summary>
        Protected ReadOnly Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(MyBase.GetVariableValue((19 + Me.locationsOffset)),UiPath.Core.Activities.IPlaceholderResolver)
            End Get
        End Property
        
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Quotes the InputElement read for Expr29. It must match __Expr29Get.
        ''' </summary>
        Friend Function __Expr29GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() Me.InputElement, System.Linq.Expressions.Expression(Of System.Func(Of UiPath.Core.[UiElement])))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr29Get() As UiPath.Core.[UiElement]
            Return Me.InputElement
        End Function
        
        ''' <summary>
        ''' Runs GetValueTypeValues before returning InputElement.
        ''' </summary>
        Public Function [ValueType___Expr29Get]() As UiPath.Core.[UiElement]
            Me.GetValueTypeValues
            Return Me.__Expr29Get
        End Function
        
        ''' <summary>
        ''' Checks the length of 20 and the andArgumentResolver entry at offset + 19, then delegates
        ''' to TypedDataContext12_ForReadOnly at the same offset.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 20)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 20)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext15_ForReadOnly.expectedLocationsCount = 20
            If ((Not (locationReferences(offset+19).Name = "andArgumentResolver") OrElse Not (locationReferences(offset+19).Type Is GetType(UiPath.Core.Activities.IPlaceholderResolver)))) Then
                Return false
            End If
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds andArgumentResolver at slot 17: the Target scope of the Set Text in the filter body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext16
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Zero until Validate assigns 18, the 17 slots of TypedDataContext8 plus
        ''' andArgumentResolver.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' With 18 expected and 20 locations, the offset is 2 and andArgumentResolver sits at index
        ''' 19.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext16.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext16.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Here andArgumentResolver is slot 17 and not 19 as in TypedDataContext13 and 15, because
        ''' this class builds directly on TypedDataContext8 without ContextTarget or InputType. The
        ''' same name therefore maps to a different index depending on the class.
        ''' </summary>
        Protected Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(MyBase.GetVariableValue((17 + Me.locationsOffset)),UiPath.Core.Activities.IPlaceholderResolver)
            End Get
            Set
                ' Writes to slot 17 + locationsOffset, the index the getter reads.
                MyBase.SetVariableValue((17 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Example: 18 references give offset 0. Index 17 must be andArgumentResolver with the
        ''' exact interface type, and TypedDataContext8 then checks indices 0 through 16.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 18)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 18)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext16.expectedLocationsCount = 18
            ' The test is at offset + 17 here, matching the getter's slot 17, not the + 19 used in
            ' TypedDataContext13 and 15.
            If ((Not (locationReferences(offset+17).Name = "andArgumentResolver") OrElse Not (locationReferences(offset+17).Type Is GetType(UiPath.Core.Activities.IPlaceholderResolver)))) Then
                Return false
            End If
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of TypedDataContext16. Expr35 reads the Set Text's target element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext16_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Zero until this class's Validate assigns 18.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Computes the offset against 18 after building the base with False.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext16_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext16_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' A read-only view of slot 17, cast to IPlaceholderResolver in the same way as the
        ''' writable property.
        ''' </summary>
        Protected ReadOnly Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(MyBase.GetVariableValue((17 + Me.locationsOffset)),UiPath.Core.Activities.IPlaceholderResolver)
            End Get
        End Property
        
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Quotes the InputElement read for Expr35. It must stay in step with __Expr35Get.
        ''' </summary>
        Friend Function __Expr35GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() Me.InputElement, System.Linq.Expressions.Expression(Of System.Func(Of UiPath.Core.[UiElement])))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr35Get() As UiPath.Core.[UiElement]
            Return Me.InputElement
        End Function
        
        ''' <summary>
        ''' Runs GetValueTypeValues before returning InputElement.
        ''' </summary>
        Public Function [ValueType___Expr35Get]() As UiPath.Core.[UiElement]
            Me.GetValueTypeValues
            Return Me.__Expr35Get
        End Function
        
        ''' <summary>
        ''' Checks the length of 18 and the resolver at offset + 17, then hands slots 0 through 16
        ''' to TypedDataContext8_ForReadOnly.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 18)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 18)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext16_ForReadOnly.expectedLocationsCount = 18
            If ((Not (locationReferences(offset+17).Name = "andArgumentResolver") OrElse Not (locationReferences(offset+17).Type Is GetType(UiPath.Core.Activities.IPlaceholderResolver)))) Then
                Return false
            End If
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' The Set Text in the filter body: the 17 slots of TypedDataContext8 and none of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext17
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Zero until Validate assigns 17. This class adds no slot to TypedDataContext8.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' With 17 expected, 17 locations give offset 0 and 20 locations give offset 3.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext17.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext17.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' With no slot of its own, this only checks the length of 17, records the count and
        ''' delegates to TypedDataContext8 with the computed offset.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 17)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 17)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext17.expectedLocationsCount = 17
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of TypedDataContext17. Expr34 reads the text to type, without the
    ''' resolver slot.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext17_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Zero until this class's Validate assigns 17.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Builds the base with False, then subtracts 17 from the list length.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext17_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext17_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Quotes a bare read of the inherited FilterValue for Expr34. It must match __Expr34Get.
        ''' </summary>
        Friend Function __Expr34GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() Me.FilterValue, System.Linq.Expressions.Expression(Of System.Func(Of String)))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr34Get() As String
            ' Returns FilterValue unchanged, Nothing included. Unlike Expr25, no formatting is
            ' applied here.
            Return Me.FilterValue
        End Function
        
        Public Function [ValueType___Expr34Get]() As String
            Me.GetValueTypeValues
            Return Me.__Expr34Get
        End Function
        
        ''' <summary>
        ''' Checks the length of 17, records the count and delegates to
        ''' TypedDataContext8_ForReadOnly, so all 17 slots come from that layout.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 17)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 17)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext17_ForReadOnly.expectedLocationsCount = 17
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds CandidateRegex at slot 7 on top of TypedDataContext4: the sequence that extracts the
    ''' results. Expr42 writes LoadingData and Expr43 writes out_CandidateDT from here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext18
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Zero until Validate assigns 8, the seven slots of TypedDataContext4 plus CandidateRegex.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Passes False to the base and subtracts 8. With 10 locations the offset is 2, and
        ''' CandidateRegex is read at index 9.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Slot 7 is the first slot above TypedDataContext4's seven. The cast to Regex passes
        ''' Nothing through and raises InvalidCastException for a stored object of another type.
        ''' </summary>
        Protected Property CandidateRegex() As System.Text.RegularExpressions.Regex
            Get
                Return CType(MyBase.GetVariableValue((7 + Me.locationsOffset)),System.Text.RegularExpressions.Regex)
            End Get
            Set
                ' Writes at the same index the getter reads, so the Regex stored here is the one
                ' the next read returns.
                MyBase.SetVariableValue((7 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Keeps this level and TypedDataContext4 on one offset. This chain is separate from the
        ''' TypedDataContext8 chain used by the classes above.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Quotes a read of the inherited Boolean LoadingData for Expr42. It must match
        ''' __Expr42Get.
        ''' </summary>
        Friend Function __Expr42GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() Me.LoadingData, System.Linq.Expressions.Expression(Of System.Func(Of Boolean)))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr42Get() As Boolean
            Return Me.LoadingData
        End Function
        
        ''' <summary>
        ''' Runs GetValueTypeValues before returning LoadingData.
        ''' </summary>
        Public Function [ValueType___Expr42Get]() As Boolean
            Me.GetValueTypeValues
            Return Me.__Expr42Get
        End Function
        
        ''' <summary>
        ''' The write half of Expr42. It assigns LoadingData through the inherited property.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden>  _
        Public Sub __Expr42Set(ByVal value As Boolean)
            Me.LoadingData = value
        End Sub
        
        ''' <summary>
        ''' Brackets the Boolean assignment with GetValueTypeValues and SetValueTypeValues, in the
        ''' same order as the other set wrappers.
        ''' </summary>
        Public Sub [ValueType___Expr42Set](ByVal value As Boolean)
            Me.GetValueTypeValues
            Me.__Expr42Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Quotes a read of the inherited out_CandidateDT for Expr43 as an Expression(Of Func(Of
        ''' DataTable)).
        ''' </summary>
        Friend Function __Expr43GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() Me.out_CandidateDT, System.Linq.Expressions.Expression(Of System.Func(Of System.Data.DataTable)))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr43Get() As System.Data.DataTable
            Return Me.out_CandidateDT
        End Function
        
        ''' <summary>
        ''' Runs GetValueTypeValues before returning the table.
        ''' </summary>
        Public Function [ValueType___Expr43Get]() As System.Data.DataTable
            Me.GetValueTypeValues
            Return Me.__Expr43Get
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Sub __Expr43Set(ByVal value As System.Data.DataTable)
            ' Assigns out_CandidateDT, an inherited member, so the table goes to whatever slot the
            ' base chain maps that name to.
            Me.out_CandidateDT = value
        End Sub
        
        ''' <summary>
        ''' The same load, assign and write-back order as the other set wrappers.
        ''' </summary>
        Public Sub [ValueType___Expr43Set](ByVal value As System.Data.DataTable)
            Me.GetValueTypeValues
            Me.__Expr43Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Only 8 entries are needed because this chain starts from TypedDataContext4, not
        ''' TypedDataContext8. With 8 references the offset is 0, and index 7 must be named
        ''' CandidateRegex and declare exactly System.Text.RegularExpressions.Regex.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 8)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 8)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18.expectedLocationsCount = 8
            If ((Not (locationReferences(offset+7).Name = "CandidateRegex") OrElse Not (locationReferences(offset+7).Type Is GetType(System.Text.RegularExpressions.Regex)))) Then
                Return false
            End If
            ' Delegates to TypedDataContext4 with False and the same offset, so slots 0 through 6
            ' are checked just below CandidateRegex.
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of TypedDataContext18. Its expressions, its expected count and its
    ''' Validate are in the next piece.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Partial Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Builds the base with False and then subtracts this class's Shared
        ''' expectedLocationsCount. The offset is right only once that field holds the count of this
        ''' layout; while it is zero, the offset equals the full list length.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' The Location-list form of the same subtraction.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' Leaves the offset at zero, so CandidateRegex is read at exactly index 7.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' A read-only view of slot 7 with the same Regex cast as the writable property.
        ''' </summary>
        Protected ReadOnly Property CandidateRegex() As System.Text.RegularExpressions.Regex
            Get
                Return CType(MyBase.GetVariableValue((7 + Me.locationsOffset)),System.Text.RegularExpressions.Regex)
            End Get
        End Property
        
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Forwards the offset so TypedDataContext4_ForReadOnly indexes its seven slots with the
        ''' same shift as CandidateRegex.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
    End Class
End Class
