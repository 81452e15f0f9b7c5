' Fills shared lookup tables and answers a worksheet function for the nested XLLContainer class of
' an Excel XLL add-in module. LoadVarParms writes Single values into VarParms, and every cell
' index and value it uses is read from CodeConstants. The CVB_ loaders throw
' NotSupportedException. cvbIndAvg checks an LOB code argument and the add-in state, then copies
' two slices of the shared LRFactors table into a new Double matrix, so its result depends on what
' LRFactors holds when it is called. ConvertLOBCodeToAbbr maps an LOB code to a pooled string.
Option Explicit On
Option Strict On

Imports System.Reflection
Imports AddinExpress.MSO

Partial Public Class XLLModule
    Inherits ADXXLLModule

#Region "Development Factors"
    Partial Friend NotInheritable Class XLLContainer

        ' Development Factors

        Public Shared Sub LoadVarParms()

            ' Each statement writes one VarParms cell and reads three CodeConstants keys that
            ' climb by 4: row index, column index, then value (4163616, 4163620, 4163624 here). If
            ' two statements resolve to the same index pair, the later write wins, so reordering
            ' these lines can change the table.
            VarParms(CodeConstants.GetInt32(4163616), CodeConstants.GetInt32(4163620)) = CodeConstants.GetSingle(4163624)
            VarParms(CodeConstants.GetInt32(4163628), CodeConstants.GetInt32(4163632)) = CodeConstants.GetSingle(4163636)
            VarParms(CodeConstants.GetInt32(4163640), CodeConstants.GetInt32(4163644)) = CodeConstants.GetSingle(4163648)
            VarParms(CodeConstants.GetInt32(4163652), CodeConstants.GetInt32(4163656)) = CodeConstants.GetSingle(4163660)
            VarParms(CodeConstants.GetInt32(4163664), CodeConstants.GetInt32(4163668)) = CodeConstants.GetSingle(4163672)
            VarParms(CodeConstants.GetInt32(4163676), CodeConstants.GetInt32(4163680)) = CodeConstants.GetSingle(4163684)
            VarParms(CodeConstants.GetInt32(4163688), CodeConstants.GetInt32(4163692)) = CodeConstants.GetSingle(4163696)
            VarParms(CodeConstants.GetInt32(4163700), CodeConstants.GetInt32(4163704)) = CodeConstants.GetSingle(4163708)
            VarParms(CodeConstants.GetInt32(4163712), CodeConstants.GetInt32(4163716)) = CodeConstants.GetSingle(4163720)
            VarParms(CodeConstants.GetInt32(4163724), CodeConstants.GetInt32(4163728)) = CodeConstants.GetSingle(4163732)
            VarParms(CodeConstants.GetInt32(4163736), CodeConstants.GetInt32(4163740)) = CodeConstants.GetSingle(4163744)
            VarParms(CodeConstants.GetInt32(4163748), CodeConstants.GetInt32(4163752)) = CodeConstants.GetSingle(4163756)
            VarParms(CodeConstants.GetInt32(4163760), CodeConstants.GetInt32(4163764)) = CodeConstants.GetSingle(4163768)
            VarParms(CodeConstants.GetInt32(4163772), CodeConstants.GetInt32(4163776)) = CodeConstants.GetSingle(4163780)
            VarParms(CodeConstants.GetInt32(4163784), CodeConstants.GetInt32(4163788)) = CodeConstants.GetSingle(4163792)
            VarParms(CodeConstants.GetInt32(4163796), CodeConstants.GetInt32(4163800)) = CodeConstants.GetSingle(4163804)
            VarParms(CodeConstants.GetInt32(4163808), CodeConstants.GetInt32(4163812)) = CodeConstants.GetSingle(4163816)
            VarParms(CodeConstants.GetInt32(4163820), CodeConstants.GetInt32(4163824)) = CodeConstants.GetSingle(4163828)
            VarParms(CodeConstants.GetInt32(4163832), CodeConstants.GetInt32(4163836)) = CodeConstants.GetSingle(4163840)
            VarParms(CodeConstants.GetInt32(4163844), CodeConstants.GetInt32(4163848)) = CodeConstants.GetSingle(4163852)
            VarParms(CodeConstants.GetInt32(4163856), CodeConstants.GetInt32(4163860)) = CodeConstants.GetSingle(4163864)
            VarParms(CodeConstants.GetInt32(4163868), CodeConstants.GetInt32(4163872)) = CodeConstants.GetSingle(4163876)
            VarParms(CodeConstants.GetInt32(4163880), CodeConstants.GetInt32(4163884)) = CodeConstants.GetSingle(4163888)
            VarParms(CodeConstants.GetInt32(4163892), CodeConstants.GetInt32(4163896)) = CodeConstants.GetSingle(4163900)
            VarParms(CodeConstants.GetInt32(4163904), CodeConstants.GetInt32(4163908)) = CodeConstants.GetSingle(4163912)
            VarParms(CodeConstants.GetInt32(4163916), CodeConstants.GetInt32(4163920)) = CodeConstants.GetSingle(4163924)
            VarParms(CodeConstants.GetInt32(4163928), CodeConstants.GetInt32(4163932)) = CodeConstants.GetSingle(4163936)
            VarParms(CodeConstants.GetInt32(4163940), CodeConstants.GetInt32(4163944)) = CodeConstants.GetSingle(4163948)
            VarParms(CodeConstants.GetInt32(4163952), CodeConstants.GetInt32(4163956)) = CodeConstants.GetSingle(4163960)
            VarParms(CodeConstants.GetInt32(4163964), CodeConstants.GetInt32(4163968)) = CodeConstants.GetSingle(4163972)
            VarParms(CodeConstants.GetInt32(4163976), CodeConstants.GetInt32(4163980)) = CodeConstants.GetSingle(4163984)
            VarParms(CodeConstants.GetInt32(4163988), CodeConstants.GetInt32(4163992)) = CodeConstants.GetSingle(4163996)
            VarParms(CodeConstants.GetInt32(4164000), CodeConstants.GetInt32(4164004)) = CodeConstants.GetSingle(4164008)
            ' This last write uses keys up to 4164020. cvbIndAvg's keys start at 4164024, so the
            ' key run has no gaps between the two methods.
            VarParms(CodeConstants.GetInt32(4164012), CodeConstants.GetInt32(4164016)) = CodeConstants.GetSingle(4164020)

        End Sub

        ''' <summary>
        ''' The factor loaders that CVBLoadFactors calls. Like LoadVarParms' values, the factors are in
        ''' the hidden constant pool, so each loader fails, naming the tables it fills.
        ''' </summary>
        Public Shared Sub CVB_LDFFactors()
            Throw New NotSupportedException("CVB_LDFFactors fills LDFPatterns from the hidden constant pool.")
        End Sub

        ''' <summary>
        ''' The four Unpaid loaders name the same four tables in their messages, and each throws
        ''' before any assignment. A caller that catches the exception therefore finds those tables
        ''' exactly as they were before the call.
        ''' </summary>
        Public Shared Sub CVB_UnpaidDist()
            Throw New NotSupportedException("CVB_UnpaidDist fills AccYrFactors, CalYrFactors, CalYrRunoffFactors and LRFactors from the hidden constant pool.")
        End Sub

        Public Shared Sub CVB_UnpaidProp()
            Throw New NotSupportedException("CVB_UnpaidProp fills AccYrFactors, CalYrFactors, CalYrRunoffFactors and LRFactors from the hidden constant pool.")
        End Sub

        Public Shared Sub CVB_UnpaidFirstCalRptgLag()
            Throw New NotSupportedException("CVB_UnpaidFirstCalRptgLag fills AccYrFactors, CalYrFactors, CalYrRunoffFactors and LRFactors from the hidden constant pool.")
        End Sub

        Public Shared Sub CVB_UnpaidEarn()
            Throw New NotSupportedException("CVB_UnpaidEarn fills AccYrFactors, CalYrFactors, CalYrRunoffFactors and LRFactors from the hidden constant pool.")
        End Sub

        ''' <summary>
        ''' This loader and every Corr and ORM2k loader after it throw unconditionally, so any
        ''' caller that runs them in sequence stops at the first one it reaches.
        ''' </summary>
        Public Shared Sub CVB_CorrPrep()
            Throw New NotSupportedException("CVB_CorrPrep fills the Corr*Factors tables from the hidden constant pool.")
        End Sub

        Public Shared Sub CVB_CorrCandidates()
            Throw New NotSupportedException("CVB_CorrCandidates fills the Corr*Factors tables from the hidden constant pool.")
        End Sub

        Public Shared Sub CVB_CorrPairsMin()
            Throw New NotSupportedException("CVB_CorrPairsMin fills the Corr*Factors tables from the hidden constant pool.")
        End Sub

        Public Shared Sub CVB_CorrPairsMax()
            Throw New NotSupportedException("CVB_CorrPairsMax fills the Corr*Factors tables from the hidden constant pool.")
        End Sub

        Public Shared Sub CVB_CorrPairs()
            Throw New NotSupportedException("CVB_CorrPairs fills the Corr*Factors tables from the hidden constant pool.")
        End Sub

        Public Shared Sub CVB_CorrPairsExact()
            Throw New NotSupportedException("CVB_CorrPairsExact fills the Corr*Factors tables from the hidden constant pool.")
        End Sub

        Public Shared Sub CVB_CorrCleanupM1()
            Throw New NotSupportedException("CVB_CorrCleanupM1 fills the Corr*Factors tables from the hidden constant pool.")
        End Sub

        Public Shared Sub CVB_CorrCleanupM2()
            Throw New NotSupportedException("CVB_CorrCleanupM2 fills the Corr*Factors tables from the hidden constant pool.")
        End Sub

        Public Shared Sub CVB_CorrCleanupM3()
            Throw New NotSupportedException("CVB_CorrCleanupM3 fills the Corr*Factors tables from the hidden constant pool.")
        End Sub

        Public Shared Sub CVB_CorrCleanupM4()
            Throw New NotSupportedException("CVB_CorrCleanupM4 fills the Corr*Factors tables from the hidden constant pool.")
        End Sub

        Public Shared Sub CVB_CorrCleanupM5()
            Throw New NotSupportedException("CVB_CorrCleanupM5 fills the Corr*Factors tables from the hidden constant pool.")
        End Sub

        Public Shared Sub CVB_CorrCleanupAdd()
            Throw New NotSupportedException("CVB_CorrCleanupAdd fills the Corr*Factors tables from the hidden constant pool.")
        End Sub

        Public Shared Sub CVB_ORM2k_Factors()
            Throw New NotSupportedException("CVB_ORM2k_Factors fills the Corr*Factors tables from the hidden constant pool.")
        End Sub

        Public Shared Sub CVB_ORM2k_PmtPctInputs()
            Throw New NotSupportedException("CVB_ORM2k_PmtPctInputs fills the Corr*Factors tables from the hidden constant pool.")
        End Sub

        ' cvbIndAvg
        Public Shared Function cvbIndAvg(ByVal LOBCode As Object) As Object

            ' get individual average severity factors
            Dim thisLOBCode As Short
            ' The bounds are inclusive upper indices, so each dimension holds one more slot than
            ' the value read. The matrix is allocated before any check, so each path that returns
            ' indFactors returns this fresh array and never a shared one.
            Dim indFactors As Double(,) = New Double(CodeConstants.GetInt32(4164024), CodeConstants.GetInt32(4164028)) {}

            ' When UnpaidActive is False, LOBCode is never examined. An unlinked add-in gets a
            ' pooled string, and a linked one gets a matrix filled with a constant.
            If Not CommonModule.UnpaidActive Then
                If Not ThisAddIn.IsAppLinked Then
                    Return StringPool.ReadString(102477)
                End If

                Dim lRow As Short

                ' The loop counter is a Short, so CShort throws OverflowException if a start, end
                ' or step key holds a value outside the Short range. Cells the stepping skips keep
                ' their default of 0.
                For lRow = CShort(CodeConstants.GetInt32(4164032)) To CShort(CodeConstants.GetInt32(4164060)) Step CShort(CodeConstants.GetInt32(4164056))
                    For lCol As Integer = CodeConstants.GetInt32(4164036) To CodeConstants.GetInt32(4164052) Step CodeConstants.GetInt32(4164048)
                        indFactors(lRow, lCol) = CodeConstants.GetDouble(4164040)
                    Next lCol
                Next lRow

                Return indFactors
            End If

            ' An omitted worksheet argument arrives as System.Reflection.Missing. Linked and
            ' unlinked callers get differently typed results: a VariantType value or an
            ' ADXExcelError.
            If TypeOf LOBCode Is Missing Then

                If Not ThisAddIn.IsAppLinked Then
                    Return CType(CodeConstants.GetInt32(4164064), VariantType)
                Else
                    Return CType(CodeConstants.GetInt32(4164068), ADXExcelError)
                End If

            ElseIf TypeOf LOBCode Is Double Then

                ' CInt rounds to the nearest even integer on halves, so 2.5 becomes 2 and 3.5
                ' becomes 4. CShort then throws OverflowException for results outside the Short
                ' range, such as 40000. This overflow happens before the equality test below can
                ' reject the value.
                thisLOBCode = CShort(CInt(CDbl(LOBCode)))

                ' Rejects a code whose Short form differs from the argument's Double value, so only
                ' codes that survive the conversion unchanged go on.
                If thisLOBCode <> CDbl(LOBCode) Then
                    ' The Short is widened back to Double for the comparison, so 2.5 fails because
                    ' 2 <> 2.5, while 3.0 passes.
                    If Not ThisAddIn.IsAppLinked Then
                        Return StringPool.ReadString(102588)
                    Else
                        Return CType(CodeConstants.GetInt32(4164072), ADXExcelError)
                    End If
                End If

                ' Both bounds are inclusive. Because Or does not short-circuit, both comparisons
                ' are always evaluated, which is harmless here since neither has side effects.
                If thisLOBCode < CodeConstants.GetInt32(4164076) Or thisLOBCode > CodeConstants.GetInt32(4164080) Then

                    If Not ThisAddIn.IsAppLinked Then
                        Return StringPool.ReadString(102588)
                    Else
                        Return CType(CodeConstants.GetInt32(4164084), ADXExcelError)
                    End If

                End If
            ElseIf Not TypeOf LOBCode Is Double Then
                ' Strings, Booleans, errors and any other non-Double argument get the same result
                ' as a malformed code, including the same pooled message when unlinked.
                If Not ThisAddIn.IsAppLinked Then
                    Return StringPool.ReadString(102588)
                Else
                    Return CType(CodeConstants.GetInt32(4164088), ADXExcelError)
                End If
            End If

            Dim column As Short

            ' For each column step, two cells of indFactors are written in fixed columns. The row
            ' index is the loop column shifted by a constant. The values come from LRFactors, with
            ' the row taken from the LOB code minus an offset, the column from the loop column
            ' minus an offset, and a fixed third index. If any shifted index falls outside either
            ' array, an IndexOutOfRangeException is thrown, so the loop range, offsets and both
            ' array sizes must change together.
            For column = CShort(CodeConstants.GetInt32(4164092)) To CShort(CodeConstants.GetInt32(4164140)) Step CShort(CodeConstants.GetInt32(4164136))
                indFactors(column - CodeConstants.GetInt32(4164096), CodeConstants.GetInt32(4164100)) = LRFactors(thisLOBCode - CodeConstants.GetInt32(4164104), column - CodeConstants.GetInt32(4164108), CodeConstants.GetInt32(4164112))
                indFactors(column - CodeConstants.GetInt32(4164116), CodeConstants.GetInt32(4164120)) = LRFactors(thisLOBCode - CodeConstants.GetInt32(4164124), column - CodeConstants.GetInt32(4164128), CodeConstants.GetInt32(4164132))
            Next

            ' Reached only when UnpaidActive is True and the code passed every check. Cells the
            ' loop never writes stay 0, so the caller gets 0 rather than an error for them.
            Return indFactors

        End Function

        ' ConvertLOBCodeToAbbr
        Private Shared Function ConvertLOBCodeToAbbr(ByVal cvbLOBCode As Short) As String

            ' returns the text abbreviation for the lob code
            Select Case cvbLOBCode - CodeConstants.GetInt32(4165284)
                ' Subtracting the offset turns the codes into consecutive cases 0 to 16. For
                ' example, a code one above the offset hits Case 1. The subtraction is done in
                ' Integer, so it cannot overflow for any Short input.
                Case 0
                    Return StringPool.ReadString(102661)
                Case 1
                    Return StringPool.ReadString(102666)
                Case 2
                    Return StringPool.ReadString(102673)
                Case 3
                    Return StringPool.ReadString(102678)
                Case 4
                    Return StringPool.ReadString(102685)
                Case 5
                    Return StringPool.ReadString(102696)
                Case 6
                    Return StringPool.ReadString(102707)
                Case 7
                    Return StringPool.ReadString(102716)
                Case 8
                    Return StringPool.ReadString(102725)
                Case 9
                    Return StringPool.ReadString(102732)
                Case 10
                    Return StringPool.ReadString(102741)
                Case 11
                    Return StringPool.ReadString(102750)
                Case 12
                    Return StringPool.ReadString(102763)
                Case 13
                    Return StringPool.ReadString(102778)
                Case 14
                    Return StringPool.ReadString(102793)
                Case 15
                    Return StringPool.ReadString(102798)
                Case 16
                    Return StringPool.ReadString(102803)
                Case Else
                    ' Any code below the offset or more than 16 above it, including a negative
                    ' result, gets this one shared string instead of an exception.
                    Return StringPool.ReadString(102810)
            End Select

        End Function

    End Class
#End Region

End Class
