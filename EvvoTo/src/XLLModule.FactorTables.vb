Partial Public Class XLLModule
    Inherits AddinExpress.MSO.ADXXLLModule

    Partial Friend NotInheritable Class XLLContainer
        ''' <summary>
        ''' Three-dimensional table that cvbLDFPatterns reads as LDFPatterns(l - 1, Percent, (code -
        ''' 1) * 2864 + i), so its upper bounds from CodeConstants must reach at least 9, 3 and 8592
        ''' (data code 3 gives 2 * 2864 + 2864). A smaller bound makes that lookup throw
        ''' IndexOutOfRangeException. Each bound passed to New is an upper bound, so a dimension
        ''' holds that value plus one elements.
        ''' </summary>
        Private Shared ReadOnly LDFPatterns(,,) As Object = New Object(CodeConstants.GetInt32(4167212), CodeConstants.GetInt32(4167216), CodeConstants.GetInt32(4167220)) {}
        ''' <summary>
        ''' Each of the fourteen four-dimensional Object tables that follow takes its four upper
        ''' bounds from consecutive CodeConstants keys that rise by 4, continuing the run from the
        ''' line above. The empty {} initializer leaves every element Nothing until it is assigned.
        ''' </summary>
        Private Shared ReadOnly CorrAvgFactors(,,,) As Object = New Object(CodeConstants.GetInt32(4167224), CodeConstants.GetInt32(4167228), CodeConstants.GetInt32(4167232), CodeConstants.GetInt32(4167236)) {}
        Private Shared ReadOnly CorrStdDevFactors(,,,) As Object = New Object(CodeConstants.GetInt32(4167240), CodeConstants.GetInt32(4167244), CodeConstants.GetInt32(4167248), CodeConstants.GetInt32(4167252)) {}
        Private Shared ReadOnly CorrWtdAvgFactors(,,,) As Object = New Object(CodeConstants.GetInt32(4167256), CodeConstants.GetInt32(4167260), CodeConstants.GetInt32(4167264), CodeConstants.GetInt32(4167268)) {}
        Private Shared ReadOnly CorrWtdStdDevFactors(,,,) As Object = New Object(CodeConstants.GetInt32(4167272), CodeConstants.GetInt32(4167276), CodeConstants.GetInt32(4167280), CodeConstants.GetInt32(4167284)) {}
        Private Shared ReadOnly CorrCntFactors(,,,) As Object = New Object(CodeConstants.GetInt32(4167288), CodeConstants.GetInt32(4167292), CodeConstants.GetInt32(4167296), CodeConstants.GetInt32(4167300)) {}
        ''' <summary>
        ''' ReadOnly fixes only the array reference, so elements can still be written. Because the
        ''' tables are Shared, one copy serves every call of every function in the class.
        ''' </summary>
        Private Shared ReadOnly CorrDoFLmtAvgFactors(,,,) As Object = New Object(CodeConstants.GetInt32(4167304), CodeConstants.GetInt32(4167308), CodeConstants.GetInt32(4167312), CodeConstants.GetInt32(4167316)) {}
        Private Shared ReadOnly CorrDoFLmtStdDevFactors(,,,) As Object = New Object(CodeConstants.GetInt32(4167320), CodeConstants.GetInt32(4167324), CodeConstants.GetInt32(4167328), CodeConstants.GetInt32(4167332)) {}
        Private Shared ReadOnly CorrDoFLmtWtdAvgFactors(,,,) As Object = New Object(CodeConstants.GetInt32(4167336), CodeConstants.GetInt32(4167340), CodeConstants.GetInt32(4167344), CodeConstants.GetInt32(4167348)) {}
        Private Shared ReadOnly CorrDoFLmtWtdStdDevFactors(,,,) As Object = New Object(CodeConstants.GetInt32(4167352), CodeConstants.GetInt32(4167356), CodeConstants.GetInt32(4167360), CodeConstants.GetInt32(4167364)) {}
        Private Shared ReadOnly CorrDoFLmtCntFactors(,,,) As Object = New Object(CodeConstants.GetInt32(4167368), CodeConstants.GetInt32(4167372), CodeConstants.GetInt32(4167376), CodeConstants.GetInt32(4167380)) {}
        Private Shared ReadOnly CorrDoFAvgFactors(,,,) As Object = New Object(CodeConstants.GetInt32(4167384), CodeConstants.GetInt32(4167388), CodeConstants.GetInt32(4167392), CodeConstants.GetInt32(4167396)) {}
        Private Shared ReadOnly CorrDoFStdDevFactors(,,,) As Object = New Object(CodeConstants.GetInt32(4167400), CodeConstants.GetInt32(4167404), CodeConstants.GetInt32(4167408), CodeConstants.GetInt32(4167412)) {}
        Private Shared ReadOnly CorrDoFWtdAvgFactors(,,,) As Object = New Object(CodeConstants.GetInt32(4167416), CodeConstants.GetInt32(4167420), CodeConstants.GetInt32(4167424), CodeConstants.GetInt32(4167428)) {}
        Private Shared ReadOnly CorrDoFWtdStdDevFactors(,,,) As Object = New Object(CodeConstants.GetInt32(4167432), CodeConstants.GetInt32(4167436), CodeConstants.GetInt32(4167440), CodeConstants.GetInt32(4167444)) {}

        ''' <summary>
        ''' Single tables start with every element 0 and store 32-bit floating values of about seven
        ''' significant digits, unlike the Object tables, which can hold a value of any type in each
        ''' cell.
        ''' </summary>
        Private Shared ReadOnly AccYrFactors(,,) As Single = New Single(CodeConstants.GetInt32(4167448), CodeConstants.GetInt32(4167452), CodeConstants.GetInt32(4167456)) {}
        Private Shared ReadOnly CalYrFactors(,,) As Single = New Single(CodeConstants.GetInt32(4167460), CodeConstants.GetInt32(4167464), CodeConstants.GetInt32(4167468)) {}
        Private Shared ReadOnly CalYrRunoffFactors(,,) As Single = New Single(CodeConstants.GetInt32(4167472), CodeConstants.GetInt32(4167476), CodeConstants.GetInt32(4167480)) {}
        Private Shared ReadOnly LRFactors(,,) As Single = New Single(CodeConstants.GetInt32(4167484), CodeConstants.GetInt32(4167488), CodeConstants.GetInt32(4167492)) {}
        ''' <summary>
        ''' This is the only two-dimensional table, and its bounds use the last two keys of the run,
        ''' 4167496 and 4167500.
        ''' </summary>
        Private Shared ReadOnly VarParms(,) As Single = New Single(CodeConstants.GetInt32(4167496), CodeConstants.GetInt32(4167500)) {}

        ''' <summary>
        ''' Gives nested code the running add-in module by casting the framework's CurrentInstance.
        ''' CType throws InvalidCastException if that instance is some other type, and passes
        ''' Nothing through unchanged.
        ''' </summary>
        Friend Shared ReadOnly Property _Module() As XLLModule
            Get
                Return CType(AddinExpress.MSO.ADXXLLModule.CurrentInstance, XLLModule)
            End Get
        End Property
    End Class

End Class
