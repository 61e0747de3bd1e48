' Evaluates the workflow's expressions by numeric id for the Windows Workflow Foundation runtime,
' through ICompiledExpressionRoot.InvokeExpression. The single method first resolves the root
' activity's data-context activities once. Then, for the requested id, it fetches a cache array of
' compiled data contexts tied to the current activity context and fills that id's slot with a new
' typed data context if the slot is still empty. It then asks that context for the expression. Ids
' served by a ForReadOnly class return the computed value itself. The other ids return a location
' built from a getter and setter pair, so the runtime can also write through it. Many ids share a
' slot, so the data context created by the first of them in an activity context is reused by the
' rest.
Option Strict Off
Option Explicit On
Option Infer Off

Imports System
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Validation
Imports System.Activities.XamlIntegration
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Net.Mail
Imports UiPath.Core
Imports UiPath.Core.Activities

Partial Public Class GetCandidatesWIthFilter_Expressions
	Implements System.Activities.XamlIntegration.ICompiledExpressionRoot
	
	''' <summary>
	''' The runtime calls this with the id of one expression, the location references visible to it
	''' and the context it runs in. The id picks one branch below, and the result comes back as
	''' Object, either a plain value or a location, depending on the branch. The two browsability
	''' attributes keep the member out of IntelliSense and designer property grids without changing
	''' how it runs.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
	<EditorBrowsable(EditorBrowsableState.Never)>  _
	<Browsable(false)>  _
	Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext) As Object Implements Global.System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
		' Runs on the first call to this instance and is skipped afterwards, so the walk over
		' Me.rootActivity is not repeated for every expression. Every branch passes
		' Me.dataContextActivities as the first argument to its cache helper, which is why this
		' step must come before the id dispatch.
		If (Me.dataContextActivities Is Nothing) Then
			'retrieving the reference to this activity's variables and arguments to re-map their references at run time via the LocationReferenceEnvironment
			Me.dataContextActivities = GetCandidatesWIthFilter_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(Me.rootActivity, Me.forImplementation)
		End If
		
' The ids are tested in sequence, so id 0 is matched by the first comparison and id 53 only after
' 54 comparisons. A new id needs its own ElseIf before the final Else.
If (expressionId = 0) Then
' Every branch passes 24, which equals the number of distinct slots used below, indices 0 to 23.
' Keep the two in step when adding a slot. Slot 0 belongs to TypedDataContext0_ForReadOnly, and no
' other id reads it.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext0_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
' An empty slot means no expression of this data-context class has been evaluated yet in this
' activity context. The check lets later ids that map to the same slot reuse the instance instead
' of building a new one on each evaluation.
If (cc(0) Is Nothing) Then
	' The new context is built from this call's locations and activityContext. Because it then
	' stays in the slot, later calls that find the slot filled do not hand their own locations
	' list to any constructor.
	cc(0) = New GetCandidatesWIthFilter_Expressions_TypedDataContext0_ForReadOnly(locations, activityContext, True)
End If
' Read-only branches call the getter immediately and return its result, boxed into Object when the
' expression yields a value type. No setter is involved, so this hands back a value rather than
' something that can be written to.
Return CType(cc(0),GetCandidatesWIthFilter_Expressions_TypedDataContext0_ForReadOnly).ValueType___Expr0Get()
ElseIf (expressionId = 1) Then
' Ids 1, 2, 49 and 53 all land in slot 1 with TypedDataContext2_ForReadOnly, so whichever runs
' first in an activity context creates the instance the others read through. The writable
' TypedDataContext2, used by ids 3 and 50, is kept apart in slot 2.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
' A slot must hold one class only, because the CType below casts its content to
' TypedDataContext2_ForReadOnly. Storing a different class there would make that cast throw
' InvalidCastException.
If (cc(1) Is Nothing) Then
	cc(1) = New GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
End If
' Worked case: if id 2 is evaluated before id 1 in the same activity context, id 2 creates slot 1,
' and this branch finds it filled, so only the Expr1 getter runs here.
Return CType(cc(1),GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr1Get()
ElseIf (expressionId = 2) Then
' Same class and slot as id 1; the two branches differ only in calling Expr2Get instead of
' Expr1Get.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(1) Is Nothing) Then
	cc(1) = New GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(1),GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr2Get()
ElseIf (expressionId = 3) Then
' Writable counterpart of the slot-1 group. TypedDataContext2 sits in slot 2, shared with id 50,
' separate from read-only slot 1 even though the class numbers match.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(2) Is Nothing) Then
	cc(2) = New GetCandidatesWIthFilter_Expressions_TypedDataContext2(locations, activityContext, True)
End If
' GetLocation receives the Expr3 getter and setter plus the id, root activity and context, and
' returns a location typed as String whose reads and writes go through that pair. The runtime gets
' it boxed as Object from this method.
Return CType(cc(2),GetCandidatesWIthFilter_Expressions_TypedDataContext2).GetLocation(Of String)(AddressOf CType(cc(2),GetCandidatesWIthFilter_Expressions_TypedDataContext2).ValueType___Expr3Get, AddressOf CType(cc(2),GetCandidatesWIthFilter_Expressions_TypedDataContext2).ValueType___Expr3Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 4) Then
' Slot 3 holds TypedDataContext4 and serves ids 4, 37, 38 and 47, with locations typed as a
' sequence of UiElement, Boolean, Boolean and DataTable. Its read-only twin,
' TypedDataContext4_ForReadOnly, is stored in slot 16, not next to it.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(3) Is Nothing) Then
	cc(3) = New GetCandidatesWIthFilter_Expressions_TypedDataContext4(locations, activityContext, True)
End If
' The type argument sets the location's type to a sequence of UiElement, matching the Expr4
' accessors passed alongside it.
Return CType(cc(3),GetCandidatesWIthFilter_Expressions_TypedDataContext4).GetLocation(Of Global.System.Collections.Generic.IEnumerable(Of Global.UiPath.Core.UiElement))(AddressOf CType(cc(3),GetCandidatesWIthFilter_Expressions_TypedDataContext4).ValueType___Expr4Get, AddressOf CType(cc(3),GetCandidatesWIthFilter_Expressions_TypedDataContext4).ValueType___Expr4Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 5) Then
' Slot 4 is used by id 5 only, through TypedDataContext6_ForReadOnly.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext6_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(4) Is Nothing) Then
	cc(4) = New GetCandidatesWIthFilter_Expressions_TypedDataContext6_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(4),GetCandidatesWIthFilter_Expressions_TypedDataContext6_ForReadOnly).ValueType___Expr5Get()
ElseIf (expressionId = 6) Then
' Slot 5 is the busiest read-only slot. TypedDataContext8_ForReadOnly serves ids 6, 8, 10, 14, 17,
' 18, 20, 22, 23, 31 and 33, eleven in all, through one shared instance per activity context.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(5) Is Nothing) Then
	cc(5) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(5),GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly).ValueType___Expr6Get()
ElseIf (expressionId = 7) Then
' Slot 6 holds the writable TypedDataContext8 for ids 7, 9, 11, 15, 16, 19, 21 and 32. It is
' separate from slot 5, so reads through the read-only ids and locations from these ids come from
' two different instances.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(6) Is Nothing) Then
	cc(6) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8(locations, activityContext, True)
End If
' A String location over the Expr7 accessors. Ids 9 and 15 build String locations from the same
' slot-6 instance, while ids 11, 16, 21 and 32 build UiElement ones.
Return CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).GetLocation(Of String)(AddressOf CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).ValueType___Expr7Get, AddressOf CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).ValueType___Expr7Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 8) Then
' Id 8 reaches slot 5 through the same helper call as id 6. If id 6 ran first in this context, the
' check below finds the slot filled and no constructor runs.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(5) Is Nothing) Then
	cc(5) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(5),GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly).ValueType___Expr8Get()
ElseIf (expressionId = 9) Then
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(6) Is Nothing) Then
	cc(6) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8(locations, activityContext, True)
End If
' A second String location from slot 6, built from the Expr9 accessors on the same data-context
' instance as id 7.
Return CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).GetLocation(Of String)(AddressOf CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).ValueType___Expr9Get, AddressOf CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).ValueType___Expr9Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 10) Then
' Read-only id 10, again through the shared slot-5 instance.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(5) Is Nothing) Then
	cc(5) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(5),GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly).ValueType___Expr10Get()
ElseIf (expressionId = 11) Then
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(6) Is Nothing) Then
	cc(6) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8(locations, activityContext, True)
End If
' Here the location type is UiElement rather than String, so the one slot-6 instance hands out
' locations of different types depending on the id.
Return CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).GetLocation(Of Global.UiPath.Core.UiElement)(AddressOf CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).ValueType___Expr11Get, AddressOf CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).ValueType___Expr11Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 12) Then
' Slot 7 is used by id 12 only, through TypedDataContext10, the only class with that number in
' this method.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext10.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(7) Is Nothing) Then
	cc(7) = New GetCandidatesWIthFilter_Expressions_TypedDataContext10(locations, activityContext, True)
End If
' A String location built from the Expr12 getter and setter.
Return CType(cc(7),GetCandidatesWIthFilter_Expressions_TypedDataContext10).GetLocation(Of String)(AddressOf CType(cc(7),GetCandidatesWIthFilter_Expressions_TypedDataContext10).ValueType___Expr12Get, AddressOf CType(cc(7),GetCandidatesWIthFilter_Expressions_TypedDataContext10).ValueType___Expr12Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 13) Then
' Slot 8 belongs to id 13 alone, through TypedDataContext9_ForReadOnly. Slot indices rise in the
' order each class first appears by id, not by the number in the class name, which is why class 9
' gets a later slot than class 10.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext9_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(8) Is Nothing) Then
	cc(8) = New GetCandidatesWIthFilter_Expressions_TypedDataContext9_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(8),GetCandidatesWIthFilter_Expressions_TypedDataContext9_ForReadOnly).ValueType___Expr13Get()
ElseIf (expressionId = 14) Then
' Read-only id 14 through slot 5.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(5) Is Nothing) Then
	cc(5) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(5),GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly).ValueType___Expr14Get()
ElseIf (expressionId = 15) Then
' Id 15 reuses slot 6 for a String location built from the Expr15 accessors.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(6) Is Nothing) Then
	cc(6) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8(locations, activityContext, True)
End If
Return CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).GetLocation(Of String)(AddressOf CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).ValueType___Expr15Get, AddressOf CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).ValueType___Expr15Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 16) Then
' Id 16 reuses slot 6 for a UiElement location.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(6) Is Nothing) Then
	cc(6) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8(locations, activityContext, True)
End If
Return CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).GetLocation(Of Global.UiPath.Core.UiElement)(AddressOf CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).ValueType___Expr16Get, AddressOf CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).ValueType___Expr16Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 17) Then
' Ids 17 and 18 both read through slot 5, one after the other in id order.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(5) Is Nothing) Then
	cc(5) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(5),GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly).ValueType___Expr17Get()
ElseIf (expressionId = 18) Then
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(5) Is Nothing) Then
	cc(5) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(5),GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly).ValueType___Expr18Get()
ElseIf (expressionId = 19) Then
' Among the slot-6 ids, only id 19 yields a location typed as a sequence of UiElement rather than
' a String or a single UiElement.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(6) Is Nothing) Then
	cc(6) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8(locations, activityContext, True)
End If
Return CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).GetLocation(Of Global.System.Collections.Generic.IEnumerable(Of Global.UiPath.Core.UiElement))(AddressOf CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).ValueType___Expr19Get, AddressOf CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).ValueType___Expr19Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 20) Then
' Read-only id 20 through slot 5.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(5) Is Nothing) Then
	cc(5) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(5),GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly).ValueType___Expr20Get()
ElseIf (expressionId = 21) Then
' Id 21 reuses slot 6 for another UiElement location.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(6) Is Nothing) Then
	cc(6) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8(locations, activityContext, True)
End If
Return CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).GetLocation(Of Global.UiPath.Core.UiElement)(AddressOf CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).ValueType___Expr21Get, AddressOf CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).ValueType___Expr21Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 22) Then
' Ids 22 and 23 read through slot 5 as well.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(5) Is Nothing) Then
	cc(5) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(5),GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly).ValueType___Expr22Get()
ElseIf (expressionId = 23) Then
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(5) Is Nothing) Then
	cc(5) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(5),GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly).ValueType___Expr23Get()
ElseIf (expressionId = 24) Then
' Slot 9 holds the writable TypedDataContext12 for id 24 only. Its read-only twin goes to slot 10,
' serving ids 25, 28 and 30.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext12.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(9) Is Nothing) Then
	cc(9) = New GetCandidatesWIthFilter_Expressions_TypedDataContext12(locations, activityContext, True)
End If
' A UiElement location built from the Expr24 accessors.
Return CType(cc(9),GetCandidatesWIthFilter_Expressions_TypedDataContext12).GetLocation(Of Global.UiPath.Core.UiElement)(AddressOf CType(cc(9),GetCandidatesWIthFilter_Expressions_TypedDataContext12).ValueType___Expr24Get, AddressOf CType(cc(9),GetCandidatesWIthFilter_Expressions_TypedDataContext12).ValueType___Expr24Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 25) Then
' First use of slot 10; ids 28 and 30 later read through the same TypedDataContext12_ForReadOnly
' instance.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(10) Is Nothing) Then
	cc(10) = New GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(10),GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly).ValueType___Expr25Get()
ElseIf (expressionId = 26) Then
' Slot 11 is used by id 26 only, through TypedDataContext14, which yields a String location.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext14.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(11) Is Nothing) Then
	cc(11) = New GetCandidatesWIthFilter_Expressions_TypedDataContext14(locations, activityContext, True)
End If
Return CType(cc(11),GetCandidatesWIthFilter_Expressions_TypedDataContext14).GetLocation(Of String)(AddressOf CType(cc(11),GetCandidatesWIthFilter_Expressions_TypedDataContext14).ValueType___Expr26Get, AddressOf CType(cc(11),GetCandidatesWIthFilter_Expressions_TypedDataContext14).ValueType___Expr26Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 27) Then
' Slot 12 is used by id 27 only, through TypedDataContext13_ForReadOnly.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext13_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(12) Is Nothing) Then
	cc(12) = New GetCandidatesWIthFilter_Expressions_TypedDataContext13_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(12),GetCandidatesWIthFilter_Expressions_TypedDataContext13_ForReadOnly).ValueType___Expr27Get()
ElseIf (expressionId = 28) Then
' Id 28 returns to slot 10; if id 25 ran first in this context, the instance already exists.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(10) Is Nothing) Then
	cc(10) = New GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(10),GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly).ValueType___Expr28Get()
ElseIf (expressionId = 29) Then
' Slot 13 is used by id 29 only, through TypedDataContext15_ForReadOnly.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext15_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(13) Is Nothing) Then
	cc(13) = New GetCandidatesWIthFilter_Expressions_TypedDataContext15_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(13),GetCandidatesWIthFilter_Expressions_TypedDataContext15_ForReadOnly).ValueType___Expr29Get()
ElseIf (expressionId = 30) Then
' Id 30 is the third and last id reading through slot 10.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(10) Is Nothing) Then
	cc(10) = New GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(10),GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly).ValueType___Expr30Get()
ElseIf (expressionId = 31) Then
' Read-only id 31 through slot 5.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(5) Is Nothing) Then
	cc(5) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(5),GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly).ValueType___Expr31Get()
ElseIf (expressionId = 32) Then
' Id 32 is the last slot-6 id and yields a UiElement location.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(6) Is Nothing) Then
	cc(6) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8(locations, activityContext, True)
End If
Return CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).GetLocation(Of Global.UiPath.Core.UiElement)(AddressOf CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).ValueType___Expr32Get, AddressOf CType(cc(6),GetCandidatesWIthFilter_Expressions_TypedDataContext8).ValueType___Expr32Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 33) Then
' Id 33 is the last of the eleven ids that read through slot 5.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(5) Is Nothing) Then
	cc(5) = New GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(5),GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly).ValueType___Expr33Get()
ElseIf (expressionId = 34) Then
' Slot 14 goes to TypedDataContext17_ForReadOnly for id 34. Class 16 then takes slot 15 because
' its first id, 35, comes later.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext17_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(14) Is Nothing) Then
	cc(14) = New GetCandidatesWIthFilter_Expressions_TypedDataContext17_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(14),GetCandidatesWIthFilter_Expressions_TypedDataContext17_ForReadOnly).ValueType___Expr34Get()
ElseIf (expressionId = 35) Then
' Slot 15 is used by id 35 only.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext16_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(15) Is Nothing) Then
	cc(15) = New GetCandidatesWIthFilter_Expressions_TypedDataContext16_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(15),GetCandidatesWIthFilter_Expressions_TypedDataContext16_ForReadOnly).ValueType___Expr35Get()
ElseIf (expressionId = 36) Then
' Slot 16 holds TypedDataContext4_ForReadOnly for ids 36, 39 and 48, while the writable
' TypedDataContext4 stays in slot 3.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(16) Is Nothing) Then
	cc(16) = New GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(16),GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr36Get()
ElseIf (expressionId = 37) Then
' Id 37 reuses slot 3, this time for a location typed as Boolean.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(3) Is Nothing) Then
	cc(3) = New GetCandidatesWIthFilter_Expressions_TypedDataContext4(locations, activityContext, True)
End If
Return CType(cc(3),GetCandidatesWIthFilter_Expressions_TypedDataContext4).GetLocation(Of Boolean)(AddressOf CType(cc(3),GetCandidatesWIthFilter_Expressions_TypedDataContext4).ValueType___Expr37Get, AddressOf CType(cc(3),GetCandidatesWIthFilter_Expressions_TypedDataContext4).ValueType___Expr37Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 38) Then
' Id 38 takes a second Boolean location from the same slot-3 instance, built from the Expr38
' accessors.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(3) Is Nothing) Then
	cc(3) = New GetCandidatesWIthFilter_Expressions_TypedDataContext4(locations, activityContext, True)
End If
Return CType(cc(3),GetCandidatesWIthFilter_Expressions_TypedDataContext4).GetLocation(Of Boolean)(AddressOf CType(cc(3),GetCandidatesWIthFilter_Expressions_TypedDataContext4).ValueType___Expr38Get, AddressOf CType(cc(3),GetCandidatesWIthFilter_Expressions_TypedDataContext4).ValueType___Expr38Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 39) Then
' Read-only id 39 through slot 16.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(16) Is Nothing) Then
	cc(16) = New GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(16),GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr39Get()
ElseIf (expressionId = 40) Then
' Slot 17 holds TypedDataContext18_ForReadOnly, shared by ids 40 and 41.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(17) Is Nothing) Then
	cc(17) = New GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(17),GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly).ValueType___Expr40Get()
ElseIf (expressionId = 41) Then
' If id 40 ran first in this context, this branch reuses its slot-17 instance.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(17) Is Nothing) Then
	cc(17) = New GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(17),GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly).ValueType___Expr41Get()
ElseIf (expressionId = 42) Then
' Slot 18 holds the writable TypedDataContext18 for ids 42 and 43, with a Boolean and a DataTable
' location respectively.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext18.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(18) Is Nothing) Then
	cc(18) = New GetCandidatesWIthFilter_Expressions_TypedDataContext18(locations, activityContext, True)
End If
Return CType(cc(18),GetCandidatesWIthFilter_Expressions_TypedDataContext18).GetLocation(Of Boolean)(AddressOf CType(cc(18),GetCandidatesWIthFilter_Expressions_TypedDataContext18).ValueType___Expr42Get, AddressOf CType(cc(18),GetCandidatesWIthFilter_Expressions_TypedDataContext18).ValueType___Expr42Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 43) Then
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext18.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(18) Is Nothing) Then
	cc(18) = New GetCandidatesWIthFilter_Expressions_TypedDataContext18(locations, activityContext, True)
End If
' A location typed as DataTable. Reads and writes through it pass the table reference to and from
' the Expr43 accessors.
Return CType(cc(18),GetCandidatesWIthFilter_Expressions_TypedDataContext18).GetLocation(Of Global.System.Data.DataTable)(AddressOf CType(cc(18),GetCandidatesWIthFilter_Expressions_TypedDataContext18).ValueType___Expr43Get, AddressOf CType(cc(18),GetCandidatesWIthFilter_Expressions_TypedDataContext18).ValueType___Expr43Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 44) Then
' Slot 19 is used by id 44 only, through TypedDataContext21_ForReadOnly.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext21_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(19) Is Nothing) Then
	cc(19) = New GetCandidatesWIthFilter_Expressions_TypedDataContext21_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(19),GetCandidatesWIthFilter_Expressions_TypedDataContext21_ForReadOnly).ValueType___Expr44Get()
ElseIf (expressionId = 45) Then
' Slot 20 holds TypedDataContext22_ForReadOnly for id 45, and its writable twin follows in slot
' 21.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext22_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(20) Is Nothing) Then
	cc(20) = New GetCandidatesWIthFilter_Expressions_TypedDataContext22_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(20),GetCandidatesWIthFilter_Expressions_TypedDataContext22_ForReadOnly).ValueType___Expr45Get()
ElseIf (expressionId = 46) Then
' Slot 21 is used by id 46 only.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext22.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(21) Is Nothing) Then
	cc(21) = New GetCandidatesWIthFilter_Expressions_TypedDataContext22(locations, activityContext, True)
End If
' The location is typed as Object, so it accepts a value of any type and passes it to the Expr46
' setter.
Return CType(cc(21),GetCandidatesWIthFilter_Expressions_TypedDataContext22).GetLocation(Of Object)(AddressOf CType(cc(21),GetCandidatesWIthFilter_Expressions_TypedDataContext22).ValueType___Expr46Get, AddressOf CType(cc(21),GetCandidatesWIthFilter_Expressions_TypedDataContext22).ValueType___Expr46Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 47) Then
' Id 47 is the fourth and last id on slot 3, yielding a DataTable location.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(3) Is Nothing) Then
	cc(3) = New GetCandidatesWIthFilter_Expressions_TypedDataContext4(locations, activityContext, True)
End If
Return CType(cc(3),GetCandidatesWIthFilter_Expressions_TypedDataContext4).GetLocation(Of Global.System.Data.DataTable)(AddressOf CType(cc(3),GetCandidatesWIthFilter_Expressions_TypedDataContext4).ValueType___Expr47Get, AddressOf CType(cc(3),GetCandidatesWIthFilter_Expressions_TypedDataContext4).ValueType___Expr47Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 48) Then
' Read-only id 48 is the last id on slot 16.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(16) Is Nothing) Then
	cc(16) = New GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(16),GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr48Get()
ElseIf (expressionId = 49) Then
' Id 49 reads through slot 1, reusing the instance if id 1, 2 or 53 already created it.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(1) Is Nothing) Then
	cc(1) = New GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(1),GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr49Get()
ElseIf (expressionId = 50) Then
' Id 50 reuses slot 2 for a String location built from the Expr50 accessors.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(2) Is Nothing) Then
	cc(2) = New GetCandidatesWIthFilter_Expressions_TypedDataContext2(locations, activityContext, True)
End If
Return CType(cc(2),GetCandidatesWIthFilter_Expressions_TypedDataContext2).GetLocation(Of String)(AddressOf CType(cc(2),GetCandidatesWIthFilter_Expressions_TypedDataContext2).ValueType___Expr50Get, AddressOf CType(cc(2),GetCandidatesWIthFilter_Expressions_TypedDataContext2).ValueType___Expr50Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 51) Then
' Slot 22 is used by id 51 only, through TypedDataContext23_ForReadOnly.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext23_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(22) Is Nothing) Then
	cc(22) = New GetCandidatesWIthFilter_Expressions_TypedDataContext23_ForReadOnly(locations, activityContext, True)
End If
Return CType(cc(22),GetCandidatesWIthFilter_Expressions_TypedDataContext23_ForReadOnly).ValueType___Expr51Get()
ElseIf (expressionId = 52) Then
' Slot 23, used by id 52, is the highest index in the cache, one below the 24 passed to the
' helper.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext23.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(23) Is Nothing) Then
	cc(23) = New GetCandidatesWIthFilter_Expressions_TypedDataContext23(locations, activityContext, True)
End If
' A String location built from the Expr52 getter and setter.
Return CType(cc(23),GetCandidatesWIthFilter_Expressions_TypedDataContext23).GetLocation(Of String)(AddressOf CType(cc(23),GetCandidatesWIthFilter_Expressions_TypedDataContext23).ValueType___Expr52Get, AddressOf CType(cc(23),GetCandidatesWIthFilter_Expressions_TypedDataContext23).ValueType___Expr52Set, expressionId, Me.rootActivity, activityContext)
ElseIf (expressionId = 53) Then
' Id 53, the wrapper flag, shares slot 1 with ids 1, 2 and 49.
Dim cc As Global.System.Activities.XamlIntegration.CompiledDataContext() = GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 24)
If (cc(1) Is Nothing) Then
	cc(1) = New GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
End If
' Like the other slot-1 ids, this reads through the instance built with the locations of whichever
' slot-1 id ran first in the activity context.
Return CType(cc(1),GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr53Get()
Else
' Any id outside 0 to 53 returns Nothing rather than raising an error. A caller holding an id with
' no branch gets an empty result, and if that result is used as a Location, the failure appears
' later.
Return Nothing
End If
	End Function
End Class
