Option Strict Off
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Statements
Imports System.Activities.XamlIntegration
Imports System.Collections.Generic
Imports System.Data
Imports System.Linq
Imports System.Linq.Expressions

Namespace Namespace_e84b
''' <summary>
''' This class runs the compiled expressions of the ExtractOrderInfo workflow. Each expression has a
''' fixed id from 0 to 19. CanExecuteExpression maps an expression's text to its id, and the other
''' members dispatch on that id. The nested context classes expose workflow variables as properties
''' indexed into the locations list, and each level of the inheritance chain adds the variables of
''' one more scope.
''' </summary>
Public Class ExtractOrderInfo_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot
    
    ''' <summary>
    ''' This is the activity whose compiled expressions this instance serves. It is set once in the
    ''' constructor and passed to every cache and activities lookup.
    ''' </summary>
    Private rootActivity As Activity
    
    ''' <summary>
    ''' This starts as Nothing and is filled on the first InvokeExpression call that has an activity
    ''' context.
    ''' </summary>
    Private dataContextActivities As Object
    
    ''' <summary>
    ''' This is always True and is passed unchanged to every helper. The activities lookup and all
    ''' cache lookups therefore agree on the same value.
    ''' </summary>
    Private forImplementation As Boolean = true
    
    ''' <summary>
    ''' The constructor only records the root after the Nothing check. It builds no contexts and
    ''' runs no Validate, so the shared expected counts and the activities lookup stay unset until
    ''' CanExecuteExpression or InvokeExpression is first called.
    ''' </summary>
    Public Sub New(ByVal rootActivity As Activity)
        MyBase.New
        ' A Nothing root is rejected here, because every later lookup needs it.
        If (rootActivity Is Nothing) Then
            Throw New ArgumentNullException("rootActivity")
        End If
        ' The same root goes to the activities lookup, to every cache lookup and to each
        ' GetLocation call in the activity-context overload, so every cached context and every
        ' returned location belongs to this one activity.
        Me.rootActivity = rootActivity
    End Sub
    
    ''' <summary>
    ''' Browsable(false) and EditorBrowsable(Never) only hide the member from designers and code
    ''' completion. Calls made through the ICompiledExpressionRoot interface are unaffected. The
    ''' same three attributes sit on every interface member of this class.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function GetLanguage() As String Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetLanguage
        ' The expression texts compared in CanExecuteExpression use VB syntax, so this value must
        ' stay "VB".
        Return "VB"
    End Function
    
    ''' <summary>
    ''' The activity-context overload turns an id into a result in three steps. It fetches the
    ''' context array for activityContext, fills the slot of the id's context class if that slot is
    ''' empty, and then either calls the class's ValueType getter or wraps its getter and setter in
    ''' a Location. Ids 3, 7, 8, 11, 12, 14 and 19 take the Location route. Every other id from 0 to
    ''' 19 returns a plain value.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function InvokeExpression(ByVal expressionId As Int32, ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' This is resolved on first use and reused afterwards. It depends only on rootActivity and
        ' forImplementation, and neither changes after construction.
        If (Me.dataContextActivities Is Nothing) Then
            ' The Context0 pair declares this helper, and it forwards the root and the flag to
            ' CompiledDataContext.GetDataContextActivities. Naming the read-only base class here
            ' therefore has no effect on the result.
            Me.dataContextActivities = ExtractOrderInfo_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(Me.rootActivity, Me.forImplementation)
        End If
        ' Each branch repeats the same three steps with its own class and slot. A new id needs
        ' five matching pieces, all naming the same context class: a branch here, a branch in the
        ' Location overload, a test in CanExecuteExpression, a tree branch, and an entry in
        ' GetRequiredLocations when the expression touches variables.
        If (expressionId = 0) Then
            ' The shared cache has nine slots, one per context type, and every branch below must
            ' agree on them. Slot 0 holds Context2_ForReadOnly, 1 holds Context2, 2 holds
            ' Context3_ForReadOnly, 3 holds Context3, 4 holds Context4, 5 holds
            ' Context6_ForReadOnly, 6 holds Context8_ForReadOnly, 7 holds Context8 and 8 holds
            ' Context10. The count 9 passed here must equal the number of slots. Expressions 0, 1,
            ' 2, 17 and 18 share slot 0. If any branch stores a different type in a slot, the
            ' CType that reads it throws InvalidCastException.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            ' A context is built only the first time this slot is empty in the array returned for
            ' this activity context. Later expressions that share the slot reuse it, together with
            ' the offset computed when it was first built.
            If (compiledDataContextCache(0) Is Nothing) Then
                ' True makes this top class compute its own offset as locations.Count minus its
                ' expected count of 2. With 2 references the offset is 0, so out_OrderData comes
                ' from position 0 and ____currentDirectory____ from position 1. With 5 references
                ' the offset is 3, and they come from positions 3 and 4.
                compiledDataContextCache(0) = New ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' The Boolean result is boxed into the Object return value, and the caller casts it
            ' back.
            Return CType(compiledDataContextCache(0),ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr0Get
        ElseIf (expressionId = 1) Then
            ' Slot 0 may already hold the context that expression 0 built. In that case the
            ' locations passed on this call are not used, and the offset computed at the first
            ' build stays in force.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(0) Is Nothing) Then
                compiledDataContextCache(0) = New ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' The process directory is read at the moment of evaluation. A change to it between
            ' two evaluations therefore shows up in the second result, even though the context
            ' object is reused.
            Return CType(compiledDataContextCache(0),ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr1Get
        ElseIf (expressionId = 2) Then
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(0) Is Nothing) Then
                compiledDataContextCache(0) = New ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' No part of this path is kept between evaluations. The type lookup, the FileInfo and
            ' the Combine all run again on every call.
            Return CType(compiledDataContextCache(0),ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr2Get
        ElseIf (expressionId = 3) Then
            ' Reference ids need the read-write class because only it declares setters. It takes
            ' slot 1 so it never meets the read-only instance in slot 0, which the CType for ids
            ' 0, 1, 2, 17 and 18 expects.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(1) Is Nothing) Then
                compiledDataContextCache(1) = New ExtractOrderInfo_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            ' Every branch that writes slot 1 stores a Context2, so this cast agrees with what ids
            ' 3 and 19 put there.
            Dim dataContext As ExtractOrderInfo_Expressions_TypedDataContext2 = CType(compiledDataContextCache(1),ExtractOrderInfo_Expressions_TypedDataContext2)
            ' Reference expressions return a Location wrapping this getter and setter, not a
            ' value. A write through it changes the process working directory.
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr3Get, AddressOf dataContext.ValueType___Expr3Set, expressionId, Me.rootActivity, activityContext)
        ElseIf (expressionId = 4) Then
            ' Context3_ForReadOnly expects 3 locations. With 3 references the offset is 0 and
            ' ExtractDataTable sits at position 2. With 4 references the offset is 1 and the table
            ' sits at position 3. Ids 4, 5, 6, 15 and 16 all read through this slot.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(2) Is Nothing) Then
                compiledDataContextCache(2) = New ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
            End If
            ' The result is a new table on each call, even though the context in slot 2 is reused.
            Return CType(compiledDataContextCache(2),ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr4Get
        ElseIf (expressionId = 5) Then
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(2) Is Nothing) Then
                compiledDataContextCache(2) = New ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
            End If
            ' The message comes back boxed as Object, matching the declared return type of its
            ' getter.
            Return CType(compiledDataContextCache(2),ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr5Get
        ElseIf (expressionId = 6) Then
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(2) Is Nothing) Then
                compiledDataContextCache(2) = New ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
            End If
            ' Each evaluation hands out a different empty dictionary, so two runs never share one
            ' order dictionary through this expression.
            Return CType(compiledDataContextCache(2),ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr6Get
        ElseIf (expressionId = 7) Then
            ' Context3 expects 3 locations like its read-only twin, but it lives in slot 3 and
            ' carries the setter that replaces out_OrderData.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext3.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(3) Is Nothing) Then
                compiledDataContextCache(3) = New ExtractOrderInfo_Expressions_TypedDataContext3(locations, activityContext, true)
            End If
            ' Only the id 7 branch writes slot 3, and it always stores a Context3, so this cast
            ' matches.
            Dim dataContext As ExtractOrderInfo_Expressions_TypedDataContext3 = CType(compiledDataContextCache(3),ExtractOrderInfo_Expressions_TypedDataContext3)
            ' Writing through this location replaces the out_OrderData argument itself. Any later
            ' writes through expression 14 then go into the new dictionary, and entries held by
            ' the old one are no longer reachable through out_OrderData.
            Return dataContext.GetLocation(Of Dictionary(Of String, String))(AddressOf dataContext.ValueType___Expr7Get, AddressOf dataContext.ValueType___Expr7Set, expressionId, Me.rootActivity, activityContext)
        ElseIf (expressionId = 8) Then
            ' Context4 expects 4 locations. With 4 references the offset is 0, ExtractDataTable is
            ' at position 2 and ContextTarget at position 3. The reference therefore validates
            ' only where ContextTarget is in scope, even though the expression never reads it.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(4) Is Nothing) Then
                compiledDataContextCache(4) = New ExtractOrderInfo_Expressions_TypedDataContext4(locations, activityContext, true)
            End If
            Dim dataContext As ExtractOrderInfo_Expressions_TypedDataContext4 = CType(compiledDataContextCache(4),ExtractOrderInfo_Expressions_TypedDataContext4)
            ' Writing through this location replaces the table held by ExtractDataTable. Rows of
            ' the previous table are not carried over to the new one.
            Return dataContext.GetLocation(Of DataTable)(AddressOf dataContext.ValueType___Expr8Get, AddressOf dataContext.ValueType___Expr8Set, expressionId, Me.rootActivity, activityContext)
        ElseIf (expressionId = 9) Then
            ' Context6_ForReadOnly also expects 4 locations ending in ContextTarget. The value
            ' form and the reference form of ExtractDataTable therefore need the same scope
            ' layout, but they are cached in different slots, 5 and 4.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(5) Is Nothing) Then
                compiledDataContextCache(5) = New ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(compiledDataContextCache(5),ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly).ValueType___Expr9Get
        ElseIf (expressionId = 10) Then
            ' Context8_ForReadOnly expects 8 locations. With 8 references the offset is 0 and row
            ' is read from position 5. With 10 references the offset is 2 and row comes from
            ' position 7. Ids 10 and 13 share slot 6.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(6) Is Nothing) Then
                compiledDataContextCache(6) = New ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(compiledDataContextCache(6),ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly).ValueType___Expr10Get
        ElseIf (expressionId = 11) Then
            ' Context8 is the read-write twin with the same 8-location window. Ids 11 and 14 share
            ' slot 7, so the Name location and the dictionary-entry location come from one context
            ' instance per activity context.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext8.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(7) Is Nothing) Then
                compiledDataContextCache(7) = New ExtractOrderInfo_Expressions_TypedDataContext8(locations, activityContext, true)
            End If
            Dim dataContext As ExtractOrderInfo_Expressions_TypedDataContext8 = CType(compiledDataContextCache(7),ExtractOrderInfo_Expressions_TypedDataContext8)
            ' A write through this location changes the Name variable. The getter and setter of
            ' expression 14 read Name each time they run, so the change redirects them to another
            ' key.
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr11Get, AddressOf dataContext.ValueType___Expr11Set, expressionId, Me.rootActivity, activityContext)
        ElseIf (expressionId = 12) Then
            ' Context10 adds no variables over Context8, so for the same list its offset equals
            ' Context8's. With 8 references the offset is 0 and Data is written at position 7.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext10.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(8) Is Nothing) Then
                compiledDataContextCache(8) = New ExtractOrderInfo_Expressions_TypedDataContext10(locations, activityContext, true)
            End If
            Dim dataContext As ExtractOrderInfo_Expressions_TypedDataContext10 = CType(compiledDataContextCache(8),ExtractOrderInfo_Expressions_TypedDataContext10)
            ' Writing through this location replaces the whole Data string held by the variable.
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr12Get, AddressOf dataContext.ValueType___Expr12Set, expressionId, Me.rootActivity, activityContext)
        ElseIf (expressionId = 13) Then
            ' This reuses the slot-6 instance that id 10 may have built, so both ids read at the
            ' same offset.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(6) Is Nothing) Then
                compiledDataContextCache(6) = New ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(compiledDataContextCache(6),ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly).ValueType___Expr13Get
        ElseIf (expressionId = 14) Then
            ' This reuses the slot-7 instance shared with id 11.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext8.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(7) Is Nothing) Then
                compiledDataContextCache(7) = New ExtractOrderInfo_Expressions_TypedDataContext8(locations, activityContext, true)
            End If
            Dim dataContext As ExtractOrderInfo_Expressions_TypedDataContext8 = CType(compiledDataContextCache(7),ExtractOrderInfo_Expressions_TypedDataContext8)
            ' The delegates passed to GetLocation read Name each time they run. One Location
            ' therefore always targets the key for the Name current at that moment, upper-cased.
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr14Get, AddressOf dataContext.ValueType___Expr14Set, expressionId, Me.rootActivity, activityContext)
        ElseIf (expressionId = 15) Then
            ' The order dump reads out_OrderData at window position 0 of the shared slot-2
            ' context.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(2) Is Nothing) Then
                compiledDataContextCache(2) = New ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(compiledDataContextCache(2),ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr15Get
        ElseIf (expressionId = 16) Then
            ' The end message needs no variable, but it still goes through the slot-2 context,
            ' like the start message.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(2) Is Nothing) Then
                compiledDataContextCache(2) = New ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(compiledDataContextCache(2),ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr16Get
        ElseIf (expressionId = 17) Then
            ' Id 17 returns the constant True through the same slot-0 context as id 0.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(0) Is Nothing) Then
                compiledDataContextCache(0) = New ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(compiledDataContextCache(0),ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr17Get
        ElseIf (expressionId = 18) Then
            ' Id 18 reads the ____currentDirectory____ variable at window position 1 of the slot-0
            ' context. Ids 1 and 2 read the process instead.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(0) Is Nothing) Then
                compiledDataContextCache(0) = New ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(compiledDataContextCache(0),ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr18Get
        ElseIf (expressionId = 19) Then
            ' Id 19 uses the same class and slot as id 3, and its getter and setter act on the
            ' process directory in the same way.
            Dim compiledDataContextCache() As CompiledDataContext = ExtractOrderInfo_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 9)
            If (compiledDataContextCache(1) Is Nothing) Then
                compiledDataContextCache(1) = New ExtractOrderInfo_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            Dim dataContext As ExtractOrderInfo_Expressions_TypedDataContext2 = CType(compiledDataContextCache(1),ExtractOrderInfo_Expressions_TypedDataContext2)
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr19Get, AddressOf dataContext.ValueType___Expr19Set, expressionId, Me.rootActivity, activityContext)
        Else
            ' Unknown ids return Nothing rather than throwing. CanExecuteExpression only hands out
            ' ids 0 through 19, and -1 when nothing matches.
            Return Nothing
        End If
    End Function
    
    ''' <summary>
    ''' The Location-list overload has no cache and no activity context. Each call builds the id's
    ''' context over the live locations, evaluates once and drops the context. Value ids return the
    ''' value, and reference ids return a Location over the same getter and setter pair as in the
    ''' other overload.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function InvokeExpression(ByVal expressionId As Int32, ByVal locations As IList(Of Location)) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' This overload receives live Location objects and builds a new context on every call,
        ' with no cache, so nothing carries over between evaluations. Each id must use the same
        ' context class as the other overload, because the index layout differs from class to
        ' class.
        If (expressionId = 0) Then
            ' The offset is locations.Count minus the count that Context2_ForReadOnly.Validate
            ' last wrote. With 6 live locations and that count at 2, the offset is 4, so
            ' ____currentDirectory____ is read from position 5 and out_OrderData from position 4.
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr0Get
        ElseIf (expressionId = 1) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr1Get
        ElseIf (expressionId = 2) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr2Get
        ElseIf (expressionId = 3) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext2(locations, true)
            ' This GetLocation form takes only the getter and setter, with no id, root or activity
            ' context, because none is at hand in this overload.
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr3Get, AddressOf dataContext.ValueType___Expr3Set)
        ElseIf (expressionId = 4) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, true)
            ' A new DataTable is returned and the context is then discarded, so nothing of it
            ' remains for the next call.
            Return dataContext.ValueType___Expr4Get
        ElseIf (expressionId = 5) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr5Get
        ElseIf (expressionId = 6) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr6Get
        ElseIf (expressionId = 7) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext3(locations, true)
            ' Setting this location stores a new dictionary into the live out_OrderData location.
            ' It does not copy the entries of the old dictionary.
            Return dataContext.GetLocation(Of Dictionary(Of String, String))(AddressOf dataContext.ValueType___Expr7Get, AddressOf dataContext.ValueType___Expr7Set)
        ElseIf (expressionId = 8) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext4(locations, true)
            ' Context4 computes its offset with an expected count of 4, so with 4 live locations
            ' the table location is position 2.
            Return dataContext.GetLocation(Of DataTable)(AddressOf dataContext.ValueType___Expr8Get, AddressOf dataContext.ValueType___Expr8Set)
        ElseIf (expressionId = 9) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly(locations, true)
            ' Context6_ForReadOnly also uses 4, so with 6 live locations the offset is 2 and the
            ' table is read from position 4.
            Return dataContext.ValueType___Expr9Get
        ElseIf (expressionId = 10) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly(locations, true)
            ' The row is read from window position 5 of a fresh Context8_ForReadOnly. With 8 live
            ' locations that is position 5 of the list.
            Return dataContext.ValueType___Expr10Get
        ElseIf (expressionId = 11) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext8(locations, true)
            ' A fresh Context8 is built on each call, so the offset is recomputed from the current
            ' list every time.
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr11Get, AddressOf dataContext.ValueType___Expr11Set)
        ElseIf (expressionId = 12) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext10(locations, true)
            ' Context10 keeps the 8-location window of Context8, so Data is written at position 7
            ' plus the offset.
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr12Get, AddressOf dataContext.ValueType___Expr12Set)
        ElseIf (expressionId = 13) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly(locations, true)
            ' Data is read once and returned as stored.
            Return dataContext.ValueType___Expr13Get
        ElseIf (expressionId = 14) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext8(locations, true)
            ' Writes through this location go into the dictionary that out_OrderData holds at the
            ' moment of the write, keyed by Name upper-cased.
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr14Get, AddressOf dataContext.ValueType___Expr14Set)
        ElseIf (expressionId = 15) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, true)
            ' The order dump is built from the live dictionary at the time of this call.
            Return dataContext.ValueType___Expr15Get
        ElseIf (expressionId = 16) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr16Get
        ElseIf (expressionId = 17) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr17Get
        ElseIf (expressionId = 18) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return dataContext.ValueType___Expr18Get
        ElseIf (expressionId = 19) Then
            Dim dataContext As New ExtractOrderInfo_Expressions_TypedDataContext2(locations, true)
            Return dataContext.GetLocation(Of String)(AddressOf dataContext.ValueType___Expr19Get, AddressOf dataContext.ValueType___Expr19Set)
        Else
            ' Unknown ids give Nothing here too, matching the other overload.
            Return Nothing
        End If
    End Function
    
    ''' <summary>
    ''' Every Validate call here passes validateLocationCount True. Each one therefore rejects a
    ''' list shorter than its class's expected count and computes its own offset as the list length
    ''' minus that count, before it reads any name.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function CanExecuteExpression(ByVal expressionText As String, ByVal isReference As Boolean, ByVal locations As IList(Of LocationReference), ByRef expressionId As Int32) As Boolean Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.CanExecuteExpression
        ' The tests run in order and the first match returns, so moving a test can change which id
        ' a text receives. A match needs the exact expression text, compared ordinally under the
        ' default Option Compare Binary, and the same reference-or-value flag. One text can map to
        ' two ids depending on that flag: ExtractDataTable is id 8 as a reference and id 9 as a
        ' value. A text match still fails if Validate rejects the current variable layout, and
        ' checking then moves on to the later tests.
        If ((isReference = false)  _
                    AndAlso (expressionText = "__QuabeDex.ExtractOrderInfo__.CompilationFlags.EnableCurrentDirectoryWra"& _ 
                        "pper")) Then
            ' Besides checking names and types, this call writes the shared expected count that
            ' the context constructors later read. Validate must therefore run for a context class
            ' before that class computes an offset.
            If ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                ' The id set here is the value the runtime later passes to InvokeExpression,
                ' GetRequiredLocations and GetExpressionTreeForExpression. All of them must pick
                ' the same context class for it.
                expressionId = 0
                Return true
            End If
        End If
        ' The value form of this text gets id 1, and the reference form is tested further down.
        ' Both need the two-location layout of out_OrderData and ____currentDirectory____,
        ' although neither one reads those variables.
        If ((isReference = false)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 1
                Return true
            End If
        End If
        ' Each doubled quote in the VB literal stands for one quote character in the text being
        ' compared. The & _ pieces join into a single string, and the split points carry no
        ' meaning.
        If ((isReference = false)  _
                    AndAlso (expressionText = "System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(""ElvoTix_Activit"& _ 
                        "ies.ExtractOrderInfo, ElvoTix.Activities"").Assembly.Location).Directory.Ful"& _ 
                        "lName, """".Replace(""\""C, System.IO.Path.DirectorySeparatorChar))")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 2
                Return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")) Then
            ' Context2 checks the same two positions as its read-only twin, so a list that passes
            ' one check passes the other.
            If ExtractOrderInfo_Expressions_TypedDataContext2.Validate(locations, true, 0) Then
                expressionId = 3
                Return true
            End If
        End If
        ' This constant reads no variable, yet it needs Context3_ForReadOnly's three-location
        ' check, so it is compiled only where ExtractDataTable is in scope.
        If ((isReference = false)  _
                    AndAlso (expressionText = "New System.Data.DataTable")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 4
                Return true
            End If
        End If
        ' The outer pair of doubled quotes makes the matched text a quoted VB string literal, not
        ' the bare message.
        If ((isReference = false)  _
                    AndAlso (expressionText = """Start - ElvoTix_ExtractOrderInfo""")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 5
                Return true
            End If
        End If
        ' The comparison is ordinal and case-sensitive. This text matches only with this exact
        ' casing of "new", "of" and "string", even though VB itself would accept any casing.
        If ((isReference = false)  _
                    AndAlso (expressionText = "new Dictionary(of string, String)")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 6
                Return true
            End If
        End If
        ' As a reference, out_OrderData validates through Context3, whose window ends at
        ' ExtractDataTable. The dictionary must therefore sit two positions before the table.
        If ((isReference = true)  _
                    AndAlso (expressionText = "out_OrderData")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext3.Validate(locations, true, 0) Then
                expressionId = 7
                Return true
            End If
        End If
        ' The reference form validates through Context4, and the value form below goes through
        ' Context6_ForReadOnly. Both expect 4 locations with ContextTarget last.
        If ((isReference = true)  _
                    AndAlso (expressionText = "ExtractDataTable")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext4.Validate(locations, true, 0) Then
                expressionId = 8
                Return true
            End If
        End If
        ' This test differs from the one above only in the flag, so the same text cannot get both
        ' ids in one call.
        If ((isReference = false)  _
                    AndAlso (expressionText = "ExtractDataTable")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 9
                Return true
            End If
        End If
        ' Context8_ForReadOnly checks eight positions, from out_OrderData up to Data. The row used
        ' is the DataRow at window position 5, not the Object-typed row at position 4.
        If ((isReference = false)  _
                    AndAlso (expressionText = "row(0).ToString")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 10
                Return true
            End If
        End If
        ' Name as a reference validates through Context8, which also holds the setter for
        ' expression 14's key.
        If ((isReference = true)  _
                    AndAlso (expressionText = "Name")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext8.Validate(locations, true, 0) Then
                expressionId = 11
                Return true
            End If
        End If
        ' The reference form of Data validates through Context10, and the value form below through
        ' Context8_ForReadOnly. Both expect 8 locations and check the same names, so a list that
        ' passes one check passes the other.
        If ((isReference = true)  _
                    AndAlso (expressionText = "Data")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext10.Validate(locations, true, 0) Then
                expressionId = 12
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "Data")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 13
                Return true
            End If
        End If
        ' The whole indexer expression is matched as one text. A workflow that writes the key in
        ' any other form gets no compiled expression here.
        If ((isReference = true)  _
                    AndAlso (expressionText = "out_OrderData(Name.ToUpper)")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext8.Validate(locations, true, 0) Then
                expressionId = 14
                Return true
            End If
        End If
        ' The text is the workflow's own VB expression, with doubled quotes standing for quote
        ' characters inside its literals. It validates through Context3_ForReadOnly, which reaches
        ' out_OrderData at window position 0.
        If ((isReference = false)  _
                    AndAlso (expressionText = """Order dump: ""+string.Join("", "", out_OrderData.Select(Function(x) x.Key+"": ""+x.Value))")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 15
                Return true
            End If
        End If
        ' This is matched literally, like the start message, with its quotes as part of the text.
        If ((isReference = false)  _
                    AndAlso (expressionText = """End - ElvoTix_ExtractOrderInfo""")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 16
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "__QuabeDex.ExtractOrderInfo__.CompilationFlags.EnableCurrentDirectoryWra"& _ 
                        "pper")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 17
                Return true
            End If
        End If
        ' The variable named ____currentDirectory____ is compiled as a plain value read at window
        ' position 1 of Context2_ForReadOnly.
        If ((isReference = false)  _
                    AndAlso (expressionText = "____currentDirectory____")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 18
                Return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")) Then
            If ExtractOrderInfo_Expressions_TypedDataContext2.Validate(locations, true, 0) Then
                expressionId = 19
                Return true
            End If
        End If
        ' -1 together with False means this root has no compiled expression for the text and flag
        ' given.
        expressionId = -1
        ' expressionId is a ByRef argument, so the caller always sees -1 after a failed match,
        ' whatever value it passed in.
        Return false
    End Function
    
    ''' <summary>
    ''' The blocks are separate Ifs, not ElseIf, but each tests a different id, so at most one block
    ''' adds names on any call.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function GetRequiredLocations(ByVal expressionId As Int32) As IList(Of String) Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetRequiredLocations
        ' This lists, per id, the names of the workflow variables the expression reads or writes.
        ' Ids not listed touch none: they are constants, new objects, or
        ' Environment.CurrentDirectory. Each list must match the variables the expression body
        ' actually uses.
        Dim result As New List(Of String)
        ' Expression 7 is the out_OrderData reference, so writing through it needs that variable.
        If (expressionId = 7) Then
            result.Add("out_OrderData")
        End If
        ' Ids 8 and 9 name the same variable. One is the reference form and the other the value
        ' form.
        If (expressionId = 8) Then
            result.Add("ExtractDataTable")
        End If
        If (expressionId = 9) Then
            result.Add("ExtractDataTable")
        End If
        ' The name listed is row, and no index is given. Expression 10 uses the DataRow-typed row
        ' at window position 5.
        If (expressionId = 10) Then
            result.Add("row")
        End If
        ' Expression 11 is the Name reference.
        If (expressionId = 11) Then
            result.Add("Name")
        End If
        ' Ids 12 and 13 are the reference and value forms of Data.
        If (expressionId = 12) Then
            result.Add("Data")
        End If
        If (expressionId = 13) Then
            result.Add("Data")
        End If
        ' Expression 14 indexes out_OrderData by Name, so it needs both.
        If (expressionId = 14) Then
            ' The two names are added in the order the expression uses them: the dictionary first,
            ' then the key source.
            result.Add("out_OrderData")
            result.Add("Name")
        End If
        ' The order dump reads only the dictionary.
        If (expressionId = 15) Then
            result.Add("out_OrderData")
        End If
        ' Only expression 18 reads the current-directory variable. Expressions 1, 2, 3 and 19 read
        ' the process setting directly.
        If (expressionId = 18) Then
            result.Add("____currentDirectory____")
        End If
        ' Each call returns a new list, so a caller that changes it affects nothing here. An
        ' unknown id gives an empty list.
        Return result
    End Function
    
    ''' <summary>
    ''' Every branch builds its context with the single-argument constructor and runs no Validate
    ''' first. The shared expected counts therefore play no part in building trees.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function GetExpressionTreeForExpression(ByVal expressionId As Int32, ByVal locationReferences As IList(Of LocationReference)) As System.Linq.Expressions.Expression Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetExpressionTreeForExpression
        ' Each id builds a LINQ tree of the same lambda as its Get method. These contexts are
        ' created without an offset, so every level keeps 0. The lambda here and the Get body must
        ' remain the same expression.
        If (expressionId = 0) Then
            ' Ids 0 and 17 give trees for the same constant lambda, built from separate methods.
            Return New ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr0GetTree
        ElseIf (expressionId = 1) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr1GetTree
        ElseIf (expressionId = 2) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr2GetTree
        ElseIf (expressionId = 3) Then
            ' The tree for a reference id is the getter's lambda only. The setter has no tree.
            Return New ExtractOrderInfo_Expressions_TypedDataContext2(locationReferences).__Expr3GetTree
        ElseIf (expressionId = 4) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locationReferences).__Expr4GetTree
        ElseIf (expressionId = 5) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locationReferences).__Expr5GetTree
        ElseIf (expressionId = 6) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locationReferences).__Expr6GetTree
        ElseIf (expressionId = 7) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext3(locationReferences).__Expr7GetTree
        ElseIf (expressionId = 8) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext4(locationReferences).__Expr8GetTree
        ElseIf (expressionId = 9) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly(locationReferences).__Expr9GetTree
        ElseIf (expressionId = 10) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly(locationReferences).__Expr10GetTree
        ElseIf (expressionId = 11) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext8(locationReferences).__Expr11GetTree
        ElseIf (expressionId = 12) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext10(locationReferences).__Expr12GetTree
        ElseIf (expressionId = 13) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly(locationReferences).__Expr13GetTree
        ElseIf (expressionId = 14) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext8(locationReferences).__Expr14GetTree
        ElseIf (expressionId = 15) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locationReferences).__Expr15GetTree
        ElseIf (expressionId = 16) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locationReferences).__Expr16GetTree
        ElseIf (expressionId = 17) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr17GetTree
        ElseIf (expressionId = 18) Then
            Return New ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locationReferences).__Expr18GetTree
        ElseIf (expressionId = 19) Then
            ' Id 19's tree has the same body as id 3's tree.
            Return New ExtractOrderInfo_Expressions_TypedDataContext2(locationReferences).__Expr19GetTree
        Else
            Return Nothing
        End If
    End Function
    
    ''' <summary>
    ''' This is the base of the read-write chain. It declares no variables and expects 0 locations.
    ''' Each derived level appends the variables of one scope, so a variable's index is its position
    ''' counted from the start of the window.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext0
        Inherits System.Activities.XamlIntegration.CompiledDataContext
        
        ''' <summary>
        ''' This offset is Private to Context0, so derived levels cannot see it. Each derived level
        ''' keeps its own copy and passes the value down through SetLocationsOffset. No property at
        ''' this level reads it.
        ''' </summary>
        Private locationsOffset As Int32
        
        ''' <summary>
        ''' This is Shared, so every instance and thread of this class sees one value. Only Validate
        ''' writes it, always with the same constant, and the constructors read it. Until Validate
        ''' has run once it holds 0, and a computed offset then equals the full location count.
        ''' </summary>
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' This is called with True only when Context0 itself is the class being built. Derived
        ''' classes always pass False. MyBase.New hands the list and the activity context to
        ''' CompiledDataContext, which the GetVariableValue and SetVariableValue calls in derived
        ''' levels rely on.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                ' This level expects 0 locations, so computing the offset here sets it to the full
                ' count. Derived levels always pass False and set the offset themselves.
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext0.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' This is the Location-list twin of the constructor above, used by the cache-free
        ''' overload. The base receives the live locations instead of references and an activity
        ''' context.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext0.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' This constructor is used only to build expression trees. It never sets an offset, so all
        ''' properties read from index positions as declared.
        ''' </summary>
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' This wraps the library call so that InvokeExpression can reach it through a private
        ''' nested class. The lookup depends only on the root and the flag.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
        
        ''' <summary>
        ''' This returns the cached context array for this activity context, with
        ''' compiledDataContextCount slots. Every caller passes 9.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' This is Overridable, but derived levels declare it with Overloads and no Overrides, so
        ''' they hide it instead of overriding it. A call made inside Context0, such as the one in
        ''' its constructor, runs only this version.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
        End Sub
        
        ''' <summary>
        ''' Context1.Validate calls this with validateLocationCount False and its own offset, and
        ''' this level ignores the offset. The count written here is the one Context0's constructors
        ''' subtract.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            ' This level has no variables to check, so the chain ends here. Its result is True
            ' once the count check above passes.
            ExtractOrderInfo_Expressions_TypedDataContext0.expectedLocationsCount = 0
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' This is the read-only twin of the base context. Its chain mirrors the read-write one but
    ''' exposes getters only, and value expressions use it.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext0_ForReadOnly
        Inherits System.Activities.XamlIntegration.CompiledDataContext
        
        ''' <summary>
        ''' This is the read-only chain's own copy of the offset, separate from the read-write
        ''' chain.
        ''' </summary>
        Private locationsOffset As Int32
        
        ''' <summary>
        ''' This Shared field is separate from Context0's, so the two chains never overwrite each
        ''' other's counts.
        ''' </summary>
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' When derived read-only levels are built, this constructor is called with False, so the
        ''' offset set here is always replaced by the one pushed down from the top class.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' InvokeExpression calls this helper, and it returns the same library result as Context0's
        ''' helper.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' As in Context0, derived levels hide this method rather than override it, so the offset
        ''' reaches this level only through their explicit MyBase calls.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
        End Sub
        
        ''' <summary>
        ''' Context1_ForReadOnly.Validate calls this with False and its offset, so the count check
        ''' above is skipped.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            ' This is the end of the read-only check chain. It always sets 0 and returns True once
            ' the count check above passes.
            ExtractOrderInfo_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount = 0
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' This level adds out_OrderData at index 0 of the window and expects 1 location.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext1
        Inherits ExtractOrderInfo_Expressions_TypedDataContext0
        
        ''' <summary>
        ''' This field hides Context0's field by name. out_OrderData reads this copy, which
        ''' SetLocationsOffset fills.
        ''' </summary>
        Private locationsOffset As Int32
        
        ''' <summary>
        ''' Validate writes 1 here, and the constructors subtract it only when they are asked to
        ''' compute an offset.
        ''' </summary>
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' If Context1 were built with True over 3 references, it would take an offset of 2 and
        ''' read out_OrderData at position 2. Derived levels avoid this by passing False.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext1.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext1.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' The property gives expression bodies a typed name for window position 0. Expression 7's
        ''' getter and setter go through it.
        ''' </summary>
        Protected Property out_OrderData() As Dictionary(Of String, String)
            Get
                ' This reads window position 0. The CType throws InvalidCastException if the
                ' location holds anything other than a Dictionary(Of String, String).
                Return CType(Me.GetVariableValue((0 + Me.locationsOffset)),Dictionary(Of String, String))
            End Get
            Set
                ' The setter writes to the same position the getter reads, so a dictionary stored
                ' through expression 7 is what later reads of out_OrderData return.
                Me.SetVariableValue((0 + Me.locationsOffset), value)
            End Set
        End Property
        
        ''' <summary>
        ''' This has the same body as every other cache helper.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' The value is stored in this level's copy first, so that out_OrderData reads it, and is
        ''' then passed to Context0, whose copy no property reads.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Shadows hides Context0.Validate by name. A Count below 1 rejects an empty list, and that
        ''' check runs only when this level is the top of the chain.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 1)) Then
                Return false
            End If
            If validateLocationCount Then
                ' Only the outermost Validate computes the offset, as the count minus the
                ' locations it expects. Nested calls pass False and keep the caller's offset, so
                ' every level checks positions in the same window. With 3 references and Context3
                ' at the top, the offset is 0 and this level checks position 0.
                offset = (locationReferences.Count - 1)
            End If
            ' The count is written before the name check, so a failed validation still leaves it
            ' at 1. The value is the same on every call.
            ExtractOrderInfo_Expressions_TypedDataContext1.expectedLocationsCount = 1
            ' out_OrderData must be the first entry in the window, with exactly the name
            ' "out_OrderData" and exactly the type Dictionary(Of String, String). A different name
            ' or type fails the whole chain, and the expression is then not compiled for that
            ' scope.
            If ((locationReferences(CType((offset + 0),Integer)).Name <> "out_OrderData")  _
                        OrElse (locationReferences(CType((offset + 0),Integer)).Type <> GetType(Dictionary(Of String, String)))) Then
                Return false
            End If
            Return ExtractOrderInfo_Expressions_TypedDataContext0.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This is the read-only form of the out_OrderData level. It has the same index 0 and the same
    ''' checks.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext1_ForReadOnly
        Inherits ExtractOrderInfo_Expressions_TypedDataContext0_ForReadOnly
        
        ''' <summary>
        ''' This is the read-only copy of the level-1 offset. out_OrderData at this level reads it.
        ''' </summary>
        Private locationsOffset As Int32
        
        ''' <summary>
        ''' Validate writes 1 here, the same value as in the read-write chain.
        ''' </summary>
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' As in the read-write chain, derived levels call this with False, so only the top class
        ''' derives the offset.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' This level exposes no setter, so value expressions cannot write out_OrderData through
        ''' it.
        ''' </summary>
        Protected ReadOnly Property out_OrderData() As Dictionary(Of String, String)
            Get
                Return CType(Me.GetVariableValue((0 + Me.locationsOffset)),Dictionary(Of String, String))
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' The value is stored here for out_OrderData and then handed to Context0_ForReadOnly.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' A list of 1 reference gives an offset of 0 and checks position 0. A list of 2 gives an
        ''' offset of 1 and checks position 1.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 1)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 1)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount = 1
            ' The name and type checks are the same as in the read-write chain. The two chains
            ' must stay in step, or a value and a reference to the same variable would validate
            ' differently.
            If ((locationReferences(CType((offset + 0),Integer)).Name <> "out_OrderData")  _
                        OrElse (locationReferences(CType((offset + 0),Integer)).Type <> GetType(Dictionary(Of String, String)))) Then
                Return false
            End If
            Return ExtractOrderInfo_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This level adds ____currentDirectory____ at index 1 and expects 2 locations. It carries the
    ''' reference expressions 3 and 19, which both write Environment.CurrentDirectory.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext2
        Inherits ExtractOrderInfo_Expressions_TypedDataContext1
        
        ''' <summary>
        ''' This copy is read by ____currentDirectory____ at this level.
        ''' </summary>
        Private locationsOffset As Int32
        
        ''' <summary>
        ''' Validate writes 2 here, and both Context2 constructors subtract it.
        ''' </summary>
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' With True and 2 references the offset is 0. With 4 references it is 2, so out_OrderData
        ''' is read at position 2 and ____currentDirectory____ at position 3.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext2.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext2.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' This exposes window position 1 under its literal name. Expressions 3 and 19 do not use
        ''' it; they act on the process setting instead.
        ''' </summary>
        Protected Property ____currentDirectory____() As String
            Get
                ' This reads window position 1, which must hold a String.
                Return CType(Me.GetVariableValue((1 + Me.locationsOffset)),String)
            End Get
            Set
                ' The setter writes the variable only. It does not change the process directory.
                Me.SetVariableValue((1 + Me.locationsOffset), value)
            End Set
        End Property
        
        ''' <summary>
        ''' This has the same body as every other cache helper.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' The value is stored in this level's copy for ____currentDirectory____, then passed to
        ''' Context1 for out_OrderData, and from there to Context0.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The lambda has the same body as __Expr3Get. The base class's RewriteExpressionTree
        ''' processes it, and its result is what GetExpressionTreeForExpression returns for id 3.
        ''' </summary>
        Friend Function __Expr3GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr3Get() As String
            Return System.Environment.CurrentDirectory
        End Function
        
        ''' <summary>
        ''' GetValueTypeValues runs before the read, the same order the setter wrapper uses.
        ''' </summary>
        Public Function ValueType___Expr3Get() As String
            MyBase.GetValueTypeValues
            Return Me.__Expr3Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr3Set(ByVal value As String)
            ' Environment.CurrentDirectory is one setting for the whole process. Changing it here
            ' changes how relative paths resolve for everything else running in the process. The
            ' setter throws ArgumentNullException for Nothing, ArgumentException for an empty
            ' string, and DirectoryNotFoundException for a folder that does not exist.
            System.Environment.CurrentDirectory = value
        End Sub
        
        Public Sub ValueType___Expr3Set(ByVal value As String)
            MyBase.GetValueTypeValues
            Me.__Expr3Set(value)
            ' GetValueTypeValues runs before the set so the context starts from current values.
            ' SetValueTypeValues runs after it to push any change back to the locations.
            MyBase.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' This lambda has the same body as expression 3's lambda.
        ''' </summary>
        Friend Function __Expr19GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr19Get() As String
            Return System.Environment.CurrentDirectory
        End Function
        
        ''' <summary>
        ''' This wraps the read in the same way as the getter for expression 3.
        ''' </summary>
        Public Function ValueType___Expr19Get() As String
            MyBase.GetValueTypeValues
            Return Me.__Expr19Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr19Set(ByVal value As String)
            ' This has the same process-wide effect and the same exceptions as the setter for
            ' expression 3.
            System.Environment.CurrentDirectory = value
        End Sub
        
        ''' <summary>
        ''' The Get-set-Set order is the same as in the wrapper for expression 3.
        ''' </summary>
        Public Sub ValueType___Expr19Set(ByVal value As String)
            MyBase.GetValueTypeValues
            Me.__Expr19Set(value)
            MyBase.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' With 2 references the offset is 0, and this level checks position 1 before Context1
        ''' checks position 0.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 2)
            End If
            ' The count is written before any name is checked, so it is set even when validation
            ' fails.
            ExtractOrderInfo_Expressions_TypedDataContext2.expectedLocationsCount = 2
            ' Position 1 must be the current-directory variable, typed String, and the chain then
            ' checks out_OrderData at position 0.
            If ((locationReferences(CType((offset + 1),Integer)).Name <> "____currentDirectory____")  _
                        OrElse (locationReferences(CType((offset + 1),Integer)).Type <> GetType(String))) Then
                Return false
            End If
            ' The call passes False, so Context1 reuses this offset instead of computing its own
            ' from its expected count of 1.
            Return ExtractOrderInfo_Expressions_TypedDataContext1.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This read-only level carries the current-directory value expressions 0, 1, 2, 17 and 18. It
    ''' lives in cache slot 0.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly
        Inherits ExtractOrderInfo_Expressions_TypedDataContext1_ForReadOnly
        
        ''' <summary>
        ''' This copy is read by the read-only ____currentDirectory____ property.
        ''' </summary>
        Private locationsOffset As Int32
        
        ''' <summary>
        ''' Validate writes 2 here, and the cache-free overload subtracts it for ids 0, 1, 2, 17 and
        ''' 18.
        ''' </summary>
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' InvokeExpression builds this class with True, so its expected count of 2 alone sets the
        ''' offset for the whole read-only chain below it.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' The property is read-only at this level, so expression 18 can read the variable but no
        ''' expression here can write it.
        ''' </summary>
        Protected ReadOnly Property ____currentDirectory____() As String
            Get
                Return CType(Me.GetVariableValue((1 + Me.locationsOffset)),String)
            End Get
        End Property
        
        ''' <summary>
        ''' This has the same body as every other cache helper.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' The value is stored here, then passed down through Context1_ForReadOnly to
        ''' Context0_ForReadOnly.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr0GetTree() As System.Linq.Expressions.Expression
            ' This is the constant True. It reads no variable, so GetRequiredLocations lists
            ' nothing for id 0.
            Dim exprTree As Expression(Of Func(Of Boolean)) = Function() true
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        ''' <summary>
        ''' The constant result does not depend on the offset or on any location.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr0Get() As Boolean
            Return true
        End Function
        
        ''' <summary>
        ''' The GetValueTypeValues call still runs, although the expression reads nothing.
        ''' </summary>
        Public Function ValueType___Expr0Get() As Boolean
            MyBase.GetValueTypeValues
            Return Me.__Expr0Get
        End Function
        
        ''' <summary>
        ''' The lambda must stay identical to __Expr1Get so that the tree and the compiled code
        ''' agree.
        ''' </summary>
        Friend Function __Expr1GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of String)) = Function() System.Environment.CurrentDirectory
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr1Get() As String
            ' This reads the process setting directly, not the ____currentDirectory____ variable,
            ' so its value can differ from expression 18.
            Return System.Environment.CurrentDirectory
        End Function
        
        ''' <summary>
        ''' The wrapper returns the process directory read at call time.
        ''' </summary>
        Public Function ValueType___Expr1Get() As String
            MyBase.GetValueTypeValues
            Return Me.__Expr1Get
        End Function
        
        ''' <summary>
        ''' The lambda is the same expression as __Expr2Get, with the same type-name string.
        ''' </summary>
        Friend Function __Expr2GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of String)) = Function() System.IO.Path.Combine(New System.IO.FileInfo(System.Type.GetType("QuabeDex.ExtractOrderInfo, ElvoTix.Activities").Assembly.Location).Directory.FullName,"".Replace("\"c, System.IO.Path.DirectorySeparatorChar))
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr2Get() As String
            ' Type.GetType returns Nothing when the named type cannot be loaded, and the Assembly
            ' access then throws NullReferenceException. Assembly.Location is empty for an
            ' assembly loaded from bytes, and FileInfo then throws ArgumentException. The path
            ' starts from the folder that holds the assembly file, not from the current directory.
            Return System.IO.Path.Combine(New System.IO.FileInfo(System.Type.GetType("QuabeDex.ExtractOrderInfo, ElvoTix.Activities").Assembly.Location).Directory.FullName,"".Replace("\"c, System.IO.Path.DirectorySeparatorChar))
        End Function
        
        ''' <summary>
        ''' Any exception from the path building passes straight through this wrapper to the caller.
        ''' </summary>
        Public Function ValueType___Expr2Get() As String
            MyBase.GetValueTypeValues
            Return Me.__Expr2Get
        End Function
        
        ''' <summary>
        ''' Id 17 gets its own copy of the constant lambda.
        ''' </summary>
        Friend Function __Expr17GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of Boolean)) = Function() true
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        ''' <summary>
        ''' This returns the same constant as __Expr0Get.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr17Get() As Boolean
            Return true
        End Function
        
        ''' <summary>
        ''' This wraps the constant in the same way as id 0.
        ''' </summary>
        Public Function ValueType___Expr17Get() As Boolean
            MyBase.GetValueTypeValues
            Return Me.__Expr17Get
        End Function
        
        ''' <summary>
        ''' Here the lambda reads the property, so the tree refers to the variable and not to the
        ''' process setting.
        ''' </summary>
        Friend Function __Expr18GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of String)) = Function() ____currentDirectory____
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr18Get() As String
            ' This returns the workflow variable, which keeps whatever was stored in it even if
            ' the process directory has changed since.
            Return ____currentDirectory____
        End Function
        
        ''' <summary>
        ''' GetValueTypeValues runs first, so the value returned comes from the variable's location
        ''' at call time.
        ''' </summary>
        Public Function ValueType___Expr18Get() As String
            MyBase.GetValueTypeValues
            Return Me.__Expr18Get
        End Function
        
        ''' <summary>
        ''' This has the same checks as Context2.Validate, against the read-only chain's Shared
        ''' counts.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 2)
            End If
            ' This count is the one the cache-free overload subtracts.
            ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount = 2
            If ((locationReferences(CType((offset + 1),Integer)).Name <> "____currentDirectory____")  _
                        OrElse (locationReferences(CType((offset + 1),Integer)).Type <> GetType(String))) Then
                Return false
            End If
            ' The call passes False, so Context1_ForReadOnly checks position 0 of the same window.
            Return ExtractOrderInfo_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This level adds ExtractDataTable at index 2 and expects 3 locations. It carries reference
    ''' expression 7 and lives in cache slot 3.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext3
        Inherits ExtractOrderInfo_Expressions_TypedDataContext2
        
        ''' <summary>
        ''' This copy is read by ExtractDataTable at this level.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' With True and 3 references the offset is 0. With 5 references it is 2, so out_OrderData
        ''' comes from position 2 and ExtractDataTable from position 4.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext3.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext3.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property ExtractDataTable() As DataTable
            Get
                ' This reads window position 2. The CType throws InvalidCastException unless the
                ' location holds a DataTable or Nothing.
                Return CType(Me.GetVariableValue((2 + Me.locationsOffset)),DataTable)
            End Get
            Set
                ' The setter replaces the table reference stored in the variable.
                Me.SetVariableValue((2 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' The value is stored for ExtractDataTable, then passed to Context2 and further down the
        ''' chain.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The lambda reads out_OrderData, which is declared two levels down at window position 0.
        ''' </summary>
        Friend Function __Expr7GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of Dictionary(Of String, String))) = Function() out_OrderData
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        ''' <summary>
        ''' This returns the dictionary object itself, not a copy.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr7Get() As Dictionary(Of String, String)
            Return out_OrderData
        End Function
        
        ''' <summary>
        ''' InvokeExpression passes this wrapper to GetLocation as the getter for expression 7.
        ''' </summary>
        Public Function ValueType___Expr7Get() As Dictionary(Of String, String)
            MyBase.GetValueTypeValues
            Return Me.__Expr7Get
        End Function
        
        ''' <summary>
        ''' The assignment goes through Context1's out_OrderData setter, at window position 0.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr7Set(ByVal value As Dictionary(Of String, String))
            out_OrderData = value
        End Sub
        
        ''' <summary>
        ''' This wrapper is the setter handed to GetLocation for expression 7.
        ''' </summary>
        Public Sub ValueType___Expr7Set(ByVal value As Dictionary(Of String, String))
            MyBase.GetValueTypeValues
            Me.__Expr7Set(value)
            MyBase.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' With 3 references the offset is 0. This level checks position 2, then Context2 checks
        ''' position 1 and Context1 checks position 0.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 3)
            End If
            ' Like every level, this writes its count before the name check.
            ExtractOrderInfo_Expressions_TypedDataContext3.expectedLocationsCount = 3
            ' Position 2 must be ExtractDataTable, typed exactly DataTable.
            If ((locationReferences(CType((offset + 2),Integer)).Name <> "ExtractDataTable")  _
                        OrElse (locationReferences(CType((offset + 2),Integer)).Type <> GetType(DataTable))) Then
                Return false
            End If
            ' The call passes False, so the lower levels reuse this offset.
            Return ExtractOrderInfo_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This read-only level carries the table default, the start and end messages, the new
    ''' dictionary and the order dump. It lives in cache slot 2.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly
        Inherits ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly
        
        ''' <summary>
        ''' This copy is read by the read-only ExtractDataTable at this level.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' InvokeExpression builds this class with True for ids 4, 5, 6, 15 and 16, so its expected
        ''' count of 3 sets the offset for that slot.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' This is read-only at this level, so no value expression here can replace the table.
        ''' </summary>
        Protected ReadOnly Property ExtractDataTable() As DataTable
            Get
                Return CType(Me.GetVariableValue((2 + Me.locationsOffset)),DataTable)
            End Get
        End Property
        
        ''' <summary>
        ''' This has the same body as every other cache helper.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' The value is stored for ExtractDataTable, then passed down to Context2_ForReadOnly for
        ''' ____currentDirectory____ and out_OrderData.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The lambda must stay identical to __Expr4Get.
        ''' </summary>
        Friend Function __Expr4GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of DataTable)) = Function() New System.Data.DataTable
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr4Get() As DataTable
            ' This returns a new table with no columns on every evaluation, so each run starts
            ' without rows from an earlier one.
            Return New System.Data.DataTable
        End Function
        
        ''' <summary>
        ''' The wrapper returns the new table directly.
        ''' </summary>
        Public Function ValueType___Expr4Get() As DataTable
            MyBase.GetValueTypeValues
            Return Me.__Expr4Get
        End Function
        
        ''' <summary>
        ''' The tree is typed Func(Of Object), matching the Object return type of __Expr5Get.
        ''' </summary>
        Friend Function __Expr5GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of Object)) = Function() "Start - ElvoTix_ExtractOrderInfo"
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr5Get() As Object
            ' This is declared as Object, so callers receive the string boxed. Its quoted form is
            ' matched literally in CanExecuteExpression, so a change to the text must also be made
            ' there.
            Return "Start - ElvoTix_ExtractOrderInfo"
        End Function
        
        ''' <summary>
        ''' The wrapper passes the boxed message through unchanged.
        ''' </summary>
        Public Function ValueType___Expr5Get() As Object
            MyBase.GetValueTypeValues
            Return Me.__Expr5Get
        End Function
        
        ''' <summary>
        ''' The tree builds the dictionary with the default comparer, the same as __Expr6Get.
        ''' </summary>
        Friend Function __Expr6GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of Dictionary(Of String, String))) = Function() New Dictionary(Of String, String)
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr6Get() As Dictionary(Of String, String)
            ' Each evaluation returns a new, empty dictionary with the default comparer, which is
            ' ordinal and case-sensitive. Keys behave as case-insensitive only because expression
            ' 14 upper-cases every key it writes or reads.
            Return New Dictionary(Of String, String)
        End Function
        
        ''' <summary>
        ''' The wrapper returns the new dictionary directly.
        ''' </summary>
        Public Function ValueType___Expr6Get() As Dictionary(Of String, String)
            MyBase.GetValueTypeValues
            Return Me.__Expr6Get
        End Function
        
        ''' <summary>
        ''' The tree holds the same concatenation and Select as __Expr15Get. It is typed Func(Of
        ''' Object) to match the getter's return type.
        ''' </summary>
        Friend Function __Expr15GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of Object)) = Function() ("Order dump: "+String.Join(", ", out_OrderData.Select(Function(x) x.Key+": "+x.Value)))
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr15Get() As Object
            ' The result is one line built from "KEY: value" pairs joined by ", ". For { "ID" →
            ' "42", "QTY" → "3" } it gives "Order dump: ID: 42, QTY: 3". An empty dictionary gives
            ' "Order dump: " with nothing after it. A Nothing value adds no text after "KEY: ",
            ' because VB string + treats Nothing as empty. A Nothing dictionary makes Select throw
            ' ArgumentNullException. Pair order follows the dictionary's enumeration order.
            Return ("Order dump: "+String.Join(", ", out_OrderData.Select(Function(x) x.Key+": "+x.Value)))
        End Function
        
        ''' <summary>
        ''' GetValueTypeValues runs before the dictionary is read and joined.
        ''' </summary>
        Public Function ValueType___Expr15Get() As Object
            MyBase.GetValueTypeValues
            Return Me.__Expr15Get
        End Function
        
        ''' <summary>
        ''' The tree is typed Func(Of Object), like the start message's tree.
        ''' </summary>
        Friend Function __Expr16GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of Object)) = Function() "End - ElvoTix_ExtractOrderInfo"
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr16Get() As Object
            ' This is the closing counterpart of the start message. The same rule applies: the
            ' quoted text is matched literally in CanExecuteExpression.
            Return "End - ElvoTix_ExtractOrderInfo"
        End Function
        
        ''' <summary>
        ''' The wrapper passes the boxed message through unchanged.
        ''' </summary>
        Public Function ValueType___Expr16Get() As Object
            MyBase.GetValueTypeValues
            Return Me.__Expr16Get
        End Function
        
        ''' <summary>
        ''' This has the same checks as Context3.Validate, writing the read-only chain's Shared
        ''' counts.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 3)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount = 3
            ' The table must be typed exactly DataTable. A subclass type fails this comparison.
            If ((locationReferences(CType((offset + 2),Integer)).Name <> "ExtractDataTable")  _
                        OrElse (locationReferences(CType((offset + 2),Integer)).Type <> GetType(DataTable))) Then
                Return false
            End If
            ' The call passes False, so the lower read-only levels check positions 1 and 0 of this
            ' window.
            Return ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This level adds ContextTarget at index 3 and expects 4 locations. It carries reference
    ''' expression 8 on ExtractDataTable and lives in cache slot 4.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext4
        Inherits ExtractOrderInfo_Expressions_TypedDataContext3
        
        ''' <summary>
        ''' This copy is read by ContextTarget at this level.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' With True and 4 references the offset is 0. With 6 references it is 2, so ContextTarget
        ''' comes from position 5 and ExtractDataTable from position 4.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext4.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext4.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property ContextTarget() As Object
            Get
                ' This reads window position 3 as an untyped Object, so no cast is applied.
                Return Me.GetVariableValue((3 + Me.locationsOffset))
            End Get
            Set
                ' Any object can be stored here, because the property is typed Object.
                Me.SetVariableValue((3 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' The value is stored for ContextTarget, then passed down so ExtractDataTable and the
        ''' lower variables use the same window.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The lambda reads ExtractDataTable, declared one level down at window position 2.
        ''' </summary>
        Friend Function __Expr8GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of DataTable)) = Function() ExtractDataTable
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        ''' <summary>
        ''' This returns the table the variable holds at call time.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr8Get() As DataTable
            Return ExtractDataTable
        End Function
        
        Public Function ValueType___Expr8Get() As DataTable
            MyBase.GetValueTypeValues
            Return Me.__Expr8Get
        End Function
        
        ''' <summary>
        ''' The assignment goes through Context3's setter at window position 2.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr8Set(ByVal value As DataTable)
            ExtractDataTable = value
        End Sub
        
        ''' <summary>
        ''' This wrapper is the setter that InvokeExpression hands to GetLocation for id 8.
        ''' </summary>
        Public Sub ValueType___Expr8Set(ByVal value As DataTable)
            MyBase.GetValueTypeValues
            Me.__Expr8Set(value)
            MyBase.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' With 4 references the offset is 0. This level checks position 3, then Context3, Context2
        ''' and Context1 check positions 2, 1 and 0.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext4.expectedLocationsCount = 4
            ' Position 3 must be named ContextTarget and declared as Object. A more specific
            ' declared type fails the check.
            If ((locationReferences(CType((offset + 3),Integer)).Name <> "ContextTarget")  _
                        OrElse (locationReferences(CType((offset + 3),Integer)).Type <> GetType(Object))) Then
                Return false
            End If
            ' The call passes False, so Context3 reuses this offset.
            Return ExtractOrderInfo_Expressions_TypedDataContext3.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This is the read-only form of the ContextTarget level, with index 3 and 4 expected
    ''' locations.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext4_ForReadOnly
        Inherits ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly
        
        ''' <summary>
        ''' This copy is read by the read-only ContextTarget at this level.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' This class is a base of Context6_ForReadOnly, whose constructor calls this one with
        ''' False.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' The untyped read applies no cast, so it cannot throw InvalidCastException.
        ''' </summary>
        Protected ReadOnly Property ContextTarget() As Object
            Get
                Return Me.GetVariableValue((3 + Me.locationsOffset))
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The checks match Context4.Validate, writing the read-only counts.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount = 4
            ' Position 3 must be declared exactly as Object, just as in the read-write chain.
            If ((locationReferences(CType((offset + 3),Integer)).Name <> "ContextTarget")  _
                        OrElse (locationReferences(CType((offset + 3),Integer)).Type <> GetType(Object))) Then
                Return false
            End If
            ' The call passes False, so the lower read-only levels reuse this offset.
            Return ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This level adds the Object-typed row at index 4 and expects 5 locations. It carries no
    ''' expressions of its own.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext5
        Inherits ExtractOrderInfo_Expressions_TypedDataContext4
        
        ''' <summary>
        ''' This copy is read by the Object-typed row at window position 4.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' Context7 calls this constructor with False, so Context5's count of 5 never sets the
        ''' offset in that chain.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext5.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext5.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property row() As Object
            Get
                ' This reads window position 4 untyped. Derived levels hide it with the
                ' DataRow-typed row.
                Return Me.GetVariableValue((4 + Me.locationsOffset))
            End Get
            Set
                ' The setter accepts any object, because this row is typed Object.
                Me.SetVariableValue((4 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' With 5 references the offset is 0 and position 4 is checked. As part of Context7's
        ''' chain, this level checks the same position 4 of Context7's window.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 5)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 5)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext5.expectedLocationsCount = 5
            ' This row must be declared as Object. A DataRow-typed row at this position fails the
            ' check.
            If ((locationReferences(CType((offset + 4),Integer)).Name <> "row")  _
                        OrElse (locationReferences(CType((offset + 4),Integer)).Type <> GetType(Object))) Then
                Return false
            End If
            ' The call passes False, so Context4 reuses this offset.
            Return ExtractOrderInfo_Expressions_TypedDataContext4.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This is the read-only form of the index-4 row level. It exists so the DataRow level above
    ''' has the same layout in both chains.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext5_ForReadOnly
        Inherits ExtractOrderInfo_Expressions_TypedDataContext4_ForReadOnly
        
        ''' <summary>
        ''' This copy is read by the read-only Object-typed row.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' This read-only row is hidden in Context7_ForReadOnly by the DataRow row.
        ''' </summary>
        Protected ReadOnly Property row() As Object
            Get
                Return Me.GetVariableValue((4 + Me.locationsOffset))
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The checks match Context5.Validate, writing the read-only counts.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 5)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 5)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount = 5
            ' Both chains require the same name and the Object type at position 4.
            If ((locationReferences(CType((offset + 4),Integer)).Name <> "row")  _
                        OrElse (locationReferences(CType((offset + 4),Integer)).Type <> GetType(Object))) Then
                Return false
            End If
            Return ExtractOrderInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This level adds no variables, so its expected count stays 4, the same as the level it
    ''' extends. It keeps the ContextTarget layout while skipping the row levels.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext6
        Inherits ExtractOrderInfo_Expressions_TypedDataContext4
        
        ''' <summary>
        ''' This copy exists even though the level declares no property that reads it.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' With True and 4 references the offset is 0, the same as Context4 would compute for that
        ''' list.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext6.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext6.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' With 4 references the offset is 0, and the checks are Context4's, run over the same
        ''' window.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext6.expectedLocationsCount = 4
            ' There is nothing to check at this level, so validation is just the ContextTarget
            ' level's checks with the same offset.
            Return ExtractOrderInfo_Expressions_TypedDataContext4.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This read-only level carries expression 9, the value of ExtractDataTable, and lives in cache
    ''' slot 5.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly
        Inherits ExtractOrderInfo_Expressions_TypedDataContext4_ForReadOnly
        
        ''' <summary>
        ''' This copy is pushed down with the rest, but no property at this level reads it.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' InvokeExpression builds this class with True for id 9, so the count of 4 sets the
        ''' offset. With 6 references it is 2, and the table is read from position 4.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The lambda reads ExtractDataTable through the read-only property declared at the level-3
        ''' read-only class.
        ''' </summary>
        Friend Function __Expr9GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of DataTable)) = Function() ExtractDataTable
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr9Get() As DataTable
            ' This returns the table object itself, so rows added through it change the variable's
            ' table.
            Return ExtractDataTable
        End Function
        
        ''' <summary>
        ''' The wrapper returns the table reference directly.
        ''' </summary>
        Public Function ValueType___Expr9Get() As DataTable
            MyBase.GetValueTypeValues
            Return Me.__Expr9Get
        End Function
        
        ''' <summary>
        ''' With 4 references the offset is 0, and the checks are Context4_ForReadOnly's.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount = 4
            ' The call passes False, so ContextTarget and the lower variables are checked in this
            ' same window.
            Return ExtractOrderInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This level adds the DataRow-typed row at index 5 and expects 6 locations.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext7
        Inherits ExtractOrderInfo_Expressions_TypedDataContext5
        
        ''' <summary>
        ''' This copy is read by the DataRow row at window position 5.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' Context8 calls this constructor with False, so Context7's count of 6 never sets the
        ''' offset for Context8.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext7.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext7.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property row() As DataRow
            Get
                ' This hides the Object-typed row at index 4 declared two levels down. Expressions
                ' in derived contexts that say row get this DataRow at index 5. The CType throws
                ' InvalidCastException if the location holds something other than a DataRow.
                Return CType(Me.GetVariableValue((5 + Me.locationsOffset)),DataRow)
            End Get
            Set
                ' The setter writes window position 5. It does not touch the Object-typed row at
                ' position 4.
                Me.SetVariableValue((5 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' With 6 references the offset is 0, and position 5 is checked before Context5 checks
        ''' position 4.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 6)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 6)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext7.expectedLocationsCount = 6
            ' The row here must be typed DataRow. The Object-typed row checked one level down at
            ' position 4 is a separate entry.
            If ((locationReferences(CType((offset + 5),Integer)).Name <> "row")  _
                        OrElse (locationReferences(CType((offset + 5),Integer)).Type <> GetType(DataRow))) Then
                Return false
            End If
            ' The call passes False, so Context5 reuses this offset.
            Return ExtractOrderInfo_Expressions_TypedDataContext5.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This is the read-only form of the DataRow level, with index 5 and 6 expected locations.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext7_ForReadOnly
        Inherits ExtractOrderInfo_Expressions_TypedDataContext5_ForReadOnly
        
        ''' <summary>
        ''' This copy is read by the read-only DataRow row.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext7_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext7_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' This read-only DataRow row is the one that expression 10 in Context8_ForReadOnly
        ''' resolves to.
        ''' </summary>
        Protected ReadOnly Property row() As DataRow
            Get
                Return CType(Me.GetVariableValue((5 + Me.locationsOffset)),DataRow)
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The checks match Context7.Validate, writing the read-only counts.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 6)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 6)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext7_ForReadOnly.expectedLocationsCount = 6
            ' A row declared with any type other than DataRow fails at this position.
            If ((locationReferences(CType((offset + 5),Integer)).Name <> "row")  _
                        OrElse (locationReferences(CType((offset + 5),Integer)).Type <> GetType(DataRow))) Then
                Return false
            End If
            Return ExtractOrderInfo_Expressions_TypedDataContext5_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This level adds Name at index 6 and Data at index 7 and expects 8 locations. It carries
    ''' reference expressions 11 and 14 and lives in cache slot 7.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext8
        Inherits ExtractOrderInfo_Expressions_TypedDataContext7
        
        ''' <summary>
        ''' This copy is read by Name and Data at this level.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            ' False stops the base levels from computing an offset from their own, smaller
            ' expected counts. Only this level derives the offset. SetLocationsOffset then pushes
            ' that same value down so every level reads the same window.
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' The offset counts the locations that come before the eight this level knows
                ' about, because its variables always sit at the tail of the list. With 11
                ' locations the offset is 3: out_OrderData is read from position 3,
                ' ExtractDataTable from 5, row from 8, Name from 9 and Data from 10. If a lower
                ' level computed its own offset instead, the result would be wrong. For example,
                ' Context1 expects 1, so with 11 locations it would compute 10 and read
                ' out_OrderData from Data's position.
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext8.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext8.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property Name() As String
            Get
                ' This reads window position 6, which must hold a String.
                Return CType(Me.GetVariableValue((6 + Me.locationsOffset)),String)
            End Get
            Set
                Me.SetVariableValue((6 + Me.locationsOffset), value)
            End Set
        End Property
        
        Protected Property Data() As String
            Get
                ' This reads window position 7, which must hold a String.
                Return CType(Me.GetVariableValue((7 + Me.locationsOffset)),String)
            End Get
            Set
                Me.SetVariableValue((7 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            ' Each level declares its own private locationsOffset, and that copy is the one its
            ' properties read. The value therefore has to be stored here and also handed down. If
            ' the MyBase call were dropped, the lower levels would stay at 0 and their properties
            ' would read the wrong positions.
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The lambda reads Name at window position 6.
        ''' </summary>
        Friend Function __Expr11GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of String)) = Function() Name
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr11Get() As String
            ' This is the l-value for Name. A write replaces the key that later upper-cased
            ' lookups in out_OrderData will use.
            Return Name
        End Function
        
        Public Function ValueType___Expr11Get() As String
            MyBase.GetValueTypeValues
            Return Me.__Expr11Get
        End Function
        
        ''' <summary>
        ''' The assignment goes through the Name setter at window position 6.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr11Set(ByVal value As String)
            Name = value
        End Sub
        
        ''' <summary>
        ''' This wrapper is the setter that InvokeExpression hands to GetLocation for id 11.
        ''' </summary>
        Public Sub ValueType___Expr11Set(ByVal value As String)
            MyBase.GetValueTypeValues
            Me.__Expr11Set(value)
            MyBase.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' The lambda must stay identical to __Expr14Get, including the ToUpper call on Name.
        ''' </summary>
        Friend Function __Expr14GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of String)) = Function() out_OrderData(Name.ToUpper)
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr14Get() As String
            ' Lookup uses Name upper-cased under the current culture, so the key depends on the
            ' thread culture. Under a Turkish culture "id" becomes "İD", not "ID". A key that was
            ' never stored throws KeyNotFoundException, and a Nothing Name throws
            ' NullReferenceException before any lookup happens.
            Return out_OrderData(Name.ToUpper)
        End Function
        
        Public Function ValueType___Expr14Get() As String
            MyBase.GetValueTypeValues
            Return Me.__Expr14Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr14Set(ByVal value As String)
            ' Assigning through the indexer adds the key or replaces its value, and it never
            ' throws on a duplicate. Names that differ only in case share one key, so the later
            ' write wins. For example, "Order Id" and then "ORDER ID" leave a single "ORDER ID"
            ' entry holding the second value.
            out_OrderData(Name.ToUpper) = value
        End Sub
        
        ''' <summary>
        ''' This wrapper is the setter that InvokeExpression hands to GetLocation for id 14. The
        ''' entry is written into the dictionary that out_OrderData holds at that moment.
        ''' </summary>
        Public Sub ValueType___Expr14Set(ByVal value As String)
            MyBase.GetValueTypeValues
            Me.__Expr14Set(value)
            MyBase.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' A list shorter than 8 references is rejected before any name is read.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 8)) Then
                Return false
            End If
            If validateLocationCount Then
                ' Example: with 11 references the offset is 3, so Name is checked at position 9
                ' and Data at position 10.
                offset = (locationReferences.Count - 8)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext8.expectedLocationsCount = 8
            ' Name and Data must sit at positions 6 and 7 of the window, both typed String. They
            ' are checked before the lower levels run.
            If ((locationReferences(CType((offset + 6),Integer)).Name <> "Name")  _
                        OrElse (locationReferences(CType((offset + 6),Integer)).Type <> GetType(String))) Then
                Return false
            End If
            If ((locationReferences(CType((offset + 7),Integer)).Name <> "Data")  _
                        OrElse (locationReferences(CType((offset + 7),Integer)).Type <> GetType(String))) Then
                Return false
            End If
            ' The call passes False, so Context7 checks row at position 5 of this same window, and
            ' the chain continues down to out_OrderData at position 0.
            Return ExtractOrderInfo_Expressions_TypedDataContext7.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This read-only level carries the first-column read and the Data value. It lives in cache
    ''' slot 6.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly
        Inherits ExtractOrderInfo_Expressions_TypedDataContext7_ForReadOnly
        
        ''' <summary>
        ''' This copy is read by the read-only Name and Data properties.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' InvokeExpression builds this class with True for ids 10 and 13. With 10 references the
        ''' offset is 2, so Data is read from position 9 and row from position 7.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' This is read-only at this level, so no value expression here writes Name.
        ''' </summary>
        Protected ReadOnly Property Name() As String
            Get
                Return CType(Me.GetVariableValue((6 + Me.locationsOffset)),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Data is read from window position 7, which is position 7 plus the offset in the list.
        ''' </summary>
        Protected ReadOnly Property Data() As String
            Get
                Return CType(Me.GetVariableValue((7 + Me.locationsOffset)),String)
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The lambda indexes the DataRow row by column 0, the same as __Expr10Get.
        ''' </summary>
        Friend Function __Expr10GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of String)) = Function() row(0).ToString
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr10Get() As String
            ' This takes the first column of the current row. A DBNull cell gives an empty string.
            ' A row with no columns throws IndexOutOfRangeException, and a Nothing row throws
            ' NullReferenceException. Here row resolves to the DataRow at index 5, not the
            ' Object-typed row at index 4.
            Return row(0).ToString
        End Function
        
        ''' <summary>
        ''' The wrapper returns the first column's text directly.
        ''' </summary>
        Public Function ValueType___Expr10Get() As String
            MyBase.GetValueTypeValues
            Return Me.__Expr10Get
        End Function
        
        ''' <summary>
        ''' The lambda reads the read-only Data property at window position 7.
        ''' </summary>
        Friend Function __Expr13GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of String)) = Function() Data
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr13Get() As String
            ' This returns the Data variable as stored, with no trimming or case change.
            Return Data
        End Function
        
        ''' <summary>
        ''' The wrapper returns Data unchanged.
        ''' </summary>
        Public Function ValueType___Expr13Get() As String
            MyBase.GetValueTypeValues
            Return Me.__Expr13Get
        End Function
        
        ''' <summary>
        ''' The checks match Context8.Validate, writing the read-only counts.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 8)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 8)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly.expectedLocationsCount = 8
            ' Name must be typed String at window position 6.
            If ((locationReferences(CType((offset + 6),Integer)).Name <> "Name")  _
                        OrElse (locationReferences(CType((offset + 6),Integer)).Type <> GetType(String))) Then
                Return false
            End If
            ' Data must be typed String at window position 7.
            If ((locationReferences(CType((offset + 7),Integer)).Name <> "Data")  _
                        OrElse (locationReferences(CType((offset + 7),Integer)).Type <> GetType(String))) Then
                Return false
            End If
            ' The call passes False, so Context7_ForReadOnly checks row at position 5 of this
            ' window.
            Return ExtractOrderInfo_Expressions_TypedDataContext7_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This level adds andArgumentResolver at index 8, typed
    ''' UiPath.Core.Activities.IPlaceholderResolver, and expects 9 locations.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext9
        Inherits ExtractOrderInfo_Expressions_TypedDataContext8
        
        ''' <summary>
        ''' This copy is read by andArgumentResolver at this level.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' With True and 9 references the offset is 0. With 11 references it is 2, and
        ''' andArgumentResolver is read from position 10.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext9.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext9.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                ' This reads window position 8. The CType throws InvalidCastException unless the
                ' location holds an IPlaceholderResolver or Nothing.
                Return CType(Me.GetVariableValue((8 + Me.locationsOffset)),UiPath.Core.Activities.IPlaceholderResolver)
            End Get
            Set
                ' The setter stores the resolver at window position 8.
                Me.SetVariableValue((8 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' With 9 references the offset is 0. Position 8 is checked, then Context8 checks positions
        ''' 7 and 6, and so on down to position 0.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 9)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext9.expectedLocationsCount = 9
            ' Position 8 must carry exactly that name and the IPlaceholderResolver type.
            If ((locationReferences(CType((offset + 8),Integer)).Name <> "andArgumentResolver")  _
                        OrElse (locationReferences(CType((offset + 8),Integer)).Type <> GetType(UiPath.Core.Activities.IPlaceholderResolver))) Then
                Return false
            End If
            ' The call passes False, so Context8 reuses this offset.
            Return ExtractOrderInfo_Expressions_TypedDataContext8.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This is the read-only form of the resolver level, with index 8 and 9 expected locations.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext9_ForReadOnly
        Inherits ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly
        
        ''' <summary>
        ''' This copy is read by the read-only andArgumentResolver.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext9_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext9_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' The read-only resolver property applies the same cast as the read-write one.
        ''' </summary>
        Protected ReadOnly Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(Me.GetVariableValue((8 + Me.locationsOffset)),UiPath.Core.Activities.IPlaceholderResolver)
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The checks match Context9.Validate, writing the read-only counts.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 9)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext9_ForReadOnly.expectedLocationsCount = 9
            ' The type must equal the resolver interface exactly. A class that implements it does
            ' not match.
            If ((locationReferences(CType((offset + 8),Integer)).Name <> "andArgumentResolver")  _
                        OrElse (locationReferences(CType((offset + 8),Integer)).Type <> GetType(UiPath.Core.Activities.IPlaceholderResolver))) Then
                Return false
            End If
            Return ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This level adds no variables and keeps 8 expected locations. It carries reference expression
    ''' 12 on Data and lives in cache slot 8.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext10
        Inherits ExtractOrderInfo_Expressions_TypedDataContext8
        
        ''' <summary>
        ''' This copy exists even though the level declares no property that reads it.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' InvokeExpression builds this class with True for id 12. With 10 references the offset is
        ''' 2, and Data is written at position 9.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext10.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext10.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' The lambda reads Data through the Context8 property at window position 7.
        ''' </summary>
        Friend Function __Expr12GetTree() As System.Linq.Expressions.Expression
            Dim exprTree As Expression(Of Func(Of String)) = Function() Data
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        ''' <summary>
        ''' This returns the Data string as stored.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()>  _
        Public Function __Expr12Get() As String
            Return Data
        End Function
        
        Public Function ValueType___Expr12Get() As String
            MyBase.GetValueTypeValues
            Return Me.__Expr12Get
        End Function
        
        <System.Diagnostics.DebuggerHidden()>  _
        Public Sub __Expr12Set(ByVal value As String)
            ' This replaces the Data variable. Expression 14 reads Data through its own context,
            ' so the new value appears there after this set.
            Data = value
        End Sub
        
        ''' <summary>
        ''' This wrapper is the setter that InvokeExpression hands to GetLocation for id 12.
        ''' </summary>
        Public Sub ValueType___Expr12Set(ByVal value As String)
            MyBase.GetValueTypeValues
            Me.__Expr12Set(value)
            MyBase.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' With 8 references the offset is 0, and the checks are Context8's.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 8)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 8)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext10.expectedLocationsCount = 8
            ' This level adds nothing, so its check is the Name and Data check with the same
            ' offset.
            Return ExtractOrderInfo_Expressions_TypedDataContext8.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This is the read-only form of the level that adds nothing, with 8 expected locations.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext10_ForReadOnly
        Inherits ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly
        
        ''' <summary>
        ''' This copy is pushed down with the rest, but no property at this level reads it.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' With True, the count of 8 gives the same offset that Context8_ForReadOnly would compute
        ''' for the same list.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext10_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext10_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' With 8 references the offset is 0, and the checks are Context8_ForReadOnly's.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 8)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 8)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext10_ForReadOnly.expectedLocationsCount = 8
            ' The call passes False, so Name, Data and the lower positions are checked in this
            ' same window.
            Return ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This level adds no variables on top of the current-directory level, so it expects 2
    ''' locations.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext11
        Inherits ExtractOrderInfo_Expressions_TypedDataContext2
        
        ''' <summary>
        ''' This copy exists even though the level declares no property that reads it.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' With True and 2 references the offset is 0, the same as Context2 would compute.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext11.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext11.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' With 2 references the offset is 0, and the checks are Context2's.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 2)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext11.expectedLocationsCount = 2
            ' The call passes False, so Context2 checks position 1 of this window, and Context1
            ' then checks position 0.
            Return ExtractOrderInfo_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' This is the read-only form of the level that adds nothing on top of the current-directory
    ''' level, with 2 expected locations.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractOrderInfo_Expressions_TypedDataContext11_ForReadOnly
        Inherits ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly
        
        ''' <summary>
        ''' This copy is pushed down with the rest, but no property at this level reads it.
        ''' </summary>
        Private locationsOffset As Int32
        
        Private Shared expectedLocationsCount As Int32
        
        ''' <summary>
        ''' With True and 4 references the offset is 2, so out_OrderData is read from position 2 and
        ''' ____currentDirectory____ from position 3.
        ''' </summary>
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext11_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractOrderInfo_Expressions_TypedDataContext11_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Int32) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Int32)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' A list shorter than 2 references is rejected before any name is read.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 2)
            End If
            ExtractOrderInfo_Expressions_TypedDataContext11_ForReadOnly.expectedLocationsCount = 2
            ' This is the same check as the current-directory level, run with the caller's offset.
            Return ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
End Class
End Namespace
