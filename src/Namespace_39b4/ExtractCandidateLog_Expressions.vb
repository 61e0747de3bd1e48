' Typed data contexts let compiled workflow expressions read and write an activity's variables and
' arguments by fixed slot index. Each class adds a layer of slots on top of its base: slot 2 is
' ____currentDirectory____, slot 3 is ContextTarget, slots 4 to 8 are Origin, LoadingData,
' ColName, RowsToDelete and RowIndex, and slot 9 is andArgumentResolver, all shifted by a shared
' locations offset. Each writable class is paired with a _ForReadOnly twin that exposes the same
' slots without setters. The static Validate methods check slot names and types from the deepest
' layer down and record each layer's expected location count, which the constructors later
' subtract from the actual count to find the offset. Boolean and Integer slots are copied into
' fields before an expression runs, and in the writable classes they are copied back after a
' setter.
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Statements
Imports System.Activities.Validation
Imports System.Activities.XamlIntegration
Imports System.Windows.Markup
Imports UiPath.Core
Imports UiPath.Core.Activities

Namespace Namespace_39b4
Partial Public Class ExtractCandidateLog_Expressions
    Implements ICompiledExpressionRoot

    Partial Private Class ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext1_ForReadOnly

        ''' <summary>
        ''' Number of location slots this layer expects. Validate assigns 3, so
        ''' ____currentDirectory____ at offset+2 is the last slot of this layer.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Wraps the same body as __Expr35Get in a lambda tree and passes it to the base
        ''' RewriteExpressionTree. The tree and the Get method must keep identical bodies so that
        ''' both ways of evaluating expression 35 give the same value.
        ''' </summary>
        Friend Function __Expr35GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.____currentDirectory____
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr35Get() As String
            Return Me.____currentDirectory____
        End Function

        ''' <summary>
        ''' Refreshes the value-typed field copies of every layer through GetValueTypeValues before
        ''' evaluating, so no Boolean or Integer field an expression uses is stale.
        ''' </summary>
        Public Function ValueType___Expr35Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr35Get
        End Function

        ''' <summary>
        ''' Returns True only when slot offset+2 is named ____currentDirectory____ with type String
        ''' and every lower layer also matches. When validateLocationCount is True, the offset is
        ''' recomputed so that this layer's three slots are the last three references. For example,
        ''' a Count of 5 gives offset 2, and index 4 is checked.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                ' Fewer than three references cannot hold this layer's slots, so the check fails
                ' here before anything is indexed.
                Return False
            Else
                If validateLocationCount Then
                    offset = (locationReferences.Count - 3)
                End If
                ' Recorded before the name check, so the value is set even when validation then
                ' fails. The constructors of this layer read it back to derive their offset.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount = 3
                If ((locationReferences((offset + 2)).Name <> "____currentDirectory____") _
                            OrElse (locationReferences((offset + 2)).Type <> GetType(String))) Then
                    Return False
                Else
                    ' Passes False so the base keeps this offset. If the base recomputed the
                    ' offset from its own smaller expected count, it would check the wrong
                    ' indices.
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' Writable layer that adds slot 3, ContextTarget, typed Object, on top of TypedDataContext2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext3
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext2

        ''' <summary>
        ''' Distance from this layer's logical slot numbers to the absolute indices in the location
        ''' list. It is zero unless a constructor or caller sets it through SetLocationsOffset.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Expected slot count for this layer; Validate sets it to 4. While it is still the Integer
        ''' default of zero, a constructor computing the offset would take the whole locations.Count
        ''' as the offset, so Validate has to run first.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' The base is built with False, so only the most-derived constructor computes the offset
        ''' and then pushes it down through the SetLocationsOffset chain. Example: 6 locations minus
        ''' 4 expected gives offset 2, so ContextTarget is read at index 5.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext3.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Same offset logic as the constructor above, but for Location objects that are already
        ''' resolved instead of references.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext3.expectedLocationsCount))
            End If
        End Sub

        ''' <summary>
        ''' Leaves the offset at zero, so each slot is addressed at its absolute index.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Reads and writes slot 3, shifted by this layer's offset, through the base variable
        ''' accessors without any cast.
        ''' </summary>
        Protected Property ContextTarget() As Object
            Get
                Return MyBase.GetVariableValue((3 + Me.locationsOffset))
            End Get
            Set
                MyBase.SetVariableValue((3 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Forwards unchanged to CompiledDataContext.GetCompiledDataContextCache. It is redeclared
        ''' on each layer so callers can reach it through this type.
        ''' </summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Stores the offset in this layer's own field and then hands it to the base. This keeps
        ''' every layer's field holding the same value, so slots 0 to 3 shift together.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Checks that slot offset+3 is named ContextTarget with type Object, then delegates to
        ''' TypedDataContext2 with the same offset. A Count of 4 gives offset 0, and a Count of 7
        ''' gives offset 3, so index 6 is checked. Any Count below 4 fails when
        ''' validateLocationCount is True.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return False
            Else
                If validateLocationCount Then
                    offset = (locationReferences.Count - 4)
                End If
                ' Set whatever the outcome of the checks below, so it is ready for the
                ' constructors of this layer.
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext3.expectedLocationsCount = 4
                If ((locationReferences((offset + 3)).Name <> "ContextTarget") _
                            OrElse (locationReferences((offset + 3)).Type <> GetType(Object))) Then
                    Return False
                Else
                    ' With a Count of 9 the offset here is 5, and the base checks index 7. If the
                    ' base recomputed the offset as 9 − 3 = 6, it would check index 8 instead, so
                    ' False is passed.
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext2.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' Read-only twin of layer 3. The slot and offset logic is the same, but ContextTarget has no
    ''' setter, so expressions compiled against this class cannot assign to that slot.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext3_ForReadOnly
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly

        Private locationsOffset As Integer

        ''' <summary>
        ''' Validate sets this to 4, the same count as the writable twin.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' As in the writable twin, only this most-derived constructor computes the offset. The
        ''' base receives it through SetLocationsOffset rather than computing it.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Reads slot 3 plus this layer's offset; it returns whatever object is stored there, with
        ''' no cast.
        ''' </summary>
        Protected ReadOnly Property ContextTarget() As Object
            Get
                Return MyBase.GetVariableValue((3 + Me.locationsOffset))
            End Get
        End Property

        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Keeps this layer's offset equal to the read-only layers below it.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Mirrors the writable Validate but chains into read-only layer 2, so
        ''' ____currentDirectory____ is still checked at offset+2 along this chain.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return False
            Else
                If validateLocationCount Then
                    offset = (locationReferences.Count - 4)
                End If
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount = 4
                If ((locationReferences((offset + 3)).Name <> "ContextTarget") _
                            OrElse (locationReferences((offset + 3)).Type <> GetType(Object))) Then
                    Return False
                Else
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' Writable layer that adds slots 4 to 8. The reference-typed slots (Origin, ColName,
    ''' RowsToDelete) are read live through properties, while the Boolean and Integer slots are
    ''' mirrored in fields that expressions read and assign directly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext4
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext3

        Private locationsOffset As Integer

        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Field copy of slot 5. It is current only after GetValueTypeValues and reaches the slot
        ''' again only through SetValueTypeValues.
        ''' </summary>
        Protected LoadingData As Boolean

        ''' <summary>
        ''' Field copy of slot 8, loaded and stored back in the same way as LoadingData.
        ''' </summary>
        Protected RowIndex As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' Example: 12 locations minus 9 expected gives offset 3, so Origin is read at
                ' index 7 and RowIndex at index 11.
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4.expectedLocationsCount))
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4.expectedLocationsCount))
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Slot 4 read through CType to String; a slot holding Nothing yields Nothing.
        ''' </summary>
        Protected Property Origin() As String
            Get
                Return CType(MyBase.GetVariableValue((4 + Me.locationsOffset)), String)
            End Get
            Set
                MyBase.SetVariableValue((4 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Slot 6 holds a column name that expressions 11, 31 and 33 use to select a column of
        ''' out_LogsDT.
        ''' </summary>
        Protected Property ColName() As String
            Get
                Return CType(MyBase.GetVariableValue((6 + Me.locationsOffset)), String)
            End Get
            Set
                MyBase.SetVariableValue((6 + Me.locationsOffset), value)
            End Set
        End Property

        ''' <summary>
        ''' Slot 7, cast to a list of rows. CType throws InvalidCastException if the slot holds
        ''' another type, and a stored Nothing comes back as Nothing.
        ''' </summary>
        Protected Property RowsToDelete() As System.Collections.Generic.List(Of System.Data.DataRow)
            Get
                Return CType(MyBase.GetVariableValue((7 + Me.locationsOffset)), System.Collections.Generic.List(Of System.Data.DataRow))
            End Get
            Set
                MyBase.SetVariableValue((7 + Me.locationsOffset), value)
            End Set
        End Property

        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Tree for reading Origin. It must match __Expr4Get so both paths read slot 4.
        ''' </summary>
        Friend Function __Expr4GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.Origin
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr4Get() As String
            Return Me.Origin
        End Function

        Public Function ValueType___Expr4Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr4Get
        End Function

        ''' <summary>
        ''' Assigning Origin writes straight into slot 4 through the property, so the value itself
        ''' needs no field round trip.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr4Set(ByVal value As String)
            Me.Origin = value
        End Sub

        ''' <summary>
        ''' Order matters: load the field copies, assign, then store them back. Skipping the load
        ''' would make SetValueTypeValues write stale Boolean and Integer copies over newer slot
        ''' values.
        ''' </summary>
        Public Sub ValueType___Expr4Set(ByVal value As String)
            Me.GetValueTypeValues()
            Me.__Expr4Set(value)
            Me.SetValueTypeValues()
        End Sub

        Friend Function __Expr7GetTree() As System.Linq.Expressions.Expression
            ' LoadingData is a field, not a property, so this tree reads the field copy. The copy
            ' is only current after GetValueTypeValues has run.
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of Boolean)) = Function() Me.LoadingData
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr7Get() As Boolean
            Return Me.LoadingData
        End Function

        Public Function ValueType___Expr7Get() As Boolean
            Me.GetValueTypeValues()
            Return Me.__Expr7Get
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr7Set(ByVal value As Boolean)
            Me.LoadingData = value
        End Sub

        Public Sub ValueType___Expr7Set(ByVal value As Boolean)
            Me.GetValueTypeValues()
            Me.__Expr7Set(value)
            Me.SetValueTypeValues()
        End Sub

        Friend Function __Expr8GetTree() As System.Linq.Expressions.Expression
            ' Reads the inherited out_LogsDT. Expression 30 below has the same body and the same
            ' getter and setter.
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.Data.DataTable)) = Function() Me.out_LogsDT
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr8Get() As System.Data.DataTable
            Return Me.out_LogsDT
        End Function

        Public Function ValueType___Expr8Get() As System.Data.DataTable
            Me.GetValueTypeValues()
            Return Me.__Expr8Get
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr8Set(ByVal value As System.Data.DataTable)
            Me.out_LogsDT = value
        End Sub

        Public Sub ValueType___Expr8Set(ByVal value As System.Data.DataTable)
            Me.GetValueTypeValues()
            Me.__Expr8Set(value)
            Me.SetValueTypeValues()
        End Sub

        Friend Function __Expr11GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.ColName
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr11Get() As String
            Return Me.ColName
        End Function

        Public Function ValueType___Expr11Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr11Get
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr11Set(ByVal value As String)
            Me.ColName = value
        End Sub

        Public Sub ValueType___Expr11Set(ByVal value As String)
            Me.GetValueTypeValues()
            Me.__Expr11Set(value)
            Me.SetValueTypeValues()
        End Sub

        Friend Function __Expr13GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.Collections.Generic.List(Of System.Data.DataRow))) = Function() Me.RowsToDelete
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr13Get() As System.Collections.Generic.List(Of System.Data.DataRow)
            Return Me.RowsToDelete
        End Function

        Public Function ValueType___Expr13Get() As System.Collections.Generic.List(Of System.Data.DataRow)
            Me.GetValueTypeValues()
            Return Me.__Expr13Get
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr13Set(ByVal value As System.Collections.Generic.List(Of System.Data.DataRow))
            Me.RowsToDelete = value
        End Sub

        Public Sub ValueType___Expr13Set(ByVal value As System.Collections.Generic.List(Of System.Data.DataRow))
            Me.GetValueTypeValues()
            Me.__Expr13Set(value)
            Me.SetValueTypeValues()
        End Sub

        Friend Function __Expr30GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.Data.DataTable)) = Function() Me.out_LogsDT
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr30Get() As System.Data.DataTable
            Return Me.out_LogsDT
        End Function

        Public Function ValueType___Expr30Get() As System.Data.DataTable
            Me.GetValueTypeValues()
            Return Me.__Expr30Get
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr30Set(ByVal value As System.Data.DataTable)
            Me.out_LogsDT = value
        End Sub

        Public Sub ValueType___Expr30Set(ByVal value As System.Data.DataTable)
            Me.GetValueTypeValues()
            Me.__Expr30Set(value)
            Me.SetValueTypeValues()
        End Sub

        Friend Function __Expr32GetTree() As System.Linq.Expressions.Expression
            ' Looks up the column named DateTemp. The DataColumnCollection indexer returns Nothing
            ' for an unknown name, so reading ColumnName then throws NullReferenceException.
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.out_LogsDT.Columns("DateTemp").ColumnName
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr32Get() As String
            Return Me.out_LogsDT.Columns("DateTemp").ColumnName
        End Function

        Public Function ValueType___Expr32Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr32Get
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Sub __Expr32Set(ByVal value As String)
            Me.out_LogsDT.Columns("DateTemp").ColumnName = value
        End Sub

        ''' <summary>
        ''' Same load, assign and store-back order as the other setters, even though the rename
        ''' touches no value-typed slot.
        ''' </summary>
        Public Sub ValueType___Expr32Set(ByVal value As String)
            Me.GetValueTypeValues()
            Me.__Expr32Set(value)
            Me.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Loads slots 5 and 8 into LoadingData and RowIndex, then lets the base refresh its own
        ''' copies. A slot holding Nothing converts to False and 0.
        ''' </summary>
        Protected Overrides Sub GetValueTypeValues()
            Me.LoadingData = CType(MyBase.GetVariableValue((5 + Me.locationsOffset)), Boolean)
            Me.RowIndex = CType(MyBase.GetVariableValue((8 + Me.locationsOffset)), Integer)
            MyBase.GetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Writes both field copies back to slots 5 and 8 before the base stores its own. The
        ''' result is only correct if GetValueTypeValues loaded the fields first.
        ''' </summary>
        Protected Overrides Sub SetValueTypeValues()
            MyBase.SetVariableValue((5 + Me.locationsOffset), Me.LoadingData)
            MyBase.SetVariableValue((8 + Me.locationsOffset), Me.RowIndex)
            MyBase.SetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Needs at least 9 references, since this layer's last slot is offset+8. It checks the
        ''' reference-typed slots 4, 6 and 7 before the value-typed slots 5 and 8, and the first
        ''' name or type mismatch returns False before any lower layer is consulted.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                Return False
            Else
                If validateLocationCount Then
                    ' Example: 9 references give offset 0, so slots 4 to 8 are checked at their
                    ' absolute indices. With 8 references the check above has already failed.
                    offset = (locationReferences.Count - 9)
                End If
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4.expectedLocationsCount = 9
                If ((locationReferences((offset + 4)).Name <> "Origin") _
                            OrElse (locationReferences((offset + 4)).Type <> GetType(String))) Then
                    Return False
                ElseIf ((locationReferences((offset + 6)).Name <> "ColName") _
                            OrElse (locationReferences((offset + 6)).Type <> GetType(String))) Then
                    Return False
                ElseIf ((locationReferences((offset + 7)).Name <> "RowsToDelete") _
                            OrElse (locationReferences((offset + 7)).Type <> GetType(System.Collections.Generic.List(Of System.Data.DataRow)))) Then
                    Return False
                ElseIf ((locationReferences((offset + 5)).Name <> "LoadingData") _
                            OrElse (locationReferences((offset + 5)).Type <> GetType(Boolean))) Then
                    Return False
                ElseIf ((locationReferences((offset + 8)).Name <> "RowIndex") _
                            OrElse (locationReferences((offset + 8)).Type <> GetType(Integer))) Then
                    Return False
                Else
                    ' Delegates with the same offset so that layer 3 checks ContextTarget at
                    ' offset+3 and not at a recomputed position.
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext3.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' Read-only twin of layer 4. Slots 4 to 8 can be read but not set, and this layer has no
    ''' SetValueTypeValues override, so its field copies are only ever loaded.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext3_ForReadOnly

        Private locationsOffset As Integer

        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' Loaded from slot 5 by GetValueTypeValues; expressions in this class only read it.
        ''' </summary>
        Protected LoadingData As Boolean

        Protected RowIndex As Integer

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                ' Example: 10 locations minus 9 expected gives offset 1, so Origin is read at
                ' index 5 and RowIndex at index 9.
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        Protected ReadOnly Property Origin() As String
            Get
                Return CType(MyBase.GetVariableValue((4 + Me.locationsOffset)), String)
            End Get
        End Property

        Protected ReadOnly Property ColName() As String
            Get
                Return CType(MyBase.GetVariableValue((6 + Me.locationsOffset)), String)
            End Get
        End Property

        Protected ReadOnly Property RowsToDelete() As System.Collections.Generic.List(Of System.Data.DataRow)
            Get
                Return CType(MyBase.GetVariableValue((7 + Me.locationsOffset)), System.Collections.Generic.List(Of System.Data.DataRow))
            End Get
        End Property

        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub

        ''' <summary>
        ''' Joins Origin, a fixed path-and-query string and the inherited in_CandidateId into one
        ''' string. If Origin is Nothing, &amp; treats it as empty, so the result starts with the
        ''' fixed text.
        ''' </summary>
        Friend Function __Expr5GetTree() As System.Linq.Expressions.Expression
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() (Me.Origin & "/isak/?module=candidate&page=LogBook&action=index&candidateId=" & in_CandidateId)
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr5Get() As String
            Return ((Me.Origin & "/isak/?module=candidate&page=LogBook&action=index&candidateId=") _
                        + in_CandidateId)
        End Function

        Public Function ValueType___Expr5Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr5Get
        End Function

        Friend Function __Expr6GetTree() As System.Linq.Expressions.Expression
            ' Reads the field copy of slot 5, which ValueType___Expr6Get refreshes before calling
            ' the getter.
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of Boolean)) = Function() Me.LoadingData
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr6Get() As Boolean
            Return Me.LoadingData
        End Function

        Public Function ValueType___Expr6Get() As Boolean
            Me.GetValueTypeValues()
            Return Me.__Expr6Get
        End Function

        Friend Function __Expr9GetTree() As System.Linq.Expressions.Expression
            ' Read-only access to the inherited out_LogsDT table; the same table the writable
            ' layer can replace.
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.Data.DataTable)) = Function() Me.out_LogsDT
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr9Get() As System.Data.DataTable
            Return Me.out_LogsDT
        End Function

        Public Function ValueType___Expr9Get() As System.Data.DataTable
            Me.GetValueTypeValues()
            Return Me.__Expr9Get
        End Function

        Friend Function __Expr10GetTree() As System.Linq.Expressions.Expression
            ' Name of the first column. Columns(0) throws IndexOutOfRangeException when out_LogsDT
            ' has no columns, and a Nothing table throws NullReferenceException.
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.out_LogsDT.Columns(0).ColumnName
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr10Get() As String
            Return Me.out_LogsDT.Columns(0).ColumnName
        End Function

        Public Function ValueType___Expr10Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr10Get
        End Function

        Friend Function __Expr12GetTree() As System.Linq.Expressions.Expression
            ' Built with Expression.New instead of a lambda body, but it evaluates to the same
            ' thing as __Expr12Get: a new, empty list of rows.
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.Collections.Generic.List(Of System.Data.DataRow))) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.Collections.Generic.List(Of System.Data.DataRow)))(System.Linq.Expressions.Expression.[New](GetType(System.Collections.Generic.List(Of System.Data.DataRow))))
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr12Get() As System.Collections.Generic.List(Of System.Data.DataRow)
            Return New System.Collections.Generic.List(Of System.Data.DataRow)
        End Function

        Public Function ValueType___Expr12Get() As System.Collections.Generic.List(Of System.Data.DataRow)
            Me.GetValueTypeValues()
            Return Me.__Expr12Get
        End Function

        Friend Function __Expr31GetTree() As System.Linq.Expressions.Expression
            ' Reads the column name from slot 6 through the read-only property.
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of String)) = Function() Me.ColName
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr31Get() As String
            Return Me.ColName
        End Function

        Public Function ValueType___Expr31Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr31Get
        End Function

        Friend Function __Expr33GetTree() As System.Linq.Expressions.Expression
            ' Looks up the column named by ColName. The indexer returns Nothing when no column has
            ' that name, so callers of expression 33 must handle a missing column.
            Dim expression As System.Linq.Expressions.Expression(Of System.Func(Of System.Data.DataColumn)) = Function() Me.out_LogsDT.Columns(Me.ColName)
            Return MyBase.RewriteExpressionTree(expression)
        End Function

        <System.Diagnostics.DebuggerHidden()> _
        Public Function __Expr33Get() As System.Data.DataColumn
            Return Me.out_LogsDT.Columns(Me.ColName)
        End Function

        Public Function ValueType___Expr33Get() As System.Data.DataColumn
            Me.GetValueTypeValues()
            Return Me.__Expr33Get
        End Function

        ''' <summary>
        ''' Loads the same two slots as the writable layer, then lets the base refresh the lower
        ''' read-only layers. No matching store-back exists in this class.
        ''' </summary>
        Protected Overrides Sub GetValueTypeValues()
            Me.LoadingData = CType(MyBase.GetVariableValue((5 + Me.locationsOffset)), Boolean)
            Me.RowIndex = CType(MyBase.GetVariableValue((8 + Me.locationsOffset)), Integer)
            MyBase.GetValueTypeValues()
        End Sub

        ''' <summary>
        ''' Same checks and ordering as writable layer 4, but chains into read-only layer 3 so the
        ''' whole read-only chain is validated with one offset.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' This Validate method will detect compile-time errors when the generated code tree is compiled.
            ' Generated code tree compiles only if the VB compiler is able to resolve all variables in the data context and the 
            ' types of all the data context variables match what is expected by the expression bodies.
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                Return False
            Else
                If validateLocationCount Then
                    offset = (locationReferences.Count - 9)
                End If
                Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount = 9
                If ((locationReferences((offset + 4)).Name <> "Origin") _
                            OrElse (locationReferences((offset + 4)).Type <> GetType(String))) Then
                    Return False
                ElseIf ((locationReferences((offset + 6)).Name <> "ColName") _
                            OrElse (locationReferences((offset + 6)).Type <> GetType(String))) Then
                    Return False
                ElseIf ((locationReferences((offset + 7)).Name <> "RowsToDelete") _
                            OrElse (locationReferences((offset + 7)).Type <> GetType(System.Collections.Generic.List(Of System.Data.DataRow)))) Then
                    Return False
                ElseIf ((locationReferences((offset + 5)).Name <> "LoadingData") _
                            OrElse (locationReferences((offset + 5)).Type <> GetType(Boolean))) Then
                    Return False
                ElseIf ((locationReferences((offset + 8)).Name <> "RowIndex") _
                            OrElse (locationReferences((offset + 8)).Type <> GetType(Integer))) Then
                    Return False
                Else
                    Return Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, False, offset)
                End If
            End If
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCode("System.Activities", "4.0.0.0"), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Partial Private Class ExtractCandidateLog_Expressions_TypedDataContext5
        Inherits Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext4

        ''' <summary>
        ''' Offset for layer 5, whose single added slot is andArgumentResolver at index 9.
        ''' </summary>
        Private locationsOffset As Integer

        ''' <summary>
        ''' Subtracted from locations.Count by the constructors below to find the offset shared by
        ''' all layers.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer

        ''' <summary>
        ''' As in the lower layers, the offset is computed once here and pushed down through
        ''' SetLocationsOffset.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext5.expectedLocationsCount))
            End If
        End Sub

        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, False)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - Namespace_39b4.ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext5.expectedLocationsCount))
            End If
        End Sub

        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub

        ''' <summary>
        ''' Slot 9, cast to IPlaceholderResolver. CType throws InvalidCastException if the slot
        ''' holds an object that does not implement that interface, and Nothing passes through.
        ''' </summary>
        Protected Property andArgumentResolver() As UiPath.Core.Activities.IPlaceholderResolver
            Get
                Return CType(MyBase.GetVariableValue((9 + Me.locationsOffset)), UiPath.Core.Activities.IPlaceholderResolver)
            End Get
            Set
                MyBase.SetVariableValue((9 + Me.locationsOffset), value)
            End Set
        End Property

        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function

        ''' <summary>
        ''' Keeps this layer's offset equal to every lower layer's offset, so slot 9 and slots 0 to
        ''' 8 move together.
        ''' </summary>
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
    End Class
End Class
End Namespace
