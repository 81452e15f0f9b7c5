' Stand-in for Excel's interop (Microsoft.Office.Interop.Excel), which can't be had here: an
' application with a selection and its built-in dialogs, of which the Function Wizard is a plain
' modal OK/Cancel dialog naming the selection's formula.
Namespace Microsoft.Office.Interop.Excel

    Public Interface _Application
        ReadOnly Property Selection As Object
        ReadOnly Property Dialogs As Dialogs
    End Interface

    Public Class Application
        Implements _Application

        Public Sub New(selection As Object)
            Me.Selection = selection
            Dialogs = New Dialogs(Me)
        End Sub

        Public Property Selection As Object Implements _Application.Selection
        Public ReadOnly Property Dialogs As Dialogs Implements _Application.Dialogs
    End Class

    Public Class Range
        Public Property Formula As Object = ""
    End Class

    Public Enum XlBuiltInDialog
        xlDialogFunctionWizard = 450
    End Enum

    Public Class Dialogs
        Private ReadOnly app As _Application

        Public Sub New(app As _Application)
            Me.app = app
        End Sub

        Default Public ReadOnly Property Item(index As XlBuiltInDialog) As Dialog
            Get
                Return New Dialog(app, index)
            End Get
        End Property
    End Class

    Public Class Dialog
        Private ReadOnly app As _Application
        Private ReadOnly kind As XlBuiltInDialog

        Public Sub New(app As _Application, kind As XlBuiltInDialog)
            Me.app = app
            Me.kind = kind
        End Sub

        ''' <summary>Shows the dialog modally; True when the user presses OK.</summary>
        Public Function Show() As Boolean
            Dim formula = TryCast(app.Selection, Range)?.Formula
            Return MessageBox.Show(CStr(formula), kind.ToString(), MessageBoxButtons.OKCancel) = DialogResult.OK
        End Function
    End Class

End Namespace
