namespace Namespace_5612
{
	
	public partial class ExtractCandidateLog_Expressions : System.Activities.XamlIntegration.ICompiledExpressionRoot
	{
		
		[System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")]
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public object InvokeExpression(int expressionId, System.Collections.Generic.IList<System.Activities.Location> locations)
		{
			object returnValue;
			if ((expressionId == 0))
			{
				ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locations, true);
				returnValue = dataContext.ValueType___Expr0Get();
			}
			else
				if ((expressionId == 1))
				{
					ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locations, true);
					returnValue = dataContext.ValueType___Expr1Get();
				}
				else
					if ((expressionId == 2))
					{
						ExtractCandidateLog_Expressions_TypedDataContext2 dataContext = new ExtractCandidateLog_Expressions_TypedDataContext2(locations, true);
						returnValue = dataContext.GetLocation<string>(dataContext.ValueType___Expr2Get, dataContext.ValueType___Expr2Set);
					}
				else
					if ((expressionId == 3))
					{
						ExtractCandidateLog_Expressions_TypedDataContext4 dataContext = new ExtractCandidateLog_Expressions_TypedDataContext4(locations, true);
						returnValue = dataContext.GetLocation<string>(dataContext.ValueType___Expr3Get, dataContext.ValueType___Expr3Set);
					}
				else
					if ((expressionId == 4))
					{
						ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, true);
						returnValue = dataContext.ValueType___Expr4Get();
					}
				else
					if ((expressionId == 5))
					{
						ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, true);
						returnValue = dataContext.ValueType___Expr5Get();
					}
				else
						if ((expressionId == 6))
						{
							ExtractCandidateLog_Expressions_TypedDataContext4 dataContext = new ExtractCandidateLog_Expressions_TypedDataContext4(locations, true);
							returnValue = dataContext.GetLocation<bool>(dataContext.ValueType___Expr6Get, dataContext.ValueType___Expr6Set);
						}
				else
							if ((expressionId == 7))
							{
								ExtractCandidateLog_Expressions_TypedDataContext4 dataContext = new ExtractCandidateLog_Expressions_TypedDataContext4(locations, true);
								returnValue = dataContext.GetLocation<System.Data.DataTable>(dataContext.ValueType___Expr7Get, dataContext.ValueType___Expr7Set);
							}
				else
								if ((expressionId == 8))
								{
									ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, true);
									returnValue = dataContext.ValueType___Expr8Get();
								}
				else
									if ((expressionId == 9))
									{
										ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, true);
										returnValue = dataContext.ValueType___Expr9Get();
									}
				else
										if ((expressionId == 10))
										{
											ExtractCandidateLog_Expressions_TypedDataContext4 dataContext = new ExtractCandidateLog_Expressions_TypedDataContext4(locations, true);
											returnValue = dataContext.GetLocation<string>(dataContext.ValueType___Expr10Get, dataContext.ValueType___Expr10Set);
										}
				else
											if ((expressionId == 11))
											{
												ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, true);
												returnValue = dataContext.ValueType___Expr11Get();
											}
				else
												if ((expressionId == 12))
												{
													ExtractCandidateLog_Expressions_TypedDataContext4 dataContext = new ExtractCandidateLog_Expressions_TypedDataContext4(locations, true);
													returnValue = dataContext.GetLocation<System.Collections.Generic.List<System.Data.DataRow>>(dataContext.ValueType___Expr12Get, dataContext.ValueType___Expr12Set);
												}
				else
													if ((expressionId == 13))
													{
														ExtractCandidateLog_Expressions_TypedDataContext7 dataContext = new ExtractCandidateLog_Expressions_TypedDataContext7(locations, true);
														returnValue = dataContext.GetLocation<int>(dataContext.ValueType___Expr13Get, dataContext.ValueType___Expr13Set);
													}
				else
														if ((expressionId == 14))
														{
															ExtractCandidateLog_Expressions_TypedDataContext8_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext8_ForReadOnly(locations, true);
															returnValue = dataContext.ValueType___Expr14Get();
														}
				else
															if ((expressionId == 15))
															{
																ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, true);
																returnValue = dataContext.ValueType___Expr15Get();
															}
				else
																if ((expressionId == 16))
																{
																	ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, true);
																	returnValue = dataContext.ValueType___Expr16Get();
																}
				else
																	if ((expressionId == 17))
																	{
																		ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, true);
																		returnValue = dataContext.ValueType___Expr17Get();
																	}
				else
																		if ((expressionId == 18))
																		{
																			ExtractCandidateLog_Expressions_TypedDataContext10 dataContext = new ExtractCandidateLog_Expressions_TypedDataContext10(locations, true);
																			returnValue = dataContext.GetLocation<System.DateTime>(dataContext.ValueType___Expr18Get, dataContext.ValueType___Expr18Set);
																		}
				else
																			if ((expressionId == 19))
																			{
																				ExtractCandidateLog_Expressions_TypedDataContext10 dataContext = new ExtractCandidateLog_Expressions_TypedDataContext10(locations, true);
																				returnValue = dataContext.GetLocation<bool>(dataContext.ValueType___Expr19Get, dataContext.ValueType___Expr19Set);
																			}
				else
																				if ((expressionId == 20))
																				{
																					ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, true);
																					returnValue = dataContext.ValueType___Expr20Get();
																				}
				else
																					if ((expressionId == 21))
																					{
																						ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, true);
																						returnValue = dataContext.ValueType___Expr21Get();
																					}
				else
																						if ((expressionId == 22))
																						{
																							ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, true);
																							returnValue = dataContext.ValueType___Expr22Get();
																						}
				else
																							if ((expressionId == 23))
																							{
																								ExtractCandidateLog_Expressions_TypedDataContext10 dataContext = new ExtractCandidateLog_Expressions_TypedDataContext10(locations, true);
																								returnValue = dataContext.GetLocation<object>(dataContext.ValueType___Expr23Get, dataContext.ValueType___Expr23Set);
																							}
				else
																								if ((expressionId == 24))
																								{
																									ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, true);
																									returnValue = dataContext.ValueType___Expr24Get();
																								}
				else
																									if ((expressionId == 25))
																									{
																										ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly(locations, true);
																										returnValue = dataContext.ValueType___Expr25Get();
																									}
				else
																										if ((expressionId == 26))
																										{
																											ExtractCandidateLog_Expressions_TypedDataContext12_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext12_ForReadOnly(locations, true);
																											returnValue = dataContext.ValueType___Expr26Get();
																										}
				else
																											if ((expressionId == 27))
																											{
																												ExtractCandidateLog_Expressions_TypedDataContext13_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext13_ForReadOnly(locations, true);
																												returnValue = dataContext.ValueType___Expr27Get();
																											}
				else
																												if ((expressionId == 28))
																												{
																													ExtractCandidateLog_Expressions_TypedDataContext13 dataContext = new ExtractCandidateLog_Expressions_TypedDataContext13(locations, true);
																													returnValue = dataContext.GetLocation<System.Data.DataTable>(dataContext.ValueType___Expr28Get, dataContext.ValueType___Expr28Set);
																												}
				else
																													if ((expressionId == 29))
																													{
																														ExtractCandidateLog_Expressions_TypedDataContext4 dataContext = new ExtractCandidateLog_Expressions_TypedDataContext4(locations, true);
																														returnValue = dataContext.GetLocation<System.Data.DataTable>(dataContext.ValueType___Expr29Get, dataContext.ValueType___Expr29Set);
																													}
				else
																														if ((expressionId == 30))
																														{
																															ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, true);
																															returnValue = dataContext.ValueType___Expr30Get();
																														}
				else
																															if ((expressionId == 31))
																															{
																																ExtractCandidateLog_Expressions_TypedDataContext4 dataContext = new ExtractCandidateLog_Expressions_TypedDataContext4(locations, true);
																																returnValue = dataContext.GetLocation<string>(dataContext.ValueType___Expr31Get, dataContext.ValueType___Expr31Set);
																															}
				else
																																if ((expressionId == 32))
																																{
																																	ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly(locations, true);
																																	returnValue = dataContext.ValueType___Expr32Get();
																																}
				else
																																	if ((expressionId == 33))
																																	{
																																		ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly(locations, true);
																																		returnValue = dataContext.ValueType___Expr33Get();
																																	}
				else
																																		if ((expressionId == 34))
																																		{
																																			ExtractCandidateLog_Expressions_TypedDataContext2 dataContext = new ExtractCandidateLog_Expressions_TypedDataContext2(locations, true);
																																			returnValue = dataContext.GetLocation<string>(dataContext.ValueType___Expr34Get, dataContext.ValueType___Expr34Set);
																																		}
				else
																																			if ((expressionId == 35))
																																			{
																																				ExtractCandidateLog_Expressions_TypedDataContext14_ForReadOnly dataContext = new ExtractCandidateLog_Expressions_TypedDataContext14_ForReadOnly(locations, true);
																																				returnValue = dataContext.ValueType___Expr35Get();
																																			}
				else
																																				if ((expressionId == 36))
																																				{
																																					ExtractCandidateLog_Expressions_TypedDataContext14 dataContext = new ExtractCandidateLog_Expressions_TypedDataContext14(locations, true);
																																					returnValue = dataContext.GetLocation<string>(dataContext.ValueType___Expr36Get, dataContext.ValueType___Expr36Set);
																																				}
				else
				{
					returnValue = null;
				}
			return returnValue;
		}
		
		[System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")]
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public bool CanExecuteExpression(string expressionText, bool isReference, System.Collections.Generic.IList<System.Activities.LocationReference> locations, ref int expressionId)
		{
			bool returnValue;
			if ((((isReference == false) 
						&& (string.CompareOrdinal(expressionText, "System.Environment.CurrentDirectory") == 0)) 
						&& ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)))
			{
				expressionId = 0;
				returnValue = true;
			}
			else
				if ((((isReference == false) 
							&& (string.CompareOrdinal(expressionText, "new System.IO.FileInfo(System.Type.GetType(\"QuabeDex.ExtractCandidateLog, ElvoTix.Activities\").Assembly.Location).Directory.FullName") == 0)) 
							&& ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)))
				{
					expressionId = 1;
					returnValue = true;
				}
				else
					if ((((isReference == true) 
								&& (string.CompareOrdinal(expressionText, "System.Environment.CurrentDirectory") == 0)) 
								&& ExtractCandidateLog_Expressions_TypedDataContext2.Validate(locations, true, 0)))
					{
						expressionId = 2;
						returnValue = true;
					}
				else
					if ((((isReference == true) 
								&& (string.CompareOrdinal(expressionText, "Origin") == 0)) 
								&& ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locations, true, 0)))
					{
						expressionId = 3;
						returnValue = true;
					}
				else
					if ((((isReference == false) 
								&& (string.CompareOrdinal(expressionText, "origin+\"/isak/?module=candidate&page=LogBook&action=index&candidateId=\"+in_CandidateId") 
											== 0)) 
								&& ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0)))
					{
						expressionId = 4;
						returnValue = true;
					}
				else
					if ((((isReference == false) 
								&& (string.CompareOrdinal(expressionText, "LoadingData") == 0)) 
								&& ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0)))
					{
						expressionId = 5;
						returnValue = true;
					}
				else
						if ((((isReference == true) 
									&& (string.CompareOrdinal(expressionText, "LoadingData") == 0)) 
									&& ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locations, true, 0)))
						{
							expressionId = 6;
							returnValue = true;
						}
				else
							if ((((isReference == true) 
										&& (string.CompareOrdinal(expressionText, "out_LogsDT") == 0)) 
										&& ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locations, true, 0)))
							{
								expressionId = 7;
								returnValue = true;
							}
				else
								if ((((isReference == false) 
											&& (string.CompareOrdinal(expressionText, "out_LogsDT") == 0)) 
											&& ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0)))
								{
									expressionId = 8;
									returnValue = true;
								}
				else
									if ((((isReference == false) 
												&& (string.CompareOrdinal(expressionText, "out_LogsDT.Columns(0).ColumnName") == 0)) 
												&& ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0)))
									{
										expressionId = 9;
										returnValue = true;
									}
				else
										if ((((isReference == true) 
													&& (string.CompareOrdinal(expressionText, "ColName") == 0)) 
													&& ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locations, true, 0)))
										{
											expressionId = 10;
											returnValue = true;
										}
				else
											if ((((isReference == false) 
														&& (string.CompareOrdinal(expressionText, "new List(of DataRow)") == 0)) 
														&& ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0)))
											{
												expressionId = 11;
												returnValue = true;
											}
				else
												if ((((isReference == true) 
															&& (string.CompareOrdinal(expressionText, "RowsToDelete") == 0)) 
															&& ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locations, true, 0)))
												{
													expressionId = 12;
													returnValue = true;
												}
				else
													if ((((isReference == true) 
																&& (string.CompareOrdinal(expressionText, "RowIndex") == 0)) 
																&& ExtractCandidateLog_Expressions_TypedDataContext7.Validate(locations, true, 0)))
													{
														expressionId = 13;
														returnValue = true;
													}
				else
														if ((((isReference == false) 
																	&& (string.CompareOrdinal(expressionText, "out_LogsDT") == 0)) 
																	&& ExtractCandidateLog_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0)))
														{
															expressionId = 14;
															returnValue = true;
														}
				else
															if ((((isReference == false) 
																		&& (string.CompareOrdinal(expressionText, "Nothing") == 0)) 
																		&& ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.Validate(locations, true, 0)))
															{
																expressionId = 15;
																returnValue = true;
															}
				else
																if ((((isReference == false) 
																			&& (string.CompareOrdinal(expressionText, "DateTimeStyles.None") == 0)) 
																			&& ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.Validate(locations, true, 0)))
																{
																	expressionId = 16;
																	returnValue = true;
																}
				else
																	if ((((isReference == false) 
																				&& (string.CompareOrdinal(expressionText, "CurrentRow(ColName).ToString") == 0)) 
																				&& ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.Validate(locations, true, 0)))
									{
										expressionId = 17;
										returnValue = true;
									}
				else
									if ((((isReference == true) 
												&& (string.CompareOrdinal(expressionText, "RowDateTime") == 0)) 
												&& ExtractCandidateLog_Expressions_TypedDataContext10.Validate(locations, true, 0)))
										{
											expressionId = 18;
											returnValue = true;
										}
				else
										if ((((isReference == true) 
													&& (string.CompareOrdinal(expressionText, "DateParsed") == 0)) 
													&& ExtractCandidateLog_Expressions_TypedDataContext10.Validate(locations, true, 0)))
											{
												expressionId = 19;
												returnValue = true;
											}
				else
											if ((((isReference == false) 
														&& (string.CompareOrdinal(expressionText, "DateParsed") == 0)) 
														&& ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.Validate(locations, true, 0)))
											{
												expressionId = 20;
												returnValue = true;
											}
				else
												if ((((isReference == false) 
															&& (string.CompareOrdinal(expressionText, "RowDateTime.ToString(\"yyyy-MM-dd HH:mm\")") == 0)) 
															&& ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.Validate(locations, true, 0)))
												{
													expressionId = 21;
													returnValue = true;
												}
				else
													if ((((isReference == false) 
																&& (string.CompareOrdinal(expressionText, "RowDateTime") == 0)) 
																&& ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.Validate(locations, true, 0)))
													{
														expressionId = 22;
														returnValue = true;
													}
				else
														if ((((isReference == true) 
																	&& (string.CompareOrdinal(expressionText, "CurrentRow(\"DateTemp\")") == 0)) 
																	&& ExtractCandidateLog_Expressions_TypedDataContext10.Validate(locations, true, 0)))
														{
															expressionId = 23;
															returnValue = true;
														}
				else
															if ((((isReference == false) 
																		&& (string.CompareOrdinal(expressionText, "RowsToDelete") == 0)) 
																		&& ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.Validate(locations, true, 0)))
															{
																expressionId = 24;
																returnValue = true;
															}
				else
																if ((((isReference == false) 
																			&& (string.CompareOrdinal(expressionText, "CurrentRow") == 0)) 
																			&& ExtractCandidateLog_Expressions_TypedDataContext10_ForReadOnly.Validate(locations, true, 0)))
																{
																	expressionId = 25;
																	returnValue = true;
																}
				else
																	if ((((isReference == false) 
																				&& (string.CompareOrdinal(expressionText, "RowsToDelete") == 0)) 
																				&& ExtractCandidateLog_Expressions_TypedDataContext12_ForReadOnly.Validate(locations, true, 0)))
									{
										expressionId = 26;
										returnValue = true;
									}
				else
									if ((((isReference == false) 
												&& (string.CompareOrdinal(expressionText, "Row") == 0)) 
												&& ExtractCandidateLog_Expressions_TypedDataContext13_ForReadOnly.Validate(locations, true, 0)))
										{
											expressionId = 27;
											returnValue = true;
										}
				else
										if ((((isReference == true) 
													&& (string.CompareOrdinal(expressionText, "out_LogsDT") == 0)) 
													&& ExtractCandidateLog_Expressions_TypedDataContext13.Validate(locations, true, 0)))
											{
												expressionId = 28;
												returnValue = true;
											}
				else
											if ((((isReference == true) 
														&& (string.CompareOrdinal(expressionText, "out_LogsDT") == 0)) 
														&& ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locations, true, 0)))
											{
												expressionId = 29;
												returnValue = true;
											}
				else
												if ((((isReference == false) 
															&& (string.CompareOrdinal(expressionText, "ColName") == 0)) 
															&& ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0)))
												{
													expressionId = 30;
													returnValue = true;
												}
				else
													if ((((isReference == true) 
																&& (string.CompareOrdinal(expressionText, "out_LogsDT.Columns(\"DateTemp\").ColumnName") == 0)) 
																&& ExtractCandidateLog_Expressions_TypedDataContext4.Validate(locations, true, 0)))
													{
														expressionId = 31;
														returnValue = true;
													}
				else
														if ((((isReference == false) 
																	&& (string.CompareOrdinal(expressionText, "out_LogsDT.Columns(colName)") == 0)) 
																	&& ExtractCandidateLog_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0)))
														{
															expressionId = 32;
															returnValue = true;
														}
				else
															if ((((isReference == false) 
																		&& (string.CompareOrdinal(expressionText, "____currentDirectory____") == 0)) 
																		&& ExtractCandidateLog_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)))
															{
																expressionId = 33;
																returnValue = true;
															}
				else
																if ((((isReference == true) 
																			&& (string.CompareOrdinal(expressionText, "System.Environment.CurrentDirectory") == 0)) 
																			&& ExtractCandidateLog_Expressions_TypedDataContext2.Validate(locations, true, 0)))
																{
																	expressionId = 34;
																	returnValue = true;
																}
				else
																	if ((((isReference == false) 
																				&& (string.CompareOrdinal(expressionText, "____currentDirectory____") == 0)) 
																				&& ExtractCandidateLog_Expressions_TypedDataContext14_ForReadOnly.Validate(locations, true, 0)))
									{
										expressionId = 35;
										returnValue = true;
									}
				else
									if ((((isReference == true) 
												&& (string.CompareOrdinal(expressionText, "System.Environment.CurrentDirectory") == 0)) 
												&& ExtractCandidateLog_Expressions_TypedDataContext14.Validate(locations, true, 0)))
										{
											expressionId = 36;
											returnValue = true;
										}
				else
				{
					expressionId = -1;
					returnValue = false;
				}
			return returnValue;
		}
		
		[System.CodeDom.Compiler.GeneratedCodeAttribute("System.Activities", "4.0.0.0")]
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public System.Collections.Generic.IList<string> GetRequiredLocations(int expressionId)
		{
			System.Collections.Generic.List<string> result;
			result = new System.Collections.Generic.List<string>();
			if ((expressionId == 3))
			{
				result.Add("Origin");
			}
			if ((expressionId == 4))
			{
				result.Add("Origin");
				result.Add("in_CandidateId");
			}
			if ((expressionId == 5))
			{
				result.Add("LoadingData");
			}
			if ((expressionId == 6))
			{
				result.Add("LoadingData");
			}
			if ((expressionId == 7))
			{
				result.Add("out_LogsDT");
			}
			if ((expressionId == 8))
			{
				result.Add("out_LogsDT");
			}
			if ((expressionId == 9))
			{
				result.Add("out_LogsDT");
			}
			if ((expressionId == 10))
			{
				result.Add("ColName");
			}
			if ((expressionId == 12))
			{
				result.Add("RowsToDelete");
			}
			if ((expressionId == 13))
			{
				result.Add("RowIndex");
			}
			if ((expressionId == 14))
			{
				result.Add("out_LogsDT");
			}
			if ((expressionId == 17))
			{
				result.Add("CurrentRow");
				result.Add("ColName");
			}
			if ((expressionId == 18))
			{
				result.Add("RowDateTime");
			}
			if ((expressionId == 19))
			{
				result.Add("DateParsed");
			}
			if ((expressionId == 20))
			{
				result.Add("DateParsed");
			}
			if ((expressionId == 21))
			{
				result.Add("RowDateTime");
			}
			if ((expressionId == 22))
			{
				result.Add("RowDateTime");
			}
			if ((expressionId == 23))
			{
				result.Add("CurrentRow");
			}
			if ((expressionId == 24))
			{
				result.Add("RowsToDelete");
			}
			if ((expressionId == 25))
			{
				result.Add("CurrentRow");
			}
			if ((expressionId == 26))
			{
				result.Add("RowsToDelete");
			}
			if ((expressionId == 27))
			{
				result.Add("Row");
			}
			if ((expressionId == 28))
			{
				result.Add("out_LogsDT");
			}
			if ((expressionId == 29))
			{
				result.Add("out_LogsDT");
			}
			if ((expressionId == 30))
			{
				result.Add("ColName");
			}
			if ((expressionId == 31))
			{
				result.Add("out_LogsDT");
			}
			if ((expressionId == 32))
			{
				result.Add("out_LogsDT");
				result.Add("ColName");
			}
			if ((expressionId == 33))
			{
				result.Add("____currentDirectory____");
			}
			if ((expressionId == 35))
			{
				result.Add("____currentDirectory____");
			}
			return result;
		}
	}
}
