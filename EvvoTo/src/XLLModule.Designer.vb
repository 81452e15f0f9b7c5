Option Strict Off
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports AddinExpress.MSO

<System.Runtime.InteropServices.ComVisible(True)> _
Partial Public Class XLLModule
	Inherits AddinExpress.MSO.ADXXLLModule

	<DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New

		'This call is required by the Add-in Express designer.
		InitializeComponent
	End Sub

	Private components As IContainer

	Public Overrides Function GetContainer() As IContainer
		If components Is Nothing Then
			components = New Container
		End If
		Return components
	End Function

	<ComRegisterFunctionAttribute()> _
	Public Shared Sub RegisterXLL(ByVal t As Type)
		AddinExpress.MSO.ADXXLLModule.ADXRegister(t)

	End Sub

	<ComUnregisterFunctionAttribute()> _
	Public Shared Sub UnregisterXLL(ByVal t As Type)
		AddinExpress.MSO.ADXXLLModule.ADXUnregister(t)

	End Sub

	Public Shared Shadows ReadOnly Property CurrentInstance() As XLLModule
        Get
            Return CType(AddinExpress.MSO.ADXXLLModule.CurrentInstance,XLLModule)
        End Get
	End Property

	Public ReadOnly Property ExcelApp() As Excel._Application
		Get
            Return CType(HostApplication,Excel._Application)
        End Get
	End Property

	<DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing Then
			
				If Not components Is Nothing Then
					components.Dispose
				End If
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	Friend WithEvents CoreFunctionsCategory As AddinExpress.MSO.ADXExcelFunctionCategory

	Friend WithEvents LDFPatternsFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents LDFPatternsParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents LDFPatternsParameterDescriptor2 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents LDFPatternsParameterDescriptor3 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents UnpaidFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents UnpaidParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents UnpaidParameterDescriptor2 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents UnpaidParameterDescriptor3 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents UnpaidParameterDescriptor4 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents UnpaidParameterDescriptor5 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents UnpaidParameterDescriptor6 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents UnpaidParameterDescriptor7 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents UnpaidParameterDescriptor8 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents UnpaidParameterDescriptor9 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrelationFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents CorrelationParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrelationParameterDescriptor2 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrelationParameterDescriptor3 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrelationParameterDescriptor4 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrelationParameterDescriptor5 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrelationParameterDescriptor6 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents SupportFunctionCategory As AddinExpress.MSO.ADXExcelFunctionCategory

	Friend WithEvents LOBAbbrFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents LOBAbbrParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents LOBNameFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents LOBNameParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents LOBCodeFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents LOBCodeParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents LDFPercentAbbrFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents LDFPercentAbbrParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents LDFPercentNameFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents LDFPercentNameParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents LDFPercentCodeFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents LDFPercentCodeParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents LDFDataAbbrFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents LDFDataAbbrParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents LDFDataNameFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents LDFDataNameParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents LDFDataCodeFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents LDFDataCodeParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents UnpaidAbbrFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents UnpaidAbbrParameterDescriptor As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents UnpaidNameFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents UnpaidNameParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents UnpaidCodeFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents UnpaidCodeParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrDataAbbrFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents CorrDataAbbrParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrDataNameFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents CorrDataNameParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrDataCodeFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents CorrDataCodeParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrTypeAbbrFunctionDescriptor1 As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents CorrTypeAbbrParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrTypeNameFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents CorrTypeNameParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrTypeCodeFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents CorrTypeCodeParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrWgtAbbrFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents CorrWgtAbbrParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrWgtNameFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents CorrWgtNameParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrWgtCodeFunctionDescriptor1 As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents CorrWgtCodeParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrValueAbbrFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents CorrValueAbbrParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrValueNameFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents CorrValueNameParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrValueCodeFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents CorrValueCodeParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrAbbrFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents CorrAbbrParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrNameFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents CorrNameParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents CorrCodeFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents CorrCodeParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor

	Friend WithEvents IndAvgFunctionDescriptor As AddinExpress.MSO.ADXExcelFunctionDescriptor

	Friend WithEvents IndAvgParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor
End Class
