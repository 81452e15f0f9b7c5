Imports AddinExpress.MSO
Imports System.Runtime.InteropServices

Partial Public Class AddinModule
    Inherits ADXAddinModule

#Region "ribbon control handlers"

#Region "Ribbon Buttons"
    Private Sub CorrelationButton_OnClick(sender As Object, control As IRibbonControl, pressed As Boolean) Handles CorrelationButton.OnClick
        If (CorrelationActive = True) Then
            OpenFunctionWizard("Correlation")
        Else
            ShowInactiveBox("Correlation")
        End If

    End Sub

#End Region

#Region "Ribbon Menus"
#Region "Abbreviated Functions Menu"
    Private Sub AbbrFunctionList_OnAction(sender As Object, Control As IRibbonControl, selectedId As String, selectedIndex As Integer) Handles AbbrFunctionList.OnAction
        Select Case selectedIndex
            Case 0
                OpenFunctionWizard("BW")
            Case 1
                If (LDFPatternActive = True) Then
                    OpenFunctionWizard("BWLDF")
                Else
                    ShowInactiveBox("BWLDF")
                End If
            Case 2
                If (LDFPatternActive = True) Then
                    OpenFunctionWizard("IBNRLDF")
                Else
                    ShowInactiveBox("IBNRLDF")
                End If
            Case 3
                If (UnpaidActive = True) Then
                    OpenFunctionWizard("EstUnpaidLoss")
                Else
                    ShowInactiveBox("EstUnpaidLoss")
                End If
            Case 4
                If (CorrelationActive = True) Then
                    OpenFunctionWizard("PaidCorrelation")
                Else
                    ShowInactiveBox("PaidCorrelation")
                End If
            Case 5
                If (CorrelationActive = True) Then
                    OpenFunctionWizard("IncurredCorrelation")
                Else
                    ShowInactiveBox("IncurredCorrelation")
                End If
            Case 6
                If (CorrelationActive = True) Then
                    OpenFunctionWizard("PaidCorrelationR")
                Else
                    ShowInactiveBox("PaidCorrelationR")
                End If
            Case 7
                If (CorrelationActive = True) Then
                    OpenFunctionWizard("IncurredCorrelationR")
                Else
                    ShowInactiveBox("IncurredCorrelationR")
                End If
            Case 8
                If (CorrelationActive = True) Then
                    OpenFunctionWizard("AdjustedCorrelation")
                Else
                    ShowInactiveBox("AdjustedCorrelation")
                End If

        End Select
    End Sub
#End Region
#Region "Full Function Names Menu"
    Private Sub NameFunctionList_OnAction(sender As Object, Control As IRibbonControl, selectedId As String, selectedIndex As Integer) Handles NameFunctionList.OnAction
        Select Case selectedIndex
            Case 0
                OpenFunctionWizard("BARNWENZEL")
            Case 1
                If (LDFPatternActive = True) Then
                    OpenFunctionWizard("BARNWENZELLDF")
                Else
                    ShowInactiveBox("BARNWENZELLDF")
                End If
            Case 2
                If (LDFPatternActive = True) Then
                    OpenFunctionWizard("IBNRLDFPATTERN")
                Else
                    ShowInactiveBox("IBNRLDFPATTERN")
                End If
            Case 3
                If (UnpaidActive = True) Then
                    OpenFunctionWizard("ESTIMATEDUNPAIDLOSS")
                Else
                    ShowInactiveBox("ESTIMATEDUNPAIDLOSS")
                End If
            Case 4
                If (CorrelationActive = True) Then
                    OpenFunctionWizard("PAIDCORRELATION")
                Else
                    ShowInactiveBox("PAIDCORRELATION")
                End If
            Case 5
                If (CorrelationActive = True) Then
                    OpenFunctionWizard("INCURREDCORRELATION")
                Else
                    ShowInactiveBox("INCURREDCORRELATION")
                End If
            Case 6
                If (CorrelationActive = True) Then
                    OpenFunctionWizard("PAIDCORRELATIONRECENT")
                Else
                    ShowInactiveBox("PAIDCORRELATIONRECENT")
                End If
            Case 7
                If (CorrelationActive = True) Then
                    OpenFunctionWizard("INCURREDCORRELATIONRECENT")
                Else
                    ShowInactiveBox("INCURREDCORRELATIONRECENT")
                End If
            Case 8
                If (CorrelationActive = True) Then
                    OpenFunctionWizard("ADJUSTEDPAIDCORRELATION")
                Else
                    ShowInactiveBox("ADJUSTEDPAIDCORRELATION")
                End If

        End Select
    End Sub
#End Region

#Region "Function Codes Menu"
    Private Sub CodeFunctionList_OnAction(sender As Object, Control As IRibbonControl, selectedId As String, selectedIndex As Integer) Handles CodeFunctionList.OnAction
        Select Case selectedIndex
            Case 0
                OpenFunctionWizard("10000")
            Case 1
                If (LDFPatternActive = True) Then
                    OpenFunctionWizard("10001")
                Else
                    ShowInactiveBox("10001")
                End If
            Case 2
                If (LDFPatternActive = True) Then
                    OpenFunctionWizard("10010")
                Else
                    ShowInactiveBox("10010")
                End If

            Case 3
                If (UnpaidActive = True) Then
                    OpenFunctionWizard("20000")
                Else
                    ShowInactiveBox("20000")
                End If

            Case 4
                If (CorrelationActive = True) Then
                    OpenFunctionWizard("30000")
                Else
                    ShowInactiveBox("30000")
                End If
            Case 5
                If (CorrelationActive = True) Then
                    OpenFunctionWizard("30010")
                Else
                    ShowInactiveBox("30010")
                End If
            Case 6
                If (CorrelationActive = True) Then
                    OpenFunctionWizard("30020")
                Else
                    ShowInactiveBox("30020")
                End If
            Case 7
                If (CorrelationActive = True) Then
                    OpenFunctionWizard("30030")
                Else
                    ShowInactiveBox("30030")
                End If
            Case 8
                If (CorrelationActive = True) Then
                    OpenFunctionWizard("30040")
                Else
                    ShowInactiveBox("30040")
                End If
        End Select
    End Sub

    Private Sub IndAvgButton_OnClick(sender As Object, control As IRibbonControl, pressed As Boolean) Handles IndAvgButton.OnClick
        If (isLicensed = True) Then
            OpenFunctionWizard("INDAVG")
        Else
            ShowInactiveBox("INDAVG")
        End If
    End Sub
#End Region

#Region "Help Menu"
    Private Sub HelpFunctions_OnAction(sender As Object, Control As IRibbonControl, selectedId As String, selectedIndex As Integer) Handles HelpFunctions.OnAction
        Select Case selectedIndex
            Case 0
                Dim helpFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Help.pdf")
                Dim helpProcess As New Process()
                helpProcess.StartInfo = New ProcessStartInfo(helpFile)
                helpProcess.Start()
            Case 1
                If (isLicensed = True) Then
                    Dim guideFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Help.pdf")
                    Dim guideProcess As New Process()
                    guideProcess.StartInfo = New ProcessStartInfo(guideFile)
                    guideProcess.Start()
                Else
                    ShowInactiveBox("Help")
                End If

            Case 2
                AboutCVBForm.ShowDialog()

            Case 3
                LicenseAgreementForm.ShowDialog()

            Case 4
                AuthenticationForm.ShowDialog()
        End Select
    End Sub
#End Region

#End Region

#End Region

    Private Sub ShowInactiveBox(mText As String)
        Dim mTitle As String = mText & " Function Inactive"
        Dim mMsg As String = mText & " function is inactive, pending forthcoming prepublication reviews"
        MessageBox.Show(mMsg, mTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub OpenFunctionWizard(mText As String)

        Dim rng As Excel.Range = Nothing
        Dim dialogs As Excel.Dialogs = Nothing
        Dim wizard As Excel.Dialog = Nothing
        Dim lastActivationResult As Boolean = True

        Try
            If TypeOf ExcelApp.Selection Is Excel.Range Then
                rng = CType(ExcelApp.Selection, Excel.Range)
                dialogs = ExcelApp.Dialogs
                wizard = CType(dialogs.Item(Excel.XlBuiltInDialog.xlDialogFunctionWizard), Excel.Dialog)

                CommonModule.RibbonFunctionOpen = True
                rng.Formula = "=" & mText & "()"
                CommonModule.RibbonFunctionOpen = False

                lastActivationResult = wizard.Show()
            Else
                MessageBox.Show("Selection() is not a range. " & mText & " Function Wizard")
            End If
        Finally
            CommonModule.RibbonFunctionOpen = False
            If (Not lastActivationResult) Then
                rng.Formula = ""
            End If
            If (rng IsNot Nothing) Then
                rng = Nothing
            End If
            If (wizard IsNot Nothing) Then
                System.Runtime.InteropServices.Marshal.FinalReleaseComObject(wizard)
            End If
            If (dialogs IsNot Nothing) Then
                System.Runtime.InteropServices.Marshal.FinalReleaseComObject(dialogs)
            End If
        End Try


    End Sub

End Class
