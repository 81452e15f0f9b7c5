
Partial Public Class XLLModule
    Inherits AddinExpress.MSO.ADXXLLModule

    Partial Friend NotInheritable Class XLLContainer

        ''' <summary>
        ''' Converts from the text to the enumeration used
        ''' </summary>
        ''' <param name="cvbDataText"></param>
        ''' <returns>The code as integer for Excel compat</returns>
        Private Shared Function ConvertLDFDataTextToCode(ByVal cvbDataText As String) As Integer

            ' Each case accepts two different texts for the same code.
            Select Case cvbDataText
                Case StringPool.ReadString(104964), StringPool.ReadString(104978)
                    Return CodeConstants.ReadInt32(4165856)
                Case StringPool.ReadString(104971), StringPool.ReadString(105007)
                    Return CodeConstants.ReadInt32(4165868)
                Case Else
                    ' Any text that is not listed returns this default code instead of raising
                    ' an error.
                    Return CodeConstants.ReadInt32(4165872)
            End Select

        End Function

        ''' <summary>
        ''' Converts from the percent to the enumeration text
        ''' </summary>
        ''' <param name="cvbLDFPercent"></param>
        ''' <returns>The abbreviation for the percent code</returns>
        Private Shared Function ConvertLDFPercentCodeToAbbr(ByVal cvbLDFPercent As Short) As String

            Select Case cvbLDFPercent
                Case 0
                    Return StringPool.ReadString(105030)
                ' Range bounds are inclusive, and the first matching case wins. Because Case 0
                ' is tested first, zero keeps its own label even if this range covers it.
                Case CodeConstants.ReadInt32(4165876) To CodeConstants.ReadInt32(4165880)
                    ' A Short divided by a Double gives a Double, so the percent keeps its
                    ' fraction when it is formatted instead of being cut to a whole number.
                    Return String.Format(StringPool.ReadString(105037), cvbLDFPercent / CodeConstants.ReadDouble(4165884))
                Case CodeConstants.ReadInt32(4165892)
                    Return StringPool.ReadString(105054)
                Case CodeConstants.ReadInt32(4165896)
                    Return StringPool.ReadString(105061)
                Case Else
                    ' Unknown codes get the same fallback label as in
                    ' ConvertLDFPercentCodeToName.
                    Return StringPool.ReadString(102810)
            End Select

        End Function

        ''' <summary>
        ''' Converts from the percent to the enumeration text
        ''' </summary>
        ''' <param name="cvbLDFPercent"></param>
        ''' <returns>The name for the percent code</returns>
        Private Shared Function ConvertLDFPercentCodeToName(ByVal cvbLDFPercent As Short) As String

            Select Case cvbLDFPercent
                Case 0
                    Return StringPool.ReadString(105068)
                Case CodeConstants.ReadInt32(4165900) To CodeConstants.ReadInt32(4165904)
                    ' This uses the same format string as the abbreviation and adds a suffix,
                    ' so both labels show the same number.
                    Return String.Format(StringPool.ReadString(105037), cvbLDFPercent / CodeConstants.ReadDouble(4165908)) & StringPool.ReadString(105093)
                Case CodeConstants.ReadInt32(4165916)
                    Return StringPool.ReadString(105116)
                Case CodeConstants.ReadInt32(4165920)
                    Return StringPool.ReadString(105145)
                Case Else
                    Return StringPool.ReadString(102810)
            End Select

        End Function

    End Class

End Class
