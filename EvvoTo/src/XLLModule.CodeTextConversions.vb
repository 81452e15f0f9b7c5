' Translates between numeric setting codes and worksheet text for correlation data, coefficient
' type, weighting, significance, correlation scope and LDF data. Each code-to-text function comes
' as an abbreviation and name pair. For most pairs, a matching text-to-code function accepts
' either form, so text written by either one reads back to the same code. Unmatched codes give
' USER_MSG_N_A and unmatched text gives ERR_VALUE rather than raising, so callers must test the
' result. Every member is Shared and keeps no state, so calls can come in any order.
Option Strict Off
Option Explicit On

Imports AddinExpress.MSO
Imports ADTools
Imports XLANALYSISLib
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports SolrotecCommon
Imports EXCEL = Microsoft.Office.Interop.Excel

Partial Public Class XLLModule
    Inherits ADXXLLModule

    Partial Friend NotInheritable Class XLLContainer

#Region "Private Functions -- Code & Text Conversions"

        ''' <summary>
        ''' Maps a statistic description to the original-data code it draws on. The mapping is
        ''' many-to-one: paid loss and paid count both give REFERENCE_CORREL_STAT_ORGDATA_PAID, and
        ''' incurred loss and reported count both give the REPORTED code, so the source text cannot
        ''' be recovered from the result. Any other text gives ERR_VALUE.
        ''' </summary>
        Private Shared Function ConvertCorrDataTextToCode(ByVal cvbCorrText As String) As Integer
            Select Case cvbCorrText
                Case INPUTTEXT_REF_CORREL_STAT_MEANING_PAID_LOSS, INPUTTEXT_REF_CORREL_STAT_MEANING_PAID_COUNT : Return REFERENCE_CORREL_STAT_ORGDATA_PAID
                Case INPUTTEXT_REF_CORREL_STAT_MEANING_INCURRED_LOSS, INPUTTEXT_REF_CORREL_STAT_MEANING_REPORTED_COUNT : Return REFERENCE_CORREL_STAT_ORGDATA_REPORTED
                Case INPUTTEXT_REF_CORREL_STAT_MEANING_OPEN_COUNT : Return REFERENCE_CORREL_STAT_ORGDATA_OPEN
                Case INPUTTEXT_REF_CORREL_STAT_MEANING_CLOSED_COUNT : Return REFERENCE_CORREL_STAT_ORGDATA_CLOSED
                Case INPUTTEXT_REF_CORREL_STAT_MEANING_DISPOSED_COUNT : Return REFERENCE_CORREL_STAT_ORGDATA_DISPOSED
                Case INPUTTEXT_REF_CORREL_STAT_MEANING_NONZERO_DEVN_COUNT : Return REFERENCE_CORREL_STAT_ORGDATA_NONZERODEV_COUNT
                Case INPUTTEXT_REF_CORREL_STAT_MEANING_PRIMARY_EXPOSURE : Return REFERENCE_CORREL_STAT_ORGDATA_EXPOSURE_BASE
                Case INPUTTEXT_REF_CORREL_STAT_MEANING_TAIL : Return REFERENCE_CORREL_STAT_ORGDATA_TAIL
                Case INPUTTEXT_REF_CORREL_STAT_MEANING_ULTIMATE : Return REFERENCE_CORREL_STAT_ORGDATA_ULTIMATE
                Case INPUTTEXT_REF_CORREL_STAT_MEANING_SUB_EXPOSURE : Return REFERENCE_CORREL_STAT_ORGDATA_EXPOSURE_SUB
                Case Else : Return ERR_VALUE
            End Select
        End Function

        ''' <summary>
        ''' Gives the short worksheet label for a coefficient type. For example,
        ''' KEY_S_CORR_TYPE_COEFF_SPEARMAN yields WKSHEETTXT_CORR_COEFF_SPEARMAN_ABBR, and
        ''' ConvertCorrTypeTextToCode turns that label back into KEY_S_CORR_TYPE_COEFF_SPEARMAN.
        ''' </summary>
        Private Shared Function ConvertCorrTypeCodeToAbbr(ByVal cvbCorrType As Short) As String
            Select Case cvbCorrType
                Case KEY_S_CORR_TYPE_COEFF_CORR : Return WKSHEETTXT_CORR_COEFF_CORR_ABBR
                Case KEY_S_CORR_TYPE_COEFF_DETERM : Return WKSHEETTXT_CORR_COEFF_DETER_ABBR
                Case KEY_S_CORR_TYPE_COEFF_SPEARMAN : Return WKSHEETTXT_CORR_COEFF_SPEARMAN_ABBR
                Case KEY_S_CORR_TYPE_COEFF_KENDALL : Return WKSHEETTXT_CORR_COEFF_KENDALL_ABBR
                Case Else : Return USER_MSG_N_A
            End Select
        End Function

        ''' <summary>
        ''' Covers the same four coefficient codes as the abbreviation function but returns the long
        ''' name. Any other code gives USER_MSG_N_A.
        ''' </summary>
        Private Shared Function ConvertCorrTypeCodeToName(ByVal cvbCorrType As Short) As String
            Select Case cvbCorrType
                Case KEY_S_CORR_TYPE_COEFF_CORR : Return WKSHEETTXT_CORR_COEFF_CORR_NAME
                Case KEY_S_CORR_TYPE_COEFF_DETERM : Return WKSHEETTXT_CORR_COEFF_DETER_NAME
                Case KEY_S_CORR_TYPE_COEFF_SPEARMAN : Return WKSHEETTXT_CORR_COEFF_SPEARMAN_NAME
                Case KEY_S_CORR_TYPE_COEFF_KENDALL : Return WKSHEETTXT_CORR_COEFF_KENDALL_NAME
                Case Else : Return USER_MSG_N_A
            End Select
        End Function

        ''' <summary>
        ''' Inverts both coefficient-type label functions by accepting the abbreviation or the name
        ''' for each code. Select Case takes the first matching Case, so if two of these constants
        ''' held the same string, the earlier code would win. The Integer result is wider than the
        ''' Short parameter of the code-to-text functions, so check for ERR_VALUE before passing it
        ''' back.
        ''' </summary>
        Private Shared Function ConvertCorrTypeTextToCode(ByVal cvbTypeText As String) As Integer
            Select Case cvbTypeText
                Case WKSHEETTXT_CORR_COEFF_CORR_ABBR, WKSHEETTXT_CORR_COEFF_CORR_NAME : Return KEY_S_CORR_TYPE_COEFF_CORR
                Case WKSHEETTXT_CORR_COEFF_DETER_ABBR, WKSHEETTXT_CORR_COEFF_DETER_NAME : Return KEY_S_CORR_TYPE_COEFF_DETERM
                Case WKSHEETTXT_CORR_COEFF_SPEARMAN_ABBR, WKSHEETTXT_CORR_COEFF_SPEARMAN_NAME : Return KEY_S_CORR_TYPE_COEFF_SPEARMAN
                Case WKSHEETTXT_CORR_COEFF_KENDALL_ABBR, WKSHEETTXT_CORR_COEFF_KENDALL_NAME : Return KEY_S_CORR_TYPE_COEFF_KENDALL
                Case Else : Return ERR_VALUE
            End Select
        End Function

        ''' <summary>
        ''' Gives the short label for the weighting flag, which has only two codes, none and yes.
        ''' </summary>
        Private Shared Function ConvertCorrWgtCodeToAbbr(ByVal cvbCorrValue As Short) As String
            Select Case cvbCorrValue
                Case KEY_S_CORR_WEIGHT_NONE : Return WKSHEETTXT_CORR_WEIGHT_NONE_ABBR
                Case KEY_S_CORR_WEIGHT_YES : Return WKSHEETTXT_CORR_WEIGHT_YES_ABBR
                Case Else : Return USER_MSG_N_A
            End Select
        End Function

        ''' <summary>
        ''' Gives the long-name form of the two weighting labels.
        ''' </summary>
        Private Shared Function ConvertCorrWgtCodeToName(ByVal cvbCorrValue As Short) As String
            Select Case cvbCorrValue
                Case KEY_S_CORR_WEIGHT_NONE : Return WKSHEETTXT_CORR_WEIGHT_NONE_NAME
                Case KEY_S_CORR_WEIGHT_YES : Return WKSHEETTXT_CORR_WEIGHT_YES_NAME
                Case Else : Return USER_MSG_N_A
            End Select
        End Function

        ''' <summary>
        ''' Reads the weighting flag back from either label form. Text that is neither form of none
        ''' or yes gives ERR_VALUE.
        ''' </summary>
        Private Shared Function ConvertCorrWgtTextToCode(ByVal cvbValueText As String) As Integer
            Select Case cvbValueText
                Case WKSHEETTXT_CORR_WEIGHT_NONE_ABBR, WKSHEETTXT_CORR_WEIGHT_NONE_NAME : Return KEY_S_CORR_WEIGHT_NONE
                Case WKSHEETTXT_CORR_WEIGHT_YES_ABBR, WKSHEETTXT_CORR_WEIGHT_YES_NAME : Return KEY_S_CORR_WEIGHT_YES
                Case Else : Return ERR_VALUE
            End Select
        End Function

        ''' <summary>
        ''' Gives the short label for a correlation significance result: significant, zero or
        ''' non-significant.
        ''' </summary>
        Private Shared Function ConvertCorrValueCodeToAbbr(ByVal cvbCorrValue As Short) As String
            Select Case cvbCorrValue
                Case SPREADSHEET_CORREL_SIGNIF_SIGNIFICANT : Return WKSHEETTXT_CORR_SIGNIFICANT_ABBR
                Case SPREADSHEET_CORREL_SIGNIF_ZERO : Return WKSHEETTXT_CORR_ZERO_ABBR
                Case SPREADSHEET_CORREL_SIGNIF_NONSIGNIF : Return WKSHEETTXT_CORR_NONSIGNIF_ABBR
                Case Else : Return USER_MSG_N_A
            End Select
        End Function

        ''' <summary>
        ''' Gives the long-name form of the three significance labels, falling back to USER_MSG_N_A.
        ''' </summary>
        Private Shared Function ConvertCorrValueCodeToName(ByVal cvbCorrValue As Short) As String
            Select Case cvbCorrValue
                Case SPREADSHEET_CORREL_SIGNIF_SIGNIFICANT : Return WKSHEETTXT_CORR_SIGNIFICANT_NAME
                Case SPREADSHEET_CORREL_SIGNIF_ZERO : Return WKSHEETTXT_CORR_ZERO_NAME
                Case SPREADSHEET_CORREL_SIGNIF_NONSIGNIF : Return WKSHEETTXT_CORR_NONSIGNIF_NAME
                Case Else : Return USER_MSG_N_A
            End Select
        End Function

        ''' <summary>
        ''' Reverses both significance label functions. The returned codes are the
        ''' SPREADSHEET_CORREL_SIGNIF constants, not KEY_S values, so they belong with the
        ''' spreadsheet significance codes.
        ''' </summary>
        Private Shared Function ConvertCorrValueTextToCode(ByVal cvbValueText As String) As Integer
            Select Case cvbValueText
                Case WKSHEETTXT_CORR_SIGNIFICANT_ABBR, WKSHEETTXT_CORR_SIGNIFICANT_NAME : Return SPREADSHEET_CORREL_SIGNIF_SIGNIFICANT
                Case WKSHEETTXT_CORR_ZERO_ABBR, WKSHEETTXT_CORR_ZERO_NAME : Return SPREADSHEET_CORREL_SIGNIF_ZERO
                Case WKSHEETTXT_CORR_NONSIGNIF_ABBR, WKSHEETTXT_CORR_NONSIGNIF_NAME : Return SPREADSHEET_CORREL_SIGNIF_NONSIGNIF
                Case Else : Return ERR_VALUE
            End Select
        End Function

        ''' <summary>
        ''' Gives the short label for the correlation scope: same user, population or adjacent user.
        ''' </summary>
        Private Shared Function ConvertCorrCodeToAbbr(ByVal cvbCorrCode As Short) As String
            Select Case cvbCorrCode
                Case CORRELATION_SAME_USER : Return WKSHEETTXT_CORR_SAME_USER_ABBR
                Case CORRELATION_POPULATION : Return WKSHEETTXT_CORR_POPULATION_ABBR
                Case CORRELATION_ADJACENT_USER : Return WKSHEETTXT_CORR_ADJACENT_USER_ABBR
                Case Else : Return USER_MSG_N_A
            End Select
        End Function

        ''' <summary>
        ''' Gives the long-name form of the three scope labels.
        ''' </summary>
        Private Shared Function ConvertCorrCodeToName(ByVal cvbCorrCode As Short) As String
            Select Case cvbCorrCode
                Case CORRELATION_SAME_USER : Return WKSHEETTXT_CORR_SAME_USER_NAME
                Case CORRELATION_POPULATION : Return WKSHEETTXT_CORR_POPULATION_NAME
                Case CORRELATION_ADJACENT_USER : Return WKSHEETTXT_CORR_ADJACENT_USER_NAME
                Case Else : Return USER_MSG_N_A
            End Select
        End Function

        ''' <summary>
        ''' Accepts either scope label and returns the CORRELATION_ code. Text other than those six
        ''' strings gives ERR_VALUE.
        ''' </summary>
        Private Shared Function ConvertCorrTextToCode(ByVal cvbCorrText As String) As Integer
            Select Case cvbCorrText
                Case WKSHEETTXT_CORR_SAME_USER_ABBR, WKSHEETTXT_CORR_SAME_USER_NAME : Return CORRELATION_SAME_USER
                Case WKSHEETTXT_CORR_POPULATION_ABBR, WKSHEETTXT_CORR_POPULATION_NAME : Return CORRELATION_POPULATION
                Case WKSHEETTXT_CORR_ADJACENT_USER_ABBR, WKSHEETTXT_CORR_ADJACENT_USER_NAME : Return CORRELATION_ADJACENT_USER
                Case Else : Return ERR_VALUE
            End Select
        End Function

        ''' <summary>
        ''' Gives the short label for whether LDF data is unweighted or weighted. Any other code
        ''' gives USER_MSG_N_A.
        ''' </summary>
        Private Shared Function ConvertLDFDataCodeToAbbr(ByVal cvbLDFData As Short) As String
            Select Case cvbLDFData
                Case KEY_S_LDF_DATA_UNWTD : Return WKSHEETTXT_LDF_UNWTD_DATA_ABBR
                Case KEY_S_LDF_DATA_WTD : Return WKSHEETTXT_LDF_WTD_DATA_ABBR
                Case Else : Return USER_MSG_N_A
            End Select
        End Function

        ''' <summary>
        ''' Gives the long-name form of the two LDF data labels.
        ''' </summary>
        Private Shared Function ConvertLDFDataCodeToName(ByVal cvbLDFData As Short) As String
            Select Case cvbLDFData
                Case KEY_S_LDF_DATA_UNWTD : Return WKSHEETTXT_LDF_UNWTD_DATA_NAME
                Case KEY_S_LDF_DATA_WTD : Return WKSHEETTXT_LDF_WTD_DATA_NAME
                Case Else : Return USER_MSG_N_A
            End Select
        End Function

#End Region ' Private Functions -- Code & Text Conversions

    End Class

End Class
