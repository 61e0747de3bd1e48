' Typed data contexts that check and map a workflow's location references by position, counting
' back from the end of the list. Each Validate confirms the list is long enough and derives an
' offset so that this context's trailing slots line up. It records how many slots the context
' expects, checks its own slots, then hands the same offset to the base Validate with count
' checking turned off. Constructors pass false to the base, so only the most derived class
' computes the offset: list length minus the recorded expected count. Because that count is a
' shared field set by Validate, Validate must run before a constructor asks to compute the offset.
Namespace Namespace_39b4
Partial Public Class ExtractCandidateLog_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot
    
    Partial Private Class ExtractCandidateLog_Expressions_TypedDataContext13_ForReadOnly
        Inherits ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext11_ForReadOnly
        
        ''' <summary>
        ''' Shared by all instances and written only by Validate, which sets it to 11.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Fewer than 11 references returns False before any indexing, so the Item calls below
            ' cannot go out of range when counting is on.
            If (validateLocationCount AndAlso (locationReferences.Count < 11)) Then
                Return false
            End If
            If validateLocationCount Then
                ' Example: 15 references give offset 4, so this context spans indexes 4 to 14 and
                ' its Row slot is index 14.
                offset = (locationReferences.Count - 11)
            End If
            ExtractCandidateLog_Expressions_TypedDataContext13_ForReadOnly.expectedLocationsCount = 11
            ' The last slot of the window must be named "Row" with type exactly DataRow; IsNot
            ' compares Type objects by reference, so a derived row type is rejected.
            If ((locationReferences.Item(offset+10).Name<>"Row")  _
                        OrElse (locationReferences.Item(offset+10).Type IsNot GetType(Global.System.Data.DataRow))) Then
                Return false
            End If
            ' Passing false makes the base reuse this offset instead of recomputing it, so the
            ' base checks earlier slots inside the same window.
            Return ExtractCandidateLog_Expressions_TypedDataContext11_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Context spanning the last 3 locations, layered on TypedDataContext2 with the same offset
    ''' scheme.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext14
        Inherits ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext2
        
        ''' <summary>
        ''' This instance's copy of the offset, which SetLocationsOffset also forwards to the base.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Set to 3 by Validate and read by the constructors; if Validate has not run it is 0, and
        ''' the computed offset would equal the full list count.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            ' False keeps the base from computing an offset from its own count; the offset is
            ' computed here from this class's count.
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' Example: 5 locations minus an expected count of 3 gives offset 2, covering
                ' indexes 2 to 4.
                Me.SetLocationsOffset((locations.Count - ExtractCandidateLog_Expressions_TypedDataContext14.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            ' Same as above but over runtime Location objects rather than references.
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractCandidateLog_Expressions_TypedDataContext14.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            ' No offset is set here; whatever the base constructor does with the references
            ' stands.
            MyBase.New(locationReferences)
        End Sub
        
        '''<summary>
        '''Get or create the Compiled Data Context Cache for data context "ExtractCandidateLog" in this expression.
        '''</summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            ' Forwards every argument unchanged to CompiledDataContext.GetCompiledDataContextCache
            ' and adds no logic of its own.
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            ' Forwarding keeps the base class indexing into the same window as this class.
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Fewer than 3 references fails immediately when counting is requested.
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                ' Example: 7 references give offset 4, so this context's window is indexes 4 to 6.
                offset = (locationReferences.Count - 3)
            End If
            ExtractCandidateLog_Expressions_TypedDataContext14.expectedLocationsCount = 3
            ' This level checks no slot of its own; all name and type checks come from
            ' TypedDataContext2 at the same offset.
            Return ExtractCandidateLog_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of TypedDataContext14, deriving from TypedDataContext2_ForReadOnly
    ''' with the same 3-slot window and offset rules.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class ExtractCandidateLog_Expressions_TypedDataContext14_ForReadOnly
        Inherits ExtractCandidateLog_Expressions.ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal activityContext As Global.System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' Uses this class's own shared count, which its own Validate sets to 3, not the
                ' writable class's field.
                Me.SetLocationsOffset((locations.Count - ExtractCandidateLog_Expressions_TypedDataContext14_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As Global.System.Collections.Generic.IList(Of Global.System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset((locations.Count - ExtractCandidateLog_Expressions_TypedDataContext14_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        '''<summary>
        '''Get or create the Compiled Data Context Cache for data context "ExtractCandidateLog" in this expression.
        '''</summary>
        Friend Overloads Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As Global.System.Activities.ActivityContext, ByVal compiledRoot As Global.System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As Global.System.Activities.XamlIntegration.CompiledDataContext()
            Return Global.System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Overloads Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Public Shared Overloads Function Validate(ByVal locationReferences As Global.System.Collections.Generic.IList(Of Global.System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Same guard as the writable variant: at least 3 references when counting is on.
            If (validateLocationCount AndAlso (locationReferences.Count < 3)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 3)
            End If
            ExtractCandidateLog_Expressions_TypedDataContext14_ForReadOnly.expectedLocationsCount = 3
            ' Validation is delegated to the read-only base, keeping the read-only chain separate
            ' from the writable one.
            Return ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
End Class
End Namespace
Namespace __QuabeDex.ExtractCandidateLog__
''' <summary>
''' Holds one public Boolean constant, fixed at True at compile time.
''' </summary>
Public Module CompilationFlags
    Public Const EnableCurrentDirectoryWrapper As Boolean = True
End Module
End Namespace
