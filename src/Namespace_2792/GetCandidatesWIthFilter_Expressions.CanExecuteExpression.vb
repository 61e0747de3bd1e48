' Maps each expression text of a workflow, together with whether it is read as a value or used as
' an assignable reference, to a fixed integer id, and lists the variable names each id reads.
' CanExecuteExpression walks an ordered chain of text comparisons, and for a matching text it asks
' a typed data context class to validate the supplied locations. The first check that passes fixes
' the id. GetRequiredLocations then takes that id and returns the variable names the expression
' uses. The two methods share no state, only the numbering, so an id must mean the same expression
' in both. The texts cover finding page labels and inputs from filter pairs, toggling lists and
' inputs, and reading candidate ids out of table rows into out_CandidateDT.
Option Strict Off
Option Explicit On

Imports System
Imports System.Activities
Imports System.Activities.Statements
Imports System.Activities.Expressions
Imports System.Activities.Validation
Imports System.Activities.XamlIntegration
Imports System.Collections
Imports System.Collections.Generic
Imports System.Linq.Expressions
Imports System.Net.Mail
Imports UiPath.Core
Imports UiPath.Core.Activities
Imports UiPath.Orchestrator.Client.Models
Imports UiPath.Platform.ResourceHandling
Imports UiPath.UiAdapters.Helpers
Imports UiPath.UIAutomationCore
Imports UiPath.UIAutomationCore.QStudio.Core
Imports UiPath.UiAutomationNext.API.Contracts
Imports UiPath.UiAutomationNext.API.Models
Imports UiPath.UiAutomationNext.BaseActivities
Imports UiPath.UiAutomationNext.Enums
Imports UiPath.UiAutomationNext.HighLevelActivities.Models
Imports UiPath.UiAutomationNext.Strings
Imports UiPath.UiAutomationNext.Tracing


Partial Public Class GetCandidatesWIthFilter_Expressions
    Implements ICompiledExpressionRoot
    
    ''' <summary>
    ''' Answers whether an expression text can run against the given locations, and returns its id
    ''' through expressionId. isReference selects the value form or the reference form of a text.
    ''' Value forms validate against a ForReadOnly context class and reference forms against the
    ''' plain class. The comparisons are exact and case-sensitive under the default binary
    ''' comparison, so any change in spacing or quoting of a text makes it fall through to -1. When
    ''' a text appears more than once, the first branch whose Validate passes is returned, so the
    ''' order of branches is part of the result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function CanExecuteExpression(ByVal expressionText As String, ByVal isReference As Boolean, ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByRef expressionId As Integer) As Boolean Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.CanExecuteExpression
        ' Id 0 evaluates New on every run, so each evaluation yields a fresh one-entry dictionary
        ' and changes to it never reach a shared instance.
        If ((isReference = false)  _
                    AndAlso (expressionText = "new Dictionary(of string, string) from {{""Forløbsstatus"", ""A - Ny Vikar, ROV""}}")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext0_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 0
                return true
            End If
        End If
        ' Ids 1 and 2 are both read-only values checked against TypedDataContext2_ForReadOnly; id
        ' 1 returns the process working directory as it stands at evaluation time.
        If ((isReference = false)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 1
                return true
            End If
        End If
        ' Id 2 resolves a type from an assembly-qualified name string, then takes the folder that
        ' holds that type's assembly file, so the result does not depend on the current working
        ' directory.
        If ((isReference = false)  _
                    AndAlso (expressionText = "new System.IO.FileInfo(System.Type.GetType(""QuabeDex.GetCandidatesWIthFilter, ElvoTix.Activities"").Assembly.Location).Direc"& _ 
                    "tory.FullName")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 2
                return true
            End If
        End If
        ' The working directory in reference form appears again further down under other ids;
        ' because this branch comes first, it wins whenever TypedDataContext2 validates.
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext2.Validate(locations, true, 0) Then
                expressionId = 3
                return true
            End If
        End If
        ' From here on, the texts name workflow variables, and each id's list in
        ' GetRequiredLocations holds exactly the variable names used in the text, lambda
        ' parameters aside.
        If ((isReference = true)  _
                    AndAlso (expressionText = "AllLabels")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext4.Validate(locations, true, 0) Then
                expressionId = 4
                return true
            End If
        End If
        ' in_Filters appears only in value form, so no branch in this chain lets an expression
        ' assign to it.
        If ((isReference = false)  _
                    AndAlso (expressionText = "in_Filters")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext6_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 5
                return true
            End If
        End If
        ' Id 6 upper-cases the key of the current pair kv. If FilterLabel holds this result, id 10
        ' compares it with an upper-cased aaname, so a key "status" becomes "STATUS" and matches a
        ' label whose aaname is "Status".
        If ((isReference = false)  _
                    AndAlso (expressionText = "kv.Key.ToUpper")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 6
                return true
            End If
        End If
        ' Ids 7 and 9 are the assignable forms of FilterLabel and FilterValue, both validated
        ' against TypedDataContext8, the same scope in which kv is read.
        If ((isReference = true)  _
                    AndAlso (expressionText = "FilterLabel")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locations, true, 0) Then
                expressionId = 7
                return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "kv.Value")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 8
                return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "FilterValue")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locations, true, 0) Then
                expressionId = 9
                return true
            End If
        End If
        ' Id 10 uses First, which throws InvalidOperationException when no element of AllLabels
        ' has a matching aaname, instead of returning Nothing.
        If ((isReference = false)  _
                    AndAlso (expressionText = "AllLabels.First(Function(e) e.Get(""aaname"").ToString.ToUpper = FilterLabel)")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 10
                return true
            End If
        End If
        ' LabelElement is assigned under TypedDataContext8 (id 11) but read under
        ' TypedDataContext9_ForReadOnly (id 13), so its value form is offered only where that
        ' second context validates.
        If ((isReference = true)  _
                    AndAlso (expressionText = "LabelElement")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locations, true, 0) Then
                expressionId = 11
                return true
            End If
        End If
        ' ParentId has two reference ids: 12 against TypedDataContext10 and 15 against
        ' TypedDataContext8; this branch is tried first.
        If ((isReference = true)  _
                    AndAlso (expressionText = "ParentId")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext10.Validate(locations, true, 0) Then
                expressionId = 12
                return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "LabelElement")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext9_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 13
                return true
            End If
        End If
        ' Id 14 removes every "-label" occurrence from ParentId, so "status-label" gives "status";
        ' if that result is stored back in ParentId, ids 17 and 33 build their selectors from the
        ' shortened value.
        If ((isReference = false)  _
                    AndAlso (expressionText = "ParentId.Replace(""-label"", string.Empty)")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 14
                return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "ParentId")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locations, true, 0) Then
                expressionId = 15
                return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "InputElement")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locations, true, 0) Then
                expressionId = 16
                return true
            End If
        End If
        ' Id 17 inserts ParentId into a DIV selector; for "status" it yields <webctrl id='status'
        ' tag='DIV' />.
        If ((isReference = false)  _
                    AndAlso (expressionText = "String.Format(""<webctrl id='{0}' tag='DIV' />"", ParentId)")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 17
                return true
            End If
        End If
        ' InputElement is read as a value under five ids (18, 27, 29, 30 and 35) with different
        ' contexts; this order means TypedDataContext8 is tried before 13, 15, 12 and 16 for this
        ' text.
        If ((isReference = false)  _
                    AndAlso (expressionText = "InputElement")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 18
                return true
            End If
        End If
        ' ElementChildren is assigned under id 19 and searched under id 20, both in
        ' TypedDataContext8.
        If ((isReference = true)  _
                    AndAlso (expressionText = "ElementChildren")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locations, true, 0) Then
                expressionId = 19
                return true
            End If
        End If
        ' Id 20 picks the first child whose tag is exactly "UL"; FirstOrDefault gives Nothing when
        ' there is none, which is the case ids 22 and 31 test.
        If ((isReference = false)  _
                    AndAlso (expressionText = "ElementChildren.FirstOrDefault(Function(e) e.Get(""tag"").ToString = ""UL"")")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 20
                return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "ListElement")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locations, true, 0) Then
                expressionId = 21
                return true
            End If
        End If
        ' Ids 22 and 31 are opposite tests on the same variable in the same context, so for any
        ' ListElement exactly one of them is True.
        If ((isReference = false)  _
                    AndAlso (expressionText = "ListElement IsNot Nothing")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 22
                return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "ListElement")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 23
                return true
            End If
        End If
        ' This reference to InputElement validates against TypedDataContext12, unlike ids 16 and
        ' 32, which share text and context 8, where id 16 comes first.
        If ((isReference = true)  _
                    AndAlso (expressionText = "InputElement")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext12.Validate(locations, true, 0) Then
                expressionId = 24
                return true
            End If
        End If
        ' Id 25 builds a two-part selector, a DIV whose aaname is FilterValue followed by an
        ' INPUT; for FilterValue "Active" it yields <webctrl aaname='Active' tag='DIV' /><webctrl
        ' tag='INPUT' />.
        If ((isReference = false)  _
                    AndAlso (expressionText = "String.Format(""<webctrl aaname='{0}' tag='DIV' /><webctrl tag='INPUT' />"", FilterValue)")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 25
                return true
            End If
        End If
        ' InputType is assignable only under TypedDataContext14, while id 28 reads it under
        ' TypedDataContext12_ForReadOnly.
        If ((isReference = true)  _
                    AndAlso (expressionText = "InputType")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext14.Validate(locations, true, 0) Then
                expressionId = 26
                return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "InputElement")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext13_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 27
                return true
            End If
        End If
        ' Id 28 compares with lower-case "checkbox" using the default binary comparison, so a
        ' value of "Checkbox" gives False.
        If ((isReference = false)  _
                    AndAlso (expressionText = "InputType = ""checkbox""")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 28
                return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "InputElement")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext15_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 29
                return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "InputElement")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 30
                return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "ListElement Is Nothing")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 31
                return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "InputElement")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locations, true, 0) Then
                expressionId = 32
                return true
            End If
        End If
        ' Id 33 appends "-input" to ParentId inside the selector; for "status" it yields <webctrl
        ' id='status-input' tag='INPUT' />.
        If ((isReference = false)  _
                    AndAlso (expressionText = "String.Format(""<webctrl id='{0}-input' tag='INPUT' />"", ParentId)")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 33
                return true
            End If
        End If
        ' Id 34 reads FilterValue under TypedDataContext17, separately from id 25, which reads it
        ' under TypedDataContext12.
        If ((isReference = false)  _
                    AndAlso (expressionText = "FilterValue")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext17_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 34
                return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "InputElement")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext16_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 35
                return true
            End If
        End If
        ' LoadingData has value ids 36 and 41 and reference ids 37 and 42, split between
        ' TypedDataContext4 and TypedDataContext18; context 4 is tried first for both forms.
        If ((isReference = false)  _
                    AndAlso (expressionText = "LoadingData")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 36
                return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "LoadingData")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext4.Validate(locations, true, 0) Then
                expressionId = 37
                return true
            End If
        End If
        ' NoResults is written under id 38, and id 39 negates it, so a condition built on id 39 is
        ' True exactly when NoResults is False.
        If ((isReference = true)  _
                    AndAlso (expressionText = "NoResults")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext4.Validate(locations, true, 0) Then
                expressionId = 38
                return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "not NoResults")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 39
                return true
            End If
        End If
        ' Id 40 creates a new Regex on each evaluation, with group 1 capturing the digits after
        ' "candidateId="; it reads no variable.
        If ((isReference = false)  _
                    AndAlso (expressionText = "New Regex(""candidateId=(\d+)"")")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 40
                return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "LoadingData")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 41
                return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "LoadingData")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext18.Validate(locations, true, 0) Then
                expressionId = 42
                return true
            End If
        End If
        ' out_CandidateDT has reference ids 43 (TypedDataContext18) and 47 (TypedDataContext4) and
        ' value ids 44 and 48; for the reference form, context 18 is tried first.
        If ((isReference = true)  _
                    AndAlso (expressionText = "out_CandidateDT")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext18.Validate(locations, true, 0) Then
                expressionId = 43
                return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "out_CandidateDT")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext21_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 44
                return true
            End If
        End If
        ' Id 45 matches the text of CurrentRow(1) against CandidateRegex. For
        ' "...candidateId=4711&..." it gives "4711". With no match, Groups(1).Value is an empty
        ' string, not Nothing.
        If ((isReference = false)  _
                    AndAlso (expressionText = "CandidateRegex.Match(CurrentRow(1).ToString).Groups(1).Value")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext22_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 45
                return true
            End If
        End If
        ' Id 46 is the assignable "ID" column of the same CurrentRow, validated against the same
        ' TypedDataContext22 as id 45.
        If ((isReference = true)  _
                    AndAlso (expressionText = "CurrentRow(""ID"")")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext22.Validate(locations, true, 0) Then
                expressionId = 46
                return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "out_CandidateDT")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext4.Validate(locations, true, 0) Then
                expressionId = 47
                return true
            End If
        End If
        ' With string operands, + joins the parts, so a table with 3 rows gives "Found 3 results".
        If ((isReference = false)  _
                    AndAlso (expressionText = """Found ""+out_CandidateDT.Rows.Count.ToString+"" results""")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 48
                return true
            End If
        End If
        ' ____currentDirectory____ is read under two contexts, id 49 with TypedDataContext2 and id
        ' 51 with TypedDataContext23; each of those contexts also offers the working directory in
        ' reference form.
        If ((isReference = false)  _
                    AndAlso (expressionText = "____currentDirectory____")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 49
                return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext2.Validate(locations, true, 0) Then
                expressionId = 50
                return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "____currentDirectory____")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext23_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 51
                return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext23.Validate(locations, true, 0) Then
                expressionId = 52
                return true
            End If
        End If
        ' The flag of the working-directory wrapper, tested by the If in the Try, the Catch and
        ' the Finally. It reads no variables, so GetRequiredLocations has no entry for id 53.
        If ((isReference = false)  _
                    AndAlso (expressionText = "__QuabeDex.GetCandidatesWIthFilter__.CompilationFlags.EnableCurrentDirectoryWrapper")) Then
            If GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 53
                return true
            End If
        End If
        ' No text and context pair matched, so -1 comes back with False; GetRequiredLocations has
        ' no entry for -1.
        expressionId = -1
        return false
    End Function
    
    ''' <summary>
    ''' Lists the variable names that each expression id from CanExecuteExpression reads. Ids with
    ''' no entry (0 to 3, 40, 50, 52, 53) read no variables and get an empty list, not Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")>  _
    <System.ComponentModel.BrowsableAttribute(false)>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function GetRequiredLocations(ByVal expressionId As Integer) As System.Collections.Generic.IList(Of String) Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetRequiredLocations
        ' A new list is built on every call, so a caller that changes the returned list does not
        ' affect later calls.
        Dim required As List(Of String) = New List(Of String)
        ' Each id is tested by its own If rather than ElseIf, so every call runs all comparisons;
        ' because the ids are distinct, at most one block adds names.
        If (expressionId = 4) Then
            required.Add("AllLabels")
        End If
        If (expressionId = 5) Then
            required.Add("in_Filters")
        End If
        If (expressionId = 6) Then
            required.Add("kv")
        End If
        If (expressionId = 7) Then
            required.Add("FilterLabel")
        End If
        If (expressionId = 8) Then
            required.Add("kv")
        End If
        If (expressionId = 9) Then
            required.Add("FilterValue")
        End If
        ' Ids 10 and 45 are the only ids that need two variables, and their names are added in the
        ' order they appear in the expression text.
        If (expressionId = 10) Then
            required.Add("AllLabels")
            required.Add("FilterLabel")
        End If
        If (expressionId = 11) Then
            required.Add("LabelElement")
        End If
        If (expressionId = 12) Then
            required.Add("ParentId")
        End If
        If (expressionId = 13) Then
            required.Add("LabelElement")
        End If
        If (expressionId = 14) Then
            required.Add("ParentId")
        End If
        If (expressionId = 15) Then
            required.Add("ParentId")
        End If
        If (expressionId = 16) Then
            required.Add("InputElement")
        End If
        If (expressionId = 17) Then
            required.Add("ParentId")
        End If
        If (expressionId = 18) Then
            required.Add("InputElement")
        End If
        If (expressionId = 19) Then
            required.Add("ElementChildren")
        End If
        If (expressionId = 20) Then
            required.Add("ElementChildren")
        End If
        If (expressionId = 21) Then
            required.Add("ListElement")
        End If
        If (expressionId = 22) Then
            required.Add("ListElement")
        End If
        If (expressionId = 23) Then
            required.Add("ListElement")
        End If
        If (expressionId = 24) Then
            required.Add("InputElement")
        End If
        If (expressionId = 25) Then
            required.Add("FilterValue")
        End If
        If (expressionId = 26) Then
            required.Add("InputType")
        End If
        If (expressionId = 27) Then
            required.Add("InputElement")
        End If
        If (expressionId = 28) Then
            required.Add("InputType")
        End If
        If (expressionId = 29) Then
            required.Add("InputElement")
        End If
        If (expressionId = 30) Then
            required.Add("InputElement")
        End If
        If (expressionId = 31) Then
            required.Add("ListElement")
        End If
        If (expressionId = 32) Then
            required.Add("InputElement")
        End If
        If (expressionId = 33) Then
            required.Add("ParentId")
        End If
        If (expressionId = 34) Then
            required.Add("FilterValue")
        End If
        If (expressionId = 35) Then
            required.Add("InputElement")
        End If
        If (expressionId = 36) Then
            required.Add("LoadingData")
        End If
        If (expressionId = 37) Then
            required.Add("LoadingData")
        End If
        If (expressionId = 38) Then
            required.Add("NoResults")
        End If
        If (expressionId = 39) Then
            required.Add("NoResults")
        End If
        If (expressionId = 41) Then
            required.Add("LoadingData")
        End If
        If (expressionId = 42) Then
            required.Add("LoadingData")
        End If
        If (expressionId = 43) Then
            required.Add("out_CandidateDT")
        End If
        If (expressionId = 44) Then
            required.Add("out_CandidateDT")
        End If
        If (expressionId = 45) Then
            required.Add("CandidateRegex")
            required.Add("CurrentRow")
        End If
        If (expressionId = 46) Then
            required.Add("CurrentRow")
        End If
        If (expressionId = 47) Then
            required.Add("out_CandidateDT")
        End If
        If (expressionId = 48) Then
            required.Add("out_CandidateDT")
        End If
        ' Ids 49 and 51 come from different contexts but need the same name, because the list
        ' depends only on the id.
        If (expressionId = 49) Then
            required.Add("____currentDirectory____")
        End If
        If (expressionId = 51) Then
            required.Add("____currentDirectory____")
        End If
        Return required
    End Function
End Class
