namespace Namespace_6a4b
{
public partial class GetCandidatesWIthFilter_Expressions: System.Activities.XamlIntegration.ICompiledExpressionRoot
{
[System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")]
[System.ComponentModel.BrowsableAttribute(false)]
[System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]


public bool CanExecuteExpression(string expressionText, bool isReference, System.Collections.Generic.IList<System.Activities.LocationReference> locations, ref int expressionId)
{
if (((isReference == false)
&& ((expressionText == "new Dictionary(of string, string) from {{\"Forløbsstatus\", \"A - Ny Vikar, ROV\"}}")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext0_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 0;
return true;
}
if (((isReference == false)
&& ((expressionText == "__QuabeDex.GetCandidatesWIthFilter__.CompilationFlags.EnableCurrentDirectoryWrapper")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 1;
return true;
}
if (((isReference == false)
&& ((expressionText == "System.Environment.CurrentDirectory")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 2;
return true;
}
if (((isReference == false)
&& ((expressionText == "System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(\"QuabeDex.GetCandidatesWIthFilter, ElvoTix.Activities\").Assembly.Location).Directory.FullName, \"\".Replace(\"\\\"C, System.IO.Path.DirectorySeparatorChar))")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 3;
return true;
}
if (((isReference == true)
&& ((expressionText == "System.Environment.CurrentDirectory")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2.Validate(locations, true, 0))))
{
expressionId = 4;
return true;
}
if (((isReference == true)
&& ((expressionText == "AllLabels")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4.Validate(locations, true, 0))))
{
expressionId = 5;
return true;
}
if (((isReference == false)
&& ((expressionText == "in_Filters")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext6_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 6;
return true;
}
if (((isReference == false)
&& ((expressionText == "kv.Key.ToUpper")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 7;
return true;
}
if (((isReference == true)
&& ((expressionText == "FilterLabel")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locations, true, 0))))
{
expressionId = 8;
return true;
}
if (((isReference == false)
&& ((expressionText == "kv.Value")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 9;
return true;
}
if (((isReference == true)
&& ((expressionText == "FilterValue")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locations, true, 0))))
{
expressionId = 10;
return true;
}
if (((isReference == false)
&& ((expressionText == "AllLabels.First(Function(e) e.Get(\"aaname\").ToString.ToUpper = FilterLabel)")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 11;
return true;
}
if (((isReference == true)
&& ((expressionText == "LabelElement")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locations, true, 0))))
{
expressionId = 12;
return true;
}
if (((isReference == true)
&& ((expressionText == "ParentId")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext10.Validate(locations, true, 0))))
{
expressionId = 13;
return true;
}
if (((isReference == false)
&& ((expressionText == "LabelElement")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext9_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 14;
return true;
}
if (((isReference == false)
&& ((expressionText == "ParentId.Replace(\"-label\", string.Empty)")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 15;
return true;
}
if (((isReference == true)
&& ((expressionText == "ParentId")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locations, true, 0))))
{
expressionId = 16;
return true;
}
if (((isReference == true)
&& ((expressionText == "InputElement")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locations, true, 0))))
{
expressionId = 17;
return true;
}
if (((isReference == false)
&& ((expressionText == "String.Format(\"<webctrl id=\'{0}\' tag=\'DIV\' />\", ParentId)")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 18;
return true;
}
if (((isReference == false)
&& ((expressionText == "InputElement")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 19;
return true;
}
if (((isReference == true)
&& ((expressionText == "ElementChildren")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locations, true, 0))))
{
expressionId = 20;
return true;
}
if (((isReference == false)
&& ((expressionText == "ElementChildren.FirstOrDefault(Function(e) e.Get(\"tag\").ToString = \"UL\")")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 21;
return true;
}
if (((isReference == true)
&& ((expressionText == "ListElement")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locations, true, 0))))
{
expressionId = 22;
return true;
}
if (((isReference == false)
&& ((expressionText == "ListElement IsNot Nothing")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 23;
return true;
}
if (((isReference == false)
&& ((expressionText == "ListElement")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 24;
return true;
}
if (((isReference == true)
&& ((expressionText == "InputElement")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12.Validate(locations, true, 0))))
{
expressionId = 25;
return true;
}
if (((isReference == false)
&& ((expressionText == "String.Format(\"<webctrl aaname=\'{0}\' tag=\'DIV\' /><webctrl tag=\'INPUT\' />\", FilterValue)")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 26;
return true;
}
if (((isReference == true)
&& ((expressionText == "InputType")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext14.Validate(locations, true, 0))))
{
expressionId = 27;
return true;
}
if (((isReference == false)
&& ((expressionText == "InputElement")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext13_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 28;
return true;
}
if (((isReference == false)
&& ((expressionText == "InputType = \"checkbox\"")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 29;
return true;
}
if (((isReference == false)
&& ((expressionText == "InputElement")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext15_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 30;
return true;
}
if (((isReference == false)
&& ((expressionText == "InputElement")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext12_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 31;
return true;
}
if (((isReference == false)
&& ((expressionText == "ListElement Is Nothing")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 32;
return true;
}
if (((isReference == true)
&& ((expressionText == "InputElement")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8.Validate(locations, true, 0))))
{
expressionId = 33;
return true;
}
if (((isReference == false)
&& ((expressionText == "String.Format(\"<webctrl id=\'{0}-input\' tag=\'INPUT\' />\", ParentId)")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 34;
return true;
}
if (((isReference == false)
&& ((expressionText == "FilterValue")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext17_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 35;
return true;
}
if (((isReference == false)
&& ((expressionText == "InputElement")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext16_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 36;
return true;
}
if (((isReference == false)
&& ((expressionText == "LoadingData")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 37;
return true;
}
if (((isReference == true)
&& ((expressionText == "LoadingData")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4.Validate(locations, true, 0))))
{
expressionId = 38;
return true;
}
if (((isReference == true)
&& ((expressionText == "NoResults")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4.Validate(locations, true, 0))))
{
expressionId = 39;
return true;
}
if (((isReference == false)
&& ((expressionText == "not NoResults")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 40;
return true;
}
if (((isReference == false)
&& ((expressionText == "New Regex(\"candidateId=(\\d+)\")")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 41;
return true;
}
if (((isReference == false)
&& ((expressionText == "LoadingData")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 42;
return true;
}
if (((isReference == true)
&& ((expressionText == "LoadingData")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18.Validate(locations, true, 0))))
{
expressionId = 43;
return true;
}
if (((isReference == true)
&& ((expressionText == "out_CandidateDT")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext18.Validate(locations, true, 0))))
{
expressionId = 44;
return true;
}
if (((isReference == false)
&& ((expressionText == "out_CandidateDT")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext21_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 45;
return true;
}
if (((isReference == false)
&& ((expressionText == "CandidateRegex.Match(CurrentRow(1).ToString).Groups(1).Value")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext22_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 46;
return true;
}
if (((isReference == true)
&& ((expressionText == "CurrentRow(\"ID\")")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext22.Validate(locations, true, 0))))
{
expressionId = 47;
return true;
}
if (((isReference == true)
&& ((expressionText == "out_CandidateDT")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4.Validate(locations, true, 0))))
{
expressionId = 48;
return true;
}
if (((isReference == false)
&& ((expressionText == "\"Found \"+out_CandidateDT.Rows.Count.ToString+\" results\"")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 49;
return true;
}
if (((isReference == false)
&& ((expressionText == "__QuabeDex.GetCandidatesWIthFilter__.CompilationFlags.EnableCurrentDirectoryWrapper")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 50;
return true;
}
if (((isReference == false)
&& ((expressionText == "____currentDirectory____")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))))
{
expressionId = 51;
return true;
}
if (((isReference == true)
&& ((expressionText == "System.Environment.CurrentDirectory")
&& GetCandidatesWIthFilter_Expressions.GetCandidatesWIthFilter_Expressions_TypedDataContext2.Validate(locations, true, 0))))
{
expressionId = 52;
return true;
}
expressionId = -1;
return false;
}


[System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")]
[System.ComponentModel.BrowsableAttribute(false)]
[System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]


public System.Collections.Generic.IList<string> GetRequiredLocations(int expressionId)
{
System.Collections.Generic.List<string> result = new System.Collections.Generic.List<string>();
if ((expressionId == 5))
{
result.Add("AllLabels");
}
if ((expressionId == 6))
{
result.Add("in_Filters");
}
if ((expressionId == 7))
{
result.Add("kv");
}
if ((expressionId == 8))
{
result.Add("FilterLabel");
}
if ((expressionId == 9))
{
result.Add("kv");
}
if ((expressionId == 10))
{
result.Add("FilterValue");
}
if ((expressionId == 11))
{
result.Add("AllLabels");
result.Add("FilterLabel");
}
if ((expressionId == 12))
{
result.Add("LabelElement");
}
if ((expressionId == 13))
{
result.Add("ParentId");
}
if ((expressionId == 14))
{
result.Add("LabelElement");
}
if ((expressionId == 15))
{
result.Add("ParentId");
}
if ((expressionId == 16))
{
result.Add("ParentId");
}
if ((expressionId == 17))
{
result.Add("InputElement");
}
if ((expressionId == 18))
{
result.Add("ParentId");
}
if ((expressionId == 19))
{
result.Add("InputElement");
}
if ((expressionId == 20))
{
result.Add("ElementChildren");
}
if ((expressionId == 21))
{
result.Add("ElementChildren");
}
if ((expressionId == 22))
{
result.Add("ListElement");
}
if ((expressionId == 23))
{
result.Add("ListElement");
}
if ((expressionId == 24))
{
result.Add("ListElement");
}
if ((expressionId == 25))
{
result.Add("InputElement");
}
if ((expressionId == 26))
{
result.Add("FilterValue");
}
if ((expressionId == 27))
{
result.Add("InputType");
}
if ((expressionId == 28))
{
result.Add("InputElement");
}
if ((expressionId == 29))
{
result.Add("InputType");
}
if ((expressionId == 30))
{
result.Add("InputElement");
}
if ((expressionId == 31))
{
result.Add("InputElement");
}
if ((expressionId == 32))
{
result.Add("ListElement");
}
if ((expressionId == 33))
{
result.Add("InputElement");
}
if ((expressionId == 34))
{
result.Add("ParentId");
}
if ((expressionId == 35))
{
result.Add("FilterValue");
}
if ((expressionId == 36))
{
result.Add("InputElement");
}
if ((expressionId == 37))
{
result.Add("LoadingData");
}
if ((expressionId == 38))
{
result.Add("LoadingData");
}
if ((expressionId == 39))
{
result.Add("NoResults");
}
if ((expressionId == 40))
{
result.Add("NoResults");
}
if ((expressionId == 42))
{
result.Add("LoadingData");
}
if ((expressionId == 43))
{
result.Add("LoadingData");
}
if ((expressionId == 44))
{
result.Add("out_CandidateDT");
}
if ((expressionId == 45))
{
result.Add("out_CandidateDT");
}
if ((expressionId == 46))
{
result.Add("CandidateRegex");
result.Add("CurrentRow");
}
if ((expressionId == 47))
{
result.Add("CurrentRow");
}
if ((expressionId == 48))
{
result.Add("out_CandidateDT");
}
if ((expressionId == 49))
{
result.Add("out_CandidateDT");
}
if ((expressionId == 51))
{
result.Add("____currentDirectory____");
}
return result;
}
}
}
