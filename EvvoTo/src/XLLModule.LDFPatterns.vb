Option Explicit On
Option Strict On
Imports AddinExpress.MSO

Partial Public Class XLLModule
    Inherits ADXXLLModule

    Partial Friend NotInheritable Class XLLContainer
        Inherits ADXXLLContainer

        ''' <summary>
        ''' Validates the three arguments in order, LOBCode, then LDFPercentCode, then LDFDataCode,
        ''' and the first bad one decides the result. Unlinked calls get #N/A for every bad value,
        ''' while linked calls get #VALUE! for a fraction and #NUM! for an out-of-range whole
        ''' number. Only when all three pass is the 2865-element array filled from the shared
        ''' LDFPatterns table.
        ''' </summary>
        Public Shared Function cvbLDFPatterns(LOBCode As Object,
            Optional LDFPercentCode As Object = Nothing,
            Optional LDFDataCode As Object = Nothing) As Object
            ' Holds 2865 slots, indexes 0 to 2864, filled whole by either the blank path or the
            ' lookup loop.
            Dim ReturnArray(2864) As Object
            ' This is tested before any argument, so an inactive feature gives the same result
            ' even for invalid arguments.
            If LDFPatternActive = False Then
                ' An inactive feature returns #REF! when unlinked. When linked it returns blank
                ' cells of the full array size.
                If Not ThisAddIn.IsAppLinked Then Return ADXExcelError.ExcelErrorRef
                For i As Short = 0 To 2864
                    ReturnArray(i) = System.DBNull.Value
                Next
                Return ReturnArray
            End If

            ' l is set only on the Double path and every other path returns first, so the lookup
            ' always sees l from 1 to 10.
            Dim l As Integer
            ' Whole-number check. For 2.5, CInt gives 2, which differs from 2.5, so the result is
            ' #VALUE!.
            If TypeOf LOBCode Is Double Then
                ' CInt rounds halves to even, so 3.5 gives 4 and is still rejected as unequal. A
                ' Double outside the Integer range makes CInt throw OverflowException before any
                ' check runs.
                l = CInt(CDbl(LOBCode))
                If l <> CDbl(LOBCode) Then
                    If Not ThisAddIn.IsAppLinked Then
                        Return ADXExcelError.ExcelErrorNA
                    End If
                    Return ADXExcelError.ExcelErrorValue
                End If
                ' Codes 1 to 10 map to the first index of LDFPatterns, 0 to 9.
                If l < 1 Or l > 10 Then
                    If Not ThisAddIn.IsAppLinked Then
                        Return ADXExcelError.ExcelErrorNA
                    End If
                    Return ADXExcelError.ExcelErrorNum
                End If
            ElseIf TypeOf LOBCode Is System.Reflection.Missing Then
                ' An omitted LOBCode is not defaulted like the other two arguments. It always ends
                ' the call, with #N/A when linked.
                If Not ThisAddIn.IsAppLinked Then
                    Return VariantType.Error  ' meaning return missing
                End If
                Return ADXExcelError.ExcelErrorNA
            Else
                ' Any other type, such as a string, Boolean or error value, is not converted and
                ' yields #N/A whatever the link state, so the text 3 fails.
                If Not ThisAddIn.IsAppLinked Then
                    Return ADXExcelError.ExcelErrorNA
                End If
                Return ADXExcelError.ExcelErrorNA
            End If

            Dim Percent As Integer
            ' An omitted percent code gives 0, while Nothing gives 1.
            If TypeOf LDFPercentCode Is System.Reflection.Missing Then
                Percent = 0
            ElseIf LDFPercentCode Is Nothing Then
                Percent = 1
            ElseIf TypeOf LDFPercentCode Is Double Then
                ' Percent indexes the second dimension as it is, without subtracting 1, so lookups
                ' use slots 1 to 3, or 0 when the argument is omitted.
                Percent = CInt(CDbl(LDFPercentCode))
                If Percent <> CDbl(LDFPercentCode) Then
                    If Not ThisAddIn.IsAppLinked Then
                        Return ADXExcelError.ExcelErrorNA
                    End If
                    Return ADXExcelError.ExcelErrorValue
                End If
                If Percent < 1 Or Percent > 3 Then
                    If Not ThisAddIn.IsAppLinked Then
                        Return ADXExcelError.ExcelErrorNA
                    End If
                    Return ADXExcelError.ExcelErrorNum
                End If
            Else
                If Not ThisAddIn.IsAppLinked Then
                    Return ADXExcelError.ExcelErrorNA
                End If
                Return ADXExcelError.ExcelErrorNA
            End If

            Dim LDFDataAcctyCode As Integer
            If TypeOf LDFDataCode Is System.Reflection.Missing Then
                ' Unlike the percent code, both an omitted argument and Nothing give data code 1,
                ' which selects the block starting at third index 0.
                LDFDataAcctyCode = 1
            ElseIf LDFDataCode Is Nothing Then
                LDFDataAcctyCode = 1
            ElseIf TypeOf LDFDataCode Is Double Then
                LDFDataAcctyCode = CInt(CDbl(LDFDataCode))
                If LDFDataAcctyCode <> CDbl(LDFDataCode) Then
                    If Not ThisAddIn.IsAppLinked Then
                        Return ADXExcelError.ExcelErrorNA
                    End If
                    Return ADXExcelError.ExcelErrorValue
                End If
                If LDFDataAcctyCode < 1 Or LDFDataAcctyCode > 3 Then
                    If Not ThisAddIn.IsAppLinked Then
                        Return ADXExcelError.ExcelErrorNA
                    End If
                    Return ADXExcelError.ExcelErrorNum
                End If
            Else
                If Not ThisAddIn.IsAppLinked Then
                    Return ADXExcelError.ExcelErrorNA
                End If
                Return ADXExcelError.ExcelErrorNA
            End If

            ' For l = 3, Percent = 2, data code 1 and i = 10, the cell copied is LDFPatterns(2, 2,
            ' 10).
            For i As Short = 0 To 2864
                ' The third index is offset by data code in steps of 2864. For example, code 2
                ' reads 2864 to 5728.
                ReturnArray(i) = LDFPatterns(l - 1, Percent, (LDFDataAcctyCode - 1) * 2864 + i)
            Next

            Return ReturnArray

        End Function
    End Class

End Class
