' Translates numeric line-of-business and correlation-data codes into display strings, and
' line-of-business text back into codes, each by one Select Case over shared constants. The
' functions are Private Shared members of the nested XLLContainer, so only code inside that class,
' including its other partial files, can call them, and they keep no state. Every conversion falls
' back to an undefined value instead of raising an error, so callers must test for STR_UNDEF or
' CVB_LOB_UNDEF themselves.
Option Strict On
Option Explicit On

Imports Microsoft.Office.Interop

Partial Public Class XLLModule
    Inherits AddinExpress.MSO.ADXXLLModule

    Partial Friend NotInheritable Class XLLContainer

        ''' <summary>
        ''' Returns the display name for an Int16 code by testing it in order against seventeen code
        ''' constants and assigning to the function name, which becomes the return value. For
        ''' example, passing CVB_LOB_STD yields CVB_LOB_STD_NAME, while a code that matches no case
        ''' yields STR_UNDEF. Only the first matching Case runs, so if two constants shared a value,
        ''' the later branch could never be reached.
        ''' </summary>
        Private Shared Function ConvertLOBCodeToName(ByVal cvbLOBCode As Int16) As String
            ' convert numeric cvb LOB code to its name
            Select Case cvbLOBCode
                ' Each name constant returned here also appears as a Case in ConvertLOBTextToCode,
                ' so a name produced here converts back to its code there. Adding a line of
                ' business means editing both lists.
                Case CVB_LOB_GRP_MEDICAL
                    ConvertLOBCodeToName = CVB_LOB_GRP_MEDICAL_NAME
                Case CVB_LOB_GRP_DENTAL
                    ConvertLOBCodeToName = CVB_LOB_GRP_DENTAL_NAME
                Case CVB_LOB_GRP_VISION
                    ConvertLOBCodeToName = CVB_LOB_GRP_VISION_NAME
                Case CVB_LOB_FI_MEDICAL
                    ConvertLOBCodeToName = CVB_LOB_FI_MEDICAL_NAME
                Case CVB_LOB_FI_DENTAL
                    ConvertLOBCodeToName = CVB_LOB_FI_DENTAL_NAME
                Case CVB_LOB_FI_VISION
                    ConvertLOBCodeToName = CVB_LOB_FI_VISION_NAME
                Case CVB_LOB_LTC
                    ConvertLOBCodeToName = CVB_LOB_LTC_NAME
                Case CVB_LOB_STD
                    ConvertLOBCodeToName = CVB_LOB_STD_NAME
                Case CVB_LOB_AD_AND_D
                    ConvertLOBCodeToName = CVB_LOB_AD_AND_D_NAME
                Case CVB_LOB_GROUP_LIFE
                    ConvertLOBCodeToName = CVB_LOB_GROUP_LIFE_NAME
                Case CVB_LOB_WORK_COMP
                    ConvertLOBCodeToName = CVB_LOB_WORK_COMP_NAME
                Case CVB_LOB_MEDICARE_SUPP
                    ConvertLOBCodeToName = CVB_LOB_MEDICARE_SUPP_NAME
                Case CVB_LOB_MEDICAL_STOP_LOSS
                    ConvertLOBCodeToName = CVB_LOB_MEDICAL_STOP_LOSS_NAME
                Case CVB_LOB_CANCER
                    ConvertLOBCodeToName = CVB_LOB_CANCER_NAME
                Case CVB_LOB_CRITICAL_ILLNESS
                    ConvertLOBCodeToName = CVB_LOB_CRITICAL_ILLNESS_NAME
                Case CVB_LOB_ACCIDENT
                    ConvertLOBCodeToName = CVB_LOB_ACCIDENT_NAME
                Case CVB_LOB_INDIVIDUAL_LIFE
                    ConvertLOBCodeToName = CVB_LOB_INDIVIDUAL_LIFE_NAME
                Case Else
                    ConvertLOBCodeToName = STR_UNDEF
            End Select
        End Function

        ''' <summary>
        ''' Reverses ConvertLOBCodeToName and accepts either the abbreviation or the full name for
        ''' each of the same seventeen lines, so CVB_LOB_STD_ABBR and CVB_LOB_STD_NAME both return
        ''' CVB_LOB_STD. The result is Integer while the other direction takes Int16, so under
        ''' Option Strict a caller feeding it back needs an explicit narrowing conversion.
        ''' </summary>
        Private Shared Function ConvertLOBTextToCode(ByVal cvbLOBText As String) As Integer
            ' convert named cvb LOB def string to numeric constant
            Select Case cvbLOBText
                Case CVB_LOB_GRP_MEDICAL_ABBR, CVB_LOB_GRP_MEDICAL_NAME
                    ConvertLOBTextToCode = CVB_LOB_GRP_MEDICAL
                Case CVB_LOB_GRP_DENTAL_ABBR, CVB_LOB_GRP_DENTAL_NAME
                    ConvertLOBTextToCode = CVB_LOB_GRP_DENTAL
                Case CVB_LOB_GRP_VISION_ABBR, CVB_LOB_GRP_VISION_NAME
                    ConvertLOBTextToCode = CVB_LOB_GRP_VISION
                Case CVB_LOB_FI_MEDICAL_ABBR, CVB_LOB_FI_MEDICAL_NAME
                    ConvertLOBTextToCode = CVB_LOB_FI_MEDICAL
                Case CVB_LOB_FI_DENTAL_ABBR, CVB_LOB_FI_DENTAL_NAME
                    ConvertLOBTextToCode = CVB_LOB_FI_DENTAL
                Case CVB_LOB_FI_VISION_ABBR, CVB_LOB_FI_VISION_NAME
                    ConvertLOBTextToCode = CVB_LOB_FI_VISION
                Case CVB_LOB_LTC_ABBR, CVB_LOB_LTC_NAME
                    ConvertLOBTextToCode = CVB_LOB_LTC
                Case CVB_LOB_STD_ABBR, CVB_LOB_STD_NAME
                    ConvertLOBTextToCode = CVB_LOB_STD
                Case CVB_LOB_AD_AND_D_ABBR, CVB_LOB_AD_AND_D_NAME
                    ConvertLOBTextToCode = CVB_LOB_AD_AND_D
                Case CVB_LOB_GROUP_LIFE_ABBR, CVB_LOB_GROUP_LIFE_NAME
                    ConvertLOBTextToCode = CVB_LOB_GROUP_LIFE
                Case CVB_LOB_WORK_COMP_ABBR, CVB_LOB_WORK_COMP_NAME
                    ConvertLOBTextToCode = CVB_LOB_WORK_COMP
                Case CVB_LOB_MEDICARE_SUPP_ABBR, CVB_LOB_MEDICARE_SUPP_NAME
                    ConvertLOBTextToCode = CVB_LOB_MEDICARE_SUPP
                Case CVB_LOB_MEDICAL_STOP_LOSS_ABBR, CVB_LOB_MEDICAL_STOP_LOSS_NAME
                    ConvertLOBTextToCode = CVB_LOB_MEDICAL_STOP_LOSS
                Case CVB_LOB_CANCER_ABBR, CVB_LOB_CANCER_NAME
                    ConvertLOBTextToCode = CVB_LOB_CANCER
                Case CVB_LOB_CRITICAL_ILLNESS_ABBR, CVB_LOB_CRITICAL_ILLNESS_NAME
                    ConvertLOBTextToCode = CVB_LOB_CRITICAL_ILLNESS
                Case CVB_LOB_ACCIDENT_ABBR, CVB_LOB_ACCIDENT_NAME
                    ConvertLOBTextToCode = CVB_LOB_ACCIDENT
                Case CVB_LOB_INDIVIDUAL_LIFE_ABBR, CVB_LOB_INDIVIDUAL_LIFE_NAME
                    ConvertLOBTextToCode = CVB_LOB_INDIVIDUAL_LIFE
                ' Text that matches no abbreviation or name returns CVB_LOB_UNDEF instead of
                ' raising an error, so callers detect bad input by comparing with that constant.
                Case Else
                    ConvertLOBTextToCode = CVB_LOB_UNDEF
            End Select
        End Function

        ''' <summary>
        ''' Maps each of ten correlation data codes to a three-letter abbreviation that is written
        ''' as a string literal in this function rather than taken from a named constant.
        ''' </summary>
        Private Shared Function ConvertCorrDataCodeToAbbr(ByVal cvbCorrCode As Int16) As String
            ' convert numeric cvb Corr Data code to its abbreviation
            Select Case cvbCorrCode
                Case CVB_INV_YLDS
                    ConvertCorrDataCodeToAbbr = "INV"
                Case CVB_UNEMPL
                    ConvertCorrDataCodeToAbbr = "UNE"
                Case CVB_EQ_RETS
                    ConvertCorrDataCodeToAbbr = "EQR"
                Case CVB_UNITS_COSTS
                    ConvertCorrDataCodeToAbbr = "UNC"
                Case CVB_EARNINGS_INFL
                    ConvertCorrDataCodeToAbbr = "INF"
                Case CVB_NATL_HLTH_EXP
                    ConvertCorrDataCodeToAbbr = "NHE"
                Case CVB_IND_PPTY_CAS
                    ConvertCorrDataCodeToAbbr = "IPC"
                Case CVB_GRP_HLTH_INFL
                    ConvertCorrDataCodeToAbbr = "GHI"
                Case CVB_US_EQ_RETS
                    ConvertCorrDataCodeToAbbr = "USE"
                Case CVB_INTL_EQ_RETS
                    ConvertCorrDataCodeToAbbr = "INT"
                ' Unknown codes give STR_UNDEF, the same value ConvertLOBCodeToName and
                ' ConvertCorrDataCodeToName use, so an undefined result looks alike whichever
                ' lookup produced it.
                Case Else
                    ConvertCorrDataCodeToAbbr = STR_UNDEF
            End Select
        End Function

        ''' <summary>
        ''' Uses the same ten codes as ConvertCorrDataCodeToAbbr, in the same order, so a code known
        ''' to one function is known to the other. For example, CVB_UNEMPL gives "UNE" there and
        ''' CVB_UNEMPLOYMENT here. When a series is added, both case lists must change together.
        ''' </summary>
        Private Shared Function ConvertCorrDataCodeToName(ByVal cvbCorrCode As Int16) As String
            ' convert numeric cvb Corr Data code to its name
            Select Case cvbCorrCode
                Case CVB_INV_YLDS
                    ConvertCorrDataCodeToName = CVB_INVESTMENT_YLD
                Case CVB_UNEMPL
                    ConvertCorrDataCodeToName = CVB_UNEMPLOYMENT
                Case CVB_EQ_RETS
                    ConvertCorrDataCodeToName = CVB_EQUITY_RTN
                Case CVB_UNITS_COSTS
                    ConvertCorrDataCodeToName = CVB_UNITS_COSTS_NAME
                Case CVB_EARNINGS_INFL
                    ConvertCorrDataCodeToName = CVB_EARNINGS_INFLATION
                Case CVB_NATL_HLTH_EXP
                    ConvertCorrDataCodeToName = CVB_NAT_HLTH_EXPENSE
                Case CVB_IND_PPTY_CAS
                    ConvertCorrDataCodeToName = CVB_INDIV_PROP_CAS
                Case CVB_GRP_HLTH_INFL
                    ConvertCorrDataCodeToName = CVB_GRP_HLTH_INFLATION
                Case CVB_US_EQ_RETS
                    ConvertCorrDataCodeToName = CVB_US_EQUITY_RTN
                Case CVB_INTL_EQ_RETS
                    ConvertCorrDataCodeToName = CVB_INTL_EQUITY_RTN
                ' As in the abbreviation lookup, an unmatched code returns STR_UNDEF rather than
                ' an empty string or an error.
                Case Else
                    ConvertCorrDataCodeToName = STR_UNDEF
            End Select
        End Function

    End Class

End Class
