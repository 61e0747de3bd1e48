Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Statements
Imports System.Activities.Validation
Imports System.Activities.XamlIntegration
Imports System.IO
Imports System.Linq.Expressions
Imports System.Reflection
Imports System.Windows.Markup

Namespace Namespace_3f14
''' <summary>
''' Serves compiled expressions for one workflow root. CanExecuteExpression maps an expression text,
''' a reference flag and a location layout to a numeric id. GetRequiredLocations names the variables
''' that id touches, and the two InvokeExpression overloads and GetExpressionTreeForExpression act
''' on that same id. These methods dispatch separately, so an id must name the same context class
''' and expression member in each of them. The private nested classes form two parallel chains,
''' writable and ForReadOnly, and each level adds a fixed range of slot indices counted back from
''' the end of the location list.
''' </summary>
Public Class SaveCandidateInfo_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot

    ''' <summary>
    ''' This is the activity whose compiled expressions this object serves. It is passed to every
    ''' cache lookup and Location.
    ''' </summary>
    Private rootActivity As Activity
    ''' <summary>
    ''' This starts as Nothing and is filled on the first InvokeExpression call that has an
    ''' ActivityContext.
    ''' </summary>
    Private dataContextActivities As Object
    ''' <summary>
    ''' This is always True and is passed to every lookup, so expressions are resolved against the
    ''' implementation side of the root.
    ''' </summary>
    Private forImplementation As Boolean = True

    ''' <summary>
    ''' A missing root is rejected here, because every later lookup depends on it.
    ''' </summary>
    Public Sub New(ByVal rootActivity As Activity)
        If (rootActivity Is Nothing) Then
            Throw New ArgumentNullException("rootActivity")
        End If
        ' Nothing in the class reassigns this field after construction. The activity given here is
        ' the one GetDataContextActivitiesHelper resolves against on the first evaluation, and it
        ' is the one every later cache lookup and every GetLocation call for a reference
        ' expression receives.
        Me.rootActivity = rootActivity
    End Sub

    ''' <summary>
    ''' The three attributes on this and the other interface members hide them from property grids
    ''' and editor completion lists. They have no effect on how any expression is matched or
    ''' evaluated.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
     System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Public Function GetLanguage() As String Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetLanguage
        ' This must agree with the language the expression texts in CanExecuteExpression are
        ' written in.
        Return "VB"
    End Function

    ''' <summary>
    ''' Each recognised id runs the same three steps. It fetches the cache array for the current
    ''' scope, builds the context object for that id's slot if the slot is empty, and then either
    ''' evaluates a value expression or wraps a reference expression's getter and setter in a
    ''' Location. The class chosen for an id must be the class whose Validate matched that id in
    ''' CanExecuteExpression, because the constructor reads the expected count that this Validate
    ''' stored in a shared field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
            System.ComponentModel.BrowsableAttribute(False), _
            System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Public Function InvokeExpression(ByVal expressionId As Int32, ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Activities.ActivityContext) As Object Implements Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression

        ' The data-context activities are resolved once per instance and reused for every later
        ' expression id. The root passed to the constructor therefore fixes them for the lifetime
        ' of this object.
        If (Me.dataContextActivities Is Nothing) Then
            ' Every GetDataContextActivitiesHelper in this class forwards to the same
            ' CompiledDataContext static method, so naming the level-0 ForReadOnly class here
            ' gives the same result that any other level would. The returned Object is treated as
            ' opaque and is passed back only into the cache lookups below.
            Me.dataContextActivities = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(Me.rootActivity, Me.forImplementation)
        End If
        ' The ids are tested in separate If blocks rather than a Select Case. Each block stands
        ' alone, so their order does not change which branch runs for a given id; it only changes
        ' how many comparisons run before the match, for example 30 tests in all for id 29.
        If (expressionId = 0) Then
            ' Slot ownership in the cached array: 0 TypedDataContext2_ForReadOnly, 1
            ' TypedDataContext2, 2 TypedDataContext4_ForReadOnly, 3 TypedDataContext4, 4
            ' TypedDataContext6, 5 TypedDataContext9. Every call passes 6 because slots 0 to 5 are
            ' used. Putting a different context type into a slot makes the CType below throw
            ' InvalidCastException, and a new context type needs a new slot and a larger count.
            Dim dataContextArray As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            ' A slot is filled once. Later calls that receive the same array reuse the context
            ' already there instead of building a new one.
            If (dataContextArray(0) Is Nothing) Then
                ' Passing True makes this constructor compute the offset as locations.Count minus
                ' the expected count of TypedDataContext2_ForReadOnly, which is 4. With 6
                ' references the offset is 2, so out_ValidationErrors is read at index 2 and
                ' ____currentDirectory____ at index 5. The object then stays in slot 0, and later
                ' calls that find the slot filled ignore their own locations list entirely.
                dataContextArray(0) = New SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            ' Expression 0 is the constant True, but ValueType___Expr0Get first refreshes the
            ' Boolean copies from slots 1 and 2. An offset that points past the end of the list
            ' therefore fails here, even though the result reads no variable.
            Return CType(dataContextArray(0), SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr0Get()
        End If
        If (expressionId = 1) Then
            ' Ids 0, 1, 2, 27 and 28 all share slot 0. Whichever of them is evaluated first in a
            ' scope creates the object that the others reuse, and the offset is fixed at that
            ' moment from that first call's list.
            Dim dataContextArray1 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray1(0) Is Nothing) Then
                dataContextArray1(0) = New SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            ' The process directory is read on each call. Nothing about it is kept in the context
            ' object between evaluations, so a change made by ids 3 or 29 is seen by the next
            ' evaluation of id 1.
            Return CType(dataContextArray1(0), SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr1Get()
        End If
        If (expressionId = 2) Then
            Dim dataContextArray2 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray2(0) Is Nothing) Then
                dataContextArray2(0) = New SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            ' Type.GetType and the FileInfo lookup run again on every evaluation of id 2, because
            ' the path is computed inside __Expr2Get and is not stored in any field.
            Return CType(dataContextArray2(0), SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr2Get()
        End If
        If (expressionId = 3) Then
            ' Id 3 is the assignable form of the text used by id 1, so it needs the writable
            ' TypedDataContext2 in its own slot 1. The read-only object in slot 0 has no setter to
            ' offer, and putting a writable object there would fail the CType for ids 0, 1, 2, 27
            ' and 28.
            Dim dataContextArray3 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray3(1) Is Nothing) Then
                dataContextArray3(1) = New SaveCandidateInfo_Expressions_TypedDataContext2(locations, activityContext, True)
            End If
            ' Both delegates are bound to this cached object. The returned Location therefore
            ' keeps using it, with its offset fixed at construction, for as long as the caller
            ' holds the Location.
            Dim compiledDataContext As SaveCandidateInfo_Expressions_TypedDataContext2 = CType(dataContextArray3(1), SaveCandidateInfo_Expressions_TypedDataContext2)
            ' Reference expressions return a Location built from the getter and setter pair, so
            ' the caller can both read and assign. Value expressions above return the evaluated
            ' result directly.
            Return compiledDataContext.GetLocation(Of String)(AddressOf compiledDataContext.ValueType___Expr3Get, AddressOf compiledDataContext.ValueType___Expr3Set, expressionId, Me.rootActivity, activityContext)
        End If
        If (expressionId = 4) Then
            ' Slot 2 holds one TypedDataContext4_ForReadOnly that serves thirteen value
            ' expressions: ids 4, 5, 7, 8, 10, 12, 13, 16, 18, 20, 22, 25 and 26. Its offset is
            ' locations.Count minus 9. With 9 references the offset is 0 and TryCount is read from
            ' index 7; with 12 references it is 3 and TryCount comes from index 10.
            Dim dataContextArray4 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray4(2) Is Nothing) Then
                dataContextArray4(2) = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
            End If
            ' string.Empty reads no variable, yet ValueType___Expr4Get still refreshes slots 6, 7,
            ' 8, 1 and 2 before returning it. The nine-slot layout therefore has to be present and
            ' correctly offset for this id too.
            Return CType(dataContextArray4(2), SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr4Get()
        End If
        If (expressionId = 5) Then
            Dim dataContextArray5 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray5(2) Is Nothing) Then
                dataContextArray5(2) = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
            End If
            ' Ids 5 and 7 both return the Boolean copied from slot 6 at the start of the call,
            ' from the same shared object, so two evaluations at the same moment give the same
            ' value.
            Return CType(dataContextArray5(2), SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr5Get()
        End If
        If (expressionId = 6) Then
            ' Slot 3 holds the writable TypedDataContext4 that serves the reference ids 6, 11, 14,
            ' 15, 19, 21, 23 and 24. Keeping it apart from the read-only object in slot 2 lets
            ' value and reference expressions over the same nine variables sit in one cache array
            ' without either id casting the other's object.
            Dim dataContextArray6 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray6(3) Is Nothing) Then
                dataContextArray6(3) = New SaveCandidateInfo_Expressions_TypedDataContext4(locations, activityContext, True)
            End If
            Dim expressionTypedDataContext3 As SaveCandidateInfo_Expressions_TypedDataContext4 = CType(dataContextArray6(3), SaveCandidateInfo_Expressions_TypedDataContext4)
            ' Reads through this Location call ValueType___Expr6Get and writes call
            ' ValueType___Expr6Set. A write therefore stores the new flag in slot 6 and also
            ' rewrites slots 7, 8, 1 and 2 with the values refreshed just before, so the other
            ' Boolean and Int32 variables keep their current contents.
            Return expressionTypedDataContext3.GetLocation(Of System.Boolean)(AddressOf expressionTypedDataContext3.ValueType___Expr6Get, AddressOf expressionTypedDataContext3.ValueType___Expr6Set, expressionId, Me.rootActivity, activityContext)
        End If
        If (expressionId = 7) Then
            Dim dataContextArray7 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray7(2) Is Nothing) Then
                dataContextArray7(2) = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
            End If
            ' The result reflects slot 6 at the time of the call, not at the time the shared
            ' object was built, because the copy is refreshed inside ValueType___Expr7Get before
            ' it is read.
            Return CType(dataContextArray7(2), SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr7Get()
        End If
        If (expressionId = 8) Then
            Dim dataContextArray8 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray8(2) Is Nothing) Then
                dataContextArray8(2) = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
            End If
            ' The loop guard reads TryCount from the freshly refreshed field and InfoMessage live
            ' through its property. Both use the offset of this one shared object, so they always
            ' come from the same end-aligned layout.
            Return CType(dataContextArray8(2), SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr8Get()
        End If
        If (expressionId = 9) Then
            ' Slot 4 belongs to TypedDataContext6 and serves id 9 alone. That class adds no
            ' variables of its own, so its offset is also locations.Count minus 9, the same base
            ' the slot-3 object uses for the same list.
            Dim dataContextArray9 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext6.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray9(4) Is Nothing) Then
                dataContextArray9(4) = New SaveCandidateInfo_Expressions_TypedDataContext6(locations, activityContext, True)
            End If
            Dim compiledDataContext1 As SaveCandidateInfo_Expressions_TypedDataContext6 = CType(dataContextArray9(4), SaveCandidateInfo_Expressions_TypedDataContext6)
            ' A write through this Location sets InfoMessage through the setter inherited from
            ' TypedDataContext4, which stores slot 5 at once. The SetValueTypeValues call that
            ' follows rewrites the Boolean and Int32 slots with the values it just read, leaving
            ' them unchanged.
            Return compiledDataContext1.GetLocation(Of String)(AddressOf compiledDataContext1.ValueType___Expr9Get, AddressOf compiledDataContext1.ValueType___Expr9Set, expressionId, Me.rootActivity, activityContext)
        End If
        If (expressionId = 10) Then
            Dim dataContextArray10 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray10(2) Is Nothing) Then
                dataContextArray10(2) = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
            End If
            ' The incremented value is only returned to the caller. Storing it back into the
            ' TryCount variable is done separately, through the reference id 11 and its Int32
            ' Location.
            Return CType(dataContextArray10(2), SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr10Get()
        End If
        If (expressionId = 11) Then
            Dim dataContextArray11 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray11(3) Is Nothing) Then
                dataContextArray11(3) = New SaveCandidateInfo_Expressions_TypedDataContext4(locations, activityContext, True)
            End If
            Dim compiledDataContext2 As SaveCandidateInfo_Expressions_TypedDataContext4 = CType(dataContextArray11(3), SaveCandidateInfo_Expressions_TypedDataContext4)
            ' Int32 is the type argument because slot 7, TryCount, is the one variable in this
            ' layout that Validate requires to be exactly Integer. A mismatch between this
            ' argument and the getter's return type would stop the AddressOf conversions from
            ' compiling.
            Return compiledDataContext2.GetLocation(Of System.Int32)(AddressOf compiledDataContext2.ValueType___Expr11Get, AddressOf compiledDataContext2.ValueType___Expr11Set, expressionId, Me.rootActivity, activityContext)
        End If
        If (expressionId = 12) Then
            Dim dataContextArray12 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray12(2) Is Nothing) Then
                dataContextArray12(2) = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
            End If
            Return CType(dataContextArray12(2), SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr12Get()
        End If
        If (expressionId = 13) Then
            Dim dataContextArray13 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray13(2) Is Nothing) Then
                dataContextArray13(2) = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
            End If
            ' Ids 12 and 13 read InfoMessage live from slot 5 through the same object, so a change
            ' to the variable between two calls is seen by the next one without any refresh.
            Return CType(dataContextArray13(2), SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr13Get()
        End If
        If (expressionId = 14) Then
            Dim dataContextArray14 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray14(3) Is Nothing) Then
                dataContextArray14(3) = New SaveCandidateInfo_Expressions_TypedDataContext4(locations, activityContext, True)
            End If
            Dim expressionTypedDataContext4 As SaveCandidateInfo_Expressions_TypedDataContext4 = CType(dataContextArray14(3), SaveCandidateInfo_Expressions_TypedDataContext4)
            ' out_SaveSuccess is owned by the TypedDataContext1 level at slot 1, yet its Location
            ' comes from the TypedDataContext4 object because this id was matched against the
            ' nine-slot layout. With 10 references the offset is 1 and the flag is read from and
            ' written to index 2.
            Return expressionTypedDataContext4.GetLocation(Of System.Boolean)(AddressOf expressionTypedDataContext4.ValueType___Expr14Get, AddressOf expressionTypedDataContext4.ValueType___Expr14Set, expressionId, Me.rootActivity, activityContext)
        End If
        If (expressionId = 15) Then
            Dim dataContextArray15 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray15(3) Is Nothing) Then
                dataContextArray15(3) = New SaveCandidateInfo_Expressions_TypedDataContext4(locations, activityContext, True)
            End If
            Dim expressionTypedDataContext5 As SaveCandidateInfo_Expressions_TypedDataContext4 = CType(dataContextArray15(3), SaveCandidateInfo_Expressions_TypedDataContext4)
            ' FlashMessageExists sits at slot 8. A write through this Boolean Location stores it
            ' there and, in the same write-back, rewrites slots 6, 7, 1 and 2 with their freshly
            ' refreshed values.
            Return expressionTypedDataContext5.GetLocation(Of System.Boolean)(AddressOf expressionTypedDataContext5.ValueType___Expr15Get, AddressOf expressionTypedDataContext5.ValueType___Expr15Set, expressionId, Me.rootActivity, activityContext)
        End If
        If (expressionId = 16) Then
            Dim dataContextArray16 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray16(2) Is Nothing) Then
                dataContextArray16(2) = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
            End If
            Return CType(dataContextArray16(2), SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr16Get()
        End If
        If (expressionId = 17) Then
            Dim dataContextArray17 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext9.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray17(5) Is Nothing) Then
                dataContextArray17(5) = New SaveCandidateInfo_Expressions_TypedDataContext9(locations, activityContext, True)
            End If
            Dim compiledDataContext3 As SaveCandidateInfo_Expressions_TypedDataContext9 = CType(dataContextArray17(5), SaveCandidateInfo_Expressions_TypedDataContext9)
            ' The setter assigns the out_ValidationErrors property, which writes slot 0
            ' immediately. The SetValueTypeValues call after it then rewrites the value-type slots
            ' with exactly what GetValueTypeValues had just read.
            Return compiledDataContext3.GetLocation(Of String)(AddressOf compiledDataContext3.ValueType___Expr17Get, AddressOf compiledDataContext3.ValueType___Expr17Set, expressionId, Me.rootActivity, activityContext)
        End If
        If (expressionId = 18) Then
            Dim dataContextArray18 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray18(2) Is Nothing) Then
                dataContextArray18(2) = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
            End If
            ' The prefix is removed from the value read live from slot 0 on each call. The
            ' variable itself is not modified; only the returned string differs.
            Return CType(dataContextArray18(2), SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr18Get()
        End If
        If (expressionId = 19) Then
            Dim dataContextArray19 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray19(3) Is Nothing) Then
                dataContextArray19(3) = New SaveCandidateInfo_Expressions_TypedDataContext4(locations, activityContext, True)
            End If
            Dim compiledDataContext4 As SaveCandidateInfo_Expressions_TypedDataContext4 = CType(dataContextArray19(3), SaveCandidateInfo_Expressions_TypedDataContext4)
            Return compiledDataContext4.GetLocation(Of String)(AddressOf compiledDataContext4.ValueType___Expr19Get, AddressOf compiledDataContext4.ValueType___Expr19Set, expressionId, Me.rootActivity, activityContext)
        End If
        If (expressionId = 20) Then
            Dim dataContextArray20 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray20(2) Is Nothing) Then
                dataContextArray20(2) = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
            End If
            ' A new concatenated string is built on each call and returned as Object, matching the
            ' Object result type declared for __Expr20Get.
            Return CType(dataContextArray20(2), SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr20Get()
        End If
        If (expressionId = 21) Then
            Dim dataContextArray21 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray21(3) Is Nothing) Then
                dataContextArray21(3) = New SaveCandidateInfo_Expressions_TypedDataContext4(locations, activityContext, True)
            End If
            Dim expressionTypedDataContext6 As SaveCandidateInfo_Expressions_TypedDataContext4 = CType(dataContextArray21(3), SaveCandidateInfo_Expressions_TypedDataContext4)
            Return expressionTypedDataContext6.GetLocation(Of System.Boolean)(AddressOf expressionTypedDataContext6.ValueType___Expr21Get, AddressOf expressionTypedDataContext6.ValueType___Expr21Set, expressionId, Me.rootActivity, activityContext)
        End If
        If (expressionId = 22) Then
            Dim dataContextArray22 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray22(2) Is Nothing) Then
                dataContextArray22(2) = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
            End If
            ' This literal touches no variable, but the shared object's refresh still reads slots
            ' 6, 7, 8, 1 and 2 before the text is returned.
            Return CType(dataContextArray22(2), SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr22Get()
        End If
        If (expressionId = 23) Then
            Dim dataContextArray23 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray23(3) Is Nothing) Then
                dataContextArray23(3) = New SaveCandidateInfo_Expressions_TypedDataContext4(locations, activityContext, True)
            End If
            Dim compiledDataContext5 As SaveCandidateInfo_Expressions_TypedDataContext4 = CType(dataContextArray23(3), SaveCandidateInfo_Expressions_TypedDataContext4)
            ' Id 23 has the same getter and setter behaviour as id 19. Both read and write slot 0
            ' through the out_ValidationErrors property of the same slot-3 object.
            Return compiledDataContext5.GetLocation(Of String)(AddressOf compiledDataContext5.ValueType___Expr23Get, AddressOf compiledDataContext5.ValueType___Expr23Set, expressionId, Me.rootActivity, activityContext)
        End If
        If (expressionId = 24) Then
            Dim dataContextArray24 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray24(3) Is Nothing) Then
                dataContextArray24(3) = New SaveCandidateInfo_Expressions_TypedDataContext4(locations, activityContext, True)
            End If
            Dim expressionTypedDataContext7 As SaveCandidateInfo_Expressions_TypedDataContext4 = CType(dataContextArray24(3), SaveCandidateInfo_Expressions_TypedDataContext4)
            Return expressionTypedDataContext7.GetLocation(Of System.Boolean)(AddressOf expressionTypedDataContext7.ValueType___Expr24Get, AddressOf expressionTypedDataContext7.ValueType___Expr24Set, expressionId, Me.rootActivity, activityContext)
        End If
        If (expressionId = 25) Then
            Dim dataContextArray25 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray25(2) Is Nothing) Then
                dataContextArray25(2) = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
            End If
            ' Both operands of id 25 are Boolean copies from slots 1 and 2, refreshed at the start
            ' of ValueType___Expr25Get. The decision therefore uses the values current at this
            ' call, not those seen by an earlier id on the same object.
            Return CType(dataContextArray25(2), SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr25Get()
        End If
        If (expressionId = 26) Then
            Dim dataContextArray26 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray26(2) Is Nothing) Then
                dataContextArray26(2) = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, True)
            End If
            ' The exception object is returned, not thrown. Whatever receives it decides whether
            ' and when to raise it.
            Return CType(dataContextArray26(2), SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly).ValueType___Expr26Get()
        End If
        If (expressionId = 27) Then
            Dim dataContextArray27 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray27(0) Is Nothing) Then
                dataContextArray27(0) = New SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            ' Id 27 evaluates the same constant True as id 0, through the same slot-0 object and
            ' the same refresh of slots 1 and 2.
            Return CType(dataContextArray27(0), SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr27Get()
        End If
        If (expressionId = 28) Then
            Dim dataContextArray28 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray28(0) Is Nothing) Then
                dataContextArray28(0) = New SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, True)
            End If
            ' Id 28 reads the ____currentDirectory____ variable stored at slot 3. That is a
            ' workflow value and can differ from the live process directory that ids 1 and 3 read.
            Return CType(dataContextArray28(0), SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr28Get()
        End If
        If (expressionId = 29) Then
            Dim dataContextArray29 As XamlIntegration.CompiledDataContext() = SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 6)
            If (dataContextArray29(1) Is Nothing) Then
                dataContextArray29(1) = New SaveCandidateInfo_Expressions_TypedDataContext2(locations, activityContext, True)
            End If
            Dim compiledDataContext6 As SaveCandidateInfo_Expressions_TypedDataContext2 = CType(dataContextArray29(1), SaveCandidateInfo_Expressions_TypedDataContext2)
            ' Id 29 uses slot 1 like id 3, so both ids work through one writable TypedDataContext2
            ' object in a given cache array, with the same offset.
            Return compiledDataContext6.GetLocation(Of String)(AddressOf compiledDataContext6.ValueType___Expr29Get, AddressOf compiledDataContext6.ValueType___Expr29Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' An unknown id yields Nothing rather than an exception.
        Return Nothing
    End Function

    ''' <summary>
    ''' This overload gets bare Locations and no ActivityContext, so it builds a fresh context on
    ''' every call and caches nothing. Offsets are still computed from the list length, so the
    ''' shared expected counts must already be set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
            System.ComponentModel.BrowsableAttribute(False), _
            System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Public Function InvokeExpression(ByVal expressionId As Int32, ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location)) As Object Implements Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression

        ' Without an ActivityContext there is no cache array. Each branch constructs the same
        ' context class that the other overload uses for that id and drops it after the call. The
        ' offset still comes from that class's shared expected count, which is the value its most
        ' recent Validate stored.
        If (expressionId = 0) Then
            ' With 4 Locations the offset is 4 minus 4, which is 0, and slot 3 is index 3. With 7
            ' Locations the offset is 3, so the first three Locations are skipped and
            ' ____currentDirectory____ is read from index 6.
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return context.ValueType___Expr0Get()
        End If
        If (expressionId = 1) Then
            Dim compiledDataContext As SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return compiledDataContext.ValueType___Expr1Get()
        End If
        If (expressionId = 2) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return context.ValueType___Expr2Get()
        End If
        If (expressionId = 3) Then
            ' The new writable object is referenced only by the delegates inside the Location
            ' returned on the next line, so it lives exactly as long as that Location is held.
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext2 = New SaveCandidateInfo_Expressions_TypedDataContext2(locations, True)
            ' Without an ActivityContext, this GetLocation takes only the getter and setter.
            Return context.GetLocation(Of String)(AddressOf context.ValueType___Expr3Get, AddressOf context.ValueType___Expr3Set)
        End If
        If (expressionId = 4) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return context.ValueType___Expr4Get()
        End If
        If (expressionId = 5) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return context.ValueType___Expr5Get()
        End If
        If (expressionId = 6) Then
            ' Each read or write through the returned Location calls GetValueTypeValues on this
            ' object first. It therefore works against the Locations passed in, not against copies
            ' taken when the object was built.
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4 = New SaveCandidateInfo_Expressions_TypedDataContext4(locations, True)
            Return context.GetLocation(Of System.Boolean)(AddressOf context.ValueType___Expr6Get, AddressOf context.ValueType___Expr6Set)
        End If
        If (expressionId = 7) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return context.ValueType___Expr7Get()
        End If
        If (expressionId = 8) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return context.ValueType___Expr8Get()
        End If
        If (expressionId = 9) Then
            ' TypedDataContext6 computes its offset from its own shared count, which its Validate
            ' sets to 9, not from the count held by TypedDataContext4.
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext6 = New SaveCandidateInfo_Expressions_TypedDataContext6(locations, True)
            Return context.GetLocation(Of String)(AddressOf context.ValueType___Expr9Get, AddressOf context.ValueType___Expr9Set)
        End If
        If (expressionId = 10) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return context.ValueType___Expr10Get()
        End If
        If (expressionId = 11) Then
            ' A write through this Int32 Location stores TryCount in slot 7 during
            ' SetValueTypeValues, together with the other refreshed value-type slots 6, 8, 1 and
            ' 2.
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4 = New SaveCandidateInfo_Expressions_TypedDataContext4(locations, True)
            Return context.GetLocation(Of System.Int32)(AddressOf context.ValueType___Expr11Get, AddressOf context.ValueType___Expr11Set)
        End If
        If (expressionId = 12) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return context.ValueType___Expr12Get()
        End If
        If (expressionId = 13) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return context.ValueType___Expr13Get()
        End If
        If (expressionId = 14) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4 = New SaveCandidateInfo_Expressions_TypedDataContext4(locations, True)
            Return context.GetLocation(Of System.Boolean)(AddressOf context.ValueType___Expr14Get, AddressOf context.ValueType___Expr14Set)
        End If
        If (expressionId = 15) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4 = New SaveCandidateInfo_Expressions_TypedDataContext4(locations, True)
            Return context.GetLocation(Of System.Boolean)(AddressOf context.ValueType___Expr15Get, AddressOf context.ValueType___Expr15Set)
        End If
        If (expressionId = 16) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return context.ValueType___Expr16Get()
        End If
        If (expressionId = 17) Then
            ' Id 17 is the one id served by TypedDataContext9, which corresponds to cache slot 5
            ' in the other overload.
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext9 = New SaveCandidateInfo_Expressions_TypedDataContext9(locations, True)
            Return context.GetLocation(Of String)(AddressOf context.ValueType___Expr17Get, AddressOf context.ValueType___Expr17Set)
        End If
        If (expressionId = 18) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return context.ValueType___Expr18Get()
        End If
        If (expressionId = 19) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4 = New SaveCandidateInfo_Expressions_TypedDataContext4(locations, True)
            Return context.GetLocation(Of String)(AddressOf context.ValueType___Expr19Get, AddressOf context.ValueType___Expr19Set)
        End If
        If (expressionId = 20) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return context.ValueType___Expr20Get()
        End If
        If (expressionId = 21) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4 = New SaveCandidateInfo_Expressions_TypedDataContext4(locations, True)
            Return context.GetLocation(Of System.Boolean)(AddressOf context.ValueType___Expr21Get, AddressOf context.ValueType___Expr21Set)
        End If
        If (expressionId = 22) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return context.ValueType___Expr22Get()
        End If
        If (expressionId = 23) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4 = New SaveCandidateInfo_Expressions_TypedDataContext4(locations, True)
            Return context.GetLocation(Of String)(AddressOf context.ValueType___Expr23Get, AddressOf context.ValueType___Expr23Set)
        End If
        If (expressionId = 24) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4 = New SaveCandidateInfo_Expressions_TypedDataContext4(locations, True)
            Return context.GetLocation(Of System.Boolean)(AddressOf context.ValueType___Expr24Get, AddressOf context.ValueType___Expr24Set)
        End If
        If (expressionId = 25) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return context.ValueType___Expr25Get()
        End If
        If (expressionId = 26) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return context.ValueType___Expr26Get()
        End If
        If (expressionId = 27) Then
            ' Id 27 returns True without reading a Location, yet the context is still built, and
            ' its refresh step reads slots 1 and 2 of the list before the constant is returned.
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return context.ValueType___Expr27Get()
        End If
        If (expressionId = 28) Then
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return context.ValueType___Expr28Get()
        End If
        If (expressionId = 29) Then
            ' As with id 3, the setter of this Location changes the process directory rather than
            ' any entry in the locations list.
            Dim context As SaveCandidateInfo_Expressions_TypedDataContext2 = New SaveCandidateInfo_Expressions_TypedDataContext2(locations, True)
            Return context.GetLocation(Of String)(AddressOf context.ValueType___Expr29Get, AddressOf context.ValueType___Expr29Set)
        End If
        ' An unknown id yields Nothing, as in the other overload.
        Return Nothing
    End Function

    ''' <summary>
    ''' Blocks are tested in order, and the first one whose text, reference flag and location layout
    ''' all match wins. The same text therefore maps to different ids by isReference, for example
    ''' System.Environment.CurrentDirectory gives 1 as a value and 3 as a reference. Among blocks
    ''' with identical tests, only the earlier id is ever returned here, so moving blocks changes
    ''' which id a text gets.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
            System.ComponentModel.BrowsableAttribute(False), _
            System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Public Function CanExecuteExpression(ByVal expressionText As String, ByVal isReference As Boolean, ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByRef expressionId As Int32) As Boolean Implements Activities.XamlIntegration.ICompiledExpressionRoot.CanExecuteExpression

        ' The flag name resolves to the constant True in expression 0; it is not looked up at run
        ' time.
        If ((Not isReference AndAlso (expressionText = "__QuabeDex.SaveCandidateInfo__.CompilationFlags.EnableCurrentDirectoryWrapper")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0)) Then
            ' The ByRef id is written on every exit path, either with a matched id or with -1, so
            ' callers can read it after the call whatever the Boolean result.
            expressionId = 0
            Return True
        End If
        ' With validateLocationCount True, the offset argument 0 is replaced inside Validate by
        ' Count minus the class's expected count. Each Validate that gets past its count check
        ' also stores that expected count in a shared field, which the InvokeExpression
        ' constructors read later. This method therefore changes shared state even when it returns
        ' False.
        If ((Not isReference AndAlso (expressionText = "System.Environment.CurrentDirectory")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 1
            Return True
        End If
        ' The = operator on strings, under the default binary comparison, is exact and
        ' case-sensitive. This long literal, including its doubled quote marks, must match the
        ' workflow text character for character, or the text falls through to the later blocks.
        If ((Not isReference AndAlso (expressionText = "System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(""QuabeDex.SaveCandidateInfo, ElvoTix.Activities"").Assembly.Location).Directory.FullName, """".Replace(""\""C, System.IO.Path.DirectorySeparatorChar))")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 2
            Return True
        End If
        ' With isReference True the writable TypedDataContext2 is validated. It checks the same
        ' four names and types as the ForReadOnly class, so a layout that passes one passes the
        ' other; what differs is which class's shared count is set.
        If ((isReference AndAlso (expressionText = "System.Environment.CurrentDirectory")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext2.Validate(locations, True, 0)) Then
            expressionId = 3
            Return True
        End If
        ' A literal with no variables is still bound to the nine-slot layout. Unless the last nine
        ' references are exactly those names and types in that order, this text is not given id 4.
        If ((Not isReference AndAlso (expressionText = "string.Empty")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 4
            Return True
        End If
        ' The text in ids 5 and 7 is identical and both pass the same Validate, so the first-match
        ' order decides between them.
        If ((Not isReference AndAlso (expressionText = "ExistingFlashMessageFound")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 5
            Return True
        End If
        ' The reference form validates the writable TypedDataContext4 over the same nine slots as
        ' the value form. Only the class whose shared count gets stored differs.
        If ((isReference AndAlso (expressionText = "ExistingFlashMessageFound")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4.Validate(locations, True, 0)) Then
            expressionId = 6
            Return True
        End If
        If ((Not isReference AndAlso (expressionText = "ExistingFlashMessageFound")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 7
            Return True
        End If
        ' The loop guard needs both TryCount at slot 7 and InfoMessage at slot 5. Those locations
        ' are checked only through the Validate of TypedDataContext4_ForReadOnly.
        If ((Not isReference AndAlso (expressionText = "TryCount < 5 AndAlso string.IsNullOrEmpty(InfoMessage)")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, True, 0)) Then
            ' Validate inspects names and types, not values. A TryCount that already holds 5 or
            ' more still matches here; the loop bound is applied only when id 8 is evaluated.
            expressionId = 8
            Return True
        End If
        ' TypedDataContext6.Validate adds no checks of its own and defers to TypedDataContext4
        ' with the same offset, so it accepts exactly the layouts that TypedDataContext4.Validate
        ' accepts.
        If ((isReference AndAlso (expressionText = "InfoMessage")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext6.Validate(locations, True, 0)) Then
            expressionId = 9
            Return True
        End If
        ' TryCount+1 is matched as written, without spaces. A text such as TryCount + 1 with
        ' spaces would not match this block.
        If ((Not isReference AndAlso (expressionText = "TryCount+1")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 10
            Return True
        End If
        ' The reference form gets id 11, whose Location is typed Int32 in both InvokeExpression
        ' overloads.
        If ((isReference AndAlso (expressionText = "TryCount")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4.Validate(locations, True, 0)) Then
            expressionId = 11
            Return True
        End If
        If ((Not isReference AndAlso (expressionText = "InfoMessage")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 12
            Return True
        End If
        ' The doubled quote marks inside this VB literal stand for single quote characters, so the
        ' compared text contains the word in ordinary quotes.
        If ((Not isReference AndAlso (expressionText = "InfoMessage.ToLower.Contains(""gemt"")")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 13
            Return True
        End If
        If ((isReference AndAlso (expressionText = "out_SaveSuccess")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4.Validate(locations, True, 0)) Then
            expressionId = 14
            Return True
        End If
        If ((isReference AndAlso (expressionText = "FlashMessageExists")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4.Validate(locations, True, 0)) Then
            expressionId = 15
            Return True
        End If
        ' The value form of FlashMessageExists gets id 16 through the read-only class, while the
        ' reference form just above gets id 15 through the writable one.
        If ((Not isReference AndAlso (expressionText = "FlashMessageExists")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 16
            Return True
        End If
        ' out_ValidationErrors as a reference appears for ids 17, 19 and 23. TypedDataContext9 and
        ' TypedDataContext4 accept the same nine-slot layout, so id 17 is tested first and
        ' returned first.
        If ((isReference AndAlso (expressionText = "out_ValidationErrors")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext9.Validate(locations, True, 0)) Then
            ' TypedDataContext9 adds nothing over TypedDataContext4. The id, not the layout,
            ' decides which cache slot holds the object that serves it: slot 5 here instead of
            ' slot 3.
            expressionId = 17
            Return True
        End If
        ' Only the text and the layout are checked here. Removing the prefix and trimming happen
        ' later, when id 18 is evaluated.
        If ((Not isReference AndAlso (expressionText = "out_ValidationErrors.Replace(""Valideringsproblemer: "", string.Empty).Trim")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 18
            Return True
        End If
        If ((isReference AndAlso (expressionText = "out_ValidationErrors")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4.Validate(locations, True, 0)) Then
            expressionId = 19
            Return True
        End If
        ' The expression text begins and ends with quote characters around the label, which appear
        ' doubled inside this VB literal.
        If ((Not isReference AndAlso (expressionText = """Validation Errors: ""+out_ValidationErrors")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 20
            Return True
        End If
        If ((isReference AndAlso (expressionText = "out_SaveSuccess")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4.Validate(locations, True, 0)) Then
            expressionId = 21
            Return True
        End If
        If ((Not isReference AndAlso (expressionText = """FlashMessage element not found""")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 22
            Return True
        End If
        If ((isReference AndAlso (expressionText = "out_ValidationErrors")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4.Validate(locations, True, 0)) Then
            expressionId = 23
            Return True
        End If
        If ((isReference AndAlso (expressionText = "out_SaveSuccess")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4.Validate(locations, True, 0)) Then
            expressionId = 24
            Return True
        End If
        ' The words in this text are compared in the exact case written here, lower-case not and
        ' andAlso. String = does not apply VB's case-insensitive treatment of keywords.
        If ((Not isReference AndAlso (expressionText = "not out_SaveSuccess andAlso in_ThrowOnSaveError")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 25
            Return True
        End If
        ' Matching the constructor text gives the caller an id through which InvokeExpression
        ' builds the exception object. Building it does not raise it.
        If ((Not isReference AndAlso (expressionText = "new ApplicationException(""Could not save candidate"")")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 26
            Return True
        End If
        If ((Not isReference AndAlso (expressionText = "__QuabeDex.SaveCandidateInfo__.CompilationFlags.EnableCurrentDirectoryWrapper")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 27
            Return True
        End If
        ' ____currentDirectory____ as a value needs only the four-slot layout. It can therefore
        ' match in a scope where the nine-slot variables are absent.
        If ((Not isReference AndAlso (expressionText = "____currentDirectory____")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, True, 0)) Then
            expressionId = 28
            Return True
        End If
        If ((isReference AndAlso (expressionText = "System.Environment.CurrentDirectory")) _
                    AndAlso SaveCandidateInfo_Expressions_TypedDataContext2.Validate(locations, True, 0)) Then
            expressionId = 29
            Return True
        End If
        ' -1 plus False tells the caller that no compiled form exists for this text and location
        ' layout.
        expressionId = -1
        ' Validate calls above that got past their count checks have already stored their expected
        ' counts, even when a name check then failed. Reaching this line leaves those values in
        ' place.
        Return False
    End Function

    ''' <summary>
    ''' The names must match the variables each expression reads or writes. Ids not listed (0 to 4,
    ''' 22, 26, 27, 29) use only constants, literals or process state. Id 8 needs both TryCount and
    ''' InfoMessage, and id 25 needs both out_SaveSuccess and in_ThrowOnSaveError.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
            System.ComponentModel.BrowsableAttribute(False), _
            System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Public Function GetRequiredLocations(ByVal expressionId As Integer) As IList(Of String) Implements Activities.XamlIntegration.ICompiledExpressionRoot.GetRequiredLocations
        ' A new list is built per call, so callers can change it without affecting later calls.
        ' Names are added in the order of the If blocks: id 8 yields TryCount then InfoMessage,
        ' and id 25 yields out_SaveSuccess then in_ThrowOnSaveError.
        Dim requiredLocations As List(Of String) = New List(Of String)
        If (expressionId = 5) Then
            requiredLocations.Add("ExistingFlashMessageFound")
        End If
        If (expressionId = 6) Then
            requiredLocations.Add("ExistingFlashMessageFound")
        End If
        If (expressionId = 7) Then
            requiredLocations.Add("ExistingFlashMessageFound")
        End If
        If (expressionId = 8) Then
            requiredLocations.Add("TryCount")
            requiredLocations.Add("InfoMessage")
        End If
        If (expressionId = 9) Then
            requiredLocations.Add("InfoMessage")
        End If
        If (expressionId = 10) Then
            requiredLocations.Add("TryCount")
        End If
        If (expressionId = 11) Then
            requiredLocations.Add("TryCount")
        End If
        If (expressionId = 12) Then
            requiredLocations.Add("InfoMessage")
        End If
        If (expressionId = 13) Then
            requiredLocations.Add("InfoMessage")
        End If
        If (expressionId = 14) Then
            requiredLocations.Add("out_SaveSuccess")
        End If
        If (expressionId = 15) Then
            requiredLocations.Add("FlashMessageExists")
        End If
        If (expressionId = 16) Then
            requiredLocations.Add("FlashMessageExists")
        End If
        If (expressionId = 17) Then
            requiredLocations.Add("out_ValidationErrors")
        End If
        If (expressionId = 18) Then
            requiredLocations.Add("out_ValidationErrors")
        End If
        If (expressionId = 19) Then
            requiredLocations.Add("out_ValidationErrors")
        End If
        If (expressionId = 20) Then
            requiredLocations.Add("out_ValidationErrors")
        End If
        If (expressionId = 21) Then
            requiredLocations.Add("out_SaveSuccess")
        End If
        If (expressionId = 23) Then
            requiredLocations.Add("out_ValidationErrors")
        End If
        If (expressionId = 24) Then
            requiredLocations.Add("out_SaveSuccess")
        End If
        If (expressionId = 25) Then
            requiredLocations.Add("out_SaveSuccess")
            requiredLocations.Add("in_ThrowOnSaveError")
        End If
        If (expressionId = 28) Then
            ' Id 28 is the one entry for the four-slot layout. The other ids on that layout use
            ' constants, the assembly path or the process directory rather than a variable.
            requiredLocations.Add("____currentDirectory____")
        End If
        ' An unknown id or one with no variables returns an empty list, never Nothing.
        Return requiredLocations
    End Function

    ''' <summary>
    ''' Contexts here are built from references only, without computing an offset. Each tree is
    ''' passed through RewriteExpressionTree, and an unknown id returns Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
            System.ComponentModel.BrowsableAttribute(False), _
            System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Public Function GetExpressionTreeForExpression(ByVal expressionId As Int32, ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference)) As Global.System.Linq.Expressions.Expression Implements Activities.XamlIntegration.ICompiledExpressionRoot.GetExpressionTreeForExpression

        ' The one-argument constructor never calls SetLocationsOffset, so every level's
        ' locationsOffset keeps its default of 0. Building a tree does not evaluate it, so no
        ' Location is read and no shared expected count is consulted.
        If (expressionId = 0) Then
            Dim expressionTypedDataContext As SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
            Return expressionTypedDataContext.__Expr0GetTree()
        End If
        If (expressionId = 1) Then
            Dim expressionTypedDataContext As SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
            Return expressionTypedDataContext.__Expr1GetTree()
        End If
        If (expressionId = 2) Then
            Dim expressionTypedDataContext As SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
            Return expressionTypedDataContext.__Expr2GetTree()
        End If
        If (expressionId = 3) Then
            ' Ids 3 and 29 return equal trees from the writable class. The caller receives the
            ' tree for whichever id CanExecuteExpression gave it.
            Dim expressionTypedDataContext3 As SaveCandidateInfo_Expressions_TypedDataContext2 = New SaveCandidateInfo_Expressions_TypedDataContext2(locationReferences)
            Return expressionTypedDataContext3.__Expr3GetTree()
        End If
        If (expressionId = 4) Then
            Dim expressionTypedDataContext4 As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return expressionTypedDataContext4.__Expr4GetTree()
        End If
        If (expressionId = 5) Then
            Dim expressionTypedDataContext5 As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return expressionTypedDataContext5.__Expr5GetTree()
        End If
        If (expressionId = 6) Then
            Dim expressionTypedDataContext6 As SaveCandidateInfo_Expressions_TypedDataContext4 = New SaveCandidateInfo_Expressions_TypedDataContext4(locationReferences)
            Return expressionTypedDataContext6.__Expr6GetTree()
        End If
        If (expressionId = 7) Then
            Dim expressionTypedDataContext7 As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return expressionTypedDataContext7.__Expr7GetTree()
        End If
        If (expressionId = 8) Then
            Dim expressionTypedDataContext8 As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return expressionTypedDataContext8.__Expr8GetTree()
        End If
        If (expressionId = 9) Then
            Dim expressionTypedDataContext9 As SaveCandidateInfo_Expressions_TypedDataContext6 = New SaveCandidateInfo_Expressions_TypedDataContext6(locationReferences)
            ' Id 9's tree is the same InfoMessage read as id 12's, but it is built on
            ' TypedDataContext6 instead of the read-only class.
            Return expressionTypedDataContext9.__Expr9GetTree()
        End If
        If (expressionId = 10) Then
            Dim expressionTypedDataContext10 As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return expressionTypedDataContext10.__Expr10GetTree()
        End If
        If (expressionId = 11) Then
            Dim expressionTypedDataContext11 As SaveCandidateInfo_Expressions_TypedDataContext4 = New SaveCandidateInfo_Expressions_TypedDataContext4(locationReferences)
            Return expressionTypedDataContext11.__Expr11GetTree()
        End If
        If (expressionId = 12) Then
            Dim expressionTypedDataContext12 As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return expressionTypedDataContext12.__Expr12GetTree()
        End If
        If (expressionId = 13) Then
            Dim expressionTypedDataContext13 As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return expressionTypedDataContext13.__Expr13GetTree()
        End If
        If (expressionId = 14) Then
            Dim expressionTypedDataContext14 As SaveCandidateInfo_Expressions_TypedDataContext4 = New SaveCandidateInfo_Expressions_TypedDataContext4(locationReferences)
            Return expressionTypedDataContext14.__Expr14GetTree()
        End If
        If (expressionId = 15) Then
            Dim expressionTypedDataContext15 As SaveCandidateInfo_Expressions_TypedDataContext4 = New SaveCandidateInfo_Expressions_TypedDataContext4(locationReferences)
            Return expressionTypedDataContext15.__Expr15GetTree()
        End If
        If (expressionId = 16) Then
            Dim expressionTypedDataContext16 As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return expressionTypedDataContext16.__Expr16GetTree()
        End If
        If (expressionId = 17) Then
            ' Id 17's tree reads out_ValidationErrors through TypedDataContext9, which inherits
            ' the property from TypedDataContext1 through TypedDataContext4.
            Dim expressionTypedDataContext17 As SaveCandidateInfo_Expressions_TypedDataContext9 = New SaveCandidateInfo_Expressions_TypedDataContext9(locationReferences)
            Return expressionTypedDataContext17.__Expr17GetTree()
        End If
        If (expressionId = 18) Then
            Dim expressionTypedDataContext18 As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return expressionTypedDataContext18.__Expr18GetTree()
        End If
        If (expressionId = 19) Then
            Dim expressionTypedDataContext19 As SaveCandidateInfo_Expressions_TypedDataContext4 = New SaveCandidateInfo_Expressions_TypedDataContext4(locationReferences)
            Return expressionTypedDataContext19.__Expr19GetTree()
        End If
        If (expressionId = 20) Then
            Dim expressionTypedDataContext20 As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return expressionTypedDataContext20.__Expr20GetTree()
        End If
        If (expressionId = 21) Then
            Dim expressionTypedDataContext21 As SaveCandidateInfo_Expressions_TypedDataContext4 = New SaveCandidateInfo_Expressions_TypedDataContext4(locationReferences)
            Return expressionTypedDataContext21.__Expr21GetTree()
        End If
        If (expressionId = 22) Then
            Dim expressionTypedDataContext22 As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return expressionTypedDataContext22.__Expr22GetTree()
        End If
        If (expressionId = 23) Then
            Dim expressionTypedDataContext23 As SaveCandidateInfo_Expressions_TypedDataContext4 = New SaveCandidateInfo_Expressions_TypedDataContext4(locationReferences)
            Return expressionTypedDataContext23.__Expr23GetTree()
        End If
        If (expressionId = 24) Then
            Dim expressionTypedDataContext24 As SaveCandidateInfo_Expressions_TypedDataContext4 = New SaveCandidateInfo_Expressions_TypedDataContext4(locationReferences)
            Return expressionTypedDataContext24.__Expr24GetTree()
        End If
        If (expressionId = 25) Then
            Dim expressionTypedDataContext25 As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return expressionTypedDataContext25.__Expr25GetTree()
        End If
        If (expressionId = 26) Then
            Dim expressionTypedDataContext26 As SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly(locationReferences)
            Return expressionTypedDataContext26.__Expr26GetTree()
        End If
        If (expressionId = 27) Then
            Dim expressionTypedDataContext27 As SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
            Return expressionTypedDataContext27.__Expr27GetTree()
        End If
        If (expressionId = 28) Then
            Dim expressionTypedDataContext28 As SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly = New SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly(locationReferences)
            Return expressionTypedDataContext28.__Expr28GetTree()
        End If
        If (expressionId = 29) Then
            Dim expressionTypedDataContext29 As SaveCandidateInfo_Expressions_TypedDataContext2 = New SaveCandidateInfo_Expressions_TypedDataContext2(locationReferences)
            Return expressionTypedDataContext29.__Expr29GetTree()
        End If
        ' An unknown id returns Nothing here, as in both InvokeExpression overloads.
        Return Nothing
    End Function

    ''' <summary>
    ''' This is the bottom of the writable chain. It owns no variables and only applies the offset
    ''' and the cache helpers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext0
        Inherits System.Activities.XamlIntegration.CompiledDataContext

        ''' <summary>
        ''' This level owns no slots. SetLocationsOffset stores a value here, but no member of this
        ''' class reads it.
        ''' </summary>
        Private locationsOffset As Integer
        ''' <summary>
        ''' Shared by all instances of this class. Validate resets it to 0.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        ''' <summary>
        ''' Derived constructors call this with False, so the offset branch here runs only when this
        ''' class itself is constructed with True.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext0.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            ' This overload takes resolved Locations and no ActivityContext, for the
            ' InvokeExpression overload that has no context.
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext0.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            ' Used when building expression trees. No offset is computed, so the field stays 0.
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean) As Object
            ' The result of the base static method is returned unchanged.
            Return System.Activities.XamlIntegration.CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            ' Every call site in the enclosing class passes 6 as the count, matching cache slots 0
            ' to 5 that InvokeExpression indexes.
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

    #End Region

        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            ' This ends the offset chain. It stores the value and calls nothing further.
            Me.locationsOffset = locationsOffsetValue
        End Sub

        Public Shared Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            ' A count is never negative, so this level accepts any list. It only resets its
            ' expected count.
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return False
            End If
            ' Derived constructors never read this count. It is Private, and they compute the
            ' offset from their own count and pass False down.
            SaveCandidateInfo_Expressions_TypedDataContext0.expectedLocationsCount = 0
            Return True
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext0_ForReadOnly
        Inherits System.Activities.XamlIntegration.CompiledDataContext

        ''' <summary>
        ''' Stored by SetLocationsOffset but read by no member of this class, which owns no slots.
        ''' </summary>
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            ' The read-only chain starts here with the same three constructors as the writable
            ' chain.
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean) As Object
            ' Same forwarding as the writable level-0 helper. InvokeExpression calls this one to
            ' resolve the data-context activities once per instance.
            Return System.Activities.XamlIntegration.CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            ' Returns the cache array unchanged. The slot numbers inside it are chosen by
            ' InvokeExpression, not here.
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

    #End Region

        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            ' Nothing is called after the store, so the chain of SetLocationsOffset calls in the
            ' read-only chain stops here.
            Me.locationsOffset = locationsOffsetValue
        End Sub

        Public Shared Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            ' When called from TypedDataContext1_ForReadOnly with validateLocationCount False,
            ' this test is skipped. The method then only resets its count and succeeds.
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return False
            End If
            SaveCandidateInfo_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount = 0
            Return True
        End Function
    End Class

    ''' <summary>
    ''' This level owns slots 0 to 2: out_ValidationErrors as a String property, and out_SaveSuccess
    ''' and in_ThrowOnSaveError as Boolean fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext1
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext0

        ''' <summary>
        ''' Read by the out_ValidationErrors property and by the slot 1 and 2 accesses at this
        ''' level.
        ''' </summary>
        Private locationsOffset As Integer
        ''' <summary>
        ''' Set to 3 by Validate. Constructors at this level read it only when built with
        ''' computelocationsOffset True.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            ' False keeps TypedDataContext0 from computing an offset from its count of 0, which
            ' would be locations.Count and point past the list.
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' Example: built directly with True after Validate has run, 5 references give
                ' offset 2, so out_ValidationErrors is index 2 and in_ThrowOnSaveError is index 4.
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext1.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext1.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region

        Protected Property out_ValidationErrors() As System.String
            Get
                ' Reference-typed variables go through properties that read the location on every
                ' access, so they need no refresh step.
                Return CType(Me.GetVariableValue((0 + Me.locationsOffset)), String)
            End Get
            Set(ByVal value As String)
                ' Assignments go to slot 0 at the moment of the call, so an expression that
                ' assigns out_ValidationErrors needs no write-back step for it.
                Me.SetVariableValue((0 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' These Boolean fields are copies. They hold current values only after GetValueTypeValues.
        ''' </summary>
        Protected out_SaveSuccess As System.Boolean
        Protected in_ThrowOnSaveError As System.Boolean

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            ' Returns the same array that any level's helper returns for the same arguments.
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            ' Forwarding the same value keeps TypedDataContext0's copy equal to this one.
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Protected Overrides Sub GetValueTypeValues()
            ' CType from Object to Boolean turns a Nothing value into False. An unset location
            ' therefore reads as False here instead of throwing.
            Me.out_SaveSuccess = CType(Me.GetVariableValue((1 + Me.locationsOffset)), Boolean)
            Me.in_ThrowOnSaveError = CType(Me.GetVariableValue((2 + Me.locationsOffset)), Boolean)
            ' TypedDataContext0 does not override this method, so the MyBase call continues to the
            ' CompiledDataContext implementation.
            MyBase.GetValueTypeValues()
        End Sub

        Protected Overrides Sub SetValueTypeValues()
            ' Both fields are written even when only one changed, because this method cannot tell
            ' which field an expression assigned.
            Me.SetVariableValue((1 + Me.locationsOffset), Me.out_SaveSuccess)
            Me.SetVariableValue((2 + Me.locationsOffset), Me.in_ThrowOnSaveError)
            MyBase.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' When reached from a derived Validate with validateLocationCount False, the caller's
        ''' offset is used as is. The count check at the top of the chain is what keeps offset + 2
        ''' inside the list.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            ' Returning before the expected count is stored means a list that is too short leaves
            ' the previous shared count unchanged.
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return False
            End If
            If validateLocationCount Then
                ' Example: called directly with 5 references, the offset is 2 and the checks below
                ' read indices 2, 3 and 4.
                offset = (locationReferences.Count - 3)
            End If
            SaveCandidateInfo_Expressions_TypedDataContext1.expectedLocationsCount = 3
            ' IsNot compares Type objects by identity, so only exactly String passes. The name
            ' test is case-sensitive.
            If (((locationReferences((offset + 0)).Name <> "out_ValidationErrors") _
                            OrElse (locationReferences((offset + 0)).Type IsNot GetType(String)))) Then
                Return False
            End If
            If (((locationReferences((offset + 1)).Name <> "out_SaveSuccess") _
                            OrElse (locationReferences((offset + 1)).Type IsNot GetType(Boolean)))) Then
                Return False
            End If
            If (((locationReferences((offset + 2)).Name <> "in_ThrowOnSaveError") _
                            OrElse (locationReferences((offset + 2)).Type IsNot GetType(Boolean)))) Then
                Return False
            End If
            ' False keeps the offset computed here, so all levels check against the same base.
            Return SaveCandidateInfo_Expressions_TypedDataContext0.Validate(locationReferences, False, offset)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext1_ForReadOnly
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext0_ForReadOnly

        ''' <summary>
        ''' Read by this level's out_ValidationErrors property and by its value-type refresh.
        ''' </summary>
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            ' As in the writable chain, False stops the level below from computing its own offset.
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region

        ''' <summary>
        ''' There is no setter, so expressions in the read-only chain cannot assign
        ''' out_ValidationErrors.
        ''' </summary>
        Protected ReadOnly Property out_ValidationErrors() As System.String
            Get
                Return CType(Me.GetVariableValue((0 + Me.locationsOffset)), String)
            End Get
        End Property

        Protected out_SaveSuccess As System.Boolean
        Protected in_ThrowOnSaveError As System.Boolean

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Protected Overrides Sub GetValueTypeValues()
            ' Nothing in slot 1 or 2 converts to False, as in the writable level.
            Me.out_SaveSuccess = CType(Me.GetVariableValue((1 + Me.locationsOffset)), Boolean)
            Me.in_ThrowOnSaveError = CType(Me.GetVariableValue((2 + Me.locationsOffset)), Boolean)
            ' The refresh then passes through TypedDataContext0_ForReadOnly, which adds nothing,
            ' before reaching CompiledDataContext.
            MyBase.GetValueTypeValues()
        End Sub

        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            ' A list shorter than 3 fails before the shared count is written.
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 3)
            End If
            SaveCandidateInfo_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount = 3
            If (((locationReferences((offset + 0)).Name <> "out_ValidationErrors") _
                            OrElse (locationReferences((offset + 0)).Type IsNot GetType(String)))) Then
                Return False
            End If
            If (((locationReferences((offset + 1)).Name <> "out_SaveSuccess") _
                            OrElse (locationReferences((offset + 1)).Type IsNot GetType(Boolean)))) Then
                Return False
            End If
            If (((locationReferences((offset + 2)).Name <> "in_ThrowOnSaveError") _
                            OrElse (locationReferences((offset + 2)).Type IsNot GetType(Boolean)))) Then
                Return False
            End If
            ' The computed offset is forwarded with False, so level 0 does not recompute it.
            Return SaveCandidateInfo_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' This adds slot 3, ____currentDirectory____, on top of the three slots of TypedDataContext1.
    ''' It hosts the assignable Environment.CurrentDirectory expressions 3 and 29.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext2
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext1

        ''' <summary>
        ''' This copy serves ____currentDirectory____ at slot 3. The copies in the base classes
        ''' serve slots 0 to 2.
        ''' </summary>
        Private locationsOffset As Integer
        ''' <summary>
        ''' This shared value is written by Validate and read by the constructors below. The
        ''' Validate call in CanExecuteExpression therefore has to run before a context is built
        ''' with computelocationsOffset True. While it is still 0, the offset equals locations.Count
        ''' and every slot index points past the end of the list.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        ''' <summary>
        ''' The base constructor gets False so that only the most derived level computes the offset,
        ''' using its own expected count. SetLocationsOffset then hands that same value down the
        ''' chain. A base that computed its own offset from its smaller count would shift every
        ''' index it owns.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext2.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext2.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            ' Builds an object used only for trees. Offsets stay at 0 across the whole chain.
            MyBase.New(locationReferences)
        End Sub

    #End Region

        ''' <summary>
        ''' This setter writes straight to the location at slot 3; no SetValueTypeValues call is
        ''' involved for strings.
        ''' </summary>
        Protected Property ____currentDirectory____() As System.String
            Get
                ' A Nothing in slot 3 is returned as Nothing, because CType of Nothing to String
                ' yields Nothing.
                Return CType(Me.GetVariableValue((3 + Me.locationsOffset)), String)
            End Get
            Set(ByVal value As String)
                Me.SetVariableValue((3 + Me.locationsOffset), value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Each level keeps a private locationsOffset of the same name, and the properties at that
        ''' level read only their own copy. The chain call keeps all copies equal. A level that
        ''' stops calling MyBase leaves the levels below it at offset 0.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
    #Region "Expression: ""System.Environment.CurrentDirectory"""
        Friend Function __Expr3GetTree() As System.Linq.Expressions.Expression
            ' The tree reads Environment.CurrentDirectory only, so it depends on no slot of this
            ' class.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.String)) = Function() System.Environment.CurrentDirectory

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        ''' <summary>
        ''' Both branches declare the same member; only the attributes differ by the NET45 symbol.
        ''' </summary>
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr3Get() As System.String
    #Else
        <DebuggerHidden()> _
        Public Function __Expr3Get() As System.String
    #End If
            Return System.Environment.CurrentDirectory
        End Function

        Public Function ValueType___Expr3Get() As System.String
            ' The refresh reads slots 1 and 2 through TypedDataContext1 even though this
            ' expression uses neither of them. It therefore still needs a valid offset.
            Me.GetValueTypeValues()
            Dim result As System.String = Me.__Expr3Get()

            Return result
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Sub __Expr3Set(ByVal value As System.String)
    #Else
        <DebuggerHidden()> _
        Public Sub __Expr3Set(ByVal value As System.String)
    #End If
            ' Environment.CurrentDirectory is process-wide, so this assignment affects every
            ' thread and workflow in the process. It throws for a Nothing, empty or nonexistent
            ' directory.
            System.Environment.CurrentDirectory = value
        End Sub

        Public Sub ValueType___Expr3Set(ByVal value As System.String)
            Me.GetValueTypeValues()
            ' The directory is set between the refresh and the write-back. If the assignment
            ' throws, SetValueTypeValues does not run, and slots 1 and 2 are left as they were.
            Me.__Expr3Set(value)
            Me.SetValueTypeValues()
        End Sub
    #End Region

    #Region "Expression: ""System.Environment.CurrentDirectory"""
        Friend Function __Expr29GetTree() As System.Linq.Expressions.Expression
            ' This is the same tree as expression 3, reached under id 29.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.String)) = Function() System.Environment.CurrentDirectory

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr29Get() As System.String
    #Else
        <DebuggerHidden()> _
        Public Function __Expr29Get() As System.String
    #End If
            ' Reads the same process-wide value as __Expr3Get.
            Return System.Environment.CurrentDirectory
        End Function

        Public Function ValueType___Expr29Get() As System.String
            Me.GetValueTypeValues()
            Dim result As System.String = Me.__Expr29Get()

            Return result
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Sub __Expr29Set(ByVal value As System.String)
    #Else
        <DebuggerHidden()> _
        Public Sub __Expr29Set(ByVal value As System.String)
    #End If
            ' This has the same process-wide effect and the same failure cases as __Expr3Set.
            System.Environment.CurrentDirectory = value
        End Sub

        Public Sub ValueType___Expr29Set(ByVal value As System.String)
            ' Same order as ValueType___Expr3Set: refresh, assign the directory, then write back
            ' slots 1 and 2.
            Me.GetValueTypeValues()
            Me.__Expr29Set(value)
            Me.SetValueTypeValues()
        End Sub
    #End Region


        ''' <summary>
        ''' The location list is read from its end. With validateLocationCount True, offset = Count
        ''' - 4, so the four names checked by this chain must be the last four references, for
        ''' example with 7 references offset is 3 and ____currentDirectory____ must sit at index 6.
        ''' Any extra outer references come before them and are skipped.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            ' The count is stored before the name check, so it stays 4 even if the check that
            ' follows fails.
            SaveCandidateInfo_Expressions_TypedDataContext2.expectedLocationsCount = 4
            ' Only slot 3 is checked here. Slots 0 to 2 are checked by TypedDataContext1 with the
            ' same offset.
            If (((locationReferences((offset + 3)).Name <> "____currentDirectory____") _
                            OrElse (locationReferences((offset + 3)).Type IsNot GetType(String)))) Then
                Return False
            End If
            ' With 4 references this offset is 0. If TypedDataContext1 recomputed Count minus 3
            ' instead, it would get 1 and look for out_ValidationErrors at index 1, shifting all
            ' three of its slots by one.
            Return SaveCandidateInfo_Expressions_TypedDataContext1.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' This is the read-only twin of TypedDataContext2, with the same slot layout and no setters.
    ''' It hosts expressions 0, 1, 2, 27 and 28.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext1_ForReadOnly

        ''' <summary>
        ''' Read by the ____currentDirectory____ property at slot 3.
        ''' </summary>
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' After Validate has stored 4, 8 references give offset 4, and
                ' ____currentDirectory____ is read at index 7.
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region

        ''' <summary>
        ''' Because the property is ReadOnly, expressions here cannot assign
        ''' ____currentDirectory____.
        ''' </summary>
        Protected ReadOnly Property ____currentDirectory____() As System.String
            Get
                ' The value is read on each access, not copied.
                Return CType(Me.GetVariableValue((3 + Me.locationsOffset)), String)
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
    #Region "Expression: ""True"""
        ''' <summary>
        ''' The flag text maps to this constant, so the value is fixed at True.
        ''' </summary>
        Friend Function __Expr0GetTree() As System.Linq.Expressions.Expression
            ' A constant tree that references no slot.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Boolean)) = Function() True

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr0Get() As System.Boolean
    #Else
        <DebuggerHidden()> _
        Public Function __Expr0Get() As System.Boolean
    #End If
            Return True
        End Function

        Public Function ValueType___Expr0Get() As System.Boolean
            ' The refresh reads slots 1 and 2 although the result is a constant, so a bad offset
            ' fails here.
            Me.GetValueTypeValues()
            Dim result As System.Boolean = Me.__Expr0Get()

            Return result
        End Function
    #End Region

    #Region "Expression: ""System.Environment.CurrentDirectory"""
        Friend Function __Expr1GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.String)) = Function() System.Environment.CurrentDirectory

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr1Get() As System.String
    #Else
        <DebuggerHidden()> _
        Public Function __Expr1Get() As System.String
    #End If
            Return System.Environment.CurrentDirectory
        End Function

        Public Function ValueType___Expr1Get() As System.String
            Me.GetValueTypeValues()
            Dim result As System.String = Me.__Expr1Get()

            Return result
        End Function
    #End Region

    #Region "Expression: ""System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(""ElvoTix..."""
        Friend Function __Expr2GetTree() As System.Linq.Expressions.Expression
            ' Type.GetType returns Nothing when the assembly-qualified name cannot be resolved,
            ' and .Assembly then throws NullReferenceException. The second Path.Combine argument
            ' is an empty literal, so the Replace changes nothing and Combine returns the
            ' assembly's directory unchanged.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.String)) = Function() Path.Combine(New FileInfo(Type.GetType("QuabeDex.SaveCandidateInfo, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace(Global.Microsoft.VisualBasic.ChrW(92), Path.DirectorySeparatorChar))
            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr2Get() As System.String
    #Else
        <DebuggerHidden()> _
        Public Function __Expr2Get() As System.String
    #End If
            ' This must stay identical to the tree in __Expr2GetTree.
            Return Path.Combine(New FileInfo(Type.GetType("QuabeDex.SaveCandidateInfo, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace(Global.Microsoft.VisualBasic.ChrW(92), Path.DirectorySeparatorChar))
        End Function

        Public Function ValueType___Expr2Get() As System.String
            Me.GetValueTypeValues()
            ' Each evaluation repeats the type lookup and the path construction. The returned
            ' string is not stored.
            Dim result As System.String = Me.__Expr2Get()

            Return result
        End Function
    #End Region

    #Region "Expression: ""True"""
        ''' <summary>
        ''' This is the same constant as expression 0, under a second id.
        ''' </summary>
        Friend Function __Expr27GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Boolean)) = Function() True

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr27Get() As System.Boolean
    #Else
        <DebuggerHidden()> _
        Public Function __Expr27Get() As System.Boolean
    #End If
            Return True
        End Function

        Public Function ValueType___Expr27Get() As System.Boolean
            Me.GetValueTypeValues()
            Dim result As System.Boolean = Me.__Expr27Get()

            Return result
        End Function
    #End Region

    #Region "Expression: ""____currentDirectory____"""
        Friend Function __Expr28GetTree() As System.Linq.Expressions.Expression
            ' This reads the stored value of ____currentDirectory____, not the live process
            ' directory.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.String)) = Function() ____currentDirectory____

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr28Get() As System.String
    #Else
        <DebuggerHidden()> _
        Public Function __Expr28Get() As System.String
    #End If
            ' A Nothing stored in the variable is returned as Nothing.
            Return ____currentDirectory____
        End Function

        Public Function ValueType___Expr28Get() As System.String
            Me.GetValueTypeValues()
            ' The refresh here is for the Boolean copies in slots 1 and 2. The string itself is
            ' read live.
            Dim result As System.String = Me.__Expr28Get()

            Return result
        End Function
    #End Region

        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            ' As in the writable twin, the count is stored before slot 3 is checked.
            SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount = 4
            If (((locationReferences((offset + 3)).Name <> "____currentDirectory____") _
                            OrElse (locationReferences((offset + 3)).Type IsNot GetType(String)))) Then
                Return False
            End If
            ' Passing False forwards the offset unchanged to the three-slot level.
            Return SaveCandidateInfo_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' This adds slot 4, ContextTarget, typed Object with no conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext3
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext2

        ''' <summary>
        ''' Read by the ContextTarget property at slot 4.
        ''' </summary>
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' After Validate, 5 references give offset 0, with ContextTarget at index 4.
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext3.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext3.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region

        Protected Property ContextTarget() As System.Object
            Get
                ' The value is returned uncast, so callers get whatever object the location holds.
                Return Me.GetVariableValue((4 + Me.locationsOffset))
            End Get
            Set(ByVal value As Object)
                ' Any object can be stored here. No type check happens on assignment.
                Me.SetVariableValue((4 + Me.locationsOffset), value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            ' Forwards to TypedDataContext2, which passes the value further down to level 0.
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 5)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 5)
            End If
            ' The shared count becomes 5 before the ContextTarget check runs.
            SaveCandidateInfo_Expressions_TypedDataContext3.expectedLocationsCount = 5
            ' The type test is exact, so a ContextTarget declared with any type other than Object
            ' fails here.
            If (((locationReferences((offset + 4)).Name <> "ContextTarget") _
                            OrElse (locationReferences((offset + 4)).Type IsNot GetType(Object)))) Then
                Return False
            End If
            ' TypedDataContext2 then checks slot 3 and, through TypedDataContext1, slots 0 to 2,
            ' all with this offset.
            Return SaveCandidateInfo_Expressions_TypedDataContext2.Validate(locationReferences, False, offset)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext3_ForReadOnly
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' Uses this class's own expected count, which is 5 once Validate has run.
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region

        Protected ReadOnly Property ContextTarget() As System.Object
            Get
                ' Returned without conversion, as in the writable level.
                Return Me.GetVariableValue((4 + Me.locationsOffset))
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 5)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 5)
            End If
            ' Stored before the slot 4 check.
            SaveCandidateInfo_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount = 5
            If (((locationReferences((offset + 4)).Name <> "ContextTarget") _
                            OrElse (locationReferences((offset + 4)).Type IsNot GetType(Object)))) Then
                Return False
            End If
            ' Continues the read-only chain down to slot 3 and then slots 0 to 2.
            Return SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' This adds slot 5, InfoMessage as a property, and slots 6 to 8 as value-type fields. All
    ''' writable expressions over the loop variables and the outputs live here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext4
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext3

        ''' <summary>
        ''' Read by InfoMessage at slot 5 and by the value-type refresh and write-back of slots 6 to
        ''' 8.
        ''' </summary>
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' With 9 as the stored count, 9 references give offset 0 and 11 references give
                ' offset 2.
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext4.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext4.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region

        Protected Property InfoMessage() As System.String
            Get
                ' InfoMessage is read live from slot 5. Only the Boolean and Int32 variables use
                ' the copied fields.
                Return CType(Me.GetVariableValue((5 + Me.locationsOffset)), String)
            End Get
            Set(ByVal value As String)
                ' The string goes straight to slot 5. SetValueTypeValues does not touch it.
                Me.SetVariableValue((5 + Me.locationsOffset), value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            ' Passing the value down keeps TypedDataContext3, 2, 1 and 0 on the same base as this
            ' level.
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
    #Region "Expression: ""ExistingFlashMessageFound"""
        Friend Function __Expr6GetTree() As System.Linq.Expressions.Expression
            ' The lambda reads the protected field declared further down in this class.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Boolean)) = Function() ExistingFlashMessageFound

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr6Get() As System.Boolean
    #Else
        <DebuggerHidden()> _
        Public Function __Expr6Get() As System.Boolean
    #End If
            Return ExistingFlashMessageFound
        End Function

        ''' <summary>
        ''' The refresh is needed because ExistingFlashMessageFound is a copied field, not a live
        ''' property.
        ''' </summary>
        Public Function ValueType___Expr6Get() As System.Boolean
            Me.GetValueTypeValues()
            Dim result As System.Boolean = Me.__Expr6Get()

            Return result
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Sub __Expr6Set(ByVal value As System.Boolean)
    #Else
        <DebuggerHidden()> _
        Public Sub __Expr6Set(ByVal value As System.Boolean)
    #End If
            ' Only the field changes here. Slot 6 is updated when SetValueTypeValues runs
            ' afterwards in the wrapper.
            ExistingFlashMessageFound = value
        End Sub

        ''' <summary>
        ''' GetValueTypeValues runs first so every value-type field holds the current location
        ''' value. SetValueTypeValues then writes back all value-type fields, not just the one
        ''' assigned. Without the refresh, the untouched Boolean and Int32 locations would be
        ''' overwritten with whatever the fields last held.
        ''' </summary>
        Public Sub ValueType___Expr6Set(ByVal value As System.Boolean)
            Me.GetValueTypeValues()
            Me.__Expr6Set(value)
            Me.SetValueTypeValues()
        End Sub
    #End Region

    #Region "Expression: ""TryCount"""
        Friend Function __Expr11GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Int32)) = Function() TryCount

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr11Get() As System.Int32
    #Else
        <DebuggerHidden()> _
        Public Function __Expr11Get() As System.Int32
    #End If
            ' Returns the refreshed copy of slot 7.
            Return TryCount
        End Function

        Public Function ValueType___Expr11Get() As System.Int32
            Me.GetValueTypeValues()
            Dim result As System.Int32 = Me.__Expr11Get()

            Return result
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Sub __Expr11Set(ByVal value As System.Int32)
    #Else
        <DebuggerHidden()> _
        Public Sub __Expr11Set(ByVal value As System.Int32)
    #End If
            ' The new count reaches slot 7 only through the SetValueTypeValues call in
            ' ValueType___Expr11Set.
            TryCount = value
        End Sub

        Public Sub ValueType___Expr11Set(ByVal value As System.Int32)
            Me.GetValueTypeValues()
            Me.__Expr11Set(value)
            Me.SetValueTypeValues()
        End Sub
    #End Region

    #Region "Expression: ""out_SaveSuccess"""
        Friend Function __Expr14GetTree() As System.Linq.Expressions.Expression
            ' The field read is inherited from TypedDataContext1 and refreshed from slot 1.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Boolean)) = Function() out_SaveSuccess

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr14Get() As System.Boolean
    #Else
        <DebuggerHidden()> _
        Public Function __Expr14Get() As System.Boolean
    #End If
            Return out_SaveSuccess
        End Function

        Public Function ValueType___Expr14Get() As System.Boolean
            Me.GetValueTypeValues()
            Dim result As System.Boolean = Me.__Expr14Get()

            Return result
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Sub __Expr14Set(ByVal value As System.Boolean)
    #Else
        <DebuggerHidden()> _
        Public Sub __Expr14Set(ByVal value As System.Boolean)
    #End If
            ' Assigns the inherited field. Slot 1 receives it when TypedDataContext1's
            ' SetValueTypeValues runs at the end of the MyBase chain.
            out_SaveSuccess = value
        End Sub

        Public Sub ValueType___Expr14Set(ByVal value As System.Boolean)
            Me.GetValueTypeValues()
            Me.__Expr14Set(value)
            Me.SetValueTypeValues()
        End Sub
    #End Region

    #Region "Expression: ""FlashMessageExists"""
        Friend Function __Expr15GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Boolean)) = Function() FlashMessageExists

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr15Get() As System.Boolean
    #Else
        <DebuggerHidden()> _
        Public Function __Expr15Get() As System.Boolean
    #End If
            Return FlashMessageExists
        End Function

        Public Function ValueType___Expr15Get() As System.Boolean
            Me.GetValueTypeValues()
            Dim result As System.Boolean = Me.__Expr15Get()

            Return result
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Sub __Expr15Set(ByVal value As System.Boolean)
    #Else
        <DebuggerHidden()> _
        Public Sub __Expr15Set(ByVal value As System.Boolean)
    #End If
            ' Sets the slot-8 copy. The write to the location happens in SetValueTypeValues.
            FlashMessageExists = value
        End Sub

        Public Sub ValueType___Expr15Set(ByVal value As System.Boolean)
            Me.GetValueTypeValues()
            Me.__Expr15Set(value)
            Me.SetValueTypeValues()
        End Sub
    #End Region

    #Region "Expression: ""out_ValidationErrors"""
        Friend Function __Expr19GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.String)) = Function() out_ValidationErrors

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr19Get() As System.String
    #Else
        <DebuggerHidden()> _
        Public Function __Expr19Get() As System.String
    #End If
            Return out_ValidationErrors
        End Function

        Public Function ValueType___Expr19Get() As System.String
            Me.GetValueTypeValues()
            Dim result As System.String = Me.__Expr19Get()

            Return result
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Sub __Expr19Set(ByVal value As System.String)
    #Else
        <DebuggerHidden()> _
        Public Sub __Expr19Set(ByVal value As System.String)
    #End If
            ' Assigns through the inherited property, so slot 0 changes immediately, before the
            ' write-back in the wrapper.
            out_ValidationErrors = value
        End Sub

        Public Sub ValueType___Expr19Set(ByVal value As System.String)
            Me.GetValueTypeValues()
            Me.__Expr19Set(value)
            ' The write-back here rewrites only value-type slots. out_ValidationErrors was already
            ' stored by the property setter.
            Me.SetValueTypeValues()
        End Sub
    #End Region

    #Region "Expression: ""out_SaveSuccess"""
        Friend Function __Expr21GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Boolean)) = Function() out_SaveSuccess

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr21Get() As System.Boolean
    #Else
        <DebuggerHidden()> _
        Public Function __Expr21Get() As System.Boolean
    #End If
            Return out_SaveSuccess
        End Function

        Public Function ValueType___Expr21Get() As System.Boolean
            Me.GetValueTypeValues()
            Dim result As System.Boolean = Me.__Expr21Get()

            Return result
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Sub __Expr21Set(ByVal value As System.Boolean)
    #Else
        <DebuggerHidden()> _
        Public Sub __Expr21Set(ByVal value As System.Boolean)
    #End If
            ' Same effect as __Expr14Set: a second id maps to the same write of the slot-1 copy.
            out_SaveSuccess = value
        End Sub

        Public Sub ValueType___Expr21Set(ByVal value As System.Boolean)
            Me.GetValueTypeValues()
            Me.__Expr21Set(value)
            Me.SetValueTypeValues()
        End Sub
    #End Region

    #Region "Expression: ""out_ValidationErrors"""
        Friend Function __Expr23GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.String)) = Function() out_ValidationErrors

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr23Get() As System.String
    #Else
        <DebuggerHidden()> _
        Public Function __Expr23Get() As System.String
    #End If
            Return out_ValidationErrors
        End Function

        Public Function ValueType___Expr23Get() As System.String
            Me.GetValueTypeValues()
            Dim result As System.String = Me.__Expr23Get()

            Return result
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Sub __Expr23Set(ByVal value As System.String)
    #Else
        <DebuggerHidden()> _
        Public Sub __Expr23Set(ByVal value As System.String)
    #End If
            out_ValidationErrors = value
        End Sub

        Public Sub ValueType___Expr23Set(ByVal value As System.String)
            Me.GetValueTypeValues()
            Me.__Expr23Set(value)
            Me.SetValueTypeValues()
        End Sub
    #End Region

    #Region "Expression: ""out_SaveSuccess"""
        Friend Function __Expr24GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Boolean)) = Function() out_SaveSuccess

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr24Get() As System.Boolean
    #Else
        <DebuggerHidden()> _
        Public Function __Expr24Get() As System.Boolean
    #End If
            Return out_SaveSuccess
        End Function

        Public Function ValueType___Expr24Get() As System.Boolean
            Me.GetValueTypeValues()
            Dim result As System.Boolean = Me.__Expr24Get()

            Return result
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Sub __Expr24Set(ByVal value As System.Boolean)
    #Else
        <DebuggerHidden()> _
        Public Sub __Expr24Set(ByVal value As System.Boolean)
    #End If
            ' Also writes the slot-1 copy, like __Expr14Set and __Expr21Set.
            out_SaveSuccess = value
        End Sub

        Public Sub ValueType___Expr24Set(ByVal value As System.Boolean)
            Me.GetValueTypeValues()
            Me.__Expr24Set(value)
            Me.SetValueTypeValues()
        End Sub
    #End Region

        ''' <summary>
        ''' Boolean and Int32 variables live in plain fields, and those fields are only as current
        ''' as the last call here. Every getter and setter wrapper calls this before touching them.
        ''' The MyBase call adds out_SaveSuccess and in_ThrowOnSaveError from slots 1 and 2.
        ''' </summary>
        Protected Overrides Sub GetValueTypeValues()
            Me.ExistingFlashMessageFound = CType(Me.GetVariableValue((6 + Me.locationsOffset)), Boolean)
            ' CType from Object to Integer turns a Nothing location into 0, so an unset TryCount
            ' reads as 0 in the loop guard and in TryCount+1.
            Me.TryCount = CType(Me.GetVariableValue((7 + Me.locationsOffset)), Integer)
            Me.FlashMessageExists = CType(Me.GetVariableValue((8 + Me.locationsOffset)), Boolean)
            MyBase.GetValueTypeValues()
        End Sub

        ''' <summary>
        ''' This writes slots 6 to 8 and then, through MyBase, slots 1 and 2 on every set, even when
        ''' only one field changed. Any value-type field added here needs a matching read in
        ''' GetValueTypeValues, or it will be written back unread.
        ''' </summary>
        Protected Overrides Sub SetValueTypeValues()
            Me.SetVariableValue((6 + Me.locationsOffset), Me.ExistingFlashMessageFound)
            Me.SetVariableValue((7 + Me.locationsOffset), Me.TryCount)
            Me.SetVariableValue((8 + Me.locationsOffset), Me.FlashMessageExists)
            ' The MyBase call passes through TypedDataContext3 and TypedDataContext2, which do not
            ' override it, to TypedDataContext1, which writes slots 1 and 2.
            MyBase.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' These fields shadow nothing in the bases and are valid only after GetValueTypeValues.
        ''' </summary>
        Protected ExistingFlashMessageFound As System.Boolean
        Protected TryCount As System.Int32
        Protected FlashMessageExists As System.Boolean

        ''' <summary>
        ''' Worked layout for this chain with offset = Count - 9: 0 out_ValidationErrors, 1
        ''' out_SaveSuccess, 2 in_ThrowOnSaveError, 3 ____currentDirectory____, 4 ContextTarget, 5
        ''' InfoMessage, 6 ExistingFlashMessageFound, 7 TryCount, 8 FlashMessageExists. With 11
        ''' references the offset is 2, so TryCount is read from index 9. Renaming, retyping or
        ''' reordering any of these variables makes this return False and the expression is not
        ''' matched.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 9)
            End If
            ' The count is stored before slots 5 to 8 are checked, so it becomes 9 even if one of
            ' the checks fails.
            SaveCandidateInfo_Expressions_TypedDataContext4.expectedLocationsCount = 9
            If (((locationReferences((offset + 5)).Name <> "InfoMessage") _
                            OrElse (locationReferences((offset + 5)).Type IsNot GetType(String)))) Then
                Return False
            End If
            If (((locationReferences((offset + 6)).Name <> "ExistingFlashMessageFound") _
                            OrElse (locationReferences((offset + 6)).Type IsNot GetType(Boolean)))) Then
                Return False
            End If
            If (((locationReferences((offset + 7)).Name <> "TryCount") _
                            OrElse (locationReferences((offset + 7)).Type IsNot GetType(Integer)))) Then
                Return False
            End If
            If (((locationReferences((offset + 8)).Name <> "FlashMessageExists") _
                            OrElse (locationReferences((offset + 8)).Type IsNot GetType(Boolean)))) Then
                Return False
            End If
            ' TypedDataContext3 checks slot 4 and passes the same offset on for slots 0 to 3.
            Return SaveCandidateInfo_Expressions_TypedDataContext3.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' This is the read-only twin of TypedDataContext4 and hosts the value-only expressions 4, 5,
    ''' 7, 8, 10, 12, 13, 16, 18, 20, 22, 25 and 26.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext3_ForReadOnly

        ''' <summary>
        ''' Read by the InfoMessage getter and by the refresh of slots 6 to 8.
        ''' </summary>
        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' Once Validate has stored 9, 10 references give offset 1, so InfoMessage is index
                ' 6 and FlashMessageExists is index 9.
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region

        Protected ReadOnly Property InfoMessage() As System.String
            Get
                ' Read live each time. It is not part of the value-type refresh.
                Return CType(Me.GetVariableValue((5 + Me.locationsOffset)), String)
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            ' Passes the offset to TypedDataContext3_ForReadOnly and on down the chain.
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
    #Region "Expression: ""string.Empty"""
        Friend Function __Expr4GetTree() As System.Linq.Expressions.Expression
            ' A constant tree with no slot access.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.String)) = Function() String.Empty

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr4Get() As System.String
    #Else
        <DebuggerHidden()> _
        Public Function __Expr4Get() As System.String
    #End If
            ' This is the empty starting value; a Nothing value would behave differently in
            ' expressions 13 and 18.
            Return String.Empty
        End Function

        Public Function ValueType___Expr4Get() As System.String
            Me.GetValueTypeValues()
            Dim result As System.String = Me.__Expr4Get()

            Return result
        End Function
    #End Region

    #Region "Expression: ""ExistingFlashMessageFound"""
        Friend Function __Expr5GetTree() As System.Linq.Expressions.Expression
            ' Expressions 5 and 7 carry identical trees.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Boolean)) = Function() ExistingFlashMessageFound

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr5Get() As System.Boolean
    #Else
        <DebuggerHidden()> _
        Public Function __Expr5Get() As System.Boolean
    #End If
            ' Returns the slot-6 copy as refreshed by the wrapper.
            Return ExistingFlashMessageFound
        End Function

        Public Function ValueType___Expr5Get() As System.Boolean
            Me.GetValueTypeValues()
            Dim result As System.Boolean = Me.__Expr5Get()

            Return result
        End Function
    #End Region

    #Region "Expression: ""ExistingFlashMessageFound"""
        Friend Function __Expr7GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Boolean)) = Function() ExistingFlashMessageFound

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr7Get() As System.Boolean
    #Else
        <DebuggerHidden()> _
        Public Function __Expr7Get() As System.Boolean
    #End If
            Return ExistingFlashMessageFound
        End Function

        Public Function ValueType___Expr7Get() As System.Boolean
            Me.GetValueTypeValues()
            ' The refresh makes id 7 read the same slot-6 value that id 5 would read at that
            ' moment.
            Dim result As System.Boolean = Me.__Expr7Get()

            Return result
        End Function
    #End Region

    #Region "Expression: ""TryCount < 5 AndAlso string.IsNullOrEmpty(InfoMessage)"""
        Friend Function __Expr8GetTree() As System.Linq.Expressions.Expression
            ' The loop guard stays True only while TryCount < 5 and no message has been read.
            ' Starting from 0, that allows passes at TryCount 0, 1, 2, 3 and 4, five in all. A
            ' non-empty InfoMessage ends the loop early. AndAlso skips the InfoMessage read once
            ' TryCount reaches 5.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Boolean)) = Function() TryCount < 5 AndAlso String.IsNullOrEmpty(InfoMessage)

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr8Get() As System.Boolean
    #Else
        <DebuggerHidden()> _
        Public Function __Expr8Get() As System.Boolean
    #End If
            ' This must match the tree in __Expr8GetTree; the two are separate copies of the same
            ' logic.
            Return TryCount < 5 AndAlso String.IsNullOrEmpty(InfoMessage)
        End Function

        ''' <summary>
        ''' GetValueTypeValues refreshes TryCount from slot 7 before the guard runs; InfoMessage
        ''' needs no refresh. Example: TryCount 2 with an empty InfoMessage gives True, TryCount 2
        ''' with any non-empty message gives False, and TryCount 5 gives False.
        ''' </summary>
        Public Function ValueType___Expr8Get() As System.Boolean
            Me.GetValueTypeValues()
            Dim result As System.Boolean = Me.__Expr8Get()

            Return result
        End Function
    #End Region

    #Region "Expression: ""TryCount+1"""
        Friend Function __Expr10GetTree() As System.Linq.Expressions.Expression
            ' The result is only returned; the new count reaches TryCount only through the
            ' separate reference expression 11.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Int32)) = Function() TryCount + 1

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr10Get() As System.Int32
    #Else
        <DebuggerHidden()> _
        Public Function __Expr10Get() As System.Int32
    #End If
            Return TryCount + 1
        End Function

        ''' <summary>
        ''' Example: slot 7 holding 4 gives 5. Under Visual Basic's default integer overflow
        ''' checking, Int32.MaxValue makes the addition throw OverflowException.
        ''' </summary>
        Public Function ValueType___Expr10Get() As System.Int32
            Me.GetValueTypeValues()
            Dim result As System.Int32 = Me.__Expr10Get()

            Return result
        End Function
    #End Region

    #Region "Expression: ""InfoMessage"""
        Friend Function __Expr12GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.String)) = Function() InfoMessage

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr12Get() As System.String
    #Else
        <DebuggerHidden()> _
        Public Function __Expr12Get() As System.String
    #End If
            ' Returns the current slot-5 string, including Nothing.
            Return InfoMessage
        End Function

        Public Function ValueType___Expr12Get() As System.String
            Me.GetValueTypeValues()
            Dim result As System.String = Me.__Expr12Get()

            Return result
        End Function
    #End Region

    #Region "Expression: ""InfoMessage.ToLower.Contains(""gemt"")"""
        Friend Function __Expr13GetTree() As System.Linq.Expressions.Expression
            ' Lower-casing makes the match case-insensitive, so "Gemt" and "GEMT" both match, and
            ' the test is a substring match anywhere in the message. ToLower uses the current
            ' culture. A Nothing InfoMessage throws NullReferenceException here, unlike the
            ' IsNullOrEmpty guard in expression 8.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Boolean)) = Function() InfoMessage.ToLower.Contains("gemt")

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr13Get() As System.Boolean
    #Else
        <DebuggerHidden()> _
        Public Function __Expr13Get() As System.Boolean
    #End If
            ' This must stay identical to the tree above.
            Return InfoMessage.ToLower.Contains("gemt")
        End Function

        ''' <summary>
        ''' The result is True for any message that contains the four letters in any mix of case,
        ''' such as one ending in GEMT. An empty message gives False.
        ''' </summary>
        Public Function ValueType___Expr13Get() As System.Boolean
            Me.GetValueTypeValues()
            Dim result As System.Boolean = Me.__Expr13Get()

            Return result
        End Function
    #End Region

    #Region "Expression: ""FlashMessageExists"""
        Friend Function __Expr16GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Boolean)) = Function() FlashMessageExists

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr16Get() As System.Boolean
    #Else
        <DebuggerHidden()> _
        Public Function __Expr16Get() As System.Boolean
    #End If
            ' Returns the slot-8 copy refreshed by the wrapper.
            Return FlashMessageExists
        End Function

        Public Function ValueType___Expr16Get() As System.Boolean
            Me.GetValueTypeValues()
            Dim result As System.Boolean = Me.__Expr16Get()

            Return result
        End Function
    #End Region

    #Region "Expression: ""out_ValidationErrors.Replace(""Valideringsproblemer: "", string.Empty).Trim"""
        Friend Function __Expr18GetTree() As System.Linq.Expressions.Expression
            ' Replace removes every occurrence of the prefix, not only a leading one, and Trim
            ' strips surrounding whitespace. For example "Valideringsproblemer: Name missing "
            ' becomes "Name missing". A Nothing out_ValidationErrors throws
            ' NullReferenceException.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.String)) = Function() out_ValidationErrors.Replace("Valideringsproblemer: ", String.Empty).Trim

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr18Get() As System.String
    #Else
        <DebuggerHidden()> _
        Public Function __Expr18Get() As System.String
    #End If
            ' This must stay identical to the tree above.
            Return out_ValidationErrors.Replace("Valideringsproblemer: ", String.Empty).Trim
        End Function

        ''' <summary>
        ''' A value without the prefix is returned trimmed but otherwise unchanged.
        ''' </summary>
        Public Function ValueType___Expr18Get() As System.String
            Me.GetValueTypeValues()
            Dim result As System.String = Me.__Expr18Get()

            Return result
        End Function
    #End Region

    #Region "Expression: """"Validation Errors: ""+out_ValidationErrors"""
        Friend Function __Expr20GetTree() As System.Linq.Expressions.Expression
            ' With both operands typed String, + concatenates and treats Nothing as empty, so a
            ' Nothing value yields just the label. The result is typed Object.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Object)) = Function() "Validation Errors: " + out_ValidationErrors

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr20Get() As System.Object
    #Else
        <DebuggerHidden()> _
        Public Function __Expr20Get() As System.Object
    #End If
            Return "Validation Errors: " + out_ValidationErrors
        End Function

        ''' <summary>
        ''' Example: an out_ValidationErrors of Name missing gives Validation Errors: Name missing.
        ''' </summary>
        Public Function ValueType___Expr20Get() As System.Object
            Me.GetValueTypeValues()
            Dim result As System.Object = Me.__Expr20Get()

            Return result
        End Function
    #End Region

    #Region "Expression: """"FlashMessage element not found"""""
        Friend Function __Expr22GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Object)) = Function() "FlashMessage element not found"

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr22Get() As System.Object
    #Else
        <DebuggerHidden()> _
        Public Function __Expr22Get() As System.Object
    #End If
            ' The literal is returned as Object, and nothing here affects any variable.
            Return "FlashMessage element not found"
        End Function

        ''' <summary>
        ''' The refresh runs even though the literal needs no variable.
        ''' </summary>
        Public Function ValueType___Expr22Get() As System.Object
            Me.GetValueTypeValues()
            Dim result As System.Object = Me.__Expr22Get()

            Return result
        End Function
    #End Region

    #Region "Expression: ""not out_SaveSuccess andAlso in_ThrowOnSaveError"""
        Friend Function __Expr25GetTree() As System.Linq.Expressions.Expression
            ' The exception path is taken only when the save failed and the caller asked for it.
            ' With in_ThrowOnSaveError False, a failure is reported only through out_SaveSuccess.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Boolean)) = Function() Not out_SaveSuccess AndAlso in_ThrowOnSaveError

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr25Get() As System.Boolean
    #Else
        <DebuggerHidden()> _
        Public Function __Expr25Get() As System.Boolean
    #End If
            ' Not binds tighter than AndAlso, so this reads (Not out_SaveSuccess) AndAlso
            ' in_ThrowOnSaveError. When out_SaveSuccess is True, in_ThrowOnSaveError is not
            ' evaluated.
            Return Not out_SaveSuccess AndAlso in_ThrowOnSaveError
        End Function

        ''' <summary>
        ''' Worked cases: out_SaveSuccess False with in_ThrowOnSaveError True gives True. False with
        ''' False gives False. out_SaveSuccess True gives False whatever the other flag holds.
        ''' </summary>
        Public Function ValueType___Expr25Get() As System.Boolean
            Me.GetValueTypeValues()
            Dim result As System.Boolean = Me.__Expr25Get()

            Return result
        End Function
    #End Region

    #Region "Expression: ""new ApplicationException(""Could not save candidate"")"""
        Friend Function __Expr26GetTree() As System.Linq.Expressions.Expression
            ' The message is fixed. The collected validation errors are not carried in the
            ' exception.
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.Exception)) = Function() New ApplicationException("Could not save candidate")
            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr26Get() As System.Exception
    #Else
        <DebuggerHidden()> _
        Public Function __Expr26Get() As System.Exception
    #End If
            ' A new exception instance is created on each evaluation.
            Return New ApplicationException("Could not save candidate")
        End Function

        ''' <summary>
        ''' The exception is created after the refresh and handed back without being thrown.
        ''' </summary>
        Public Function ValueType___Expr26Get() As System.Exception
            Me.GetValueTypeValues()
            Dim result As System.Exception = Me.__Expr26Get()

            Return result
        End Function
    #End Region

        ''' <summary>
        ''' This read-only chain has no SetValueTypeValues override, so assignments to these fields
        ''' never reach the workflow locations. Expressions hosted here can only read.
        ''' </summary>
        Protected Overrides Sub GetValueTypeValues()
            Me.ExistingFlashMessageFound = CType(Me.GetVariableValue((6 + Me.locationsOffset)), Boolean)
            Me.TryCount = CType(Me.GetVariableValue((7 + Me.locationsOffset)), Integer)
            Me.FlashMessageExists = CType(Me.GetVariableValue((8 + Me.locationsOffset)), Boolean)
            ' The MyBase call reaches TypedDataContext1_ForReadOnly for slots 1 and 2, through the
            ' levels that do not override it.
            MyBase.GetValueTypeValues()
        End Sub

        Protected ExistingFlashMessageFound As System.Boolean
        ''' <summary>
        ''' This is the read-only chain's copy of slot 7. Assignments to it stay in this object.
        ''' </summary>
        Protected TryCount As System.Int32
        Protected FlashMessageExists As System.Boolean

        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 9)
            End If
            ' Stored before the checks below, as in the writable twin.
            SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount = 9
            If (((locationReferences((offset + 5)).Name <> "InfoMessage") _
                            OrElse (locationReferences((offset + 5)).Type IsNot GetType(String)))) Then
                Return False
            End If
            If (((locationReferences((offset + 6)).Name <> "ExistingFlashMessageFound") _
                            OrElse (locationReferences((offset + 6)).Type IsNot GetType(Boolean)))) Then
                Return False
            End If
            If (((locationReferences((offset + 7)).Name <> "TryCount") _
                            OrElse (locationReferences((offset + 7)).Type IsNot GetType(Integer)))) Then
                Return False
            End If
            If (((locationReferences((offset + 8)).Name <> "FlashMessageExists") _
                            OrElse (locationReferences((offset + 8)).Type IsNot GetType(Boolean)))) Then
                Return False
            End If
            ' Continues with slot 4 and the slots below it, using the same offset.
            Return SaveCandidateInfo_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' This adds slot 9, andArgumentResolver, so a Validate of this class expects ten references.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext5
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' After Validate, the offset is locations.Count minus 10, one less than
                ' TypedDataContext4 would compute for the same list. The inherited slots therefore
                ' sit one place earlier, and slot 9 is the last reference.
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext5.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext5.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region

        ''' <summary>
        ''' The value is cast to UiPath.Core.Activities.IPlaceholderResolver on every read.
        ''' </summary>
        Protected Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                ' CType to the interface type returns Nothing for a Nothing location and throws
                ' InvalidCastException for an object that does not implement it.
                Return CType(Me.GetVariableValue((9 + Me.locationsOffset)), UiPath.Core.Activities.IPlaceholderResolver)
            End Get
            Set(ByVal value As UiPath.Core.Activities.IPlaceholderResolver)
                Me.SetVariableValue((9 + Me.locationsOffset), value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 10)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 10)
            End If
            SaveCandidateInfo_Expressions_TypedDataContext5.expectedLocationsCount = 10
            ' The type test requires the declared type to be exactly the interface type, not a
            ' class that implements it.
            If (((locationReferences((offset + 9)).Name <> "andArgumentResolver") _
                            OrElse (locationReferences((offset + 9)).Type IsNot GetType(UiPath.Core.Activities.IPlaceholderResolver)))) Then
                Return False
            End If
            ' TypedDataContext4 then checks slots 5 to 8 and the levels below with this offset.
            ' Example: 10 references give offset 0, with andArgumentResolver at index 9.
            Return SaveCandidateInfo_Expressions_TypedDataContext4.Validate(locationReferences, False, offset)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext5_ForReadOnly
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                ' Uses 10, set by this class's Validate, as the expected count.
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region

        Protected ReadOnly Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                ' Same conversion as the writable level, without a setter.
                Return CType(Me.GetVariableValue((9 + Me.locationsOffset)), UiPath.Core.Activities.IPlaceholderResolver)
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 10)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 10)
            End If
            SaveCandidateInfo_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount = 10
            ' The stored count of 10 comes first, then the slot 9 check, then the read-only
            ' nine-slot checks.
            If (((locationReferences((offset + 9)).Name <> "andArgumentResolver") _
                            OrElse (locationReferences((offset + 9)).Type IsNot GetType(UiPath.Core.Activities.IPlaceholderResolver)))) Then
                Return False
            End If
            Return SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' This adds no slots; the expected count stays 9. It exists to host the assignable InfoMessage
    ''' expression 9.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext6
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' Count minus 9, the same offset TypedDataContext4 would compute for the same
                ' list.
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext6.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext6.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region


        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
    #Region "Expression: ""InfoMessage"""
        Friend Function __Expr9GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.String)) = Function() InfoMessage

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr9Get() As System.String
    #Else
        <DebuggerHidden()> _
        Public Function __Expr9Get() As System.String
    #End If
            ' Reads the InfoMessage property inherited from TypedDataContext4, at slot 5.
            Return InfoMessage
        End Function

        Public Function ValueType___Expr9Get() As System.String
            Me.GetValueTypeValues()
            Dim result As System.String = Me.__Expr9Get()

            Return result
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Sub __Expr9Set(ByVal value As System.String)
    #Else
        <DebuggerHidden()> _
        Public Sub __Expr9Set(ByVal value As System.String)
    #End If
            ' Uses the inherited setter, so slot 5 changes at once.
            InfoMessage = value
        End Sub

        Public Sub ValueType___Expr9Set(ByVal value As System.String)
            Me.GetValueTypeValues()
            Me.__Expr9Set(value)
            ' Rewrites slots 6 to 8, 1 and 2 with the values refreshed before the assignment. Slot
            ' 5 is not touched by this call.
            Me.SetValueTypeValues()
        End Sub
    #End Region


        ''' <summary>
        ''' With no new slots, only the count check and the TypedDataContext4 checks apply.
        ''' </summary>
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 9)
            End If
            SaveCandidateInfo_Expressions_TypedDataContext6.expectedLocationsCount = 9
            ' The offset passes straight to TypedDataContext4, which runs all nine checks.
            Return SaveCandidateInfo_Expressions_TypedDataContext4.Validate(locationReferences, False, offset)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext6_ForReadOnly
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region


        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 9)
            End If
            SaveCandidateInfo_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount = 9
            ' Defers all checks to the read-only nine-slot level with the same offset.
            Return SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' Slot 9 holds exception here, while TypedDataContext5 and 8 use slot 9 for
    ''' andArgumentResolver. Which one applies depends on which variables sit at the end of the
    ''' list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext7
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' Count minus 10, so exception is the last reference.
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext7.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext7.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region

        Protected Property exception() As System.Exception
            Get
                ' CType to System.Exception returns Nothing for Nothing and throws
                ' InvalidCastException for a value of another type.
                Return CType(Me.GetVariableValue((9 + Me.locationsOffset)), System.Exception)
            End Get
            Set(ByVal value As System.Exception)
                ' Any Exception, including derived types, can be stored here. Validate requires
                ' only the declared type to be exactly Exception.
                Me.SetVariableValue((9 + Me.locationsOffset), value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 10)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 10)
            End If
            SaveCandidateInfo_Expressions_TypedDataContext7.expectedLocationsCount = 10
            ' The type must be exactly System.Exception; a derived exception type fails the check.
            If (((locationReferences((offset + 9)).Name <> "exception") _
                            OrElse (locationReferences((offset + 9)).Type IsNot GetType(System.Exception)))) Then
                Return False
            End If
            ' The nine-slot checks then run with this offset. With 11 references the offset is 1,
            ' and exception must be index 10.
            Return SaveCandidateInfo_Expressions_TypedDataContext4.Validate(locationReferences, False, offset)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext7_ForReadOnly
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext7_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext7_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region

        Protected ReadOnly Property exception() As System.Exception
            Get
                ' Read-only access to slot 9, converted as in the writable level.
                Return CType(Me.GetVariableValue((9 + Me.locationsOffset)), System.Exception)
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 10)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 10)
            End If
            SaveCandidateInfo_Expressions_TypedDataContext7_ForReadOnly.expectedLocationsCount = 10
            If (((locationReferences((offset + 9)).Name <> "exception") _
                            OrElse (locationReferences((offset + 9)).Type IsNot GetType(System.Exception)))) Then
                Return False
            End If
            ' Defers slots 0 to 8 to the read-only nine-slot level.
            Return SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' This has the same layout and checks as TypedDataContext5.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext8
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' Count minus 10, once Validate has stored its count.
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext8.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext8.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region

        Protected Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                ' Same conversion and slot as TypedDataContext5's property.
                Return CType(Me.GetVariableValue((9 + Me.locationsOffset)), UiPath.Core.Activities.IPlaceholderResolver)
            End Get
            Set(ByVal value As UiPath.Core.Activities.IPlaceholderResolver)
                Me.SetVariableValue((9 + Me.locationsOffset), value)
            End Set
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 10)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 10)
            End If
            SaveCandidateInfo_Expressions_TypedDataContext8.expectedLocationsCount = 10
            If (((locationReferences((offset + 9)).Name <> "andArgumentResolver") _
                            OrElse (locationReferences((offset + 9)).Type IsNot GetType(UiPath.Core.Activities.IPlaceholderResolver)))) Then
                Return False
            End If
            ' Same chain of checks as TypedDataContext5, ending in TypedDataContext4.
            Return SaveCandidateInfo_Expressions_TypedDataContext4.Validate(locationReferences, False, offset)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext8_ForReadOnly
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext8_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext8_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region

        Protected ReadOnly Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                ' Read-only slot 9 access, converted to the interface type.
                Return CType(Me.GetVariableValue((9 + Me.locationsOffset)), UiPath.Core.Activities.IPlaceholderResolver)
            End Get
        End Property

        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 10)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 10)
            End If
            SaveCandidateInfo_Expressions_TypedDataContext8_ForReadOnly.expectedLocationsCount = 10
            If (((locationReferences((offset + 9)).Name <> "andArgumentResolver") _
                            OrElse (locationReferences((offset + 9)).Type IsNot GetType(UiPath.Core.Activities.IPlaceholderResolver)))) Then
                Return False
            End If
            ' Hands the remaining checks to the read-only nine-slot level.
            Return SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' This adds no slots and hosts the assignable out_ValidationErrors expression 17 in cache slot
    ''' 5.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext9
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' After Validate stores 9, the offset equals what TypedDataContext4 would compute,
                ' so the slots line up with those of the cache-slot-3 object built from the same
                ' list.
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext9.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext9.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region


        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
    #Region "Expression: ""out_ValidationErrors"""
        Friend Function __Expr17GetTree() As System.Linq.Expressions.Expression
            Dim expressionTree As System.Linq.Expressions.Expression(Of Func(Of System.String)) = Function() out_ValidationErrors

            Return Me.RewriteExpressionTree(expressionTree)
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Function __Expr17Get() As System.String
    #Else
        <DebuggerHidden()> _
        Public Function __Expr17Get() As System.String
    #End If
            ' Reads slot 0 live through the inherited property.
            Return out_ValidationErrors
        End Function

        Public Function ValueType___Expr17Get() As System.String
            Me.GetValueTypeValues()
            Dim result As System.String = Me.__Expr17Get()

            Return result
        End Function

    #If NET45 Then
        <CompilerGenerated(), _
              DebuggerHidden()> _
        Public Sub __Expr17Set(ByVal value As System.String)
    #Else
        <DebuggerHidden()> _
        Public Sub __Expr17Set(ByVal value As System.String)
    #End If
            ' Slot 0 changes at once through the inherited setter.
            out_ValidationErrors = value
        End Sub

        Public Sub ValueType___Expr17Set(ByVal value As System.String)
            Me.GetValueTypeValues()
            Me.__Expr17Set(value)
            ' The write-back rewrites slots 6 to 8, 1 and 2 from the refreshed copies. Slot 0 was
            ' already stored by the setter.
            Me.SetValueTypeValues()
        End Sub
    #End Region


        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 9)
            End If
            SaveCandidateInfo_Expressions_TypedDataContext9.expectedLocationsCount = 9
            ' All nine checks run in TypedDataContext4 with this offset.
            Return SaveCandidateInfo_Expressions_TypedDataContext4.Validate(locationReferences, False, offset)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext9_ForReadOnly
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext9_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext9_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region


        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 9)
            End If
            SaveCandidateInfo_Expressions_TypedDataContext9_ForReadOnly.expectedLocationsCount = 9
            ' Same deferral, in the read-only chain.
            Return SaveCandidateInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

    ''' <summary>
    ''' This adds no slots over TypedDataContext2 and expects the same four references.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext10
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext2

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' Count minus 4, the same offset TypedDataContext2 would compute.
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext10.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext10.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region


        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            SaveCandidateInfo_Expressions_TypedDataContext10.expectedLocationsCount = 4
            ' All four checks run in TypedDataContext2 and the levels below it, with this offset.
            Return SaveCandidateInfo_Expressions_TypedDataContext2.Validate(locationReferences, False, offset)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"), _
         System.ComponentModel.BrowsableAttribute(False), _
       System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Private Class SaveCandidateInfo_Expressions_TypedDataContext10_ForReadOnly
        Inherits SaveCandidateInfo_Expressions.SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly

        Private locationsOffset As Integer
        Private Shared expectedLocationsCount As Integer

    #Region "Constructors"

        Public Sub New(ByVal locations As IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext10_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locations As IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                ' Same computation, from the Location list.
                Me.SetLocationsOffset(locations.Count - SaveCandidateInfo_Expressions_TypedDataContext10_ForReadOnly.expectedLocationsCount)
            End If
        End Sub

        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub

    #End Region


        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Int32) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return False
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            SaveCandidateInfo_Expressions_TypedDataContext10_ForReadOnly.expectedLocationsCount = 4
            ' Defers to TypedDataContext2_ForReadOnly for slot 3 and then for slots 0 to 2.
            Return SaveCandidateInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, False, offset)
        End Function
    End Class

End Class
End Namespace
