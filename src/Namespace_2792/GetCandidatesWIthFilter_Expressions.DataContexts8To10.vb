' Exposes workflow variables and arguments to compiled Visual Basic expressions as typed
' properties, and evaluates a handful of those expressions over UI elements, label text and
' selector strings. Each nested context reads a variable from slot index plus locationsOffset, so
' one class layout works when its locations sit at the end of a longer list. Validate checks the
' names and types of the slots a level adds, records expectedLocationsCount, then hands the same
' offset to the parent's Validate. Constructors derive the offset from locations.Count minus
' expectedLocationsCount, so Validate must run first for that figure to match the layout. Each
' expression appears as a tree builder, a direct getter and a ValueType_ getter that calls
' GetValueTypeValues first.
Option Strict Off
Imports System
Imports System.Collections.Generic
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Validation
Imports System.Activities.XamlIntegration
Imports System.Windows.Markup
Imports Microsoft.VisualBasic.CompilerServices
Imports UiPath.Core
Imports UiPath.Core.Activities
Imports System.Runtime.CompilerServices
Imports System.ComponentModel
Imports System.Linq
Imports System.Resources


Partial Public Class GetCandidatesWIthFilter_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot
    
    Partial Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext7_ForReadOnly
        
        'Offset that is added to each location index
        
        Protected ReadOnly Property InputElement() As UiPath.Core.[UiElement]
            Get
                ' Slot 13 of this level's layout, which Validate requires to be named InputElement
                ' and typed UiElement. For example, with 20 locations and 17 expected, the offset
                ' is 3 and this reads index 16.
                Return CType(MyBase.GetVariableValue((13 + Me.locationsOffset)),UiPath.Core.[UiElement])
            End Get
        End Property
        
        Protected ReadOnly Property InputTag() As String
            Get
                ' Slot 14 holds InputTag as a String; the CType conversion throws if the stored
                ' value is some other non-convertible type.
                Return CType(MyBase.GetVariableValue((14 + Me.locationsOffset)),String)
            End Get
        End Property
        
        Protected ReadOnly Property ElementChildren() As System.Collections.Generic.IEnumerable(Of UiPath.Core.[UiElement])
            Get
                ' Slot 15 holds the children collection that __Expr20Get searches for a UL
                ' element.
                Return CType(MyBase.GetVariableValue((15 + Me.locationsOffset)),System.Collections.Generic.IEnumerable(Of UiPath.Core.[UiElement]))
            End Get
        End Property
        
        Protected ReadOnly Property ListElement() As UiPath.Core.[UiElement]
            Get
                ' Slot 16 is the last slot of this 17-slot layout; the null checks in __Expr22Get
                ' and __Expr31Get both read it through this property.
                Return CType(MyBase.GetVariableValue((16 + Me.locationsOffset)),UiPath.Core.[UiElement])
            End Get
        End Property
        
        ''' <summary>
        ''' Shared and forwards all five arguments unchanged to
        ''' CompiledDataContext.GetCompiledDataContextCache, so every level returns the same cache
        ''' for the same inputs.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Each level keeps its own private offset, so the value is stored here and then pushed to
        ''' the base; without the MyBase call, inherited properties would keep reading with the old
        ''' offset.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr6GetTree() As System.Linq.Expressions.Expression
            ' The lambda is converted to an expression tree, not a compiled delegate, and the tree
            ' is passed to the base's RewriteExpressionTree before it is returned.
            Dim exprTreeVar = CType(Function() kv.Key.ToUpper, System.Linq.Expressions.Expression(Of System.Func(Of String)))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr6Get() As String
            ' Upper-cases the key of kv; a Nothing key raises NullReferenceException here.
            Return kv.Key.ToUpper
        End Function
        
        Public Function [ValueType___Expr6Get]() As String
            ' Differs from __Expr6Get only by calling GetValueTypeValues before evaluating; the
            ' same pairing repeats for every expression below.
            Me.GetValueTypeValues
            Return Me.__Expr6Get
        End Function
        
        Friend Function __Expr8GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() kv.Value, System.Linq.Expressions.Expression(Of System.Func(Of String)))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr8Get() As String
            ' Returns the value of kv as it is, with no case change, unlike the key in __Expr6Get.
            Return kv.Value
        End Function
        
        Public Function [ValueType___Expr8Get]() As String
            Me.GetValueTypeValues
            Return Me.__Expr8Get
        End Function
        
        Friend Function __Expr10GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() Enumerable.First(Of UiElement)(Me.AllLabels, Function(e) e.Get("aaname", False).ToString.ToUpper = Me.FilterLabel), System.Linq.Expressions.Expression(Of System.Func(Of UiPath.Core.[UiElement])))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr10Get() As UiPath.Core.[UiElement]
            ' Only the aaname attribute is upper-cased, and the compare is case-sensitive under
            ' the default binary comparison, so FilterLabel must already be upper case. An aaname
            ' of "Status" becomes "STATUS" and matches only "STATUS". First throws
            ' InvalidOperationException when no label matches.
            Return Enumerable.First(Of UiElement)(Me.AllLabels, Function(e) e.Get("aaname", False).ToString.ToUpper = Me.FilterLabel)
        End Function
        
        Public Function [ValueType___Expr10Get]() As UiPath.Core.[UiElement]
            Me.GetValueTypeValues
            Return Me.__Expr10Get
        End Function
        
        Friend Function __Expr14GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() Me.ParentId.Replace("-label", String.Empty), System.Linq.Expressions.Expression(Of System.Func(Of String)))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr14Get() As String
            ' Removes every occurrence of "-label", not just a trailing one; for example
            ' "country-label" becomes "country".
            Return Me.ParentId.Replace("-label", String.Empty)
        End Function
        
        Public Function [ValueType___Expr14Get]() As String
            Me.GetValueTypeValues
            Return Me.__Expr14Get
        End Function
        
        Friend Function __Expr17GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() String.Format("<webctrl id='{0}' tag='DIV' />", Me.ParentId), System.Linq.Expressions.Expression(Of System.Func(Of String)))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr17Get() As String
            ' Builds a DIV selector from ParentId as it is. A ParentId of "country" gives <webctrl
            ' id='country' tag='DIV' />.
            Return String.Format("<webctrl id='{0}' tag='DIV' />", Me.ParentId)
        End Function
        
        Public Function [ValueType___Expr17Get]() As String
            Me.GetValueTypeValues
            Return Me.__Expr17Get
        End Function
        
        Friend Function __Expr18GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() Me.InputElement, System.Linq.Expressions.Expression(Of System.Func(Of UiPath.Core.[UiElement])))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr18Get() As UiPath.Core.[UiElement]
            Return Me.InputElement
        End Function
        
        Public Function [ValueType___Expr18Get]() As UiPath.Core.[UiElement]
            Me.GetValueTypeValues
            Return Me.__Expr18Get
        End Function
        
        Friend Function __Expr20GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() Enumerable.FirstOrDefault(Of UiElement)(Me.ElementChildren, Function(e) e.Get("tag", False).ToString = "UL"), System.Linq.Expressions.Expression(Of System.Func(Of UiPath.Core.[UiElement])))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr20Get() As UiPath.Core.[UiElement]
            ' Tag compare is exact and case-sensitive against "UL". FirstOrDefault returns Nothing
            ' when no child matches or the collection is empty. A Nothing collection throws
            ' ArgumentNullException.
            Return Enumerable.FirstOrDefault(Of UiElement)(Me.ElementChildren, Function(e) e.Get("tag", False).ToString = "UL")
        End Function
        
        Public Function [ValueType___Expr20Get]() As UiPath.Core.[UiElement]
            Me.GetValueTypeValues
            Return Me.__Expr20Get
        End Function
        
        Friend Function __Expr22GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() Me.ListElement IsNot Nothing, System.Linq.Expressions.Expression(Of System.Func(Of Boolean)))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr22Get() As Boolean
            ' Exact negation of __Expr31Get; both read slot 16 through ListElement.
            Return Me.ListElement IsNot Nothing
        End Function
        
        Public Function [ValueType___Expr22Get]() As Boolean
            Me.GetValueTypeValues
            Return Me.__Expr22Get
        End Function
        
        Friend Function __Expr23GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() Me.ListElement, System.Linq.Expressions.Expression(Of System.Func(Of UiPath.Core.[UiElement])))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr23Get() As UiPath.Core.[UiElement]
            ' Passes the found list element through unchanged; callers get Nothing when
            ' __Expr20Get found no UL child.
            Return Me.ListElement
        End Function
        
        Public Function [ValueType___Expr23Get]() As UiPath.Core.[UiElement]
            Me.GetValueTypeValues
            Return Me.__Expr23Get
        End Function
        
        Friend Function __Expr31GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() (Me.ListElement Is Nothing), System.Linq.Expressions.Expression(Of System.Func(Of Boolean)))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr31Get() As Boolean
            ' True when no UL child was stored, the opposite branch of __Expr22Get.
            Return (Me.ListElement Is Nothing)
        End Function
        
        Public Function [ValueType___Expr31Get]() As Boolean
            Me.GetValueTypeValues
            Return Me.__Expr31Get
        End Function
        
        Friend Function __Expr33GetTree() As System.Linq.Expressions.Expression
            Dim exprTreeVar = CType(Function() String.Format("<webctrl id='{0}-input' tag='INPUT' />", Me.ParentId), System.Linq.Expressions.Expression(Of System.Func(Of String)))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr33Get() As String
            ' Appends "-input" to ParentId inside the id; a ParentId of "country" gives <webctrl
            ' id='country-input' tag='INPUT' />.
            Return String.Format("<webctrl id='{0}-input' tag='INPUT' />", Me.ParentId)
        End Function
        
        Public Function [ValueType___Expr33Get]() As String
            Me.GetValueTypeValues
            Return Me.__Expr33Get
        End Function
        
        ''' <summary>
        ''' When validateLocationCount is True, the last 17 references are taken as this layout.
        ''' With 20 references, offset becomes 3, FilterLabel is checked at index 12 and ListElement
        ''' at index 19. When it is False, the caller's offset is used unchanged.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 17)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 17)
            End If
            ' Recorded before any name check, so it is set even when Validate goes on to return
            ' False.
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.expectedLocationsCount = 17
            ' Type checks use Is on Type objects, so only the exact declared type passes; a
            ' subtype or a different but convertible type fails.
            If ((Not (locationReferences(offset+9).Name = "FilterLabel") OrElse Not (locationReferences(offset+9).Type Is GetType(String)))) Then
                Return false
            End If
            If ((Not (locationReferences(offset+10).Name = "FilterValue") OrElse Not (locationReferences(offset+10).Type Is GetType(String)))) Then
                Return false
            End If
            If ((Not (locationReferences(offset+11).Name = "LabelElement") OrElse Not (locationReferences(offset+11).Type Is GetType(UiPath.Core.[UiElement])))) Then
                Return false
            End If
            If ((Not (locationReferences(offset+12).Name = "ParentId") OrElse Not (locationReferences(offset+12).Type Is GetType(String)))) Then
                Return false
            End If
            If ((Not (locationReferences(offset+13).Name = "InputElement") OrElse Not (locationReferences(offset+13).Type Is GetType(UiPath.Core.[UiElement])))) Then
                Return false
            End If
            If ((Not (locationReferences(offset+14).Name = "InputTag") OrElse Not (locationReferences(offset+14).Type Is GetType(String)))) Then
                Return false
            End If
            If ((Not (locationReferences(offset+15).Name = "ElementChildren") OrElse Not (locationReferences(offset+15).Type Is GetType(System.Collections.Generic.IEnumerable(Of UiPath.Core.[UiElement]))))) Then
                Return false
            End If
            If ((Not (locationReferences(offset+16).Name = "ListElement") OrElse Not (locationReferences(offset+16).Type Is GetType(UiPath.Core.[UiElement])))) Then
                Return false
            End If
            ' Passes False so the parent reuses this offset instead of recomputing it from its own
            ' smaller count; the parent then checks the lower slots of the same window.
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext7_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds one read-write slot, andArgumentResolver at slot 17, on top of the 17 slots of
    ''' TypedDataContext8. The attributes hide the class from property grids and editor completion
    ''' lists.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext9
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Shared by every instance. Validate sets it to 18, and the constructors read it to derive
        ''' the offset; before Validate runs it holds the Integer default of 0.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            ' False is passed to the base so only this most-derived level computes the offset. For
            ' example, 21 locations minus 18 expected gives offset 3, and SetLocationsOffset then
            ' pushes 3 down through every base level.
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext9.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            ' Same offset rule as the LocationReference constructor, applied to a list of runtime
            ' Location objects.
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext9.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            ' Sets no offset, so this level's locationsOffset keeps its default of 0 and slot 17
            ' is read at index 17.
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                ' Reads index 17 plus the offset, one past the last slot of TypedDataContext8's
                ' layout.
                Return CType(MyBase.GetVariableValue((17 + Me.locationsOffset)),UiPath.Core.Activities.IPlaceholderResolver)
            End Get
            Set
                ' Writes back to the same index the getter reads; this is the only setter in this
                ' set of contexts.
                MyBase.SetVariableValue((17 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Same store-then-propagate order as TypedDataContext8_ForReadOnly, so all levels share
        ''' one offset.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 18)) Then
                Return false
            End If
            If validateLocationCount Then
                ' With 18 references the offset is 0; with 25 it is 7, and andArgumentResolver is
                ' then expected at index 24.
                offset = (locationReferences.Count - 18)
            End If
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext9.expectedLocationsCount = 18
            ' Only the slot this level adds is checked here; slots 0 to 16 are left to
            ' TypedDataContext8.Validate with the same offset.
            If ((Not (locationReferences(offset+17).Name = "andArgumentResolver") OrElse Not (locationReferences(offset+17).Type Is GetType(UiPath.Core.Activities.IPlaceholderResolver)))) Then
                Return false
            End If
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of TypedDataContext9, with the same 18-slot layout; it also carries
    ''' the LabelElement expression.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext9_ForReadOnly
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Separate from TypedDataContext9's counter; each class's Validate sets only its own.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            ' Same offset derivation as TypedDataContext9, with this class's own
            ' expectedLocationsCount.
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext9_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext9_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected ReadOnly Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                ' Getter only, so expressions in this context can read the resolver but not assign
                ' it.
                Return CType(MyBase.GetVariableValue((17 + Me.locationsOffset)),UiPath.Core.Activities.IPlaceholderResolver)
            End Get
        End Property
        
        ''' <summary>
        ''' Same direct forwarding as the other cache helpers, repeated because Shared members are
        ''' declared per class.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Keeps this level and the TypedDataContext8_ForReadOnly chain on one offset.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr13GetTree() As System.Linq.Expressions.Expression
            ' Reads LabelElement, which the parent's Validate places at slot 11 as a UiElement.
            Dim exprTreeVar = CType(Function() Me.LabelElement, System.Linq.Expressions.Expression(Of System.Func(Of UiPath.Core.[UiElement])))
            Return Me.RewriteExpressionTree(exprTreeVar)
        End Function
        
        <System.Diagnostics.DebuggerHidden>  _
        Public Function __Expr13Get() As UiPath.Core.[UiElement]
            ' Returns the stored label element unchanged; the value is Nothing if nothing has been
            ' assigned to that variable.
            Return Me.LabelElement
        End Function
        
        Public Function [ValueType___Expr13Get]() As UiPath.Core.[UiElement]
            ' Evaluates after GetValueTypeValues, like the other ValueType_ getters.
            Me.GetValueTypeValues
            Return Me.__Expr13Get
        End Function
        
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 18)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 18)
            End If
            ' Records 18 before the name check, in the same order as TypedDataContext9.Validate.
            GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext9_ForReadOnly.expectedLocationsCount = 18
            If ((Not (locationReferences(offset+17).Name = "andArgumentResolver") OrElse Not (locationReferences(offset+17).Type Is GetType(UiPath.Core.Activities.IPlaceholderResolver)))) Then
                Return false
            End If
            ' Chains to the read-only parent, so both the names and the read-only access match the
            ' TypedDataContext8_ForReadOnly layout.
            Return GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Partial Private Class GetCandidatesWIthFilter_Expressions_TypedDataContext10
        Inherits GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8
        
        'Offset that is added to each location index
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Shared like the other counters; the constructors below subtract it from the location
        ''' count.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            ' Derives from TypedDataContext8 directly rather than from TypedDataContext9, so its
            ' layout has no andArgumentResolver slot. The offset is still computed only at this
            ' most-derived level.
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext10.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            ' Offset equals the number of runtime locations minus this class's
            ' expectedLocationsCount, then passes down the chain.
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext10.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            ' Like the other reference-only constructors, it leaves this level's offset at its
            ' default.
            MyBase.New(locationReferences)
        End Sub
    End Class
End Class
