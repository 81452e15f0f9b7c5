' Stand-in for SolrotecCommon, the maker's shared constants, which can't be had here: the codes
' and labels that the worksheet functions name. Each label's text is its constant's name; codes
' are distinct within their group.
Namespace Global.SolrotecCommon

    Public Module CommonConstants

        Public Const ERR_VALUE As Integer = -1
        Public Const CVB_LOB_UNDEF As Integer = 0

        ' Lines of business
        Public Const CVB_LOB_ACCIDENT As Integer = 1
        Public Const CVB_LOB_AD_AND_D As Integer = 2
        Public Const CVB_LOB_CANCER As Integer = 3
        Public Const CVB_LOB_CRITICAL_ILLNESS As Integer = 4
        Public Const CVB_LOB_FI_DENTAL As Integer = 5
        Public Const CVB_LOB_FI_MEDICAL As Integer = 6
        Public Const CVB_LOB_FI_VISION As Integer = 7
        Public Const CVB_LOB_GROUP_LIFE As Integer = 8
        Public Const CVB_LOB_GRP_DENTAL As Integer = 9
        Public Const CVB_LOB_GRP_MEDICAL As Integer = 10
        Public Const CVB_LOB_GRP_VISION As Integer = 11
        Public Const CVB_LOB_INDIVIDUAL_LIFE As Integer = 12
        Public Const CVB_LOB_LTC As Integer = 13
        Public Const CVB_LOB_MEDICAL_STOP_LOSS As Integer = 14
        Public Const CVB_LOB_MEDICARE_SUPP As Integer = 15
        Public Const CVB_LOB_STD As Integer = 16
        Public Const CVB_LOB_WORK_COMP As Integer = 17

        ' Correlation source data
        Public Const CVB_EARNINGS_INFL As Integer = 1
        Public Const CVB_EQ_RETS As Integer = 2
        Public Const CVB_GRP_HLTH_INFL As Integer = 3
        Public Const CVB_IND_PPTY_CAS As Integer = 4
        Public Const CVB_INTL_EQ_RETS As Integer = 5
        Public Const CVB_INV_YLDS As Integer = 6
        Public Const CVB_NATL_HLTH_EXP As Integer = 7
        Public Const CVB_UNEMPL As Integer = 8
        Public Const CVB_UNITS_COSTS As Integer = 9
        Public Const CVB_US_EQ_RETS As Integer = 10

        ' Correlation statistics data
        Public Const REFERENCE_CORREL_STAT_ORGDATA_CLOSED As Integer = 1
        Public Const REFERENCE_CORREL_STAT_ORGDATA_DISPOSED As Integer = 2
        Public Const REFERENCE_CORREL_STAT_ORGDATA_EXPOSURE_BASE As Integer = 3
        Public Const REFERENCE_CORREL_STAT_ORGDATA_EXPOSURE_SUB As Integer = 4
        Public Const REFERENCE_CORREL_STAT_ORGDATA_NONZERODEV_COUNT As Integer = 5
        Public Const REFERENCE_CORREL_STAT_ORGDATA_OPEN As Integer = 6
        Public Const REFERENCE_CORREL_STAT_ORGDATA_PAID As Integer = 7
        Public Const REFERENCE_CORREL_STAT_ORGDATA_REPORTED As Integer = 8
        Public Const REFERENCE_CORREL_STAT_ORGDATA_TAIL As Integer = 9
        Public Const REFERENCE_CORREL_STAT_ORGDATA_ULTIMATE As Integer = 10

        ' Correlation types
        Public Const KEY_S_CORR_TYPE_COEFF_CORR As Integer = 1
        Public Const KEY_S_CORR_TYPE_COEFF_DETERM As Integer = 2
        Public Const KEY_S_CORR_TYPE_COEFF_KENDALL As Integer = 3
        Public Const KEY_S_CORR_TYPE_COEFF_SPEARMAN As Integer = 4

        ' Correlation weights
        Public Const KEY_S_CORR_WEIGHT_NONE As Integer = 1
        Public Const KEY_S_CORR_WEIGHT_YES As Integer = 2

        ' Correlation significance
        Public Const SPREADSHEET_CORREL_SIGNIF_NONSIGNIF As Integer = 1
        Public Const SPREADSHEET_CORREL_SIGNIF_SIGNIFICANT As Integer = 2
        Public Const SPREADSHEET_CORREL_SIGNIF_ZERO As Integer = 3

        ' Correlation scope
        Public Const CORRELATION_ADJACENT_USER As Integer = 1
        Public Const CORRELATION_POPULATION As Integer = 2
        Public Const CORRELATION_SAME_USER As Integer = 3

        ' Development factor data
        Public Const KEY_S_LDF_DATA_UNWTD As Integer = 1
        Public Const KEY_S_LDF_DATA_WTD As Integer = 2

        ' Labels
        Public Const CVB_EARNINGS_INFLATION As String = "CVB_EARNINGS_INFLATION"
        Public Const CVB_EQUITY_RTN As String = "CVB_EQUITY_RTN"
        Public Const CVB_GRP_HLTH_INFLATION As String = "CVB_GRP_HLTH_INFLATION"
        Public Const CVB_INDIV_PROP_CAS As String = "CVB_INDIV_PROP_CAS"
        Public Const CVB_INTL_EQUITY_RTN As String = "CVB_INTL_EQUITY_RTN"
        Public Const CVB_INVESTMENT_YLD As String = "CVB_INVESTMENT_YLD"
        Public Const CVB_LOB_ACCIDENT_ABBR As String = "CVB_LOB_ACCIDENT_ABBR"
        Public Const CVB_LOB_ACCIDENT_NAME As String = "CVB_LOB_ACCIDENT_NAME"
        Public Const CVB_LOB_AD_AND_D_ABBR As String = "CVB_LOB_AD_AND_D_ABBR"
        Public Const CVB_LOB_AD_AND_D_NAME As String = "CVB_LOB_AD_AND_D_NAME"
        Public Const CVB_LOB_CANCER_ABBR As String = "CVB_LOB_CANCER_ABBR"
        Public Const CVB_LOB_CANCER_NAME As String = "CVB_LOB_CANCER_NAME"
        Public Const CVB_LOB_CRITICAL_ILLNESS_ABBR As String = "CVB_LOB_CRITICAL_ILLNESS_ABBR"
        Public Const CVB_LOB_CRITICAL_ILLNESS_NAME As String = "CVB_LOB_CRITICAL_ILLNESS_NAME"
        Public Const CVB_LOB_FI_DENTAL_ABBR As String = "CVB_LOB_FI_DENTAL_ABBR"
        Public Const CVB_LOB_FI_DENTAL_NAME As String = "CVB_LOB_FI_DENTAL_NAME"
        Public Const CVB_LOB_FI_MEDICAL_ABBR As String = "CVB_LOB_FI_MEDICAL_ABBR"
        Public Const CVB_LOB_FI_MEDICAL_NAME As String = "CVB_LOB_FI_MEDICAL_NAME"
        Public Const CVB_LOB_FI_VISION_ABBR As String = "CVB_LOB_FI_VISION_ABBR"
        Public Const CVB_LOB_FI_VISION_NAME As String = "CVB_LOB_FI_VISION_NAME"
        Public Const CVB_LOB_GROUP_LIFE_ABBR As String = "CVB_LOB_GROUP_LIFE_ABBR"
        Public Const CVB_LOB_GROUP_LIFE_NAME As String = "CVB_LOB_GROUP_LIFE_NAME"
        Public Const CVB_LOB_GRP_DENTAL_ABBR As String = "CVB_LOB_GRP_DENTAL_ABBR"
        Public Const CVB_LOB_GRP_DENTAL_NAME As String = "CVB_LOB_GRP_DENTAL_NAME"
        Public Const CVB_LOB_GRP_MEDICAL_ABBR As String = "CVB_LOB_GRP_MEDICAL_ABBR"
        Public Const CVB_LOB_GRP_MEDICAL_NAME As String = "CVB_LOB_GRP_MEDICAL_NAME"
        Public Const CVB_LOB_GRP_VISION_ABBR As String = "CVB_LOB_GRP_VISION_ABBR"
        Public Const CVB_LOB_GRP_VISION_NAME As String = "CVB_LOB_GRP_VISION_NAME"
        Public Const CVB_LOB_INDIVIDUAL_LIFE_ABBR As String = "CVB_LOB_INDIVIDUAL_LIFE_ABBR"
        Public Const CVB_LOB_INDIVIDUAL_LIFE_NAME As String = "CVB_LOB_INDIVIDUAL_LIFE_NAME"
        Public Const CVB_LOB_LTC_ABBR As String = "CVB_LOB_LTC_ABBR"
        Public Const CVB_LOB_LTC_NAME As String = "CVB_LOB_LTC_NAME"
        Public Const CVB_LOB_MEDICAL_STOP_LOSS_ABBR As String = "CVB_LOB_MEDICAL_STOP_LOSS_ABBR"
        Public Const CVB_LOB_MEDICAL_STOP_LOSS_NAME As String = "CVB_LOB_MEDICAL_STOP_LOSS_NAME"
        Public Const CVB_LOB_MEDICARE_SUPP_ABBR As String = "CVB_LOB_MEDICARE_SUPP_ABBR"
        Public Const CVB_LOB_MEDICARE_SUPP_NAME As String = "CVB_LOB_MEDICARE_SUPP_NAME"
        Public Const CVB_LOB_STD_ABBR As String = "CVB_LOB_STD_ABBR"
        Public Const CVB_LOB_STD_NAME As String = "CVB_LOB_STD_NAME"
        Public Const CVB_LOB_WORK_COMP_ABBR As String = "CVB_LOB_WORK_COMP_ABBR"
        Public Const CVB_LOB_WORK_COMP_NAME As String = "CVB_LOB_WORK_COMP_NAME"
        Public Const CVB_NAT_HLTH_EXPENSE As String = "CVB_NAT_HLTH_EXPENSE"
        Public Const CVB_UNEMPLOYMENT As String = "CVB_UNEMPLOYMENT"
        Public Const CVB_UNITS_COSTS_NAME As String = "CVB_UNITS_COSTS_NAME"
        Public Const CVB_US_EQUITY_RTN As String = "CVB_US_EQUITY_RTN"
        Public Const INPUTTEXT_REF_CORREL_STAT_MEANING_CLOSED_COUNT As String = "INPUTTEXT_REF_CORREL_STAT_MEANING_CLOSED_COUNT"
        Public Const INPUTTEXT_REF_CORREL_STAT_MEANING_DISPOSED_COUNT As String = "INPUTTEXT_REF_CORREL_STAT_MEANING_DISPOSED_COUNT"
        Public Const INPUTTEXT_REF_CORREL_STAT_MEANING_INCURRED_LOSS As String = "INPUTTEXT_REF_CORREL_STAT_MEANING_INCURRED_LOSS"
        Public Const INPUTTEXT_REF_CORREL_STAT_MEANING_NONZERO_DEVN_COUNT As String = "INPUTTEXT_REF_CORREL_STAT_MEANING_NONZERO_DEVN_COUNT"
        Public Const INPUTTEXT_REF_CORREL_STAT_MEANING_OPEN_COUNT As String = "INPUTTEXT_REF_CORREL_STAT_MEANING_OPEN_COUNT"
        Public Const INPUTTEXT_REF_CORREL_STAT_MEANING_PAID_COUNT As String = "INPUTTEXT_REF_CORREL_STAT_MEANING_PAID_COUNT"
        Public Const INPUTTEXT_REF_CORREL_STAT_MEANING_PAID_LOSS As String = "INPUTTEXT_REF_CORREL_STAT_MEANING_PAID_LOSS"
        Public Const INPUTTEXT_REF_CORREL_STAT_MEANING_PRIMARY_EXPOSURE As String = "INPUTTEXT_REF_CORREL_STAT_MEANING_PRIMARY_EXPOSURE"
        Public Const INPUTTEXT_REF_CORREL_STAT_MEANING_REPORTED_COUNT As String = "INPUTTEXT_REF_CORREL_STAT_MEANING_REPORTED_COUNT"
        Public Const INPUTTEXT_REF_CORREL_STAT_MEANING_SUB_EXPOSURE As String = "INPUTTEXT_REF_CORREL_STAT_MEANING_SUB_EXPOSURE"
        Public Const INPUTTEXT_REF_CORREL_STAT_MEANING_TAIL As String = "INPUTTEXT_REF_CORREL_STAT_MEANING_TAIL"
        Public Const INPUTTEXT_REF_CORREL_STAT_MEANING_ULTIMATE As String = "INPUTTEXT_REF_CORREL_STAT_MEANING_ULTIMATE"
        Public Const STR_UNDEF As String = "STR_UNDEF"
        Public Const USER_MSG_N_A As String = "USER_MSG_N_A"
        Public Const WKSHEETTXT_CORR_ADJACENT_USER_ABBR As String = "WKSHEETTXT_CORR_ADJACENT_USER_ABBR"
        Public Const WKSHEETTXT_CORR_ADJACENT_USER_NAME As String = "WKSHEETTXT_CORR_ADJACENT_USER_NAME"
        Public Const WKSHEETTXT_CORR_COEFF_CORR_ABBR As String = "WKSHEETTXT_CORR_COEFF_CORR_ABBR"
        Public Const WKSHEETTXT_CORR_COEFF_CORR_NAME As String = "WKSHEETTXT_CORR_COEFF_CORR_NAME"
        Public Const WKSHEETTXT_CORR_COEFF_DETER_ABBR As String = "WKSHEETTXT_CORR_COEFF_DETER_ABBR"
        Public Const WKSHEETTXT_CORR_COEFF_DETER_NAME As String = "WKSHEETTXT_CORR_COEFF_DETER_NAME"
        Public Const WKSHEETTXT_CORR_COEFF_KENDALL_ABBR As String = "WKSHEETTXT_CORR_COEFF_KENDALL_ABBR"
        Public Const WKSHEETTXT_CORR_COEFF_KENDALL_NAME As String = "WKSHEETTXT_CORR_COEFF_KENDALL_NAME"
        Public Const WKSHEETTXT_CORR_COEFF_SPEARMAN_ABBR As String = "WKSHEETTXT_CORR_COEFF_SPEARMAN_ABBR"
        Public Const WKSHEETTXT_CORR_COEFF_SPEARMAN_NAME As String = "WKSHEETTXT_CORR_COEFF_SPEARMAN_NAME"
        Public Const WKSHEETTXT_CORR_NONSIGNIF_ABBR As String = "WKSHEETTXT_CORR_NONSIGNIF_ABBR"
        Public Const WKSHEETTXT_CORR_NONSIGNIF_NAME As String = "WKSHEETTXT_CORR_NONSIGNIF_NAME"
        Public Const WKSHEETTXT_CORR_POPULATION_ABBR As String = "WKSHEETTXT_CORR_POPULATION_ABBR"
        Public Const WKSHEETTXT_CORR_POPULATION_NAME As String = "WKSHEETTXT_CORR_POPULATION_NAME"
        Public Const WKSHEETTXT_CORR_SAME_USER_ABBR As String = "WKSHEETTXT_CORR_SAME_USER_ABBR"
        Public Const WKSHEETTXT_CORR_SAME_USER_NAME As String = "WKSHEETTXT_CORR_SAME_USER_NAME"
        Public Const WKSHEETTXT_CORR_SIGNIFICANT_ABBR As String = "WKSHEETTXT_CORR_SIGNIFICANT_ABBR"
        Public Const WKSHEETTXT_CORR_SIGNIFICANT_NAME As String = "WKSHEETTXT_CORR_SIGNIFICANT_NAME"
        Public Const WKSHEETTXT_CORR_WEIGHT_NONE_ABBR As String = "WKSHEETTXT_CORR_WEIGHT_NONE_ABBR"
        Public Const WKSHEETTXT_CORR_WEIGHT_NONE_NAME As String = "WKSHEETTXT_CORR_WEIGHT_NONE_NAME"
        Public Const WKSHEETTXT_CORR_WEIGHT_YES_ABBR As String = "WKSHEETTXT_CORR_WEIGHT_YES_ABBR"
        Public Const WKSHEETTXT_CORR_WEIGHT_YES_NAME As String = "WKSHEETTXT_CORR_WEIGHT_YES_NAME"
        Public Const WKSHEETTXT_CORR_ZERO_ABBR As String = "WKSHEETTXT_CORR_ZERO_ABBR"
        Public Const WKSHEETTXT_CORR_ZERO_NAME As String = "WKSHEETTXT_CORR_ZERO_NAME"
        Public Const WKSHEETTXT_LDF_UNWTD_DATA_ABBR As String = "WKSHEETTXT_LDF_UNWTD_DATA_ABBR"
        Public Const WKSHEETTXT_LDF_UNWTD_DATA_NAME As String = "WKSHEETTXT_LDF_UNWTD_DATA_NAME"
        Public Const WKSHEETTXT_LDF_WTD_DATA_ABBR As String = "WKSHEETTXT_LDF_WTD_DATA_ABBR"
        Public Const WKSHEETTXT_LDF_WTD_DATA_NAME As String = "WKSHEETTXT_LDF_WTD_DATA_NAME"

    End Module

End Namespace
