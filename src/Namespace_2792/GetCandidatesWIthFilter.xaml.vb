' Maps each numbered expression of the GetCandidatesWIthFilter workflow to code that evaluates it
' against the workflow's current variable locations. The workflow runtime calls InvokeExpression
' with an id and the list of locations, and each branch wraps that list in a typed data context
' class. A branch then either reads a value through a getter or returns a Location built from a
' getter and setter pair, which lets the runtime assign to that expression. Several ids share one
' context number, and a context is used in a read-only form, a writable form, or both. The values
' that pass through are strings, booleans, UiPath UiElement objects and sequences of them,
' DataTables and plain objects, and nothing is kept between calls because each call builds a fresh
' context.
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Statements
Imports System.Activities.XamlIntegration
Imports Microsoft.VisualBasic.Activities
Imports UiPath.Core
Imports UiPath.Core.Activities
Imports System.ComponentModel


Partial Public Class GetCandidatesWIthFilter_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot
    
    ''' <summary>
    ''' The attributes hide this method from the designer's property grid and from editor completion
    ''' lists, so it is reached through the ICompiledExpressionRoot interface rather than called by
    ''' hand. Every branch passes the locations list unchanged to its context constructor, together
    ''' with the same True flag, so a new branch should follow that pattern exactly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.BrowsableAttribute(False)>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location)) As Object Implements Global.System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' Each branch returns immediately and every id from 0 to 53 has exactly one branch, so
        ' order only matters for speed. Adding an id means adding one branch with the matching
        ' context and, for targets, the matching type.
        If (expressionId = 0) Then
            ' Id 0 is the only expression that uses context 0, and only in its read-only form.
            ' Whatever the getter yields is returned as Object, with no Location wrapped around
            ' it.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext0_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext0_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr0Get()
        End If
        If (expressionId = 1) Then
            ' Ids 1, 2, 49 and 53 share this read-only form of context 2, and ids 3 and 50 use its
            ' writable form. Any change to the context 2 classes therefore touches all six
            ' branches.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr1Get()
        End If
        If (expressionId = 2) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr2Get()
        End If
        If (expressionId = 3) Then
            ' Writable branches return a Location rather than a value. GetLocation pairs the
            ' ExprNGet and ExprNSet methods, so the runtime can both read and assign the target,
            ' which here is a String. The type argument has to agree with the getter and setter
            ' signatures that AddressOf binds to.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2(locations, True)
            Return dataContext.GetLocation(Of System.String)(AddressOf dataContext.ValueType___Expr3Get, AddressOf dataContext.ValueType___Expr3Set)
        End If
        If (expressionId = 4) Then
            ' Id 4 is a writable sequence of UiElement values in context 4. Ids 36 to 39, 47 and
            ' 48 use the same context, and id 19 is the only other target of this sequence type.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4(locations, True)
            Return dataContext.GetLocation(Of System.Collections.Generic.IEnumerable(Of UiPath.Core.UiElement))(AddressOf dataContext.ValueType___Expr4Get, AddressOf dataContext.ValueType___Expr4Set)
        End If
        If (expressionId = 5) Then
            ' Context 6 appears only here, in read-only form, for id 5.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext6_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext6_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr5Get()
        End If
        If (expressionId = 6) Then
            ' Context 8 serves more ids than any other: ids 6 to 11, 14 to 23 and 31 to 33 all
            ' build it. They use the read-only form for plain values and the writable form for
            ' targets.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr6Get()
        End If
        If (expressionId = 7) Then
            ' Id 7 binds its own Expr7Get and Expr7Set pair. Reusing another id's pair here would
            ' make two expressions read and write the same location.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8(locations, True)
            Return dataContext.GetLocation(Of System.String)(AddressOf dataContext.ValueType___Expr7Get, AddressOf dataContext.ValueType___Expr7Set)
        End If
        If (expressionId = 8) Then
            ' Id 8, like ids 6 and 10, gets no setter. The runtime can only read through it, and
            ' it cannot be used as an assignment target.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr8Get()
        End If
        If (expressionId = 9) Then
            ' Id 9 is the second String target in context 8, after id 7. Ids 15 and 26 are the
            ' other String targets in this part of the table, and id 26 uses context 14.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8(locations, True)
            Return dataContext.GetLocation(Of System.String)(AddressOf dataContext.ValueType___Expr9Get, AddressOf dataContext.ValueType___Expr9Set)
        End If
        If (expressionId = 10) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr10Get()
        End If
        If (expressionId = 11) Then
            ' Id 11 is a UiElement target. Ids 16, 21 and 32 are the other UiElement targets in
            ' context 8, and id 24 is the one in context 12.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8(locations, True)
            Return dataContext.GetLocation(Of UiPath.Core.UiElement)(AddressOf dataContext.ValueType___Expr11Get, AddressOf dataContext.ValueType___Expr11Set)
        End If
        If (expressionId = 12) Then
            ' Context numbers do not rise with ids: id 12 uses context 10 while id 13 uses context
            ' 9. Context 10 appears only here, and only in its writable form.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext10 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext10(locations, True)
            Return dataContext.GetLocation(Of System.String)(AddressOf dataContext.ValueType___Expr12Get, AddressOf dataContext.ValueType___Expr12Set)
        End If
        If (expressionId = 13) Then
            ' Context 9 is used only by id 13, in read-only form.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext9_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext9_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr13Get()
        End If
        If (expressionId = 14) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr14Get()
        End If
        If (expressionId = 15) Then
            ' Id 15 sits directly before the UiElement target of id 16. Both build a new writable
            ' context 8 of their own, so the two Locations come from separate context instances.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8(locations, True)
            Return dataContext.GetLocation(Of System.String)(AddressOf dataContext.ValueType___Expr15Get, AddressOf dataContext.ValueType___Expr15Set)
        End If
        If (expressionId = 16) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8(locations, True)
            Return dataContext.GetLocation(Of UiPath.Core.UiElement)(AddressOf dataContext.ValueType___Expr16Get, AddressOf dataContext.ValueType___Expr16Set)
        End If
        If (expressionId = 17) Then
            ' Ids 17 and 18 are consecutive reads from context 8. Each still builds its own
            ' context object, because no context outlives a single call.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr17Get()
        End If
        If (expressionId = 18) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr18Get()
        End If
        If (expressionId = 19) Then
            ' The generic argument of GetLocation fixes the Location type the runtime receives.
            ' Here it is the full IEnumerable(Of UiElement), the same type that id 4 uses in
            ' context 4.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8(locations, True)
            Return dataContext.GetLocation(Of System.Collections.Generic.IEnumerable(Of UiPath.Core.UiElement))(AddressOf dataContext.ValueType___Expr19Get, AddressOf dataContext.ValueType___Expr19Set)
        End If
        If (expressionId = 20) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr20Get()
        End If
        If (expressionId = 21) Then
            ' Id 21 is a UiElement target in context 8. It sits between the reads of ids 20 and
            ' 22, which use the read-only form of the same context.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8(locations, True)
            Return dataContext.GetLocation(Of UiPath.Core.UiElement)(AddressOf dataContext.ValueType___Expr21Get, AddressOf dataContext.ValueType___Expr21Set)
        End If
        If (expressionId = 22) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr22Get()
        End If
        If (expressionId = 23) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr23Get()
        End If
        If (expressionId = 24) Then
            ' Id 24 is the writable use of context 12. Ids 25, 28 and 30 read through its
            ' read-only form.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12(locations, True)
            Return dataContext.GetLocation(Of UiPath.Core.UiElement)(AddressOf dataContext.ValueType___Expr24Get, AddressOf dataContext.ValueType___Expr24Set)
        End If
        If (expressionId = 25) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr25Get()
        End If
        If (expressionId = 26) Then
            ' Context 14 appears only for id 26, as a String target. No read-only form of context
            ' 14 is used.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext14 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext14(locations, True)
            Return dataContext.GetLocation(Of System.String)(AddressOf dataContext.ValueType___Expr26Get, AddressOf dataContext.ValueType___Expr26Set)
        End If
        If (expressionId = 27) Then
            ' Context 13 is used only by id 27, in read-only form.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext13_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext13_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr27Get()
        End If
        If (expressionId = 28) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr28Get()
        End If
        If (expressionId = 29) Then
            ' Context 15 is used only by id 29, in read-only form.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext15_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext15_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr29Get()
        End If
        If (expressionId = 30) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr30Get()
        End If
        If (expressionId = 31) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr31Get()
        End If
        If (expressionId = 32) Then
            ' Id 32 is the last writable use of context 8. Ids 31 and 33 around it are reads from
            ' the same context.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8(locations, True)
            Return dataContext.GetLocation(Of UiPath.Core.UiElement)(AddressOf dataContext.ValueType___Expr32Get, AddressOf dataContext.ValueType___Expr32Set)
        End If
        If (expressionId = 33) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr33Get()
        End If
        If (expressionId = 34) Then
            ' Id 34 uses context 17 and id 35 uses context 16, each in read-only form and each
            ' only once.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext17_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext17_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr34Get()
        End If
        If (expressionId = 35) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext16_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext16_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr35Get()
        End If
        If (expressionId = 36) Then
            ' Ids 36, 39 and 48 read through the read-only form of context 4. Ids 4, 37, 38 and 47
            ' use its writable form.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr36Get()
        End If
        If (expressionId = 37) Then
            ' Ids 37 and 38 are the two Boolean targets in context 4. Each has its own getter and
            ' setter, so they are separate Locations even though they share a context.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4(locations, True)
            Return dataContext.GetLocation(Of System.Boolean)(AddressOf dataContext.ValueType___Expr37Get, AddressOf dataContext.ValueType___Expr37Set)
        End If
        If (expressionId = 38) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4(locations, True)
            Return dataContext.GetLocation(Of System.Boolean)(AddressOf dataContext.ValueType___Expr38Get, AddressOf dataContext.ValueType___Expr38Set)
        End If
        If (expressionId = 39) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr39Get()
        End If
        If (expressionId = 40) Then
            ' Ids 40 and 41 read from context 18. Ids 42 and 43 use its writable form for a
            ' Boolean and a DataTable target.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr40Get()
        End If
        If (expressionId = 41) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr41Get()
        End If
        If (expressionId = 42) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18(locations, True)
            Return dataContext.GetLocation(Of System.Boolean)(AddressOf dataContext.ValueType___Expr42Get, AddressOf dataContext.ValueType___Expr42Set)
        End If
        If (expressionId = 43) Then
            ' Id 43 yields a Location(Of DataTable). The Location carries the table reference, not
            ' a copy of its rows, so assigning through it replaces which table the target holds.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18(locations, True)
            Return dataContext.GetLocation(Of System.Data.DataTable)(AddressOf dataContext.ValueType___Expr43Get, AddressOf dataContext.ValueType___Expr43Set)
        End If
        If (expressionId = 44) Then
            ' Context 21 appears only here, read-only, for id 44.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext21_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext21_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr44Get()
        End If
        If (expressionId = 45) Then
            ' Id 45 reads from context 22, and id 46 uses the writable form of the same context.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext22_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext22_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr45Get()
        End If
        If (expressionId = 46) Then
            ' The target for id 46 is typed Object. Any value can be assigned through it, and code
            ' that reads it back has to cast to the type it expects.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext22 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext22(locations, True)
            Return dataContext.GetLocation(Of Object)(AddressOf dataContext.ValueType___Expr46Get, AddressOf dataContext.ValueType___Expr46Set)
        End If
        If (expressionId = 47) Then
            ' Id 47 is the second DataTable target. Unlike id 43, which uses context 18, it lives
            ' in context 4.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4(locations, True)
            Return dataContext.GetLocation(Of System.Data.DataTable)(AddressOf dataContext.ValueType___Expr47Get, AddressOf dataContext.ValueType___Expr47Set)
        End If
        If (expressionId = 48) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr48Get()
        End If
        If (expressionId = 49) Then
            ' Id 49 reads from context 2, in the same form that ids 1, 2 and 53 use.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr49Get()
        End If
        If (expressionId = 50) Then
            ' Id 50 is context 2's second String target, after id 3. It follows the same pattern
            ' of its own getter and setter pair.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2(locations, True)
            Return dataContext.GetLocation(Of System.String)(AddressOf dataContext.ValueType___Expr50Get, AddressOf dataContext.ValueType___Expr50Set)
        End If
        If (expressionId = 51) Then
            ' Context 23 is used only by ids 51 and 52. Id 51 reads through the read-only form,
            ' and id 52 is a String target in the writable form.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext23_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext23_ForReadOnly(locations, True)
            Return dataContext.ValueType___Expr51Get()
        End If
        If (expressionId = 52) Then
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext23 = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext23(locations, True)
            Return dataContext.GetLocation(Of System.String)(AddressOf dataContext.ValueType___Expr52Get, AddressOf dataContext.ValueType___Expr52Set)
        End If
        If (expressionId = 53) Then
            ' Id 53, the wrapper flag, reads the read-only form of context 2 like ids 1, 2 and 49.
            Dim dataContext As GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly = New GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly(locations, True)
            ' The getter's result is returned as Object and no Location is built. The runtime can
            ' read id 53 but cannot assign through it.
            Return dataContext.ValueType___Expr53Get()
        End If
        ' An id outside 0 to 53 matches no branch and returns Nothing rather than throwing. A
        ' mismatch between the workflow's numbering and this table therefore shows up as a
        ' null value or location, not as an error raised here.
        Return Nothing
    End Function
End Class
