' Builds a square correlation matrix for an Excel worksheet function from a two-dimensional array
' of codes and five optional selector arguments. The array is checked and walked along one of its
' dimensions to fill LOBMap, one shifted code per position, and each selector is reduced to a
' checked whole number or a default. The matrix is then filled pair by pair, either by calling one
' of the Corr*Factors functions chosen by the selectors or, when CorrelationActive is False, with
' a constant. Every failure jumps to ErrorExit with CorrTemp set to an error value whose form
' depends on ThisAddIn.IsAppLinked, and CorrTemp is the single return value.
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports AddinExpress.MSO

Partial Public Class XLLModule
	Inherits ADXXLLModule

	Partial Friend NotInheritable Class XLLContainer
		''' <summary>
		''' Takes every argument as Object so Excel can pass Missing, empty values, numbers or
		''' arrays, and each one is type-tested before use. LOBCodes must be an Object(,), and the
		''' other five must each be absent, Nothing, or a whole-number Double within a range read
		''' from CodeConstants. Checks run in parameter order, so the first failure decides the
		''' returned error.
		''' </summary>
		Public Shared Function cvbCorrelation(ByVal LOBCodes As Object, Optional ByVal CorrDataCode As Object = Nothing, Optional ByVal CorrTypeCode As Object = Nothing, Optional ByVal CorrWgtCode As Object = Nothing, Optional ByVal CorrValueCode As Object = Nothing, Optional ByVal CorrCode As Object = Nothing) As Object
			' Side length of the result. It is set only in the two accepted bound cases, so it
			' stays 0 when LOBCodes is an Object(,) whose bounds match none of the four cases, and
			' the matrix is then sized from 0.
			Dim CorrLOBSize As Short
			Dim CorrTemp As Object
			Dim Corr(,) As Object
			Dim LOB1 As Short
			Dim LOB2 As Short
			' Placeholder only: whichever branch reads the codes replaces it with an array sized
			' from the array's bound. It is later indexed by loop position minus an offset.
			Dim LOBMap As Short() = New Short(CodeConstants.ReadInt32(2992)) {}
			' A Missing LOBCodes returns an error at once. As on every error path, the error takes
			' the form of a VariantType or a pooled string when the add-in is not linked, and an
			' ADXExcelError when it is linked.
			If TypeOf LOBCodes Is Missing Then
				If Not ThisAddIn.IsAppLinked Then
					CorrTemp = CType(CodeConstants.ReadInt32(2996), VariantType)
				Else
					CorrTemp = CType(CodeConstants.ReadInt32(3000), ADXExcelError)
				End If
			Else
				If TypeOf LOBCodes Is Object(,) Then
					' Both bounds come from the same late-bound member of the array, each called
					' with a single argument. The two calls differ only in that argument's value,
					' giving one bound per dimension.
					Dim BoundArgs1 As Object() = New Object(CodeConstants.ReadInt32(3004)) {}
					BoundArgs1(CodeConstants.ReadInt32(3008)) = CodeConstants.ReadInt32(3012)
					' CShort narrows the bound, so a bound beyond Short range throws
					' OverflowException instead of returning an error value.
					Dim LOBBound1 As Short = CShort(CompilerServices.NewLateBinding.LateGet(LOBCodes, Nothing, StringPool.ReadString(102603), BoundArgs1, Nothing, Nothing, Nothing))
					Dim BoundArgs2 As Object() = New Object(CodeConstants.ReadInt32(3016)) {}
					BoundArgs2(CodeConstants.ReadInt32(3020)) = CodeConstants.ReadInt32(3024)
					Dim LOBBound2 As Short = CShort(CompilerServices.NewLateBinding.LateGet(LOBCodes, Nothing, StringPool.ReadString(102603), BoundArgs2, Nothing, Nothing, Nothing))
					' The bound pair picks one of four shapes: two are rejected with an error, and
					' two are accepted and walked along the dimension whose bound exceeds the
					' compared constant. A pair matching none of the four falls through without
					' filling LOBMap.
					If LOBBound1 = CodeConstants.ReadInt32(3028) And LOBBound2 = CodeConstants.ReadInt32(3032) Then
						If Not ThisAddIn.IsAppLinked Then
							CorrTemp = CType(CodeConstants.ReadInt32(3036), VariantType)
							GoTo ErrorExit
						End If
						CorrTemp = CType(CodeConstants.ReadInt32(3040), ADXExcelError)
						GoTo ErrorExit
					ElseIf LOBBound1 > CodeConstants.ReadInt32(3044) And LOBBound2 > CodeConstants.ReadInt32(3048) Then
						' Rejected shape: both bounds exceed their compared constants.
						If Not ThisAddIn.IsAppLinked Then
							CorrTemp = StringPool.ReadString(102588)
							GoTo ErrorExit
						End If
						CorrTemp = CType(CodeConstants.ReadInt32(3052), ADXExcelError)
						GoTo ErrorExit
					ElseIf LOBBound1 = CodeConstants.ReadInt32(3056) And LOBBound2 > CodeConstants.ReadInt32(3060) Then
						' Accepted shape with the first bound fixed: LOBMap gets one slot per
						' position along the second dimension, and CorrLOBSize takes that bound.
						LOBMap = New Short(LOBBound2 - CodeConstants.ReadInt32(3064) + CodeConstants.ReadInt32(3068)) {}
						CorrLOBSize = LOBBound2
						' Each pass reads one cell, with the first index fixed and the second
						' derived from LOB1. A cell that is not a Double, fails the recheck, or
						' holds a code outside the allowed range ends the whole call with an
						' error, so a partly filled LOBMap is never used.
						For LOB1 = CShort(CodeConstants.ReadInt32(3072)) To LOBBound2 Step CShort(CodeConstants.ReadInt32(3184))
							Dim KindArgs As Object() = New Object(CodeConstants.ReadInt32(3076)) {}
							KindArgs(CodeConstants.ReadInt32(3080)) = CodeConstants.ReadInt32(3084)
							KindArgs(CodeConstants.ReadInt32(3088)) = LOB1 - CodeConstants.ReadInt32(3092)
							If TypeOf CompilerServices.NewLateBinding.LateIndexGet(LOBCodes, KindArgs, Nothing) Is Double Then
								Dim ValueArgs As Object() = New Object(CodeConstants.ReadInt32(3100)) {}
								ValueArgs(CodeConstants.ReadInt32(3104)) = CodeConstants.ReadInt32(3108)
								ValueArgs(CodeConstants.ReadInt32(3112)) = LOB1 - CodeConstants.ReadInt32(3116)
								' The cell goes through CInt, which rounds a fractional Double to
								' the nearest integer (halves to even), and is then narrowed to
								' Short. A value outside Integer or Short range throws
								' OverflowException, and nothing here catches it.
								LOBMap(LOB1 - CodeConstants.ReadInt32(3096)) = CShort(CInt(CDbl(CompilerServices.NewLateBinding.LateIndexGet(LOBCodes, ValueArgs, Nothing))))
								Dim MappedLOB As Short = LOBMap(LOB1 - CodeConstants.ReadInt32(3120))
								Dim CheckArgs As Object() = New Object(CodeConstants.ReadInt32(3124)) {}
								CheckArgs(CodeConstants.ReadInt32(3128)) = CodeConstants.ReadInt32(3132)
								CheckArgs(CodeConstants.ReadInt32(3136)) = LOB1 - CodeConstants.ReadInt32(3140)
								' The same cell is read a second time and converted straight to
								' Short. Any difference from the stored value returns an error.
								If MappedLOB <> CShort(CompilerServices.NewLateBinding.LateIndexGet(LOBCodes, CheckArgs, Nothing)) Then
									If Not ThisAddIn.IsAppLinked Then
										CorrTemp = StringPool.ReadString(102588)
										GoTo ErrorExit
									End If
									CorrTemp = CType(CodeConstants.ReadInt32(3144), ADXExcelError)
									GoTo ErrorExit
								End If
								' The raw code must fall within the inclusive range from
								' CodeConstants, and this check runs before the shift below.
								If LOBMap(LOB1 - CodeConstants.ReadInt32(3148)) < CodeConstants.ReadInt32(3152) Or LOBMap(LOB1 - CodeConstants.ReadInt32(3156)) > CodeConstants.ReadInt32(3160) Then
									If Not ThisAddIn.IsAppLinked Then
										CorrTemp = StringPool.ReadString(102588)
										GoTo ErrorExit
									End If
									CorrTemp = CType(CodeConstants.ReadInt32(3164), ADXExcelError)
									GoTo ErrorExit
								End If
								' Shifts the stored code by a constant, so the value later passed
								' to the Corr*Factors functions is the shifted code rather than
								' the cell value.
								LOBMap(LOB1 - CodeConstants.ReadInt32(3168)) = CShort(LOBMap(LOB1 - CodeConstants.ReadInt32(3172)) - CodeConstants.ReadInt32(3176))
							Else
								' A cell holding anything other than a Double, such as a string,
								' is rejected.
								If Not ThisAddIn.IsAppLinked Then
									CorrTemp = StringPool.ReadString(102588)
									GoTo ErrorExit
								End If
								CorrTemp = CType(CodeConstants.ReadInt32(3180), ADXExcelError)
								GoTo ErrorExit
							End If
						Next LOB1
					ElseIf LOBBound1 > CodeConstants.ReadInt32(3188) And LOBBound2 = CodeConstants.ReadInt32(3192) Then
						' Mirror of the branch above for the other accepted shape: the second
						' bound is fixed, LOB1 runs along the first dimension, and each cell is
						' read with the index pair swapped. The validation and shift steps are
						' identical.
						LOBMap = New Short(LOBBound1 - CodeConstants.ReadInt32(3196) + CodeConstants.ReadInt32(3200)) {}
						CorrLOBSize = LOBBound1
						For LOB1 = CShort(CodeConstants.ReadInt32(3204)) To LOBBound1 Step CShort(CodeConstants.ReadInt32(3316))
							Dim KindArgs As Object() = New Object(CodeConstants.ReadInt32(3208)) {}
							KindArgs(CodeConstants.ReadInt32(3212)) = LOB1 - CodeConstants.ReadInt32(3216)
							KindArgs(CodeConstants.ReadInt32(3220)) = CodeConstants.ReadInt32(3224)
							If TypeOf CompilerServices.NewLateBinding.LateIndexGet(LOBCodes, KindArgs, Nothing) Is Double Then
								Dim ValueArgs As Object() = New Object(CodeConstants.ReadInt32(3232)) {}
								ValueArgs(CodeConstants.ReadInt32(3236)) = LOB1 - CodeConstants.ReadInt32(3240)
								ValueArgs(CodeConstants.ReadInt32(3244)) = CodeConstants.ReadInt32(3248)
								LOBMap(LOB1 - CodeConstants.ReadInt32(3228)) = CShort(CInt(CDbl(CompilerServices.NewLateBinding.LateIndexGet(LOBCodes, ValueArgs, Nothing))))
								Dim MappedLOB As Short = LOBMap(LOB1 - CodeConstants.ReadInt32(3252))
								Dim CheckArgs As Object() = New Object(CodeConstants.ReadInt32(3256)) {}
								CheckArgs(CodeConstants.ReadInt32(3260)) = LOB1 - CodeConstants.ReadInt32(3264)
								CheckArgs(CodeConstants.ReadInt32(3268)) = CodeConstants.ReadInt32(3272)
								If MappedLOB <> CShort(CompilerServices.NewLateBinding.LateIndexGet(LOBCodes, CheckArgs, Nothing)) Then
									If Not ThisAddIn.IsAppLinked Then
										CorrTemp = StringPool.ReadString(102588)
										GoTo ErrorExit
									End If
									CorrTemp = CType(CodeConstants.ReadInt32(3276), ADXExcelError)
									GoTo ErrorExit
								End If
								If LOBMap(LOB1 - CodeConstants.ReadInt32(3280)) < CodeConstants.ReadInt32(3284) Or LOBMap(LOB1 - CodeConstants.ReadInt32(3288)) > CodeConstants.ReadInt32(3292) Then
									If Not ThisAddIn.IsAppLinked Then
										CorrTemp = StringPool.ReadString(102588)
										GoTo ErrorExit
									End If
									CorrTemp = CType(CodeConstants.ReadInt32(3296), ADXExcelError)
									GoTo ErrorExit
								End If
								LOBMap(LOB1 - CodeConstants.ReadInt32(3300)) = CShort(LOBMap(LOB1 - CodeConstants.ReadInt32(3304)) - CodeConstants.ReadInt32(3308))
							Else
								If Not ThisAddIn.IsAppLinked Then
									CorrTemp = StringPool.ReadString(102588)
									GoTo ErrorExit
								End If
								CorrTemp = CType(CodeConstants.ReadInt32(3312), ADXExcelError)
								GoTo ErrorExit
							End If
						Next LOB1
					End If
				ElseIf Not TypeOf LOBCodes Is Object(,) Then
					' Any LOBCodes that is neither Missing nor an Object(,), such as a single
					' number, is rejected.
					If Not ThisAddIn.IsAppLinked Then
						CorrTemp = StringPool.ReadString(102588)
						GoTo ErrorExit
					End If
					CorrTemp = CType(CodeConstants.ReadInt32(3320), ADXExcelError)
					GoTo ErrorExit
				End If
				' All five selectors are normalised the same way. Missing and Nothing each map to
				' their own default from CodeConstants, a Double must be a whole number within an
				' inclusive range, and any other type is an error.
				Dim CorrDataCodeTemp As Integer
				If TypeOf CorrDataCode Is Missing Then
					CorrDataCodeTemp = CodeConstants.ReadInt32(3324)
				ElseIf CorrDataCode Is Nothing Then
					CorrDataCodeTemp = CodeConstants.ReadInt32(3328)
				ElseIf TypeOf CorrDataCode Is Double Then
					' For example, 3.0 becomes 3 and passes the next test, while 2.7 becomes 3
					' through CInt rounding and fails it because 3 <> 2.7. A Double beyond Integer
					' or Short range throws OverflowException here instead of returning an error
					' value.
					CorrDataCodeTemp = CShort(CInt(CDbl(CorrDataCode)))
					If CorrDataCodeTemp <> CDbl(CorrDataCode) Then
						If Not ThisAddIn.IsAppLinked Then
							CorrTemp = StringPool.ReadString(102588)
							GoTo ErrorExit
						End If
						CorrTemp = CType(CodeConstants.ReadInt32(3332), ADXExcelError)
						GoTo ErrorExit
					End If
					' The range check runs after the whole-number check, so only integral values
					' ever reach it.
					If CorrDataCodeTemp < CodeConstants.ReadInt32(3336) Or CorrDataCodeTemp > CodeConstants.ReadInt32(3340) Then
						If Not ThisAddIn.IsAppLinked Then
							CorrTemp = StringPool.ReadString(102588)
							GoTo ErrorExit
						End If
						CorrTemp = CType(CodeConstants.ReadInt32(3344), ADXExcelError)
						GoTo ErrorExit
					End If
				ElseIf Not TypeOf CorrDataCode Is Double Then
					If Not ThisAddIn.IsAppLinked Then
						CorrTemp = StringPool.ReadString(102588)
						GoTo ErrorExit
					End If
					CorrTemp = CType(CodeConstants.ReadInt32(3348), ADXExcelError)
					GoTo ErrorExit
				End If
				' CorrTypeCode is handled exactly like CorrDataCode, with its own defaults and
				' range. After an offset, its result becomes the last argument of every
				' Corr*Factors call.
				Dim CorrTypeCodeTemp As Integer
				If TypeOf CorrTypeCode Is Missing Then
					CorrTypeCodeTemp = CodeConstants.ReadInt32(3352)
				ElseIf CorrTypeCode Is Nothing Then
					CorrTypeCodeTemp = CodeConstants.ReadInt32(3356)
				ElseIf TypeOf CorrTypeCode Is Double Then
					CorrTypeCodeTemp = CShort(CInt(CDbl(CorrTypeCode)))
					If CorrTypeCodeTemp <> CDbl(CorrTypeCode) Then
						If Not ThisAddIn.IsAppLinked Then
							CorrTemp = StringPool.ReadString(102588)
							GoTo ErrorExit
						End If
						CorrTemp = CType(CodeConstants.ReadInt32(3360), ADXExcelError)
						GoTo ErrorExit
					End If
					If CorrTypeCodeTemp < CodeConstants.ReadInt32(3364) Or CorrTypeCodeTemp > CodeConstants.ReadInt32(3368) Then
						If Not ThisAddIn.IsAppLinked Then
							CorrTemp = StringPool.ReadString(102588)
							GoTo ErrorExit
						End If
						CorrTemp = CType(CodeConstants.ReadInt32(3372), ADXExcelError)
						GoTo ErrorExit
					End If
				ElseIf Not TypeOf CorrTypeCode Is Double Then
					If Not ThisAddIn.IsAppLinked Then
						CorrTemp = StringPool.ReadString(102588)
						GoTo ErrorExit
					End If
					CorrTemp = CType(CodeConstants.ReadInt32(3376), ADXExcelError)
					GoTo ErrorExit
				End If
				' Weight selector: after validation it is only compared with one constant below.
				' When it matches, the unweighted function is called, and otherwise the Wtd one;
				' the Cnt calls ignore it.
				Dim CorrWgtCodeTemp As Integer
				If TypeOf CorrWgtCode Is Missing Then
					CorrWgtCodeTemp = CodeConstants.ReadInt32(3380)
				ElseIf CorrWgtCode Is Nothing Then
					CorrWgtCodeTemp = CodeConstants.ReadInt32(3384)
				ElseIf TypeOf CorrWgtCode Is Double Then
					CorrWgtCodeTemp = CShort(CInt(CDbl(CorrWgtCode)))
					If CorrWgtCodeTemp <> CDbl(CorrWgtCode) Then
						If Not ThisAddIn.IsAppLinked Then
							CorrTemp = StringPool.ReadString(102588)
							GoTo ErrorExit
						End If
						CorrTemp = CType(CodeConstants.ReadInt32(3388), ADXExcelError)
						GoTo ErrorExit
					End If
					If CorrWgtCodeTemp < CodeConstants.ReadInt32(3392) Or CorrWgtCodeTemp > CodeConstants.ReadInt32(3396) Then
						If Not ThisAddIn.IsAppLinked Then
							CorrTemp = StringPool.ReadString(102588)
							GoTo ErrorExit
						End If
						CorrTemp = CType(CodeConstants.ReadInt32(3400), ADXExcelError)
						GoTo ErrorExit
					End If
				ElseIf Not TypeOf CorrWgtCode Is Double Then
					If Not ThisAddIn.IsAppLinked Then
						CorrTemp = StringPool.ReadString(102588)
						GoTo ErrorExit
					End If
					CorrTemp = CType(CodeConstants.ReadInt32(3404), ADXExcelError)
					GoTo ErrorExit
				End If
				' Value selector: after an offset is subtracted, 0, 1 and 2 choose between the
				' plain, DoFLmt and DoF groups of Corr*Factors functions.
				Dim CorrValueCodeTemp As Integer
				If TypeOf CorrValueCode Is Missing Then
					CorrValueCodeTemp = CodeConstants.ReadInt32(3408)
				ElseIf CorrValueCode Is Nothing Then
					CorrValueCodeTemp = CodeConstants.ReadInt32(3412)
				ElseIf TypeOf CorrValueCode Is Double Then
					CorrValueCodeTemp = CShort(CInt(CDbl(CorrValueCode)))
					If CorrValueCodeTemp <> CDbl(CorrValueCode) Then
						If Not ThisAddIn.IsAppLinked Then
							CorrTemp = StringPool.ReadString(102588)
							GoTo ErrorExit
						End If
						CorrTemp = CType(CodeConstants.ReadInt32(3416), ADXExcelError)
						GoTo ErrorExit
					End If
					If CorrValueCodeTemp < CodeConstants.ReadInt32(3420) Or CorrValueCodeTemp > CodeConstants.ReadInt32(3424) Then
						If Not ThisAddIn.IsAppLinked Then
							CorrTemp = StringPool.ReadString(102588)
							GoTo ErrorExit
						End If
						CorrTemp = CType(CodeConstants.ReadInt32(3428), ADXExcelError)
						GoTo ErrorExit
					End If
				ElseIf Not TypeOf CorrValueCode Is Double Then
					If Not ThisAddIn.IsAppLinked Then
						CorrTemp = StringPool.ReadString(102588)
						GoTo ErrorExit
					End If
					CorrTemp = CType(CodeConstants.ReadInt32(3432), ADXExcelError)
					GoTo ErrorExit
				End If
				' CorrCode is stored in CorrTypeTemp, which after an offset chooses the Avg,
				' StdDev or Cnt function (0, 1, 2). Keep it distinct from CorrTypeCodeTemp, which
				' is only forwarded to the chosen function.
				Dim CorrTypeTemp As Integer
				If TypeOf CorrCode Is Missing Then
					CorrTypeTemp = CodeConstants.ReadInt32(3436)
				ElseIf CorrCode Is Nothing Then
					CorrTypeTemp = CodeConstants.ReadInt32(3440)
				ElseIf TypeOf CorrCode Is Double Then
					CorrTypeTemp = CShort(CInt(CDbl(CorrCode)))
					If CorrTypeTemp <> CDbl(CorrCode) Then
						If Not ThisAddIn.IsAppLinked Then
							CorrTemp = StringPool.ReadString(102588)
							GoTo ErrorExit
						End If
						CorrTemp = CType(CodeConstants.ReadInt32(3444), ADXExcelError)
						GoTo ErrorExit
					End If
					If CorrTypeTemp < CodeConstants.ReadInt32(3448) Or CorrTypeTemp > CodeConstants.ReadInt32(3452) Then
						If Not ThisAddIn.IsAppLinked Then
							CorrTemp = StringPool.ReadString(102588)
							GoTo ErrorExit
						End If
						CorrTemp = CType(CodeConstants.ReadInt32(3456), ADXExcelError)
						GoTo ErrorExit
					End If
				ElseIf Not TypeOf CorrCode Is Double Then
					If Not ThisAddIn.IsAppLinked Then
						CorrTemp = StringPool.ReadString(102588)
						GoTo ErrorExit
					End If
					CorrTemp = CType(CodeConstants.ReadInt32(3460), ADXExcelError)
					GoTo ErrorExit
				End If
				' Corr is created before the CorrelationActive test, with both dimensions derived
				' from CorrLOBSize by the same expression, so the result is always square.
				Corr = New Object(CorrLOBSize - CodeConstants.ReadInt32(3464) + CodeConstants.ReadInt32(3468), CorrLOBSize - CodeConstants.ReadInt32(3472) + CodeConstants.ReadInt32(3476)) {}
				' When CorrelationActive is False, no factors are looked up: an unlinked add-in
				' returns a pooled string, and a linked one returns Corr filled with a single
				' constant.
				If CorrelationActive = False Then
					If Not ThisAddIn.IsAppLinked Then
						CorrTemp = StringPool.ReadString(102477)
					Else
						' In this branch the loop variables index Corr as they stand, while
						' the active branch subtracts offsets from them; the two pairs of loop
						' bounds differ to match.
						For LOB1 = CShort(CodeConstants.ReadInt32(3484)) To CShort(CorrLOBSize - CodeConstants.ReadInt32(3480)) Step CShort(CodeConstants.ReadInt32(3504))
							For LOB2 = CShort(CodeConstants.ReadInt32(3492)) To CShort(CorrLOBSize - CodeConstants.ReadInt32(3488)) Step CShort(CodeConstants.ReadInt32(3500))
								Corr(LOB1, LOB2) = CodeConstants.ReadInt32(3496)
							Next LOB2
						Next LOB1
						CorrTemp = Corr
					End If
				Else
					' Visits every ordered pair of positions, so Corr(i, j) and Corr(j, i) come
					' from separate calls. These loops run to CorrLOBSize and subtract offsets
					' when indexing, unlike the constant-fill loops above.
					For LOB1 = CShort(CodeConstants.ReadInt32(3508)) To CorrLOBSize Step CShort(CodeConstants.ReadInt32(3944))
						For LOB2 = CShort(CodeConstants.ReadInt32(3512)) To CorrLOBSize Step CShort(CodeConstants.ReadInt32(3940))
							' A pair skips the lookup and gets a fixed constant when its two
							' mapped codes are equal and its position-equality flag (1 when LOB1 =
							' LOB2, else 0) matches a constant. Both operands of And are always
							' evaluated.
							If (LOBMap(LOB1 - CodeConstants.ReadInt32(3516)) = LOBMap(LOB2 - CodeConstants.ReadInt32(3520))) And (If(LOB1 = LOB2, 1, 0) = CodeConstants.ReadInt32(3524)) Then
								Corr(LOB1 - CodeConstants.ReadInt32(3528), LOB2 - CodeConstants.ReadInt32(3532)) = CodeConstants.ReadInt32(3536)
							Else
								' If either selector difference is not 0, 1 or 2, no Case matches,
								' and that cell of Corr is left as Nothing.
								Select Case CorrValueCodeTemp - CodeConstants.ReadInt32(3540)
									Case 0
										Select Case CorrTypeTemp - CodeConstants.ReadInt32(3544)
											Case 0
												' Every lookup receives the shifted data selector,
												' the mapped codes of the two positions and the
												' shifted CorrTypeCode, and each call below follows
												' this same argument pattern.
												If CorrWgtCodeTemp = CodeConstants.ReadInt32(3548) Then
													Corr(LOB1 - CodeConstants.ReadInt32(3552), LOB2 - CodeConstants.ReadInt32(3556)) = CorrAvgFactors(CorrDataCodeTemp - CodeConstants.ReadInt32(3560), LOBMap(LOB1 - CodeConstants.ReadInt32(3564)), LOBMap(LOB2 - CodeConstants.ReadInt32(3568)), CorrTypeCodeTemp - CodeConstants.ReadInt32(3572))
												Else
													Corr(LOB1 - CodeConstants.ReadInt32(3576), LOB2 - CodeConstants.ReadInt32(3580)) = CorrWtdAvgFactors(CorrDataCodeTemp - CodeConstants.ReadInt32(3584), LOBMap(LOB1 - CodeConstants.ReadInt32(3588)), LOBMap(LOB2 - CodeConstants.ReadInt32(3592)), CorrTypeCodeTemp - CodeConstants.ReadInt32(3596))
												End If
											Case 1
												If CorrWgtCodeTemp = CodeConstants.ReadInt32(3600) Then
													Corr(LOB1 - CodeConstants.ReadInt32(3604), LOB2 - CodeConstants.ReadInt32(3608)) = CorrStdDevFactors(CorrDataCodeTemp - CodeConstants.ReadInt32(3612), LOBMap(LOB1 - CodeConstants.ReadInt32(3616)), LOBMap(LOB2 - CodeConstants.ReadInt32(3620)), CorrTypeCodeTemp - CodeConstants.ReadInt32(3624))
												Else
													Corr(LOB1 - CodeConstants.ReadInt32(3628), LOB2 - CodeConstants.ReadInt32(3632)) = CorrWtdStdDevFactors(CorrDataCodeTemp - CodeConstants.ReadInt32(3636), LOBMap(LOB1 - CodeConstants.ReadInt32(3640)), LOBMap(LOB2 - CodeConstants.ReadInt32(3644)), CorrTypeCodeTemp - CodeConstants.ReadInt32(3648))
												End If
											Case 2
												Corr(LOB1 - CodeConstants.ReadInt32(3652), LOB2 - CodeConstants.ReadInt32(3656)) = CorrCntFactors(CorrDataCodeTemp - CodeConstants.ReadInt32(3660), LOBMap(LOB1 - CodeConstants.ReadInt32(3664)), LOBMap(LOB2 - CodeConstants.ReadInt32(3668)), CorrTypeCodeTemp - CodeConstants.ReadInt32(3672))
										End Select
									' Same layout as the Case 0 block, routed to the DoFLmt
									' functions.
									Case 1
										Select Case CorrTypeTemp - CodeConstants.ReadInt32(3676)
											Case 0
												If CorrWgtCodeTemp = CodeConstants.ReadInt32(3680) Then
													Corr(LOB1 - CodeConstants.ReadInt32(3684), LOB2 - CodeConstants.ReadInt32(3688)) = CorrDoFLmtAvgFactors(CorrDataCodeTemp - CodeConstants.ReadInt32(3692), LOBMap(LOB1 - CodeConstants.ReadInt32(3696)), LOBMap(LOB2 - CodeConstants.ReadInt32(3700)), CorrTypeCodeTemp - CodeConstants.ReadInt32(3704))
												Else
													Corr(LOB1 - CodeConstants.ReadInt32(3708), LOB2 - CodeConstants.ReadInt32(3712)) = CorrDoFLmtWtdAvgFactors(CorrDataCodeTemp - CodeConstants.ReadInt32(3716), LOBMap(LOB1 - CodeConstants.ReadInt32(3720)), LOBMap(LOB2 - CodeConstants.ReadInt32(3724)), CorrTypeCodeTemp - CodeConstants.ReadInt32(3728))
												End If
											Case 1
												If CorrWgtCodeTemp = CodeConstants.ReadInt32(3732) Then
													Corr(LOB1 - CodeConstants.ReadInt32(3736), LOB2 - CodeConstants.ReadInt32(3740)) = CorrDoFLmtStdDevFactors(CorrDataCodeTemp - CodeConstants.ReadInt32(3744), LOBMap(LOB1 - CodeConstants.ReadInt32(3748)), LOBMap(LOB2 - CodeConstants.ReadInt32(3752)), CorrTypeCodeTemp - CodeConstants.ReadInt32(3756))
												Else
													Corr(LOB1 - CodeConstants.ReadInt32(3760), LOB2 - CodeConstants.ReadInt32(3764)) = CorrDoFLmtWtdStdDevFactors(CorrDataCodeTemp - CodeConstants.ReadInt32(3768), LOBMap(LOB1 - CodeConstants.ReadInt32(3772)), LOBMap(LOB2 - CodeConstants.ReadInt32(3776)), CorrTypeCodeTemp - CodeConstants.ReadInt32(3780))
												End If
											Case 2
												Corr(LOB1 - CodeConstants.ReadInt32(3784), LOB2 - CodeConstants.ReadInt32(3788)) = CorrDoFLmtCntFactors(CorrDataCodeTemp - CodeConstants.ReadInt32(3792), LOBMap(LOB1 - CodeConstants.ReadInt32(3796)), LOBMap(LOB2 - CodeConstants.ReadInt32(3800)), CorrTypeCodeTemp - CodeConstants.ReadInt32(3804))
										End Select
									' Same layout again for the DoF functions. Its count case
									' calls CorrCntFactors, the same function used by the first
									' block.
									Case 2
										Select Case CorrTypeTemp - CodeConstants.ReadInt32(3808)
											Case 0
												If CorrWgtCodeTemp = CodeConstants.ReadInt32(3812) Then
													Corr(LOB1 - CodeConstants.ReadInt32(3816), LOB2 - CodeConstants.ReadInt32(3820)) = CorrDoFAvgFactors(CorrDataCodeTemp - CodeConstants.ReadInt32(3824), LOBMap(LOB1 - CodeConstants.ReadInt32(3828)), LOBMap(LOB2 - CodeConstants.ReadInt32(3832)), CorrTypeCodeTemp - CodeConstants.ReadInt32(3836))
												Else
													Corr(LOB1 - CodeConstants.ReadInt32(3840), LOB2 - CodeConstants.ReadInt32(3844)) = CorrDoFWtdAvgFactors(CorrDataCodeTemp - CodeConstants.ReadInt32(3848), LOBMap(LOB1 - CodeConstants.ReadInt32(3852)), LOBMap(LOB2 - CodeConstants.ReadInt32(3856)), CorrTypeCodeTemp - CodeConstants.ReadInt32(3860))
												End If
											Case 1
												If CorrWgtCodeTemp = CodeConstants.ReadInt32(3864) Then
													Corr(LOB1 - CodeConstants.ReadInt32(3868), LOB2 - CodeConstants.ReadInt32(3872)) = CorrDoFStdDevFactors(CorrDataCodeTemp - CodeConstants.ReadInt32(3876), LOBMap(LOB1 - CodeConstants.ReadInt32(3880)), LOBMap(LOB2 - CodeConstants.ReadInt32(3884)), CorrTypeCodeTemp - CodeConstants.ReadInt32(3888))
												Else
													Corr(LOB1 - CodeConstants.ReadInt32(3892), LOB2 - CodeConstants.ReadInt32(3896)) = CorrDoFWtdStdDevFactors(CorrDataCodeTemp - CodeConstants.ReadInt32(3900), LOBMap(LOB1 - CodeConstants.ReadInt32(3904)), LOBMap(LOB2 - CodeConstants.ReadInt32(3908)), CorrTypeCodeTemp - CodeConstants.ReadInt32(3912))
												End If
											Case 2
												Corr(LOB1 - CodeConstants.ReadInt32(3916), LOB2 - CodeConstants.ReadInt32(3920)) = CorrCntFactors(CorrDataCodeTemp - CodeConstants.ReadInt32(3924), LOBMap(LOB1 - CodeConstants.ReadInt32(3928)), LOBMap(LOB2 - CodeConstants.ReadInt32(3932)), CorrTypeCodeTemp - CodeConstants.ReadInt32(3936))
										End Select
								End Select
							End If
						Next LOB2
					Next LOB1
					' Corr is returned as an Object(,), so the caller receives the whole matrix as
					' one array value.
					CorrTemp = Corr
				End If
			End If
' Every error path and both success paths meet here. CorrTemp holds either the error value set
' just before the jump or the filled matrix.
ErrorExit:
			Return CorrTemp
		End Function
	End Class
End Class
