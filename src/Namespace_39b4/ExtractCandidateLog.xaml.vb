Namespace Namespace_39b4
Partial Public Class ExtractCandidateLog_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot

    ''' <summary>
    ''' Evaluates the expression picked by expressionId, the number CanExecuteExpression handed out
    ''' for its text. Each branch builds a typed context over the supplied locations. Contexts whose
    ''' name ends in _ForReadOnly return the getter's result as a plain value. The others return
    ''' context.GetLocation(Of T) built from a getter and setter pair, so the caller gets a writable
    ''' location instead of a snapshot. All three methods of the class share one id numbering, so
    ''' they must be changed together.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    <System.ComponentModel.BrowsableAttribute(false)> _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location)) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' Ids 0 to 3 and 34 to 36 all build context 2; of these, only id 35 asks
        ' GetRequiredLocations for a named location.
        If (expressionId = 0) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return context.ValueType___Expr0Get
        End If
        ' Id 1 reads System.Environment.CurrentDirectory as a value, while id 3 exposes the same
        ' property as a writable String location; assigning through that location changes the
        ' process's working directory.
        If (expressionId = 1) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return context.ValueType___Expr1Get
        End If
        ' Id 2 yields a path whose first part is the folder of a type's assembly file, joined by
        ' Path.Combine with a second part in which Replace maps backslash to
        ' Path.DirectorySeparatorChar.
        If (expressionId = 2) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return context.ValueType___Expr2Get
        End If
        ' GetLocation(Of String) receives both Expr3Get and Expr3Set, which is what lets the
        ' returned location be written as well as read.
        If (expressionId = 3) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext2 = New ExtractCandidateLog_Expressions_TypedDataContext2(locations, true)
            Return context.GetLocation(Of String)(AddressOf context.ValueType___Expr3Get, AddressOf context.ValueType___Expr3Set)
        End If
        ' Ids 4 to 13 and 30 to 33 share context 4; across those ids GetRequiredLocations names
        ' Origin, in_CandidateId, LoadingData, out_LogsDT, ColName and RowsToDelete.
        If (expressionId = 4) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext4 = New ExtractCandidateLog_Expressions_TypedDataContext4(locations, true)
            Return context.GetLocation(Of String)(AddressOf context.ValueType___Expr4Get, AddressOf context.ValueType___Expr4Set)
        End If
        ' Id 5 concatenates origin, a fixed query path and in_CandidateId with +; the fixed part
        ' starts with a slash, so an Origin that already ends in one produces a double slash in
        ' the result.
        If (expressionId = 5) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, true)
            Return context.ValueType___Expr5Get
        End If
        If (expressionId = 6) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, true)
            Return context.ValueType___Expr6Get
        End If
        ' Id 7 is the writable Boolean location for LoadingData, while id 6 only reads it; the
        ' same variable gets two ids because value and reference requests are matched separately.
        If (expressionId = 7) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext4 = New ExtractCandidateLog_Expressions_TypedDataContext4(locations, true)
            Return context.GetLocation(Of Boolean)(AddressOf context.ValueType___Expr7Get, AddressOf context.ValueType___Expr7Set)
        End If
        ' Ids 8 and 29 both hand out a writable DataTable location for out_LogsDT, but in contexts
        ' 4 and 13; which one a request gets depends on which context's Validate accepted the
        ' locations.
        If (expressionId = 8) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext4 = New ExtractCandidateLog_Expressions_TypedDataContext4(locations, true)
            Return context.GetLocation(Of System.Data.DataTable)(AddressOf context.ValueType___Expr8Get, AddressOf context.ValueType___Expr8Set)
        End If
        If (expressionId = 9) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, true)
            Return context.ValueType___Expr9Get
        End If
        ' Id 10 reads the name of the table's first column; Columns(0) throws when out_LogsDT has
        ' no columns, and a Nothing table fails before the indexer is reached.
        If (expressionId = 10) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, true)
            Return context.ValueType___Expr10Get
        End If
        ' Id 11 gives a writable String location for ColName, the name that ids 18, 31 and 33 read
        ' back.
        If (expressionId = 11) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext4 = New ExtractCandidateLog_Expressions_TypedDataContext4(locations, true)
            Return context.GetLocation(Of String)(AddressOf context.ValueType___Expr11Get, AddressOf context.ValueType___Expr11Set)
        End If
        ' Id 12 constructs a new empty List(Of DataRow) on every call, the same type as the
        ' RowsToDelete location of id 13; nothing is shared between evaluations.
        If (expressionId = 12) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, true)
            Return context.ValueType___Expr12Get
        End If
        ' Id 13 is the writable RowsToDelete location typed List(Of DataRow); ids 25 and 27 read
        ' the same name back as a value through contexts 10 and 12.
        If (expressionId = 13) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext4 = New ExtractCandidateLog_Expressions_TypedDataContext4(locations, true)
            Return context.GetLocation(Of System.Collections.Generic.List(Of System.Data.DataRow))(AddressOf context.ValueType___Expr13Get, AddressOf context.ValueType___Expr13Set)
        End If
        ' Id 14 is the only id built on context 7; it exposes RowIndex as a writable Integer
        ' location.
        If (expressionId = 14) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext7 = New ExtractCandidateLog_Expressions_TypedDataContext7(locations, true)
            Return context.GetLocation(Of Integer)(AddressOf context.ValueType___Expr14Get, AddressOf context.ValueType___Expr14Set)
        End If
        ' Id 15 reads out_LogsDT like id 9 but through context 8; CanExecuteExpression tries id 9
        ' first, so id 15 is chosen only when context 4's read-only Validate rejects the locations
        ' and context 8's accepts them.
        If (expressionId = 15) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext8_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext8_ForReadOnly(locations, true)
            Return context.ValueType___Expr15Get
        End If
        ' Ids 16 to 26 share context 10, whose required names are CurrentRow, ColName,
        ' RowDateTime, DateParsed and RowsToDelete; id 16 itself needs none of them.
        If (expressionId = 16) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, true)
            Return context.ValueType___Expr16Get
        End If
        ' Id 17 returns DateTimeStyles.None, the style value with no parsing options set, and like
        ' id 16 needs no named location.
        If (expressionId = 17) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, true)
            Return context.ValueType___Expr17Get
        End If
        ' Id 18 turns the CurrentRow cell in the column named by ColName into text with ToString;
        ' the DataRow indexer throws ArgumentException when the row's table has no column of that
        ' name.
        If (expressionId = 18) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, true)
            Return context.ValueType___Expr18Get
        End If
        ' Id 19 exposes RowDateTime as a writable DateTime location and id 20 exposes DateParsed
        ' as a writable Boolean, each written through its own setter delegate.
        If (expressionId = 19) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext10 = New ExtractCandidateLog_Expressions_TypedDataContext10(locations, true)
            Return context.GetLocation(Of System.DateTime)(AddressOf context.ValueType___Expr19Get, AddressOf context.ValueType___Expr19Set)
        End If
        If (expressionId = 20) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext10 = New ExtractCandidateLog_Expressions_TypedDataContext10(locations, true)
            Return context.GetLocation(Of Boolean)(AddressOf context.ValueType___Expr20Get, AddressOf context.ValueType___Expr20Set)
        End If
        If (expressionId = 21) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, true)
            Return context.ValueType___Expr21Get
        End If
        ' Id 22 formats RowDateTime as yyyy-MM-dd HH:mm: four-digit year, two-digit month and day,
        ' hour on a 0 to 23 clock and minutes. Seconds and fractions are dropped, so two times
        ' within the same minute give equal strings.
        If (expressionId = 22) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, true)
            Return context.ValueType___Expr22Get
        End If
        If (expressionId = 23) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, true)
            Return context.ValueType___Expr23Get
        End If
        ' Id 24 is typed Object because a DataRow cell can hold any value; writing through it
        ' stores into the DateTemp column of CurrentRow, which throws ArgumentException if the
        ' row's table lacks that column.
        If (expressionId = 24) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext10 = New ExtractCandidateLog_Expressions_TypedDataContext10(locations, true)
            Return context.GetLocation(Of Object)(AddressOf context.ValueType___Expr24Get, AddressOf context.ValueType___Expr24Set)
        End If
        If (expressionId = 25) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, true)
            Return context.ValueType___Expr25Get
        End If
        If (expressionId = 26) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, true)
            Return context.ValueType___Expr26Get
        End If
        ' Id 27 is the only id on context 12; it reads RowsToDelete, which id 25 also reads
        ' through context 10, and CanExecuteExpression tries id 25 first.
        If (expressionId = 27) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext12_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext12_ForReadOnly(locations, true)
            Return context.ValueType___Expr27Get
        End If
        ' Id 28 reads Row through context 13, the same context that backs the writable out_LogsDT
        ' location of id 29.
        If (expressionId = 28) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext13_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext13_ForReadOnly(locations, true)
            Return context.ValueType___Expr28Get
        End If
        If (expressionId = 29) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext13 = New ExtractCandidateLog_Expressions_TypedDataContext13(locations, true)
            Return context.GetLocation(Of System.Data.DataTable)(AddressOf context.ValueType___Expr29Get, AddressOf context.ValueType___Expr29Set)
        End If
        If (expressionId = 30) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext4 = New ExtractCandidateLog_Expressions_TypedDataContext4(locations, true)
            Return context.GetLocation(Of System.Data.DataTable)(AddressOf context.ValueType___Expr30Get, AddressOf context.ValueType___Expr30Set)
        End If
        If (expressionId = 31) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, true)
            Return context.ValueType___Expr31Get
        End If
        If (expressionId = 32) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext4 = New ExtractCandidateLog_Expressions_TypedDataContext4(locations, true)
            Return context.GetLocation(Of String)(AddressOf context.ValueType___Expr32Get, AddressOf context.ValueType___Expr32Set)
        End If
        ' Id 33 looks up a DataColumn by the name in colName; VB identifiers ignore case, so this
        ' is the ColName variable, which is why GetRequiredLocations lists ColName here. The
        ' string indexer returns Nothing when no column has that name.
        If (expressionId = 33) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, true)
            Return context.ValueType___Expr33Get
        End If
        ' Ids 34 and 35 read through context 2 and return plain values; id 35 needs the location
        ' named ____currentDirectory____.
        If (expressionId = 34) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return context.ValueType___Expr34Get
        End If
        If (expressionId = 35) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly = New ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return context.ValueType___Expr35Get
        End If
        If (expressionId = 36) Then
            Dim context As ExtractCandidateLog_Expressions_TypedDataContext2 = New ExtractCandidateLog_Expressions_TypedDataContext2(locations, true)
            Return context.GetLocation(Of String)(AddressOf context.ValueType___Expr36Get, AddressOf context.ValueType___Expr36Set)
        End If
        ' Any id outside 0 to 36 reaches here, and the caller gets Nothing rather than an
        ' exception.
        Return Nothing
    End Function

    ''' <summary>
    ''' Maps an expression's source text, plus whether a writable reference is wanted, to an id for
    ''' InvokeExpression. Checks run top to bottom, and the first one wins if its text and
    ''' isReference match and its context's Validate accepts the locations. So the same text can map
    ''' to different ids depending on scope and on reference versus value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    <System.ComponentModel.BrowsableAttribute(false)> _
    Public Function CanExecuteExpression(ByVal expressionText As String, ByVal isReference As Boolean, ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByRef expressionId As Integer) As Boolean Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.CanExecuteExpression
        ' Every Validate call passes the locations with true and 0; a text match alone does not
        ' set the id, the context must also accept the locations.
        If ((isReference = false)  _
                    AndAlso (expressionText = "__QuabeDex.ExtractCandidateLog__.CompilationFlags.EnableCurrentDirectoryWrapper")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 0
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 1
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(""QuabeDex.ExtractCandidateLog, ElvoTix.Activities"").Assembly.Location).Directory.FullName, """"."& _ 
                        "Replace(""\""C, System.IO.Path.DirectorySeparatorChar))")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 2
                Return true
            End If
        End If
        ' The same text that gives id 1 as a value gives id 3 when isReference is true, and that
        ' choice decides whether InvokeExpression returns a value or a location.
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext2.Validate(locations, true, 0) Then
                expressionId = 3
                Return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "Origin")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locations, true, 0) Then
                expressionId = 4
                Return true
            End If
        End If
        ' The comparison is against the exact source text, including the lower-case origin and the
        ' + operators; any change to how the expression is written no longer matches here and ends
        ' at -1.
        If ((isReference = false)  _
                    AndAlso (expressionText = "origin+""/isak/?module=candidate&page=LogBook&action=index&candidateId=""+in_CandidateId")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 5
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "LoadingData")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 6
                Return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "LoadingData")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locations, true, 0) Then
                expressionId = 7
                Return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "out_LogsDT")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locations, true, 0) Then
                expressionId = 8
                Return true
            End If
        End If
        ' out_LogsDT as a value is tried against context 4 here, and failing that against context
        ' 8 for id 15.
        If ((isReference = false)  _
                    AndAlso (expressionText = "out_LogsDT")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 9
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "out_LogsDT.Columns(0).ColumnName")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 10
                Return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "ColName")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locations, true, 0) Then
                expressionId = 11
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "new List(of DataRow)")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 12
                Return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "RowsToDelete")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locations, true, 0) Then
                expressionId = 13
                Return true
            End If
        End If
        ' RowIndex matches only when context 7 validates the locations.
        If ((isReference = true)  _
                    AndAlso (expressionText = "RowIndex")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext7.Validate(locations, true, 0) Then
                expressionId = 14
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "out_LogsDT")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 15
                Return true
            End If
        End If
        ' The expression text is the keyword Nothing itself, matched as a value in context 10.
        If ((isReference = false)  _
                    AndAlso (expressionText = "Nothing")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 16
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "DateTimeStyles.None")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 17
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "CurrentRow(ColName).ToString")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 18
                Return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "RowDateTime")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext10.Validate(locations, true, 0) Then
                expressionId = 19
                Return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "DateParsed")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext10.Validate(locations, true, 0) Then
                expressionId = 20
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "DateParsed")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 21
                Return true
            End If
        End If
        ' The doubled quotes inside the literal stand for the quotes around the format pattern in
        ' the expression text.
        If ((isReference = false)  _
                    AndAlso (expressionText = "RowDateTime.ToString(""yyyy-MM-dd HH:mm"")")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 22
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "RowDateTime")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 23
                Return true
            End If
        End If
        ' Here the doubled quotes enclose the column name DateTemp, and the id returned is the
        ' Object-typed writable cell location.
        If ((isReference = true)  _
                    AndAlso (expressionText = "CurrentRow(""DateTemp"")")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext10.Validate(locations, true, 0) Then
                expressionId = 24
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "RowsToDelete")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 25
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "CurrentRow")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 26
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "RowsToDelete")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext12_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 27
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "Row")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext13_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 28
                Return true
            End If
        End If
        ' A reference to out_LogsDT is tried against context 13 first, then against context 4 in
        ' the next check.
        If ((isReference = true)  _
                    AndAlso (expressionText = "out_LogsDT")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext13.Validate(locations, true, 0) Then
                expressionId = 29
                Return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "out_LogsDT")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locations, true, 0) Then
                expressionId = 30
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "ColName")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 31
                Return true
            End If
        End If
        ' A property access used as a reference target: id 32 pairs a getter and setter for the
        ' DateTemp column's ColumnName, so an assignment can target the column's name.
        If ((isReference = true)  _
                    AndAlso (expressionText = "out_LogsDT.Columns(""DateTemp"").ColumnName")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locations, true, 0) Then
                expressionId = 32
                Return true
            End If
        End If
        ' The lower-case colName has to match the source text exactly here, even though VB
        ' resolves it to ColName when the expression runs.
        If ((isReference = false)  _
                    AndAlso (expressionText = "out_LogsDT.Columns(colName)")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 33
                Return true
            End If
        End If
        ' The & _ continuation joins the two literal pieces into one string before the comparison.
        If ((isReference = false)  _
                    AndAlso (expressionText = "__QuabeDex.ExtractCandidateLog__.CompilationFlags.EnableCurrentDirect"& _ 
                        "oryWrapper")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 34
                Return true
            End If
        End If
        If ((isReference = false)  _
                    AndAlso (expressionText = "____currentDirectory____")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 35
                Return true
            End If
        End If
        If ((isReference = true)  _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")) Then
            If ExtractCandidateLog_Expressions_TypedDataContext2.Validate(locations, true, 0) Then
                expressionId = 36
                Return true
            End If
        End If
        ' No check matched; -1 with false tells the caller that this root cannot run the
        ' expression.
        expressionId = -1
        Return false
    End Function

    ''' <summary>
    ''' Lists by name the workflow locations an id reads or writes, so the caller can supply them in
    ''' the locations passed to InvokeExpression. Ids that use no variables, such as 0 to 3, 12, 16,
    ''' 17, 34 and 36, get an empty list. The branches test distinct ids, so at most one runs and
    ''' the list holds one or two names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    <System.ComponentModel.BrowsableAttribute(false)> _
    Public Function GetRequiredLocations(ByVal expressionId As Integer) As System.Collections.Generic.IList(Of String) Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetRequiredLocations
        ' A new list is built on each call, so a caller that changes it does not affect later
        ' calls.
        Dim r As System.Collections.Generic.List(Of String) = New System.Collections.Generic.List(Of String)()
        If (expressionId = 4) Then
            r.Add("Origin")
        End If
        ' Names are returned in the order they are added, here Origin then in_CandidateId.
        If (expressionId = 5) Then
            r.Add("Origin")
            r.Add("in_CandidateId")
        End If
        If (expressionId = 6) Then
            r.Add("LoadingData")
        End If
        If (expressionId = 7) Then
            r.Add("LoadingData")
        End If
        If (expressionId = 8) Then
            r.Add("out_LogsDT")
        End If
        If (expressionId = 9) Then
            r.Add("out_LogsDT")
        End If
        If (expressionId = 10) Then
            r.Add("out_LogsDT")
        End If
        If (expressionId = 11) Then
            r.Add("ColName")
        End If
        If (expressionId = 13) Then
            r.Add("RowsToDelete")
        End If
        If (expressionId = 14) Then
            r.Add("RowIndex")
        End If
        If (expressionId = 15) Then
            r.Add("out_LogsDT")
        End If
        ' Id 18 needs both the row and the column name it indexes with.
        If (expressionId = 18) Then
            r.Add("CurrentRow")
            r.Add("ColName")
        End If
        If (expressionId = 19) Then
            r.Add("RowDateTime")
        End If
        If (expressionId = 20) Then
            r.Add("DateParsed")
        End If
        If (expressionId = 21) Then
            r.Add("DateParsed")
        End If
        If (expressionId = 22) Then
            r.Add("RowDateTime")
        End If
        If (expressionId = 23) Then
            r.Add("RowDateTime")
        End If
        If (expressionId = 24) Then
            r.Add("CurrentRow")
        End If
        If (expressionId = 25) Then
            r.Add("RowsToDelete")
        End If
        If (expressionId = 26) Then
            r.Add("CurrentRow")
        End If
        If (expressionId = 27) Then
            r.Add("RowsToDelete")
        End If
        If (expressionId = 28) Then
            r.Add("Row")
        End If
        If (expressionId = 29) Then
            r.Add("out_LogsDT")
        End If
        If (expressionId = 30) Then
            r.Add("out_LogsDT")
        End If
        If (expressionId = 31) Then
            r.Add("ColName")
        End If
        If (expressionId = 32) Then
            r.Add("out_LogsDT")
        End If
        If (expressionId = 33) Then
            r.Add("out_LogsDT")
            r.Add("ColName")
        End If
        ' ____currentDirectory____ is listed only for id 35, the one context-2 expression that
        ' needs a named location.
        If (expressionId = 35) Then
            r.Add("____currentDirectory____")
        End If
        ' Ids with no branch above reach here with r still empty.
        Return r
    End Function
End Class
End Namespace
